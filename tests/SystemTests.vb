''' <summary>
''' Checks the system screens against the Hethong and Chuky tables. An edit typed into a grid cell
''' must reach the database at once, with no save click, and closing a settings window must raise
''' its event once. RowOf maps a record ID to a grid row, so edits hit the right record whatever
''' order the grid shows. The lock form is built directly, not from the menu, and must accept only
''' the code stored in Hethong.
''' </summary>
Public Class SystemTests
    ''' <summary>
    ''' Scans the rows in order and returns the index of the first whose ID cell equals id, or -1
    ''' when none does.
    ''' </summary>
    Private Shared Function RowOf(ByVal grid As Janus.Windows.GridEX.GridEX, ByVal id As Integer) As Integer
        For i = 0 To grid.RowCount - 1
            If CInt(grid.GetRow(i).Cells("ID").Value) = id Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub SystemInfoSavesEditedValue()
        Db.Fresh()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Thông tin hệ thống"), frmSystemInfo)
                   Assert.Equal(CLng(Db.Scalar("SELECT COUNT(*) FROM Hethong WHERE Nhom = 'NPP'")), CLng(frm.GridData.RowCount))
                   GridInput.EditCell(frm.GridData, RowOf(frm.GridData, 2), "Giatri", "NPP Bình Minh")
                   ' The database is read right after the editor is left, with no save button, so
                   ' the grid itself must write the value.
                   Assert.Equal("NPP Bình Minh", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 2"))
                   Dim closed = 0
                   ' btnSystemInfo is an event of the form here, not a button. The counter proves
                   ' that one close raises it exactly once.
                   AddHandler frm.btnSystemInfo, Sub() closed += 1
                   frm.btnClose.PerformClick()
                   Assert.Equal(1, closed)
                   ' After the close, opening the menu item again must show the value saved above.
                   frm = CType(UI.Open("Thông tin hệ thống"), frmSystemInfo)
                   Assert.Equal("NPP Bình Minh", frm.GridData.GetRow(RowOf(frm.GridData, 2)).Cells("Giatri").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub SystemFTPSavesEditedValue()
        Db.Fresh()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("FTP"), frmSystemFTP)
                   Assert.Equal(CLng(Db.Scalar("SELECT COUNT(*) FROM Hethong WHERE Nhom = 'FTP'")), CLng(frm.GridData.RowCount))
                   GridInput.EditCell(frm.GridData, RowOf(frm.GridData, 7), "Giatri", "ftpuser")
                   Assert.Equal("ftpuser", Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 7"))
                   Dim closed = 0
                   AddHandler frm.btnSystemFTP, Sub() closed += 1
                   frm.btnClose.PerformClick()
                   Assert.Equal(1, closed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChukyListsChosenYearAndSavesStatus()
        Db.Fresh()
        Db.Exec("INSERT INTO Chuky (Nam, Thang, Ngaybd, Ngaykt, Trangthai) VALUES (2020, 1, '2020-01-01', '2020-01-31', 'N')")
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Chu kỳ bán hàng"), frmSystemChuky)
                   ' Twelve rows show before a year is set, though only the 2020 row was inserted.
                   ' Setting txtNam to 2020 must narrow the grid to that single row.
                   Assert.Equal(12, frm.GridData.RowCount)
                   frm.txtNam.Value = 2020
                   Assert.Equal(1, frm.GridData.RowCount)
                   GridInput.EditCell(frm.GridData, 0, "Trangthai", "Y")
                   Assert.Equal("Y", Db.Scalar("SELECT Trangthai FROM Chuky WHERE Nam = 2020"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChukyShowsAYearPickedAgainAfterUnknownText()
        Db.Fresh()
        UI.Run(Sub()
                   Dim frm = CType(UI.Open("Chu kỳ bán hàng"), frmSystemChuky)
                   ' Text that matches no listed year empties the grid. Picking index 0 afterwards
                   ' must bring back the twelve rows.
                   frm.txtNam.Text = "2019"
                   Assert.Equal(0, frm.GridData.RowCount)
                   frm.txtNam.SelectedIndex = 0
                   Assert.Equal(12, frm.GridData.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub LockAcceptsOnlyTheCode()
        Db.Fresh()
        UI.Run(Sub()
                   Dim frm As New frmLock
                   frm.Show()
                   frm.txtPass1.Text = "sai"
                   Dim shown = UI.Messages(Sub() frm.btnOk.PerformClick())
                   Assert.Equal({"Vui lòng nhập lại mã khóa"}, shown)
                   ' A wrong code leaves the shared lockpw flag false and clears the box for
                   ' another try.
                   Assert.False(frmLock.lockpw)
                   Assert.Equal("", frm.txtPass1.Text)
                   ' The accepted code is whatever Hethong row 5 holds, so the test follows that
                   ' value if it changes.
                   frm.txtPass1.Text = CStr(Db.Scalar("SELECT Giatri FROM Hethong WHERE ID = 5"))
                   frm.btnOk.PerformClick()
                   Assert.True(frmLock.lockpw)
                   Assert.True(frm.IsDisposed)
               End Sub)
    End Sub
End Class
