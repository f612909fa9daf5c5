' Stand-in for Microsoft.Reporting.WinForms (the report viewer control), as inphieu uses it.
' The renderer is not rebuilt: RefreshReport loads the .rdlc at ReportPath and shows, inside the
' control, the parameters as "Name: value" lines and the rows of the data source that the
' report's DataSet names.

Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        ''' <summary>
        ''' Stored but never read, so the layout never changes with it, whereas the real viewer
        ''' zooms the rendered report.
        ''' </summary>
        Public Property ZoomMode As ZoomMode
        Private ReadOnly txtParameters As New TextBox
        Private ReadOnly gridRows As New DataGridView

        Public Sub New()
            txtParameters.Name = "Parameters"
            txtParameters.Multiline = True
            txtParameters.ReadOnly = True
            txtParameters.Dock = DockStyle.Top
            txtParameters.Height = 60
            gridRows.Name = "Rows"
            gridRows.ReadOnly = True
            gridRows.AllowUserToAddRows = False
            gridRows.Dock = DockStyle.Fill
            Controls.Add(gridRows)
            Controls.Add(txtParameters)
        End Sub

        ' The stand-in has a single layout for every mode.
        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Dim report As XDocument = LocalReport.LoadDefinition()
            Dim lines As New List(Of String)
            For Each p As ReportParameter In LocalReport.Given
                Dim values As New List(Of String)
                For Each v As String In p.Values
                    values.Add(v)
                Next
                lines.Add(p.Name & ": " & String.Join(", ", values))
            Next
            txtParameters.Text = String.Join(Environment.NewLine, lines)
            gridRows.DataSource = Nothing
            For Each ds As XElement In report.Descendants()
                If ds.Name.LocalName = "DataSet" AndAlso ds.Parent.Name.LocalName = "DataSets" Then
                    Dim source As ReportDataSource = LocalReport.FindDataSource(ds.@Name)
                    If source Is Nothing Then
                        Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & ds.@Name & "'.")
                    End If
                    ' Only the first declared data set reaches the grid, while the real viewer
                    ' binds every data set into the rendered layout.
                    If gridRows.DataSource Is Nothing Then gridRows.DataSource = source.Value
                End If
            Next
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        ''' <summary>
        ''' Never read in this stub, so a report given only as an embedded resource makes
        ''' LoadDefinition throw; the real LocalReport loads the definition from that resource.
        ''' </summary>
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Friend ReadOnly Given As New List(Of ReportParameter)

        Public Sub SetParameters(ByVal parameter As ReportParameter)
            SetParameters(New ReportParameter() {parameter})
        End Sub

        ' A parameter that the report does not declare is refused, as by the real report.
        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            Dim declared As New List(Of String)
            For Each e As XElement In LoadDefinition().Descendants()
                If e.Name.LocalName = "ReportParameter" Then declared.Add(e.@Name)
            Next
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
                Given.RemoveAll(Function(x) x.Name = p.Name)
                Given.Add(p)
            Next
        End Sub

        ' Throws when the file at ReportPath is missing or is not XML.
        Friend Function LoadDefinition() As XDocument
            If String.IsNullOrEmpty(ReportPath) Then
                Throw New InvalidOperationException("The report definition for report '' has not been specified")
            End If
            Return XDocument.Load(ReportPath)
        End Function

        Friend Function FindDataSource(ByVal name As String) As ReportDataSource
            For Each s As ReportDataSource In DataSources
                If s.Name = name Then Return s
            Next
            Return Nothing
        End Function
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New StringCollection
    End Class

End Namespace
