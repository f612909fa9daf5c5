' An add-or-edit dialog for one employee record, with the mode set by the shared flag
' frmNhanvien.modenew, which is read at load and again at save. On load it binds the city list;
' when editing, it also loads the row for frmNhanvien.idNV and locks the code box. Saving checks
' input (only when adding), writes through a new ClMaster, clears the flag, raises modeupdate and
' closes. The close button and FormClosing also reset modenew to False, so the next open starts in
' edit mode unless the caller sets it again.
Option Compare Text

Imports Janus.Windows

Public Class frmNhanvienEdit
    ''' <summary>
    ''' Each method that uses this field first replaces it with a new ClMaster, so no state is
    ''' carried between calls through it.
    ''' </summary>
    Private objNhanvien As ClMaster
    ''' <summary>
    ''' Raised only after a successful insert or update, not when the dialog is closed without
    ''' saving.
    ''' </summary>
    Public Event modeupdate()

    Private Sub txtManv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManv.GotFocus
        txtManv.BackColor = Color.Pink
    End Sub

    Private Sub txtHoten_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHoten.GotFocus
        txtHoten.BackColor = Color.Pink
    End Sub

    Private Sub txtNgaysinh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNgaysinh.GotFocus
        txtNgaysinh.BackColor = Color.Pink
    End Sub

    Private Sub txtNgayvao_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNgayvao.GotFocus
        txtNgayvao.BackColor = Color.Pink
    End Sub

    Private Sub txtDiachi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiachi.GotFocus
        txtDiachi.BackColor = Color.Pink
    End Sub

    Private Sub txtPhuong_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhuong.GotFocus
        txtPhuong.BackColor = Color.Pink
    End Sub

    Private Sub txtQuan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuan.GotFocus
        txtQuan.BackColor = Color.Pink
    End Sub

    Private Sub txtThanhpho_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhpho.GotFocus
        txtThanhpho.BackColor = Color.Pink
    End Sub

    Private Sub txtPhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhone.GotFocus
        txtPhone.BackColor = Color.Pink
    End Sub

    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        txtEmail.BackColor = Color.Pink
    End Sub

    ''' <summary>
    ''' One handler serves all ten boxes and whitens every box, not just the sender, so whichever
    ''' box was pink goes back to white.
    ''' </summary>
    Private Sub mau_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtManv.LostFocus, txtHoten.LostFocus, txtNgaysinh.LostFocus, txtNgayvao.LostFocus, txtDiachi.LostFocus, txtPhuong.LostFocus, txtQuan.LostFocus, txtThanhpho.LostFocus, txtPhone.LostFocus, txtEmail.LostFocus
        txtManv.BackColor = Color.White
        txtHoten.BackColor = Color.White
        txtNgaysinh.BackColor = Color.White
        txtNgayvao.BackColor = Color.White
        txtDiachi.BackColor = Color.White
        txtPhuong.BackColor = Color.White
        txtQuan.BackColor = Color.White
        txtThanhpho.BackColor = Color.White
        txtPhone.BackColor = Color.White
        txtEmail.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Enter is sent on as a Tab so the user can step through fields with Enter, and Handled keeps
    ''' the Enter from also acting on the focused control.
    ''' </summary>
    Private Sub frmNhanvienEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmNhanvien.modenew = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Me.Close in the button handlers also raises this event, so the flag is cleared on every way
    ''' the dialog closes.
    ''' </summary>
    Private Sub frmNhanvienEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmNhanvien.modenew = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        objNhanvien = New ClMaster
        If frmNhanvien.modenew Then
            ' The duplicate lookup runs before the length check, so CheckManv gets the raw text
            ' even when it is blank or longer than eight characters.
            If objNhanvien.CheckManv(txtManv.Text) > 0 Then
                MsgBox("Không thể thêm mã nhân viên " & txtManv.Text & vbCrLf & "Vì đã có mã nhân viên " & txtManv.Text & " trong hệ thống.", MsgBoxStyle.Exclamation, "Warning")
                txtManv.Focus()
                Exit Sub
            End If
            ' The trimmed code must be 1 to 8 characters long: "NV000001" (8) passes, while
            ' "NV0000001" (9) and a blank entry are both rejected.
            If Len(Trim(txtManv.Text)) > 8 Or Len(Trim(txtManv.Text)) <= 0 Then
                MsgBox("Vui lòng nhập mã nhân viên.", MsgBoxStyle.Exclamation, "Warning")
                txtManv.Focus()
                Exit Sub
            End If
            ' The same non-empty test is used for both dates and the city, and each failure moves
            ' focus to the control that needs input.
            If Not Len(txtNgaysinh.Value) > 0 Then
                MsgBox("Vui lòng chọn ngày sinh.", MsgBoxStyle.Exclamation, "Warning")
                txtNgaysinh.Focus()
                Exit Sub
            End If
            If Not Len(txtNgayvao.Value) > 0 Then
                MsgBox("Vui lòng chọn ngày vào.", MsgBoxStyle.Exclamation, "Warning")
                txtNgayvao.Focus()
                Exit Sub
            End If
            If Not Len(txtThanhpho.Value) > 0 Then
                MsgBox("Vui lòng chọn Thành phố/Tỉnh.", MsgBoxStyle.Exclamation, "Warning")
                txtThanhpho.Focus()
                Exit Sub
            End If
            ' Active is stored as -1 when checked and 0 otherwise, the same convention FillData
            ' reads back.
            objNhanvien.InsertNhanvien(txtManv.Text, txtHoten.Text, txtNgaysinh.Value, txtNgayvao.Value, txtDiachi.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtEmail.Text, IIf(txtActive.Checked = True, -1, 0))
        Else
            ' In edit mode the record is found by frmNhanvien.idNV and no code is sent, which
            ' matches txtManv being disabled at load.
            objNhanvien.UpdateNhanvien(frmNhanvien.idNV, txtHoten.Text, txtNgaysinh.Value, txtNgayvao.Value, txtDiachi.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtEmail.Text, IIf(txtActive.Checked = True, -1, 0))
        End If
        ' The flag is cleared before the event is raised, so handlers of modeupdate already see
        ' modenew as False.
        frmNhanvien.modenew = False
        RaiseEvent modeupdate()
        Me.Close()
    End Sub

    Private Sub frmNhanvienEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The city list is bound before FillData so the loaded city can be matched against the
        ' bound items.
        FillThanhpho()
        If Not frmNhanvien.modenew Then
            FillData()
            txtManv.Enabled = False
        Else
            txtManv.Enabled = True
        End If
    End Sub
    Private Sub FillThanhpho()
        objNhanvien = New ClMaster
        ' The Thanhpho column serves as both display and value, so the saved value is the city
        ' text itself.
        txtThanhpho.DataSource = objNhanvien.GetThanpho.Tables(0)
        txtThanhpho.DisplayMember = "Thanhpho"
        txtThanhpho.ValueMember = "Thanhpho"
    End Sub
    Private Sub FillData()
        objNhanvien = New ClMaster
        ' Only the first row of the first table is read; an empty result makes Rows(0) throw.
        Dim NV As DataTable = objNhanvien.GetNhanvienID(frmNhanvien.idNV).Tables(0)

        txtManv.Text = NV.Rows(0).Item("Manv")
        txtHoten.Text = NV.Rows(0).Item("Hoten")
        txtNgaysinh.Value = Convert.ToDateTime(NV.Rows(0).Item("Ngaysinh"))
        txtNgayvao.Value = Convert.ToDateTime(NV.Rows(0).Item("Ngayvao"))
        txtDiachi.Text = NV.Rows(0).Item("Diachi")
        txtPhuong.Text = NV.Rows(0).Item("Phuong")
        txtQuan.Text = NV.Rows(0).Item("Quan")
        txtThanhpho.Value = NV.Rows(0).Item("Thanhpho")
        txtPhone.Text = NV.Rows(0).Item("Phone")
        txtEmail.Text = NV.Rows(0).Item("Email")

        ' -1 maps to checked and any other value maps to unchecked.
        txtActive.Checked = IIf(NV.Rows(0).Item("Active") = -1, True, False)
    End Sub

End Class
