''' <summary>
''' Checks the goods-receipt list window: its default date range, row count and totals, the
''' date-range check and the export.
''' </summary>
Public Class NhapkhoTests
    <Fact>
    Public Sub ListsCycleReceiptsWithTotalsAndExports()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, DVT, Gia) VALUES ('SP01', 'Nước suối', 'Chai', 5000)")
        Db.Exec("INSERT INTO Nhapkho (Ngay, SoHD, MaSP, SLHB, SLKM, Gia, GTNhap, TienHD) VALUES (CURDATE(), 'HD1', 'SP01', 20, 0, 5000, 100000, 110000), (CURDATE(), 'HD2', 'SP01', 10, 0, 5000, 50000, 55000), ('2020-01-05', 'HD0', 'SP01', 1, 0, 5000, 5000, 5500)")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách nhập kho"), frmDSNhapkho)
                   ' The range starts on the first day of this month, so only HD1 and HD2 are
                   ' counted.
                   Assert.Equal(New Date(Today.Year, Today.Month, 1), frm.txtTuNgay.Value.Date)
                   Assert.Equal("2", frm.lblTS.Text)
                   ' 150000 = 100000 + 50000 from GTNhap, and 165000 = 110000 + 55000 from TienHD.
                   Assert.Equal(150000D, CDec(frm.txtTongTonkho.Value))
                   Assert.Equal(165000D, CDec(frm.txtinvoi.Value))
                   frm.txtTuNgay.Value = #1/1/2020#
                   frm.btnRefresh.PerformClick()
                   ' Moving the start date back to 2020 brings in HD0.
                   Assert.Equal("3", frm.lblTS.Text)
                   frm.txtTuNgay.Value = frm.txtDenNgay.Value.AddDays(1)
                   Assert.Equal({"Từ ngày > Đến ngày, vui lòng chọn lại từ ngày"}, UI.Messages(Sub() frm.btnRefresh.PerformClick()))
                   ' The refused refresh left the three rows in place. LastRowNum is zero-based,
                   ' so 3 means the header plus those three rows.
                   Assert.Equal(3, Export.Run(frm.FoldertoSave, frm.btnExportXLS, "DulieuNhapkho.xls").LastRowNum)
               End Sub)
    End Sub
End Class
