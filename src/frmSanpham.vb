Imports System.IO

Public Class frmSanpham
    ''' <summary>
    ''' Raised from FormClosing, so listeners learn the form is closing however it was closed.
    ''' </summary>
    Public Event btnSanpham()
    Dim objSanpham As ClMaster
    Dim SPLuachon As Integer
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Me.Close runs this handler too, so a Close-button click raises btnSanpham once.
    ''' </summary>
    Private Sub frmSanpham_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnSanpham()
    End Sub
    Private Sub FillNhansp()
        ' A new ClMaster is created for each fill, so no data object state carries over between
        ' fills.
        objSanpham = New ClMaster
        nhan.DataSource = objSanpham.GetSanphamS.Tables(0)
        nhan.DisplayMember = "Nhansp"
        ' The column Nhansp serves as both the shown text and the selected value.
        nhan.ValueMember = "Nhansp"
    End Sub
    Private Sub FillGrid(ByVal Tensp As String)
        objSanpham = New ClMaster
        Grid.DataSource = objSanpham.GetSPfilter3(Tensp).Tables(0)
        ' The row count is read after binding, so the label shows the rows the view holds.
        lblTS.Text = GridView1.RowCount & " sản phẩm"
    End Sub

    Private Sub frmSanpham_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillNhansp()
        ' Load fills the combo first and then the grid, passing an empty name.
        FillGrid("")
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridView1.RowCount > 0 Then
            If FoldertoSave.ShowDialog() = DialogResult.OK Then

                Dim Path, mMsg As String

                Dim fs As System.IO.FileStream
                Dim fFileStatus As New frmStatus
                ' The file name is fixed, and FileMode.Create below overwrites any earlier export
                ' in that folder.
                Path = FoldertoSave.SelectedPath & "\DanhsachSanpham.xls"

                fs = New FileStream(Path, FileMode.Create, FileAccess.Write)
                fFileStatus.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    Grid.ExportToXls(fs)
                    fs.Flush()
                Finally
                    fs.Close()
                    fFileStatus.Close()
                End Try
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: DanhsachSanpham.xls", MsgBoxStyle.Information, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
        End If
    End Sub
End Class
