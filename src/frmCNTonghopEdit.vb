Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI
Imports DevExpress.Data
Imports DataAccessLayer
Imports System.Data.SqlClient
Imports System.IO

Public Class frmCNTonghopEdit
    Dim objTH As ClAR
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        '07/10/2016: Chi tiết công nợ thanh toán theo cấu trúc trong file Excel
        objTH = New ClAR
        ' Only the first table of the returned DataSet is bound, and the customer id is read again
        ' on every call.
        GridData.DataSource = objTH.GetCongnoTHCTiet(sTungay, sDenngay, frmCNTonghop.idMaKH).Tables(0)
    End Sub
    Private Sub frmCNTonghopEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If today is the 10th, the start date becomes the 7th.
        txtTuNgay.Value = DateAdd(DateInterval.Day, -3, Today.Date)
        txtDenNgay.Value = Today.Date
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Equal dates pass; on rejection the grid keeps its previous rows.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        Else
            FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        End If
    End Sub
    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        'Xuat di file
        If GridData.RowCount > 0 Then
            If FoldertoSave.ShowDialog() = DialogResult.OK Then
                Dim filepath As String
                Dim fs As FileStream
                Dim frm As New frmStatus
                ' The file name is fixed, so FileMode.Create overwrites an earlier export in the
                ' same folder.
                filepath = FoldertoSave.SelectedPath & "\ChitietCongNo.xls"
                fs = New FileStream(filepath, FileMode.Create, FileAccess.Write)
                frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    GridDataExporter.Export(fs)
                    fs.Flush()
                Finally
                    fs.Close()
                    frm.Close()
                End Try
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: ChitietCongNo", MsgBoxStyle.Information, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
        End If

    End Sub
End Class
