''' <summary>
''' Covers the list of stock-out slips and what deleting a slip does to stock, receivables and the
''' slip rows. Seed writes two customers, one employee, two stocked products and three slips: XK01
''' and XK02 have TrT 'Y', details and a Congno row each, while XK03 has TrT 'N'. Tests reach a slip
''' window from the list by double click or btnOpen, and drive the customer, delete and print
''' dialogs through UI.Dialog. After UI.Run returns, they check the tables with Db.Scalar.
''' DeleteSlip and Printed wrap that path, so a test supplies only the dialog steps or the channel.
''' </summary>
Public Class XuatkhoTests
    Public Shared Sub Seed()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Diachi) VALUES ('KH000001', 'Cửa hàng An', '12 Trần Phú'), ('KH000002', 'Tạp hóa Bình', '5 Lê Lợi')")
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình')")
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, DVT, Gia) VALUES ('SP01', 'Nước suối', 'Chai', 5000), ('SP02', 'Nước ngọt', 'Lon', 8000)")
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP01', 10, 8, 2, 0), ('SP02', 20, 20, 0, 0)")
        Db.Exec("INSERT INTO Xuatkho (MaXK, Ngay, MaKH, MaNV, TrT) VALUES ('XK01', CURDATE(), 'KH000001', 'SM-0001', 'Y'), ('XK02', CURDATE(), 'KH000002', 'SM-0001', 'Y'), ('XK03', CURDATE(), 'KH000001', 'SM-0001', 'N')")
        ' XK01 ships SP01 with SLHB 3, SLKM 1 and SLTU 2. The delete tests expect these quantities
        ' to come back onto the SP01 stock row seeded above.
        Db.Exec("INSERT INTO XuatkhoCT (MaXK, MaSP, Gia, SLHB, SLKM, SLTU, Chietkhau, Thanhtien) VALUES ('XK01', 'SP01', 5000, 3, 1, 2, 0, 15000), ('XK02', 'SP02', 8000, 5, 0, 0, 0, 40000)")
        Db.Exec("INSERT INTO Congno (Ngay, MaKH, MaXK, Phatsinh, Thanhtoan) VALUES (CURDATE(), 'KH000001', 'XK01', 15000, 0), (CURDATE(), 'KH000002', 'XK02', 40000, 0)")
    End Sub

    ''' <summary>
    ''' Joins the MaXK of every grid row, in display order, with commas, so a whole list compares in
    ''' one assertion. An empty grid gives an empty string.
    ''' </summary>
    Private Shared Function Codes(ByVal grid As Janus.Windows.GridEX.GridEX) As String
        Return String.Join(",", Enumerable.Range(0, grid.RowCount).Select(Function(i) CStr(grid.GetRow(i).Cells("MaXK").Value)))
    End Function

    <Fact>
    Public Sub ListsPostedSlipsFilteredByCustomerAndCode()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   ' XK03, the slip with TrT 'N', is not expected in the list.
                   Assert.Equal("XK01,XK02", Codes(frm.GridData))
                   UI.Dialog(Of frmChonKhachhang)(Sub() Input.Click(frm.txtTenKH),
                       Sub(f)
                           ' Row 1 of the picker is expected to be KH000002. Its name then fills
                           ' txtTenKH and limits the refreshed list to XK02.
                           Input.SelectRow(f.GridData, 1)
                           f.btnSelect.PerformClick()
                       End Sub)
                   Assert.Equal("Tạp hóa Bình", frm.txtTenKH.Text)
                   frm.btnRefresh.PerformClick()
                   Assert.Equal("XK02", Codes(frm.GridData))
                   frm.btnClear.PerformClick()
                   Assert.Equal("", frm.txtTenKH.Text)
                   frm.txtMaXK.Text = "XK01"
                   frm.btnRefresh.PerformClick()
                   Assert.Equal("XK01", Codes(frm.GridData))
                   ' A start date after the end date must stop the refresh with a message.
                   frm.txtTuNgay.Value = Today.AddDays(1)
                   frm.txtDenNgay.Value = Today
                   Assert.Equal({"Từ ngày > Đến ngày, vui lòng chọn lại từ ngày"}, UI.Messages(Sub() frm.btnRefresh.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerPickerSearchesInItsThreeModes()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   UI.Dialog(Of frmChonKhachhang)(Sub() Input.Key(frm.txtTenKH, Keys.F5),
                       Sub(f)
                           Assert.Equal(2, f.GridData.RowCount)
                           f.txtTenkh.Text = "Bình"
                           f.btnSearch.PerformClick()
                           Assert.Equal("KH000002", f.GridData.GetRow(0).Cells(0).Value)
                           f.txtTenkh.Text = "KH000001"
                           ' Changing txtLuachonS re-runs the search with no click. Mode 2 is
                           ' expected to match on the code and mode 3 on the address, where the
                           ' first search matched on the name.
                           f.txtLuachonS.Value = 2
                           Assert.Equal("Cửa hàng An", f.GridData.GetRow(0).Cells(1).Value)
                           f.txtTenkh.Text = "Lê Lợi"
                           f.txtLuachonS.Value = 3
                           Assert.Equal(1, f.GridData.RowCount)
                           Assert.Equal("KH000002", f.GridData.GetRow(0).Cells(0).Value)
                           f.btnSelect.PerformClick()
                       End Sub)
                   Assert.Equal("KH000002", frmChonKhachhang.MaKH)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenShowsSlipAndListReloadsAfterDeletion()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   Input.SelectRow(frm.GridData, 1)
                   ' Row 1 is XK02, so the slip window opened by the double click shows its SP02
                   ' detail.
                   Input.DoubleClick(frm.GridData)
                   Dim slip = CType(UI.Main().ActiveMdiChild, frmDSXuatkhoEdit)
                   Assert.Equal("SP02", slip.GridData.GetRow(0).Cells("MaSP").Value)
                   slip.Close()
                   Input.SelectRow(frm.GridData, 0)
                   frm.btnOpen.PerformClick()
                   slip = CType(UI.Main().ActiveMdiChild, frmDSXuatkhoEdit)
                   ' idDSMaXK is shared, so it holds the code of the slip opened last, here XK01
                   ' from row 0.
                   Assert.Equal("XK01", frmDSXuatkhoEdit.idDSMaXK)
                   UI.Dialog(Of frmDSXuatkhoDelete)(Sub() slip.btnDelete.PerformClick(),
                       Sub(f)
                           f.optDeleteAll.Checked = True
                           f.btnOk.PerformClick()
                       End Sub)
                   ' A full delete closes the slip window and reloads the list that is still open,
                   ' leaving XK02 alone.
                   Assert.True(slip.IsDisposed)
                   Assert.Equal("XK02", Codes(frm.GridData))
               End Sub)
    End Sub

    <Fact>
    Public Sub EachSlipWindowPrintsAndDeletesItsOwnSlip()
        Seed()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   Dim slips As New List(Of frmDSXuatkhoEdit)
                   ' Two slip windows stay open together, for XK01 and XK02. This shows that print
                   ' and delete act on each window's own slip, not on the one opened last.
                   For i = 0 To 1
                       Input.SelectRow(frm.GridData, i)
                       frm.btnOpen.PerformClick()
                       slips.Add(CType(UI.Main().ActiveMdiChild, frmDSXuatkhoEdit))
                   Next
                   Dim printed As New List(Of String)
                   For Each slip In slips
                       UI.Dialog(Of inphieu)(Sub() slip.btnPrint.PerformClick(),
                           Sub(f) printed.Add(CStr(CType(f.ReportViewer1.Controls("Rows"), DataGridView).Rows(0).Cells("MaXK").Value)))
                   Next
                   Assert.Equal({"XK01", "XK02"}, printed)
                   UI.Dialog(Of frmDSXuatkhoDelete)(Sub() slips(0).btnDelete.PerformClick(),
                       Sub(f)
                           f.optDeleteAll.Checked = True
                           f.btnOk.PerformClick()
                       End Sub)
                   Assert.True(slips(0).IsDisposed)
                   Assert.False(slips(1).IsDisposed)
               End Sub)
        ' Checked after UI.Run, once all form work has finished. XK01 is gone while XK03 remains,
        ' and SP01's TonCK went from 10 to 14.
        Assert.Equal("XK02,XK03", Db.Scalar("SELECT GROUP_CONCAT(MaXK ORDER BY MaXK) FROM Xuatkho"))
        Assert.Equal("14 20", Db.Scalar("SELECT GROUP_CONCAT(TonCK ORDER BY MaSP SEPARATOR ' ') FROM Tonkho"))
        Assert.Equal("XK02", Db.Scalar("SELECT GROUP_CONCAT(MaXK) FROM Congno"))
    End Sub

    ''' <summary>
    ''' Opens the list, then the slip under the current row without selecting one, which callers
    ''' expect to be XK01. It then runs steps in the delete dialog, and adds the texts of any
    ''' message boxes shown meanwhile to shown when one is given.
    ''' </summary>
    Private Shared Sub DeleteSlip(ByVal steps As Action(Of frmDSXuatkhoDelete), Optional ByVal shown As List(Of String) = Nothing)
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   frm.btnOpen.PerformClick()
                   Dim slip = CType(UI.Main().ActiveMdiChild, frmDSXuatkhoEdit)
                   Dim texts = UI.Dialog(Of frmDSXuatkhoDelete)(Sub() slip.btnDelete.PerformClick(), steps)
                   If shown IsNot Nothing Then shown.AddRange(texts)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAllPutsStockBackAndRemovesSlipAndReceivables()
        Seed()
        DeleteSlip(Sub(f)
                       f.optDeleteAll.Checked = True
                       f.btnOk.PerformClick()
                   End Sub)
        ' Worked numbers for SP01, seeded 10 8 2 0, with XK01 at SLHB 3, SLKM 1 and SLTU 2. TonHB
        ' becomes 8+3=11, TonKM 2+1=3 and TonTU 0+2=2, while TonCK becomes 10+3+1=14, leaving SLTU
        ' out of TonCK.
        Assert.Equal("14 11 3 2", Db.Scalar("SELECT CONCAT_WS(' ', TonCK, TonHB, TonKM, TonTU) FROM Tonkho WHERE MaSP = 'SP01'"))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Xuatkho WHERE MaXK = 'XK01'")))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM XuatkhoCT WHERE MaXK = 'XK01'")))
        Assert.Equal("XK02", Db.Scalar("SELECT GROUP_CONCAT(MaXK) FROM Congno"))
    End Sub

    <Fact>
    Public Sub SendBackPutsStockBackAndReopensSlipForEntry()
        Seed()
        DeleteSlip(Sub(f)
                       f.optDelete.Checked = True
                       f.btnOk.PerformClick()
                   End Sub)
        Assert.Equal("14 11 3 2", Db.Scalar("SELECT CONCAT_WS(' ', TonCK, TonHB, TonKM, TonTU) FROM Tonkho WHERE MaSP = 'SP01'"))
        ' Sending back restores the same stock but keeps the slip and its detail row, setting TrT
        ' to 'N'. The XK01 receivable is removed, as in a full delete.
        Assert.Equal("N", Db.Scalar("SELECT TrT FROM Xuatkho WHERE MaXK = 'XK01'"))
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM XuatkhoCT WHERE MaXK = 'XK01'")))
        Assert.Equal("XK02", Db.Scalar("SELECT GROUP_CONCAT(MaXK) FROM Congno"))
    End Sub

    <Fact>
    Public Sub DeleteWithNoOptionKeepsDialogOpen()
        Seed()
        Dim shown As New List(Of String)
        DeleteSlip(Sub(f)
                       f.btnOk.PerformClick()
                       ' With no option checked, OK shows a message and leaves the dialog visible.
                       ' UI.Dialog then closes it, and TrT stays 'Y'.
                       Assert.True(f.Visible)
                   End Sub, shown)
        Assert.Equal({"Vui lòng lựa chọn để thực hiện lệnh xóa"}, shown)
        Assert.Equal("Y", Db.Scalar("SELECT TrT FROM Xuatkho WHERE MaXK = 'XK01'"))
    End Sub

    ''' <summary>
    ''' Writes the channel into Hethong row 1, then opens XK01 and prints it. What the report viewer
    ''' holds is copied into a ReportViewerShown, so it can be checked after UI.Run returns.
    ''' </summary>
    Private Shared Function Printed(ByVal channel As String) As ReportViewerShown
        Seed()
        Db.Exec("UPDATE Hethong SET Giatri = @p0 WHERE ID = 1", channel)
        Dim result As ReportViewerShown = Nothing
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Danh sách xuất kho"), frmDSXuatkho)
                   frm.btnOpen.PerformClick()
                   Dim slip = CType(UI.Main().ActiveMdiChild, frmDSXuatkhoEdit)
                   UI.Dialog(Of inphieu)(Sub() slip.btnPrint.PerformClick(),
                       Sub(f)
                           Dim viewer = f.ReportViewer1
                           result = New ReportViewerShown With {
                               .Path = IO.Path.GetFileName(viewer.LocalReport.ReportPath),
                               .Parameters = viewer.Controls("Parameters").Text,
                               .Rows = CType(viewer.Controls("Rows"), DataGridView).Rows.Count}
                       End Sub)
               End Sub)
        Return result
    End Function

    ''' <summary>
    ''' Holds the report's file name, the text of the viewer's Parameters control and its row count.
    ''' </summary>
    Private Class ReportViewerShown
        Public Path As String
        Public Parameters As String
        Public Rows As Integer
    End Class

    <Fact>
    Public Sub PrintUsesA4ReportWithDistributorAddressAndName()
        ' Channel GT is expected to pick the A4 layout, with the distributor's address and name
        ' among the parameters and XK01's single detail row.
        Dim shown = Printed("GT")
        Assert.Equal("phieua4.rdlc", shown.Path)
        Assert.Contains("DC: 1 Lê Lợi, Quận 1, TP Hồ Chí Minh", shown.Parameters)
        Assert.Contains("NPP: Nhà phân phối", shown.Parameters)
        Assert.Equal(1, shown.Rows)
    End Sub

    <Fact>
    Public Sub PrintUsesMTReportForChannelMT()
        Assert.Equal("phieuaMT.rdlc", Printed("MT").Path)
    End Sub
End Class
