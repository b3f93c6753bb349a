Imports CPUFramework
Imports USGovBizObjects

Public Class ReportTests
    ''' <summary>
    ''' Every element lookup below must use this namespace, or Descendants matches nothing in the
    ''' generated definition.
    ''' </summary>
    Private Shared ReadOnly ns As XNamespace = "http://schemas.microsoft.com/sqlserver/reporting/2010/01/reportdefinition"

    <Fact>
    Public Sub DefinitionHasFieldHeaderAndDetailPerColumnInOrder()
        Dim table As New DataTable
        table.Columns.Add("PartyName")
        table.Columns.Add("NumberOfPresidents", GetType(Integer))
        ' Only the table's columns drive the definition, so no rows are needed.
        Dim rdl As XDocument = New RdlGenerator().GetReportDefinition("Some Report", table, "Data")
        ' Gathers the text of all Value elements under an element, in document order.
        Dim values = Function(e As XElement) e.Descendants(ns + "Value").Select(Function(v) v.Value).ToArray()
        Dim rows As List(Of XElement) = rdl.Descendants(ns + "TablixRow").ToList()

        Assert.Equal({"Some Report"}, values(rdl.Descendants(ns + "Body").Elements(ns + "ReportItems").Elements(ns + "Textbox").Single()))
        ' Each field is named after its column and bound to the column of the same name, in column
        ' order.
        Assert.Equal({"PartyName=PartyName", "NumberOfPresidents=NumberOfPresidents"},
                     rdl.Descendants(ns + "DataSet").Single(Function(d) d.@Name = "Data").Descendants(ns + "Field").Select(Function(f) f.@Name & "=" & f.Value))
        Assert.Equal(2, rdl.Descendants(ns + "TablixColumn").Count())
        Assert.Equal(2, rows.Count)
        ' The first row is the header, holding the plain column names; the second is the detail
        ' row with one field expression per column.
        Assert.Equal({"PartyName", "NumberOfPresidents"}, values(rows(0)))
        Assert.Equal({"=Fields!PartyName.Value", "=Fields!NumberOfPresidents.Value"}, values(rows(1)))
        Assert.Equal("Data", rdl.Descendants(ns + "DataSetName").Single().Value)
    End Sub

    <Fact>
    Public Sub ReportFormShowsThePartyAndItsPresidents()
        TestDb.Connect()
        Dim party As New bizParty
        party.CreateNew()
        ' A unique name lets the report rows for this party be picked out among existing data.
        party.PrimaryTableObj.Rows(0)("PartyName") = TestDb.UniqueName("Report Party")
        party.Save()
        Dim partyRow As DataRow = party.PrimaryTableObj.Rows(0)
        Dim presidents As New List(Of BizPresident)
        Try
            For Each lastName As String In {TestDb.UniqueName("First"), TestDb.UniqueName("Second")}
                Dim pres As New BizPresident
                pres.CreateNew()
                ' Added before Number is set, so presidents.Count gives 1 for the first and 2 for
                ' the second.
                presidents.Add(pres)
                pres.PrimaryTableObj.Rows(0)("PartyId") = partyRow("PartyId")
                pres.PrimaryTableObj.Rows(0)("Number") = presidents.Count
                pres.PrimaryTableObj.Rows(0)("LastName") = lastName
                pres.Save()
            Next

            Using frm As New USGov.frmReport
                frm.Show()
                ' The count is compared as the text "2" because ShowReport turns every cell into a
                ' string.
                Assert.Equal({partyRow("PartyName"), "2"}, ShowReport(frm, "Number of President per party").Single(Function(r) r(0) = partyRow("PartyName")))
                ' The fourth cell holds the last name; the names are expected in creation order,
                ' matching Number 1 then 2.
                Assert.Equal(presidents.Select(Function(p) p.LastName),
                             ShowReport(frm, "President List by Party").Where(Function(r) r(0) = partyRow("PartyName")).Select(Function(r) r(3)))
            End Using
        Finally
            ' Presidents are removed before the party because each one holds the party's PartyId.
            presidents.ForEach(Sub(p) p.Delete())
            party.Delete()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the report and runs it as a user does, and gives the viewer's rows as text.
    ''' </summary>
    Private Function ShowReport(ByVal frm As USGov.frmReport, ByVal ReportName As String) As List(Of String())
        frm.lstReport.SelectedItem = ReportName
        frm.btnRun.PerformClick()
        ' The viewer is expected to hold exactly one label, titled with the chosen report's name,
        ' and exactly one grid.
        Assert.Equal(ReportName, frm.rvMain.Controls.OfType(Of Label)().Single().Text)
        Return frm.rvMain.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().
            Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value.ToString()).ToArray()).ToList()
    End Function
End Class
