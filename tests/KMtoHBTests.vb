''' <summary>
''' Drives the promotional-to-sale conversion form and checks what reaches the database. The
''' single-product path moves one product's TonKM into TonHB and pays for it with another product.
''' Refused attempts must leave KMHB empty. The batch path sits behind a lock form and moves every
''' product's TonKM into TonHB. Each test reseeds through Db.Fresh and drives the form inside
''' UI.Run, collecting shown messages through UI.Dialog or UI.WithDialogs. It then reads KMHB and
''' Tonkho back with GROUP_CONCAT, so row order and signs are checked in one string.
''' </summary>
Public Class KMtoHBTests
    ''' <summary>
    ''' SP01 holds 10 in TonKM at 5000 a unit. SP02 costs 12000 and starts with a TonKM of -10, so
    ''' the tests can watch a negative balance move.
    ''' </summary>
    Private Shared Sub Seed()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, DVT, Gia) VALUES ('SP01', 'Nước suối', 'Chai', 5000), ('SP02', 'Nước ngọt', 'Lon', 12000)")
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP01', 30, 20, 10, 0), ('SP02', 10, 20, -10, 0)")
    End Sub

    <Fact>
    Public Sub ConversionWritesKMHBRowsAndMovesStock()
        Seed()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmKMtoHB)(Sub() UI.Open("Chuyển hàng KM thành hàng bán"),
                       Sub(f)
                           f.txtMaSP.Value = "SP01"
                           f.txtMaSPtc.Value = "SP02"
                           ' Choosing SP01 fills the quantity with its whole TonKM, 10.
                           Assert.Equal(10D, CDec(f.txtSoluong.Value))
                           ' 10 × 5000 = 50000, which at SP02's price of 12000 is about 4.17
                           ' units, shown as 4.
                           Assert.Equal(4D, CDec(f.txtSoluongtc.Value))
                           f.btnOK.PerformClick()
                       End Sub)
                   Assert.Equal({"Đã chuyển đổi thành công"}, shown)
               End Sub)
        ' One conversion writes four rows in this order: SP01 +10 KX and -10 KB, then SP02 -4 KX
        ' and +4 KB.
        Assert.Equal("SP01 10 KX,SP01 -10 KB,SP02 -4 KX,SP02 4 KB", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, Soluong, Loai) ORDER BY ID) FROM KMHB"))
        ' SP01: TonHB 20 + 10 = 30 and TonKM 10 - 10 = 0. SP02: TonHB 20 - 4 = 16 and TonKM -10 +
        ' 4 = -6.
        Assert.Equal("SP01 30 0,SP02 16 -6", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, TonHB, TonKM) ORDER BY MaSP) FROM Tonkho"))
    End Sub

    <Fact>
    Public Sub RefusesNoProductBadQuantityAndValueGap()
        Seed()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmKMtoHB)(Sub() UI.Open("Chuyển hàng KM thành hàng bán"),
                       Sub(f)
                           ' Clicked before any product is chosen, so the first refusal asks for
                           ' the product.
                           f.btnOK.PerformClick()
                           f.txtMaSP.Value = "SP01"
                           f.txtMaSPtc.Value = "SP02"
                           ' Zero and 11 (above SP01's TonKM of 10) both get the same over-limit
                           ' message, so the lower bound is checked by that same rule.
                           f.txtSoluong.Value = 0
                           f.btnOK.PerformClick()
                           f.txtSoluong.Value = 11
                           f.btnOK.PerformClick()
                           ' A quantity of 4 passes the quantity check and is refused only by the
                           ' value comparison with SP02.
                           f.txtSoluong.Value = 4
                           f.btnOK.PerformClick()
                       End Sub)
                   Assert.Equal({"Chọn mã sản phẩm qui đổi", "Số lượng qui đổi > số lượng qui đổi cho phép", "Số lượng qui đổi > số lượng qui đổi cho phép",
                                 "Không thực hiện chuyển hàng khuyến mãi thành thành bán." & vbCrLf & "Vì giá trị qui đổi và giá trị tham chiếu chênh lệch nhiều."}, shown)
               End Sub)
        ' No refused attempt may have written a KMHB row.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM KMHB")))
    End Sub

    <Fact>
    Public Sub BatchConversionBehindTheLockCodeConvertsAllPromotionalStock()
        Db.Fresh()
        Db.Exec("INSERT INTO Sanpham (MaSP, TenSP, DVT, Gia) VALUES ('SP001', 'Nước suối', 'Chai', 5000), ('SP002', 'Nước ngọt', 'Lon', 12000)")
        Db.Exec("INSERT INTO Tonkho (MaSP, TonCK, TonHB, TonKM, TonTU) VALUES ('SP001', 14, 10, 4, 0), ('SP002', 8, 6, 2, 0)")
        UI.Run(Sub()
                   ' The lock form takes one code from this queue each time it opens: the first
                   ' code is refused and the second lets frmKMHB open.
                   Dim codes As New Queue(Of String)({"sai", "123456"})
                   Dim opened As New List(Of frmKMHB)
                   UI.WithDialogs(Sub(d)
                                      If TypeOf d Is frmKMtoHB Then
                                          Dim f = CType(d, frmKMtoHB)
                                          For i = 1 To 2
                                              f.UiButton1.PerformClick()
                                              ' FirstOrDefault records Nothing when the lock
                                              ' refused and no frmKMHB is open.
                                              opened.Add(Application.OpenForms.OfType(Of frmKMHB).FirstOrDefault())
                                          Next
                                          f.Close()
                                      ElseIf TypeOf d Is frmLock Then
                                          Dim l = CType(d, frmLock)
                                          l.txtPass1.Text = codes.Dequeue()
                                          l.btnOk.PerformClick()
                                          ' A refused lock form may stay open; closing it lets the
                                          ' loop continue to the second attempt.
                                          If l.Visible Then l.Close()
                                      Else
                                          ' Any other dialog, such as a message box, is answered
                                          ' with OK.
                                          d.DialogResult = DialogResult.OK
                                      End If
                                  End Sub, Sub() UI.Open("Chuyển hàng KM thành hàng bán"))
                   Assert.Null(opened(0))
                   Dim kmhb = opened(1)
                   Assert.Equal(2, kmhb.GridData.RowCount)
                   Assert.Equal({"Đã chuyển đổi thành công"}, UI.Messages(Sub() kmhb.btnOK.PerformClick()))
                   Assert.Equal(0, kmhb.GridData.RowCount)
                   kmhb.Close()
               End Sub)
        ' All TonKM moves to TonHB: SP001 gets 10 + 4 = 14 and SP002 gets 6 + 2 = 8.
        Assert.Equal("SP001 14 0,SP002 8 0", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, TonHB, TonKM) ORDER BY MaSP) FROM Tonkho"))
        ' Batch rows are dated on the last day of the current month and follow the same KX/KB sign
        ' pattern as the single conversion.
        Assert.Equal("SP001 4 KX,SP001 -4 KB,SP002 2 KX,SP002 -2 KB", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', MaSP, Soluong, Loai) ORDER BY ID) FROM KMHB WHERE Ngay = LAST_DAY(CURDATE())"))
    End Sub
End Class
