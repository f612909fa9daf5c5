''' <summary>
''' Drives the promotion-programme screens inside UI.Run against a freshly reloaded test database
''' and checks the rows they leave in CTKM. Each test calls Db.Fresh first and seeds any rows it
''' needs with Db.Exec before the list form opens, so that the form loads them. The add, edit and
''' detail forms are driven inside UI.Dialog. Where a test keeps the list it returns, that list is
''' compared with the message texts the saves produced. Results are read back with Db.Scalar, and
''' CONCAT_WS joins several columns so that one string comparison checks them all.
''' </summary>
Public Class CTKMTests
    <Fact>
    Public Sub AddAndEditSavePromotion()
        Db.Fresh()
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Chương trình KM"), frmCTKM)
                   Dim shown = UI.Dialog(Of frmCTKMEdit)(Sub() list.btnAdd.PerformClick(),
                       Sub(f)
                           f.txtMact.Text = "KM01"
                           f.txtTenct.Text = "Giảm giá cuối năm"
                           f.txtLoaict.Value = "CK"
                           f.txtTyleCK.Value = 5
                           f.txtNgaybd.Value = #12/1/2026#
                           f.txtNgaykt.Value = #12/31/2026#
                           f.btnSave.PerformClick()
                       End Sub)
                   ' An empty list means the save raised no message. The row read back next gives
                   ' its dates in ISO order (2026-12-01), whatever the #M/d/yyyy# literals above
                   ' look like.
                   Assert.Empty(shown)
                   Assert.Equal("Giảm giá cuối năm|CK|5|2026-12-01|2026-12-31", Db.Scalar("SELECT CONCAT_WS('|', Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt) FROM CTKM WHERE Mact = 'KM01'"))
                   ' The list grid is expected to reload after the save, so the new programme
                   ' appears as its only row.
                   Assert.Equal(1, list.GridData.RowCount)
                   UI.Dialog(Of frmCTKMEdit)(Sub() list.btnEdit.PerformClick(),
                       Sub(f)
                           ' When editing, the code is locked, so only the other fields of KM01
                           ' can change; the new type and end date are read back below.
                           Assert.False(f.txtMact.Enabled)
                           Assert.Equal("CK", f.txtLoaict.Value)
                           f.txtLoaict.Value = "KM"
                           f.txtNgaykt.Value = #1/15/2027#
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal("KM|2027-01-15", Db.Scalar("SELECT CONCAT_WS('|', LoaiCT, Ngaykt) FROM CTKM WHERE Mact = 'KM01'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesDuplicateCodeMissingTypeAndEndNotAfterStart()
        Db.Fresh()
        Db.Exec("INSERT INTO CTKM (Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt) VALUES ('KM01', 'Cũ', 'CK', 3, '2026-01-01', '2026-01-31')")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Chương trình KM"), frmCTKM)
                   Dim shown = UI.Dialog(Of frmCTKMEdit)(Sub() list.btnAdd.PerformClick(),
                       Sub(f)
                           f.txtMact.Text = "KM01"
                           ' The three saves all happen on one form. The first hits the seeded
                           ' KM01, the second passes the code check but has no type, and the third
                           ' has a type but an end date equal to the start. Each save gives one
                           ' message, in that order.
                           f.btnSave.PerformClick()
                           f.txtMact.Text = "KM02"
                           f.btnSave.PerformClick()
                           f.txtLoaict.Value = "KM"
                           f.txtNgaybd.Value = #12/1/2026#
                           f.txtNgaykt.Value = #12/1/2026#
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal({"Không thể thêm mã KM01" & vbCrLf & "Vì đã có mã chương trình KM KM01 trong hệ thống.",
                                 "Vui lòng chọn loại chương trình khuyến mãi.", "Ngày bắt đầu và ngày kết thúc không hợp lệ."}, shown)
                   ' Only the seeded row is left, so none of the three refused saves wrote
                   ' anything.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM CTKM")))
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailShowsPromotionAndReloadsForAnotherCode()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, DVT, Gia) VALUES ('SP01', 'Nước suối', 'Chai', 5000), ('SP02', 'Nước ngọt', 'Lon', 8000), ('SP03', 'Ly thủy tinh', 'Cái', 0)")
        Db.Exec("INSERT INTO CTKM (Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt) VALUES ('KM01', 'Mua nước tặng ly', 'KM', 0, '2026-12-01', '2026-12-31'), ('KM02', 'Giảm nước ngọt', 'CK', 4, '2026-11-01', '2026-11-30')")
        Db.Exec("INSERT INTO CTKMSP (Mact, MaSP, Soluong) VALUES ('KM01', 'SP01', 24), ('KM01', 'SP02', 24), ('KM02', 'SP02', 10)")
        Db.Exec("INSERT INTO CTKMKM (Mact, MaSP, Soluong) VALUES ('KM01', 'SP03', 1)")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Chương trình KM"), frmCTKM)
                   ' Selects the second grid row, which the detail assertions below expect to be
                   ' KM02.
                   Input.SelectRow(list.GridData, 1)
                   UI.Dialog(Of CTKM_AUTO)(Sub() list.btnDetail.PerformClick(),
                       Sub(f)
                           ' KM02 has one bought product (SP02) and no gift rows, hence one row in
                           ' GridView1 and none in GridView2; its CK type is shown as a
                           ' description, not as the code.
                           Assert.Equal("KM02|4|Chiết khấu theo tỷ lệ %", f.txtMact.Text & "|" & CDec(f.txtTyleCK.Value) & "|" & f.txtLoaict.Text)
                           Assert.Equal(1, f.GridView1.RowCount)
                           Assert.Equal(0, f.GridView2.RowCount)
                           ' Setting the code picker reloads the form for KM01: two bought
                           ' products (SP01, SP02) and the gift SP03 from CTKMKM.
                           f.txtCTKM.Value = "KM01"
                           Assert.Equal("KM01|Mua nước tặng ly|Tặng hàng khuyến mãi", f.txtMact.Text & "|" & f.txtTenct.Text & "|" & f.txtLoaict.Text)
                           Assert.Equal(2, f.GridView1.RowCount)
                           Assert.Equal("SP03", f.GridView2.GetRowCellValue(0, "MaSP"))
                       End Sub)
               End Sub)
    End Sub
End Class
