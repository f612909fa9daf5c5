' Lets the user pick a Nam value, shows the matching ClSystem.GetChukylist rows in GridData, and
' saves each edited row's Trangthai through UpdateChuky. On load, the Nam list is filled, its
' first entry is selected, and then the grid is filled. Changing the selection reloads the grid.
' Closing raises btnSystemChuky for listeners.
Imports System.Data

Public Class frmSystemChuky
    Public Event btnSystemChuky()
    Dim objChuky As ClSystem

    Private Sub FillNam()
        objChuky = New ClSystem
        txtNam.DataSource = objChuky.GetChuky.Tables(0)
        txtNam.DisplayMember = "Nam"
        txtNam.ValueMember = "Nam"
    End Sub

    Private Sub FillGrid()
        objChuky = New ClSystem
        GridData.DataSource = objChuky.GetChukylist(CInt(txtNam.Value)).Tables(0)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmSystemChuky_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnSystemChuky()
    End Sub

    Private Sub frmSystemChuky_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillNam()
        ' The first entry must be selected before FillGrid so that txtNam.Value holds a Nam for
        ' CInt to convert.
        txtNam.SelectedIndex = 0
        FillGrid()
    End Sub

    Private Sub GridData_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridData.RecordUpdated
        objChuky = New ClSystem
        ' Only the row's ID and Trangthai are sent, so edits to other columns are not saved here.
        objChuky.UpdateChuky(CInt(GridData.GetValue("ID")), CStr(GridData.GetValue("Trangthai")))
    End Sub

    Private Sub txtNam_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNam.ValueChanged
        FillGrid()
    End Sub
End Class
