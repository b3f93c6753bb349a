' Lists parties in a read-only grid and opens the edit form for a double-clicked row or, through
' New, for a fresh record with id 0. Each edit form opens as an MDI child of this form's parent,
' and the grid reloads whenever this form activates or an edit form closes.
Imports USGovBizObjects
Imports CPUFramework

Namespace USGov
Public Class frmPartyList
    Dim objParty As New bizParty
    Private Sub frmPartyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetupControls()
    End Sub

    Private Sub SetupControls()
        gList.DataSource = objParty.GetList(False)
        mdWindowsUtility.FormatReadonlyGrid(gList)
        mdWindowsUtility.FormatGridWithFriendlyColmnNames(gList)
    End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        Dim nId As Long = 0

        ' Double-clicking a header gives a negative RowIndex, so no edit form is opened.
        If e.RowIndex < 0 Then Exit Sub
        nId = mdWindowsUtility.GetPrimaryKeyValueFromGrid(gList, objParty.PrimaryKeyName, e.RowIndex)
        ShowPartyEdit(nId)
    End Sub

    Private Sub ShowPartyEdit(PartyId As Long)
        Dim objForm As New frmPartyEdit

        objForm.MdiParent = Me.MdiParent
        AddHandler objForm.FormClosed, AddressOf frmPartyList_Activated
        objForm.ShowForm(PartyId)

        objForm.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ShowPartyEdit(0)


    End Sub

    Private Sub frmPartyList_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        'Refresh the list.
        SetupControls()
    End Sub
End Class
End Namespace
