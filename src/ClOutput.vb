''' <summary>
''' Stock, receipts, goods-issue slips and the KMHB conversions. Stock rules: TonCK = TonHB + TonKM
''' (TonTU is kept apart); a posted slip (TrT 'Y') has taken its lines' SLHB out of TonHB, SLKM out
''' of TonKM, both out of TonCK and SLTU out of TonTU. A KMHB row of type KX takes Soluong out of
''' TonKM, one of type KB takes Soluong out of TonHB (a negative Soluong puts it in).
''' </summary>
Public Class ClOutput
    ''' <summary>
    ''' The salespeople (Manv, Hoten) not yet linked to the customer; the picker saves Cells(0).
    ''' </summary>
    Public Function GetNhanvienNoMaKH(ByVal MaKH As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Manv, Hoten FROM Nhanvien WHERE Manv NOT IN (SELECT MaNV FROM KhachhangNV WHERE MaKH = @p0) ORDER BY Manv", MaKH)
    End Function

    ''' <summary>
    ''' The brands (Nhansp) for the product picker's lookup.
    ''' </summary>
    Public Function GetSanphamS() As DataSet
        Return New ClMaster().GetSanphamS()
    End Function

    ''' <summary>
    ''' The products in stock. frmChonSanpham reads Item(0) to Item(3): MaSP, TenSP, DVT, Gia.
    ''' </summary>
    Public Function GetDropMaSPN() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT s.MaSP, s.TenSP, COALESCE(s.DVT, '') AS DVT, s.Gia, s.NhanSP, s.OldItemcode, s.mui, s.Barcode, t.TonKM, t.TonHB, t.TonCK, " &
            "s.Gia * t.TonKM AS tienkm, s.Gia * t.TonHB AS tienhb, s.Gia * t.TonCK AS GTTONs " &
            "FROM Sanpham s INNER JOIN Tonkho t ON t.MaSP = s.MaSP WHERE t.TonCK > 0 ORDER BY s.MaSP")
    End Function

    ''' <summary>
    ''' The products with promotional stock to convert: MaSP, TenSP, Gia, SLKM (= TonKM), Giatri.
    ''' </summary>
    Public Function GetKMHB() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT s.MaSP, s.TenSP, s.Gia, t.TonKM AS SLKM, s.Gia * t.TonKM AS Giatri " &
            "FROM Sanpham s INNER JOIN Tonkho t ON t.MaSP = s.MaSP WHERE t.TonKM > 0 ORDER BY s.MaSP")
    End Function

    ''' <summary>
    ''' The reference products: promotional stock below zero, given out of sale stock.
    ''' </summary>
    Public Function GetDropMaSPKMHB() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT s.MaSP, s.TenSP, s.Gia, t.TonKM " &
            "FROM Sanpham s INNER JOIN Tonkho t ON t.MaSP = s.MaSP WHERE t.TonKM < 0 ORDER BY s.MaSP")
    End Function

    ''' <summary>
    ''' The number of products with that code (0 or 1).
    ''' </summary>
    Public Function CheckMSP(ByVal MaSP As String) As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Sanpham WHERE MaSP = @p0", MaSP))
    End Function

    Public Sub InsertKMHB(ByVal Ngay As Date, ByVal MaSP As String, ByVal Soluong As Double, ByVal Loai As String)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO KMHB (Ngay, MaSP, Soluong, Loai) VALUES (@p0, @p1, @p2, @p3)", Ngay.Date, MaSP, Soluong, Loai)
    End Sub

    ''' <summary>
    ''' Moves Soluong from promotional to sale stock (a negative Soluong moves it back).
    ''' </summary>
    Public Sub UpdateTonkhoKMHB(ByVal MaSP As String, ByVal Soluong As Double)
        SqlDataAccess.ExecuteNonQuery("UPDATE Tonkho SET TonKM = TonKM - @p1, TonHB = TonHB + @p1 WHERE MaSP = @p0", MaSP, Soluong)
    End Sub

    Private Function GetChukyNgay(ByVal Cot As String) As Date
        Return CDate(SqlDataAccess.ExecuteScalar("SELECT " & Cot & " FROM Chuky WHERE Trangthai = 'Y' ORDER BY Ngaybd DESC LIMIT 1"))
    End Function

    ''' <summary>
    ''' The first day of the current cycle.
    ''' </summary>
    Public Function GetChukyNgayBD() As Date
        Return GetChukyNgay("Ngaybd")
    End Function

    ''' <summary>
    ''' The last day of the current cycle.
    ''' </summary>
    Public Function GetChukyNgayKT() As Date
        Return GetChukyNgay("Ngaykt")
    End Function

    ''' <summary>
    ''' The receipts from Tungay to Denngay; frmDSNhapkho sums GTNhap and TienHD.
    ''' </summary>
    Public Function GetNhapkho(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT n.Ngay, n.SoHD, n.MaSP, s.TenSP, s.DVT, n.SLHB, n.SLKM, n.Gia, n.GTNhap, n.TienHD " &
            "FROM Nhapkho n LEFT JOIN Sanpham s ON s.MaSP = n.MaSP WHERE n.Ngay BETWEEN @p0 AND @p1 ORDER BY n.Ngay, n.SoHD, n.ID", Tungay.Date, Denngay.Date)
    End Function

    ''' <summary>
    ''' The posted slips from Tungay to Denngay; an empty TenKH or MaXK leaves that filter off,
    ''' otherwise the customer's name or the slip code must contain it.
    ''' </summary>
    Public Function GetXuatkhoYes(ByVal Tungay As Date, ByVal Denngay As Date, ByVal TenKH As String, ByVal MaXK As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT x.MaXK, x.Ngay, x.MaKH, k.Tenkh, k.Diachi, x.MaNV, n.Hoten, " &
            "(SELECT SUM(Thanhtien) FROM XuatkhoCT WHERE MaXK = x.MaXK) AS Tongtien, x.Ghichu " &
            "FROM Xuatkho x LEFT JOIN Khachhang k ON k.Makh = x.MaKH LEFT JOIN Nhanvien n ON n.Manv = x.MaNV " &
            "WHERE x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1 " &
            "AND (@p2 = '' OR k.Tenkh LIKE CONCAT('%', @p2, '%')) AND (@p3 = '' OR x.MaXK LIKE CONCAT('%', @p3, '%')) " &
            "ORDER BY x.Ngay, x.MaXK", Tungay.Date, Denngay.Date, Trim(TenKH), Trim(MaXK))
    End Function

    Private Const InphieuSQL As String = "SELECT ct.MaSP, s.TenSP, s.DVT, ct.Gia, ct.SLHB, ct.SLKM, ct.SLTU, ct.Chietkhau AS TienCK, ct.Thanhtien, ct.Mact, " &
        "x.MaXK, x.Ngay, x.MaKH, k.Tenkh, k.Diachi, k.Phone, k.Masothue, x.MaNV, n.Hoten, x.Ghichu"

    Private Const InphieuFrom As String = " FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK LEFT JOIN Sanpham s ON s.MaSP = ct.MaSP " &
        "LEFT JOIN Khachhang k ON k.Makh = x.MaKH LEFT JOIN Nhanvien n ON n.Manv = x.MaNV WHERE x.MaXK = @p0 ORDER BY ct.ID"

    ''' <summary>
    ''' The slip's lines with the slip and customer header on each row (the line discount is TienCK).
    ''' </summary>
    Public Function GetInphieu(ByVal MaXK As String) As DataSet
        Return SqlDataAccess.GetDataSet(InphieuSQL & InphieuFrom, MaXK)
    End Function

    ''' <summary>
    ''' As GetInphieu, with the MT customer's Nguoimuhang, DcGiao and chietkhau.
    ''' </summary>
    Public Function GetInphieuMT(ByVal MaXK As String) As DataSet
        Return SqlDataAccess.GetDataSet(InphieuSQL & ", k.Nguoimuhang, k.DcGiao, k.chietkhau" & InphieuFrom, MaXK)
    End Function

    ''' <summary>
    ''' Puts a posted slip's quantities back into one stock column; Cot and SL are fixed names.
    ''' </summary>
    Private Sub UpdateNhapMaXK(ByVal MaXK As String, ByVal Cot As String, ByVal SL As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE Tonkho t INNER JOIN (SELECT ct.MaSP, SUM(" & SL & ") AS SL FROM XuatkhoCT ct " &
            "INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK WHERE x.MaXK = @p0 AND x.TrT = 'Y' GROUP BY ct.MaSP) s ON s.MaSP = t.MaSP " &
            "SET t." & Cot & " = t." & Cot & " + s.SL", MaXK)
    End Sub

    Public Sub UpdateNhapMaXKTonCK(ByVal MaXK As String)
        UpdateNhapMaXK(MaXK, "TonCK", "ct.SLHB + ct.SLKM")
    End Sub

    Public Sub UpdateNhapMaXKTonHB(ByVal MaXK As String)
        UpdateNhapMaXK(MaXK, "TonHB", "ct.SLHB")
    End Sub

    Public Sub UpdateNhapMaXKTonKM(ByVal MaXK As String)
        UpdateNhapMaXK(MaXK, "TonKM", "ct.SLKM")
    End Sub

    Public Sub UpdateNhapMaXKTonTU(ByVal MaXK As String)
        UpdateNhapMaXK(MaXK, "TonTU", "ct.SLTU")
    End Sub

    ''' <summary>
    ''' Removes the slip and its lines.
    ''' </summary>
    Public Sub DeleteXuatkho(ByVal MaXK As String)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM XuatkhoCT WHERE MaXK = @p0", MaXK)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Xuatkho WHERE MaXK = @p0", MaXK)
    End Sub

    Public Sub UpdateXuatkhoTrT(ByVal MaXK As String, ByVal TrT As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE Xuatkho SET TrT = @p1 WHERE MaXK = @p0", MaXK, TrT)
    End Sub

    ''' <summary>
    ''' Removes the slip's receivable rows.
    ''' </summary>
    Public Sub DeleteCongNoMaXK(ByVal MaXK As String)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Congno WHERE MaXK = @p0", MaXK)
    End Sub
End Class
