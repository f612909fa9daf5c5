''' <summary>
''' Drives the product screens from the main menu on the UI thread: the list with its count label
''' and Excel export, the export with no data, and the product picker dialog. Each test that needs
''' rows calls SeedProducts first, which writes two products and a stock row for each.
''' </summary>
Public Class SanphamTests
    Public Shared Sub SeedProducts()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, NhanSP, DVT, Gia) VALUES ('SP01', 'Nước suối 500ml', 'Aqua', 'Chai', 5000), ('SP02', 'Nước ngọt 330ml', 'Cola', 'Lon', 8000)")
        ' SP01 has stock while SP02 has zero in every stock column. PickerSetsChosenProduct
        ' expects the picker to list one row from this seed.
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP01', 12, 10, 2, 0), ('SP02', 0, 0, 0, 0)")
    End Sub

    <Fact>
    Public Sub ListsProductsAndExportsThem()
        SeedProducts()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Sản phẩm"), frmSanpham)
                   Assert.Equal("2 sản phẩm", frm.lblTS.Text)
                   Dim shown As New List(Of String)
                   Dim sheet = Export.Run(frm.FoldertoSave, frm.btnExportXLS, "DanhsachSanpham.xls", shown)
                   Assert.Equal("Đã kết chuyển ra Excel, tên tập tin: DanhsachSanpham.xls", shown.Last())
                   ' LastRowNum is zero-based, so 2 means a header row plus the two seeded
                   ' products.
                   Assert.Equal(2, sheet.LastRowNum)
                   Assert.Equal("Tên SP", sheet.GetRow(0).GetCell(3).StringCellValue)
                   Assert.Equal("Nước suối 500ml", sheet.GetRow(1).GetCell(3).StringCellValue)
               End Sub)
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
                           Input.Key(f.Grid1.Controls.OfType(Of DataGridView).First(), Keys.Enter)
                       End Sub)
                   ' The picker leaves its choice in shared members, which are read after the
                   ' dialog has closed. It also reports the choice in one message box, with the
                   ' price grouped as 5,000.
                   Assert.Equal("SP01|Nước suối 500ml|Chai|5000", frmChonSanpham.MaSP & "|" & frmChonSanpham.TenSP & "|" & frmChonSanpham.DVT & "|" & frmChonSanpham.Dongia)
                   Assert.Equal({"SP01 - Nước suối 500ml (Chai, 5,000)"}, shown)
               End Sub)
    End Sub
End Class
