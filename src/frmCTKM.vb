''' <summary>
''' The promotion list; frmCTKMEdit and CTKM_AUTO read modenew and idCTKM from it.
''' </summary>
Public Class frmCTKM
    ''' <summary>
    ''' Set just before each dialog opens: True for an add, False for an edit. An add leaves idCTKM
    ''' at the last edited or viewed ID, so modenew alone tells an add from an edit.
    ''' </summary>
    Public Shared modenew As Boolean
    Public Shared idCTKM As Integer
    ''' <summary>
    ''' This is a WithEvents field rather than a local, so the edit dialog's modeupdate reaches the
    ''' handler below. Each click replaces it with a new instance.
    ''' </summary>
    Private WithEvents frCTKMEdit As frmCTKMEdit

    Private Sub FillGrid()
        Dim objCT As New ClMaster
        GridData.DataSource = objCT.GetCTKMss().Tables(0)
    End Sub

    Private Sub frmCTKM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        modenew = True
        frCTKMEdit = New frmCTKMEdit
        frCTKMEdit.ShowDialog()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, GridData.DoubleClick
        ' An empty grid has no current row to read an ID from, so nothing opens.
        If GridData.RowCount = 0 Then Exit Sub
        modenew = False
        idCTKM = CInt(GridData.GetValue("ID"))
        frCTKMEdit = New frmCTKMEdit
        frCTKMEdit.ShowDialog()
    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        If GridData.RowCount = 0 Then Exit Sub
        idCTKM = CInt(GridData.GetValue("ID"))
        ' CTKM_AUTO is a local without WithEvents, so no handler reloads the grid after it closes.
        Dim frCTKMAuto As New CTKM_AUTO
        frCTKMAuto.ShowDialog()
    End Sub

    Private Sub frCTKMEdit_modeupdate() Handles frCTKMEdit.modeupdate
        FillGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
