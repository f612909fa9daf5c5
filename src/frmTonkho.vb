' Loads a report table from ClReport into the grid when the form opens and shows its row count.
' Lets the user save the grid as an Excel file in a chosen folder. Highlights rows whose eighth
' column is negative. Any close raises btnTonkho for listeners.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid


Public Class frmTonkho
    ''' <summary>
    ''' Raised from FormClosing, so it fires on every close path, not just btnClose.
    ''' </summary>
    Event btnTonkho()
    Private objTonkho As ClReport
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmTonkho_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnTonkho()
    End Sub

    Private Sub FillGrid()
        objTonkho = New ClReport
        Grid1.DataSource = objTonkho.GetTonkho().Tables(0)
        lblTS.Text = GridView1.RowCount
    End Sub

    Private Sub frmTonkho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If (GridView1.RowCount > 0) Then
            If (FoldertoSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim sfilename As String
                Dim fs As System.IO.FileStream
                Dim frm As New frmStatus
                sfilename = FoldertoSave.SelectedPath + "\BCTonkho.xls"
                ' FileMode.Create overwrites any existing BCTonkho.xls in that folder.
                fs = New System.IO.FileStream(sfilename, IO.FileMode.Create, IO.FileAccess.Write)
                frm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                Try
                    Grid1.ExportToXls(fs)
                    fs.Flush()
                Finally
                    ' Runs even if the export throws, which releases the file handle and status
                    ' form; the success message is then skipped.
                    fs.Close()
                    frm.Close()
                End Try
                MsgBox("Đã kết chuyển ra Excel, tên tập tin: BCTonkho.xls", MsgBoxStyle.Information, "Thông báo")
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
        End If
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        Dim View As GridView = CType(sender, GridView)

        ' Negative handles are group or other non-data rows, so they are left unstyled.
        If (e.RowHandle < 0) Then
            Return
        End If

        ' Columns(7) is the eighth column; a value such as -3 gives the row a
        ' white-to-MediumVioletRed gradient.
        Dim TonCK As Double = CDbl(View.GetRowCellValue(e.RowHandle, View.Columns(7)))
        If (TonCK < 0) Then
            e.Appearance.BackColor = Color.White
            e.Appearance.BackColor2 = Color.MediumVioletRed
        End If
    End Sub
End Class
