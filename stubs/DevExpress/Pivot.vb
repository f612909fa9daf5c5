' Stand-in for the DevExpress XtraPivotGrid: PivotGridControl, PivotGridField and PivotGridGroup.
' The bound DataTable is grouped by the row-area fields in AreaIndex order; each data-area field is
' summed, or averaged where its SummaryType says so, and a grand total row closes the table. The
' result is shown in a docked DataGridView.
Imports System.ComponentModel
Imports DevExpress.Data.PivotGrid
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    ''' <summary>
    ''' The stub's enum has no ColumnArea, so no field can spread its values across column headers
    ''' as a DevExpress ColumnArea field does.
    ''' </summary>
    Public Enum PivotArea
        FilterArea
        RowArea
        DataArea
    End Enum

    Public Class PivotGridField
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer
        Public Property Width As Integer
        Public Property SummaryType As PivotSummaryType
        Public ReadOnly Property CellFormat As New FormatInfo
    End Class

    Public Class PivotGridGroup
        Public Property Caption As String = ""
        Public Property Hierarchy As String
        Public ReadOnly Property Fields As New List(Of PivotGridField)
    End Class

    Public Class PivotGridOptionsView
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowColumnTotals As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowTotals As Boolean = True
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents Grid As New DataGridView
        Private _source As Object
        Private _shown As New List(Of PivotGridField)
        Private _result As New DataTable

        Public ReadOnly Property Fields As New List(Of PivotGridField)
        Public ReadOnly Property Groups As New List(Of PivotGridGroup)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property OptionsView As New PivotGridOptionsView

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AutoGenerateColumns = False
            Controls.Add(Grid)
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                Build()
            End Set
        End Property

        Public Sub ExportToXls(ByVal path As String)
            Dim rows As New List(Of Object())
            For Each row As DataRow In _result.Rows
                rows.Add(_shown.Select(Function(f, i) CellValue(row(i), CellText(f, row(i)))).ToArray())
            Next
            Dim formats As String() = _shown.Select(Function(f) If(f.CellFormat.FormatType = FormatType.None, "", f.CellFormat.FormatString)).ToArray()
            Using file As New FileStream(path, FileMode.Create, FileAccess.Write)
                WriteXls(file, _shown.Select(Function(f) f.Caption).ToArray(), formats, rows)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function AreaFields(ByVal area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = area).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Shared Function CellText(ByVal field As PivotGridField, ByVal value As Object) As String
            If field.Area = PivotArea.DataArea Then Return field.CellFormat.Format(value)
            Return FormatText("", value)
        End Function

        ' The sum or the average of the field's numeric values over the rows; null when none.
        Private Shared Function Aggregate(ByVal rows As IEnumerable(Of DataRowView), ByVal field As PivotGridField) As Object
            Dim total As Double = 0
            Dim count As Integer = 0
            For Each row As DataRowView In rows
                If row.Row.Table.Columns.Contains(field.FieldName) AndAlso IsNumeric(row(field.FieldName)) Then
                    total += CDbl(row(field.FieldName))
                    count += 1
                End If
            Next
            If count = 0 Then Return DBNull.Value
            ' Only Average is told apart here; Count, Max, Min and the other summary types all
            ' give the sum, whereas DevExpress computes each type as named.
            If field.SummaryType = PivotSummaryType.Average Then Return total / count
            Return total
        End Function

        Private Sub Build()
            ' Filter-area fields are never read here, so no filter headers appear, unlike
            ' DevExpress, which shows them for filtering.
            Dim rowFields As List(Of PivotGridField) = AreaFields(PivotArea.RowArea)
            Dim dataFields As List(Of PivotGridField) = AreaFields(PivotArea.DataArea)
            _shown = rowFields.Concat(dataFields).ToList()
            _result = New DataTable()
            For i As Integer = 0 To _shown.Count - 1
                _result.Columns.Add("c" & i, GetType(Object))
            Next
            ' Only a DataTable is read, and any other source leaves the result with headers but no
            ' rows, while DevExpress also binds lists and DataViews.
            Dim source As DataTable = TryCast(_source, DataTable)
            If source IsNot Nothing Then
                Dim keys As List(Of PivotGridField) = rowFields.Where(Function(f) source.Columns.Contains(f.FieldName)).ToList()
                Dim view As New DataView(source)
                view.Sort = String.Join(", ", keys.Select(Function(f) "[" & f.FieldName & "]"))
                Dim groups As New List(Of List(Of DataRowView))
                Dim last As String = Nothing
                For Each row As DataRowView In view
                    Dim key As String = String.Join(ChrW(0), keys.Select(Function(f) row(f.FieldName).ToString()))
                    If groups.Count = 0 OrElse key <> last Then groups.Add(New List(Of DataRowView))
                    groups(groups.Count - 1).Add(row)
                    last = key
                Next
                For Each group As List(Of DataRowView) In groups
                    Dim values As New List(Of Object)
                    For Each f As PivotGridField In rowFields
                        values.Add(If(source.Columns.Contains(f.FieldName), group(0)(f.FieldName), DBNull.Value))
                    Next
                    values.AddRange(dataFields.Select(Function(f) Aggregate(group, f)))
                    _result.Rows.Add(values.ToArray())
                Next
                ' The grand total row does not depend on OptionsView, whose flags are never read,
                ' whereas DevExpress switches totals off by those flags.
                If groups.Count > 0 Then
                    Dim total As New List(Of Object)
                    For i As Integer = 0 To rowFields.Count - 1
                        total.Add(If(i = 0, "Tổng cộng", ""))
                    Next
                    total.AddRange(dataFields.Select(Function(f) Aggregate(view.Cast(Of DataRowView)(), f)))
                    _result.Rows.Add(total.ToArray())
                End If
            End If
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            For i As Integer = 0 To _shown.Count - 1
                Dim shown As New DataGridViewTextBoxColumn()
                shown.DataPropertyName = "c" & i
                shown.HeaderText = _shown(i).Caption
                If _shown(i).Width > 0 Then shown.Width = _shown(i).Width
                Grid.Columns.Add(shown)
            Next
            Grid.DataSource = _result
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            e.Value = CellText(_shown(e.ColumnIndex), e.Value)
            e.FormattingApplied = True
        End Sub
    End Class

End Namespace
