' Loads the grid from the global gsMaKHNV, and on the user's choice inserts that key paired with
' the chosen row's first cell, raises modeadd and closes. Double-click, Enter and the select
' button all lead to Chon, so MaKHNV must be set at load before any selection.
Option Compare Text

Public Class frmChonNhanvienEdit
    Dim objKHNV As ClOutput
    Public Event modeadd()
    Dim MaKHNV As String
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub FillGrid()
        ' A blank or whitespace-only key skips the query and leaves the grid unbound.
        If Trim(MaKHNV) <> String.Empty Then
            objKHNV = New ClOutput
            GridData.DataSource = objKHNV.GetNhanvienNoMaKH(MaKHNV).Tables(0)
        Else
            Exit Sub
        End If
    End Sub
    Private Sub frmChonNhanvienEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If gsMaKHNV <> String.Empty Then
            MaKHNV = gsMaKHNV
            FillGrid()
        Else
        End If
    End Sub
    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.DoubleClick
        Chon()
    End Sub
    Private Sub Chon()

        ' An empty grid stops here before any insert.
        If GridData.RowCount = 0 Then MsgBox("Không tồn tại nhân viên", MsgBoxStyle.Information, "Chọn khách hàng") : Exit Sub
        Dim obj As New ClMaster
        obj.InsertKhachhangNV(MaKHNV, CStr(GridData.GetRow.Cells(0).Value))
        ' Raised before Close, so handlers run while the form is still open.
        RaiseEvent modeadd()
        Me.Close()
    End Sub
    Private Sub GridData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridData.KeyDown
        If e.KeyCode = Keys.Return Then
            Chon()
            ' Marks Enter as handled so the grid does not also process it.
            e.Handled = True
            Exit Sub
        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Chon()
    End Sub
End Class
