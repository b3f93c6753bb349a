/*
 * Edit page for one president record: on appearing it binds the given model to the page and fills
 * the party picker from the server, preselecting the model's party. Save and Delete both post the
 * model to a named server action, then replace the bound model with the server's JSON reply and
 * show its message. A delete whose reply has an empty result message pops back. Two buttons push
 * the party and president list pages.
 */
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace USGov
{
    [XamlCompilation(XamlCompilationOptions.Compile)]
    public partial class PresidentEdit : ContentPage
    {

        /// <summary>
        /// Model being edited; each action replaces it with the deserialized reply, so later saves
        /// send the server's version.
        /// </summary>
        private PresidentModel _prezmodelobj;

        public PresidentEdit(PresidentModel PrezModelObj)
        {
            InitializeComponent();
            _prezmodelobj = PrezModelObj;
        }

        protected override async void OnAppearing()
        {
            // Binding before the await lets the fields show even if the party load fails.
            this.BindingContext = _prezmodelobj;
            base.OnAppearing();
            // fetch available party list
            List<PartyModel> partylist;
            try
            {
                partylist = await AppUtility.LoadPartyList();
            }
            catch (Exception ex)
            {
                // On load failure the picker gets no items and the selection step is skipped.
                lblMsg.Text = "Server Error:   " + ex.Message;
                return;
            }
            lstParty.ItemsSource = partylist;
            lstParty.ItemDisplayBinding = new Binding("PartyName");
            // A PartyId of zero or less counts as no party, so nothing is selected.
            if (_prezmodelobj.PartyId > 0)
            {
                // go through list to find the party, then set picker to that item; a party no
                // longer listed leaves the picker empty
                lstParty.SelectedItem = partylist.FirstOrDefault(p => p.PartyId == _prezmodelobj.PartyId);
            }
        }


        private async void DoAction(string ActionName) //"SavePresidentJson","DeletePresidentJson"
        {
            lblMsg.Text = "";
            HttpResponseMessage response_msg;
            try
            {
                response_msg = await AppUtility.PostObjectToURL("President", ActionName, _prezmodelobj);
            }
            catch (Exception ex)
            {
                lblMsg.Text = "Server Error:   " + ex.Message;
                return;
            }
            if (response_msg.IsSuccessStatusCode)
            {
                var jsonstring = await response_msg.Content.ReadAsStringAsync();
                _prezmodelobj = JsonConvert.DeserializeObject<PresidentModel>(jsonstring);
                this.BindingContext = _prezmodelobj;
                lblMsg.Text = "Saved";  //default message in case server did not return one
                // A reply with ActionSuccessful false shows its own message instead of "Saved".
                if (_prezmodelobj.ActionSuccessful == false)
                {
                    lblMsg.Text = _prezmodelobj.ActionResultMessage;
                }
                // Pops only when the message is exactly empty, so a null or non-empty message
                // keeps the page open.
                if ((ActionName.Contains("Delete")) && (_prezmodelobj.ActionResultMessage == ""))
                {
                    //go back to list
                    await Navigation.PopAsync();
                }
            }
            else
            {
                lblMsg.Text = "Server Error:   " + response_msg.ReasonPhrase;
            }
        }


        void btnSave_Clicked(object sender, System.EventArgs e)
        {
            // With nothing picked, the model keeps its existing PartyId.
            if (lstParty.SelectedItem != null)
            {
                _prezmodelobj.PartyId = ((PartyModel)lstParty.SelectedItem).PartyId;
            }
            lblMsg.Text = "";
            // DoAction is async void, so this returns at once and the outcome appears later in
            // lblMsg.
            DoAction("SavePresidentJson");
        }
        void btnDelete_Clicked(object sender, System.EventArgs e)
        {
            // Delete sends the model as bound, without reading the picker.
            DoAction("DeletePresidentJson");
        }

        async void btnPartyList_Clicked(object sender, System.EventArgs e)
        {
            await Navigation.PushAsync(new PartyList());
        }
        async void btnPresidentList_Clicked(object sender, System.EventArgs e)
        {
            await Navigation.PushAsync(new PresidentList());
        }

    }
}
