Imports MySqlConnector
Imports USGovBizObjects

''' <summary>
''' Each test runs on a new instance, so the constructor connects before every test; data is made
''' under TestDb.UniqueName and removed by Cleanup.
''' </summary>
Public Class BizTests
    Public Sub New()
        TestDb.Connect()
    End Sub

    ''' <summary>
    ''' Save inserts the record and then reads the row back, so afterwards the row holds the new
    ''' PartyId that is returned.
    ''' </summary>
    Friend Shared Function NewParty(ByVal Name As String) As Long
        Dim p As New bizParty
        p.CreateNew()
        p.PrimaryTableObj.Rows(0)("PartyName") = Name
        p.Save()
        Return p.PrimaryTableObj.Rows(0)("PartyId")
    End Function

    ''' <summary>
    ''' Fixed values that the search tests query for: Number 90, "Ann", born 1901, died 1999, term
    ''' 1941 to 1945.
    ''' </summary>
    Friend Shared Function NewPresident(ByVal PartyId As Long, ByVal LastName As String) As BizPresident
        Dim p As New BizPresident
        p.CreateNew()
        Dim r As DataRow = p.PrimaryTableObj.Rows(0)
        r("PartyId") = PartyId : r("Number") = 90 : r("FirstName") = "Ann" : r("LastName") = LastName
        r("YearBorn") = 1901 : r("YearDied") = 1999 : r("TermStart") = 1941 : r("TermEnd") = 1945
        p.Save()
        Return p
    End Function

    ''' <summary>Deletes what a test made under this unique name.</summary>
    Friend Shared Sub Cleanup(ByVal Name As String)
        ' Prefix matching also removes names built from it, such as u & "New". Presidents are
        ' deleted before parties, because the database refuses to delete a party that still has
        ' presidents.
        CPUFramework.SQLUtility.Execute("DELETE FROM President WHERE LastName LIKE CONCAT(@n, '%')", New MySqlParameter("@n", Name))
        CPUFramework.SQLUtility.Execute("DELETE FROM Party WHERE PartyName LIKE CONCAT(@n, '%')", New MySqlParameter("@n", Name))
        CPUFramework.SQLUtility.Execute("DELETE FROM States WHERE States_Name LIKE CONCAT(@n, '%')", New MySqlParameter("@n", Name))
    End Sub

    Private Shared Function Ids(ByVal dt As DataTable) As Long()
        ' Select() with no filter gives every row.
        Return dt.Select().Select(Function(r) CLng(r("PresidentId"))).ToArray()
    End Function

    <Fact>
    Public Sub SaveNewThenUpdateThenDelete()
        Dim u = TestDb.UniqueName("Biz")
        Try
            ' Only what a new president needs: the other fields take the database's defaults.
            Dim p As New BizPresident
            ' CreateNew leaves every field DBNull; Save's insert skips those fields, so the
            ' database's defaults fill them.
            p.CreateNew()
            p.PrimaryTableObj.Rows(0)("PartyId") = NewParty(u)
            p.PrimaryTableObj.Rows(0)("LastName") = u
            p.Save()
            ' The first Save read the record back, so the key is now set and the next Save is an
            ' UPDATE of that record.
            Dim id As Long = p.PrimaryTableObj.Rows(0)("PresidentId")
            p.PrimaryTableObj.Rows(0)("TermEnd") = 1949
            p.Save()
            Dim found = New BizPresident().Search(0, 0, "", u, 0, 0, 0, 0)
            Assert.Equal({id}, Ids(found))
            Assert.Equal(1949, found.Rows(0)("TermEnd"))

            p.Delete()
            ' A Load of the deleted id finds no row.
            Assert.Equal(0, New BizPresident().Load(id).Rows.Count)
        Finally
            Cleanup(u)
        End Try
    End Sub

    <Fact>
    Public Sub GetListWithBlankHasKeyZeroFirst()
        Dim p As New bizParty
        Dim withBlank = p.GetList(True)
        Assert.Equal(0L, CLng(withBlank.Rows(0)("PartyId")))
        ' The blank row adds exactly one row to the plain list.
        Assert.Equal(p.GetList(False).Rows.Count + 1, withBlank.Rows.Count)
    End Sub

    <Fact>
    Public Sub SearchesByCombinedFieldsAndByAnyField()
        Dim u = TestDb.UniqueName("Srch")
        Try
            Dim partyId = NewParty(u)
            Dim id As Long = NewPresident(partyId, u).PrimaryTableObj.Rows(0)("PresidentId")
            Dim b As New BizPresident
            ' Drops the first two characters, so only matching on contained text can find the
            ' name.
            Dim part = u.Substring(2)

            Assert.Equal({id}, Ids(b.Search(partyId, 90, "nn", part, 1901, 1999, 1941, 1945)))
            ' YearBorn 1902 differs from the stored 1901, so the president that matches every
            ' other value drops out.
            Assert.Empty(b.Search(partyId, 0, "", part, 1902, 0, 0, 0).Rows)
            Assert.Contains(id, Ids(b.Search(0, 0, "", "", 0, 0, 0, 0)))
            Assert.Equal({id}, Ids(b.Search(part)))
            ' Contains rather than Equal, because other presidents may share the year 1941.
            Assert.Contains(id, Ids(b.Search("1941")))
            Assert.DoesNotContain(id, Ids(b.Search(TestDb.UniqueName("none"))))
        Finally
            Cleanup(u)
        End Try
    End Sub

    <Fact>
    Public Sub DeletingPartyWithPresidentsIsRefused()
        Dim u = TestDb.UniqueName("Ref")
        Try
            Dim p As New bizParty
            p.Load(NewParty(u))
            NewPresident(p.PrimaryTableObj.Rows(0)("PartyId"), u)
            ' The server refuses to delete a party that a president still references, and the call
            ' throws MySqlException.
            Assert.Throws(Of MySqlException)(Sub() p.Delete())
        Finally
            Cleanup(u)
        End Try
    End Sub
End Class
