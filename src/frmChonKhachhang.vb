' Lets the user pick a customer from a grid filtered by name text and by a mode chosen in the
' txtLuachonS combo. FillGrid re-runs one of three queries, picked by SPLuachon, on each search,
' clear, mode change or Enter in the name box. Choosing a row stores its first two cells in the
' shared MaKH and TenKH, raises modeupdate and closes the form.
Imports Janus.Windows.GridEX
Public Class frmChonKhachhang
    ''' <summary>
    ''' Shared, so the chosen values can be read after the form closes, and they stay set across
    ''' instances.
    ''' </summary>
    Public Shared MaKH As String
    Public Shared TenKH As String
    Public Shared modenew As Boolean
    Private objKhachhang As ClMaster
    ''' <summary>
    ''' Query selector for FillGrid: 1 and 2 pick their own query, and any other value falls to
    ''' GetKhachhang3.
    ''' </summary>
    Private SPLuachon As Integer
    Public Event modeupdate()
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private WithEvents frKhachhangEdit As frmKhachhangEdit
    Private Sub FillGrid(ByVal Tenkh As String)
        objKhachhang = New ClMaster
        ' For example, SPLuachon 2 runs GetKhachhang2, while 0 or 7 runs GetKhachhang3.
        If SPLuachon = 1 Then
            GridData.DataSource = objKhachhang.GetKhachhang(Tenkh).Tables(0)
        ElseIf SPLuachon = 2 Then
            GridData.DataSource = objKhachhang.GetKhachhang2(Tenkh).Tables(0)
        Else
            GridData.DataSource = objKhachhang.GetKhachhang3(Tenkh).Tables(0)
        End If
    End Sub
    Private Sub FillLuachonS()
        objKhachhang = New ClMaster
        ' The combo's Value is the ID column, which txtLuachonS_ValueChanged uses as the query
        ' selector.
        txtLuachonS.DataSource = objKhachhang.GetLuachonKHS.Tables(0)
        txtLuachonS.DisplayMember = "MaKH"
        txtLuachonS.ValueMember = "ID"
    End Sub
    Private Sub frmChonKhachhang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillLuachonS()
        txtLuachonS.SelectedIndex = 0
        ' Set after SelectedIndex so the first load always runs query 1, whatever value the first
        ' combo row holds.
        SPLuachon = 1
        FillGrid("")
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        FillGrid(txtTenkh.Text)
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtTenkh.Text = ""
        FillGrid("")
    End Sub
    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.DoubleClick
        Chon()
    End Sub
    Private Sub Chon()
        ' An empty grid shows a message instead of reading a current row.
        If GridData.RowCount <> 0 Then
            MaKH = GridData.GetRow.Cells(0).Value
            TenKH = GridData.GetRow.Cells(1).Value
            ' The shared fields are set before the event, so handlers can read the new choice.
            RaiseEvent modeupdate()
            Me.Close()
        Else
            MsgBox("Không tồn tại khách hàng", MsgBoxStyle.Information, "Chọn khách hàng")
        End If
    End Sub
    Private Sub GridData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridData.KeyDown
        If e.KeyCode = Keys.Enter Then
            Chon()
            e.Handled = True
        End If
    End Sub
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Chon()
    End Sub
    Private Sub txtLuachonS_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLuachonS.ValueChanged
        ' The selected row's ID becomes the query selector, and the grid is reloaded with the
        ' current name text.
        SPLuachon = txtLuachonS.Value
        FillGrid(txtTenkh.Text)
    End Sub
    Private Sub txtTenkh_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTenkh.KeyDown
        If e.KeyCode = Keys.Enter Then
            FillGrid(txtTenkh.Text)
            e.Handled = True
        End If
    End Sub
End Class
