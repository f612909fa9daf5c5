' Loads the "Tonkho" worksheet of a chosen Excel workbook into GridData, checks the rows, and then
' writes each row's stock figures through ClMaster. The user must pick the file first, because
' btnImport_Click reads only what the grid currently holds. The import runs only when CheckTonkho
' returns 0. Closing the form always raises btnImportTK, whatever the import outcome.
Option Compare Text
Imports System.Data.OleDb
Public Class frmTonkhoImport

#Region "Khai bao bien cuc bo"
    ''' <summary>
    ''' Raised from FormClosing, so listeners are notified on every close, including one where
    ''' nothing was imported.
    ''' </summary>
    Public Event btnImportTK()
    Dim objTK As ClMaster
    Dim objTK1 As ClSystem
#End Region
#Region "Su kien"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmTonkhoImport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent btnImportTK()
    End Sub

    Private Sub btnChon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChon.Click
        OpenFile.ShowDialog()
        txtThumuc.Text = OpenFile.FileName


        ' A blank or whitespace-only path stops here, before any connection is attempted.
        If Trim(txtThumuc.Text) = "" Then
            MessageBox.Show("Vui lòng chọn tập tin.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            ' Jet 4.0 with Excel 8.0 reads .xls workbooks. The sheet's header row supplies the
            ' column names that the import and validation later look up, such as Masp, TonCK,
            ' TonHB, TonKM and TonTU.
            Dim strConnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + txtThumuc.Text + ";Extended Properties=Excel 8.0;"

            Dim strssql As String = "SELECT * FROM [Tonkho$]"
            Dim da As New OleDbDataAdapter(strssql, strConnect)

            Dim Ds As New DataSet
            ' The adapter opens and closes the connection itself, and the sheet becomes the first
            ' table of the DataSet.
            da.Fill(Ds)
            Me.GridData.DataSource = Ds.Tables(0)
        End If
    End Sub


    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        objTK1 = New ClSystem()
        Dim frm As New frmStatus
        frm.Show("Đang Cập nhật  dữ liệu, Vui lòng đợi trong giây lát...")
        ' This runs before validation, so it executes even when ValidateDetailRow later rejects
        ' the rows.
        objTK1.UpdateNewDataTonkho()
        If ValidateDetailRow() = True Then

            objTK = New ClMaster
            If (objTK.CheckTonkho = 0) Then
                Dim n As Integer = Me.GridData.RowCount
                For i As Integer = 0 To n - 1
                    ' One call per grid row, passing the five stock cells in a fixed order.
                    objTK.UpdateImportTonkho(Me.GridData.GetRow(i).Cells("Masp").Value, Me.GridData.GetRow(i).Cells("TonCK").Value, Me.GridData.GetRow(i).Cells("TonHB").Value, Me.GridData.GetRow(i).Cells("TonKM").Value, Me.GridData.GetRow(i).Cells("TonTU").Value)
                Next i
                ' Runs once, after every row is written, using the date chosen in txtNgay.
                objTK1.xoadata(Me.txtNgay.Value)
                MessageBox.Show("Đã cập nhập thành công", "Thành công", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing the grid keeps the same rows from being imported a second time.
                Me.GridData.DataSource = ""
            Else
                frm.Close()
                MessageBox.Show("Đã tồn tại giá trị tồn kho", "Lỗi dữ liệu", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Else
            frm.Close()
            Exit Sub
        End If

        frm.Close()
    End Sub
    ''' <summary>
    ''' Stops at the first failing row, shows a message, moves the grid to the offending column and
    ''' returns False. For example, a row with Tonhb = -3 fails. An empty grid returns True.
    ''' </summary>
    Private Function ValidateDetailRow() As Boolean
        Dim n As Integer = Me.GridData.RowCount
        For i As Integer = 0 To n - 1
            If Convert.IsDBNull(Me.GridData.GetRow(i).Cells("Masp").Value) Then
                MessageBox.Show("Mã sản phẩm không đúng", "Lỗi mã sản phẩm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.GridData.CurrentColumn = Me.GridData.RootTable.Columns("Masp")
                Me.GridData.Focus()
                Return False
            End If

            ' OrElse ensures the < 0 comparison never runs on a DBNull value.
            If Convert.IsDBNull(Me.GridData.GetRow(i).Cells("Tonhb").Value) OrElse Me.GridData.GetRow(i).Cells("Tonhb").Value < 0 Then
                MessageBox.Show("Số lượng tồn kho hàng bán không đúng", "Lỗi tồn kho", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.GridData.CurrentColumn = Me.GridData.RootTable.Columns("Tonhb")
                Me.GridData.Focus()
                Return False
            End If
            If Convert.IsDBNull(Me.GridData.GetRow(i).Cells("Tonkm").Value) Then
                MessageBox.Show("Số lượng tồn kho hàng khuyến mãi không đúng", "Lỗi tồn kho", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.GridData.CurrentColumn = Me.GridData.RootTable.Columns("Tonkm")
                Me.GridData.Focus()
                Return False
            End If

        Next i

        Return True
    End Function

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click


    End Sub


    Private Sub lblUsername_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUsername.Click

    End Sub
#End Region




    Private Sub frmTonkhoImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the default date that btnImport_Click later passes to xoadata.
        txtNgay.Value = Today.Date
    End Sub
End Class
