''' <summary>
''' The promotional stock that can be converted to sale stock, opened from frmKMtoHB once
''' frmLock accepts the code.
''' </summary>
Public Class frmKMHB
    Private Sub frmKMHB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objKMHB As New ClOutput
        GridData.DataSource = objKMHB.GetKMHB().Tables(0)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
