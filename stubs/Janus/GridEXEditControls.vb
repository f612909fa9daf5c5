' Stand-in for the Janus GridEX edit controls (Janus.Windows.GridEX.EditControls: EditBox,
' NumericEditBox, MultiColumnCombo). EditBox and NumericEditBox are TextBoxes; MultiColumnCombo
' is a ComboBox listing the rows of its DataTable.

Imports System.ComponentModel
Imports System.Globalization

Namespace Janus.Windows.GridEX.EditControls

    Public Enum EditButtonStyle
        Ellipsis
    End Enum

    Public Class EditBox
        Inherits TextBox

        Private m_Alignment As TextAlignment

        Public Property ButtonFont As Font
        ''' <summary>
        ''' Stored only: no button is drawn and there is no ButtonClick event, unlike the Janus
        ''' EditBox, which shows the ellipsis button and raises ButtonClick when it is pressed.
        ''' </summary>
        Public Property ButtonStyle As EditButtonStyle
        Public Property VisualStyle As VisualStyle

        Public Property TextAlignment As TextAlignment
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As TextAlignment)
                m_Alignment = value
                TextAlign = Align(value)
            End Set
        End Property

        Friend Shared Function Align(ByVal value As TextAlignment) As HorizontalAlignment
            If value = TextAlignment.Center Then Return HorizontalAlignment.Center
            If value = TextAlignment.Far Then Return HorizontalAlignment.Right
            Return HorizontalAlignment.Left
        End Function
    End Class

    ' Value holds a number (0 to start with); typed text that reads as a number becomes the Value,
    ' and the text shows the Value in FormatString again when the box is left.
    Public Class NumericEditBox
        Inherits TextBox

        Private m_Value As Object = 0D
        Private m_Format As String = ""
        Private m_Alignment As TextAlignment
        Private m_Showing As Boolean

        Public Event ValueChanged As EventHandler

        ''' <summary>
        ''' DecimalDigits and EditMode are only stored, so typed arithmetic such as 2+3 is not
        ''' evaluated as Janus allows; that text fails to parse, the Value stays as it was and
        ''' leaving the box shows it again.
        ''' </summary>
        Public Property DecimalDigits As Integer
        Public Property EditMode As NumericEditMode
        Public Property VisualStyle As VisualStyle

        Public Property TextAlignment As TextAlignment
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As TextAlignment)
                m_Alignment = value
                TextAlign = EditBox.Align(value)
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return m_Format
            End Get
            Set(ByVal value As String)
                m_Format = value
                ShowValue()
            End Set
        End Property

        Public Property Value As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                Dim changed As Boolean = Not Object.Equals(value, m_Value)
                m_Value = value
                ShowValue()
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowValue()
            m_Showing = True
            If m_Value Is Nothing OrElse IsDBNull(m_Value) Then
                Text = ""
            ElseIf m_Format <> "" Then
                Text = Format(m_Value, m_Format)
            Else
                Text = m_Value.ToString()
            End If
            m_Showing = False
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If m_Showing Then Return
            Dim number As Decimal = 0
            If Text.Trim() <> "" AndAlso Not Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return
            If Object.Equals(number, m_Value) Then Return
            m_Value = number
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ShowValue()
            MyBase.OnLeave(e)
        End Sub
    End Class

    ' Lists one row of the DataTable per item, shown by DisplayMember. Value is the ValueMember of
    ' the chosen row, Nothing while none is chosen or the text names no row. Text that matches a
    ' row's display text chooses that row, text matching none clears the selection, and ValueChanged is
    ' raised whenever Value changes.
    Public Class MultiColumnCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private m_Source As Object
        Private m_Table As DataTable
        Private m_Display As String = ""
        Private m_ValueMember As String = ""
        Private m_Index As Integer = -1
        Private m_Last As Object
        Private m_Filling As Boolean

        Public Event ValueChanged As EventHandler

        ''' <summary>
        ''' Never read: each item is one text from DisplayMember, whereas the Janus MultiColumnCombo
        ''' drops down a grid whose columns this layout defines.
        ''' </summary>
        Public Property DesignTimeLayout As GridEXLayout
        Public Property TextAlignment As TextAlignment
        Public Property VisualStyle As VisualStyle
        Public Property UseCompatibleTextRendering As Boolean
        Public ReadOnly Property DropDownList As MultiColumnComboList

        Public Sub New()
            DropDownList = New MultiColumnComboList(Me)
        End Sub

        Public Shadows Property DataSource As Object
            Get
                Return m_Source
            End Get
            Set(ByVal value As Object)
                m_Source = value
                m_Table = TryCast(value, DataTable)
                Fill()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return m_Display
            End Get
            Set(ByVal value As String)
                m_Display = value
                Fill()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return m_ValueMember
            End Get
            Set(ByVal value As String)
                m_ValueMember = value
                CheckValue()
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim row As DataRow = SelectedRow()
                If row Is Nothing Then Return Nothing
                Return Field(row, m_ValueMember)
            End Get
            Set(ByVal value As Object)
                Dim found As Integer = -1
                If m_Table IsNot Nothing AndAlso value IsNot Nothing Then
                    For i As Integer = 0 To m_Table.DefaultView.Count - 1
                        If String.Compare(Field(m_Table.DefaultView(i).Row, m_ValueMember).ToString(), value.ToString(), True) = 0 Then
                            found = i
                            Exit For
                        End If
                    Next
                End If
                SelectedIndex = found
                If found < 0 Then Text = ""
                m_Index = found
                CheckValue()
            End Set
        End Property

        Friend Function SelectedRow() As DataRow
            If m_Table Is Nothing OrElse m_Index < 0 OrElse m_Index >= m_Table.DefaultView.Count Then Return Nothing
            Return m_Table.DefaultView(m_Index).Row
        End Function

        ' A member the table lacks falls back to the first column.
        Private Shared Function Field(ByVal row As DataRow, ByVal member As String) As Object
            If member <> "" AndAlso row.Table.Columns.Contains(member) Then Return row(member)
            Return row(0)
        End Function

        Private Sub Fill()
            Dim oldText As String = Text
            m_Filling = True
            Items.Clear()
            If m_Table IsNot Nothing Then
                For Each v As DataRowView In m_Table.DefaultView
                    Items.Add(Field(v.Row, m_Display).ToString())
                Next
            End If
            m_Index = -1
            Text = oldText
            m_Filling = False
            m_Index = FindRow(Text)
            CheckValue()
        End Sub

        Private Function FindRow(ByVal s As String) As Integer
            For i As Integer = 0 To Items.Count - 1
                If String.Compare(CStr(Items(i)), s, True) = 0 Then Return i
            Next
            Return -1
        End Function

        Private Sub CheckValue()
            Dim v As Object = Value
            If Object.Equals(v, m_Last) Then Return
            m_Last = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If m_Filling Then Return
            m_Index = SelectedIndex
            CheckValue()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If m_Filling Then Return
            If m_Index >= 0 AndAlso m_Index < Items.Count AndAlso String.Compare(CStr(Items(m_Index)), Text, True) = 0 Then Return
            m_Index = FindRow(Text)
            If m_Index < 0 AndAlso SelectedIndex >= 0 Then ClearSelection()
            CheckValue()
        End Sub

        ' Clears the base selection, keeping the typed text, so that picking that row again is a change.
        Private Sub ClearSelection()
            Dim typed As String = Text
            Dim caret As Integer = SelectionStart
            m_Filling = True
            SelectedIndex = -1
            Text = typed
            SelectionStart = caret
            m_Filling = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The combo's list: GetValue reads a column (by name or position) of the chosen row.
    Public Class MultiColumnComboList
        Private ReadOnly m_Combo As MultiColumnCombo

        Friend Sub New(ByVal combo As MultiColumnCombo)
            m_Combo = combo
        End Sub

        Public Function GetValue(ByVal column As Object) As Object
            Dim row As DataRow = m_Combo.SelectedRow()
            If row Is Nothing Then Return Nothing
            If TypeOf column Is String Then Return row(CStr(column))
            Return row(CInt(column))
        End Function
    End Class

End Namespace
