Public Class SanphamTests
    Public Shared Sub SeedProducts()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, NhanSP, DVT, Gia) VALUES ('SP01', 'Nước suối 500ml', 'Aqua', 'Chai', 5000), ('SP02', 'Nước ngọt 330ml', 'Cola', 'Lon', 8000)")
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP01', 12, 10, 2, 0), ('SP02', 0, 0, 0, 0)")
    End Sub

    <Fact>
    Public Sub ListsProductsAndExportsThem()
        SeedProducts()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "caldavio-sp")
        IO.Directory.CreateDirectory(folder)
        IO.File.Delete(IO.Path.Combine(folder, "DanhsachSanpham.xls"))
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Sản phẩm"), frmSanpham)
                   Assert.Equal("2 sản phẩm", frm.lblTS.Text)
                   frm.FoldertoSave.SelectedPath = folder
                   Dim shown = UI.Messages(Sub() frm.btnExportXLS.PerformClick())
                   Assert.Equal("Đã kết chuyển ra Excel, tên tập tin: DanhsachSanpham.xls", shown.Last())
               End Sub)
        Using fs = IO.File.OpenRead(IO.Path.Combine(folder, "DanhsachSanpham.xls"))
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            Assert.Equal(2, sheet.LastRowNum)
            Assert.Equal("Tên SP", sheet.GetRow(0).GetCell(3).StringCellValue)
            Assert.Equal("Nước suối 500ml", sheet.GetRow(1).GetCell(3).StringCellValue)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWithNoProductsSaysSo()
        Db.Fresh()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Sản phẩm"), frmSanpham)
                   Assert.Equal({"Không có dữ liệu kết chuyển Excel"}, UI.Messages(Sub() frm.btnExportXLS.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub PickerSetsChosenProduct()
        SeedProducts()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmChonSanpham)(Sub() UI.Open("Chọn sản phẩm"),
                       Sub(f)
                           Assert.Equal(1, f.Griddata.RowCount)
                           f.btnSelect.PerformClick()
                       End Sub)
                   Assert.Equal("SP01|Nước suối 500ml|Chai|5000", frmChonSanpham.MaSP & "|" & frmChonSanpham.TenSP & "|" & frmChonSanpham.DVT & "|" & frmChonSanpham.Dongia)
                   Assert.Equal({"SP01 - Nước suối 500ml (Chai, 5,000)"}, shown)
               End Sub)
    End Sub
End Class
