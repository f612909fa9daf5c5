' Loads report rows for a date range into a grid through ClReport, refreshes them when the user
' picks a valid range, and exports the grid to an .xls file that opens in Excel. Closing the form
' raises btnBaophu.
Imports CALDAVIO.CommonRptOutput
Public Class frmBaophu
    Event btnBaophu()
    Private objBaophu As ClReport

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmBaophu_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Raised on every close, including through btnClose, so listeners learn the form is gone.
        RaiseEvent btnBaophu()
    End Sub

    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        Dim frm As frmStatus = New frmStatus
        frm.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        Try
            objBaophu = New ClReport
            ' A new ClReport is made on each fill, and only the first table of the result is
            ' bound.
            Me.GridData.DataSource = objBaophu.GetBaophu(sTungay, sDenngay).Tables(0)
        Finally
            ' Closes the status form even when the data call throws.
            frm.Close()
        End Try
    End Sub

    Private Sub frmBaophu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New ClOutput
        Me.txtTuNgay.Value = obj.GetChukyNgayBD
        Me.txtDenNgay.Value = obj.GetChukyNgayKT
        ' The grid fills at once with the range from ClOutput.
        FillGrid(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Equal dates pass; only a start after the end is refused.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        End If
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If FoldertoSave.ShowDialog = DialogResult.OK Then
            Dim sFilename As String = FoldertoSave.SelectedPath & "\BaophuNV.xls"
            ' An existing BaophuNV.xls in the chosen folder is deleted first, so each export
            ' replaces it.
            If System.IO.File.Exists(sFilename) = True Then System.IO.File.Delete(sFilename)
            GridData.ExportToXls(sFilename)
            Dim oExcel As Excel.Application
            oExcel = New Excel.Application
            oExcel.Visible = True
            oExcel.Workbooks.Open(System.IO.Path.GetFullPath(sFilename))
        End If
    End Sub
End Class
