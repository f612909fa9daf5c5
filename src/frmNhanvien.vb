''' <summary>
''' The salesperson list; frmNhanvienEdit reads modenew and idNV from it.
''' </summary>
Public Class frmNhanvien
    ''' <summary>
    ''' Set just before each dialog opens: True for an add, False for an edit. An add leaves idNV at
    ''' the last edited ID.
    ''' </summary>
    Public Shared modenew As Boolean
    Public Shared idNV As Integer
    ''' <summary>
    ''' This WithEvents field lets the edit dialog's modeupdate reload the grid. Each click replaces
    ''' it with a new instance.
    ''' </summary>
    Private WithEvents frNhanvienEdit As frmNhanvienEdit

    Private Sub FillGrid()
        Dim objNhanvien As New ClMaster
        GridData.DataSource = objNhanvien.GetNhanvien().Tables(0)
    End Sub

    Private Sub frmNhanvien_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        modenew = True
        frNhanvienEdit = New frmNhanvienEdit
        frNhanvienEdit.ShowDialog()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, GridData.DoubleClick
        ' An empty grid has no current row, so neither the button nor a double-click opens
        ' anything.
        If GridData.RowCount = 0 Then Exit Sub
        modenew = False
        idNV = CInt(GridData.GetValue("ID"))
        frNhanvienEdit = New frmNhanvienEdit
        frNhanvienEdit.ShowDialog()
    End Sub

    Private Sub frNhanvienEdit_modeupdate() Handles frNhanvienEdit.modeupdate
        FillGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
