' Plain stand-in for the Report Viewer control (Microsoft.Reporting.WinForms), which no served package
' holds. It renders no layout: it reads the report file at ReportPath, checks the parameters against
' those the file declares, and shows each parameter with its value and the rows of the data source
' that the file's dataset names, with the fields that the file declares.
Imports System.IO
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
    End Enum

    Public Enum DisplayMode
        PrintLayout
    End Enum

    Public Class ReportParameter
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportPath As String
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        ' The elements of the report file with this local name, whatever the schema's namespace.
        Friend Function Definitions(localName As String) As IEnumerable(Of XElement)
            Return XDocument.Parse(File.ReadAllText(ReportPath)).Descendants().Where(Function(e) e.Name.LocalName = localName)
        End Function

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim declared As List(Of String) = Definitions("ReportParameter").Select(Function(e) e.Attribute("Name").Value).ToList()
            For Each parameter As ReportParameter In parameters
                If Not declared.Contains(parameter.Name) Then Throw New ArgumentException("The report parameter '" & parameter.Name & "' is not declared in " & ReportPath & ".")
                Me.Parameters.RemoveAll(Function(p) p.Name = parameter.Name)
                Me.Parameters.Add(parameter)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Private ReadOnly parameterBox As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Top, .Height = 120}
        Private ReadOnly rowGrid As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .Dock = DockStyle.Fill}

        Public Property ProcessingMode As ProcessingMode
        Public Property LocalReport As New LocalReport

        Public Sub New()
            Controls.Add(rowGrid)
            Controls.Add(parameterBox)
        End Sub

        Public Sub Reset()
            LocalReport = New LocalReport
            parameterBox.Clear()
            rowGrid.Columns.Clear()
        End Sub

        ' No layout is drawn, so there is no display mode to switch.
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        ' Shows the parameters, then the rows of the data source named by the file's dataset, one
        ' column for each field the dataset declares.
        Public Sub RefreshReport()
            Dim dataSet As XElement = LocalReport.Definitions("DataSet").First()
            Dim fields As List(Of XElement) = dataSet.Descendants().Where(Function(e) e.Name.LocalName = "Field").ToList()
            Dim dataFields As List(Of String) = fields.Select(Function(f) f.Elements().First(Function(e) e.Name.LocalName = "DataField").Value).ToList()
            Dim source As ReportDataSource = LocalReport.DataSources.First(Function(s) s.Name = dataSet.Attribute("Name").Value)
            parameterBox.Lines = LocalReport.Parameters.Select(Function(p) p.Name & ": " & p.Value).ToArray()
            rowGrid.Columns.Clear()
            For Each field As XElement In fields
                rowGrid.Columns.Add(field.Attribute("Name").Value, field.Attribute("Name").Value)
            Next
            For Each row As DataRow In CType(source.Value, DataTable).Rows
                rowGrid.Rows.Add(dataFields.Select(Function(d) row(d)).ToArray())
            Next
        End Sub
    End Class
End Namespace
