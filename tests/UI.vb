Imports System.Collections.Concurrent
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the tests' form work on one STA thread, as the program runs on one UI thread, starts the
''' program's main window once, and answers the modal dialogs that the forms open.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private mainWindow As frmMain

    ''' <summary>
    ''' Runs the action on the UI thread, after closing the screens that an earlier test left open.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Do
                                          Dim item As Action = Nothing
                                          If work.TryTake(item, 20) Then item()
                                          Application.DoEvents()
                                      Loop
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         If mainWindow IsNot Nothing Then
                             For Each child In mainWindow.MdiChildren
                                 child.Close()
                             Next
                         End If
                         action()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' The main window as the program's start creates it (MyApplication.OnCreateMainForm), shown.
    ''' </summary>
    Public Function Main() As frmMain
        If mainWindow Is Nothing OrElse mainWindow.IsDisposed Then
            Dim app As New Global.CALDAVIO.My.MyApplication
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
            app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
            mainWindow = CType(app.GetType().GetProperty("MainForm", flags).GetValue(app), frmMain)
            mainWindow.Show()
        End If
        Return mainWindow
    End Function

    ''' <summary>
    ''' Clicks the main menu item with this caption and returns the MDI child it opened.
    ''' </summary>
    Public Function Open(ByVal caption As String) As Form
        Dim main = UI.Main()
        FindItem(main.MenuMain.Items, caption).PerformClick()
        Application.DoEvents()
        Return main.ActiveMdiChild
    End Function

    Private Function FindItem(ByVal items As ToolStripItemCollection, ByVal caption As String) As ToolStripMenuItem
        For Each item In items.OfType(Of ToolStripMenuItem)()
            If item.Text = caption Then Return item
            Dim found = FindItem(item.DropDownItems, caption)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs the action; each modal dialog that opens meanwhile is handed to onDialog, which closes it.
    ''' </summary>
    Public Sub WithDialogs(ByVal onDialog As Action(Of Form), ByVal action As Action)
        Dim seen As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then f.BeginInvoke(onDialog, f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the action, answers each message box with the given button and returns their texts.
    ''' </summary>
    Public Function Messages(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        WithDialogs(Sub(f)
                        texts.Add(MessageText(f))
                        f.DialogResult = answer
                    End Sub, action)
        Return texts
    End Function

    ''' <summary>
    ''' Runs open, which shows a T dialog; steps drive that dialog, and each other dialog meanwhile
    ''' (a message box) is answered with the given button. Returns the message boxes' texts.
    ''' </summary>
    Public Function Dialog(Of T As Form)(ByVal open As Action, ByVal steps As Action(Of T), Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Dim failure As ExceptionDispatchInfo = Nothing
        WithDialogs(Sub(f)
                        If TypeOf f Is T Then
                            Try
                                steps(CType(f, T))
                            Catch ex As Exception
                                failure = ExceptionDispatchInfo.Capture(ex)
                            End Try
                            If f.Visible Then f.Close()
                        Else
                            texts.Add(MessageText(f))
                            f.DialogResult = answer
                        End If
                    End Sub, open)
        If failure IsNot Nothing Then failure.Throw()
        Return texts
    End Function

    Public Function MessageText(ByVal f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(field Is Nothing, f.Text, CStr(field.GetValue(f)))
    End Function
End Module

''' <summary>
''' Edits a grid cell as a user does: select it, type, leave the editor.
''' </summary>
Public Module GridInput
    Public Sub EditCell(ByVal grid As Janus.Windows.GridEX.GridEX, ByVal row As Integer, ByVal column As String, ByVal text As String)
        Dim dgv = CType(grid.Controls(0), DataGridView)
        dgv.CurrentCell = dgv(column, row)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = text
        dgv.EndEdit()
    End Sub
End Module

''' <summary>
''' Mouse and key input that the forms handle as events of a control.
''' </summary>
Public Module Input
    Private Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub DoubleClick(ByVal target As Control)
        Raise(target, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Public Sub Key(ByVal target As Control, ByVal k As Keys)
        Raise(target, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' A double click in the middle of a grid row, as the window messages of two left clicks.
    ''' </summary>
    Public Sub DoubleClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        Dim r = grid.GetRowDisplayRectangle(row, True)
        Dim at = New IntPtr((r.Y + r.Height \ 2) << 16 Or (r.X + r.Width \ 2))
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each msg In {&H201, &H202, &H203, &H202}
            wndProc.Invoke(grid, {Message.Create(grid.Handle, msg, New IntPtr(If(msg = &H202, 0, 1)), at)})
        Next
        Application.DoEvents()
    End Sub

    Public Sub SelectRow(ByVal grid As Janus.Windows.GridEX.GridEX, ByVal row As Integer)
        Dim dgv = CType(grid.Controls(0), DataGridView)
        dgv.CurrentCell = dgv(0, row)
    End Sub
End Module

''' <summary>
''' Exports through a form's Excel button into a temporary folder chosen in its folder dialog, and
''' reads the file back.
''' </summary>
Public Module Export
    Public Function Run(ByVal dialog As FolderBrowserDialog, ByVal button As Button, ByVal file As String, Optional ByVal shown As List(Of String) = Nothing) As NPOI.SS.UserModel.ISheet
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "caldavio-export")
        IO.Directory.CreateDirectory(folder)
        Dim path = IO.Path.Combine(folder, file)
        IO.File.Delete(path)
        dialog.SelectedPath = folder
        Dim texts = UI.Messages(Sub() button.PerformClick())
        If shown IsNot Nothing Then shown.AddRange(texts)
        Using fs = IO.File.OpenRead(path)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
        End Using
    End Function

    ''' <summary>
    ''' Repaints the grid and returns the second background colour each data row was given.
    ''' </summary>
    Public Function RowColours(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Dictionary(Of Integer, Drawing.Color)
        Dim colours As New Dictionary(Of Integer, Drawing.Color)
        AddHandler view.RowStyle, Sub(s, e) colours(e.RowHandle) = e.Appearance.BackColor2
        view.GridControl.Refresh()
        Application.DoEvents()
        Return colours
    End Function

    ''' <summary>
    ''' The back colour that the grid paints a cell with: its row's RowStyle, then the format
    ''' conditions of its column.
    ''' </summary>
    Public Function CellColour(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal row As Integer, ByVal field As String) As Drawing.Color
        Dim paint = view.GetType().GetMethod("CellAppearance", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return CType(paint.Invoke(view, {row, view.Columns(field)}), DevExpress.Utils.AppearanceObject).BackColor
    End Function
End Module

''' <summary>
''' Writes a workbook for the imports: a sheet with a header row and data rows (Nothing leaves a
''' cell empty, a Date gets a date format, numbers are numeric cells), and picks it in a form's
''' file dialog.
''' </summary>
Public Module Sheets
    Public Function Write(ByVal sheetName As String, ByVal header As String(), ByVal ParamArray rows()() As Object) As String
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sheet = book.CreateSheet(sheetName)
        Dim dateStyle = book.CreateCellStyle()
        dateStyle.DataFormat = book.CreateDataFormat().GetFormat("dd/mm/yyyy")
        Dim all = {CType(header, Object())}.Concat(rows).ToList()
        For r = 0 To all.Count - 1
            Dim row = sheet.CreateRow(r)
            For c = 0 To all(r).Length - 1
                Dim value = all(r)(c)
                If value Is Nothing Then Continue For
                Dim cell = row.CreateCell(c)
                If TypeOf value Is Date Then
                    cell.SetCellValue(CDate(value))
                    cell.CellStyle = dateStyle
                ElseIf IsNumeric(value) AndAlso Not TypeOf value Is String Then
                    cell.SetCellValue(CDbl(value))
                Else
                    cell.SetCellValue(CStr(value))
                End If
            Next
        Next
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "caldavio-" & sheetName & ".xls")
        Using fs = IO.File.Create(path)
            book.Write(fs)
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Clicks the form's file button and picks path as a user does: the file dialog shows the name
    ''' and its Open button (the dialog's AcceptButton) is clicked, so the dialog answers OK.
    ''' </summary>
    Public Sub Choose(ByVal dialog As OpenFileDialog, ByVal button As Button, ByVal path As String)
        dialog.FileName = path
        UI.WithDialogs(Sub(f) CType(f.AcceptButton, Button).PerformClick(), Sub() button.PerformClick())
    End Sub
End Module
