''' <summary>
''' Loads ClSystem.GetSystemFTP into GridData when the form opens and writes each edited row's
''' Giatri back through UpdateNPP, keyed by the row's ID. Closing the form, whether by btnClose or
''' otherwise, raises btnSystemFTP so that a listener can react.
''' </summary>
Public Class frmSystemFTP
    Public Event btnSystemFTP()
    Dim objFTP As ClSystem

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmSystemFTP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnSystemFTP()
    End Sub

    Private Sub FillGrid()
        objFTP = New ClSystem
        GridData.DataSource = objFTP.GetSystemFTP.Tables(0)
    End Sub

    Private Sub GridData_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.RecordUpdated
        objFTP = New ClSystem
        ' Only Giatri is written back, so edits made in other columns are not saved.
        objFTP.UpdateNPP(CInt(GridData.GetValue("ID")), CStr(GridData.GetValue("Giatri")))
    End Sub

    Private Sub frmSystemFTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillGrid()
    End Sub
End Class
