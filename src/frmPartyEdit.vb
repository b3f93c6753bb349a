' Edits one party record: ShowForm creates a new record when the id is 0, otherwise loads that id,
' shows the form and binds the name textbox to the record's primary table; bLoad keeps that
' binding from being added twice.
Imports USGovBizObjects
Imports CPUFramework
Namespace USGov
Public Class frmPartyEdit
    Dim objParty As New bizParty
    Dim bLoad As Boolean = False

    Public Sub ShowForm(ByVal PartyId As Long)
        Me.Tag = PartyId


        If PartyId = 0 Then
            objParty.CreateNew()
        Else
            objParty.Load(PartyId)

        End If

        Me.Show()

        Me.SetupControls()

        Me.bLoad = True
    End Sub
    Private Sub SetupControls()
        If Not bLoad Then
            txtPartyName.DataBindings.Add("Text", objParty.PrimaryTableObj, objParty.FieldName(bizParty.FieldEnum.PartyName))
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        objParty.Delete()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.Save()
    End Sub

    Private Sub Save()
        ' Pushes the textbox's pending value into the bound table so that Save writes what was
        ' typed.
        Me.BindingContext(objParty.PrimaryTableObj).EndCurrentEdit()
        objParty.Save()
    End Sub
End Class
End Namespace
