' A Windows form for importing products: it reads the Sanpham sheet of a chosen Excel workbook
' into GridData, checks the rows, then writes each row through ClMaster. The user picks a file
' with btnChon, loads it with btnOpen, then runs btnImport. Import does nothing unless every row
' passes ValidateDetailRow and CheckSanpham returns 0. Every close raises btnImportSP.
Option Compare Text

Imports System.Data.OleDb

Public Class frmSanphamImport
    Public Event btnImportSP()
    Dim objSP As ClMaster
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Because the event is raised on FormClosing, listeners hear it on every close: btnClose, the
    ''' window's close box, or after an import.
    ''' </summary>
    Private Sub frmSanphamImport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnImportSP()
    End Sub

    Private Sub btnChon_Click(sender As Object, e As EventArgs) Handles btnChon.Click
        ' The dialog result is not checked, so whatever FileName holds afterwards is copied into
        ' the text box.
        OpenFile.ShowDialog()
        txtThumuc.Text = OpenFile.FileName
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If ValidateDetailRow() Then
            objSP = New ClMaster
            ' Any nonzero result from CheckSanpham cancels the whole import without inserting
            ' anything.
            If objSP.CheckSanpham() = 0 Then
                Dim count As Integer
                count = GridData.RowCount
                Dim i As Integer
                For i = 0 To count - 1
                    ' Each grid row costs two calls, the product insert and then InsertCodeTonkho,
                    ' so three rows make six calls in row order.
                    objSP.InsertImportSanpham(GridData.GetRow(i).Cells("Masp").Value, GridData.GetRow(i).Cells("Tensp").Value, GridData.GetRow(i).Cells("Nhansp").Value, GridData.GetRow(i).Cells("DVT").Value, GridData.GetRow(i).Cells("Gia").Value, GridData.GetRow(i).Cells("Dungtich").Value)
                    objSP.InsertCodeTonkho()
                Next
                MessageBox.Show("Đã cập nhập thành công", "Thành công", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GridData.DataSource = ""
            Else
                MessageBox.Show("Đã tồn tại danh sách sản phẩm", "Lỗi dữ liệu", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else

        End If
    End Sub
    ''' <summary>
    ''' Rows are checked in order; for each row Masp, then Nhansp, then Tensp are tested, and the
    ''' first DBNull selects that column and returns False. Only DBNull fails, so empty strings
    ''' pass, and the other columns are not checked.
    ''' </summary>
    Private Function ValidateDetailRow() As Boolean
        Dim count As Integer
        count = GridData.RowCount
        Dim i As Integer
        For i = 0 To count - 1
            If Convert.IsDBNull(GridData.GetRow(i).Cells("Masp").Value) Then
                MessageBox.Show("Mã sản phẩm không đúng", "Lỗi mã sản phẩm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Masp")
                GridData.Focus()
                Return False
            ElseIf Convert.IsDBNull(GridData.GetRow(i).Cells("Nhansp").Value) Then
                MessageBox.Show("Nhãn hàng không đúng", "Lỗi nhãn hàng", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Nhansp")
                GridData.Focus()
                Return False
            ElseIf Convert.IsDBNull(GridData.GetRow(i).Cells("Tensp").Value) Then
                MessageBox.Show("Tên sản phẩm không đúng", "Lỗi tên sản phẩm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GridData.CurrentColumn = GridData.RootTable.Columns("Tensp")
                GridData.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        If Trim(txtThumuc.Text) = "" Then
            MessageBox.Show("Vui lòng chọn tập tin.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strConn As String
        strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtThumuc.Text & ";Extended Properties=Excel 8.0;"
        ' The sheet must be named Sanpham, and its header row must give the column names used at
        ' import.
        Dim strExcel As String = "SELECT * FROM [Sanpham$]"
        Dim myCommand As New OleDbDataAdapter(strExcel, strConn)
        Dim ds As New DataSet()
        ' Fill opens and closes the connection itself; a bad path or missing sheet throws here
        ' uncaught.
        myCommand.Fill(ds)
        GridData.DataSource = ds.Tables(0)
    End Sub
End Class
