' Stand-in for the Janus GridEX grid (Janus.Windows.GridEX: GridEX, GridEXLayout, GridEXRow and
' the enums the forms set). A GridEX is a docked DataGridView showing the bound DataTable, with
' its columns in the table's order. Rows are read from the table's DefaultView, which is the list
' the inner grid shows, so they can be read before the grid is on screen.

Imports System.ComponentModel

Namespace Janus.Windows.GridEX

    Public Enum VisualStyle
        Office2003
        Office2007
        Office2010
    End Enum

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum GridLineStyle
        Solid
        Dotted
    End Enum

    Public Enum GroupMode
        Collapsable
    End Enum

    Public Enum NumericEditMode
        AllowArithmeticOperation
    End Enum

    Public Enum AggregateFunction
        Sum
    End Enum

    Public Class GridEXLayout
        Public Property LayoutString As String
    End Class

    Public Class GridEXFormatStyle
        Public Property Font As Font
        Public Property TextAlignment As TextAlignment
    End Class

    Public Class GridEX
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly m_Grid As New DataGridView
        Private m_Source As Object
        Private m_Table As DataTable
        Private m_Changed As Boolean

        Public Event RecordUpdated As EventHandler

        ''' <summary>
        ''' These options and the format styles are never applied to the inner DataGridView, so
        ''' grouping, column dragging and alternating colors do not happen as they do in Janus
        ''' GridEX.
        ''' </summary>
        Public Property AllowColumnDrag As Boolean
        Public Property AlternatingColors As Boolean
        Public Property ColumnAutoResize As Boolean
        ''' <summary>
        ''' Never read: the columns come from the bound table, whereas Janus GridEX builds its
        ''' columns from this layout.
        ''' </summary>
        Public Property DesignTimeLayout As GridEXLayout
        Public Property GroupByBoxVisible As Boolean
        Public Property GridLineStyle As GridLineStyle
        Public Property GroupMode As GroupMode
        Public Property VisualStyle As VisualStyle
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RootTable As New GridEXTable
        Public ReadOnly Property DropDowns As New GridEXDropDownCollection

        Public Sub New()
            m_Grid.Dock = DockStyle.Fill
            m_Grid.AllowUserToAddRows = False
            m_Grid.AllowUserToDeleteRows = False
            Controls.Add(m_Grid)
            AddHandler m_Grid.Click, Sub(s, e) OnClick(e)
            AddHandler m_Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler m_Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler m_Grid.CellValueChanged, Sub(s, e) m_Changed = True
            AddHandler m_Grid.CellEndEdit, AddressOf GridCellEndEdit
        End Sub

        ' Any value that is not a DataTable (the forms use "") leaves the grid empty.
        Public Property DataSource As Object
            Get
                Return m_Source
            End Get
            Set(ByVal value As Object)
                m_Source = value
                m_Table = TryCast(value, DataTable)
                m_Grid.DataSource = m_Table
                RootTable.Columns.List.Clear()
                If m_Table IsNot Nothing Then
                    For Each c As DataColumn In m_Table.Columns
                        RootTable.Columns.List.Add(New GridEXColumn(c.ColumnName, c.Caption))
                    Next
                End If
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                If m_Table Is Nothing Then Return 0
                Return m_Table.DefaultView.Count
            End Get
        End Property

        ''' <summary>
        ''' Equal to RowCount since the stub has no group rows; in Janus GridEX RowCount also counts
        ''' group rows while RecordCount counts records only.
        ''' </summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Function GetRow(ByVal index As Integer) As GridEXRow
            Return New GridEXRow(m_Table.DefaultView(index))
        End Function

        ' The current row: the inner grid's, or the first row while the grid has none.
        Public Function GetRow() As GridEXRow
            If m_Grid.CurrentRow IsNot Nothing Then
                Dim v As DataRowView = TryCast(m_Grid.CurrentRow.DataBoundItem, DataRowView)
                If v IsNot Nothing Then Return New GridEXRow(v)
            End If
            If RowCount = 0 Then Return Nothing
            Return GetRow(0)
        End Function

        Public Function GetValue(ByVal key As Object) As Object
            Return GetRow().Cells(key).Value
        End Function

        ''' <summary>
        ''' The aggregate argument is ignored and the column is always summed, skipping DBNull,
        ''' while Janus GridEX computes the function it is given.
        ''' </summary>
        Public Function GetTotal(ByVal column As GridEXColumn, ByVal aggregate As AggregateFunction) As Object
            Dim total As Double = 0
            For i As Integer = 0 To RowCount - 1
                Dim v As Object = m_Table.DefaultView(i)(column.Key)
                If Not IsDBNull(v) Then total += CDbl(v)
            Next
            Return total
        End Function

        Public Property CurrentColumn As GridEXColumn
            Get
                If m_Grid.CurrentCell Is Nothing Then Return Nothing
                Return RootTable.Columns(m_Grid.Columns(m_Grid.CurrentCell.ColumnIndex).DataPropertyName)
            End Get
            Set(ByVal value As GridEXColumn)
                If value Is Nothing OrElse m_Grid.Rows.Count = 0 Then Return
                Dim row As Integer = 0
                If m_Grid.CurrentCell IsNot Nothing Then row = m_Grid.CurrentCell.RowIndex
                For Each c As DataGridViewColumn In m_Grid.Columns
                    If String.Compare(c.DataPropertyName, value.Key, True) = 0 Then m_Grid.CurrentCell = m_Grid(c.Index, row)
                Next
            End Set
        End Property

        ' An edited value is written through to its DataRow before RecordUpdated is raised, while
        ' the edited row is still the current one.
        Private Sub GridCellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If Not m_Changed Then Return
            m_Changed = False
            Dim v As DataRowView = TryCast(m_Grid.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If v IsNot Nothing Then v.EndEdit()
            RaiseEvent RecordUpdated(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GridEXTable
        Public ReadOnly Property Columns As New GridEXColumnCollection
    End Class

    Public Class GridEXColumn
        Public ReadOnly Property Key As String
        Public ReadOnly Property Caption As String

        Friend Sub New(ByVal key As String, ByVal caption As String)
            Me.Key = key
            Me.Caption = caption
        End Sub
    End Class

    Public Class GridEXColumnCollection
        Friend ReadOnly List As New List(Of GridEXColumn)

        Default Public ReadOnly Property Item(ByVal key As String) As GridEXColumn
            Get
                For Each c As GridEXColumn In List
                    If String.Compare(c.Key, key, True) = 0 Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class GridEXRow
        Public ReadOnly Property Cells As GridEXCellCollection

        Friend Sub New(ByVal row As DataRowView)
            Cells = New GridEXCellCollection(row)
        End Sub
    End Class

    Public Class GridEXCellCollection
        Private ReadOnly m_Row As DataRowView

        Friend Sub New(ByVal row As DataRowView)
            m_Row = row
        End Sub

        ' A cell by column name or by position in the table.
        Default Public ReadOnly Property Item(ByVal key As Object) As GridEXCell
            Get
                If TypeOf key Is String Then Return New GridEXCell(m_Row(CStr(key)))
                Return New GridEXCell(m_Row(CInt(key)))
            End Get
        End Property
    End Class

    Public Class GridEXCell
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    ' Lists a column can pick its values from; without a layout none is tied to a column, so a
    ' drop-down only holds what the form gives it.
    Public Class GridEXDropDown
        Public Property DataSource As Object
        Public Property DisplayMember As String
        Public Property ValueMember As String
    End Class

    Public Class GridEXDropDownCollection
        Private ReadOnly m_List As New List(Of GridEXDropDown)

        Default Public ReadOnly Property Item(ByVal index As Integer) As GridEXDropDown
            Get
                While m_List.Count <= index
                    m_List.Add(New GridEXDropDown)
                End While
                Return m_List(index)
            End Get
        End Property
    End Class

End Namespace
