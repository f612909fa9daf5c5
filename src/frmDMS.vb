''' <summary>
''' The customer list that frmKhachhangEditNew reads modenew and idKH from; the same list as
''' frmKhachhang, opening frmKhachhangEditNew.
''' </summary>
Public Class frmDMS
    Inherits frmKhachhang
    Private WithEvents frKhachhangEditNew As frmKhachhangEditNew

    Public Sub New()
        MyBase.New()
        Me.Text = "Danh sách khách hàng DMS"
    End Sub

    Protected Overrides Sub OpenEdit()
        frKhachhangEditNew = New frmKhachhangEditNew
        frKhachhangEditNew.ShowDialog()
    End Sub

    Private Sub frKhachhangEditNew_modeupdate() Handles frKhachhangEditNew.modeupdate
        FillGrid()
    End Sub
End Class
