using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Net.Http;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace USGov
{
    [XamlCompilation(XamlCompilationOptions.Compile)]

    public partial class PresidentList : ContentPage
    {
        public PresidentList()
        {
            InitializeComponent();

            // Assign the event handler for an item being clicked.
            lstPrez.ItemSelected += LstPrez_ItemSelected;
        }

        //Called just before the page first appears.
        protected override void OnAppearing()
        {
            // OnAppearing runs again each time this page returns to the top of the stack, so the
            // list reloads from the service after an edit page is popped.
            LoadData();
            base.OnAppearing();
        }

        /// <summary>
        /// Async void, so callers cannot await it; a failed load is shown here in an alert.
        /// </summary>
        private async void LoadData()
        {
            // Show the refresh on the ListView.
            lstPrez.IsRefreshing = true;
            try
            {
                string strContent = await AppUtility.GetContentFromURL("President", "PresidentListJson");

                // The result is null when the response body is the JSON literal null.
                List<PresidentModel> PrezList = JsonConvert.DeserializeObject<List<PresidentModel>>(strContent);

                lstPrez.ItemsSource = PrezList;
            }
            catch (Exception ex)
            {
                await DisplayAlert("Server Error", ex.Message, "OK");
            }
            finally
            {
                // Hide the refresh.
                lstPrez.IsRefreshing = false;
            }
        }

        /// <summary>
        /// Redirect to President Edit page with a selected item
        /// </summary>
        private void LstPrez_ItemSelected(object sender, SelectedItemChangedEventArgs e)
        {
            // SelectedItem is null when the selection is cleared, so the edit page can receive
            // null here.
            PresidentModel selectedPresident = (PresidentModel) e.SelectedItem;

            
            Navigation.PushAsync(new PresidentEdit(selectedPresident));
        }

        /// <summary>
        /// Add new president
        /// </summary>
        private void btnNewPresident_Clicked(object sender, EventArgs e)
        {
            PresidentModel blankPresident = new PresidentModel();

            Navigation.PushAsync(new PresidentEdit(blankPresident));
        }

        //redirect to party list page
        private async void btnPartyList_Clicked(object sender, EventArgs e)
        {
            await Navigation.PushAsync(new PartyList());
        }

        //redirect to president list page
        private async void btnPresidentList_Clicked(object sender, EventArgs e)
        {
            // Pushes a second instance of this page onto the stack rather than returning to the
            // existing one.
            await Navigation.PushAsync(new PresidentList());
        }
    }
}
