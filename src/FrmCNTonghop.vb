' Shows a grid from ClAR.GetCongnoTH01 for a date range and an optional customer-name filter, and
' reloads it on load, Refresh and Clear. The name can be picked from a frmChonKhachhang dialog,
' whose modeupdate event copies the chosen name into the filter box. Opening a row stores its MaKH
' in a shared field and then shows frmCNTonghopEdit modally. The grid can also be exported to a
' fixed-name .xls file in a chosen folder.
Option Compare Text
Imports System.IO
Public Class frmCNTonghop
    ''' <summary>
    ''' Shared, so the selected row's MaKH can be read without a reference to this form instance; it
    ''' is set just before the detail dialog opens.
    ''' </summary>
    Public Shared idMaKH As Integer
    ''' <summary>
    ''' Raised from FormClosing, so listeners hear of every close, whether from btnClose or the
    ''' window's close box.
    ''' </summary>
    Event btnCongno()
    Dim objTH As ClAR

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' WithEvents lets RefreshMaKH handle the dialog's modeupdate event.
    ''' </summary>
    Private WithEvents frChonKhachhang As frmChonKhachhang
    Private Sub frmCNTonghop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnCongno()
    End Sub
#Region "Fill Grid and format"
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        objTH = New ClAR
        ' Only the first table of the returned set is bound; the name filter is passed as typed,
        ' and is empty after Load and Clear.
        GridData.DataSource = objTH.GetCongnoTH01(sTungay, sDenngay, txtTenKH.Text).Tables(0)
    End Sub

#End Region
    
    ''' <summary>
    ''' Must run after each FillGrid so that Open matches the new row count.
    ''' </summary>
    Private Sub Enablebtn()
        If GridData.RowCount = 0 Then
            btnOpen.Enabled = False
        Else : btnOpen.Enabled = True
        End If
    End Sub
#Region "ChonKhachhang"
    Private Sub ChonKhachhang()
        frChonKhachhang = New frmChonKhachhang
        frChonKhachhang.ShowDialog()
        ' ShowDialog blocks until the dialog closes, and a modally shown form is not disposed on
        ' close, so it is disposed here.
        frChonKhachhang.Dispose()
    End Sub

    Private Sub txtTenKH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenKH.Click
        ChonKhachhang()
    End Sub


    Private Sub txtTenKH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTenKH.KeyDown
        If e.KeyCode = Keys.F5 Then
            ChonKhachhang()
            ' Marks F5 as handled so the text box does no further processing of it.
            e.Handled = True
        End If
    End Sub
    Private Sub RefreshMaKH() Handles frChonKhachhang.modeupdate
            ' Reads TenKH from the frmChonKhachhang class rather than from the dialog instance.
            txtTenKH.Text = frmChonKhachhang.TenKH
    End Sub
#End Region

#Region "Refresh Grid"
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' For example, a start of the 10th and an end of the 5th shows the message and leaves the
        ' previous grid contents unchanged.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
        Else
            FillGrid(txtTuNgay.Value, txtDenNgay.Value)
            Enablebtn()
        End If
    End Sub
#End Region
#Region "Button Clear"
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtTenKH.Text = ""
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        Enablebtn()
    End Sub

#End Region
#Region "LoadFrom"
    Private Sub frmCNTonghop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The default range runs from three days back to today, e.g. from the 7th to the 10th.
        txtTuNgay.Value = DateAdd(DateInterval.Day, -3, Today.Date())
        txtDenNgay.Value = Today.Date
        txtTenKH.Text = ""
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        Enablebtn()
    End Sub
#End Region
#Region "Open Detail"

    Private Sub openCNTHCTiet()
        Dim Cntonghoctiet As New frmCNTonghopEdit
        Cntonghoctiet.ShowDialog()
        Cntonghoctiet.Dispose()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The row is fetched before the empty-grid guard below.
        Dim tempRowgrid As Janus.Windows.GridEX.GridEXRow = GridData.GetRow
        If GridData.RowCount = 0 Then
            Exit Sub
        Else
            If Trim(tempRowgrid.Cells("MaKH").Value) <> "" Then
                ' The cell value is converted implicitly to Integer.
                idMaKH = tempRowgrid.Cells("MaKH").Value
                openCNTHCTiet()
            Else
                MsgBox("Vui lòng chọn khách hàng", MsgBoxStyle.Exclamation, "Thông báo")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same logic as btnOpen_Click.
    ''' </summary>
    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.DoubleClick
        Dim tempRowgrid As Janus.Windows.GridEX.GridEXRow = GridData.GetRow
        If GridData.RowCount = 0 Then
            Exit Sub
        Else
            If Trim(tempRowgrid.Cells("MaKH").Value) <> "" Then
                idMaKH = tempRowgrid.Cells("MaKH").Value
                openCNTHCTiet()
            Else
                MsgBox("Vui lòng chọn khách hàng", MsgBoxStyle.Exclamation, "Thông báo")
            End If
        End If
    End Sub

#End Region

#Region "Xuat ra Excel"
    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridData.RowCount <= 0 Then
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
            Exit Sub
        End If
        Dim frm As frmStatus
        Dim sSavefile As String
        Dim fs As FileStream
        If FoldertoSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            frm = New frmStatus
            ' The file name is fixed, and FileMode.Create overwrites any existing file with that
            ' name.
            sSavefile = FoldertoSave.SelectedPath & "\TonghopCongNo.xls"
            fs = New FileStream(sSavefile, FileMode.Create, FileAccess.Write)
            frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
            Try
                GridDataExporter.Export(fs)
                fs.Flush()
            Finally
                fs.Close()
                frm.Close()
            End Try
            MsgBox("Đã kết chuyển ra Excel, tên tập tin: TonghopCongNo", MsgBoxStyle.Information, "Thông báo")
        End If
    End Sub
#End Region

End Class
