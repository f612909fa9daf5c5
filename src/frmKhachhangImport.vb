' Loads customer rows from the "Khachhang" sheet of an Excel workbook into a Janus GridEX, checks
' every row, and then writes the rows through ClMaster. The user works in a fixed order: btnChon
' fills the path box, btnOpen reads the sheet and binds the cleaned table to GridData, and
' btnImport validates and saves the grid contents. For each row, the save inserts the customer or
' updates it (depending on CheckMakh), then rewrites its staff link. After that it adds every
' distinct MANV/TENNV pair that CheckManv does not report. Closing the form always raises
' btnImportKH, so listeners are told about a close even if no import ran.
Option Compare Text

Imports System.Data.OleDb
Imports janus.Windows.GridEX

Public Class frmKhachhangImport
    ''' <summary>
    ''' Raised from FormClosing, not after a successful import, so subscribers also hear about a
    ''' cancel or close.
    ''' </summary>
    Event btnImportKH()
    ''' <summary>
    ''' Shared by btnOpen and btnImport; each of them replaces it with a fresh ClMaster before use,
    ''' and the import replaces it once more before the staff pass.
    ''' </summary>
    Dim objKH As ClMaster
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub frmKhachhangImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnImportKH()
    End Sub

    Private Sub FillThanhpho()
    End Sub
    Private Sub btnChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChon.Click
        ' The dialog result is not checked, so the box receives whatever FileName holds after the
        ' dialog closes; btnOpen only rejects a blank path.
        OpenFile.ShowDialog()
        txtThumuc.Text = OpenFile.FileName
    End Sub
    ''' <summary>
    ''' Does nothing unless every grid row passes ValidateDetailRow. The status form is closed in
    ''' Finally, so the Exit Sub for a "No" answer and any exception still close it. There is no
    ''' Catch: an exception stops the loop part way, and the rows already processed are not
    ''' revisited.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim Phuong As String
        Dim Quan As String
        Dim Email As String
        Dim dien_thoai As String
        Dim loai_kh As String
        Dim Masothue As String
        Dim cmnd As String
        Dim ngaysinhkh As Date
        ' ParseExact with the invariant culture makes "/" in the "dd/MM/yyyy" pattern match a
        ' literal slash.
        Dim culture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        If ValidateDetailRow() = True Then
            objKH = New ClMaster()
            Dim frm As frmStatus = New frmStatus()
            frm.Show("Đang xử lý , Vui lòng đợi trong giây lát...")

            Try
                ' A positive CheckKhachhang result makes the import ask for confirmation and call
                ' khoakhachang before the row loop; otherwise the same loop runs in the Else
                ' branch without either step.
                If objKH.CheckKhachhang() > 0 Then
                    Dim dlgResult = MessageBox.Show("Đã có khách hàng rồi, bán có muốn Import ", _
                                                            "Thông báo import", MessageBoxButtons.YesNo)
                    If (dlgResult = DialogResult.No) Then
                        Exit Sub
                    ElseIf (dlgResult = DialogResult.Yes) Then
                        objKH.khoakhachang()

                        Dim iRowCount As Integer
                        Dim i As Integer
                        iRowCount = GridData.RowCount
                        For i = 0 To iRowCount - 1
                            ' NotNull replaces only Nothing or DBNull with the fallback; an empty
                            ' string cell stays empty rather than becoming " ".
                            Phuong = NotNull(GridData.GetRow(i).Cells.Item("Phuong").Value, " ")
                            Quan = NotNull(GridData.GetRow(i).Cells.Item("Quan").Value, " ")
                            Email = NotNull(GridData.GetRow(i).Cells.Item("Email").Value, " ")
                            Masothue = NotNull(GridData.GetRow(i).Cells.Item("Masothue").Value, " ")
                            loai_kh = NotNull(GridData.GetRow(i).Cells.Item("LoaiKH").Value, "Le")
                            dien_thoai = NotNull(GridData.GetRow(i).Cells.Item("Phone").Value, " ")
                            cmnd = NotNull(GridData.GetRow(i).Cells.Item("CMND").Value, " ")
                            ' A blank birth date falls back to today's date written as dd/MM/yyyy.
                            ' A cell holding "05/03/1990" parses as 5 March 1990.
                            ngaysinhkh = Date.ParseExact(NotNull(GridData.GetRow(i).Cells.Item("NgaySinhKH").Value, Now.ToString("dd/MM/yyyy")), "dd/MM/yyyy", culture)
                            Dim intRows As Integer
                            ' A positive result selects UpdateKhachhang and is passed to it as the
                            ' first argument; zero or less inserts a new customer under the row's
                            ' Makh.
                            intRows = objKH.CheckMakh(GridData.GetRow(i).Cells.Item("Makh").Value)
                            If intRows > 0 Then
                                Call objKH.UpdateKhachhang(intRows, GridData.GetRow(i).Cells.Item("Tenkh").Value, _
                                GridData.GetRow(i).Cells.Item("Diachi").Value, _
                                 Masothue, Phuong, Quan, GridData.GetRow(i).Cells.Item("Thanhpho").Value, _
                                 dien_thoai, loai_kh, Email, cmnd, ngaysinhkh, True)
                            Else
                                Call objKH.InsertKhachhang(GridData.GetRow(i).Cells.Item("Makh").Value, _
                                                           GridData.GetRow(i).Cells.Item("Tenkh").Value, _
                                                           GridData.GetRow(i).Cells.Item("Diachi").Value, _
                                                            Masothue, _
                                                            Phuong, _
                                                           Quan, GridData.GetRow(i).Cells.Item("Thanhpho").Value, _
                                                           dien_thoai, loai_kh, Email, cmnd, ngaysinhkh, True)
                            End If
                            ' Runs for both the update and insert paths, and before
                            ' InsertKhachhangNV for the same Makh, so what DeleteKhachhangNV1
                            ' clears is gone before this row's MANV is written.
                            Call objKH.DeleteKhachhangNV1(GridData.GetRow(i).Cells.Item("Makh").Value)

                            Call objKH.InsertKhachhangNV(GridData.GetRow(i).Cells.Item("Makh").Value, GridData.GetRow(i).Cells.Item("MANV").Value)
                        Next
                    Else
                        Exit Sub
                    End If

                Else

                    ' Mirrors the confirmed branch above; a change to column handling or call
                    ' order there must also be made here.
                    Dim iRowCount As Integer
                    Dim i As Integer
                    iRowCount = GridData.RowCount
                    For i = 0 To iRowCount - 1
                        Phuong = NotNull(GridData.GetRow(i).Cells.Item("Phuong").Value, " ")
                        Quan = NotNull(GridData.GetRow(i).Cells.Item("Quan").Value, " ")
                        Email = NotNull(GridData.GetRow(i).Cells.Item("Email").Value, " ")
                        Masothue = NotNull(GridData.GetRow(i).Cells.Item("Masothue").Value, " ")
                        loai_kh = NotNull(GridData.GetRow(i).Cells.Item("LoaiKH").Value, "Le")
                        dien_thoai = NotNull(GridData.GetRow(i).Cells.Item("Phone").Value, " ")
                        cmnd = NotNull(GridData.GetRow(i).Cells.Item("CMND").Value, " ")
                        ngaysinhkh = Date.ParseExact(NotNull(GridData.GetRow(i).Cells.Item("NgaySinhKH").Value, Now.ToString("dd/MM/yyyy")), "dd/MM/yyyy", culture)
                        Dim intRows As Integer
                        intRows = objKH.CheckMakh(GridData.GetRow(i).Cells.Item("Makh").Value)
                        If intRows > 0 Then
                            Call objKH.UpdateKhachhang(intRows, GridData.GetRow(i).Cells.Item("Tenkh").Value, _
                                                    GridData.GetRow(i).Cells.Item("Diachi").Value, _
                                                    Masothue, Phuong, Quan, GridData.GetRow(i).Cells.Item("Thanhpho").Value, _
                                                    dien_thoai, loai_kh, Email, cmnd, ngaysinhkh, True)
                        Else
                            Call objKH.InsertKhachhang(GridData.GetRow(i).Cells.Item("Makh").Value, GridData.GetRow(i).Cells.Item("Tenkh").Value, _
                                                       GridData.GetRow(i).Cells.Item("Diachi").Value, _
                                                        Masothue, Phuong, Quan, GridData.GetRow(i).Cells.Item("Thanhpho").Value, _
                                                       dien_thoai, loai_kh, Email, cmnd, ngaysinhkh, True)
                        End If

                        Call objKH.DeleteKhachhangNV1(GridData.GetRow(i).Cells.Item("Makh").Value)

                        Call objKH.InsertKhachhangNV(GridData.GetRow(i).Cells.Item("Makh").Value, GridData.GetRow(i).Cells.Item("MANV").Value)
                    Next
                End If

                Dim dtTenKH As DataTable = New DataTable
                ' Reads back the table that btnOpen bound, including any edits made in the grid
                ' since then.
                Dim dtSource As DataTable = TryCast(GridData.DataSource, DataTable)
                Dim dView As DataView = New DataView(dtSource)

                ' Distinct on the pair, not on MANV alone. Rows (SM-0001, An), (SM-0001, An) and
                ' (SM-0002, Binh) give two rows, but the same MANV spelled with two different
                ' TENNV values gives two rows.
                Dim dtDistinct As DataTable = dView.ToTable(True, "MANV", "TENNV")

                objKH = New ClMaster
                For Each row2 As DataRow In dtDistinct.Rows
                    ' Column 0 is MANV and column 1 is TENNV, following the column order given to
                    ' ToTable.
                    If objKH.CheckManv(row2(0)) <= 0 Then
                        Call objKH.InsertNhanvien(row2(0), row2(1), Now.Date, Now.Date, "", "", "", "", "", "", True)
                    End If
                Next row2
                ' Shown only when both passes finish without an exception.
                MessageBox.Show("Đã cập nhập thành công", "Thành công", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                frm.Close()
            End Try
        Else : Exit Sub
        End If
        ' Reached only after a completed import; the "No" answer and failed validation return
        ' earlier and leave the loaded rows in the grid.
        GridData.DataSource = ""
    End Sub
    ''' <summary>
    ''' Generic helper. Here T is inferred from an Object cell value and a String fallback, so the
    ''' fallback is returned as Object and converted by the caller.
    ''' </summary>
    Public Shared Function NotNull(Of T)(ByVal Value As T, ByVal DefaultValue As T) As T
        If Value Is Nothing OrElse IsDBNull(Value) Then
            Return DefaultValue
        Else
            Return Value
        End If

    End Function

    ''' <summary>
    ''' Checks rows in order, stops at the first bad cell, shows its message, moves the grid to that
    ''' column (the current row is not changed) and returns False. The rules are: Makh at least 4
    ''' characters; Tenkh, Diachi and Thanhpho not DBNull; Quan and LoaiKH at least 2 characters;
    ''' MANV at least 7 characters and containing "SM-"; TENNV at least 7 characters. Reported row
    ''' numbers start at 0.
    ''' </summary>
    Private Function ValidateDetailRow() As Boolean
        Dim iRowCount As Integer
        Dim i As Integer
        iRowCount = GridData.RowCount
        For i = 0 To iRowCount - 1
            ' Or evaluates both sides. A DBNull cell still reaches ToString, which gives an empty
            ' string and fails the length test too.
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("Makh").Value) Or GridData.GetRow(i).Cells.Item("Makh").Value.ToString().Length < 4 Then
                MessageBox.Show("Mã khách hàng không đúng", "Lỗi mã khách hàng, Dòng thứ: " & i.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Makh")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("Tenkh").Value) Then
                MessageBox.Show("Tên khách hàng không đúng", "Lỗi mã khách hàng", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Tenkh")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("Diachi").Value) Then
                MessageBox.Show("Địa chỉ khách hàng không đúng", "Lỗi mã khách hàng", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Diachi")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("Quan").Value) Or GridData.GetRow(i).Cells.Item("Quan").Value.ToString().Length < 2 Then
                MessageBox.Show("Quận/ Huyện không được để trống ", "Lỗi Quận (Huyện), Dòng thứ: " & i.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Quan")
                GridData.Focus()
                Return False
            End If
            ' String.Contains is case-sensitive even under Option Compare Text: "SM-0001" passes,
            ' while "sm-0001" and the 6-character "SM-001" fail.
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("MANV").Value) Or GridData.GetRow(i).Cells.Item("MANV").Value.ToString().Length < 7 Or Not GridData.GetRow(i).Cells.Item("MANV").Value.ToString().Contains("SM-") Then
                MessageBox.Show("Mã Nhân viên không đúng ", "Lỗi Mã Nhân viên, Dòng thứ: " & i.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("MANV")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("TENNV").Value) Or GridData.GetRow(i).Cells.Item("TENNV").Value.ToString().Length < 7 Then
                MessageBox.Show("Tên Nhân viên không đúng ", "Lỗi Tên Nhân viên, Dòng thứ: " & i.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("TENNV")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("LoaiKH").Value) Or GridData.GetRow(i).Cells.Item("LoaiKH").Value.ToString().Length < 2 Then
                MessageBox.Show("Loại Khách hàng không đúng ", "Lỗi Loại khác hàng, Dòng thứ: " & i.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("LoaiKH")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells.Item("Thanhpho").Value) Then
                MessageBox.Show("Thành phố/Tỉnh không đúng", "Lỗi Thành phố/Tỉnh", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Thanhpho")
                GridData.Focus()
                Return False
            End If


        Next
        Return True
    End Function
    ''' <summary>
    ''' Reads every row of the sheet named Khachhang from the chosen workbook, normalises the
    ''' headers, drops empty rows and binds the result to GridData for checking and import.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If Trim(txtThumuc.Text) = "" Then
            MessageBox.Show("Vui lòng chọn tập tin.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        objKH = New ClMaster
        Dim ext As String
        ext = System.IO.Path.GetExtension(txtThumuc.Text)
        Dim strConnectionString As String = ""
        ' The test is a substring match on the extension: ".xlsx" uses the ACE 12.0 provider, and
        ' ".xls" or any extension without "xlsx" (such as ".xlsm") uses Jet 4.0 with Excel 8.0.
        If ext.ToLower().Contains("xlsx") Then
            strConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & txtThumuc.Text & ";Extended Properties=Excel 12.0;"
        Else
            strConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtThumuc.Text & ";Extended Properties=Excel 8.0;"
        End If

        Dim strQuery As String

        strQuery = "SELECT * FROM [Khachhang$] "
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strQuery, strConnectionString)
        ' create a new DataSet
        Dim ds As DataSet = New DataSet()
        da.Fill(ds)
        Dim dt As DataTable = ds.Tables(0)
        ' Headers such as "Makh*" become "Makh", so the column names used by validation and import
        ' match the sheet's marked columns.
        For Each col As Data.DataColumn In dt.Columns
            If col.ColumnName.Contains("*") Then
                col.ColumnName = col.ColumnName.Replace("*", "")
            End If
        Next
        Dim dtDeleted As DataTable = objKH.DeleteEmptyRows(dt)

        ' Walks backwards so removing a row does not shift the indexes still to be visited.
        For q As Integer = dtDeleted.Rows.Count - 1 To 0 Step -1
            Dim dr As DataRow = dtDeleted.Rows(q)
            ' DataRow cells hold DBNull rather than Nothing, and DBNull converts to an empty
            ' string, so in practice the ElseIf removes rows whose first or second column is
            ' blank.
            If dr(0) Is Nothing Or dr(1) Is Nothing Then
                dtDeleted.Rows.Remove(dr)
            ElseIf dr(0).ToString = "" Or dr(1).ToString = "" Then
                dtDeleted.Rows.Remove(dr)
            End If
        Next

        ' Import and validation later read this table back by column name, so the sheet must
        ' supply every column they use.
        GridData.DataSource = dtDeleted

        FillThanhpho()
    End Sub

End Class
