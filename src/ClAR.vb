''' <summary>
''' The receivables (Congno): Phatsinh owed, Thanhtoan paid, linked to Khachhang by the code Makh.
''' </summary>
Public Class ClAR
    ''' <summary>
    ''' Per customer with receivable rows up to Denngay whose name contains TenKH (all when empty):
    ''' MaKH (the customer's ID, which frmCNTonghop keeps), Tenkh, Diachi, Nodauky (balance before
    ''' Tungay), Phatsinh, Thanhtoan (in the range) and Nocuoiky.
    ''' </summary>
    Public Function GetCongnoTH01(ByVal Tungay As Date, ByVal Denngay As Date, ByVal TenKH As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT MaKH, Tenkh, Diachi, Nodauky, Phatsinh, Thanhtoan, Nodauky + Phatsinh - Thanhtoan AS Nocuoiky " &
            "FROM (SELECT k.ID AS MaKH, k.Tenkh, k.Diachi, SUM(IF(c.Ngay < @p0, c.Phatsinh - c.Thanhtoan, 0)) AS Nodauky, " &
            "SUM(IF(c.Ngay >= @p0, c.Phatsinh, 0)) AS Phatsinh, SUM(IF(c.Ngay >= @p0, c.Thanhtoan, 0)) AS Thanhtoan " &
            "FROM Khachhang k INNER JOIN Congno c ON c.MaKH = k.Makh WHERE c.Ngay <= @p1 " &
            "AND (@p2 = '' OR k.Tenkh LIKE CONCAT('%', @p2, '%')) GROUP BY k.ID, k.Tenkh, k.Diachi) a ORDER BY Tenkh", Tungay.Date, Denngay.Date, Trim(TenKH))
    End Function

    ''' <summary>
    ''' The receivable rows from Tungay to Denngay of the customer whose ID is IDKH.
    ''' </summary>
    Public Function GetCongnoTHCTiet(ByVal Tungay As Date, ByVal Denngay As Date, ByVal IDKH As Integer) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT c.Ngay, c.MaKH, k.Tenkh, c.MaXK, c.Phatsinh, c.Thanhtoan, c.Ghichu " &
            "FROM Congno c INNER JOIN Khachhang k ON k.Makh = c.MaKH WHERE k.ID = @p2 AND c.Ngay BETWEEN @p0 AND @p1 " &
            "ORDER BY c.Ngay, c.ID", Tungay.Date, Denngay.Date, IDKH)
    End Function
End Class
