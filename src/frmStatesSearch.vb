' Lists states in a read-only grid and opens an edit form for a picked or new record. Show All
' binds the grid to the list from a BizStates object kept for the form's lifetime. A row
' double-click reads that row's primary key, while New passes zero; both open a maximized edit
' form under this form's MDI parent.
Imports USGovBizObjects
Imports CPUFramework.mdWindowsUtility

Namespace USGov
Public Class frmStatesSearch
    Dim objStates As New BizStates
    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub ShowAll()
		' Formatting is reapplied after each rebind, because a new data source regenerates the
		' columns.
		gList.DataSource = objStates.GetList(False)
		FormatGrid()
	End Sub
	Private Sub FormatGrid()
		CPUFramework.mdWindowsUtility.FormatGridWithFriendlyColmnNames(gList)
		CPUFramework.mdWindowsUtility.FormatReadonlyGrid(gList)
	End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
		' Double-clicking the header row gives a RowIndex of -1, so no key is read.
		If e.RowIndex < 0 Then Exit Sub
		Dim StatesId As Long = CPUFramework.mdWindowsUtility.GetPrimaryKeyValueFromGrid(gList, objStates.PrimaryKeyName, e.RowIndex)
		showStatesId(StatesId)
	End Sub

	Private Sub showStatesId(ByVal StatesId As Long)
		Dim frmStatesEdit As New frmStatesEdit()
		With frmStatesEdit
			.MdiParent = Me.MdiParent
			.WindowState = FormWindowState.Maximized
			.ShowForm(StatesId)
		End With
	End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        showStatesId(0)
    End Sub
End Class
End Namespace
