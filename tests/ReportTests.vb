''' <summary>
''' Opens each report window on one shared seed and checks its row counts, computed figures, row or
''' cell colours, export to a sheet and refusal of a start date after the end date. The tests
''' compare the LastRowNum of the sheet that Export.Run returns. RefusesStartAfterEnd is called last
''' in each test, since it leaves the start date after the end date.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' The slips of XuatkhoTests.Seed, a receipt, a promotion on XK01's line, a customer who bought
    ''' nothing and the salesperson's customer links.
    ''' </summary>
    Private Shared Sub Seed()
        XuatkhoTests.Seed()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Diachi) VALUES ('KH000003', 'Quán Chi', '7 Hai Bà Trưng')")
        Db.Exec("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES ('KH000001', 'SM-0001'), ('KH000002', 'SM-0001'), ('KH000003', 'SM-0001')")
        Db.Exec("INSERT INTO Nhapkho (Ngay, SoHD, MaSP, SLHB, SLKM, Gia, GTNhap, TienHD) VALUES (CURDATE(), 'HD1', 'SP01', 5, 0, 5000, 25000, 27500)")
        Db.Exec("INSERT INTO CTKM (Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt) VALUES ('KM01', 'Tặng nước', 'KM', 10, '2026-01-01', '2030-12-31')")
        ' Tags XK01's line with KM01 so the promotion report has a line to read.
        Db.Exec("UPDATE XuatkhoCT SET Mact = 'KM01' WHERE MaXK = 'XK01'")
    End Sub

    ''' <summary>
    ''' Sets the start date one day after the end date and expects the refresh to be refused with
    ''' exactly one message.
    ''' </summary>
    Private Shared Sub RefusesStartAfterEnd(ByVal tuNgay As DateTimePicker, ByVal denNgay As DateTimePicker, ByVal refresh As Button)
        tuNgay.Value = denNgay.Value.AddDays(1)
        Assert.Equal({"Từ ngày > Đến ngày, vui lòng chọn lại từ ngày"}, UI.Messages(Sub() refresh.PerformClick()))
    End Sub

    <Fact>
    Public Sub TonghopListsPostedSlipLines()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Tổng hợp"), frmDraft)
                   Assert.Equal(New Date(Today.Year, Today.Month, 1), frm.txtTuNgay.Value.Date)
                   ' Two slip lines fall inside the default range.
                   Assert.Equal("2", frm.lblTS.Text)
                   ' LastRowNum is zero-based, so 2 means a header and the two lines.
                   Assert.Equal(2, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "DulieuXuatkhoChitiet.xls").LastRowNum)
                   RefusesStartAfterEnd(frm.txtTuNgay, frm.txtDenNgay, frm.btnRefresh)
               End Sub)
    End Sub

    <Fact>
    Public Sub KhongmuaListsCustomersWithoutPostedSlips()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("KH không mua"), frmKhongmua)
                   ' Only KH000003, added by this seed, has no posted slip.
                   Assert.Equal(1, frm.GridData.RowCount)
                   Assert.Equal("KH000003", frm.GridData.GetRow(0).Cells("Makh").Value)
                   Assert.Equal(1, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "KHkhongmua.xls").LastRowNum)
                   RefusesStartAfterEnd(frm.txtTuNgay, frm.txtDenNgay, frm.btnRefresh)
               End Sub)
    End Sub

    <Fact>
    Public Sub TonkhoListsStockAndMarksNegativeClosingStock()
        Seed()
        ' Gives SP02 a negative closing stock.
        Db.Exec("UPDATE Tonkho SET TonCK = -3, TonHB = -3 WHERE MaSP = 'SP02'")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Tồn kho"), frmTonkho)
                   Assert.Equal("2", frm.lblTS.Text)
                   Dim colours = Export.RowColours(frm.GridView1)
                   Assert.Equal(Drawing.Color.Empty, colours(0))
                   ' The row with a negative TonCK is coloured MediumVioletRed, and the other row
                   ' is left uncoloured.
                   Assert.Equal(Drawing.Color.MediumVioletRed, colours(1))
                   ' The sheet holds one more row than the header plus the two product rows.
                   Assert.Equal(2, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "BCTonkho.xls").LastRowNum - 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub XuatNhapComputesOpeningMovementsAndClosing()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Xuất nhập tồn"), frmXuatNhap)
                   Dim v = frm.GridView1
                   Dim row = Enumerable.Range(0, v.RowCount).First(Function(i) CStr(v.GetRowCellValue(i, "MaSP")) = "SP01")
                   Dim figures = String.Join(" ", {"TonDKHB", "TonDKKM", "NhapHB", "XuatHB", "XuatKM", "TonCKHB", "TonCKKM", "TonCK"}.Select(Function(f) CDbl(v.GetRowCellValue(row, f)).ToString()))
                   ' TonCKHB 8 = TonDKHB 6 + NhapHB 5 - XuatHB 3. TonCKKM 2 = TonDKKM 3 - XuatKM
                   ' 1. TonCK 10 = 8 + 2. NhapHB 5 is the HD1 receipt from Seed.
                   Assert.Equal("6 3 5 3 1 8 2 10", figures)
                   Assert.Equal(2, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "BCXuatNhapTon.xls").LastRowNum - 1)
                   RefusesStartAfterEnd(frm.txtTuNgay, frm.txtDenNgay, frm.btnRefresh)
               End Sub)
    End Sub

    <Fact>
    Public Sub XuatNhapMarksNegativeClosingStock()
        Seed()
        Db.Exec("UPDATE Tonkho SET TonHB = -4, TonCK = -4 WHERE MaSP = 'SP02'")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Xuất nhập tồn"), frmXuatNhap)
                   Dim colours = Export.RowColours(frm.GridView1)
                   ' Row order is not fixed, so SP02 is found by its code and 1 - row is the other
                   ' of the two rows.
                   Dim row = Enumerable.Range(0, frm.GridView1.RowCount).First(Function(i) CStr(frm.GridView1.GetRowCellValue(i, "MaSP")) = "SP02")
                   Assert.Equal(Drawing.Color.MediumVioletRed, colours(row))
                   Assert.Equal(Drawing.Color.Empty, colours(1 - row))
               End Sub)
    End Sub

    <Fact>
    Public Sub TonkhoSVReadsHeadOfficeStockOrSaysNoConnection()
        Seed()
        ' Sets SP02's stock to zero so its TonCK cell is marked.
        Db.Exec("UPDATE Tonkho SET TonCK = 0, TonHB = 0 WHERE MaSP = 'SP02'")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Tồn kho server"), frmTonkhoSV)
                   Assert.Equal("2", frm.lblTS.Text)
                   Assert.Equal(10.0, CDbl(frm.GridView1.GetRowCellValue(0, "TonCK")))
                   Assert.Equal(0.0, CDbl(frm.GridView1.GetRowCellValue(1, "TonCK")))
                   Assert.Equal(Drawing.Color.Empty, Export.CellColour(frm.GridView1, 0, "TonCK"))
                   ' A zero TonCK cell is coloured red, and a positive one is left uncoloured.
                   Assert.Equal(Drawing.Color.Red, Export.CellColour(frm.GridView1, 1, "TonCK"))
                   Assert.Equal(2, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "BCTonkhoSV.xls").LastRowNum - 1)
                   ' After Hethong row 4 is changed, the next refresh fails to reach the server
                   ' and shows one message.
                   Db.Exec("UPDATE Hethong SET Giatri = 'NPP999' WHERE ID = 4")
                   Assert.Equal({"Không kết nối máy chủ"}, UI.Messages(Sub() frm.btnRefresh.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub BaophuPivotsPerSalespersonAndOpensExport()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Báo phủ"), frmBaophu)
                   Dim sheet = Export.Run(frm.FoldertoSave, frm.btnExportXLS, "BaophuNV.xls")
                   ' Reads row 1 of the sheet cell by cell; missing cells give Nothing.
                   Dim cells = Enumerable.Range(0, sheet.GetRow(1).LastCellNum).Select(Function(c) sheet.GetRow(1).GetCell(c)?.ToString()).ToList()
                   Assert.Contains("SM-0001", cells)
                   ' The amount appears with a thousands separator.
                   Assert.Contains("55,000", cells)
                   RefusesStartAfterEnd(frm.txtTuNgay, frm.txtDenNgay, frm.btnRefresh)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoanhsoCTKMMarksAchievedAgainstPlannedAndOpensSlip()
        Seed()
        ' A second slip under KM01 adds a line for SP02 worth 800000.
        Db.Exec("INSERT INTO Xuatkho (MaXK, Ngay, MaKH, MaNV, TrT) VALUES ('XK04', CURDATE(), 'KH000002', 'SM-0001', 'Y')")
        Db.Exec("INSERT INTO XuatkhoCT (MaXK, MaSP, Gia, SLHB, SLKM, SLTU, Chietkhau, Thanhtien, Mact) VALUES ('XK04', 'SP02', 8000, 100, 0, 0, 0, 800000, 'KM01')")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Doanh số CTKM"), frmDoanhsoCTKM)
                   Dim v = frm.GridView2
                   Assert.Equal(2, v.RowCount)
                   Dim colours = Export.RowColours(v)
                   For i = 0 To 1
                       ' XK01's row is coloured LightSkyBlue and the other row, XK04, is coloured
                       ' red.
                       Dim expected = If(CStr(v.GetRowCellValue(i, "MaXK")) = "XK01", Drawing.Color.LightSkyBlue, Drawing.Color.Red)
                       Assert.Equal(expected, colours(i))
                   Next
                   Assert.Equal(2, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "Doanhso_CTKM.xls").LastRowNum - 1)
                   ' btnOpen copies the first row's MaXK into the shared field
                   ' frmDSXuatkhoEdit.idDSMaXK.
                   frm.btnOpen.PerformClick()
                   Assert.Equal(CStr(v.GetRowCellValue(0, "MaXK")), frmDSXuatkhoEdit.idDSMaXK)
                   ' A double-click on the grid closes the report and leaves frmDSXuatkhoEdit as
                   ' the active child window.
                   Input.DoubleClick(frm.GridControl)
                   Assert.True(frm.IsDisposed)
                   Assert.IsType(Of frmDSXuatkhoEdit)(UI.Main().ActiveMdiChild)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoanhsoCTKMDoubleClickOnARowOpensSlipAndClosesCleanly()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Doanh số CTKM"), frmDoanhsoCTKM)
                   ' The double-click goes to row 0 of the inner DataGridView.
                   Input.DoubleClickRow(CType(frm.GridControl.Controls(0), DataGridView), 0)
                   Assert.True(frm.IsDisposed)
                   ' The report is disposed, and the slip window for XK01 is the only child window
                   ' left open.
                   Assert.Single(UI.Main().MdiChildren)
                   Assert.Equal("Phiếu xuất kho XK01", UI.Main().ActiveMdiChild.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CongnoTonghopFiltersByCustomerAndOpensDetail()
        Seed()
        ' KH000001 gets a debt of 20000 ten days back and a payment of 10000 today.
        Db.Exec("INSERT INTO Congno (Ngay, MaKH, MaXK, Phatsinh, Thanhtoan) VALUES (CURDATE() - INTERVAL 10 DAY, 'KH000001', 'XK00', 20000, 0), (CURDATE(), 'KH000001', NULL, 0, 10000)")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Công nợ tổng hợp"), frmCNTonghop)
                   ' The range defaults to the last three days.
                   Assert.Equal(Today.AddDays(-3), frm.txtTuNgay.Value.Date)
                   Assert.Equal(2, frm.GridData.RowCount)
                   ' Clicking the name box opens the customer picker, and selecting takes its
                   ' first customer, Cửa hàng An.
                   UI.Dialog(Of frmChonKhachhang)(Sub() Input.Click(frm.txtTenKH), Sub(f) f.btnSelect.PerformClick())
                   Assert.Equal("Cửa hàng An", frm.txtTenKH.Text)
                   frm.btnRefresh.PerformClick()
                   Assert.Equal(1, frm.GridData.RowCount)
                   ' Nocuoiky 25000 = Nodauky 20000 + Phatsinh 15000 - Thanhtoan 10000. The 20000
                   ' falls before the three-day range, so it counts as opening debt.
                   Assert.Equal("20000 15000 10000 25000", String.Join(" ", {"Nodauky", "Phatsinh", "Thanhtoan", "Nocuoiky"}.Select(Function(c) CDbl(frm.GridData.GetRow(0).Cells(c).Value).ToString())))
                   Assert.Equal(1, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "TonghopCongNo.xls").LastRowNum)
                   UI.Dialog(Of frmCNTonghopEdit)(Sub() frm.btnOpen.PerformClick(),
                       Sub(f)
                           Assert.Equal(2, f.GridData.RowCount)
                           ' Widening the detail range to thirty days brings in the older 20000
                           ' row.
                           f.txtTuNgay.Value = Today.AddDays(-30)
                           f.btnRefresh.PerformClick()
                           Assert.Equal(3, f.GridData.RowCount)
                           Assert.Equal(3, Export.Run(f.FoldertoSave, f.btnExportXLS, "ChitietCongNo.xls").LastRowNum)
                       End Sub)
                   ' Clearing the customer filter brings back both customers.
                   frm.btnClear.PerformClick()
                   Assert.Equal(2, frm.GridData.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReceivablesCustomerPickIsShown()
        Seed()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmChonKH)(Sub() UI.Open("Chọn khách hàng công nợ"),
                       Sub(f)
                           Assert.Equal(2, f.GridData.RowCount)
                           Input.SelectRow(f.GridData, 1)
                           f.btnSelect.PerformClick()
                       End Sub)
                   ' The picked customer is reported in a message that joins the code and the
                   ' name.
                   Assert.Equal({"KH000002 - Tạp hóa Bình"}, shown)
               End Sub)
    End Sub
End Class
