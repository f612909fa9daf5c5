' A customer-picking dialog that fills a grid from ClMaster.GetCongnoChonKH, passing the typed
' name, or an empty string on load and clear. Double-click, Enter or the select button copies the
' current row's first two cells into the shared MaKH and TenKH, raises modeupdate, then closes, so
' handlers can read those fields.
Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Public Class frmChonKH
    ''' <summary>
    ''' Shared, so the last pick outlives the form and is set before modeupdate fires.
    ''' </summary>
    Public Shared MaKH As String, TenKH As String
    Private objKhachhang As ClMaster
    Public Event modeupdate()
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub FillGrid(ByVal Tenkh As String)
        objKhachhang = New ClMaster
        ' Only the first table of the returned DataSet is bound.
        GridData.DataSource = objKhachhang.GetCongnoChonKH(Tenkh).Tables(0)
    End Sub
   
    Private Sub frmChonKH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillGrid("")
    End Sub
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call FillGrid(txtTenkh.Text)
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtTenkh.Text = ""
        Call FillGrid("")
    End Sub

    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.DoubleClick
        Call Chon()
    End Sub
    Private Sub Chon()
        If GridData.RowCount <> 0 Then
            ' Cells are read by position, so the query's column order matters.
            MaKH = GridData.GetRow.Cells(0).Value
            TenKH = GridData.GetRow.Cells(1).Value
            RaiseEvent modeupdate()
            Me.Close()
        Else
            ' With no rows, the dialog stays open.
            MsgBox("Không tồn tại khách hàng", MsgBoxStyle.Information, "Chọn khách hàng")
        End If
    End Sub
    Private Sub GridData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridData.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Chon()
            ' Marking Enter handled stops the grid's own Enter processing.
            e.Handled = True
        End If
    End Sub
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Call Chon()
    End Sub
    
    
End Class
