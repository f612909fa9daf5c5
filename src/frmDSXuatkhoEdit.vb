''' <summary>
''' One goods-issue slip: its lines, printing and deletion. idDSMaXK is set by the lists before
''' they open it; modeupdate tells them to reload after a deletion.
''' </summary>
Public Class frmDSXuatkhoEdit
    Public Shared idDSMaXK As String
    Public Event modeupdate()

    Private Sub frmDSXuatkhoEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objXK As New ClOutput
        Me.Text = "Phiếu xuất kho " & idDSMaXK
        GridData.DataSource = objXK.GetInphieu(idDSMaXK).Tables(0)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        inphieu.IDMaXK = idDSMaXK
        Dim frInphieu As New inphieu
        frInphieu.ShowDialog()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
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
