''' <summary>
''' The settings (table Hethong), the sales cycles (Chuky) and the clearing that frmNewData and
''' frmTonkhoImport run. Setting IDs: 1 channel code, 2 distributor name, 3 distributor address,
''' 4 distributor file name, 5 lock code, 6 to 9 FTP, 10 and 11 the next customer code.
''' </summary>
Public Class ClSystem
    Private Function GetGiatri(ByVal ID As Integer) As String
        Return CStr(SqlDataAccess.ExecuteScalar("SELECT Giatri FROM Hethong WHERE ID = @p0", ID))
    End Function

    ''' <summary>
    ''' The channel code, "MT" or "GT".
    ''' </summary>
    Public Function GetSystemcn() As String
        Return GetGiatri(1)
    End Function

    ''' <summary>
    ''' The distributor's rows (ID, Diengiai, Giatri) that frmSystemInfo edits.
    ''' </summary>
    Public Function GetSystemInfo() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Diengiai, Giatri FROM Hethong WHERE Nhom = 'NPP' ORDER BY ID")
    End Function

    ''' <summary>
    ''' The FTP rows (ID, Diengiai, Giatri) that frmSystemFTP edits.
    ''' </summary>
    Public Function GetSystemFTP() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Diengiai, Giatri FROM Hethong WHERE Nhom = 'FTP' ORDER BY ID")
    End Function

    Public Sub UpdateNPP(ByVal ID As Integer, ByVal Giatri As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE Hethong SET Giatri = @p1 WHERE ID = @p0", ID, Giatri)
    End Sub

    ''' <summary>
    ''' The distributor's address, in Tables(0).Rows(0)("Giatri").
    ''' </summary>
    Public Function GetSystemInfodaichi() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Giatri FROM Hethong WHERE ID = 3")
    End Function

    ''' <summary>
    ''' The distributor's name, in Tables(0).Rows(0)("Giatri").
    ''' </summary>
    Public Function GetSystemInfoNPP() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT Giatri FROM Hethong WHERE ID = 2")
    End Function

    Public Function GetFilenameNPP() As String
        Return GetGiatri(4)
    End Function

    Public Function GetLockpw() As String
        Return GetGiatri(5)
    End Function

    ''' <summary>
    ''' The years that have cycles (column Nam), the latest first.
    ''' </summary>
    Public Function GetChuky() As DataSet
        Return SqlDataAccess.GetDataSet("SELECT DISTINCT Nam FROM Chuky ORDER BY Nam DESC")
    End Function

    Public Function GetChukylist(ByVal Nam As Integer) As DataSet
        Return SqlDataAccess.GetDataSet("SELECT ID, Nam, Thang, Ngaybd, Ngaykt, Trangthai FROM Chuky WHERE Nam = @p0 ORDER BY Ngaybd", Nam)
    End Function

    ''' <summary>
    ''' Trangthai "Y" marks the current cycle, "N" the others.
    ''' </summary>
    Public Sub UpdateChuky(ByVal ID As Integer, ByVal Trangthai As String)
        SqlDataAccess.ExecuteNonQuery("UPDATE Chuky SET Trangthai = @p1 WHERE ID = @p0", ID, Trangthai)
    End Sub

#Region "Tạo dữ liệu mới"
    Public Sub DeleteNewDataKH()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KhachhangNV")
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Khachhang")
    End Sub

    Public Sub DeleteNewDataNV()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KhachhangNV")
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Nhanvien")
    End Sub

    Public Sub UpdateNewDataTonkho()
        SqlDataAccess.ExecuteNonQuery("UPDATE Tonkho SET TonCK = 0, TonHB = 0, TonKM = 0, TonTU = 0")
    End Sub

    Public Sub DeleteNewDataNK()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Nhapkho")
    End Sub

    Public Sub DeleteNewDataXK()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM XuatkhoCT")
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Xuatkho")
    End Sub

    Public Sub DeleteNewcn1()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Congno")
    End Sub

    Public Sub DeleteNewKMHB()
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KMHB")
    End Sub

    ''' <summary>
    ''' After an opening-stock import: the imported figures are the stock at the end of Ngay, so the
    ''' stock movements up to that day (receipts, issue slips and their lines, KMHB conversions)
    ''' are removed. Receivables are kept.
    ''' </summary>
    Public Sub xoadata(ByVal Ngay As Date)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Nhapkho WHERE Ngay <= @p0", Ngay.Date)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM XuatkhoCT WHERE MaXK IN (SELECT MaXK FROM Xuatkho WHERE Ngay <= @p0)", Ngay.Date)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM Xuatkho WHERE Ngay <= @p0", Ngay.Date)
        SqlDataAccess.ExecuteNonQuery("DELETE FROM KMHB WHERE Ngay <= @p0", Ngay.Date)
    End Sub
#End Region
End Class
