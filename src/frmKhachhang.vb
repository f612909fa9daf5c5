''' <summary>
''' The customer list; frmKhachhangEdit reads modenew and idKH from it.
''' </summary>
Public Class frmKhachhang
    ''' <summary>
    ''' Set just before OpenEdit: True for an add, False for an edit. idKH is set only on an edit,
    ''' so after an add it still holds the last edited ID.
    ''' </summary>
    Public Shared modenew As Boolean
    Public Shared idKH As Integer
    Private WithEvents frKhachhangEdit As frmKhachhangEdit

    ''' <summary>
    ''' This is Protected so that frmDMS's own modeupdate handler can reload the same grid.
    ''' </summary>
    Protected Sub FillGrid()
        Dim objKhachhang As New ClMaster
        GridData.DataSource = objKhachhang.GetKhachhang("").Tables(0)
    End Sub

    ''' <summary>
    ''' Opens the edit form for modenew and idKH; frmDMS opens its own.
    ''' </summary>
    Protected Overridable Sub OpenEdit()
        ' Both add and edit go through this call, so an override in frmDMS changes the form for
        ' both.
        frKhachhangEdit = New frmKhachhangEdit
        frKhachhangEdit.ShowDialog()
    End Sub

    Private Sub frmKhachhang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        modenew = True
        OpenEdit()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, GridData.DoubleClick
        If GridData.RowCount = 0 Then Exit Sub
        modenew = False
        idKH = CInt(GridData.GetValue("ID"))
        OpenEdit()
    End Sub

    Private Sub btnNhanvien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhanvien.Click
        If GridData.RowCount = 0 Then Exit Sub
        ' The customer reaches the salesperson picker through the modMain global. It takes the
        ' Makh code, whereas an edit passes the numeric ID.
        gsMaKHNV = CStr(GridData.GetValue("Makh"))
        Dim frChonNhanvien As New frmChonNhanvienEdit
        frChonNhanvien.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler fires only for dialogs opened by this base OpenEdit, because frmDMS stores its
    ''' dialog in its own WithEvents field.
    ''' </summary>
    Private Sub frKhachhangEdit_modeupdate() Handles frKhachhangEdit.modeupdate
        FillGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
