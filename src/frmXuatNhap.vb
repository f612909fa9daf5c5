' Shows a stock report for a chosen date range in a DevExpress grid, highlights rows whose TonCK
' is negative, and exports the grid to an Excel file. On load, the date pickers are seeded from
' ClOutput and FillGrid runs once. Refresh re-runs FillGrid after checking the range. Closing the
' form raises btnXuatNhap for any listener.
Imports System.IO

Public Class frmXuatNhap

    Private objXuatNhap As ClReport

    Public Event btnXuatNhap()

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmXuatNhap_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Raised on every close path, the Close button included, so listeners hear of it however
        ' the form is dismissed.
        RaiseEvent btnXuatNhap()

    End Sub

    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        Dim stMsg As New frmStatus
        stMsg.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        Try
            objXuatNhap = New ClReport
            Me.GridControl1.DataSource = objXuatNhap.GetXuatNhap(sTungay, sDenngay).Tables(0)
            Me.lblTS.Text = Me.GridView1.RowCount
        Finally
            stMsg.Close()
        End Try
    End Sub

    Private Sub frmXuatNhap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim output As New ClOutput
        txtTuNgay.Value = output.GetChukyNgayBD
        txtDenNgay.Value = output.GetChukyNgayKT
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Equal dates pass; only a strictly later start date is rejected, and the grid keeps its
        ' previous data.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        End If
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)

    End Sub

    Private Sub GridView1_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Negative handles are group or special rows, so only data rows are tested.
        If (e.RowHandle >= 0) Then
            ' A row with TonCK of -3 gets a white-to-MediumVioletRed gradient; 0 or above keeps
            ' the default look.
            If (CDbl(View.GetRowCellValue(e.RowHandle, View.Columns("TonCK"))) < 0) Then
                e.Appearance.BackColor = Color.White
                e.Appearance.BackColor2 = Color.MediumVioletRed
            End If

        End If
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridView1.RowCount > 0 Then
            If FoldertoSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim stMsg As New frmStatus
                ' The file name is fixed, and FileMode.Create truncates an existing file of that
                ' name in the chosen folder.
                Dim Folderpath As String = FoldertoSave.SelectedPath & "\" & "BCXuatNhapTon.xls"
                Dim fs As New FileStream(Folderpath, FileMode.Create, FileAccess.Write)
                stMsg.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    Me.GridControl1.ExportToXls(fs)
                    fs.Flush()
                Finally
                    fs.Close()
                    stMsg.Close()
                End Try
                ' Reached only if the export did not throw.
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: BCXuatNhapTon.xls", MsgBoxStyle.Information, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")

        End If
    End Sub

End Class
