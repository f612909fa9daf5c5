' Loads a sheet named Nhanvien from an Excel workbook into a grid, checks the required cells of
' every row, and inserts the rows one at a time through ClMaster. The expected order is: pick a
' file (btnChon), load it (btnOpen, which also binds the city dropdown), then import (btnImport).
' Closing the form always raises btnImportNV.
Option Compare Text
Imports System.Data.OleDb
Public Class frmNhanvienImport
    Public Event btnImportNV()
    ''' <summary>
    ''' Re-created in FillThanhpho and again for each import, so no ClMaster state carries over
    ''' between steps.
    ''' </summary>
    Private objNV As ClMaster

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub frmNhanvienImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Fires on every close, whether or not an import ran.
        RaiseEvent btnImportNV()
    End Sub
    ''' <summary>
    ''' Binds the grid's first dropdown to table 0 of GetThanpho, using the Thanhpho column for both
    ''' display and value, so the cell stores the city name itself.
    ''' </summary>
    Private Sub FillThanhpho()
        objNV = New ClMaster
        GridData.DropDowns(0).DataSource = objNV.GetThanpho.Tables(0)
        GridData.DropDowns(0).DisplayMember = "Thanhpho"
        GridData.DropDowns(0).ValueMember = "Thanhpho"
    End Sub
    Private Sub btnChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChon.Click
        OpenFile.ShowDialog()
        ' The path box takes whatever FileName holds once the dialog closes.
        txtThumuc.Text = OpenFile.FileName
    End Sub
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' Validation runs over all rows first, so one bad row stops every insert.
        If ValidateDetailRow() = True Then
            objNV = New ClMaster
            ' Rows are inserted only when CheckNhanvien returns 0; any other value shows the "list
            ' already exists" error and leaves the grid as it is.
            If objNV.CheckNhanvien = 0 Then
                Dim Phong, Quan, Phone, Email As String
                Dim i As Integer
                For i = 0 To GridData.RowCount - 1
                    ' Optional cells that are DBNull become a single space, so an empty Email cell
                    ' is sent as " ". Phong holds the Phuong column.
                    Phong = IIf(IsDBNull(GridData.GetRow(i).Cells("Phuong").Value), " ", GridData.GetRow(i).Cells("Phuong").Value)
                    Quan = IIf(IsDBNull(GridData.GetRow(i).Cells("Quan").Value), " ", GridData.GetRow(i).Cells("Quan").Value)
                    Phone = IIf(IsDBNull(GridData.GetRow(i).Cells("Phone").Value), " ", GridData.GetRow(i).Cells("Phone").Value)
                    Email = IIf(IsDBNull(GridData.GetRow(i).Cells("Email").Value), " ", GridData.GetRow(i).Cells("Email").Value)
                    ' Required cells go in unchanged because ValidateDetailRow has already
                    ' rejected DBNull in them.
                    objNV.InsertNhanvien(GridData.GetRow(i).Cells("Manv").Value, GridData.GetRow(i).Cells("Hoten").Value, GridData.GetRow(i).Cells("Ngaysinh").Value, GridData.GetRow(i).Cells("Ngayvao").Value, _
                    GridData.GetRow(i).Cells("Diachi").Value, Phong, Quan, GridData.GetRow(i).Cells("Thanhpho").Value, Phone, Email, True)
                Next
                MessageBox.Show("Đã cập nhập thành công", "Thành công", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Unbinds the grid once every row has been sent.
                GridData.DataSource = ""
            Else
                MessageBox.Show("Đã tồn tại danh sách nhân viên", "Lỗi dữ liệu", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else

        End If
    End Sub
    ''' <summary>
    ''' For each row in order, checks Ngaysinh, Ngayvao, Manv, Diachi and Thanhpho for DBNull only,
    ''' not for format. The first hit shows a message, selects that column, focuses the grid and
    ''' returns False. An empty grid returns True.
    ''' </summary>
    Private Function ValidateDetailRow() As Boolean
        'kiem tra du lieu truoc khi sua
        Dim i As Integer
        'kiem tra ngay sinh
        For i = 0 To GridData.RowCount - 1
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Ngaysinh").Value) Then
                MessageBox.Show("Ngày sinh không đúng", "Lỗi ngày tháng", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Ngaysinh")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Ngayvao").Value) Then
                MessageBox.Show("Ngày vào không đúng", "Lỗi ngày tháng", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Ngayvao")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Manv").Value) Then
                MessageBox.Show("Mã nhân viên không đúng", "Lỗi mã nhân viên", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Manv")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Diachi").Value) Then
                MessageBox.Show("Địa chỉ không đúng", "Lỗi mã nhân viên", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Diachi")
                GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Thanhpho").Value) Then
                MessageBox.Show("Thành phố/Tỉnh không đúng", "Lỗi Thành phố/Tỉnh", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Thanhpho")
                GridData.Focus()
                Return False
            End If
        Next
        Return True
    End Function
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' A blank or whitespace path stops here before any connection is built.
        If Trim(txtThumuc.Text) = "" Then
            MessageBox.Show("Vui lòng chọn tập tin.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        '-------------import data from excel-------------
        Dim pathConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtThumuc.Text & ";Extended Properties=Excel 8.0;"
        ' Jet reads the first sheet row as column names, so the headers must match the names used
        ' in btnImport and ValidateDetailRow.
        Dim pathQuery As String = "SELECT * FROM [Nhanvien$]"
        ' ---------Create query to access each coresponding column and row of info----------            
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(pathQuery, pathConn)
        Dim ds As DataSet = New DataSet()
        ' Fill opens and closes the connection itself.
        da.Fill(ds)
        GridData.DataSource = ds.Tables(0)
        ' The dropdown is bound only after the grid has data.
        FillThanhpho()
    End Sub
End Class
