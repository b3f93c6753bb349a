/*
 * Drives the phone app end to end: each test gets a fresh Host pointed at the in-process service,
 * sends it user commands as text and checks the text page it returns after each one. Test rows go
 * straight into the database through the fixture's Sql, and every name carries the fixture's Tag
 * so the fixture can find and delete them. xUnit builds this class anew for every test, so the
 * constructor gives each test its own host and home page, while one ServiceFixture and its Tag are
 * shared by the whole class.
 */
using System;
using FormsHost;
using Xunit;

namespace Mobile.Tests
{
    /// <summary>Drives the app's pages through the host, against the service stand-in.</summary>
    public class AppTests : IClassFixture<ServiceFixture>
    {
        private readonly ServiceFixture _service;
        private readonly string _tag;
        private readonly string _home;
        private Host _host;

        public AppTests(ServiceFixture service)
        {
            _service = service;
            _tag = service.Tag;
            // Captured before any command runs, so it is the page the app shows on launch.
            _home = Start(service.Url);
        }

        private string Start(string url)
        {
            // Host.Start reads this variable while it starts, so it must be set first. The
            // variable is process-wide, which is why it is set again on every start.
            Environment.SetEnvironmentVariable("USGOV_SERVICE_URL", url);
            // Replaces the current host. A test that calls Start again, as the error tests do,
            // drives only the new one from then on.
            _host = new Host();
            return _host.Start();
        }

        // Runs the commands in turn and returns the page shown after the last.
        private string Go(params string[] commands)
        {
            // With no commands this returns "" and the host is not touched.
            string page = "";
            foreach (string command in commands)
            {
                page = _host.Execute(command);
            }
            return page;
        }

        private long Party(string name)
        {
            // Returns the new PartyId, which the president inserts below use as their foreign key.
            return _service.Sql("INSERT INTO Party (PartyName) VALUES (@p0)", name);
        }

        private static void AssertLines(string page, params string[] lines)
        {
            foreach (string line in lines)
            {
                // The appended "\n" makes each expected line end where a page line ends. For
                // example, "editor 1: " matches only an empty editor, not "editor 1: Foo\n".
                Assert.Contains(line + "\n", page);
            }
        }

        [Fact]
        public void HomePageShowsWelcomeAndListButtons()
        {
            // Exact match: the home page must show no toolbar, editors, alerts or errors.
            Assert.Equal("== MainPage ==\nlabel: Welcome to the US Gov Website\nbutton: Party List\nbutton: President List\n", _home);
        }

        [Fact]
        public void PartyListShowsPartiesAndLeadsToEditAndOtherLists()
        {
            string name = _tag + " Listed";
            Party(name);
            AssertLines(Go("tap Party List"), "toolbar: Parties | Presidents", "button: New Party...", "row: " + name);
            AssertLines(Go("select " + name), "== PartyEdit ==", "editor 1: " + name);
            // Back from an edit page returns to the party list, whose New Party... button opens an
            // edit page with an empty name.
            AssertLines(Go("back", "tap New Party..."), "== PartyEdit ==", "editor 1: ");
            Assert.StartsWith("== PresidentList ==", Go("back", "tap Presidents"));
            Assert.StartsWith("== PartyList ==", Go("tap Parties"));
        }

        [Fact]
        public void SavingANewPartyShowsSavedAndListsIt()
        {
            string name = _tag + " New";
            AssertLines(Go("tap Party List", "tap New Party...", "type 1 " + name, "tap Save"), "label: Saved");
            // The new row must be on the list page that back returns to.
            AssertLines(Go("back"), "row: " + name);
        }

        [Fact]
        public void AccentedPartyNameListsBackExactly()
        {
            // The accented letter must come back unchanged through JSON and the database.
            string name = "Partido Demócrata " + _tag;
            AssertLines(Go("tap Party List", "tap New Party...", "type 1 " + name, "tap Save", "back"), "row: " + name);
        }

        [Fact]
        public void DeletingAPartyRemovesItButAPartyWithPresidentsShowsTheRefusal()
        {
            string free = _tag + " Free", used = _tag + " Used";
            Party(free);
            // This president keeps the "used" party referenced, so the database refuses to delete
            // that party.
            _service.Sql("INSERT INTO President (PartyId, FirstName, LastName) VALUES (@p0, 'Ann', @p1)", Party(used), _tag);
            string page = Go("tap Party List", "select " + used, "tap Delete");
            Assert.StartsWith("== PartyEdit ==", page);
            // The refusal text comes from the database's own error message.
            Assert.Contains("foreign key constraint fails", page);
            Assert.StartsWith("== PartyList ==", Go("tap Parties", "select " + free, "tap Delete"));
            // Opens the list again, so it shows the rows as they stand after the delete.
            page = Go("tap Parties");
            Assert.DoesNotContain("row: " + free + "\n", page);
            AssertLines(page, "row: " + used);
        }

        [Fact]
        public void ServiceErrorStatusShowsServerError()
        {
            // A base path the service does not map, so the save gets a Not Found status. The " +"
            // in the pattern allows one or more spaces before the status text.
            Start(_service.Url + "missing/");
            Assert.Matches("label: Server Error: +Not Found\n", Go("tap Party List", "tap New Party...", "type 1 " + _tag + " Lost", "tap Save"));
        }

        [Fact]
        public void UnreachableServiceShowsServerErrorOnListsAndEditPages()
        {
            // A port where the test expects nothing to listen, so every call is refused.
            Start("http://localhost:1/");
            // List pages report the failure as an alert, which the host prints as "alert:". Edit
            // pages show it in a label.
            Assert.Matches("alert: Server Error: Connection refused", Go("tap Party List"));
            Assert.Matches("label: Server Error: +Connection refused", Go("tap New Party...", "tap Save"));
            Assert.Matches("alert: Server Error: Connection refused", Go("tap Presidents"));
            Assert.Matches("label: Server Error: +Connection refused", Go("tap New President..."));
            Assert.Matches("label: Server Error: +Connection refused", Go("tap Delete"));
        }

        [Fact]
        public void PresidentListShowsFullNamesAndLeadsToEdit()
        {
            _service.Sql("INSERT INTO President (PartyId, FirstName, LastName) VALUES (@p0, 'Abe', @p1)", Party(_tag + " P"), _tag);
            AssertLines(Go("tap President List"), "button: New President...", "row: Abe " + _tag);
            AssertLines(Go("select Abe " + _tag), "== PresidentEdit ==", "editor 1: Abe");
            // A new president's third editor shows 0, not an empty field.
            AssertLines(Go("back", "tap New President..."), "== PresidentEdit ==", "editor 1: ", "editor 3: 0");
        }

        [Fact]
        public void PresidentEditShowsFieldsSavesTheChosenPartyAndDeletes()
        {
            string a = _tag + " A", b = _tag + " B";
            long aId = Party(a);
            Party(b);
            _service.Sql("INSERT INTO President (PartyId, Number, FirstName, LastName, YearBorn, YearDied, TermStart, TermEnd) VALUES (@p0, 77, 'Ed', @p1, 1800, 1870, 1850, 1854)", aId, _tag);
            string page = Go("tap President List", "select Ed " + _tag);
            // Editors 1 to 7 hold first name, last name, number, year born, year died, term start
            // and term end, in that order.
            AssertLines(page, "editor 1: Ed", "editor 2: " + _tag, "editor 3: 77", "editor 4: 1800", "editor 5: 1870", "editor 6: 1850", "editor 7: 1854");
            // Party A must be listed before party B and chosen, since Ed was inserted with party
            // A's id.
            Assert.Matches("picker: .*" + a + ", .*" + b + ".* \\| chosen: " + a + "\n", page);
            AssertLines(Go("pick " + b, "type 3 78", "tap Save"), "label: Saved");
            page = Go("back", "select Ed " + _tag);
            Assert.Matches("\\| chosen: " + b + "\n", page);
            AssertLines(page, "editor 3: 78");
            page = Go("tap Delete");
            Assert.StartsWith("== PresidentList ==", page);
            Assert.DoesNotContain("row: Ed " + _tag, page);
        }

        [Fact]
        public void PresidentWhosePartyIsNoLongerListedOpensWithNoPartyChosen()
        {
            long gone = Party(_tag + " Gone"), kept = Party(_tag + " Kept");
            _service.Sql("INSERT INTO President (PartyId, FirstName, LastName) VALUES (@p0, 'Cy', @p1)", gone, _tag);
            // Loads the list while Cy still belongs to the party that is about to go.
            Go("tap President List");
            // Cy is moved to the kept party before the delete; otherwise the foreign key would
            // refuse it. The app still holds the old party id from the list it loaded above.
            _service.Sql("UPDATE President SET PartyId = @p0 WHERE PartyId = @p1", kept, gone);
            _service.Sql("DELETE FROM Party WHERE PartyId = @p0", gone);
            string page = Go("select Cy " + _tag);
            Assert.Matches("picker: .*" + _tag + " Kept.* \\| chosen: \n", page);
            // The missing party must leave the picker empty without any exception reaching the
            // host's loop.
            Assert.DoesNotContain("\nerror: ", page);
        }
    }
}
