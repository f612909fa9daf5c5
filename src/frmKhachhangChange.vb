' Lets the user reassign customers from one salesperson to another. Both employee boxes are bound
' to GetNhanvien results, showing Hoten and holding Manv. Picking the current salesperson loads
' that person's customers into ListViewOld and empties ListViewNew, and the move buttons shift
' rows between the two lists. On OK, each row left in ListViewNew is passed to ClMaster with the
' old and new codes, and modechange is raised for each row. With Option Compare Text, the string
' comparisons in btnOK_Click ignore case.
Option Compare Text
Imports System.Data
Public Class frmKhachhangChange
    ''' <summary>
    ''' Shared by every method; it is replaced with a new ClMaster before each load and before each
    ''' customer is reassigned.
    ''' </summary>
    Private objKhachhang As ClMaster
    ''' <summary>
    ''' Raised once per reassigned customer, so three moved rows raise it three times and an empty
    ''' ListViewNew raises it zero times.
    ''' </summary>
    Public Event modechange()
#Region "Custom Function"
    Private Sub FillNhanvien()
        objKhachhang = New ClMaster
        txtManv.DataSource = objKhachhang.GetNhanvien().Tables(0)
        txtManv.DisplayMember = "Hoten"
        txtManv.ValueMember = "Manv"
        ' The second box gets its own GetNhanvien call instead of reusing the first table.
        txtManvNew.DataSource = objKhachhang.GetNhanvien().Tables(0)
        txtManvNew.DisplayMember = "Hoten"
        txtManvNew.ValueMember = "Manv"
    End Sub
#End Region

#Region "Khai bao su kien"
    Private Sub frmKhachhangChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillNhanvien()
    End Sub

    Private Sub txtManv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManv.ValueChanged
        Call FillGrid(txtManv.Value)
        ' Rows in ListViewNew came from the previous salesperson, but OK sends txtManv.Value as
        ' the old code, so they are dropped.
        ListViewNew.Items.Clear()
    End Sub

    Private Sub FillGrid(ByVal MaNV As String)
        objKhachhang = New ClMaster
        Dim dtKH As DataTable
        dtKH = objKhachhang.GetKhachhangNV(MaNV, "").Tables(0)
        Dim k As Integer
        ListViewOld.Items.Clear()
        For k = 0 To dtKH.Rows.Count - 1
            ' Row layout is Text = MaKH, SubItems(1) = TenKH, SubItems(2) = Diachi; the move
            ' buttons copy by these indexes. Items(k) matches row k because the list was just
            ' cleared.
            ListViewOld.Items.Add(dtKH.Rows(k)("MaKH").ToString)
            ListViewOld.Items(k).SubItems.Add(dtKH.Rows(k)("TenKH").ToString)
            ListViewOld.Items(k).SubItems.Add(dtKH.Rows(k)("Diachi").ToString)
        Next
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Thêm một mục
        Dim objItem As ListViewItem
        If ListViewOld.SelectedItems Is Nothing Then Return
        For Each iItem As ListViewItem In ListViewOld.SelectedItems
            With ListViewNew
                ' Copies the three columns into the other list before removing the source row.
                objItem = .Items.Add(ListViewOld.Items(iItem.Index).Text)
                objItem.SubItems.Add(ListViewOld.Items(iItem.Index).SubItems(1).Text)
                objItem.SubItems.Add(ListViewOld.Items(iItem.Index).SubItems(2).Text)
            End With
            ListViewOld.Items.Remove(iItem)
        Next

    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        ' Thêm toàn bộ mục
        Dim hItem As Integer
        ' All rows are copied first and the source is cleared afterwards, so the indexes stay
        ' valid during the loop.
        For hItem = 0 To ListViewOld.Items.Count - 1
            With ListViewNew.Items.Add(ListViewOld.Items(hItem).Text)
                .SubItems.Add(ListViewOld.Items(hItem).SubItems(1).Text)
                .SubItems.Add(ListViewOld.Items(hItem).SubItems(2).Text)
            End With
        Next
        ListViewOld.Items.Clear()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim objItem As ListViewItem
        If ListViewNew.SelectedItems Is Nothing Then Return
        For Each iItem As ListViewItem In ListViewNew.SelectedItems
            With ListViewOld
                objItem = .Items.Add(ListViewNew.Items(iItem.Index).Text)
                objItem.SubItems.Add(ListViewNew.Items(iItem.Index).SubItems(1).Text)
                objItem.SubItems.Add(ListViewNew.Items(iItem.Index).SubItems(2).Text)
            End With
            ListViewNew.Items.Remove(iItem)
        Next
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        Dim hItem As Integer
        ' Mirrors btnAddAll_Click in the other direction.
        For hItem = 0 To ListViewNew.Items.Count - 1
            With ListViewOld.Items.Add(ListViewNew.Items(hItem).Text)
                .SubItems.Add(ListViewNew.Items(hItem).SubItems(1).Text)
                .SubItems.Add(ListViewNew.Items(hItem).SubItems(2).Text)
            End With
        Next
        ListViewNew.Items.Clear()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim hItem As Integer
        If txtManvNew.Value = String.Empty Then
            MsgBox("Chọn nhân viên bán hàng mới.", MsgBoxStyle.Information, "Chọn nhân viên")
            txtManvNew.Focus()
        ElseIf txtManvNew.Value = txtManv.Value Then
            MsgBox("Nhân viên bán hàng mới phải khác với nhân viên bán hàng hiện tại.", MsgBoxStyle.Information, "Chọn nhân viên")
            txtManvNew.Focus()
        Else
            If ListViewNew.Items.Count > 0 Then
                For hItem = 0 To ListViewNew.Items.Count - 1
                    objKhachhang = New ClMaster
                    ' For each customer, DeleteKhachhangNV with the new code runs before
                    ' UpdateKhachhangNV with the old and new codes.
                    objKhachhang.DeleteKhachhangNV(ListViewNew.Items(hItem).Text, txtManvNew.Value)
                    objKhachhang.UpdateKhachhangNV(ListViewNew.Items(hItem).Text, txtManv.Value, txtManvNew.Value)
                    RaiseEvent modechange()
                Next
            End If
            ' Reached only after both checks pass, so a failed check leaves the form open with its
            ' lists unchanged.
            Me.Close()
        End If
    End Sub

#End Region
End Class
