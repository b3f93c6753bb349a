' Edits one president record in a window whose controls are bound to the single-row table of a
' BizPresident. ShowForm loads the record, or starts a new one for id 0, and then binds the party
' list and text boxes to its columns. bLoad makes both steps happen only on the first call. Save
' pushes pending edits into that table before BizPresident writes it, then stores the resulting id
' in Tag.
Imports USGovBizObjects
Imports CPUFramework
Namespace USGov
Public Class frmPresidentEdit
    Dim objPresident As New BizPresident
    ''' <summary>
    ''' Set once the first ShowForm has loaded and bound the record; binding the same control
    ''' property a second time would throw.
    ''' </summary>
    Dim bLoad As Boolean = False

    Public Sub ShowForm(ByVal PresidentId As Long)
        ' GetOpenForm matches windows by this Tag, so opening the same id again finds this window.
        Me.Tag = PresidentId

        ' 0 means a new president. Shown again, the form keeps the table its controls are bound to.
        If Not bLoad Then
            If PresidentId = 0 Then
                objPresident.CreateNew()
            Else
                objPresident.Load(PresidentId)
            End If
        End If

        Me.Show()

        ' Binding has to follow the load, because PrimaryTableObj holds no table until Load or
        ' CreateNew fills it.
        Me.SetupControls()

        Me.bLoad = True
    End Sub

    Private Sub SetupControls()
        If Not bLoad Then
            Dim biz As New bizParty
            With Me.lstParty
                .DataSource = biz.GetList(False)
                .ValueMember = biz.FieldName(bizParty.FieldEnum.PartyId)
                .DisplayMember = biz.FieldName(bizParty.FieldEnum.PartyName)
                ' The chosen party's PartyId is written into the record's PartyId column.
                .DataBindings.Add("SelectedValue", objPresident.PrimaryTableObj, objPresident.FieldName(BizPresident.FieldEnum.PartyId))
            End With
            BindText(txtNumber, BizPresident.FieldEnum.Number)
            BindText(txtFirstName, BizPresident.FieldEnum.FirstName)
            BindText(txtLastName, BizPresident.FieldEnum.LastName)
            BindText(txtYearBorn, BizPresident.FieldEnum.YearBorn)
            BindText(txtYearDied, BizPresident.FieldEnum.YearDied)
            BindText(txtTermStart, BizPresident.FieldEnum.TermStart)
            BindText(txtTermEnd, BizPresident.FieldEnum.TermEnd)
        End If
    End Sub

    Private Sub BindText(ByVal txt As TextBox, ByVal Field As BizPresident.FieldEnum)
        txt.DataBindings.Add("Text", objPresident.PrimaryTableObj, objPresident.FieldName(Field))
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objPresident.Delete()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Save()
    End Sub

    Private Sub Save()
        ' Commit the pending edit to the bound table first, or Save may miss it.
        Me.BindingContext(objPresident.PrimaryTableObj).EndCurrentEdit()
        objPresident.Save()
        ' A new president now has its id, so GetOpenForm finds this window by it.
        Me.Tag = objPresident.PrimaryTableObj.Rows(0)(objPresident.PrimaryKeyName)
    End Sub
End Class
End Namespace
