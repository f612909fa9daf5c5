''' <summary>
''' Shows a summary report for a chosen date range in a grid and can export it to an Excel file. On
''' load, the default start and end dates come from ClOutput, and FillGrid binds the first table of
''' ClReport.GetTonghop for that range and shows its row count. The refresh button reloads the grid
''' the same way after checking the dates. Closing the form by any route raises btnDraft.
''' </summary>
Public Class frmDraft
    Event btnDraft()
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub frmDraft_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Raised in FormClosing rather than in the close button handler, so listeners are notified
        ' however the form is closed.
        RaiseEvent btnDraft()
    End Sub
#Region "Khai bao bien"
    Dim objDraft As ClReport
#End Region
#Region "Nạp dữ liệu"
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        Dim frm As New frmStatus
        frm.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        Try
            objDraft = New ClReport
            GridData.DataSource = objDraft.GetTonghop(sTungay, sDenngay).Tables(0)
            lblTS.Text = CType(GridData.RecordCount, String)
        Finally
            ' Closed in Finally so the status window goes away even if the query throws.
            frm.Close()
        End Try
    End Sub
    Private Sub frmDraft_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objChuky As New ClOutput
        txtTuNgay.Value = objChuky.GetChukyNgayBD()
        txtDenNgay.Value = objChuky.GetChukyNgayKT()

        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Equal dates are accepted; only a start date after the end date is rejected.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        Else
            FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        End If
    End Sub
    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If Me.GridData.RowCount > 0 Then
            If FoldertoSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim frm As New frmStatus
                Dim strFileName As String
                strFileName = FoldertoSave.SelectedPath + "\DulieuXuatkhoChitiet.xls"
                ' FileMode.Create overwrites any existing file with this name in the chosen
                ' folder.
                Dim Stream As New IO.FileStream(strFileName, IO.FileMode.Create, IO.FileAccess.Write)
                frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    GridDataExporter.Export(Stream)
                    Stream.Flush()
                Finally
                    Stream.Close()
                    frm.Close()
                End Try
                ' Reached only if Export did not throw.
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: DulieuXuatkhoChitiet.xls", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
            Exit Sub
        End If
    End Sub
#End Region
End Class
