' Edits one state record held in a BizStates object. ShowForm creates or loads the record, shows
' the form, then binds five text boxes to fields of the object's primary table. Save flushes
' pending binding edits before the object saves.
Imports USGovBizObjects

Namespace USGov
Public Class frmStatesEdit
    Private objStates As New BizStates
    Public Sub ShowForm(ByVal StatesId As Long)
        ' An id of 0 starts a new record instead of loading one.
        If StatesId = 0 Then
            objStates.CreateNew()
        Else
            objStates.Load(StatesId)
        End If

        Me.Show()
        ' The bindings use PrimaryTableObj, so they are added only after CreateNew or Load has
        ' run.
        SetupControl()
    End Sub

    Private Sub SetupControl()
        txtStatesName.DataBindings.Add("Text", objStates.PrimaryTableObj, objStates.FieldName(BizStates.FieldEnum.States_Name))
        txtStateCode.DataBindings.Add("Text", objStates.PrimaryTableObj, objStates.FieldName(BizStates.FieldEnum.States_Code))
        txtPopulation.DataBindings.Add("Text", objStates.PrimaryTableObj, objStates.FieldName(BizStates.FieldEnum.Pop_Value))
        txtRepublicanVotes.DataBindings.Add("Text", objStates.PrimaryTableObj, objStates.FieldName(BizStates.FieldEnum.Repub_votes))
        txtDemocratVote.DataBindings.Add("Text", objStates.PrimaryTableObj, objStates.FieldName(BizStates.FieldEnum.Democrat_Votes))
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objStates.Delete()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub Save()
        ' Commits a value still being edited in a text box to the bound table; otherwise Save
        ' could miss the last edit.
        Me.BindingContext(objStates.PrimaryTableObj).EndCurrentEdit()
        objStates.Save()
    End Sub

End Class
End Namespace
