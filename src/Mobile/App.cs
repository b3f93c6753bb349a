using Xamarin.Forms;

namespace USGov
{
    public partial class App : Application
    {
        public App ()
        {
            InitializeComponent();
            // Wrapping the home page in a NavigationPage lets the other pages use
            // Navigation.PushAsync.
            MainPage = new NavigationPage(new MainPage());
        }

        protected override void OnStart ()
        {
            // Handle when your app starts
        }

        protected override void OnSleep ()
        {
            // Handle when your app sleeps
        }

        protected override void OnResume ()
        {
            // Handle when your app resumes
        }
    }
}
