Namespace USGov
Module mdGeneric
    Public Sub Login()
        Dim frmx As New CPUFramework.frmCPULogin

        ' A cancelled or failed login ends the whole application.
        If Not frmx.ShowForm(My.Settings.dbserverlive, My.Settings.dbdatabaselive, My.Settings.dbusernamelive, My.Settings.dbpasswordlive) Then
            End
        End If

        ' The values entered at login then replace the saved connection settings.
        My.Settings.dbserver = frmx.ServerName
        My.Settings.dbdatabase = frmx.Database
        My.Settings.dbusername = frmx.UserName
        My.Settings.dbpassword = frmx.Password

    End Sub

End Module
End Namespace
