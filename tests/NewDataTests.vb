''' <summary>
''' Runs the new-data form from the main window. It checks which tables are emptied, which are
''' zeroed and which are kept, and that the program then exits. UI.WithDialogs answers frmNewData by
''' ticking boxes and clicking btnAdd, and records the text of every other dialog.
''' </summary>
Public Class NewDataTests
    <Fact>
    Public Sub NewDataClearsChosenDataAndExits()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh) VALUES ('KH000001', 'Cửa hàng An')")
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình')")
        Db.Exec("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES ('KH000001', 'SM-0001')")
        ' Seeds a row in each stock and movement table so the test can show whether it is cleared.
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP01', 10, 8, 2, 0)")
        Db.Exec("INSERT INTO Nhapkho (Ngay, MaSP, SLHB) VALUES (CURDATE(), 'SP01', 5)")
        Db.Exec("INSERT INTO Xuatkho (MaXK, Ngay, MaKH, TrT) VALUES ('XK01', CURDATE(), 'KH000001', 'Y')")
        Db.Exec("INSERT INTO XuatkhoCT (MaXK, MaSP, SLHB) VALUES ('XK01', 'SP01', 1)")
        Db.Exec("INSERT INTO Congno (Ngay, MaKH, MaXK, Phatsinh) VALUES (CURDATE(), 'KH000001', 'XK01', 100)")
        Db.Exec("INSERT INTO KMHB (Ngay, MaSP, Soluong, Loai) VALUES (CURDATE(), 'SP01', 1, 'KX')")
        UI.Run(Sub()
                   Dim main = UI.Main()
                   Dim shown As New List(Of String)
                   UI.WithDialogs(Sub(f)
                                      If TypeOf f Is frmNewData Then
                                          Dim frm = CType(f, frmNewData)
                                          ' Ticking chkMaNV also ticks chkMaKH, and unticking
                                          ' chkMaKH unticks chkMaNV, so salesperson data can be
                                          ' chosen only together with customer data.
                                          frm.chkMaNV.Checked = True
                                          Assert.True(frm.chkMaKH.Checked)
                                          frm.chkMaKH.Checked = False
                                          Assert.False(frm.chkMaNV.Checked)
                                          ' Final choice: customers and stock, with chkMaNV left
                                          ' unticked.
                                          frm.chkMaKH.Checked = True
                                          frm.chkTonkho.Checked = True
                                          frm.btnAdd.PerformClick()
                                      Else
                                          shown.Add(UI.MessageText(f))
                                          f.DialogResult = DialogResult.OK
                                      End If
                                  End Sub, Sub() UI.Open("Tạo dữ liệu mới"))
                   Assert.Equal({"Đã tạo mới dữ liệu, hệ thống sẽ thoát và sử dụng dữ liệu mới"}, shown)
                   ' After the closing message, the main window is hidden.
                   Assert.False(main.Visible)
               End Sub)
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Khachhang")))
        ' Nhanvien keeps its row because chkMaNV was unticked, yet KhachhangNV is still emptied.
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Nhanvien")))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM KhachhangNV")))
        ' The stock quantities sum to zero afterwards.
        Assert.Equal(0.0, CDbl(Db.Scalar("SELECT TonCK + TonHB + TonKM FROM Tonkho")))
        ' The movement tables are emptied as well, even though only the customer and stock boxes
        ' were ticked.
        For Each table In {"Nhapkho", "Xuatkho", "XuatkhoCT", "Congno", "KMHB"}
            Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM " & table)))
        Next
    End Sub
End Class
