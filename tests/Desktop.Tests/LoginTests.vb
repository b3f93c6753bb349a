Imports CPUFramework

Public Class LoginTests

    ''' <summary>
    ''' Runs one step a tick on the open login dialog; the timer ticks inside the dialog's own loop.
    ''' </summary>
    Private Shared Sub DriveLogin(ByVal ParamArray Steps() As Action(Of frmCPULogin))
        ' Index of the next step to run; it only advances on a tick that finds a visible login
        ' dialog, so ticks before the dialog opens do nothing.
        Dim i As Integer = 0
        ' The timer is started before the caller opens the dialog, because ShowForm does not
        ' return until the dialog closes and the steps must run while it is open.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim frm = Application.OpenForms.OfType(Of frmCPULogin)().FirstOrDefault(Function(f) f.Visible)
                               If frm Is Nothing Then Return
                               Steps(i)(frm)
                               i += 1
                               ' Disposing after the last step stops further ticks from reading
                               ' past the end of Steps; with two steps, the first visible tick
                               ' runs step 0, the next runs step 1, then the timer ends.
                               If i = Steps.Length Then t.Dispose()
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub RightPasswordConnectsForLaterDataCalls()
        Dim s = Global.My.MySettings.Default
        ' Starting on information_schema means the later DATABASE() check can only pass if the
        ' login moved the shared connection to the live database.
        SQLUtility.Connect(s.dbserverlive, "information_schema", s.dbusernamelive, s.dbpasswordlive)

        ' One step clicks OK on the values ShowForm filled in, which the test expects to succeed
        ' and close the dialog with True.
        DriveLogin(Sub(f) f.btnOK.PerformClick())
        Using frm As New frmCPULogin
            Assert.True(frm.ShowForm(s.dbserverlive, s.dbdatabaselive, s.dbusernamelive, s.dbpasswordlive))
        End Using

        Assert.Equal(s.dbdatabaselive, SQLUtility.GetDataTable("SELECT DATABASE()").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsServerMessageThenCancelGivesFalse()
        Dim s = Global.My.MySettings.Default
        Dim message As String = Nothing, openAfterRefusal As Boolean

        DriveLogin(Sub(f)
                       ' A fresh random password that no account uses, so the server refuses the
                       ' login.
                       f.txtPassword.Text = TestDb.UniqueName("wrong")
                       f.btnOK.PerformClick()
                   End Sub,
                   Sub(f)
                       ' Read while the dialog is still up, showing that a refused login keeps it
                       ' open with the server's text rather than closing it.
                       message = f.lblMessage.Text
                       openAfterRefusal = f.Visible
                       f.btnCancel.PerformClick()
                   End Sub)
        Using frm As New frmCPULogin
            Assert.False(frm.ShowForm(s.dbserverlive, s.dbdatabaselive, s.dbusernamelive, s.dbpasswordlive))
        End Using

        Assert.Contains("Access denied for user", message)
        Assert.True(openAfterRefusal)
    End Sub

    <Fact>
    Public Sub MainFormLogsInFromSettingsAndKeepsTypedValues()
        Dim s = Global.My.MySettings.Default
        Dim shown As String = Nothing
        ' With the saved connection values blanked, the dialog is expected to show the live values
        ' instead, and after OK those values are written back into these settings.
        s.dbserver = "" : s.dbdatabase = "" : s.dbusername = "" : s.dbpassword = ""

        DriveLogin(Sub(f)
                       shown = String.Join("|", f.txtServer.Text, f.txtDatabase.Text, f.txtUserName.Text, f.txtPassword.Text)
                       f.btnOK.PerformClick()
                   End Sub)
        ' Showing the main form is expected to open the login dialog, which the step armed above
        ' fills in and confirms.
        Using main As New USGov.frmMain
            main.Show()
            Assert.True(main.Visible)
        End Using

        Assert.Equal(String.Join("|", s.dbserverlive, s.dbdatabaselive, s.dbusernamelive, s.dbpasswordlive), shown)
        Assert.Equal({s.dbserverlive, s.dbdatabaselive, s.dbusernamelive, s.dbpasswordlive}, {s.dbserver, s.dbdatabase, s.dbusername, s.dbpassword})
    End Sub

    Private Class ListForm
        Inherits Form
    End Class

    <Fact>
    Public Sub GridRulesAndOpenFormReuse()
        Using grid As New DataGridView
            grid.Columns.Add("PartyName", "")
            grid.Columns.Add("Repub_votes", "")
            ' Each header is built from its column name, so "PartyName" becomes "Party Name" and
            ' "Repub_votes" becomes "Repub votes".
            FormatGridWithFriendlyColmnNames(grid)
            FormatReadonlyGrid(grid)

            Assert.Equal({"Party Name", "Repub votes"}, grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
            Assert.True(grid.ReadOnly)
            Assert.False(grid.AllowUserToAddRows)
            Assert.False(grid.AllowUserToDeleteRows)
            Assert.Equal(DataGridViewSelectionMode.FullRowSelect, grid.SelectionMode)
        End Using

        ' The open form carries id 5 in Tag as a Long, while the lookup below is given 5.
        Using first As New ListForm With {.Tag = 5L}
            first.Show()
            Dim same As Form = New ListForm
            ' The form is passed by reference; because an open form has a matching tag,
            ' GetOpenForm replaces it with that open form.
            GetOpenForm(same, 5)
            Assert.Same(first, same)

            Using other As Form = New ListForm
                Dim found As Form = other
                ' No open form has id 6, since other was never shown, so found keeps the form it
                ' was given.
                GetOpenForm(found, 6)
                Assert.Same(other, found)
            End Using
        End Using
    End Sub
End Class
