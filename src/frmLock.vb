' Checks typed text against ClSystem.GetLockpw (case-insensitively, under Option Compare Text) and
' leaves the result in the shared lockpw flag for callers to read after the form closes.
Option Compare Text
Imports Janus.Windows.GridEX


Public Class frmLock
    Public Shared lockpw As Boolean

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        lockpw = False
        Application.DoEvents()
        Me.Close()
     
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Dim C As New ClSystem
        ' Cleared first, so only a match leaves it True.
        lockpw = False
        If (C.GetLockpw() = txtPass1.Text) = True Then
            lockpw = True
            Application.DoEvents()
            Me.Close()

        Else
            MsgBox("Vui lòng nhập lại mã khóa", MsgBoxStyle.Information, "Thông báo")
            txtPass1.Text = ""
            txtPass1.Focus()
        End If
    End Sub

    Private Sub frmLock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter acts as Tab, moving focus to the next control.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
End Class
