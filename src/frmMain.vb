''' <summary>
''' The main window: every screen opens from its menu, as an MDI child or as a dialog.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Screens opened this way stay inside the main window and do not block it. Each click creates
    ''' a new instance, so the same screen can be open more than once.
    ''' </summary>
    Private Sub OpenChild(ByVal frm As Form)
        frm.MdiParent = Me
        frm.Show()
        ' Each child fills the MDI client area of the main window.
        frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub mnuSystemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemInfo.Click
        OpenChild(New frmSystemInfo)
    End Sub

    Private Sub mnuSystemFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemFTP.Click
        OpenChild(New frmSystemFTP)
    End Sub

    Private Sub mnuSystemChuky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSystemChuky.Click
        OpenChild(New frmSystemChuky)
    End Sub

    Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
        ' This is modal rather than a child, so the rest of the application is blocked while
        ' frmNewData runs the clearing in ClSystem.
        Dim frNewData As New frmNewData
        frNewData.ShowDialog()
    End Sub

    Private Sub mnuXMLtest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuXMLtest.Click
        OpenChild(New frmXMLtest)
    End Sub

    Private Sub mnuNhanvien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNhanvien.Click
        OpenChild(New frmNhanvien)
    End Sub

    Private Sub mnuKhachhang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKhachhang.Click
        OpenChild(New frmKhachhang)
    End Sub

    Private Sub mnuDMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDMS.Click
        OpenChild(New frmDMS)
    End Sub

    Private Sub mnuKhachhangChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKhachhangChange.Click
        ' This is modal, so the main window waits until the dialog closes.
        Dim frKhachhangChange As New frmKhachhangChange
        frKhachhangChange.ShowDialog()
    End Sub

    Private Sub mnuKhachhangNVEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKhachhangNVEdit.Click
        Dim frKhachhangNVEdit As New frmKhachhangNVEdit
        frKhachhangNVEdit.ShowDialog()
    End Sub

    Private Sub mnuSanpham_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSanpham.Click
        OpenChild(New frmSanpham)
    End Sub

    ''' <summary>
    ''' This is kept as a WithEvents field so that the picker's modeupdate reaches
    ''' frChonSanpham_modeupdate. Each menu click replaces it with a new instance.
    ''' </summary>
    Private WithEvents frChonSanpham As frmChonSanpham

    Private Sub mnuChonSanpham_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChonSanpham.Click
        frChonSanpham = New frmChonSanpham
        frChonSanpham.ShowDialog()
    End Sub

    ''' <summary>
    ''' Nothing else opens the product picker, so its pick is shown here.
    ''' </summary>
    Private Sub frChonSanpham_modeupdate() Handles frChonSanpham.modeupdate
        ' The pick is read from the picker's shared members, not from the instance. The price is
        ' rounded to a whole number with group separators, e.g. Dongia 1234567.8 shows as
        ' 1,234,568 with the current culture's separator.
        MsgBox(frmChonSanpham.MaSP & " - " & frmChonSanpham.TenSP & " (" & frmChonSanpham.DVT & ", " & Format(frmChonSanpham.Dongia, "#,##0") & ")", MsgBoxStyle.Information, "Chọn sản phẩm")
    End Sub

    Private Sub mnuCTKM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCTKM.Click
        OpenChild(New frmCTKM)
    End Sub

    Private Sub mnuKMtoHB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKMtoHB.Click
        ' This is modal; frmKMHB in turn opens from this dialog once frmLock accepts the code.
        Dim frKMtoHB As New frmKMtoHB
        frKMtoHB.ShowDialog()
    End Sub

    Private Sub mnuDSNhapkho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDSNhapkho.Click
        OpenChild(New frmDSNhapkho)
    End Sub

    Private Sub mnuDSXuatkho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDSXuatkho.Click
        OpenChild(New frmDSXuatkho)
    End Sub

    Private Sub mnuDraft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDraft.Click
        OpenChild(New frmDraft)
    End Sub

    Private Sub mnuKhongmua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKhongmua.Click
        OpenChild(New frmKhongmua)
    End Sub

    Private Sub mnuTonkho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTonkho.Click
        OpenChild(New frmTonkho)
    End Sub

    Private Sub mnuXuatNhap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuXuatNhap.Click
        OpenChild(New frmXuatNhap)
    End Sub

    Private Sub mnuTonkhoSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTonkhoSV.Click
        OpenChild(New frmTonkhoSV)
    End Sub

    Private Sub mnuBaophu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaophu.Click
        OpenChild(New frmBaophu)
    End Sub

    Private Sub mnuDoanhsoCTKM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoanhsoCTKM.Click
        OpenChild(New frmDoanhsoCTKM)
    End Sub

    Private Sub mnuCNTonghop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCNTonghop.Click
        OpenChild(New frmCNTonghop)
    End Sub

    ''' <summary>
    ''' As with frChonSanpham, this is a WithEvents field so that the picker's modeupdate reaches
    ''' the handler below.
    ''' </summary>
    Private WithEvents frChonKH As frmChonKH

    Private Sub mnuChonKH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChonKH.Click
        frChonKH = New frmChonKH
        frChonKH.ShowDialog()
    End Sub

    ''' <summary>
    ''' Nothing else opens the receivables customer picker, so its pick is shown here.
    ''' </summary>
    Private Sub frChonKH_modeupdate() Handles frChonKH.modeupdate
        ' Reads the shared MaKH and TenKH that the picker leaves behind.
        MsgBox(frmChonKH.MaKH & " - " & frmChonKH.TenKH, MsgBoxStyle.Information, "Chọn khách hàng")
    End Sub

    Private Sub mnuKhachhangImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKhachhangImport.Click
        OpenChild(New frmKhachhangImport)
    End Sub

    Private Sub mnuNhanvienImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNhanvienImport.Click
        OpenChild(New frmNhanvienImport)
    End Sub

    Private Sub mnuSanphamImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSanphamImport.Click
        OpenChild(New frmSanphamImport)
    End Sub

    Private Sub mnuTonkhoImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTonkhoImport.Click
        ' This is a non-modal child, unlike frmNewData, although the ClSystem summary says it also
        ' runs that class's clearing.
        OpenChild(New frmTonkhoImport)
    End Sub

    Private Sub mnuThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuThoat.Click
        ' Closing the MDI parent closes every open child form with it.
        Me.Close()
    End Sub
End Class
