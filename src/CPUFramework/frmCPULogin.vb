Imports MySqlConnector

Namespace CPUFramework
Public Class frmCPULogin

    ''' <summary>
    ''' Shows the dialog filled with these values; True once a connection with what was typed has
    ''' been made, False when cancelled.
    ''' </summary>
    Public Function ShowForm(ByVal ServerName As String, ByVal Database As String, ByVal UserName As String, ByVal Password As String) As Boolean
        txtServer.Text = ServerName
        txtDatabase.Text = Database
        txtUserName.Text = UserName
        txtPassword.Text = Password

        Return Me.ShowDialog() = DialogResult.OK
    End Function

    Public ReadOnly Property ServerName As String
        Get
            Return txtServer.Text
        End Get
    End Property

    Public ReadOnly Property Database As String
        Get
            Return txtDatabase.Text
        End Get
    End Property

    Public ReadOnly Property UserName As String
        Get
            Return txtUserName.Text
        End Get
    End Property

    Public ReadOnly Property Password As String
        Get
            Return txtPassword.Text
        End Get
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' A refused connection leaves the dialog open with the server's message, for another try.
        Try
            SQLUtility.Connect(txtServer.Text, txtDatabase.Text, txtUserName.Text, txtPassword.Text)
        Catch ex As MySqlException
            lblMessage.Text = ex.Message
            Return
        End Try

        Me.DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
