' A plain stand-in for Microsoft's report viewer (Microsoft.Reporting.WinForms), a renderer that no
' package registry here serves. It has only the members this program calls, and shows a loaded
' report plainly: the title text of the definition and its table as a grid.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Microsoft.Reporting.WinForms
Public Class ReportViewer
    Inherits UserControl

    Private ReadOnly mTitle As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .UseMnemonic = False, .Font = New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)}
    Private ReadOnly mGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                     .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    Public ReadOnly Property ServerReport As New ServerReport
    Public ReadOnly Property LocalReport As New LocalReport

    Public Sub New()
        Controls.Add(mGrid)
        Controls.Add(mTitle)
    End Sub

    ''' <summary>
    ''' Shows the loaded definition: its body's text boxes as the title, and its first tablix as a
    ''' grid, with the first row's text as headers and the last row's fields from the data source
    ''' named by the tablix's data set.
    ''' </summary>
    Public Sub RefreshReport()
        Dim rdl As XDocument = LocalReport.Definition
        Dim ns As XNamespace = rdl.Root.Name.Namespace
        Dim items As XElement = rdl.Root.Descendants(ns + "Body").First().Element(ns + "ReportItems")
        mTitle.Text = String.Join(" ", items.Elements(ns + "Textbox").Select(Function(t) TextOf(t, ns)))
        mGrid.Columns.Clear()

        Dim tablix As XElement = items.Element(ns + "Tablix")
        If tablix Is Nothing Then
            Return
        End If
        Dim dataSetName As String = tablix.Element(ns + "DataSetName").Value
        Dim dataFields = rdl.Root.Descendants(ns + "DataSet").First(Function(d) d.@Name = dataSetName).Descendants(ns + "Field").
            ToDictionary(Function(f) f.@Name, Function(f) f.Element(ns + "DataField").Value)
        Dim table As DataTable = CType(LocalReport.DataSources.First(Function(d) d.Name = dataSetName).Value, DataTable)
        Dim rows As List(Of XElement) = tablix.Descendants(ns + "TablixRow").ToList()
        Dim headers As List(Of String) = rows.First().Descendants(ns + "Textbox").Select(Function(t) TextOf(t, ns)).ToList()
        Dim columns As List(Of String) = rows.Last().Descendants(ns + "Textbox").
            Select(Function(t) dataFields(Regex.Match(TextOf(t, ns), "^=Fields!(\w+)\.Value$").Groups(1).Value)).ToList()

        For i As Integer = 0 To headers.Count - 1
            mGrid.Columns.Add("Column" & i, headers(i))
        Next
        For Each row As DataRow In table.Rows
            mGrid.Rows.Add(columns.Select(Function(c) row(c)).ToArray())
        Next
    End Sub

    Private Shared Function TextOf(ByVal Textbox As XElement, ByVal ns As XNamespace) As String
        Return String.Concat(Textbox.Descendants(ns + "Value").Select(Function(v) v.Value))
    End Function
End Class

Public Class ServerReport
    Public Property BearerToken As String
End Class

Public Class LocalReport
    Friend Property Definition As XDocument

    Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

    Public Sub LoadReportDefinition(ByVal Reader As TextReader)
        Definition = XDocument.Load(Reader)
    End Sub
End Class

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object

    Public Sub New(ByVal Name As String, ByVal Value As Object)
        Me.Name = Name
        Me.Value = Value
    End Sub
End Class
End Namespace
