/*
 * Edits one party record. The constructor stores the model, OnAppearing binds the page to it, and
 * the Save and Delete buttons post it to the Party controller through DoAction. After a successful
 * post, DoAction replaces the stored model with the server's reply, rebinds the page and shows the
 * outcome in lblMsg. After a failed post it shows the error text instead. Two more buttons push
 * fresh list pages onto the navigation stack.
 */
using System;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

using System.Net.Http;

using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace USGov
{
    [XamlCompilation(XamlCompilationOptions.Compile)]
    public partial class PartyEdit : ContentPage
	{

        /// <summary>
        /// This is the model posted on each action, and it is replaced by the server's reply after
        /// each successful post.
        /// </summary>
        private PartyModel _partymodelobj;
 
		public PartyEdit (PartyModel PartyModelObj)
		{
            InitializeComponent();
            _partymodelobj = PartyModelObj;
        }

        protected override void OnAppearing()
        {
            // Binding here rather than in the constructor means a page that reappears shows the
            // current model, which may be a reply from an earlier action.
            this.BindingContext = _partymodelobj;
            base.OnAppearing();
        }

        /// <summary>
        /// ActionName is the controller action to call, and a name containing "Delete" also allows
        /// leaving the page.
        /// </summary>
        private async void DoAction(string ActionName)
        {
            lblMsg.Text = "";
            HttpResponseMessage HTTPResponseMsg;
            try
            {
                HTTPResponseMsg = await AppUtility.PostObjectToURL("Party", ActionName, _partymodelobj);
            }
            catch (Exception ex)
            {
                lblMsg.Text = "Server Error:   " + ex.Message;
                return;
            }
            // Non-success statuses reach this point without an exception, so their reason phrase
            // is shown below.
            if (HTTPResponseMsg.IsSuccessStatusCode)
            {
                _partymodelobj = JsonConvert.DeserializeObject<PartyModel>(await HTTPResponseMsg.Content.ReadAsStringAsync());
                this.BindingContext = _partymodelobj; 
                lblMsg.Text = "Saved";
                // Whenever the server reports ActionSuccessful as false, its message overwrites
                // "Saved".
                if (_partymodelobj.ActionSuccessful == false)
                {
                    lblMsg.Text = _partymodelobj.ActionResultMessage;
                }
                // After a delete, navigation back to the party list happens only when the result
                // message is exactly empty; a null message does not navigate.
                if ((ActionName.Contains("Delete")) & (_partymodelobj.ActionResultMessage == ""))
                {
                    // This returns to the page that pushed this one.
                    await Navigation.PopAsync();
                }

            }
            else
            {
                lblMsg.Text = "Server Error:   " + HTTPResponseMsg.ReasonPhrase;
            }
        }

        private void btnSave_Clicked(object sender, System.EventArgs e)
        {
            lblMsg.Text = "";
            DoAction("SavePartyJson");
        }

        private void btnDelete_Clicked(object sender, System.EventArgs e)
        {
            DoAction("DeletePartyJson");
        }


        private async void btnPresidentList_Clicked(object sender, System.EventArgs e)
        {
            await Navigation.PushAsync(new PresidentList());
        }

        private async void btnPartyList_Clicked(object sender, System.EventArgs e)
        {
            await Navigation.PushAsync(new PartyList());
        }



    }
}
