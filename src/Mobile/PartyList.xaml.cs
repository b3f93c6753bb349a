/*
 * Shows a list of parties fetched through AppUtility each time the page appears, with the refresh
 * indicator on during the fetch and an alert if it fails. Selecting a row opens PartyEdit with
 * that PartyModel, and the new-party button opens PartyEdit with an empty one. Two other buttons
 * push a new PartyList or a PresidentList onto the navigation stack.
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace USGov
{
    [XamlCompilation(XamlCompilationOptions.Compile)]
    public partial class PartyList : ContentPage
    {
        public PartyList()
        {
            InitializeComponent();
            lstParty.ItemSelected += LstParty_ItemSelected;
        }

        protected override void OnAppearing()
        {
            // Reloading on every appearance means the list is fetched again when the user comes
            // back from PartyEdit.
            LoadData();
            base.OnAppearing();
        }

        /// <summary>
        /// Async void: callers cannot await it, so a failed load is shown here in an alert.
        /// </summary>
        private async void LoadData()
        {
            lstParty.IsRefreshing = true;
            try
            {
                lstParty.ItemsSource = await AppUtility.LoadPartyList();
            }
            catch (Exception ex)
            {
                await DisplayAlert("Server Error", ex.Message, "OK");
            }
            finally
            {
                // Runs after success or failure, so the indicator never stays on.
                lstParty.IsRefreshing = false;
            }

        }

        private async void LstParty_ItemSelected(object sender, SelectedItemChangedEventArgs e)
        {
            PartyModel p = (PartyModel)e.SelectedItem;
            await Navigation.PushAsync(new PartyEdit(p));
        }

        private async void btnNewPary_Clicked(object sender, EventArgs e)
        {
            PartyModel p = new PartyModel();
            // A new model has its default PartyId of zero and a null name.
            await Navigation.PushAsync(new PartyEdit(p));
        }

        private async void btnPartyList_Clicked(object sender, EventArgs e)
        {
            await Navigation.PushAsync(new PartyList());
        }

        private async void btnPresidentList_Clicked(object sender, EventArgs e)
        {
            await Navigation.PushAsync(new PresidentList());
        }
    }
}
