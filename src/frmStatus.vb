''' <summary>
''' The "please wait" window that the forms show while they read or export.
''' </summary>
Public Class frmStatus
    Public Overloads Sub Show(ByVal message As String)
        lblStatus.Text = message
        Me.Show()
        Me.Refresh()
    End Sub
End Class
