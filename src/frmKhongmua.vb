' Loads a default date range from ClOutput, fills the grid from the first table that
' ClReport.GetKHKhongmua returns, and reloads it when the user refreshes a valid range. It also
' exports the grid to a fixed-name .xls file in a chosen folder. A status form is shown around
' each long step and closed in Finally. Closing the form by any path raises btnKhongmua.
Imports System.Data.SqlClient, VBShareFunc, System.IO, Janus.Windows.GridEX
Public Class frmKhongmua
    ''' <summary>
    ''' A new ClReport is assigned on every FillGrid call and is only used there.
    ''' </summary>
    Private objKhongmua As ClReport
    Public Event btnKhongmua()
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Raised on every close path, a close from btnClose included.
    ''' </summary>
    Private Sub frmKhongmua_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnKhongmua()
    End Sub
    Private Sub frmKhongmua_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objOutput As New ClOutput
        txtTuNgay.Value = objOutput.GetChukyNgayBD()
        txtDenNgay.Value = objOutput.GetChukyNgayKT()
        ' The first load skips the From > To check that btnRefresh applies.
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        Dim frm As New frmStatus
        frm.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        Try
            objKhongmua = New ClReport
            ' If the query throws, Finally still closes the status form and the exception
            ' propagates to the caller.
            GridData.DataSource = objKhongmua.GetKHKhongmua(sTungay, sDenngay).Tables(0)
        Finally
            frm.Close()
        End Try
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Equal dates pass the check, so a single-day range is allowed.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        End If
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub
    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridData.RowCount > 0 Then
            If FoldertoSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim frm As New frmStatus
                Dim sfilename As String
                sfilename = FoldertoSave.SelectedPath & "\" & "KHkhongmua.xls"
                ' FileMode.Create truncates any earlier KHkhongmua.xls in that folder. The stream
                ' opens before the Try, so an open failure never shows the status form.
                Dim fs As New IO.FileStream(sfilename, IO.FileMode.Create, IO.FileAccess.Write)
                frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    GridDataExporter.Export(fs)
                    fs.Flush()
                Finally
                    fs.Close()
                    frm.Close()
                End Try
                ' This is reached only when Export did not throw.
                MsgBox("Đã kết chuyển ra Excel", MsgBoxStyle.Information, "Thông báo")
            End If
        Else : MsgBox("Không có dữ liệu kết chuyển Excel, tên tập tin là: KHkhongmua", MsgBoxStyle.Information, "Thông báo")
        End If
    End Sub
End Class
