''' <summary>
''' Adds or edits one record through ClMaster, with the mode set by the shared flag frmCTKM.modenew.
''' On load it fills the txtLoaict list from GetLoaiCT. In update mode it also fills every field
''' from GetCTKMID, using frmCTKM.idCTKM, and locks txtMact. Save validates the input, calls
''' InsertCTKM or UpdateCTKM, clears modenew, raises modeupdate and closes the form. Closing by any
''' route resets modenew to False.
''' </summary>
Public Class frmCTKMEdit
    ''' <summary>
    ''' Replaced with a new ClMaster in each method that uses it, so no state carries over between
    ''' calls.
    ''' </summary>
    Dim objCT As ClMaster
    ''' <summary>
    ''' Raised only after a save has passed validation and the insert or update call has returned.
    ''' </summary>
    Public Event modeupdate()

    Private Sub txtMact_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMact.GotFocus
        txtMact.BackColor = Color.Pink
    End Sub

    Private Sub txtTenct_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenct.GotFocus
        txtTenct.BackColor = Color.Pink
    End Sub

    Private Sub txtLoaict_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoaict.GotFocus
        txtLoaict.BackColor = Color.Pink
    End Sub

    Private Sub txtNgaybd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNgaybd.GotFocus
        txtNgaybd.BackColor = Color.Pink
    End Sub

    Private Sub txtNgaykt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNgaykt.GotFocus
        txtNgaykt.BackColor = Color.Pink
    End Sub

    Private Sub txtTyleCK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTyleCK.GotFocus
        txtTyleCK.BackColor = Color.Pink
    End Sub

    ''' <summary>
    ''' One handler serves all six inputs, so it turns every one of them white instead of only the
    ''' sender.
    ''' </summary>
    Private Sub mau_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMact.LostFocus, txtLoaict.LostFocus, txtTenct.LostFocus, txtTyleCK.LostFocus, txtNgaybd.LostFocus, txtNgaykt.LostFocus
        txtMact.BackColor = System.Drawing.Color.White
        txtTenct.BackColor = System.Drawing.Color.White
        txtLoaict.BackColor = System.Drawing.Color.White
        txtTyleCK.BackColor = System.Drawing.Color.White
        txtNgaybd.BackColor = System.Drawing.Color.White
        txtNgaykt.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so the user moves to the next field in tab order. Keys typed inside
    ''' child controls reach this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub frmCTKMEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' FormClosing clears the flag too, so this assignment repeats that reset.
        frmCTKM.modenew = False
        Me.Close()
    End Sub

    Private Sub frmCTKMEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmCTKM.modenew = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        objCT = New ClMaster
        If frmCTKM.modenew = True Then 'thêm mới

            ' A code that CheckMaCTKM reports with a count above zero stops the insert. This check
            ' runs before the length rule.
            If objCT.CheckMaCTKM(txtMact.Text) > 0 Then
                MsgBox("Không thể thêm mã " + txtMact.Text + vbCrLf + "Vì đã có mã chương trình KM " + txtMact.Text + " trong hệ thống.", MsgBoxStyle.Exclamation, "Warning")
                txtMact.Focus()
                Exit Sub
            End If

            ' The trimmed code must be 1 to 20 characters long. For example, "   " trims to length
            ' 0 and is rejected.
            If Len(Trim(txtMact.Text)) > 20 Or Len(Trim(txtMact.Text)) <= 0 Then
                MsgBox("Vui lòng nhập mã chương trình khuyến mãi.", MsgBoxStyle.Exclamation, "Warning")
                txtMact.Focus()
                Exit Sub
            End If

            If Len(txtLoaict.Value) <= 0 Then
                MsgBox("Vui lòng chọn loại chương trình khuyến mãi.", MsgBoxStyle.Exclamation, "Warning")
                txtLoaict.Focus()
                Exit Sub
            End If

            If Len(txtNgaybd.Value) <= 0 Then
                MsgBox("Vui lòng chọn ngày bắt đầu.", MsgBoxStyle.Exclamation, "Warning")
                txtNgaybd.Focus()
                Exit Sub
            End If

            If Len(txtNgaykt.Value) <= 0 Then
                MsgBox("Vui lòng chọn ngày kết thúc.", MsgBoxStyle.Exclamation, "Warning")
                txtNgaykt.Focus()
                Exit Sub
            End If

            ' The end date must be strictly later than the start date. Compare returns 0 for equal
            ' dates, so a one-day range with the same start and end is rejected.
            If DateTime.Compare(txtNgaykt.Value, txtNgaybd.Value) <= 0 Then
                MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ.", MsgBoxStyle.Exclamation, "Warning")
                txtNgaybd.Focus()
                Exit Sub
            End If


            ' Only the code is trimmed before saving; the name is stored exactly as typed.
            objCT.InsertCTKM(Trim(txtMact.Text), txtTenct.Text, txtLoaict.Value, txtTyleCK.Value, txtNgaybd.Value, txtNgaykt.Value)
        Else 'câp nhật

            ' The update path checks only the date order. The code is not resent, because the
            ' record is addressed by frmCTKM.idCTKM.
            If DateTime.Compare(txtNgaykt.Text, txtNgaybd.Text) <= 0 Then
                MsgBox("Ngày bắt đầu và ngày kết thúc không hợp lệ.", MsgBoxStyle.Exclamation, "Warning")
                txtNgaybd.Focus()
                Exit Sub
            End If
            objCT.UpdateCTKM(frmCTKM.idCTKM, txtTenct.Text, txtLoaict.Value, txtTyleCK.Value, txtNgaybd.Value, txtNgaykt.Value)
        End If
        ' The flag is cleared before the event is raised, so handlers already see the form out of
        ' insert mode.
        frmCTKM.modenew = False
        RaiseEvent modeupdate()
        Me.Close()
    End Sub

    Private Sub frmCTKMEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The list is bound first so that the txtLoaict.Value assigned in FillData can match a
        ' bound LoaiCT item.
        FillLoaiCT()

        If frmCTKM.modenew = False Then
            FillData()
            txtMact.Enabled = False

        Else
            txtMact.Enabled = True
        End If
    End Sub
    Private Sub FillLoaiCT()
        objCT = New ClMaster
        Me.txtLoaict.DataSource = objCT.GetLoaiCT.Tables(0)
        Me.txtLoaict.DisplayMember = "Diengiai"
        Me.txtLoaict.ValueMember = "LoaiCT"
    End Sub
    Private Sub FillData()
        objCT = New ClMaster
        ' Only the first row is read. An empty result throws at Rows(0).
        Dim tb As DataTable = objCT.GetCTKMID(frmCTKM.idCTKM).Tables(0)
        txtMact.Text = tb.Rows(0)("Mact")
        txtTenct.Text = tb.Rows(0)("Tenct")

        txtLoaict.Value = tb.Rows(0)("LoaiCT")

        txtTyleCK.Value = tb.Rows(0)("TyleCK")
        txtNgaybd.Value = Convert.ToDateTime(tb.Rows(0)("Ngaybd"))
        txtNgaykt.Value = Convert.ToDateTime(tb.Rows(0)("Ngaykt"))

    End Sub
End Class
