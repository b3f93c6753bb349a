' Shows the login dialog filled with the live connection settings, and ends the program if it
' returns False. Otherwise it copies the entered connection values into the working settings.
Namespace USGov
Module mdGeneric
    Public Sub Login()
        Dim frmLogin As New CPUFramework.frmCPULogin

        If Not frmLogin.ShowForm(My.Settings.dbserverlive, My.Settings.dbdatabaselive, My.Settings.dbusernamelive, My.Settings.dbpasswordlive) Then
            End
        End If

        My.Settings.dbserver = frmLogin.ServerName
        My.Settings.dbdatabase = frmLogin.Database
        My.Settings.dbusername = frmLogin.UserName
        My.Settings.dbpassword = frmLogin.Password

    End Sub

End Module
End Namespace
