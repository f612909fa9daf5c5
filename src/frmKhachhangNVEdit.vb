' Lets the user pick an entry in txtManvNew, shows the MaKH rows that GetKhachhangNVNo returns for
' it in ListViewOld, and move rows between ListViewOld and ListViewNew. On OK, each row in
' ListViewNew is passed with the picked value to InsertKhachhangNV and the form closes. Changing
' the pick reloads ListViewOld and empties ListViewNew, so rows moved earlier are dropped.
Option Compare Text

Public Class frmKhachhangNVEdit

    ''' <summary>
    ''' Every method that uses this field first assigns a new ClMaster to it.
    ''' </summary>
    Dim objKhachhang As ClMaster

    ''' <summary>
    ''' Raised once for each row inserted in btnOK_Click.
    ''' </summary>
    Event modeadd()

    Private Sub FillNhanvien()
        objKhachhang = New ClMaster()
        ' Hoten is shown in the control; Manv is the value later read through txtManvNew.Value.
        txtManvNew.DataSource = objKhachhang.GetNhanvien.Tables(0)
        txtManvNew.DisplayMember = "Hoten"
        txtManvNew.ValueMember = "Manv"
    End Sub

    ''' <summary>
    ''' Each row becomes an item whose text is MaKH, with TenKH and Diachi as subitems 1 and 2. The
    ''' move buttons copy exactly these three columns.
    ''' </summary>
    Private Sub FillGrid(ByVal MaNV As String)
        Dim dlg As New frmStatus
        dlg.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        objKhachhang = New ClMaster()
        Dim dtSource As DataTable = objKhachhang.GetKhachhangNVNo(MaNV).Tables(0)
        ListViewOld.Items.Clear()
        For i As Integer = 0 To dtSource.Rows.Count - 1
            ' ListViewOld is cleared first, so Items(i) is always the item just added for row i.
            ListViewOld.Items.Add(dtSource.Rows(i)("MaKH").ToString)
            ListViewOld.Items(i).SubItems.Add(dtSource.Rows(i)("TenKH").ToString)
            ListViewOld.Items(i).SubItems.Add(dtSource.Rows(i)("Diachi").ToString)
        Next

        dlg.Close()
    End Sub

    Private Sub frmKhachhangNVEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillNhanvien()
    End Sub

    Private Sub txtManvNew_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManvNew.ValueChanged
        ' Loads ListViewOld for the new value, then empties ListViewNew so the two lists do not
        ' keep rows from the previous pick.
        FillGrid(txtManvNew.Value)
        ListViewNew.Items.Clear()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region "Add"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If ListViewOld.SelectedItems Is Nothing Then
            Exit Sub
        Else

            Dim lvi As ListViewItem
            For Each item As ListViewItem In ListViewOld.SelectedItems
                With ListViewNew
                    ' item.Index is the item's current position in ListViewOld, so its text and
                    ' subitems are read from that row.
                    lvi = .Items.Add(ListViewOld.Items(item.Index).Text)
                    lvi.SubItems.Add(ListViewOld.Items(item.Index).SubItems(1).Text)
                    lvi.SubItems.Add(ListViewOld.Items(item.Index).SubItems(2).Text)
                End With
                ListViewOld.Items.Remove(item)
            Next

        End If

    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        ' Copies every row in order and clears the source only after the loop, so the indexes stay
        ' valid while copying.
        For i As Integer = 0 To ListViewOld.Items.Count - 1
            Dim lvi As ListViewItem = ListViewNew.Items.Add(ListViewOld.Items(i).Text)
            lvi.SubItems.Add(ListViewOld.Items(i).SubItems(1).Text)
            lvi.SubItems.Add(ListViewOld.Items(i).SubItems(2).Text)
        Next
        ListViewOld.Items.Clear()
    End Sub

#End Region

#Region "Remove"
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If ListViewNew.SelectedItems Is Nothing Then
            Exit Sub
        Else
            Dim lvi As ListViewItem
            For Each item As ListViewItem In ListViewNew.SelectedItems
                With ListViewOld
                    lvi = .Items.Add(ListViewNew.Items(item.Index).Text)
                    lvi.SubItems.Add(ListViewNew.Items(item.Index).SubItems(1).Text)
                    lvi.SubItems.Add(ListViewNew.Items(item.Index).SubItems(2).Text)
                End With
                ListViewNew.Items.Remove(item)
            Next
        End If

    End Sub
    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        ' Same as btnAddAll_Click, in the other direction.
        For i As Integer = 0 To ListViewNew.Items.Count - 1
            Dim lvi As ListViewItem = ListViewOld.Items.Add(ListViewNew.Items(i).Text)
            lvi.SubItems.Add(ListViewNew.Items(i).SubItems(1).Text)
            lvi.SubItems.Add(ListViewNew.Items(i).SubItems(2).Text)
        Next
        ListViewNew.Items.Clear()
    End Sub

#End Region



    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With nothing picked, the user is prompted and the form stays open.
        If txtManvNew.Value = String.Empty Then
            MsgBox("Chọn nhân viên bán hàng.", MsgBoxStyle.Information, "Chọn nhân viên")
            txtManvNew.Focus()
        Else
            ' With ListViewNew empty, the form closes without inserting anything.
            If ListViewNew.Items.Count > 0 Then
                For i = 0 To ListViewNew.Items.Count - 1
                    objKhachhang = New ClMaster()
                    ' Sends the row's first column, which is MaKH as loaded by FillGrid, together
                    ' with the picked Manv.
                    objKhachhang.InsertKhachhangNV(ListViewNew.Items(i).Text, txtManvNew.Value)
                    RaiseEvent modeadd()
                Next

            End If

            Me.Close()
        End If
    End Sub
End Class
