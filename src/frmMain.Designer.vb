<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuHethong = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemFTP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemChuky = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuXMLtest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuThoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDanhmuc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNhanvien = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKhachhang = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKhachhangChange = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKhachhangNVEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSanpham = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChonSanpham = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCTKM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKMtoHB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSNhapkho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDSXuatkho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaocao = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDraft = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKhongmua = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTonkho = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuXuatNhap = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTonkhoSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBaophu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDoanhsoCTKM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCongno = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCNTonghop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChonKH = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKhachhangImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNhanvienImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSanphamImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTonkhoImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuMain
        '
        Me.MenuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHethong, Me.mnuDanhmuc, Me.mnuKho, Me.mnuBaocao, Me.mnuCongno, Me.mnuImport})
        Me.MenuMain.Name = "MenuMain"
        '
        'mnuHethong
        '
        Me.mnuHethong.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystemInfo, Me.mnuSystemFTP, Me.mnuSystemChuky, Me.mnuNewData, Me.mnuXMLtest, Me.mnuThoat})
        Me.mnuHethong.Name = "mnuHethong"
        Me.mnuHethong.Text = "Hệ thống"
        '
        'mnuSystemInfo
        '
        Me.mnuSystemInfo.Name = "mnuSystemInfo"
        Me.mnuSystemInfo.Text = "Thông tin hệ thống"
        '
        'mnuSystemFTP
        '
        Me.mnuSystemFTP.Name = "mnuSystemFTP"
        Me.mnuSystemFTP.Text = "FTP"
        '
        'mnuSystemChuky
        '
        Me.mnuSystemChuky.Name = "mnuSystemChuky"
        Me.mnuSystemChuky.Text = "Chu kỳ bán hàng"
        '
        'mnuNewData
        '
        Me.mnuNewData.Name = "mnuNewData"
        Me.mnuNewData.Text = "Tạo dữ liệu mới"
        '
        'mnuXMLtest
        '
        Me.mnuXMLtest.Name = "mnuXMLtest"
        Me.mnuXMLtest.Text = "Excel → XML"
        '
        'mnuThoat
        '
        Me.mnuThoat.Name = "mnuThoat"
        Me.mnuThoat.Text = "Thoát"
        '
        'mnuDanhmuc
        '
        Me.mnuDanhmuc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNhanvien, Me.mnuKhachhang, Me.mnuDMS, Me.mnuKhachhangChange, Me.mnuKhachhangNVEdit, Me.mnuSanpham, Me.mnuChonSanpham, Me.mnuCTKM})
        Me.mnuDanhmuc.Name = "mnuDanhmuc"
        Me.mnuDanhmuc.Text = "Danh mục"
        '
        'mnuNhanvien
        '
        Me.mnuNhanvien.Name = "mnuNhanvien"
        Me.mnuNhanvien.Text = "Nhân viên"
        '
        'mnuKhachhang
        '
        Me.mnuKhachhang.Name = "mnuKhachhang"
        Me.mnuKhachhang.Text = "Khách hàng"
        '
        'mnuDMS
        '
        Me.mnuDMS.Name = "mnuDMS"
        Me.mnuDMS.Text = "Khách hàng DMS"
        '
        'mnuKhachhangChange
        '
        Me.mnuKhachhangChange.Name = "mnuKhachhangChange"
        Me.mnuKhachhangChange.Text = "Chuyển khách hàng"
        '
        'mnuKhachhangNVEdit
        '
        Me.mnuKhachhangNVEdit.Name = "mnuKhachhangNVEdit"
        Me.mnuKhachhangNVEdit.Text = "Phân khách hàng"
        '
        'mnuSanpham
        '
        Me.mnuSanpham.Name = "mnuSanpham"
        Me.mnuSanpham.Text = "Sản phẩm"
        '
        'mnuChonSanpham
        '
        Me.mnuChonSanpham.Name = "mnuChonSanpham"
        Me.mnuChonSanpham.Text = "Chọn sản phẩm"
        '
        'mnuCTKM
        '
        Me.mnuCTKM.Name = "mnuCTKM"
        Me.mnuCTKM.Text = "Chương trình KM"
        '
        'mnuKho
        '
        Me.mnuKho.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKMtoHB, Me.mnuDSNhapkho, Me.mnuDSXuatkho})
        Me.mnuKho.Name = "mnuKho"
        Me.mnuKho.Text = "Kho"
        '
        'mnuKMtoHB
        '
        Me.mnuKMtoHB.Name = "mnuKMtoHB"
        Me.mnuKMtoHB.Text = "Chuyển hàng KM thành hàng bán"
        '
        'mnuDSNhapkho
        '
        Me.mnuDSNhapkho.Name = "mnuDSNhapkho"
        Me.mnuDSNhapkho.Text = "Danh sách nhập kho"
        '
        'mnuDSXuatkho
        '
        Me.mnuDSXuatkho.Name = "mnuDSXuatkho"
        Me.mnuDSXuatkho.Text = "Danh sách xuất kho"
        '
        'mnuBaocao
        '
        Me.mnuBaocao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDraft, Me.mnuKhongmua, Me.mnuTonkho, Me.mnuXuatNhap, Me.mnuTonkhoSV, Me.mnuBaophu, Me.mnuDoanhsoCTKM})
        Me.mnuBaocao.Name = "mnuBaocao"
        Me.mnuBaocao.Text = "Báo cáo"
        '
        'mnuDraft
        '
        Me.mnuDraft.Name = "mnuDraft"
        Me.mnuDraft.Text = "Tổng hợp"
        '
        'mnuKhongmua
        '
        Me.mnuKhongmua.Name = "mnuKhongmua"
        Me.mnuKhongmua.Text = "KH không mua"
        '
        'mnuTonkho
        '
        Me.mnuTonkho.Name = "mnuTonkho"
        Me.mnuTonkho.Text = "Tồn kho"
        '
        'mnuXuatNhap
        '
        Me.mnuXuatNhap.Name = "mnuXuatNhap"
        Me.mnuXuatNhap.Text = "Xuất nhập tồn"
        '
        'mnuTonkhoSV
        '
        Me.mnuTonkhoSV.Name = "mnuTonkhoSV"
        Me.mnuTonkhoSV.Text = "Tồn kho server"
        '
        'mnuBaophu
        '
        Me.mnuBaophu.Name = "mnuBaophu"
        Me.mnuBaophu.Text = "Báo phủ"
        '
        'mnuDoanhsoCTKM
        '
        Me.mnuDoanhsoCTKM.Name = "mnuDoanhsoCTKM"
        Me.mnuDoanhsoCTKM.Text = "Doanh số CTKM"
        '
        'mnuCongno
        '
        Me.mnuCongno.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCNTonghop, Me.mnuChonKH})
        Me.mnuCongno.Name = "mnuCongno"
        Me.mnuCongno.Text = "Công nợ"
        '
        'mnuCNTonghop
        '
        Me.mnuCNTonghop.Name = "mnuCNTonghop"
        Me.mnuCNTonghop.Text = "Công nợ tổng hợp"
        '
        'mnuChonKH
        '
        Me.mnuChonKH.Name = "mnuChonKH"
        Me.mnuChonKH.Text = "Chọn khách hàng công nợ"
        '
        'mnuImport
        '
        Me.mnuImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKhachhangImport, Me.mnuNhanvienImport, Me.mnuSanphamImport, Me.mnuTonkhoImport})
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Text = "Import"
        '
        'mnuKhachhangImport
        '
        Me.mnuKhachhangImport.Name = "mnuKhachhangImport"
        Me.mnuKhachhangImport.Text = "Import khách hàng"
        '
        'mnuNhanvienImport
        '
        Me.mnuNhanvienImport.Name = "mnuNhanvienImport"
        Me.mnuNhanvienImport.Text = "Import nhân viên"
        '
        'mnuSanphamImport
        '
        Me.mnuSanphamImport.Name = "mnuSanphamImport"
        Me.mnuSanphamImport.Text = "Import sản phẩm"
        '
        'mnuTonkhoImport
        '
        Me.mnuTonkhoImport.Name = "mnuTonkhoImport"
        Me.mnuTonkhoImport.Text = "Cập nhật tồn kho"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.MenuMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuMain
        Me.Name = "frmMain"
        Me.Text = "CALDAVIO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuMain.ResumeLayout(False)
        Me.MenuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuHethong As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSystemInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSystemFTP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSystemChuky As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuXMLtest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuThoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDanhmuc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNhanvien As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKhachhang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKhachhangChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKhachhangNVEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSanpham As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChonSanpham As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCTKM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKMtoHB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSNhapkho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDSXuatkho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaocao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDraft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKhongmua As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTonkho As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuXuatNhap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTonkhoSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaophu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDoanhsoCTKM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCongno As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCNTonghop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChonKH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKhachhangImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNhanvienImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSanphamImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTonkhoImport As System.Windows.Forms.ToolStripMenuItem
End Class
