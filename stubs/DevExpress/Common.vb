' Stand-in for the shared DevExpress pieces the forms use: DevExpress.Utils (formats, appearances),
' DevExpress.Data (summary and unbound types), DevExpress.LookAndFeel, DevExpress.XtraEditors
' (XtraForm, repository items, editor buttons) and DevExpress.XtraTab (tab control and pages).
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace DevExpress.Utils

    ''' <summary>
    ''' DevExpress's FormatType also has DateTime, which this stub lacks.
    ''' </summary>
    Public Enum FormatType
        None
        Numeric
        Custom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None

        Friend Function Format(ByVal value As Object) As String
            If FormatType = FormatType.None Then Return FormatText("", value)
            Return FormatText(FormatString, value)
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property WordWrap As WordWrap = WordWrap.Default
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Horizontal
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Friend Module Helpers
        ' A format with a placeholder ("{0:c2}", "Sum={0}") is used whole; a bare one ("#,###", "p")
        ' formats the value itself. Nulls show as empty text.
        Friend Function FormatText(ByVal fs As String, ByVal value As Object) As String
            If IsDBNull(value) Then value = Nothing
            If fs <> "" AndAlso fs.Contains("{") Then Return String.Format(fs, value)
            If value Is Nothing Then Return ""
            If fs <> "" AndAlso TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(fs, Nothing)
            If TypeOf value Is Date AndAlso CDate(value).TimeOfDay = TimeSpan.Zero Then Return CDate(value).ToShortDateString()
            Return value.ToString()
        End Function

        ' Numbers go to the sheet as numbers, everything else as the text shown.
        Friend Function CellValue(ByVal value As Object, ByVal text As String) As Object
            If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Not TypeOf value Is String Then
                Dim code As TypeCode = Type.GetTypeCode(value.GetType())
                If code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal Then Return Convert.ToDouble(value)
            End If
            Return text
        End Function

        ' Writes a header row and the rows as an .xls sheet. A column whose display format is an
        ' Excel-style number pattern ("#,###") keeps it on its numeric cells.
        Friend Sub WriteXls(ByVal stream As Stream, ByVal headers As String(), ByVal formats As String(), ByVal rows As List(Of Object()))
            Dim book As New HSSFWorkbook()
            Dim sheet As ISheet = book.CreateSheet("Sheet1")
            Dim styles(headers.Length - 1) As ICellStyle
            Dim line As IRow = sheet.CreateRow(0)
            For i As Integer = 0 To headers.Length - 1
                line.CreateCell(i).SetCellValue(headers(i))
                If formats(i) <> "" AndAlso "#0".IndexOf(formats(i)(0)) >= 0 Then
                    styles(i) = book.CreateCellStyle()
                    styles(i).DataFormat = book.CreateDataFormat().GetFormat(formats(i))
                End If
            Next
            For n As Integer = 0 To rows.Count - 1
                line = sheet.CreateRow(n + 1)
                For i As Integer = 0 To headers.Length - 1
                    Dim value As Object = rows(n)(i)
                    If TypeOf value Is Double Then
                        Dim cell As ICell = line.CreateCell(i)
                        cell.SetCellValue(CDbl(value))
                        If styles(i) IsNot Nothing Then cell.CellStyle = styles(i)
                    ElseIf CStr(value) <> "" Then
                        line.CreateCell(i).SetCellValue(CStr(value))
                    End If
                Next
            Next
            book.Write(stream)
        End Sub
    End Module

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' DevExpress's SummaryItemType also has Min, Max and Average, which this stub lacks.
    ''' </summary>
    Public Enum SummaryItemType
        None
        Sum
        Count
        Custom
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Decimal]
    End Enum

End Namespace

Namespace DevExpress.Data.PivotGrid

    ''' <summary>
    ''' DevExpress's PivotSummaryType also offers Count, Min, Max and others, while this stub has
    ''' only these two.
    ''' </summary>
    Public Enum PivotSummaryType
        Sum
        Average
    End Enum

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>
    ''' SkinName is only stored here, whereas DevExpress repaints its controls with the named skin.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' This stub is a plain Form, whereas DevExpress's XtraForm paints itself with the current
    ''' skin.
    ''' </summary>
    Public Class XtraForm
        Inherits Form
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public Property View As XtraGrid.Views.Grid.GridView
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""

        ' The DisplayMember of the lookup row whose ValueMember equals the value; the value itself
        ' when no row matches.
        Friend Function GetDisplayValue(ByVal value As Object) As Object
            Dim table As DataTable = TryCast(DataSource, DataTable)
            If table Is Nothing OrElse value Is Nothing OrElse IsDBNull(value) Then Return value
            If Not table.Columns.Contains(ValueMember) OrElse Not table.Columns.Contains(DisplayMember) Then Return value
            For Each row As DataRow In table.Rows
                If Object.Equals(row(ValueMember), value) OrElse row(ValueMember).ToString() = value.ToString() Then Return row(DisplayMember)
            Next
            Return value
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    ''' <summary>
    ''' This stub derives from the WinForms TabControl, whereas DevExpress's XtraTabControl is a
    ''' control of its own. Here SelectedTabPage simply maps onto SelectedTab.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _wanted As XtraTabPage

        ' The designer names the selected page before it adds the pages, so the choice is kept
        ' until that page arrives.
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                _wanted = value
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is _wanted Then SelectedTab = _wanted
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
