''' <summary>
''' The reports. Sales are the lines of posted slips (TrT 'Y'); stock follows the rules in ClOutput.
''' </summary>
Public Class ClReport
    ''' <summary>
    ''' The lines of the posted slips from Tungay to Denngay.
    ''' </summary>
    Public Function GetTonghop(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT x.Ngay, x.MaXK, x.MaKH, k.Tenkh, x.MaNV, n.Hoten, ct.MaSP, s.TenSP, s.NhanSP, s.DVT, " &
            "ct.Gia, ct.SLHB, ct.SLKM, ct.SLTU, ct.Chietkhau, ct.Thanhtien, ct.Mact " &
            "FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK LEFT JOIN Sanpham s ON s.MaSP = ct.MaSP " &
            "LEFT JOIN Khachhang k ON k.Makh = x.MaKH LEFT JOIN Nhanvien n ON n.Manv = x.MaNV " &
            "WHERE x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1 ORDER BY x.Ngay, x.MaXK, ct.ID", Tungay.Date, Denngay.Date)
    End Function

    ''' <summary>
    ''' The active customers without a posted slip from Tungay to Denngay.
    ''' </summary>
    Public Function GetKHKhongmua(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT k.Makh, k.Tenkh, k.Diachi, k.Phuong, k.Quan, k.Thanhpho, k.Phone, k.Fax " &
            "FROM Khachhang k WHERE k.Active = 1 AND NOT EXISTS (SELECT 1 FROM Xuatkho x WHERE x.MaKH = k.Makh " &
            "AND x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1) ORDER BY k.Makh", Tungay.Date, Denngay.Date)
    End Function

    ''' <summary>
    ''' The stock of every product; frmTonkho multiplies Gia by TonCK, TonHB and TonKM itself.
    ''' </summary>
    Public Function GetTonkho() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT s.MaSP, s.TenSP, s.NhanSP, s.DVT, s.Gia, COALESCE(t.TonKM, 0) AS TonKM, " &
            "COALESCE(t.TonHB, 0) AS TonHB, COALESCE(t.TonCK, 0) AS TonCK FROM Sanpham s LEFT JOIN Tonkho t ON t.MaSP = s.MaSP ORDER BY s.MaSP")
    End Function

    ''' <summary>
    ''' Opening, receipts, issues, KMHB conversions (XuatKhac from sale stock, XuatKhacKM from
    ''' promotional stock) and closing per product. The opening is today's stock less the
    ''' movements dated from Tungay on; the closing adds those up to Denngay.
    ''' </summary>
    Public Function GetXuatNhap(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT MaSP, TenSP, NhanSP, Gia, TonDKHB + TonDKKM AS TonDK, TonDKHB, TonDKKM, NhapHB, NhapKM, " &
            "XuatHB, XuatKhac, XuatKM, XuatKhacKM, TonDKHB + NhapHB - XuatHB - XuatKhac AS TonCKHB, " &
            "TonDKKM + NhapKM - XuatKM - XuatKhacKM AS TonCKKM, " &
            "TonDKHB + NhapHB - XuatHB - XuatKhac + TonDKKM + NhapKM - XuatKM - XuatKhacKM AS TonCK " &
            "FROM (SELECT s.MaSP, s.TenSP, s.NhanSP, s.Gia, " &
            "COALESCE(t.TonHB, 0) - COALESCE(n.SauHB, 0) + COALESCE(x.SauHB, 0) + COALESCE(m.SauKB, 0) AS TonDKHB, " &
            "COALESCE(t.TonKM, 0) - COALESCE(n.SauKM, 0) + COALESCE(x.SauKM, 0) + COALESCE(m.SauKX, 0) AS TonDKKM, " &
            "COALESCE(n.NhapHB, 0) AS NhapHB, COALESCE(n.NhapKM, 0) AS NhapKM, COALESCE(x.XuatHB, 0) AS XuatHB, " &
            "COALESCE(x.XuatKM, 0) AS XuatKM, COALESCE(m.XuatKhac, 0) AS XuatKhac, COALESCE(m.XuatKhacKM, 0) AS XuatKhacKM " &
            "FROM Sanpham s LEFT JOIN Tonkho t ON t.MaSP = s.MaSP " &
            "LEFT JOIN (SELECT MaSP, SUM(SLHB) AS SauHB, SUM(SLKM) AS SauKM, SUM(IF(Ngay <= @p1, SLHB, 0)) AS NhapHB, " &
            "SUM(IF(Ngay <= @p1, SLKM, 0)) AS NhapKM FROM Nhapkho WHERE Ngay >= @p0 GROUP BY MaSP) n ON n.MaSP = s.MaSP " &
            "LEFT JOIN (SELECT ct.MaSP, SUM(ct.SLHB) AS SauHB, SUM(ct.SLKM) AS SauKM, SUM(IF(x.Ngay <= @p1, ct.SLHB, 0)) AS XuatHB, " &
            "SUM(IF(x.Ngay <= @p1, ct.SLKM, 0)) AS XuatKM FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK " &
            "WHERE x.TrT = 'Y' AND x.Ngay >= @p0 GROUP BY ct.MaSP) x ON x.MaSP = s.MaSP " &
            "LEFT JOIN (SELECT MaSP, SUM(IF(Loai = 'KB', Soluong, 0)) AS SauKB, SUM(IF(Loai = 'KX', Soluong, 0)) AS SauKX, " &
            "SUM(IF(Loai = 'KB' AND Ngay <= @p1, Soluong, 0)) AS XuatKhac, SUM(IF(Loai = 'KX' AND Ngay <= @p1, Soluong, 0)) AS XuatKhacKM " &
            "FROM KMHB WHERE Ngay >= @p0 GROUP BY MaSP) m ON m.MaSP = s.MaSP) a ORDER BY MaSP", Tungay.Date, Denngay.Date)
    End Function

    ''' <summary>
    ''' Per salesperson, over the posted slips from Tungay to Denngay that carry his MaNV: Tongtien
    ''' (sum of Thanhtien), SLKHQuanly (customers linked to him), SLKHMua (of those, the ones with a
    ''' posted slip in the range), SLDonhang (slips), SLSKU (products per slip, added up) and the
    ''' ratios, 0 where the divisor is 0.
    ''' </summary>
    Public Function GetBaophu(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT MaNV, Hoten, Tongtien, SLKHQuanly, SLKHMua, IF(SLKHQuanly = 0, 0, SLKHMua / SLKHQuanly) AS TyleKHMua, " &
            "SLDonhang, SLSKU, IF(SLKHMua = 0, 0, SLDonhang / SLKHMua) AS TyleDH_KH, IF(SLDonhang = 0, 0, Tongtien / SLDonhang) AS TyleDS_DH, " &
            "IF(SLDonhang = 0, 0, SLSKU / SLDonhang) AS TyleSKU_DH " &
            "FROM (SELECT nv.Manv AS MaNV, nv.Hoten, " &
            "COALESCE((SELECT SUM(ct.Thanhtien) FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK " &
            "WHERE x.MaNV = nv.Manv AND x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1), 0) AS Tongtien, " &
            "(SELECT COUNT(*) FROM KhachhangNV WHERE MaNV = nv.Manv) AS SLKHQuanly, " &
            "(SELECT COUNT(*) FROM KhachhangNV l WHERE l.MaNV = nv.Manv AND EXISTS (SELECT 1 FROM Xuatkho x " &
            "WHERE x.MaKH = l.MaKH AND x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1)) AS SLKHMua, " &
            "(SELECT COUNT(*) FROM Xuatkho x WHERE x.MaNV = nv.Manv AND x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1) AS SLDonhang, " &
            "(SELECT COUNT(DISTINCT ct.MaXK, ct.MaSP) FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK " &
            "WHERE x.MaNV = nv.Manv AND x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1) AS SLSKU " &
            "FROM Nhanvien nv) a ORDER BY MaNV", Tungay.Date, Denngay.Date)
    End Function

    ''' <summary>
    ''' Per posted slip and promotion, over the slip's lines under that promotion: TongKM (value of
    ''' the promotional goods, Gia x SLKM), TongCK (discounts), TongTT (Thanhtien) and TLCKThuchien,
    ''' the achieved rate in percent like TyleCK: (TongKM + TongCK) x 100 / (Gia x SLHB).
    ''' </summary>
    Public Function GetDoanhsoCTKM(ByVal Tungay As Date, ByVal Denngay As Date) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT c.Mact AS MaCT, c.Tenct AS TenCT, c.TyleCK, x.MaXK, x.MaKH, k.Tenkh, " &
            "SUM(ct.Gia * ct.SLKM) AS TongKM, SUM(ct.Chietkhau) AS TongCK, SUM(ct.Thanhtien) AS TongTT, " &
            "IF(SUM(ct.Gia * ct.SLHB) = 0, 0, (SUM(ct.Gia * ct.SLKM) + SUM(ct.Chietkhau)) * 100 / SUM(ct.Gia * ct.SLHB)) AS TLCKThuchien " &
            "FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK INNER JOIN CTKM c ON c.Mact = ct.Mact " &
            "LEFT JOIN Khachhang k ON k.Makh = x.MaKH WHERE x.TrT = 'Y' AND x.Ngay BETWEEN @p0 AND @p1 " &
            "GROUP BY c.Mact, c.Tenct, c.TyleCK, x.MaXK, x.MaKH, k.Tenkh ORDER BY c.Mact, x.MaXK", Tungay.Date, Denngay.Date)
    End Function
End Class
