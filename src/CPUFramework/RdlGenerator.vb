Imports System.IO
Imports Microsoft.Reporting.WinForms

Namespace CPUFramework
''' <summary>
''' Shows a table in a report viewer as a report whose definition (RDL) is made from the table's
''' columns: the report's name as title over a table with one column for each data column.
''' </summary>
Public Class RdlGenerator
    Private Shared ReadOnly ns As XNamespace = "http://schemas.microsoft.com/sqlserver/reporting/2010/01/reportdefinition"

    ''' <summary>
    ''' Shows the table's rows in the viewer. DataSetName names the report's data set and the data
    ''' source that fills it; "" gives "DataSet1".
    ''' </summary>
    Public Sub LoadReportFromTable(ByVal viewer As ReportViewer, ByVal ReportName As String, ByVal Table As DataTable, ByVal DataSetName As String)
        If DataSetName = "" Then
            DataSetName = "DataSet1"
        End If
        viewer.LocalReport.LoadReportDefinition(New StringReader(GetReportDefinition(ReportName, Table, DataSetName).ToString()))
        viewer.LocalReport.DataSources.Clear()
        viewer.LocalReport.DataSources.Add(New ReportDataSource(DataSetName, Table))
        viewer.RefreshReport()
    End Sub

    ''' <summary>
    ''' The report definition: a data set of the table's columns as fields, the title, and a
    ''' tablix with a header row of column names and a detail row of the fields. A table without
    ''' columns (a report name the database does not know) gives the title alone.
    ''' </summary>
    Public Function GetReportDefinition(ByVal ReportName As String, ByVal Table As DataTable, ByVal DataSetName As String) As XDocument
        Dim cols As List(Of DataColumn) = Table.Columns.Cast(Of DataColumn)().ToList()
        Dim width As String = Math.Max(6, cols.Count * 2) & "in"
        Dim tablix As XElement = Nothing

        If cols.Count > 0 Then
            tablix = New XElement(ns + "Tablix", New XAttribute("Name", "Table1"),
                New XElement(ns + "TablixBody",
                    New XElement(ns + "TablixColumns", cols.Select(Function(c) New XElement(ns + "TablixColumn", New XElement(ns + "Width", "2in")))),
                    New XElement(ns + "TablixRows",
                        TablixRow(cols.Select(Function(c, i) Textbox("Header" & i, c.ColumnName))),
                        TablixRow(cols.Select(Function(c, i) Textbox("Detail" & i, "=Fields!" & c.ColumnName & ".Value"))))),
                New XElement(ns + "TablixColumnHierarchy", New XElement(ns + "TablixMembers", cols.Select(Function(c) New XElement(ns + "TablixMember")))),
                New XElement(ns + "TablixRowHierarchy", New XElement(ns + "TablixMembers",
                    New XElement(ns + "TablixMember", New XElement(ns + "KeepWithGroup", "After")),
                    New XElement(ns + "TablixMember", New XElement(ns + "Group", New XAttribute("Name", "Details"))))),
                New XElement(ns + "DataSetName", DataSetName),
                New XElement(ns + "Top", "0.5in"), New XElement(ns + "Height", "0.5in"), New XElement(ns + "Width", cols.Count * 2 & "in"))
        End If

        Dim title As XElement = Textbox("Title", ReportName)
        title.Add(New XElement(ns + "Height", "0.4in"), New XElement(ns + "Width", width))

        Return New XDocument(New XElement(ns + "Report",
            New XElement(ns + "DataSources", New XElement(ns + "DataSource", New XAttribute("Name", "DataSource1"),
                New XElement(ns + "ConnectionProperties", New XElement(ns + "DataProvider", "System.Data.DataSet"),
                                                          New XElement(ns + "ConnectString", "/* Local Connection */")))),
            New XElement(ns + "DataSets", New XElement(ns + "DataSet", New XAttribute("Name", DataSetName),
                New XElement(ns + "Query", New XElement(ns + "DataSourceName", "DataSource1"), New XElement(ns + "CommandText", "/* Local Query */")),
                If(cols.Count > 0, New XElement(ns + "Fields", cols.Select(Function(c) New XElement(ns + "Field", New XAttribute("Name", c.ColumnName),
                                                                                                      New XElement(ns + "DataField", c.ColumnName)))), Nothing))),
            New XElement(ns + "ReportSections", New XElement(ns + "ReportSection",
                New XElement(ns + "Body", New XElement(ns + "ReportItems", title, tablix), New XElement(ns + "Height", "1in")),
                New XElement(ns + "Width", width),
                New XElement(ns + "Page")))))
    End Function

    Private Function TablixRow(ByVal Cells As IEnumerable(Of XElement)) As XElement
        Return New XElement(ns + "TablixRow", New XElement(ns + "Height", "0.25in"),
            New XElement(ns + "TablixCells", Cells.Select(Function(c) New XElement(ns + "TablixCell", New XElement(ns + "CellContents", c)))))
    End Function

    Private Function Textbox(ByVal Name As String, ByVal Value As String) As XElement
        Return New XElement(ns + "Textbox", New XAttribute("Name", Name),
            New XElement(ns + "Paragraphs", New XElement(ns + "Paragraph", New XElement(ns + "TextRuns",
                New XElement(ns + "TextRun", New XElement(ns + "Value", Value))))))
    End Function
End Class
End Namespace
