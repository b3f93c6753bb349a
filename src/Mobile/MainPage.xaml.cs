using System;
using System.ComponentModel;
using Xamarin.Forms;

namespace USGov
{
    // Learn more about making custom code visible in the Xamarin.Forms previewer
    // by visiting https://aka.ms/xamarinforms-previewer
    [DesignTimeVisible(false)]
	public partial class MainPage : ContentPage
	{

        public MainPage()
        {
            InitializeComponent();
        }

        private async void btnPartyList_Clicked (object sender, System.EventArgs e)
        {
            // A new list page is pushed on each tap, so repeated taps stack several copies.
            await Navigation.PushAsync(new PartyList());
        }

        private async void btnPresidentList_Clicked(object sender, System.EventArgs e)
        {
            await Navigation.PushAsync(new PresidentList());
        }

    }
}
