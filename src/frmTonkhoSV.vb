' Shows a stock report for a date range, fetched from a web service into a grid, and can save that
' grid as an Excel file. On load, the two date pickers are filled from ClOutput's cycle start and
' end dates, and the data is fetched. Refresh fetches again using the pickers' current values.
' Closing the form in any way raises btnTonkho.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Data
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid

Imports System.IO

Public Class frmTonkhoSV
    Dim objTonkho As ClReport
    ''' <summary>
    ''' Raised from FormClosing, so it fires for btnClose and for every other way the form is
    ''' closed.
    ''' </summary>
    Public Event btnTonkho()
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub frmTonkhoSV_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnTonkho()
    End Sub
    ''' <summary>
    ''' The Catch handles every exception with a message, so the grid keeps its previous source and
    ''' the status window below always closes.
    ''' </summary>
    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        objTonkho = New ClReport
        Dim objSystem As New ClSystem
        Dim objStatus As New frmStatus
        objStatus.Show("Đang đọc dữ liệu, Vui lòng đợi trong giây lát...")
        Dim objwebservice As New ssmwebsv.ssmwebsv
        Try
            ' Only the first table of the returned DataSet is bound.
            Grid1.DataSource = objwebservice.CALDAVIO_Getton(sTungay, sDenngay, objSystem.GetFilenameNPP().ToString).Tables(0)
            lblTS.Text = GridView1.RowCount
        Catch ex As Exception
            MsgBox("Không kết nối máy chủ", MsgBoxStyle.Critical, "Error")
        End Try
        objStatus.Close()
    End Sub
    Private Sub frmTonkhoSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objoutput As New ClOutput

        txtTuNgay.Value = objoutput.GetChukyNgayBD
        txtDenNgay.Value = objoutput.GetChukyNgayKT
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub
    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridView1.RowCount > 0 Then
            If Me.FoldertoSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim objStatus As frmStatus = New frmStatus
                ' The file name is fixed, and FileMode.Create overwrites any earlier export in the
                ' chosen folder.
                Dim strFileName As String = FoldertoSave.SelectedPath & "\BCTonkhoSV.xls"
                Dim objfs As New FileStream(strFileName, FileMode.Create, FileAccess.Write)
                objStatus.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    Grid1.ExportToXls(objfs)
                    objfs.Flush()
                Finally
                    objfs.Close()
                    objStatus.Close()
                End Try
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: BCTonkhoSV.xls", MsgBoxStyle.Information, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub txtDenNgay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDenNgay.ValueChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
