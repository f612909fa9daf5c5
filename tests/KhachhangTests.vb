''' <summary>
''' Covers adding and editing customers through two list windows, each opening its own edit form.
''' The tests check what is saved in Khachhang and the code counter in Hethong row 11. Hethong row 1
''' switches the edit form between two layouts. By default the code is generated and locked and the
''' extra fields are hidden. With 'MT' the code is typed by hand and the extra fields are shown and
''' saved. The tests also cover the order of checks on save, district reloading when the province
''' changes, and linking a salesperson from the list window.
''' </summary>
Public Class KhachhangTests
    ''' <summary>
    ''' Opens the list window from the given menu entry, clicks its Add button and runs the steps on
    ''' the edit dialog of type T. Returns the messages shown while the dialog was open.
    ''' </summary>
    Private Shared Function AddThrough(Of T As Form)(ByVal menu As String, ByVal steps As Action(Of T)) As List(Of String)
        Dim list = CType(UI.Open(menu), frmKhachhang)
        Return UI.Dialog(Of T)(Sub() list.btnAdd.PerformClick(), steps)
    End Function

    <Fact>
    Public Sub AddFillsCodeHidesMTFieldsAndAdvancesCounter()
        Db.Fresh()
        UI.Run(Sub()
                   Dim shown = AddThrough(Of frmKhachhangEdit)("Khách hàng", Sub(f)
                                                           ' On a fresh database the generated code is
                                                           ' KH000001, built from the counter in Hethong row
                                                           ' 11.
                                                           Assert.Equal("KH000001", f.txtMakh.Text)
                                                           Assert.False(f.txtMakh.Enabled)
                                                           ' Without the 'MT' setting in Hethong row 1, the
                                                           ' code box is locked and the extra fields stay
                                                           ' hidden.
                                                           Assert.False(f.txtmuahang.Visible)
                                                           f.txtTenkh.Text = "Cửa hàng An"
                                                           f.txtThanhpho.Value = "Hà Nội"
                                                           f.txtFax.Text = "Bán lẻ"
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                   ' A successful save shows no message.
                   Assert.Empty(shown)
                   Assert.Equal("Cửa hàng An|Hà Nội|Bán lẻ", Db.Scalar("SELECT CONCAT(Tenkh, '|', Thanhpho, '|', Fax) FROM Khachhang WHERE Makh = 'KH000001'"))
                   ' Saving advances the counter by one, stored as six zero-padded digits.
                   Assert.Equal("000002", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 11"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesEmptyNameMissingOrUnknownCityAndDuplicateCode()
        Db.Fresh()
        ' KH000001 already exists, so the generated code collides with it and only the last save
        ' reaches the duplicate check.
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh) VALUES ('KH000001', 'Cửa hàng An')")
        UI.Run(Sub()
                   Dim shown = AddThrough(Of frmKhachhangEdit)("Khách hàng", Sub(f)
                                                           ' The empty name is checked first.
                                                           f.btnSave.PerformClick()
                                                           f.txtTenkh.Text = "Cửa hàng Bình"
                                                           f.btnSave.PerformClick()
                                                           f.txtThanhpho.Value = "Cần Thơ"
                                                           ' The city is chosen and then deleted from Thanhpho,
                                                           ' so the save checks the chosen value against the
                                                           ' table and not just that a value is set.
                                                           Db.Exec("DELETE FROM Thanhpho WHERE Thanhpho = 'Cần Thơ'")
                                                           f.btnSave.PerformClick()
                                                           f.txtThanhpho.Value = "Hà Nội"
                                                           ' With a name and a valid city, the only remaining
                                                           ' refusal is the duplicate code.
                                                           f.btnSave.PerformClick()
                                                       End Sub)
                   Assert.Equal({"Vui lòng nhập tên khách hàng.", "Vui lòng chọn Thành phố/Tỉnh.",
                                 "Giá trị không hợp lệ, vui lòng chọn Thành phố/Tỉnh.",
                                 "Không thể thêm mã khách hàng KH000001" & vbCrLf & "Vì đã có mã khách hàng KH000001 trong hệ thống."}, shown)
                   ' None of the four saves inserted a row.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Khachhang")))
               End Sub)
    End Sub

    <Fact>
    Public Sub MTChannelShowsAndSavesExtraFields()
        Db.Fresh()
        ' Setting Hethong row 1 to 'MT' turns on the typed code and the extra fields.
        Db.Exec("UPDATE Hethong SET Giatri = 'MT' WHERE ID = 1")
        UI.Run(Sub()
                   AddThrough(Of frmKhachhangEdit)("Khách hàng", Sub(f)
                                               Assert.True(f.txtMakh.Enabled)
                                               Assert.True(f.txtmuahang.Visible)
                                               f.txtMakh.Text = "MT000007"
                                               f.txtTenkh.Text = "Siêu thị Sao"
                                               f.txtThanhpho.Value = "Đà Nẵng"
                                               f.txtdc.Text = "5"
                                               f.txtdcgh.Text = "Kho B"
                                               f.ckg.Checked = True
                                               f.txtmuahang.Text = "Chị Hoa"
                                               f.btnSave.PerformClick()
                                           End Sub)
                   ' The discount, the delivery address, the ckg checkbox stored as 1 and the
                   ' buyer name are all saved.
                   Assert.Equal("5|Kho B|1|Chị Hoa", Db.Scalar("SELECT CONCAT(chietkhau, '|', DcGiao, '|', ckg, '|', Nguoimuhang) FROM Khachhang WHERE Makh = 'MT000007'"))
                   ' The counter follows the typed code: MT000007 ends in 7, so the counter
                   ' becomes 000008.
                   Assert.Equal("000008", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 11"))
               End Sub)
    End Sub

    <Fact>
    Public Sub MTCodeNotEndingInDigitsAndEmptyDiscountSaveAndKeepCounter()
        Db.Fresh()
        Db.Exec("UPDATE Hethong SET Giatri = 'MT' WHERE ID = 1")
        UI.Run(Sub()
                   Dim shown = AddThrough(Of frmKhachhangEdit)("Khách hàng", Sub(f)
                                                           ' A code with no trailing digits still saves, and
                                                           ' the form then hides.
                                                           f.txtMakh.Text = "SAOVANG"
                                                           f.txtTenkh.Text = "Siêu thị Sao"
                                                           f.txtThanhpho.Value = "Đà Nẵng"
                                                           f.btnSave.PerformClick()
                                                           Assert.False(f.Visible)
                                                       End Sub)
                   ' The DMS edit form handles a code with no trailing digits in the same way.
                   shown.AddRange(AddThrough(Of frmKhachhangEditNew)("Khách hàng DMS", Sub(f)
                                                                    f.txtMakh.Text = "MTBIEN"
                                                                    f.txtTenkh.Text = "Siêu thị Biển"
                                                                    f.txtThanhpho.Value = "Đà Nẵng"
                                                                    f.btnSave.PerformClick()
                                                                    Assert.False(f.Visible)
                                                                End Sub))
                   Assert.Empty(shown)
                   ' Both customers were saved without a discount entered, and chietkhau is stored
                   ' as 0.
                   Assert.Equal("MTBIEN 0,SAOVANG 0", Db.Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', Makh, chietkhau) ORDER BY Makh) FROM Khachhang"))
                   ' Neither code ends in digits, so the counter keeps its fresh value of 000001.
                   Assert.Equal("000001", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 11"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditLoadsSavesAndProvinceReloadsDistricts()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Diachi, Thanhpho, Quan, Active) VALUES ('KH000001', 'Cửa hàng An', '12 Trần Phú', 'Hà Nội', 'Cầu Giấy', 1)")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Khách hàng"), frmKhachhang)
                   UI.Dialog(Of frmKhachhangEdit)(Sub() list.btnEdit.PerformClick(),
                       Sub(f)
                           ' The edit form loads the fields of the selected grid row.
                           Assert.Equal("KH000001|Cửa hàng An|12 Trần Phú", f.txtMakh.Text & "|" & f.txtTenkh.Text & "|" & f.txtDiachi.Text)
                           Assert.True(f.txtActive.Checked)
                           Assert.Equal("Cầu Giấy", f.txtQuan.Text)
                           ' Changing the province reloads the txtQuan list; the fresh database
                           ' holds three districts for the new province.
                           f.txtThanhpho.Value = "Đà Nẵng"
                           Assert.Equal(3, CType(f.txtQuan.DataSource, DataTable).Rows.Count)
                           f.txtQuan.Value = "Hải Châu"
                           f.txtTenkh.Text = "Cửa hàng An Phát"
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal("Cửa hàng An Phát|Đà Nẵng|Hải Châu", Db.Scalar("SELECT CONCAT(Tenkh, '|', Thanhpho, '|', Quan) FROM Khachhang"))
                   ' NgaySinh was NULL and stays NULL after the save rather than getting a default
                   ' date.
                   Assert.Equal(DBNull.Value, Db.Scalar("SELECT NgaySinh FROM Khachhang"))
                   ' The list grid shows the new name after the dialog closes.
                   Assert.Equal("Cửa hàng An Phát", list.GridData.GetValue("Tenkh"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DMSListAddsAndEditsThroughItsForm()
        Db.Fresh()
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Khách hàng DMS"), frmDMS)
                   UI.Dialog(Of frmKhachhangEditNew)(Sub() list.btnAdd.PerformClick(),
                       Sub(f)
                           ' The DMS form generates its code from the same Hethong row 11 counter.
                           Assert.Equal("KH000001", f.txtMakh.Text)
                           f.txtTenkh.Text = "Tạp hóa Minh"
                           f.txtThanhpho.Value = "Cần Thơ"
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal("000002", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 11"))
                   ' These columns are set directly in the database and are never typed into the
                   ' form, so the edit must keep them.
                   Db.Exec("UPDATE Khachhang SET Email = 'minh@example.com', CMND = '0123', NgaySinh = '1990-02-01'")
                   UI.Dialog(Of frmKhachhangEditNew)(Sub() list.btnEdit.PerformClick(),
                       Sub(f)
                           Assert.Equal("Tạp hóa Minh", f.txtTenkh.Text)
                           f.txtPhone.Text = "0909"
                           f.btnSave.PerformClick()
                       End Sub)
                   ' CONCAT_WS skips NULLs, so a lost column would shorten the string and fail the
                   ' match.
                   Assert.Equal("Tạp hóa Minh|Cần Thơ|0909|minh@example.com|0123|1990-02-01", Db.Scalar("SELECT CONCAT_WS('|', Tenkh, Thanhpho, Phone, Email, CMND, NgaySinh) FROM Khachhang WHERE Makh = 'KH000001'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DMSFormRefusesEmptyNameMissingCityAndDuplicateCode()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh) VALUES ('KH000001', 'Cửa hàng An')")
        UI.Run(Sub()
                   Dim shown = AddThrough(Of frmKhachhangEditNew)("Khách hàng DMS", Sub(f)
                                                               ' The checks run in the same order as in the other
                                                               ' form: name, then city, then duplicate code. No
                                                               ' deleted-city case is tried here.
                                                               f.btnSave.PerformClick()
                                                               f.txtTenkh.Text = "Tạp hóa Minh"
                                                               f.btnSave.PerformClick()
                                                               f.txtThanhpho.Value = "Hà Nội"
                                                               f.btnSave.PerformClick()
                                                           End Sub)
                   Assert.Equal({"Vui lòng nhập tên khách hàng.", "Vui lòng chọn Thành phố/Tỉnh.",
                                 "Không thể thêm mã khách hàng KH000001" & vbCrLf & "Vì đã có mã khách hàng KH000001 trong hệ thống."}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub NhanvienButtonLinksAnUnlinkedSalesperson()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh) VALUES ('KH000001', 'Cửa hàng An')")
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình'), ('SM-0002', 'Lê Chi')")
        ' SM-0001 is already linked to KH000001.
        Db.Exec("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES ('KH000001', 'SM-0001')")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Khách hàng"), frmKhachhang)
                   UI.Dialog(Of frmChonNhanvienEdit)(Sub() list.btnNhanvien.PerformClick(),
                       Sub(f)
                           ' The picker lists only salespeople not yet linked to the customer, so
                           ' only SM-0002 remains.
                           Assert.Equal(1, f.GridData.RowCount)
                           Assert.Equal("SM-0002", f.GridData.GetRow(0).Cells(0).Value)
                           f.btnSelect.PerformClick()
                       End Sub)
                   ' Selecting adds a new link row for SM-0002.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM KhachhangNV WHERE MaKH = 'KH000001' AND MaNV = 'SM-0002'")))
               End Sub)
    End Sub
End Class
