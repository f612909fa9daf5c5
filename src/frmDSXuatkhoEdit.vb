''' <summary>
''' One goods-issue slip: its lines, printing and deletion. idDSMaXK is set by the lists before
''' they open it; the window keeps that code (maXK), so that each open window prints and deletes
''' its own slip. modeupdate tells the lists to reload after a deletion.
''' </summary>
Public Class frmDSXuatkhoEdit
    Public Shared idDSMaXK As String
    Public Event modeupdate()
    Private maXK As String

    Private Sub frmDSXuatkhoEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objXK As New ClOutput
        maXK = idDSMaXK
        Me.Text = "Phiếu xuất kho " & maXK
        GridData.DataSource = objXK.GetInphieu(maXK).Tables(0)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        idDSMaXK = maXK
        inphieu.IDMaXK = maXK
        Dim frInphieu As New inphieu
        frInphieu.ShowDialog()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        idDSMaXK = maXK
        frmDSXuatkhoDelete.DeleteValue = 0
        Dim frDelete As New frmDSXuatkhoDelete
        frDelete.ShowDialog()
        If frmDSXuatkhoDelete.DeleteValue <> 0 Then
            RaiseEvent modeupdate()
            Me.Close()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
