' Lets the user pick one product: loading fills nhan and Grid1, and the Select button, a
' double-click or Enter on Griddata run Chon, which copies the chosen row into the shared fields,
' raises modeupdate for listeners to read them, then closes.
Imports Janus.Windows.GridEX

Public Class frmChonSanpham
    ''' <summary>
    ''' Shared, so the last chosen values remain readable after this form instance closes.
    ''' </summary>
    Public Shared MaSP As String
    Public Shared TenSP As String
    Public Shared DVT As String
    Public Shared Dongia As Double
    Public Event modeupdate()
    Private objSP As ClOutput
    Private SPFilter As String
    Private Sub FillNhansp()
        objSP = New ClOutput
        nhan.DataSource = objSP.GetSanphamS.Tables(0)
        nhan.DisplayMember = "Nhansp"
        nhan.ValueMember = "Nhansp"
    End Sub
    Private Sub FillGrid()
        objSP = New ClOutput
        Grid1.DataSource = objSP.GetDropMaSPN.Tables(0)
    End Sub
    Private Sub Chon()
        If Griddata.RowCount <> 0 Then
            ' Only the first selected row is read; columns are taken by position 0 to 3 as code,
            ' name, unit and unit price.
            MaSP = Griddata.GetDataRow(Griddata.GetSelectedRows()(0)).Item(0)
            TenSP = Griddata.GetDataRow(Griddata.GetSelectedRows()(0)).Item(1)
            DVT = Griddata.GetDataRow(Griddata.GetSelectedRows()(0)).Item(2)
            Dongia = Griddata.GetDataRow(Griddata.GetSelectedRows()(0)).Item(3)
            ' Raised before Close, once all four fields are set.
            RaiseEvent modeupdate()
            Me.Close()
        Else
            ' On an empty grid the form stays open and nothing changes.
            MsgBox("Không có sản phẩm tồn kho", MsgBoxStyle.Information, "Chọn sản phẩm")
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Chon()
    End Sub

    Private Sub frmChonSanpham_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillNhansp()
        FillGrid()
    End Sub

    Private Sub GridData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Griddata.DoubleClick
        Chon()
    End Sub

    Private Sub GridData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Griddata.KeyDown
        If e.KeyCode = Keys.Enter Then
            Chon()
            e.Handled = True
        End If
    End Sub

    Private Sub Grid1_Click(sender As Object, e As EventArgs) Handles Grid1.Click

    End Sub
End Class
