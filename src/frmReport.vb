Imports CPUFramework

Namespace USGov
Public Class frmReport
    ''' <summary>
    ''' Each click reruns the report, so the viewer shows data for whatever the list currently
    ''' displays.
    ''' </summary>
    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        LoadReport()
    End Sub
    Private Sub LoadReport()
        Dim reportName As String = lstReport.Text
        Dim objReport As New bizReport
        ' The list's text picks which report's rows come back as a table.
        Dim dt As DataTable = objReport.RunReport(reportName)
        Dim objRDL As New RdlGenerator
        ' The same name is used both to fetch the data and to build the layout shown in rvMain.
        objRDL.LoadReportFromTable(rvMain, reportName, dt, "")
    End Sub
End Class
End Namespace
