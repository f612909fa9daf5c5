''' <summary>
''' Adds and edits salespeople through the list window's edit form. It checks Nhanvien and the
''' refreshed grid, including the order of refusals on save.
''' </summary>
Public Class NhanvienTests
    <Fact>
    Public Sub AddSavesSalesperson()
        Db.Fresh()
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Nhân viên"), frmNhanvien)
                   Dim shown = UI.Dialog(Of frmNhanvienEdit)(Sub() list.btnAdd.PerformClick(),
                       Sub(f)
                           f.txtManv.Text = "SM-0001"
                           f.txtHoten.Text = "Trần Bình"
                           f.txtThanhpho.Value = "Hà Nội"
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Empty(shown)
                   Assert.Equal("Trần Bình", Db.Scalar("SELECT Hoten FROM Nhanvien WHERE Manv = 'SM-0001'"))
                   ' The list grid picks up the new row after the dialog closes.
                   Assert.Equal(1, list.GridData.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRefusesDuplicateLongCodeAndMissingCity()
        Db.Fresh()
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten) VALUES ('SM-0001', 'Trần Bình')")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Nhân viên"), frmNhanvien)
                   Dim shown = UI.Dialog(Of frmNhanvienEdit)(Sub() list.btnAdd.PerformClick(),
                       Sub(f)
                           f.txtHoten.Text = "Lê Chi"
                           f.txtThanhpho.Value = "Hà Nội"
                           ' The duplicate check runs with a name and city already filled in, so
                           ' its message comes first.
                           f.txtManv.Text = "SM-0001"
                           f.btnSave.PerformClick()
                           ' A nine-character code is refused with the same message as an empty
                           ' code, while the seven-character SM-0001 passed this check.
                           f.txtManv.Text = "SM-000012"
                           f.btnSave.PerformClick()
                           f.txtManv.Text = "SM-0002"
                           ' SelectedIndex -1 clears the city, which gives the last refusal.
                           f.txtThanhpho.SelectedIndex = -1
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal({"Không thể thêm mã nhân viên SM-0001" & vbCrLf & "Vì đã có mã nhân viên SM-0001 trong hệ thống.",
                                 "Vui lòng nhập mã nhân viên.", "Vui lòng chọn Thành phố/Tỉnh."}, shown)
                   ' None of the three saves inserted a row.
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM Nhanvien")))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditSavesChangesWithCodeLocked()
        Db.Fresh()
        Db.Exec("INSERT INTO Nhanvien (Manv, Hoten, Ngaysinh, Ngayvao, Diachi, Phuong, Quan, Thanhpho, Phone, Email) VALUES ('SM-0001', 'Trần Bình', '1990-05-01', '2020-01-02', '', '', '', 'Hà Nội', '', '')")
        UI.Run(Sub()
                   Dim list = CType(UI.Open("Nhân viên"), frmNhanvien)
                   UI.Dialog(Of frmNhanvienEdit)(Sub() list.btnEdit.PerformClick(),
                       Sub(f)
                           ' In edit mode the code box is locked, so the key cannot change.
                           Assert.False(f.txtManv.Enabled)
                           Assert.Equal("SM-0001", f.txtManv.Text)
                           ' Dates load into the pickers, and only the date part is compared.
                           Assert.Equal(#5/1/1990#, f.txtNgaysinh.Value.Date)
                           f.txtHoten.Text = "Trần Văn Bình"
                           f.txtThanhpho.Value = "Đà Nẵng"
                           f.btnSave.PerformClick()
                       End Sub)
                   Assert.Equal("Trần Văn Bình|Đà Nẵng", Db.Scalar("SELECT CONCAT(Hoten, '|', Thanhpho) FROM Nhanvien WHERE Manv = 'SM-0001'"))
                   ' The grid row shows the new name after the save.
                   Assert.Equal("Trần Văn Bình", list.GridData.GetRow(0).Cells("Hoten").Value)
               End Sub)
    End Sub
End Class
