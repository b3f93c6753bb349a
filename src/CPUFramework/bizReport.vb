Imports MySqlConnector

Namespace CPUFramework
Public Class bizReport
    ''' <summary>
    ''' The data of the report with this name, from the database's RunReport procedure; a name it
    ''' does not know gives an empty table.
    ''' </summary>
    Public Function RunReport(ByVal ReportName As String) As DataTable
        Return GetDataTable("CALL RunReport(@ReportName)", New MySqlParameter("@ReportName", ReportName))
    End Function
End Class
End Namespace
