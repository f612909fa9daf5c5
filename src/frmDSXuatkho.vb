' Shows the rows returned by ClOutput.GetXuatkhoYes for a date range plus customer-name and MaXK
' filters, and opens frmDSXuatkhoEdit for the selected row's MaXK. Every reload runs FillGrid and
' then Enablebtn. The edit form's modeupdate event reloads the grid, and the customer picker's
' modeupdate event fills the name filter. Closing the form raises btnDSXK.
Option Compare Text
Imports System.Windows.Forms
Public Class frmDSXuatkho
    Public Event btnDSXK()
    Dim objDSXK As ClOutput
    Private WithEvents frDSXuatkhoEdit As frmDSXuatkhoEdit
    Private WithEvents frChonKhachhang As frmChonKhachhang
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub frmDSXuatkho_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnDSXK()
    End Sub

    ''' <summary>
    ''' Creates a new ClOutput on each call and binds the first returned table. The text filters are
    ''' read only here, so editing them has no effect until some caller reloads.
    ''' </summary>
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        objDSXK = New ClOutput
        GridData.DataSource = objDSXK.GetXuatkhoYes(sTungay, sDenngay, txtTenKH.Text, txtMaXK.Text).Tables(0)
        lblTS.Text = GridData.RecordCount
    End Sub
    ''' <summary>
    ''' The date arguments are unused. btnOpen depends only on the current row count, so this must
    ''' run after FillGrid.
    ''' </summary>
    Private Sub Enablebtn(ByVal sTungay As Date, ByVal sDenngay As Date)
        If GridData.RowCount = 0 Then
            btnOpen.Enabled = False
        Else
            btnOpen.Enabled = True
        End If
    End Sub
    Private Sub frmDSXuatkho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objDSXK = New ClOutput
        ' The first load takes its range from ClOutput and starts with an empty name filter.
        txtTuNgay.Value = objDSXK.GetChukyNgayBD
        txtDenNgay.Value = objDSXK.GetChukyNgayKT
        txtTenKH.Text = ""
        FillGrid(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
        Call Enablebtn(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Only this path checks the date order. Clear and the edit form's update reload with
        ' whatever dates are set.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
        Else
            FillGrid(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
            Call Enablebtn(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
        End If
    End Sub
    Private Sub openDSXuatkhoEdit()
        frDSXuatkhoEdit = New frmDSXuatkhoEdit
        frDSXuatkhoEdit.MdiParent = frmMain
        frDSXuatkhoEdit.Show()
        frDSXuatkhoEdit.WindowState = FormWindowState.Maximized

    End Sub
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim Row As Janus.Windows.GridEX.GridEXRow
        ' GetRow is read before the row-count check. With zero rows the sub exits before Row is
        ' used, and a blank or whitespace MaXK shows a prompt instead.
        Row = GridData.GetRow
        If GridData.RowCount = 0 Then
            Exit Sub
        Else
            If Not Trim((Row.Cells("MaXK").Value)) = "" Then
                ' The key is assigned on the frmDSXuatkhoEdit type, not on an instance, before
                ' openDSXuatkhoEdit creates a new one.
                frmDSXuatkhoEdit.idDSMaXK = Row.Cells("MaXK").Value
                openDSXuatkhoEdit()
            Else
                MsgBox("Vui lòng chọn phiếu xuất kho", MsgBoxStyle.Exclamation, "Thông báo")
            End If
        End If
    End Sub
    Private Sub RefreshGrid() Handles frDSXuatkhoEdit.modeupdate
        FillGrid(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
        Call Enablebtn(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
    End Sub

    ''' <summary>
    ''' Repeats btnOpen_Click, so any change to the open rule must be made in both handlers.
    ''' </summary>
    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.DoubleClick
        Dim Row As Janus.Windows.GridEX.GridEXRow
        Row = GridData.GetRow
        If GridData.RowCount = 0 Then
            Exit Sub
        Else
            If Not Trim((Row.Cells("MaXK").Value)) = "" Then
                frmDSXuatkhoEdit.idDSMaXK = Row.Cells("MaXK").Value
                openDSXuatkhoEdit()
            Else
                MsgBox("Vui lòng chọn phiếu xuất kho", MsgBoxStyle.Exclamation, "Thông báo")
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtTenKH.Text = ""
        txtMaXK.Text = ""
        ' The dates are kept. Only the two text filters are reset.
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        Call Enablebtn(Me.txtTuNgay.Value, Me.txtDenNgay.Value)
    End Sub

    Private Sub txtTenKH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenKH.Click
        ChonKhachhang()
    End Sub
    Private Sub txtTenKH_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTenKH.KeyDown
        If e.KeyCode = Keys.F5 Then
            ChonKhachhang()
            e.Handled = True
        End If
    End Sub
    Private Sub ChonKhachhang()
        frChonKhachhang = New frmChonKhachhang
        ' ShowDialog blocks until the picker closes, and the picker is then disposed. Its
        ' modeupdate events reach RefreshMaKH through the WithEvents field.
        frChonKhachhang.ShowDialog()
        frChonKhachhang.Dispose()
    End Sub
    Private Sub RefreshMaKH() Handles frChonKhachhang.modeupdate
        ' Reads TenKH from the frmChonKhachhang type rather than from the frChonKhachhang
        ' instance, and does not reload the grid.
        txtTenKH.Text = frmChonKhachhang.TenKH
    End Sub
End Class
