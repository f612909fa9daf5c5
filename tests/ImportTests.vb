''' <summary>
''' Runs the spreadsheet import screens end to end: customers, salespeople, products and stock, plus
''' the Excel-to-XML converter. Each test writes a workbook with Sheets.Write and lets the form pick
''' it through Sheets.Choose. It then clicks the form's buttons inside UI.Run and compares the
''' message texts shown with the expected ones. The database is reset first by Db.Fresh or
''' XuatkhoTests.Seed and read back afterwards with Db.Scalar. The private Import helpers hold the
''' shared open, load and import sequence, and ImportKhachhang also passes the answer to give to a
''' question box.
''' </summary>
Public Class ImportTests
    ''' <summary>
    ''' Header row of the customer sheet; KhachhangRow fills the same fourteen columns in this
    ''' order.
    ''' </summary>
    Private Shared ReadOnly KhachhangHeader As String() = {"Makh*", "Tenkh*", "Diachi", "Phuong", "Quan", "Thanhpho", "Phone", "LoaiKH", "Email", "Masothue", "CMND", "NgaySinhKH", "MANV", "TENNV"}

    Private Shared Function KhachhangRow(ByVal makh As String, ByVal tenkh As String, ByVal manv As String) As Object()
        ' The tests expect the LoaiKH value "Le" to end up in the Fax column, and the text
        ' 01/02/1990 to be stored as 1990-02-01 (day first). The TENNV name at the end is what a
        ' newly created salesperson gets.
        Return {makh, tenkh, "12 Trần Phú", "P1", "Ba Đình", "Hà Nội", "0909", "Le", Nothing, Nothing, Nothing, "01/02/1990", manv, "Trần Văn Bình"}
    End Function

    Private Shared Function ImportKhachhang(ByVal file As String, ByVal answer As DialogResult) As List(Of String)
        Dim shown As List(Of String) = Nothing
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Import khách hàng"), frmKhachhangImport)
                   Sheets.Choose(frm.OpenFile, frm.btnChon, file)
                   frm.btnOpen.PerformClick()
                   ' answer is the result given to any message box that asks; the returned list
                   ' holds every message text shown during the import.
                   shown = UI.Messages(Sub() frm.btnImport.PerformClick(), answer)
               End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub KhachhangReadsSheetAndInsertsWithLinksAndNewSalespeople()
        Db.Fresh()
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình')")
        ' The middle row, New Object(13) {}, is fourteen blanks and is expected to be skipped,
        ' leaving two customers in the grid.
        Dim file = Sheets.Write("Khachhang", KhachhangHeader, KhachhangRow("KH000001", "Cửa hàng An", "SM-0001"),
                                New Object(13) {}, KhachhangRow("KH000002", "Tạp hóa Bình", "SM-0009"))
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Import khách hàng"), frmKhachhangImport)
                   Sheets.Choose(frm.OpenFile, frm.btnChon, file)
                   Assert.Equal(file, frm.txtThumuc.Text)
                   frm.btnOpen.PerformClick()
                   Assert.Equal(2, frm.GridData.RowCount)
                   Assert.Equal("Cửa hàng An", frm.GridData.GetRow(0).Cells("Tenkh").Value)
                   Assert.Equal({"Đã cập nhập thành công"}, UI.Messages(Sub() frm.btnImport.PerformClick()))
               End Sub)
        Assert.Equal("KH000001 Cửa hàng An Le 1990-02-01,KH000002 Tạp hóa Bình Le 1990-02-01", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', Makh, Tenkh, Fax, NgaySinh) ORDER BY Makh) FROM Khachhang"))
        ' KhachhangNV links each customer to the MANV from its row, even SM-0009, which was not in
        ' Nhanvien.
        Assert.Equal("KH000001 SM-0001,KH000002 SM-0009", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaKH, MaNV) ORDER BY MaKH) FROM KhachhangNV"))
        ' The missing salesperson SM-0009 is added, with the sheet's TENNV as its name.
        Assert.Equal("Trần Văn Bình", Db.Scalar("SELECT Hoten FROM Nhanvien WHERE Manv = 'SM-0009'"))
    End Sub

    <Fact>
    Public Sub KhachhangBadRowStopsTheImport()
        Db.Fresh()
        Dim file = Sheets.Write("Khachhang", KhachhangHeader, KhachhangRow("KH000001", "Cửa hàng An", "SM-0001"), KhachhangRow("KH000002", "Tạp hóa Bình", "NV01"))
        ' The second row's salesperson code NV01 is refused. The valid first row is not kept
        ' either, so Khachhang stays empty.
        Assert.Equal({"Mã Nhân viên không đúng "}, ImportKhachhang(file, DialogResult.OK))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Khachhang")))
    End Sub

    <Fact>
    Public Sub KhachhangReimportYesDeactivatesAllThenUpdatesOrInserts()
        Db.Fresh()
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình'), ('SM-0002', 'Lê Chi')")
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Active) VALUES ('KH000001', 'Tên cũ', 1), ('KH000005', 'Đã nghỉ', 1)")
        Db.Exec("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES ('KH000001', 'SM-0002')")
        Dim file = Sheets.Write("Khachhang", KhachhangHeader, KhachhangRow("KH000001", "Cửa hàng An", "SM-0001"), KhachhangRow("KH000002", "Tạp hóa Bình", "SM-0001"))
        ' Because customers already exist, the import asks first. Answering Yes sets every
        ' customer inactive, then updates KH000001 and inserts KH000002, both active, while
        ' KH000005, absent from the sheet, stays at Active 0. KH000001's link to SM-0002 is
        ' replaced rather than added to.
        Assert.Equal({"Đã có khách hàng rồi, bán có muốn Import ", "Đã cập nhập thành công"}, ImportKhachhang(file, DialogResult.Yes))
        Assert.Equal("KH000001 Cửa hàng An 1,KH000002 Tạp hóa Bình 1,KH000005 Đã nghỉ 0", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', Makh, Tenkh, Active) ORDER BY Makh) FROM Khachhang"))
        Assert.Equal("KH000001 SM-0001,KH000002 SM-0001", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaKH, MaNV) ORDER BY MaKH) FROM KhachhangNV"))
    End Sub

    <Fact>
    Public Sub KhachhangReimportNoChangesNoCustomer()
        Db.Fresh()
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình')")
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Active) VALUES ('KH000001', 'Tên cũ', 1)")
        Dim file = Sheets.Write("Khachhang", KhachhangHeader, KhachhangRow("KH000001", "Cửa hàng An", "SM-0001"), KhachhangRow("KH000002", "Tạp hóa Bình", "SM-0002"))
        ' Answering No leaves Khachhang, KhachhangNV and Nhanvien as they were, even though the
        ' sheet names the new salesperson SM-0002.
        Assert.Equal({"Đã có khách hàng rồi, bán có muốn Import "}, ImportKhachhang(file, DialogResult.No))
        Assert.Equal("KH000001 Tên cũ 1", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', Makh, Tenkh, Active)) FROM Khachhang"))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM KhachhangNV")))
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Nhanvien")))
    End Sub

    <Fact>
    Public Sub KhachhangEmptyWardBecomesASpace()
        Db.Fresh()
        Dim row = KhachhangRow("KH000001", "Cửa hàng An", "SM-0001")
        ' Index 3 is the Phuong column; with it blank, the assertion below expects a single space
        ' to be stored, not an empty string.
        row(3) = Nothing
        Assert.Equal({"Đã cập nhập thành công"}, ImportKhachhang(Sheets.Write("Khachhang", KhachhangHeader, row), DialogResult.OK))
        Assert.Equal("| |", Db.Scalar("SELECT CONCAT('|', Phuong, '|') FROM Khachhang WHERE Makh = 'KH000001'"))
    End Sub

    Private Shared ReadOnly NhanvienHeader As String() = {"Manv", "Hoten", "Ngaysinh", "Ngayvao", "Diachi", "Phuong", "Quan", "Thanhpho", "Phone", "Email"}

    Private Shared Function ImportNhanvien(ByVal file As String) As List(Of String)
        Dim shown As List(Of String) = Nothing
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Import nhân viên"), frmNhanvienImport)
                   Sheets.Choose(frm.OpenFile, frm.btnChon, file)
                   frm.btnOpen.PerformClick()
                   shown = UI.Messages(Sub() frm.btnImport.PerformClick())
               End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub NhanvienInsertsSheetOnlyIntoAnEmptyList()
        Db.Fresh()
        Dim file = Sheets.Write("Nhanvien", NhanvienHeader, New Object() {"SM-0001", "Trần Bình", #5/1/1990#, #1/2/2020#, "1 Lê Lợi", Nothing, "Quận 1", "TP Hồ Chí Minh", "0909", Nothing})
        Assert.Equal({"Đã cập nhập thành công"}, ImportNhanvien(file))
        Assert.Equal("Trần Bình 1990-05-01 2020-01-02 TP Hồ Chí Minh", Db.Scalar("SELECT CONCAT_WS(' ', Hoten, Ngaysinh, Ngayvao, Thanhpho) FROM Nhanvien WHERE Manv = 'SM-0001'"))
        ' Importing the same file again is refused once Nhanvien has rows, so the list is only
        ' filled while it is empty.
        Assert.Equal({"Đã tồn tại danh sách nhân viên"}, ImportNhanvien(file))
    End Sub

    <Fact>
    Public Sub NhanvienRowWithoutDateStopsTheImport()
        Db.Fresh()
        ' A missing Ngaysinh stops the whole import with one message, and no row is written.
        Dim file = Sheets.Write("Nhanvien", NhanvienHeader, New Object() {"SM-0001", "Trần Bình", Nothing, #1/2/2020#, "1 Lê Lợi", Nothing, "Quận 1", "TP Hồ Chí Minh", "0909", Nothing})
        Assert.Equal({"Ngày sinh không đúng"}, ImportNhanvien(file))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Nhanvien")))
    End Sub

    Private Shared Function ImportSanpham(ByVal file As String) As List(Of String)
        Dim shown As List(Of String) = Nothing
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Import sản phẩm"), frmSanphamImport)
                   Sheets.Choose(frm.OpenFile, frm.btnChon, file)
                   frm.btnOpen.PerformClick()
                   shown = UI.Messages(Sub() frm.btnImport.PerformClick())
               End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub SanphamInsertsProductsWithStockRowsOnlyIntoAnEmptyList()
        Db.Fresh()
        Dim file = Sheets.Write("Sanpham", {"Masp", "Tensp", "Nhansp", "DVT", "Gia", "Dungtich"},
                                New Object() {"SP01", "Nước suối", "Aqua", "Chai", 5000, "500ml"}, New Object() {"SP02", "Nước ngọt", "Cola", "Lon", 8000, "330ml"})
        Assert.Equal({"Đã cập nhập thành công"}, ImportSanpham(file))
        Assert.Equal("SP01 Nước suối 5000,SP02 Nước ngọt 8000", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, TenSP, Gia) ORDER BY MaSP) FROM Sanpham"))
        ' Each imported product also gets a Tonkho row whose TonCK starts at 0.
        Assert.Equal(2L, CLng(Db.Scalar("SELECT COUNT(*) FROM Tonkho WHERE TonCK = 0")))
        Assert.Equal({"Đã tồn tại danh sách sản phẩm"}, ImportSanpham(file))
    End Sub

    Private Shared ReadOnly TonkhoHeader As String() = {"Masp", "TonCK", "TonHB", "TonKM", "TonTU"}

    Private Shared Function ImportTonkho(ByVal file As String) As List(Of String)
        Dim shown As List(Of String) = Nothing
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Cập nhật tồn kho"), frmTonkhoImport)
                   Sheets.Choose(frm.OpenFile, frm.btnChon, file)
                   ' Unlike the other helpers, this one does not click btnOpen before importing.
                   ' The stock date is set to yesterday, which the Nhapkho count in the stock test
                   ' depends on.
                   frm.txtNgay.Value = Today.AddDays(-1)
                   shown = UI.Messages(Sub() frm.btnImport.PerformClick())
               End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub TonkhoSetsStockAfterResetAndClearsEarlierMovements()
        XuatkhoTests.Seed()
        ' One receipt is dated three days back, before the stock date, and one is dated today,
        ' after it.
        Db.Exec("INSERT INTO Nhapkho (Ngay, MaSP, SLHB) VALUES (CURDATE() - INTERVAL 3 DAY, 'SP01', 5), (CURDATE(), 'SP01', 2)")
        Dim file = Sheets.Write("Tonkho", TonkhoHeader, New Object() {"SP01", 30, 25, 5, 0})
        Assert.Equal({"Đã cập nhập thành công"}, ImportTonkho(file))
        ' SP01 takes the sheet's figures, and SP02, absent from the sheet, is left at zero. Only
        ' the receipt dated today remains in Nhapkho.
        Assert.Equal("SP01 30 25 5 0,SP02 0 0 0 0", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, TonCK, TonHB, TonKM, TonTU) ORDER BY MaSP) FROM Tonkho"))
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Nhapkho")))
        Assert.Equal(3L, CLng(Db.Scalar("SELECT COUNT(*) FROM Xuatkho")))
    End Sub

    <Fact>
    Public Sub TonkhoBadRowStopsTheImport()
        XuatkhoTests.Seed()
        ' First a row with no product code, then one with a negative sale quantity (TonHB -5);
        ' each is refused with its own message.
        Dim file = Sheets.Write("Tonkho", TonkhoHeader, New Object() {Nothing, 30, 25, 5, 0})
        Assert.Equal({"Mã sản phẩm không đúng"}, ImportTonkho(file))
        file = Sheets.Write("Tonkho", TonkhoHeader, New Object() {"SP01", 30, -5, 35, 0})
        Assert.Equal({"Số lượng tồn kho hàng bán không đúng"}, ImportTonkho(file))
        ' No Tonkho row has a nonzero TonCK, so neither refused file changed the stock.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Tonkho WHERE TonCK <> 0")))
    End Sub

    <Fact>
    Public Sub XMLtestWritesOneProductPerRow()
        Db.Fresh()
        Dim file = Sheets.Write("Sheet1", {"MaSP", "TenSP"}, New Object() {"SP01", "Nước suối"}, New Object() {"SP02", "Nước ngọt"})
        ' The converter is expected to write Product.xml into the current directory. So the test
        ' moves to a temp folder, deletes any earlier output, and restores the directory in
        ' Finally even if the form throws.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "caldavio-xml")
        IO.Directory.CreateDirectory(folder)
        IO.File.Delete(IO.Path.Combine(folder, "Product.xml"))
        Dim before = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            UI.Run(Sub()
                       Dim frm = CType(UI.Open("Excel → XML"), frmXMLtest)
                       ' This form picks its file with btnOpen, not btnChon, and converts without
                       ' a separate load step.
                       Sheets.Choose(frm.OpenFile, frm.btnOpen, file)
                       frm.btnConvert.PerformClick()
                   End Sub)
        Finally
            Environment.CurrentDirectory = before
        End Try
        Dim products = XDocument.Load(IO.Path.Combine(folder, "Product.xml")).Root.Elements("Product").ToList()
        Assert.Equal(2, products.Count)
        ' Products keep sheet order, so the second element is SP02.
        Assert.Equal("Nước ngọt", products(1).Element("TenSP").Value)
    End Sub
End Class
