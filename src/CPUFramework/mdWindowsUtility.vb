Namespace CPUFramework
Public Module mdWindowsUtility

    ''' <summary>
    ''' Where a form of the same type showing the same id (its Tag; a list form has none, id 0) is
    ''' already open, hands that one back in place of the new one, so the caller brings it forward
    ''' instead of opening a second copy.
    ''' </summary>
    Public Sub GetOpenForm(ByRef form As Form, ByVal id As Long)
        For Each openForm As Form In Application.OpenForms
            If openForm IsNot form AndAlso openForm.GetType() Is form.GetType() AndAlso CLng(If(openForm.Tag, 0)) = id Then
                form.Dispose()
                form = openForm
                form.Activate()
                Exit For
            End If
        Next
    End Sub

    Public Sub FormatReadonlyGrid(ByVal grid As DataGridView)
        grid.ReadOnly = True
        grid.AllowUserToAddRows = False
        grid.AllowUserToDeleteRows = False
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' Headers from the column names split into words: "PartyName" gives "Party Name",
    ''' "Repub_votes" gives "Repub votes".
    ''' </summary>
    Public Sub FormatGridWithFriendlyColmnNames(ByVal grid As DataGridView)
        For Each col As DataGridViewColumn In grid.Columns
            col.HeaderText = System.Text.RegularExpressions.Regex.Replace(col.Name.Replace("_", " "), "(?<=[a-z])(?=[A-Z])", " ")
        Next
    End Sub

    Public Function GetPrimaryKeyValueFromGrid(ByVal grid As DataGridView, ByVal keyColumnName As String, ByVal rowIndex As Integer) As Long
        Return CLng(grid.Rows(rowIndex).Cells(keyColumnName).Value)
    End Function
End Module
End Namespace
