Imports CPUFramework
Imports MySqlConnector
Imports USGov

''' <summary>
''' Each desktop task through the program's own forms, from a main window opened as the program
''' opens it: its login is answered with OK by a timer.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' One main window per test, logged in through its own login dialog; u prefixes all the data
    ''' the test makes, and Dispose removes it.
    ''' </summary>
    Private ReadOnly main As frmMain
    Private ReadOnly u As String = TestDb.UniqueName("Frm")

    Public Sub New()
        main = New frmMain
        LogIn(AddressOf main.Show)
    End Sub

    ''' <summary>Opens a form whose Load logs in, the login answered with OK by a timer.</summary>
    Private Shared Sub LogIn(ByVal open As Action)
        ' This WinForms timer ticks inside the login dialog's modal loop. Each tick clicks OK on a
        ' visible login, which connects and closes the dialog with OK.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim login = Application.OpenForms.OfType(Of frmCPULogin)().FirstOrDefault(Function(f) f.Visible)
                               If login IsNot Nothing Then login.btnOK.PerformClick()
                           End Sub
        t.Start()
        ' open blocks while the login dialog is shown, so the timer has to be started before it.
        open()
        ' Disposing the timer once open returns stops later ticks from pressing OK on another
        ' login.
        t.Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        BizTests.Cleanup(u)
    End Sub

    ''' <summary>The form the action opened, a maximised MDI child of the main window.</summary>
    Private Function Opens(Of T As Form)(ByVal action As Action) As T
        ' A snapshot of the MDI children, so the new form is the one not in it; Single fails
        ' unless the action opened exactly one new form of type T.
        Dim before = main.MdiChildren
        action()
        ' Lets queued window messages run before the children are read.
        Application.DoEvents()
        Dim frm = main.MdiChildren.OfType(Of T)().Single(Function(f) Not before.Contains(f))
        Assert.Equal(FormWindowState.Maximized, frm.WindowState)
        Return frm
    End Function

    ''' <summary>Raises an event as the window system does on a user's double-click or activation.</summary>
    Private Shared Sub Raise(ByVal ctl As Control, ByVal method As String, ByVal ParamArray args() As Object)
        ' Calls a non-public instance method by name: either a form's grid handler, or a control's
        ' On method, which raises the event.
        ctl.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, args)
    End Sub

    ''' <summary>
    ''' A double-click on a column header, which Windows' grid passes to CellDoubleClick as row -1
    ''' (Mono's raises nothing), opens no window.
    ''' </summary>
    Private Sub DoubleClickHeader(ByVal frm As Form)
        Dim before = main.MdiChildren.Length
        ' Row -1 is the header; the form's handler must open nothing, so the count of children
        ' stays the same.
        Raise(frm, "gList_CellDoubleClick", Nothing, New DataGridViewCellEventArgs(0, -1))
        Assert.Equal(before, main.MdiChildren.Length)
    End Sub

    Private Shared Sub DoubleClickRow(ByVal grid As DataGridView, ByVal name As String, ByVal value As String)
        ' Uses the index of the first row whose cell in the named column holds the value; a value
        ' that is not found gives -1, the header case.
        Raise(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, Array.IndexOf(Column(grid, name), value)))
    End Sub

    ''' <summary>Types as a user does: in the focused box, which the next box or button validates.</summary>
    Private Shared Sub Type(ByVal ctl As Control, ByVal value As String)
        ' Focus comes first, so moving focus to the next box or button validates this one and
        ' pushes its text into the bound table.
        ctl.Focus()
        ctl.Text = value
    End Sub

    Private Shared Sub Click(ByVal btn As Button)
        btn.Focus()
        btn.PerformClick()
    End Sub

    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    Private Shared Function Rows(ByVal Table As String, ByVal Field As String, ByVal Value As Object) As DataRow()
        ' Reads the database directly to check what the forms saved; Table and Field go into the
        ' SQL as text, and Value goes in as a parameter.
        Return SQLUtility.GetDataTable("SELECT * FROM " & Table & " WHERE " & Field & " = @v", New MySqlParameter("@v", Value)).Select()
    End Function

    <Fact>
    Public Sub PartyListIsReadOnlyRefreshesOnActivationAndOpensParties()
        Dim list = Opens(Of frmPartyList)(Sub() main.mnuPartyList.PerformClick())
        Assert.True(list.gList.ReadOnly)
        Assert.Equal("Party Name", list.gList.Columns("PartyName").HeaderText)
        Dim edit = Opens(Of frmPartyEdit)(Sub() list.btnNew.PerformClick())
        Assert.Equal("", edit.txtPartyName.Text)
        Type(edit.txtPartyName, u & "New")
        Click(edit.btnSave)
        edit.Close()
        ' The list already holds the party saved from its edit form once that form is closed.
        Assert.Contains(u & "New", Column(list.gList, "PartyName"))

        BizTests.NewParty(u)
        ' Activates the list as when the user returns to it; the party made outside the forms must
        ' then be in the grid for the row double-click to find it.
        Raise(list, "OnActivated", EventArgs.Empty)
        DoubleClickHeader(list)
        Assert.Equal(u, Opens(Of frmPartyEdit)(Sub() DoubleClickRow(list.gList, "PartyName", u)).txtPartyName.Text)
    End Sub

    <Fact>
    Public Sub PartyCreateNewSavesThenUpdatesThenDeletes()
        Dim edit = Opens(Of frmPartyEdit)(Sub() main.mnuPartyCreateNew.PerformClick())
        Type(edit.txtPartyName, u)
        Click(edit.btnSave)
        ' The first Save inserted exactly one party with this name; its id lets the test check
        ' that the second Save updated that same record.
        Dim id = Rows("Party", "PartyName", u).Single()("PartyId")
        Type(edit.txtPartyName, u & "x")
        Click(edit.btnSave)
        Assert.Equal(u & "x", Rows("Party", "PartyId", id).Single()("PartyName"))

        Click(edit.btnDelete)
        Assert.Empty(Rows("Party", "PartyId", id))
    End Sub

    <Fact>
    Public Sub PresidentSearchFindsAndOpensPresidentsWithAllTheirValues()
        Dim partyId = BizTests.NewParty(u)
        BizTests.NewPresident(partyId, u)
        Dim search = Opens(Of frmPresidentSearch)(Sub() main.mnuPresidentSearch.PerformClick())
        ' The party combo starts with the blank row, key 0, which leaves the party filter off.
        Assert.Equal(0L, CLng(search.lstPartyCombo.Items(0)("PartyId")))
        Click(search.btnShowAll)
        Assert.Contains(u, Column(search.gList, "LastName"))

        ' Set as an Integer, the type that PartyId reads back as in the create test's assert.
        search.lstPartyCombo.SelectedValue = CInt(partyId)
        Type(search.txtLastName, u.Substring(2))
        Type(search.txtTermStart, "1941")
        ' Party, part of the last name and TermStart together leave only this test's president.
        Click(search.btnSearch)
        Assert.Equal({u}, Column(search.gList, "LastName"))
        Type(search.txtCriteria, u)
        Click(search.btnAnyCriteria)
        Assert.Equal({u}, Column(search.gList, "LastName"))
        DoubleClickHeader(search)

        Dim edit = Opens(Of frmPresidentEdit)(Sub() DoubleClickRow(search.gList, "LastName", u))
        ' The edit form shows every value NewPresident saved, and the party combo shows the
        ' party's name, which is u.
        Assert.Equal({"90", "Ann", u, "1901", "1999", "1941", "1945", u},
                     {edit.txtNumber.Text, edit.txtFirstName.Text, edit.txtLastName.Text, edit.txtYearBorn.Text,
                      edit.txtYearDied.Text, edit.txtTermStart.Text, edit.txtTermEnd.Text, edit.lstParty.Text})
        Assert.Equal("", Opens(Of frmPresidentEdit)(Sub() search.btnNew.PerformClick()).txtLastName.Text)
    End Sub

    <Fact>
    Public Sub PresidentCreateNewSavesWithPartyThenUpdatesThenDeletes()
        Dim partyId = BizTests.NewParty(u)
        Dim edit = Opens(Of frmPresidentEdit)(Sub() main.mnuPresidentCreateNew.PerformClick())
        ' Focused first, so typing in the next box validates the combo and writes PartyId into the
        ' bound row.
        edit.lstParty.Focus()
        edit.lstParty.SelectedValue = CInt(partyId)
        For Each box In {edit.txtNumber, edit.txtFirstName, edit.txtLastName, edit.txtYearBorn, edit.txtYearDied, edit.txtTermStart, edit.txtTermEnd}
            ' Every box gets 91 except the last name, so Number, the years and the term are all
            ' 91.
            Type(box, If(box Is edit.txtLastName, u, "91"))
        Next
        Click(edit.btnSave)
        Type(edit.txtTermEnd, "1950")
        Click(edit.btnSave)
        Dim r = Rows("President", "LastName", u).Single()
        ' After the second Save the record kept its party and number and has the new term end.
        Assert.Equal(New Object() {CInt(partyId), 91, 1950}, {r("PartyId"), r("Number"), r("TermEnd")})

        Click(edit.btnDelete)
        Assert.Empty(Rows("President", "LastName", u))
    End Sub

    <Fact>
    Public Sub DataScreenShowsTheLoadedPresidentInItsTitle()
        Dim id = BizTests.NewPresident(BizTests.NewParty(u), u).PrimaryTableObj.Rows(0)("PresidentId")
        Using frm As New frmData
            ' frmData logs in on its own Load, so it needs the timer too.
            LogIn(AddressOf frm.Show)
            Type(frm.txtPresidentId, CStr(id))
            Click(frm.btnPresidents)
            ' The title is the loaded president's first name, last name and term end, joined by
            ' spaces.
            Assert.Equal("Ann " & u & " 1945", frm.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatesSearchShowsAllAndOpensStates()
        ' A state made without the forms: only its name is set, and the other columns are left to
        ' the database's defaults.
        Dim s As New USGovBizObjects.BizStates
        s.CreateNew()
        s.PrimaryTableObj.Rows(0)("States_Name") = u
        s.Save()
        Dim search = Opens(Of frmStatesSearch)(Sub() main.mnuStatesSearch.PerformClick())
        Click(search.btnShowAll)
        DoubleClickHeader(search)
        Assert.Equal(u, Opens(Of frmStatesEdit)(Sub() DoubleClickRow(search.gList, "States_Name", u)).txtStatesName.Text)
        Assert.Equal("", Opens(Of frmStatesEdit)(Sub() search.btnNew.PerformClick()).txtStatesName.Text)
    End Sub

    <Fact>
    Public Sub StatesCreateNewSavesThenUpdatesThenDeletes()
        Dim edit = Opens(Of frmStatesEdit)(Sub() main.mnuStatesCreateNew.PerformClick())
        For Each box In {edit.txtStatesName, edit.txtStateCode, edit.txtPopulation, edit.txtRepublicanVotes, edit.txtDemocratVote}
            ' The name is u; the code, the population and both vote counts are 5.
            Type(box, If(box Is edit.txtStatesName, u, "5"))
        Next
        Click(edit.btnSave)
        Type(edit.txtPopulation, "6")
        Click(edit.btnSave)
        Dim r = Rows("States", "States_Name", u).Single()
        ' The second Save changed the population from 5 to 6 in the same record.
        Assert.Equal(6L, r("Pop_Value"))

        Click(edit.btnDelete)
        Assert.Empty(Rows("States", "StatesId", r("StatesId")))
    End Sub
End Class
