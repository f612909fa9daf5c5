' Stand-in for the DevExpress XtraGrid: GridControl, GridView, GridColumn, the summary items, the
' style format conditions and the level nodes. A docked DataGridView shows the bound DataTable
' through the view's visible columns, with an auto-filter row of text boxes above it and the
' summary footer below it.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String, Optional ByVal tag As Object = Nothing)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
            Me.Tag = tag
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Property ShowInGroupColumnFooter As GridColumn

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As GridColumn, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

    ''' <summary>
    ''' Only three of the library's conditions exist here; DevExpress also offers Greater, Between,
    ''' Expression and others.
    ''' </summary>
    Public Enum FormatConditionEnum
        None
        Equal
        Less
    End Enum

    Public Class StyleFormatCondition
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Column As GridColumn
        Public Property Condition As FormatConditionEnum
        Public Property Value1 As Object

        ' Compares the cell value with Value1, as the Equal and Less conditions do.
        Friend Function Matches(ByVal value As Object) As Boolean
            ' Only numeric values ever match in this stub, so an Equal condition on a text column
            ' never applies, whereas DevExpress compares any comparable values.
            If value Is Nothing OrElse Not IsNumeric(value) OrElse Not IsNumeric(Value1) Then Return False
            Dim diff As Double = CDbl(value) - CDbl(Value1)
            Return (Condition = FormatConditionEnum.Equal AndAlso diff = 0) OrElse (Condition = FormatConditionEnum.Less AndAlso diff < 0)
        End Function
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend WithEvents Grid As New DataGridView
        Friend WithEvents FilterRow As New Panel
        Friend WithEvents Footer As New Panel
        Private _view As BaseView
        Private _source As Object

        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            ' The grid is always read-only here, whatever OptionsBehavior.Editable and a column's
            ' AllowEdit say, while DevExpress lets cells be edited when those allow it.
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AutoGenerateColumns = False
            Grid.MultiSelect = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            FilterRow.Dock = DockStyle.Top
            FilterRow.Height = 21
            FilterRow.Visible = False
            Footer.Dock = DockStyle.Bottom
            Footer.Height = 21
            Footer.Visible = False
            Controls.AddRange(New Control() {Grid, FilterRow, Footer})
        End Sub

        Public Property MainView As BaseView
            Get
                Return _view
            End Get
            Set(ByVal value As BaseView)
                _view = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_view, GridView)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                ' Only a DataTable is shown, and it is copied, so later changes to the source
                ' table do not reach the grid; DevExpress binds any IList or IListSource and
                ' follows the source's changes.
                _source = value
                If View IsNot Nothing Then View.SetData(value)
            End Set
        End Property

        ' Writes the visible columns' captions, the rows as shown and the footer to an .xls file.
        Public Sub ExportToXls(ByVal stream As Stream)
            If View IsNot Nothing Then View.ExportXls(stream)
        End Sub

        Public Sub ExportToXls(ByVal path As String)
            Using file As New FileStream(path, FileMode.Create, FileAccess.Write)
                ExportToXls(file)
            End Using
        End Sub

        ''' <summary>
        ''' Empty here, as is EndInit; in DevExpress the control defers its layout and data updates
        ''' between BeginInit and EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Builds the shown columns (and their filter boxes) from the view's visible columns.
        Friend Sub Rebuild()
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            FilterRow.Controls.Clear()
            For Each column As GridColumn In View.VisibleColumns()
                Dim shown As New DataGridViewTextBoxColumn()
                shown.DataPropertyName = column.FieldName
                shown.HeaderText = column.HeaderText
                shown.Tag = column
                If column.Width > 0 Then shown.Width = column.Width
                Grid.Columns.Add(shown)
                Dim box As New TextBox()
                box.Tag = column
                AddHandler box.TextChanged, AddressOf FilterChanged
                FilterRow.Controls.Add(box)
            Next
            Grid.DataSource = View.Data
            FilterRow.Visible = View.OptionsView.ShowAutoFilterRow
            Footer.Visible = View.OptionsView.ShowFooter
        End Sub

        ' Turns the filter boxes into the data view's row filter, by each column's condition.
        Private Sub FilterChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim parts As New List(Of String)
            For Each box As Control In FilterRow.Controls
                Dim column As GridColumn = CType(box.Tag, GridColumn)
                If box.Text = "" OrElse Not View.Data.Table.Columns.Contains(column.FieldName) Then Continue For
                Dim text As String = box.Text.Replace("'", "''")
                Dim pattern As String = Regex.Replace(text, "[\[\]\*%]", "[$0]")
                Dim field As String = "Convert([" & column.FieldName & "], 'System.String')"
                Dim condition As AutoFilterCondition = column.OptionsFilter.AutoFilterCondition
                If condition = AutoFilterCondition.Default AndAlso View.Data.Table.Columns(column.FieldName).DataType IsNot GetType(String) Then condition = AutoFilterCondition.Equals
                Select Case condition
                    Case AutoFilterCondition.Equals
                        parts.Add(field & " = '" & text & "'")
                    Case AutoFilterCondition.Contains
                        parts.Add(field & " LIKE '%" & pattern & "%'")
                    Case Else
                        parts.Add(field & " LIKE '" & pattern & "%'")
                End Select
            Next
            View.Data.RowFilter = String.Join(" AND ", parts)
        End Sub

        ' Keeps the filter boxes over their columns and redraws the footer under them.
        Private Sub Grid_Paint() Handles Grid.Paint
            For i As Integer = 0 To Math.Min(FilterRow.Controls.Count, Grid.Columns.Count) - 1
                Dim r As Rectangle = Grid.GetColumnDisplayRectangle(i, False)
                FilterRow.Controls(i).Visible = r.Width > 0
                FilterRow.Controls(i).SetBounds(r.X, 0, r.Width, FilterRow.Height)
            Next
            Footer.Invalidate()
        End Sub

        Private Sub Footer_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Footer.Paint
            For i As Integer = 0 To Grid.Columns.Count - 1
                Dim r As Rectangle = Grid.GetColumnDisplayRectangle(i, False)
                If r.Width > 0 Then
                    Dim text As String = View.SummaryText(CType(Grid.Columns(i).Tag, GridColumn))
                    TextRenderer.DrawText(e.Graphics, text, Grid.Font, New Rectangle(r.X + 2, 0, r.Width - 4, Footer.Height), Grid.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Grid.CellFormatting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            e.Value = CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn).GetDisplayText(e.Value)
            e.FormattingApplied = True
        End Sub

        ' Paints each data cell with the appearance that RowStyle and the format conditions give it.
        Private Sub Grid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles Grid.CellPainting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim look As AppearanceObject = View.CellAppearance(e.RowIndex, CType(Grid.Columns(e.ColumnIndex).Tag, GridColumn))
            If (e.State And DataGridViewElementStates.Selected) <> 0 Then Return
            If look.BackColor.IsEmpty AndAlso look.BackColor2.IsEmpty AndAlso look.ForeColor.IsEmpty Then Return
            If Not look.ForeColor.IsEmpty Then e.CellStyle.ForeColor = look.ForeColor
            Dim back As Color = If(look.BackColor.IsEmpty, e.CellStyle.BackColor, look.BackColor)
            Dim r As Rectangle = e.CellBounds
            Dim brush As Brush
            If look.BackColor2.IsEmpty OrElse r.Width < 1 OrElse r.Height < 1 Then
                brush = New SolidBrush(back)
            Else
                brush = New LinearGradientBrush(r, back, look.BackColor2, look.GradientMode)
            End If
            e.Graphics.FillRectangle(brush, r)
            brush.Dispose()
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.Background)
            e.Handled = True
        End Sub

        Private Sub Grid_CurrentCellChanged() Handles Grid.CurrentCellChanged
            If View IsNot Nothing AndAlso Grid.CurrentCell IsNot Nothing Then View.FocusedIndex = Grid.CurrentCell.RowIndex
        End Sub

        Private Sub Grid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.Click
            OnClick(e)
        End Sub

        ' Raised once the grid has finished its own mouse handling, since a handler may close the
        ' form; a disposed control raises no more.
        Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.DoubleClick
            BeginInvoke(New Action(Sub()
                                       If View IsNot Nothing AndAlso Not IsDisposed Then View.RaiseDoubleClick(e)
                                       If Not IsDisposed Then OnDoubleClick(e)
                                   End Sub))
        End Sub

        Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyDown
            If View IsNot Nothing Then View.RaiseKeyDown(e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class GridOptionsView
        ''' <summary>
        ''' The even- and odd-row appearances are never applied in this stub, though DevExpress
        ''' paints them when these are set; the group panel and group button options have no effect
        ''' either, as nothing is grouped here.
        ''' </summary>
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
    End Class

    Public Class GridOptionsBehavior
        Public Property AutoExpandAllGroups As Boolean
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsFind
        Public Property SearchInPreview As Boolean
    End Class

    Public Class GridOptionsFilter
        Public Property ShowAllTableValuesInFilterPopup As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    ''' <summary>
    ''' No appearance in this set is used when painting here; DevExpress draws the grid's parts with
    ''' them.
    ''' </summary>
    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FilterCloseButton As New AppearanceObject
        Public ReadOnly Property FilterPanel As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupButton As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
    End Class

    ' Row handles are positions in the filtered, sorted view of a copy of the bound table; the
    ' copy carries the unbound columns as DataColumn expressions.
    Public Class GridView
        Inherits BaseView

        Private _auto As Boolean
        Friend FocusedIndex As Integer
        Friend Data As New DataView(New DataTable())

        Public ReadOnly Property Columns As New GridColumnCollection
        ''' <summary>
        ''' Kept but never computed or shown in this stub, since it does no grouping.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public Property GroupFormat As String = ""
        Public Property FocusRectStyle As DrawFocusRectStyle

        Public Event RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs)
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public ReadOnly Property RowCount As Integer
            Get
                Return Data.Count
            End Get
        End Property

        ''' <summary>
        ''' Read-only here; in DevExpress, setting FocusedRowHandle moves the focus to that row.
        ''' </summary>
        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                If Data.Count = 0 Then Return Integer.MinValue
                Return Math.Max(0, Math.Min(FocusedIndex, Data.Count - 1))
            End Get
        End Property

        ''' <summary>
        ''' Gives at most the focused row, since this grid allows no multiple selection; DevExpress
        ''' returns every selected row when multi-select is on.
        ''' </summary>
        Public Function GetSelectedRows() As Integer()
            If Data.Count = 0 Then Return New Integer() {}
            Return New Integer() {FocusedRowHandle}
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If rowHandle < 0 OrElse rowHandle >= Data.Count Then Return Nothing
            Return Data(rowHandle).Row
        End Function

        ' The column is a GridColumn or a field name; a null cell gives Nothing.
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As Object) As Object
            Dim field As String = If(TypeOf column Is GridColumn, CType(column, GridColumn).FieldName, Convert.ToString(column))
            Dim row As DataRow = GetDataRow(rowHandle)
            If row Is Nothing OrElse Not row.Table.Columns.Contains(field) OrElse IsDBNull(row(field)) Then Return Nothing
            Return row(field)
        End Function

        Friend Sub RaiseDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub RaiseKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        ' A view with no designed columns shows every field of the table it is given.
        Friend Sub SetData(ByVal source As Object)
            Dim table As DataTable = TryCast(source, DataTable)
            table = If(table Is Nothing, New DataTable(), table.Copy())
            If Columns.Count = 0 OrElse _auto Then
                _auto = True
                Columns.Clear()
                For Each field As DataColumn In table.Columns
                    Columns.Add(New GridColumn With {.Name = "col" & field.ColumnName, .FieldName = field.ColumnName, .Caption = field.ColumnName, .Visible = True, .VisibleIndex = Columns.Count})
                Next
            End If
            For Each column As GridColumn In Columns
                If column.UnboundType = UnboundColumnType.Bound OrElse column.FieldName = "" OrElse table.Columns.Contains(column.FieldName) Then Continue For
                ' Every unbound column becomes a Decimal here, whatever its UnboundType, and its
                ' expression is parsed as a DataColumn expression rather than in DevExpress's own
                ' criteria language.
                Dim computed As DataColumn = table.Columns.Add(column.FieldName, GetType(Decimal))
                Try
                    computed.Expression = column.UnboundExpression
                Catch ex As Exception
                    ' An expression naming a missing field leaves the column empty.
                End Try
            Next
            Data = New DataView(table)
            FocusedIndex = 0
            If GridControl IsNot Nothing Then GridControl.Rebuild()
        End Sub

        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        ' The footer text of a column: its summary items over the rows shown.
        Friend Function SummaryText(ByVal column As GridColumn) As String
            Dim parts As New List(Of String)
            For Each item As GridSummaryItem In column.Summary
                Dim value As Object = Nothing
                Dim field As String = If(item.FieldName <> "", item.FieldName, column.FieldName)
                ' Only Count and Sum are computed; Min, Max and Average give Nothing here, unlike
                ' DevExpress, which computes them.
                Select Case item.SummaryType
                    Case SummaryItemType.None
                        Continue For
                    Case SummaryItemType.Count
                        value = Data.Count
                    Case SummaryItemType.Sum
                        Dim total As Decimal = 0
                        If Data.Table.Columns.Contains(field) Then
                            For Each row As DataRowView In Data
                                If IsNumeric(row(field)) Then total += CDec(row(field))
                            Next
                        End If
                        value = total
                End Select
                parts.Add(FormatText(item.DisplayFormat, value))
            Next
            Return String.Join(" ", parts)
        End Function

        ' Raises RowStyle for the row, then lays the matching format conditions of the column on top.
        Friend Function CellAppearance(ByVal rowHandle As Integer, ByVal column As GridColumn) As AppearanceObject
            Dim e As New RowStyleEventArgs(rowHandle)
            RaiseEvent RowStyle(Me, e)
            For Each condition As StyleFormatCondition In FormatConditions
                If condition.Column Is column AndAlso condition.Matches(GetRowCellValue(rowHandle, column)) Then
                    e.Appearance.BackColor = condition.Appearance.BackColor
                    e.Appearance.BackColor2 = condition.Appearance.BackColor2
                    If Not condition.Appearance.ForeColor.IsEmpty Then e.Appearance.ForeColor = condition.Appearance.ForeColor
                End If
            Next
            Return e.Appearance
        End Function

        Friend Sub ExportXls(ByVal stream As Stream)
            Dim shown As List(Of GridColumn) = VisibleColumns()
            Dim rows As New List(Of Object())
            For Each row As DataRowView In Data
                rows.Add(shown.Select(Function(c) c.ExportValue(row.Row)).ToArray())
            Next
            If OptionsView.ShowFooter Then
                Dim footer As Object() = shown.Select(Function(c) CObj(SummaryText(c))).ToArray()
                If footer.Any(Function(t) CStr(t) <> "") Then rows.Add(footer)
            End If
            Dim formats As String() = shown.Select(Function(c) If(c.DisplayFormat.FormatType = FormatType.None, "", c.DisplayFormat.FormatString)).ToArray()
            WriteXls(stream, shown.Select(Function(c) c.HeaderText).ToArray(), formats, rows)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        Contains
        [Equals]
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    Public Class GridColumn
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer
        Public Property ColumnEdit As RepositoryItem
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundExpression As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(Caption <> "", Caption, FieldName)
            End Get
        End Property

        ' A lookup column shows the lookup's DisplayMember for the cell's value.
        Friend Function GetDisplayText(ByVal value As Object) As String
            Dim lookup As RepositoryItemGridLookUpEdit = TryCast(ColumnEdit, RepositoryItemGridLookUpEdit)
            If lookup IsNot Nothing Then value = lookup.GetDisplayValue(value)
            Return DisplayFormat.Format(value)
        End Function

        Friend Function ExportValue(ByVal row As DataRow) As Object
            Dim value As Object = If(row.Table.Columns.Contains(FieldName), row(FieldName), Nothing)
            If TypeOf ColumnEdit Is RepositoryItemGridLookUpEdit Then Return GetDisplayText(value)
            Return CellValue(value, GetDisplayText(value))
        End Function
    End Class

    ' Columns(i) by position in the designer's order; Columns("field") by FieldName.
    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = name)
            End Get
        End Property
    End Class

End Namespace
