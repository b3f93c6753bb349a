Imports CPUFramework

Namespace USGov
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Load fires before the main window is first shown, so Login is called before the window
        ' appears.
        Login()

    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and the toolbar button, so both always open the same
    ''' view.
    ''' </summary>
    Private Sub PartyList_Click(sender As Object, e As EventArgs) Handles mnuPartyList.Click, btnPartyList.Click

        ShowPartyList()

    End Sub

    Private Sub PresidentSearch_Click(sender As Object, e As EventArgs) Handles mnuPresidentSearch.Click, btnPresidentSearch.Click

        ShowPresidentSearch()

    End Sub
    Private Sub mnuStatesSearch_Click(sender As Object, e As EventArgs) Handles mnuStatesSearch.Click, btnStatesSearch.Click

        ShowStatesList()

    End Sub
    ''' <summary>
    ''' Every click builds a new edit form, so repeated clicks open separate child windows rather
    ''' than reusing one; the president and state create handlers below follow the same pattern.
    ''' </summary>
    Private Sub mnuPartyCreateNew_Click(sender As Object, e As EventArgs) Handles mnuPartyCreateNew.Click
        With New frmPartyEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(0)
        End With
    End Sub
    Private Sub mnuPresidentCreateNew_Click(sender As Object, e As EventArgs) Handles mnuPresidentCreateNew.Click
        With New frmPresidentEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(0)
        End With
    End Sub
    Private Sub mnuStatesCreateNew_Click(sender As Object, e As EventArgs) Handles mnuStatesCreateNew.Click
        With New frmStatesEdit
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .ShowForm(0)
        End With
    End Sub

    Private Sub ShowPartyList()

        Dim oForm As Form

        oForm = New frmPartyList

        ' oForm is declared As Form and cast back below, so whatever it holds after GetOpenForm
        ' must still be a frmPartyList, or the CType throws InvalidCastException.
        GetOpenForm(oForm, 0)

        With CType(oForm, frmPartyList)

            ' Setting MdiParent works only because the designer marks this form IsMdiContainer;
            ' without that the assignment throws.
            .MdiParent = Me
            ' Unlike the other views, this window is shown first and then maximized.
            .Show()
            .WindowState = FormWindowState.Maximized

        End With

    End Sub
    Private Sub ShowPresidentSearch()

        Dim oForm As Form

        oForm = New frmPresidentSearch

        ' The same GetOpenForm and cast pattern as the party list applies here, so oForm must end
        ' up holding a frmPresidentSearch.
        GetOpenForm(oForm, 0)

        With CType(oForm, frmPresidentSearch)

            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Show()

        End With

    End Sub
    Private Sub ShowStatesList()

        ' My.Forms returns the project's default instance, so repeated clicks reuse one search
        ' window instead of creating new ones, and a fresh instance appears only after the old one
        ' has been disposed.
        With My.Forms.frmStatesSearch

            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Show()

        End With

    End Sub

    ''' <summary>
    ''' Only the menu item is wired to this handler, while the other views also take a toolbar
    ''' button.
    ''' </summary>
    Private Sub mnuReports_Click(sender As Object, e As EventArgs) Handles mnuReports.Click

        Dim oForm As Form

        oForm = New frmReport

        ' As in the other list views, the cast below needs oForm to still be a frmReport after
        ' this call.
        GetOpenForm(oForm, 0)

        With CType(oForm, frmReport)

            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Show()

        End With

    End Sub
End Class
End Namespace
