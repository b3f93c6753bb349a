// A stand-in for the Xamarin.Forms platform (Android/iOS), which is not available here. It does the
// platform's part and no more: creates the app, raises Appearing on the page that comes to the top,
// passes the user's taps and typing to the controls, and shows the top page as text, with any alert
// the app raised, answered with its button.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Threading;
using USGov;
using Xamarin.Forms;
using Xamarin.Forms.Internals;

namespace FormsHost
{
    public class Host
    {
        private readonly MainLoop _loop = new MainLoop();
        private NavigationPage _nav;
        private Page _top;
        private readonly List<string> _alerts = new List<string>();

        /// <summary>
        /// Creates the app as a platform does and returns its first page as text. The service
        /// address is the USGOV_SERVICE_URL environment variable, default http://localhost:5080/.
        /// </summary>
        public string Start()
        {
            return Run(() =>
            {
                Device.PlatformServices = new PlatformServices(_loop);
                DependencyService.RegisterSingleton<ISystemResourcesProvider>(new SystemResources());
                AppUtility.AppURL = Environment.GetEnvironmentVariable("USGOV_SERVICE_URL") ?? "http://localhost:5080/";
                MessagingCenter.Subscribe<Page, AlertArguments>(this, "Xamarin.SendAlert", (page, alert) =>
                {
                    _alerts.Add(alert.Title + ": " + alert.Message);
                    alert.SetResult(true);
                });
                var app = new App();
                _nav = (NavigationPage)app.MainPage;
                _nav.Pushed += (s, e) => ShowTop();
                _nav.Popped += (s, e) => ShowTop();
                app.SendStart();
                ShowTop();
            });
        }

        /// <summary>
        /// Runs one command (tap, type, pick, select, back), waits until the app's async work is
        /// done and returns the top page as text.
        /// </summary>
        public string Execute(string command)
        {
            string[] words = command.Split(' ', 2);
            string arg = words.Length > 1 ? words[1] : "";
            return Run(() =>
            {
                switch (words[0])
                {
                    case "tap":
                        var button = Views(_top).OfType<Button>().FirstOrDefault(b => b.Text == arg);
                        if (button != null)
                        {
                            button.SendClicked();
                        }
                        else
                        {
                            ((IMenuItemController)Find(_top.ToolbarItems, t => t.Text == arg, arg)).Activate();
                        }
                        break;
                    case "type":
                        string[] n = arg.Split(' ', 2);
                        Views(_top).OfType<Editor>().ElementAt(int.Parse(n[0]) - 1).Text = n.Length > 1 ? n[1] : "";
                        break;
                    case "pick":
                        var picker = Views(_top).OfType<Picker>().Single();
                        picker.SelectedIndex = picker.Items.IndexOf(Find(picker.Items, i => i == arg, arg));
                        break;
                    case "select":
                        var list = Views(_top).OfType<ListView>().Single();
                        list.SelectedItem = Find(Rows(list), r => r.Text == arg, arg).Item;
                        break;
                    case "back":
                        _nav.PopAsync();
                        break;
                    default:
                        throw new ArgumentException("unknown command: " + command);
                }
            });
        }

        // Runs the action on the host's main loop and waits until the app's async work is done.
        private string Run(Action action)
        {
            var previous = SynchronizationContext.Current;
            SynchronizationContext.SetSynchronizationContext(_loop);
            try
            {
                _loop.Post(_ => action(), null);
                _loop.RunUntilIdle();
            }
            finally
            {
                SynchronizationContext.SetSynchronizationContext(previous);
            }
            return Show();
        }

        // The page that comes to the top appears; the one it covers or replaces disappears.
        private void ShowTop()
        {
            _top?.SendDisappearing();
            _top = _nav.CurrentPage;
            ((IVisualElementController)_top).IsPlatformEnabled = true;
            _top.SendAppearing();
        }

        private string Show()
        {
            var text = new StringBuilder("== " + _top.GetType().Name + " ==\n");
            if (_top.ToolbarItems.Count > 0)
            {
                text.Append("toolbar: " + string.Join(" | ", _top.ToolbarItems.Select(t => t.Text)) + "\n");
            }
            int editors = 0;
            foreach (var view in Views(_top))
            {
                switch (view)
                {
                    case Label label when !string.IsNullOrEmpty(label.Text):
                        text.Append("label: " + label.Text + "\n");
                        break;
                    case Editor editor:
                        text.Append("editor " + ++editors + ": " + editor.Text + "\n");
                        break;
                    case Picker picker:
                        string chosen = picker.SelectedIndex >= 0 ? picker.Items[picker.SelectedIndex] : "";
                        text.Append("picker: " + string.Join(", ", picker.Items) + " | chosen: " + chosen + "\n");
                        break;
                    case ListView list:
                        foreach (var row in Rows(list))
                        {
                            text.Append("row: " + row.Text + "\n");
                        }
                        break;
                    case Button button:
                        text.Append("button: " + button.Text + "\n");
                        break;
                }
            }
            foreach (string alert in _alerts)
            {
                text.Append("alert: " + alert + "\n");
            }
            _alerts.Clear();
            foreach (string error in _loop.Errors)
            {
                text.Append("error: " + error + "\n");
            }
            _loop.Errors.Clear();
            return text.ToString();
        }

        // The views under an element in order; a list's rows are not among them.
        private static IEnumerable<View> Views(Element element)
        {
            if (element is View view)
            {
                yield return view;
            }
            if (element is ListView)
            {
                yield break;
            }
            foreach (var child in ((IElementController)element).LogicalChildren)
            {
                foreach (var v in Views(child))
                {
                    yield return v;
                }
            }
        }

        // Each item of a list with the text of the labels its ItemTemplate makes for it.
        private static List<(string Text, object Item)> Rows(ListView list)
        {
            var rows = new List<(string, object)>();
            foreach (object item in list.ItemsSource ?? new object[0])
            {
                var cell = (ViewCell)list.ItemTemplate.CreateContent();
                cell.BindingContext = item;
                rows.Add((string.Join(" ", Views(cell.View).OfType<Label>().Select(l => l.Text)), item));
            }
            return rows;
        }

        private static T Find<T>(IEnumerable<T> items, Func<T, bool> match, string text)
        {
            foreach (var item in items.Where(match))
            {
                return item;
            }
            throw new ArgumentException("not on this page: " + text);
        }
    }
}
