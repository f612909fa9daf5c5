''' <summary>
''' Shows the first table from ClSystem.GetSystemInfo in a grid when the form loads, and sends each
''' edited row's ID and Giatri values to UpdateNPP; closing by any route raises btnSystemInfo.
''' </summary>
Public Class frmSystemInfo
    Dim objInfo As ClSystem
#Region "Define event"
    Public Event btnSystemInfo()
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmSystemInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Raised here rather than in btnClose_Click, so listeners also hear about closes from the
        ' window's own close box.
        RaiseEvent btnSystemInfo()
    End Sub

    Private Sub FillGrid()
        objInfo = New ClSystem
        GridData.DataSource = objInfo.GetSystemInfo.Tables(0)
    End Sub

    Private Sub GridData_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.RecordUpdated
        ' A fresh ClSystem is made for each update instead of reusing the one from FillGrid.
        objInfo = New ClSystem
        objInfo.UpdateNPP(CInt(GridData.GetValue("ID")), CStr(GridData.GetValue("Giatri")))
    End Sub

    Private Sub frmSystemInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillGrid()
    End Sub
End Class
