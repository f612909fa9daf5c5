''' <summary>
''' Shows the rows that ClOutput.GetNhapkho returns for a date range in GridData, seeding the range
''' on load from ClOutput's GetChukyNgayBD and GetChukyNgayKT. Each reload rebinds the grid, then
''' refreshes the row count and the sums of two columns. Refresh reloads only when the from-date is
''' not after the to-date, and export writes the grid to an Excel file in a folder the user picks.
''' The form raises btnDSNK whenever it closes.
''' </summary>
Public Class frmDSNhapkho

    ''' <summary>
    ''' Raised from FormClosing, so listeners hear it however the form closes, not only through
    ''' btnClose.
    ''' </summary>
    Public Event btnDSNK()
    ''' <summary>
    ''' Me.Close runs FormClosing, which raises btnDSNK.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmDSNhapkho_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnDSNK()
    End Sub


    ''' <summary>
    ''' Replaced with a new ClOutput on load and on every FillGrid call.
    ''' </summary>
    Private objDSNK As ClOutput
    ''' <summary>
    ''' Binds only the first table of the returned DataSet, then sets lblTS to the grid's record
    ''' count and recomputes the totals.
    ''' </summary>
    Private Overloads Sub FillGrid(ByVal sTungay As Date, ByVal sDenngay As Date)
        objDSNK = New ClOutput
        GridData.DataSource = objDSNK.GetNhapkho(sTungay, sDenngay).Tables(0)
        lblTS.Text = GridData.RecordCount
        CalculateTotal1()
    End Sub

    Private Sub frmDSNhapkho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objDSNK = New ClOutput
        txtTuNgay.Value = objDSNK.GetChukyNgayBD
        txtDenNgay.Value = objDSNK.GetChukyNgayKT
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
        CalculateTotal1()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The comparison is strict, so equal dates pass and load a single-day range.
        If txtTuNgay.Value > txtDenNgay.Value Then
            MsgBox("Từ ngày > Đến ngày, vui lòng chọn lại từ ngày", MsgBoxStyle.Information, "Thông báo")
            txtTuNgay.Focus()
            Exit Sub

        End If
        FillGrid(txtTuNgay.Value, txtDenNgay.Value)
    End Sub

    Private Sub btnExportXLS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportXLS.Click
        If GridData.RowCount > 0 Then
            If FoldertoSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim objfrm As New frmStatus
                Dim ExcelFileDir As String
                ' The file name is fixed and FileMode.Create overwrites it, so each export
                ' replaces the previous file in that folder.
                ExcelFileDir = FoldertoSave.SelectedPath & "\" & "DulieuNhapkho.xls"
                Dim Fs As System.IO.FileStream = New System.IO.FileStream(ExcelFileDir, IO.FileMode.Create, System.IO.FileAccess.Write)
                objfrm.Show("Đang kết chuyển Excel, vui lòng đợi trong giây lát...")
                ' Finally closes the stream and the status form even if Export throws, and the
                ' exception still propagates.
                Try
                    GridDataExporter.Export(Fs)
                    Fs.Flush()
                Finally
                    Fs.Close()
                    objfrm.Close()
                End Try
            End If
        Else
            MsgBox("Không có dữ liệu kết chuyển Excel", MsgBoxStyle.Information, "Thông báo")
        End If

    End Sub
    Private Sub CalculateTotal1()
        ' Sums the GTNhap column into txtTongTonkho and the TienHD column into txtinvoi over the
        ' rows currently bound.
        txtTongTonkho.Value = CType(GridData.GetTotal(GridData.RootTable.Columns("GTNhap"), Janus.Windows.GridEX.AggregateFunction.Sum), Double)
        txtinvoi.Value = CType(GridData.GetTotal(GridData.RootTable.Columns("TienHD"), Janus.Windows.GridEX.AggregateFunction.Sum), Double)
    End Sub
    Private Sub txtinvoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtinvoi.Click

    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
