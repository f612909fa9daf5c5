''' <summary>
''' The master lists: customers (Khachhang), salespeople (Nhanvien) and their links (KhachhangNV),
''' provinces and districts, products (Sanpham) and stock rows (Tonkho) for the imports, and the
''' promotions (CTKM with CTKMSP and CTKMKM). Settings 10 and 11 hold the next customer code.
''' </summary>
Public Class ClMaster
    ''' <summary>
    ''' A number from an Excel cell; an empty cell (DBNull) is 0.
    ''' </summary>
    Private Function So(ByVal Value As Object) As Double
        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        Return CDbl(Value)
    End Function

#Region "Khách hàng"
    ''' <summary>
    ''' The customers whose name contains Tenkh. Makh and Tenkh come first: the picker reads
    ''' Cells(0) and Cells(1); the list reads ID and Makh by name.
    ''' </summary>
    Public Function GetKhachhang(ByVal Tenkh As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Makh, Tenkh, Diachi, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, NgaySinh, Masothue, Active, ID FROM Khachhang WHERE Tenkh LIKE CONCAT('%', @p0, '%') ORDER BY Makh", Tenkh)
    End Function

    ''' <summary>
    ''' The picker's second mode: the customers whose code contains Makh; columns as GetKhachhang.
    ''' </summary>
    Public Function GetKhachhang2(ByVal Makh As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Makh, Tenkh, Diachi, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, NgaySinh, Masothue, Active, ID FROM Khachhang WHERE Makh LIKE CONCAT('%', @p0, '%') ORDER BY Makh", Makh)
    End Function

    ''' <summary>
    ''' The picker's third mode: the customers whose address contains Diachi; columns as GetKhachhang.
    ''' </summary>
    Public Function GetKhachhang3(ByVal Diachi As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Makh, Tenkh, Diachi, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, NgaySinh, Masothue, Active, ID FROM Khachhang WHERE Diachi LIKE CONCAT('%', @p0, '%') ORDER BY Makh", Diachi)
    End Function

    ''' <summary>
    ''' The picker's modes (ID, MaKH): 1 by name, 2 by code, 3 by address.
    ''' </summary>
    Public Function GetLuachonKHS() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, MaKH FROM LuachonKHS ORDER BY ID")
    End Function

    Public Function GetKhachhangID(ByVal ID As Integer) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Makh, Tenkh, Diachi, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, NgaySinh, Masothue, Active, Nguoimuhang, DcGiao, chietkhau, ckg FROM Khachhang WHERE ID = @p0", ID)
    End Function

    ''' <summary>
    ''' The ID of the customer with that code, 0 when there is none.
    ''' </summary>
    Public Function CheckMakh(ByVal Makh As String) As Integer
        Dim ID As Object = SqlDataAccess.ExecuteScalar("SELECT ID FROM Khachhang WHERE Makh = @p0", Makh)
        If ID Is Nothing Then Return 0
        Return CInt(ID)
    End Function

    ''' <summary>
    ''' The number of customers.
    ''' </summary>
    Public Function CheckKhachhang() As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Khachhang"))
    End Function

    ''' <summary>
    ''' Fax holds the customer type ("Loại KH"); a NgaySinh of Nothing is stored as NULL.
    ''' </summary>
    Public Sub InsertKhachhang(ByVal Makh As String, ByVal Tenkh As String, ByVal Diachi As String, ByVal Masothue As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Fax As String, ByVal Email As String, ByVal CMND As String, ByVal NgaySinh As Date, ByVal Active As Boolean)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO Khachhang (Makh, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, NgaySinh, Active) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)", _
            Makh, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, If(NgaySinh = Nothing, Nothing, CObj(NgaySinh.Date)), If(Active, 1, 0))
    End Sub

    ''' <summary>
    ''' A customer of channel MT: with the buyer, the delivery address, the discount and ckg.
    ''' </summary>
    Public Sub InsertKhachhangmt(ByVal Makh As String, ByVal Tenkh As String, ByVal Diachi As String, ByVal Masothue As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Fax As String, ByVal Active As Boolean, ByVal chietkhau As Double, ByVal DcGiao As String, ByVal ckg As Boolean, ByVal Nguoimuhang As String)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO Khachhang (Makh, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, Active, chietkhau, DcGiao, ckg, Nguoimuhang) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", _
            Makh, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, If(Active, 1, 0), chietkhau, DcGiao, If(ckg, 1, 0), Nguoimuhang)
    End Sub

    ''' <summary>
    ''' Updates the customer with that ID; the code is not changed, and a NgaySinh of Nothing is
    ''' stored as NULL.
    ''' </summary>
    Public Sub UpdateKhachhang(ByVal ID As Integer, ByVal Tenkh As String, ByVal Diachi As String, ByVal Masothue As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Fax As String, ByVal Email As String, ByVal CMND As String, ByVal NgaySinh As Date, ByVal Active As Boolean)
        SqlDataAccess.ExecuteNonQuery("UPDATE Khachhang SET Tenkh = @p1, Diachi = @p2, Masothue = @p3, Phuong = @p4, Quan = @p5, Thanhpho = @p6, Phone = @p7, Fax = @p8, Email = @p9, CMND = @p10, NgaySinh = @p11, Active = @p12 WHERE ID = @p0", _
            ID, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, Email, CMND, If(NgaySinh = Nothing, Nothing, CObj(NgaySinh.Date)), If(Active, 1, 0))
    End Sub

    Public Sub updateKhachhangmt(ByVal ID As Integer, ByVal Tenkh As String, ByVal Diachi As String, ByVal Masothue As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Fax As String, ByVal Active As Boolean, ByVal chietkhau As Double, ByVal DcGiao As String, ByVal ckg As Boolean, ByVal Nguoimuhang As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE Khachhang SET Tenkh = @p1, Diachi = @p2, Masothue = @p3, Phuong = @p4, Quan = @p5, Thanhpho = @p6, Phone = @p7, Fax = @p8, Active = @p9, chietkhau = @p10, DcGiao = @p11, ckg = @p12, Nguoimuhang = @p13 WHERE ID = @p0", _
            ID, Tenkh, Diachi, Masothue, Phuong, Quan, Thanhpho, Phone, Fax, If(Active, 1, 0), chietkhau, DcGiao, If(ckg, 1, 0), Nguoimuhang)
    End Sub

    ''' <summary>
    ''' Before a re-import every customer is set inactive; the sheet makes its own active again.
    ''' Returns the number of customers.
    ''' </summary>
    Public Function khoakhachang() As Integer
        Return SqlDataAccess.ExecuteNonQuery("UPDATE Khachhang SET Active = 0")
    End Function

    ''' <summary>
    ''' The first 2 characters of a new customer code.
    ''' </summary>
    Public Function GetMakh2kytudau() As String
        Return CStr(SqlDataAccess.ExecuteScalar("SELECT Giatri FROM Hethong WHERE ID = 10"))
    End Function

    ''' <summary>
    ''' The next customer number, 6 digits as text.
    ''' </summary>
    Public Function GetMakh6kytucuoi() As String
        Return CStr(SqlDataAccess.ExecuteScalar("SELECT Giatri FROM Hethong WHERE ID = 11"))
    End Function

    ''' <summary>
    ''' Stores the next customer number, e.g. 124 as "000124".
    ''' </summary>
    Public Sub UpdateMakh(ByVal Sokh As Double)
        SqlDataAccess.ExecuteNonQuery("UPDATE Hethong SET Giatri = @p0 WHERE ID = 11", Format(Sokh, "000000"))
    End Sub

    ''' <summary>
    ''' The customers with receivables: MaKH and TenKH first, then Diachi and the totals.
    ''' </summary>
    Public Function GetCongnoChonKH(ByVal Tenkh As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT k.Makh AS MaKH, k.Tenkh AS TenKH, k.Diachi, SUM(c.Phatsinh) AS Phatsinh, SUM(c.Thanhtoan) AS Thanhtoan, SUM(c.Phatsinh - c.Thanhtoan) AS Conlai " & _
            "FROM Khachhang k INNER JOIN Congno c ON c.MaKH = k.Makh WHERE k.Tenkh LIKE CONCAT('%', @p0, '%') GROUP BY k.Makh, k.Tenkh, k.Diachi ORDER BY k.Makh", Tenkh)
    End Function
#End Region

#Region "Thành phố, quận"
    Public Function GetThanpho() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Thanhpho FROM Thanhpho ORDER BY Thanhpho")
    End Function

    ''' <summary>
    ''' ID, Thanhpho: the edit forms pass column 1, the name, to Getquan.
    ''' </summary>
    Public Function GetThanpho2() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Thanhpho FROM Thanhpho ORDER BY Thanhpho")
    End Function

    ''' <summary>
    ''' The districts (dist) of the province with that name.
    ''' </summary>
    Public Function Getquan(ByVal Thanhpho As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT dist FROM Quan WHERE Thanhpho = @p0 ORDER BY dist", Thanhpho)
    End Function

    ''' <summary>
    ''' The number of provinces with that name (0 or 1).
    ''' </summary>
    Public Function CheckThanpho(ByVal Thanhpho As String) As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Thanhpho WHERE Thanhpho = @p0", Thanhpho))
    End Function
#End Region

#Region "Nhân viên"
    Public Function GetNhanvien() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Manv, Hoten, Ngaysinh, Ngayvao, Diachi, Phuong, Quan, Thanhpho, Phone, Email, Active, ID FROM Nhanvien ORDER BY Manv")
    End Function

    Public Function GetNhanvienID(ByVal ID As Integer) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Manv, Hoten, Ngaysinh, Ngayvao, Diachi, Phuong, Quan, Thanhpho, Phone, Email, Active FROM Nhanvien WHERE ID = @p0", ID)
    End Function

    ''' <summary>
    ''' The number of salespeople with that code (0 or 1).
    ''' </summary>
    Public Function CheckManv(ByVal Manv As String) As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Nhanvien WHERE Manv = @p0", Manv))
    End Function

    ''' <summary>
    ''' The number of salespeople.
    ''' </summary>
    Public Function CheckNhanvien() As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Nhanvien"))
    End Function

    ''' <summary>
    ''' Empty text is stored as "", as the edit form reads the columns into its boxes directly.
    ''' </summary>
    Public Sub InsertNhanvien(ByVal Manv As String, ByVal Hoten As String, ByVal Ngaysinh As Date, ByVal Ngayvao As Date, ByVal Diachi As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Email As String, ByVal Active As Boolean)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO Nhanvien (Manv, Hoten, Ngaysinh, Ngayvao, Diachi, Phuong, Quan, Thanhpho, Phone, Email, Active) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", _
            Manv, If(Hoten, ""), Ngaysinh.Date, Ngayvao.Date, If(Diachi, ""), If(Phuong, ""), If(Quan, ""), If(Thanhpho, ""), If(Phone, ""), If(Email, ""), If(Active, 1, 0))
    End Sub

    Public Sub UpdateNhanvien(ByVal ID As Integer, ByVal Hoten As String, ByVal Ngaysinh As Date, ByVal Ngayvao As Date, ByVal Diachi As String, ByVal Phuong As String, ByVal Quan As String, ByVal Thanhpho As String, ByVal Phone As String, ByVal Email As String, ByVal Active As Boolean)
        SqlDataAccess.ExecuteNonQuery("UPDATE Nhanvien SET Hoten = @p1, Ngaysinh = @p2, Ngayvao = @p3, Diachi = @p4, Phuong = @p5, Quan = @p6, Thanhpho = @p7, Phone = @p8, Email = @p9, Active = @p10 WHERE ID = @p0", _
            ID, If(Hoten, ""), Ngaysinh.Date, Ngayvao.Date, If(Diachi, ""), If(Phuong, ""), If(Quan, ""), If(Thanhpho, ""), If(Phone, ""), If(Email, ""), If(Active, 1, 0))
    End Sub
#End Region

#Region "Khách hàng - nhân viên"
    Public Sub InsertKhachhangNV(ByVal MaKH As String, ByVal MaNV As String)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES (@p0, @p1)", MaKH, MaNV)
    End Sub

    ''' <summary>
    ''' The customers (MaKH, TenKH, Diachi) linked to the salesperson, whose name contains Tenkh.
    ''' </summary>
    Public Function GetKhachhangNV(ByVal MaNV As String, ByVal Tenkh As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT k.Makh AS MaKH, k.Tenkh AS TenKH, k.Diachi FROM Khachhang k INNER JOIN KhachhangNV n ON n.MaKH = k.Makh " & _
            "WHERE n.MaNV = @p0 AND k.Tenkh LIKE CONCAT('%', @p1, '%') ORDER BY k.Makh", MaNV, Tenkh)
    End Function

    ''' <summary>
    ''' The customers (MaKH, TenKH, Diachi) not linked to the salesperson.
    ''' </summary>
    Public Function GetKhachhangNVNo(ByVal MaNV As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Makh AS MaKH, Tenkh AS TenKH, Diachi FROM Khachhang WHERE Makh NOT IN (SELECT MaKH FROM KhachhangNV WHERE MaNV = @p0) ORDER BY Makh", MaNV)
    End Function

    Public Sub DeleteKhachhangNV(ByVal MaKH As String, ByVal MaNV As String)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KhachhangNV WHERE MaKH = @p0 AND MaNV = @p1", MaKH, MaNV)
    End Sub

    ''' <summary>
    ''' Every salesperson link of the customer.
    ''' </summary>
    Public Sub DeleteKhachhangNV1(ByVal MaKH As String)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KhachhangNV WHERE MaKH = @p0", MaKH)
    End Sub

    ''' <summary>
    ''' Moves the customer from salesperson MaNV to MaNVNew.
    ''' </summary>
    Public Sub UpdateKhachhangNV(ByVal MaKH As String, ByVal MaNV As String, ByVal MaNVNew As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE KhachhangNV SET MaNV = @p2 WHERE MaKH = @p0 AND MaNV = @p1", MaKH, MaNV, MaNVNew)
    End Sub
#End Region

#Region "Sản phẩm, tồn kho"
    ''' <summary>
    ''' The brands (Nhansp).
    ''' </summary>
    Public Function GetSanphamS() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT DISTINCT NhanSP AS Nhansp FROM Sanpham WHERE NhanSP IS NOT NULL ORDER BY NhanSP")
    End Function

    ''' <summary>
    ''' The products whose name contains Tensp, with the columns frmSanpham's grid binds.
    ''' </summary>
    Public Function GetSPfilter3(ByVal Tensp As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT MaSP, TenSP, NhanSP, DVT, Gia, Dungtich, Category, Subbrand, OldItemcode, Nhan, mui, varUnit, Barcode FROM Sanpham WHERE TenSP LIKE CONCAT('%', @p0, '%') ORDER BY MaSP", Tensp)
    End Function

    ''' <summary>
    ''' The number of products.
    ''' </summary>
    Public Function CheckSanpham() As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Sanpham"))
    End Function

    ''' <summary>
    ''' A product from the Sanpham sheet; the cells arrive as they are (DVT, Gia and Dungtich may be
    ''' DBNull, an empty price is 0).
    ''' </summary>
    Public Sub InsertImportSanpham(ByVal MaSP As String, ByVal TenSP As String, ByVal NhanSP As String, ByVal DVT As Object, ByVal Gia As Object, ByVal Dungtich As Object)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO Sanpham (MaSP, TenSP, NhanSP, DVT, Gia, Dungtich) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", MaSP, TenSP, NhanSP, DVT, So(Gia), Dungtich)
    End Sub

    ''' <summary>
    ''' A stock row at zero for each product that has none.
    ''' </summary>
    Public Sub InsertCodeTonkho()
        SqlDataAccess.ExecuteNonQuery("INSERT INTO Tonkho (MaSP) SELECT MaSP FROM Sanpham WHERE MaSP NOT IN (SELECT MaSP FROM Tonkho)")
    End Sub

    ''' <summary>
    ''' The number of stock rows not at zero.
    ''' </summary>
    Public Function CheckTonkho() As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM Tonkho WHERE TonCK <> 0 OR TonHB <> 0 OR TonKM <> 0 OR TonTU <> 0"))
    End Function

    ''' <summary>
    ''' The opening stock of a product from the Tonkho sheet; an empty cell is 0.
    ''' </summary>
    Public Sub UpdateImportTonkho(ByVal MaSP As String, ByVal TonCK As Object, ByVal TonHB As Object, ByVal TonKM As Object, ByVal TonTU As Object)
        SqlDataAccess.ExecuteNonQuery("UPDATE Tonkho SET TonCK = @p1, TonHB = @p2, TonKM = @p3, TonTU = @p4 WHERE MaSP = @p0", MaSP, So(TonCK), So(TonHB), So(TonKM), So(TonTU))
    End Sub
#End Region

#Region "Chương trình khuyến mãi"
    ''' <summary>
    ''' The promotion types (LoaiCT, Diengiai).
    ''' </summary>
    Public Function GetLoaiCT() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT LoaiCT, Diengiai FROM LoaiCT ORDER BY LoaiCT")
    End Function

    ''' <summary>
    ''' The promotions (Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt, ID), the latest first.
    ''' </summary>
    Public Function GetCTKMss() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt, ID FROM CTKM ORDER BY Ngaybd DESC, Mact")
    End Function

    Public Function GetCTKMID(ByVal ID As Integer) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt, ID FROM CTKM WHERE ID = @p0", ID)
    End Function

    ''' <summary>
    ''' The promotion with that code.
    ''' </summary>
    Public Function GetCTKMM(ByVal Mact As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt, ID FROM CTKM WHERE Mact = @p0", Mact)
    End Function

    ''' <summary>
    ''' The number of promotions with that code (0 or 1).
    ''' </summary>
    Public Function CheckMaCTKM(ByVal Mact As String) As Integer
        Return CInt(SqlDataAccess.ExecuteScalar("SELECT COUNT(*) FROM CTKM WHERE Mact = @p0", Mact))
    End Function

    Public Sub InsertCTKM(ByVal Mact As String, ByVal Tenct As String, ByVal LoaiCT As String, ByVal TyleCK As Double, ByVal Ngaybd As Date, ByVal Ngaykt As Date)
        SqlDataAccess.ExecuteNonQuery("INSERT INTO CTKM (Mact, Tenct, LoaiCT, TyleCK, Ngaybd, Ngaykt) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", Mact, Tenct, LoaiCT, TyleCK, Ngaybd.Date, Ngaykt.Date)
    End Sub

    ''' <summary>
    ''' Updates the promotion with that ID; the code is not changed.
    ''' </summary>
    Public Sub UpdateCTKM(ByVal ID As Integer, ByVal Tenct As String, ByVal LoaiCT As String, ByVal TyleCK As Double, ByVal Ngaybd As Date, ByVal Ngaykt As Date)
        SqlDataAccess.ExecuteNonQuery("UPDATE CTKM SET Tenct = @p1, LoaiCT = @p2, TyleCK = @p3, Ngaybd = @p4, Ngaykt = @p5 WHERE ID = @p0", ID, Tenct, LoaiCT, TyleCK, Ngaybd.Date, Ngaykt.Date)
    End Sub

    ''' <summary>
    ''' The products the promotion applies to (MaSP, TenSP, DVT, Soluong to buy).
    ''' </summary>
    Public Function GetSPapdung(ByVal Mact As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT c.MaSP, s.TenSP, s.DVT, c.Soluong FROM CTKMSP c LEFT JOIN Sanpham s ON s.MaSP = c.MaSP WHERE c.Mact = @p0 ORDER BY c.ID", Mact)
    End Function

    ''' <summary>
    ''' The gifts of the promotion (MaSP, TenSP, DVT, Soluong given).
    ''' </summary>
    Public Function GetCTKMKM(ByVal Mact As String) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT c.MaSP, s.TenSP, s.DVT, c.Soluong FROM CTKMKM c LEFT JOIN Sanpham s ON s.MaSP = c.MaSP WHERE c.Mact = @p0 ORDER BY c.ID", Mact)
    End Function
#End Region

#Region "Import"
    ''' <summary>
    ''' Removes the rows whose cells are all empty (DBNull or blank text) and returns the table.
    ''' </summary>
    Public Function DeleteEmptyRows(ByVal dt As DataTable) As DataTable
        For i As Integer = dt.Rows.Count - 1 To 0 Step -1
            Dim Trong As Boolean = True
            For Each Value As Object In dt.Rows(i).ItemArray
                If Not IsDBNull(Value) AndAlso Trim(Value.ToString) <> "" Then
                    Trong = False
                    Exit For
                End If
            Next
            If Trong Then dt.Rows.RemoveAt(i)
        Next
        Return dt
    End Function
#End Region
End Class
