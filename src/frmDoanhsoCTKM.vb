' Shows a report of rows fetched from ClReport.GetDoanhsoCTKM for a date range, colours each row
' by comparing two of its columns, and exports the grid to an Excel file. FillGrid is the single
' loader: form load, the refresh button and the edit form's modeupdate event all call it with the
' current date pickers. Double-clicking the grid or pressing the open button reads the row's MaXK
' into frmDSXuatkhoEdit.idDSMaXK before openDSXuatkhoEdit creates and shows that form. Closing the
' form raises btnDoanhsoCTKM.
Option Compare Text
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports Janus.Windows.GridEX
Imports Janus.Windows
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public Class frmDoanhsoCTKM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Replaced by a new ClReport on every FillGrid call.
    ''' </summary>
    Dim objDoanhsoCTKM As ClReport
    Public Event btnDoanhsoCTKM()
    ''' <summary>
    ''' WithEvents lets RefreshGrid handle modeupdate, but only from the instance most recently
    ''' assigned here.
    ''' </summary>
    Private WithEvents frDSXuatkhoEdit As frmDSXuatkhoEdit
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmDoanhsoCTKM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the close that follows a grid double-click.
        RaiseEvent btnDoanhsoCTKM()
    End Sub

    Private Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        objDoanhsoCTKM = New ClReport
        ' Binds only the first table of the returned DataSet.
        GridControl.DataSource = objDoanhsoCTKM.GetDoanhsoCTKM(sTungay, sDenngay).Tables(0)
        ' Read after binding, so the label shows the row count of the newly loaded data.
        lblTS.Text = GridView2.RowCount
    End Sub

    Private Sub GridView2_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView2.RowStyle
        Dim View As GridView = sender
        ' Only rows with a non-negative handle are read, because DevExpress gives group rows
        ' negative handles.
        If (e.RowHandle >= 0) Then
            Dim TLCKThuchien As Double = View.GetRowCellValue(e.RowHandle, View.Columns(9))
            Dim TyleCK As Double = View.GetRowCellValue(e.RowHandle, View.Columns(2))
            ' For example, 5 in column 9 against 3 in column 2 gives a white-to-LightSkyBlue
            ' gradient, and 2 against 3 gives white-to-red. Equal values keep the default
            ' appearance.
            If (TLCKThuchien > TyleCK) Then
                e.Appearance.BackColor = Color.White
                e.Appearance.BackColor2 = Color.LightSkyBlue
            ElseIf (TLCKThuchien < TyleCK) Then
                e.Appearance.BackColor = Color.White
                e.Appearance.BackColor2 = Color.Red
            End If
        End If
    End Sub

    Private Sub frmDoanhsoCTKM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objOutput As New ClOutput
        ' The initial range comes from the start and end dates that ClOutput supplies.
        txtTuNgay.Value = objOutput.GetChukyNgayBD()
        txtDenNgay.Value = objOutput.GetChukyNgayKT

        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Rejects only a start date after the end date, so a range with equal dates is accepted.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub
        End If
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridView2.RowCount > 0 Then
            If Me.FoldertoSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim frm As New frmStatus
                ' The file name is fixed, and FileMode.Create overwrites an earlier export in the
                ' same folder.
                Dim fDestinationFile As String = FoldertoSave.SelectedPath & "\Doanhso_CTKM.xls"
                Dim stream As New FileStream(fDestinationFile, FileMode.Create, FileAccess.Write)
                frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    GridControl.ExportToXls(stream)
                    stream.Flush()
                Finally
                    stream.Close()
                    frm.Close()
                End Try
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: Doanhso_CTKM.xls", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo")
        End If
    End Sub

    Private Sub openDSXuatkhoEdit()
        ' A new instance is created on each call and rebinds the WithEvents field to it.
        frDSXuatkhoEdit = New frmDSXuatkhoEdit()
        frDSXuatkhoEdit.MdiParent = frmMain
        frDSXuatkhoEdit.Show()
        frDSXuatkhoEdit.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub RefreshGrid() Handles frDSXuatkhoEdit.modeupdate
        ' Reloads with the pickers' current values and skips the date-order check in
        ' btnRefresh_Click.
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub GridControl_DoubleClick(sender As Object, e As System.EventArgs) Handles GridControl.DoubleClick
        If GridView2.RowCount <> 0 Then
            ' Uses the first selected row. The DBNull test comes first so OrElse skips Trim on a
            ' null cell, and Option Compare Text governs the comparison with "".
            If Not (IsDBNull(GridView2.GetDataRow(GridView2.GetSelectedRows(0))("MaXK")) OrElse Trim(GridView2.GetDataRow(GridView2.GetSelectedRows(0))("MaXK")) = "") Then
                frmDSXuatkhoEdit.idDSMaXK = GridView2.GetDataRow(GridView2.GetSelectedRows(0))("MaXK")
                openDSXuatkhoEdit()
            Else
                MsgBox("Vui lòng chọn phiếu xuất kho", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Thông báo")
            End If
            ' Runs in both branches, so this form closes even when no slip was opened.
            Me.Close()
        Else
            MsgBox("Không có sản phẩm tồn kho", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Chọn sản phẩm")
        End If
    End Sub

    ''' <summary>
    ''' Not bound to GridView2.DoubleClick: a double click on the grid raises the view's event and
    ''' the control's, and GridControl_DoubleClick alone opens the slip.
    ''' </summary>
    Private Sub GridView2_DoubleClick(sender As Object, e As System.EventArgs)
        If GridView2.RowCount <> 0 Then
            ' Reads the focused row rather than the selection, and rejects DBNull, empty or
            ' missing MaXK values before converting.
            If Not (IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK")) OrElse String.IsNullOrEmpty(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK")) OrElse GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK") Is Nothing) Then
                frmDSXuatkhoEdit.idDSMaXK = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK").ToString
                openDSXuatkhoEdit()
            Else
                MsgBox("Không có phiếu xuất", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Chọn phiếu xuất")
            End If
        Else
            MsgBox("Không có phiếu xuất", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Chọn phiếu xuất")
        End If
    End Sub


    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If GridView2.RowCount <> 0 Then
            ' Uses the same focused-row test as GridView2_DoubleClick, and then passes MaXK on as
            ' a string.
            If Not (IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK")) OrElse String.IsNullOrEmpty(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK")) OrElse GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK") Is Nothing) Then
                frmDSXuatkhoEdit.idDSMaXK = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MaXK").ToString
                openDSXuatkhoEdit()
            Else
                MsgBox("Không có phiếu xuất", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Chọn phiếu xuất")
            End If
        Else
            MsgBox("Không có phiếu xuất", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Chọn phiếu xuất")
        End If
    End Sub

End Class
