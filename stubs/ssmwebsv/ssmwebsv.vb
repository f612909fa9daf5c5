''' <summary>
''' Stand-in for the head-office web service ssmwebsv, which frmTonkhoSV asks for a distributor's
''' stock movements. It reads the server's copy of the distributor's data straight from MariaDB:
''' the calling exe's config names it as the connection string "ssmwebsv." and the distributor's
''' file name, e.g. "ssmwebsv.NPP001". A file name with no such entry throws.
''' </summary>
Namespace ssmwebsv
    Public Class ssmwebsv
        ''' <summary>
        ''' Per product: opening (TonDK = TonDKHB + TonDKKM), receipts (NhapHB, NhapKM), sales of
        ''' posted slips (XuatHB, XuatKM), sale stock moved by the KMHB conversions (XuatDHBKM: the
        ''' KB rows; the KX rows move promotional stock) and closing, from Tungay to Denngay. The
        ''' opening is the stock now (Tonkho) less the movements dated from Tungay on.
        ''' </summary>
        Public Function CALDAVIO_Getton(ByVal Tungay As Date, ByVal Denngay As Date, ByVal FilenameNPP As String) As DataSet
            Dim setting As System.Configuration.ConnectionStringSettings = System.Configuration.ConfigurationManager.ConnectionStrings("ssmwebsv." & FilenameNPP)
            If setting Is Nothing Then Throw New ArgumentException("ssmwebsv: không có dữ liệu của nhà phân phối " & FilenameNPP)
            Dim sql As String = "SELECT MaSP, TenSP, NhanSP, Gia, TonDKHB + TonDKKM AS TonDK, TonDKHB, TonDKKM, NhapHB, NhapKM, " &
                "XuatHB, XuatDHBKM, XuatKM, TonDKHB + NhapHB - XuatHB - XuatDHBKM + TonDKKM + NhapKM - XuatKM - XuatKX AS TonCK, " &
                "TonDKHB + NhapHB - XuatHB - XuatDHBKM AS TonCKHB, TonDKKM + NhapKM - XuatKM - XuatKX AS TonCKKM " &
                "FROM (SELECT s.MaSP, s.TenSP, s.NhanSP, s.Gia, " &
                "COALESCE(t.TonHB, 0) - COALESCE(n.SauHB, 0) + COALESCE(x.SauHB, 0) + COALESCE(m.SauKB, 0) AS TonDKHB, " &
                "COALESCE(t.TonKM, 0) - COALESCE(n.SauKM, 0) + COALESCE(x.SauKM, 0) + COALESCE(m.SauKX, 0) AS TonDKKM, " &
                "COALESCE(n.NhapHB, 0) AS NhapHB, COALESCE(n.NhapKM, 0) AS NhapKM, COALESCE(x.XuatHB, 0) AS XuatHB, " &
                "COALESCE(x.XuatKM, 0) AS XuatKM, COALESCE(m.XuatKB, 0) AS XuatDHBKM, COALESCE(m.XuatKX, 0) AS XuatKX " &
                "FROM Sanpham s LEFT JOIN Tonkho t ON t.MaSP = s.MaSP " &
                "LEFT JOIN (SELECT MaSP, SUM(SLHB) AS SauHB, SUM(SLKM) AS SauKM, SUM(IF(Ngay <= @Denngay, SLHB, 0)) AS NhapHB, " &
                "SUM(IF(Ngay <= @Denngay, SLKM, 0)) AS NhapKM FROM Nhapkho WHERE Ngay >= @Tungay GROUP BY MaSP) n ON n.MaSP = s.MaSP " &
                "LEFT JOIN (SELECT ct.MaSP, SUM(ct.SLHB) AS SauHB, SUM(ct.SLKM) AS SauKM, SUM(IF(x.Ngay <= @Denngay, ct.SLHB, 0)) AS XuatHB, " &
                "SUM(IF(x.Ngay <= @Denngay, ct.SLKM, 0)) AS XuatKM FROM XuatkhoCT ct INNER JOIN Xuatkho x ON x.MaXK = ct.MaXK " &
                "WHERE x.TrT = 'Y' AND x.Ngay >= @Tungay GROUP BY ct.MaSP) x ON x.MaSP = s.MaSP " &
                "LEFT JOIN (SELECT MaSP, SUM(IF(Loai = 'KB', Soluong, 0)) AS SauKB, SUM(IF(Loai = 'KX', Soluong, 0)) AS SauKX, " &
                "SUM(IF(Loai = 'KB' AND Ngay <= @Denngay, Soluong, 0)) AS XuatKB, SUM(IF(Loai = 'KX' AND Ngay <= @Denngay, Soluong, 0)) AS XuatKX " &
                "FROM KMHB WHERE Ngay >= @Tungay GROUP BY MaSP) m ON m.MaSP = s.MaSP) a ORDER BY MaSP"
            Dim ds As New DataSet
            Using conn As New MySqlConnector.MySqlConnection(setting.ConnectionString)
                Dim cmd As New MySqlConnector.MySqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@Tungay", Tungay.Date)
                cmd.Parameters.AddWithValue("@Denngay", Denngay.Date)
                Dim da As New MySqlConnector.MySqlDataAdapter(cmd)
                da.Fill(ds)
            End Using
            Return ds
        End Function
    End Class
End Namespace
