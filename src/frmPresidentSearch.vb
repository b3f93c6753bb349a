' Searches president records and shows the results in a read-only grid, with a party drop-down
' filled when the form loads. Two search modes exist: a per-field search over the text boxes, and
' a single free-text search. Double-clicking a row opens the edit form for that row's key, and New
' opens it with key 0; either way it becomes a maximized child of this form's MDI parent. The
' shared objPrez serves listing, searching and the primary key name.
Imports CPUFramework
Imports USGovBizObjects

Namespace USGov
Public Class frmPresidentSearch
    Dim objPrez As USGovBizObjects.BizPresident = New BizPresident
    Private Sub frmPresidentSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetupControls()
    End Sub

    Private Sub SetupControls()
        Dim biz As New bizParty

        With Me.lstPartyCombo
            .DataSource = biz.GetList(True)
            ' The party id is the value member, so Search reads the id from SelectedValue.
            .ValueMember = biz.FieldName(bizParty.FieldEnum.PartyId)
            .DisplayMember = biz.FieldName(bizParty.FieldEnum.PartyName)
        End With
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub

    Private Sub ShowAll()
        gList.DataSource = objPrez.GetList(False)
        FormatGrid()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowPresidentId(0)
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search(True)
    End Sub

    Private Sub btnAnyCriteria_Click(sender As Object, e As EventArgs) Handles btnAnyCriteria.Click
        Search(False)
    End Sub

    Private Sub Search(ByVal PerField As Boolean)
        Dim partyId As Long = 0
        If Me.lstPartyCombo IsNot Nothing Then
            partyId = lstPartyCombo.SelectedValue
        End If
        With objPrez
            If PerField Then
                ' Blank or non-numeric boxes reach Search as 0 through GetNumber.
                gList.DataSource = .Search(partyId, GetNumber(txtNum), txtFirstName.Text, txtLastName.Text, GetNumber(txtYearBorn), GetNumber(txtYearDied), GetNumber(txtTermStart), GetNumber(txtTermEnd))
            Else
                gList.DataSource = .Search(txtCriteria.Text)
            End If
        End With
        FormatGrid()
    End Sub

    Private Function GetNumber(ByVal textBox As TextBox) As Integer
        Dim num As Integer = 0

        ' "1789" gives 1789, while "" or "abc" leaves num at 0.
        If IsNumeric(textBox.Text) Then
            num = textBox.Text
        End If

        Return num
    End Function

    ''' <summary>
    ''' Called after every data source change, so fresh columns get friendly names and read-only
    ''' formatting.
    ''' </summary>
    Private Sub FormatGrid()
        mdWindowsUtility.FormatGridWithFriendlyColmnNames(gList)
        mdWindowsUtility.FormatReadonlyGrid(gList)
    End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        Dim presidentID As Long
        ' Header clicks report RowIndex -1 and carry no record, so they are ignored.
        If e.RowIndex < 0 Then Exit Sub
        presidentID = mdWindowsUtility.GetPrimaryKeyValueFromGrid(gList, objPrez.PrimaryKeyName, e.RowIndex)
        ShowPresidentId(presidentID)
    End Sub

    Private Sub ShowPresidentId(ByVal PresidentId As Long)
        Dim frm As Form = New frmPresidentEdit

        mdWindowsUtility.GetOpenForm(frm, PresidentId)

        With CType(frm, frmPresidentEdit)
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Maximized
            ' The key passed here is the grid's key, or 0 from btnNew.
            .ShowForm(PresidentId)
        End With
    End Sub
End Class
End Namespace
