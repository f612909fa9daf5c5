''' <summary>
''' Checks the two customer–salesperson forms against the KhachhangNV link table. One form moves
''' some or all of one salesperson's customers to another; the other assigns customers to a
''' salesperson. Seed gives SM-0001 two customers and leaves KH000003 and SM-0002 with no links, and
''' Links reads the result back for each salesperson.
''' </summary>
Public Class KhachhangNVTests
    Private Shared Sub Seed()
        Db.Fresh()
        Db.Exec("INSERT INTO Khachhang (Makh, Tenkh, Diachi) VALUES ('KH000001', 'Cửa hàng An', 'A'), ('KH000002', 'Cửa hàng Bình', 'B'), ('KH000003', 'Cửa hàng Chi', 'C')")
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình'), ('SM-0002', 'Lê Chi')")
        Db.Exec("INSERT INTO KhachhangNV (MaKH, MaNV) VALUES ('KH000001', 'SM-0001'), ('KH000002', 'SM-0001')")
    End Sub

    ''' <summary>
    ''' Returns the linked MaKH values sorted and comma-joined. GROUP_CONCAT gives NULL when there
    ''' are no rows, and IFNULL turns that into an empty string, so a salesperson left with no
    ''' customers compares equal to "".
    ''' </summary>
    Private Shared Function Links(ByVal manv As String) As String
        Return CStr(Db.Scalar("SELECT IFNULL(GROUP_CONCAT(MaKH ORDER BY MaKH), '') FROM KhachhangNV WHERE MaNV = @p0", manv))
    End Function

    <Fact>
    Public Sub ChangeMovesChosenCustomersToNewSalesperson()
        Seed()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmKhachhangChange)(Sub() UI.Open("Chuyển khách hàng"),
                       Sub(f)
                           f.txtManv.Value = "SM-0001"
                           ' Choosing the current salesperson fills ListViewOld with the two
                           ' linked customers.
                           Assert.Equal(2, f.ListViewOld.Items.Count)
                           f.ListViewOld.Items(0).Selected = True
                           ' btnAdd moves only the selected item into ListViewNew.
                           f.btnAdd.PerformClick()
                           Assert.Equal("KH000001", f.ListViewNew.Items(0).Text)
                           f.txtManvNew.Value = "SM-0002"
                           f.btnOK.PerformClick()
                       End Sub)
                   ' A successful move shows no message.
                   Assert.Empty(shown)
                   Assert.Equal("KH000002", Links("SM-0001"))
                   Assert.Equal("KH000001", Links("SM-0002"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeRefusesNoOrSameSalespersonThenMovesAll()
        Seed()
        UI.Run(Sub()
                   Dim shown = UI.Dialog(Of frmKhachhangChange)(Sub() UI.Open("Chuyển khách hàng"),
                       Sub(f)
                           f.txtManv.Value = "SM-0001"
                           f.btnAddAll.PerformClick()
                           ' btnAddAll moves every item out of ListViewOld.
                           Assert.Equal(0, f.ListViewOld.Items.Count)
                           ' OK is clicked first with no new salesperson and then with the same
                           ' one. Both are refused, and the check that follows proves no link
                           ' changed.
                           f.btnOK.PerformClick()
                           f.txtManvNew.Value = "SM-0001"
                           f.btnOK.PerformClick()
                           Assert.Equal("KH000001,KH000002", Links("SM-0001"))
                           f.txtManvNew.Value = "SM-0002"
                           f.btnOK.PerformClick()
                       End Sub)
                   Assert.Equal({"Chọn nhân viên bán hàng mới.", "Nhân viên bán hàng mới phải khác với nhân viên bán hàng hiện tại."}, shown)
                   ' After moving everyone, SM-0001 is left with no links.
                   Assert.Equal("", Links("SM-0001"))
                   Assert.Equal("KH000001,KH000002", Links("SM-0002"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AssignLinksChosenUnlinkedCustomers()
        Seed()
        UI.Run(Sub()
                   UI.Dialog(Of frmKhachhangNVEdit)(Sub() UI.Open("Phân khách hàng"),
                       Sub(f)
                           f.txtManvNew.Value = "SM-0001"
                           ' The list shows customers not yet linked to the chosen salesperson:
                           ' only KH000003 for SM-0001, and all three for SM-0002, who has none.
                           Assert.Equal({"KH000003"}, f.ListViewOld.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                           f.txtManvNew.Value = "SM-0002"
                           Assert.Equal(3, f.ListViewOld.Items.Count)
                           ' This item is KH000003, the only customer picked for the new link.
                           f.ListViewOld.Items(2).Selected = True
                           f.btnAdd.PerformClick()
                           f.btnOK.PerformClick()
                       End Sub)
                   Assert.Equal("KH000003", Links("SM-0002"))
               End Sub)
    End Sub
End Class
