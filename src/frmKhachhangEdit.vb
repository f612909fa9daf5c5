' A customer form that either adds a new customer or edits an existing one, as chosen by the
' shared flag frmKhachhang.modenew; an existing record is found by frmKhachhang.idKH. On load it
' fills the province and district lists and reads the system code into cn. When cn is "MT" the
' extra buying, delivery and discount fields are shown and the "mt" insert and update methods are
' used. Then it either loads the record or builds a proposed code. Save checks the input, writes
' through ClMaster, clears modenew, raises modeupdate and closes. Option Compare Text makes string
' tests such as cn = "MT" ignore case.
Option Compare Text
Public Class frmKhachhangEdit
#Region " Khai bao bien "
    ''' <summary>
    ''' Raised only by a successful save, so a listener can refresh after a write; closing the form
    ''' any other way does not raise it.
    ''' </summary>
    Public Event modeupdate()
    ''' <summary>
    ''' Each method that uses this field replaces it with a new ClMaster first, so no state carries
    ''' over between calls.
    ''' </summary>
    Private objKhachhang As ClMaster
#End Region
#Region " thay nen cho cac don vi nhap lieu "
    Private Sub txtTenkh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenkh.GotFocus
        txtTenkh.BackColor = Color.Pink
    End Sub
    Private Sub txtDiachi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiachi.GotFocus
        txtDiachi.BackColor = Color.Pink
    End Sub
    Private Sub txtPhuong_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhuong.GotFocus
        txtPhuong.BackColor = Color.Pink
    End Sub
    Private Sub txtPhone_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPhone.GotFocus
        txtPhone.BackColor = Color.Pink
    End Sub
    Private Sub txtFax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.GotFocus
        txtFax.BackColor = Color.Pink
    End Sub
    Private Sub txtMasothue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMasothue.GotFocus
        txtMasothue.BackColor = Color.Pink
    End Sub

    ''' <summary>
    ''' Any listed box losing focus turns every field white, including txtEmail, txtCMND and
    ''' txtNgaysinh, which are not in the Handles list.
    ''' </summary>
    Private Sub mau_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenkh.LostFocus, txtDiachi.LostFocus, txtPhuong.LostFocus, txtPhone.LostFocus, txtFax.LostFocus, txtMasothue.LostFocus, txtThanhpho.LostFocus, txtQuan.LostFocus
        txtTenkh.BackColor = Color.White
        txtDiachi.BackColor = Color.White
        txtPhuong.BackColor = Color.White
        txtQuan.BackColor = Color.White
        txtThanhpho.BackColor = Color.White
        txtPhone.BackColor = Color.White
        txtFax.BackColor = Color.White
        txtMasothue.BackColor = Color.White
        txtEmail.BackColor = Color.White
        txtCMND.BackColor = Color.White
        txtNgaysinh.BackColor = Color.White
    End Sub
#End Region

    Private Sub frmKhachhangEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is turned into Tab so the user moves field by field, and Handled keeps the Enter
        ' key from being processed further.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' FormClosing clears the flag as well, so it ends up False however the form is closed.
        frmKhachhang.modenew = False
        Me.Close()
    End Sub
    Private Sub frmKhachhangEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmKhachhang.modenew = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        objKhachhang = New ClMaster
        ' The trimmed code must be 1 to 8 characters: "   " trims to length 0 and is refused, and
        ' so is a nine-character code.
        If Len(Trim(txtMakh.Text)) > 8 Or Len(Trim(txtMakh.Text)) <= 0 Then
            MsgBox("Vui lòng nhập mã khách hàng.", MsgBoxStyle.Exclamation, "Warning")
            txtMakh.Focus()
            Exit Sub
        ElseIf txtTenkh.Text = String.Empty Then
            MsgBox("Vui lòng nhập tên khách hàng.", MsgBoxStyle.Exclamation, "Warning")
            txtTenkh.Focus()
            Exit Sub
        ElseIf txtThanhpho.Value = String.Empty Then
            MsgBox("Vui lòng chọn Thành phố/Tỉnh.", MsgBoxStyle.Exclamation, "Warning")
            txtThanhpho.Focus()
            Exit Sub
        ElseIf objKhachhang.CheckThanpho(CStr(txtThanhpho.Value)) <= 0 Then
            MsgBox("Giá trị không hợp lệ, vui lòng chọn Thành phố/Tỉnh.", MsgBoxStyle.Exclamation, "Warning")
            txtThanhpho.Focus()
            Exit Sub
        ElseIf frmKhachhang.modenew = True Then

            ' The duplicate-code check runs only when adding, because an update never writes the
            ' code.
            If objKhachhang.CheckMakh(txtMakh.Text) > 0 Then
                MsgBox("Không thể thêm mã khách hàng " & txtMakh.Text & vbCrLf & "Vì đã có mã khách hàng " & txtMakh.Text & " trong hệ thống.", MsgBoxStyle.Exclamation, "Warning")
                txtMakh.Focus()
                Exit Sub
            ElseIf cn = "MT" Then
                ' A discount that is not numeric is sent as 0, e.g. "abc" gives 0, while "5" is
                ' passed on as the text "5".
                objKhachhang.InsertKhachhangmt(txtMakh.Text, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, CStr(txtThanhpho.Value), txtPhone.Text, txtFax.Text, IIf(txtActive.Checked = True, True, False), IIf(IsNumeric(txtdc.Text), txtdc.Text, 0), txtdcgh.Text, IIf(ckg.Checked = True, True, False), txtmuahang.Text)
            Else
                ' When the birth date box is unticked, Nothing is passed instead of the date shown
                ' in it.
                objKhachhang.InsertKhachhang(txtMakh.Text, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, CStr(txtThanhpho.Value), txtPhone.Text, txtFax.Text, txtEmail.Text, txtCMND.Text, IIf(txtNgaysinh.Checked, txtNgaysinh.Value, Nothing), IIf(txtActive.Checked = True, True, False))
            End If
            ' The last six characters of the code are read as a number and one more is stored as
            ' the next code, e.g. "AB000123" passes 124. A code that does not end in a number
            ' leaves the next code as it is.
            If IsNumeric(Microsoft.VisualBasic.Right(txtMakh.Text, 6)) Then objKhachhang.UpdateMakh(CDbl(Microsoft.VisualBasic.Right(txtMakh.Text, 6)) + 1)
        Else
            If cn = "MT" Then
                ' The record is found by idKH, and the code in txtMakh is not passed.
                objKhachhang.updateKhachhangmt(frmKhachhang.idKH, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, CStr(txtThanhpho.Value), txtPhone.Text, txtFax.Text, IIf(txtActive.Checked = True, True, False), IIf(IsNumeric(txtdc.Text), txtdc.Text, 0), txtdcgh.Text, IIf(ckg.Checked = True, True, False), txtmuahang.Text)
            Else
                objKhachhang.UpdateKhachhang(frmKhachhang.idKH, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, CStr(txtThanhpho.Value), txtPhone.Text, txtFax.Text, txtEmail.Text, txtCMND.Text, IIf(txtNgaysinh.Checked, txtNgaysinh.Value, Nothing), IIf(txtActive.Checked = True, True, False))
            End If
        End If
        ' modenew is already False by the time modeupdate is raised and the form closes.
        frmKhachhang.modenew = False
        RaiseEvent modeupdate()
        Me.Close()
    End Sub

    Private Sub frmKhachhangEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The province list is bound before Fillquan runs, because Fillquan reads the selected
        ' province.
        FillThanhpho()
        Fillquan()
        Dim _system As New ClSystem
        ' cn must be set before FillData runs, because FillData reads the "MT"-only columns only
        ' when cn is "MT".
        cn = _system.GetSystemcn().ToString
        If cn = "MT" Then
            txtMakh.Enabled = True
            txtmuahang.Visible = True
            txtdcgh.Visible = True
            txtdc.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label4.Visible = True
            ckg.Visible = True
        Else
            ' Outside "MT" the code cannot be typed, so a new customer gets the code that FillMakh
            ' builds.
            txtMakh.Enabled = False
            txtmuahang.Visible = False
            txtdcgh.Visible = False
            txtdc.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            ckg.Visible = False
        End If
        If frmKhachhang.modenew = False Then
            FillData()
            ' The update goes by idKH and does not write the code, so it is not editable.
            txtMakh.Enabled = False
            Exit Sub
        Else
            ' A new customer starts with a proposed code, which is checked for duplicates only on
            ' save.
            FillMakh()
        End If
    End Sub
    Private Sub FillThanhpho()
        objKhachhang = New ClMaster
        ' Display and value are both the Thanhpho column, so the province name itself is what gets
        ' validated and saved.
        txtThanhpho.DataSource = objKhachhang.GetThanpho2().Tables(0)
        txtThanhpho.DisplayMember = "Thanhpho"
        txtThanhpho.ValueMember = "Thanhpho"
    End Sub
    Private Sub Fillquan()
        objKhachhang = New ClMaster
        If txtThanhpho.Value <> String.Empty Then
            Try
                ' The districts are looked up by the second column of the selected province row,
                ' not by the shown name.
                If txtThanhpho.DropDownList.GetValue(1).ToString <> String.Empty Then
                    txtQuan.DataSource = objKhachhang.Getquan(txtThanhpho.DropDownList.GetValue(1).ToString).Tables(0)
                    txtQuan.DisplayMember = "dist"
                    txtQuan.ValueMember = "dist"
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds the proposed code from a 2-character prefix and a 6-digit suffix, e.g. "AB" and
    ''' "000124" give "AB000124"; this is the number that btnSave_Click advances after an insert.
    ''' </summary>
    Private Sub FillMakh()
        Dim hc As String = ""
        Dim sc As String = ""
        objKhachhang = New ClMaster
        If Len(objKhachhang.GetMakh2kytudau) = 2 Then
            hc = objKhachhang.GetMakh2kytudau
        Else
            MsgBox("Lổi 2 ký tự đầu của Mã khách hàng", MsgBoxStyle.Exclamation, "Lỗi 2 ký tự")
            Me.Close()
        End If
        ' The suffix must be numeric and exactly 6 characters after trimming; if it is not, the
        ' user is told and the form is closed.
        If IsNumeric(objKhachhang.GetMakh6kytucuoi) Then
            If Len(Trim(objKhachhang.GetMakh6kytucuoi)) = 6 Then
                sc = Trim(objKhachhang.GetMakh6kytucuoi())
            Else
                MsgBox("Chiều dài quá 6 ký tự cuối của Mã khách hàng", MsgBoxStyle.Exclamation, "Lỗi 6 ký tự")
                Me.Close()
            End If
        Else
            MsgBox("Lổi 6 ký tự cuối của Mã khách hàng", MsgBoxStyle.Exclamation, "Lỗi 6 ký tự")
            Me.Close()
        End If
        txtMakh.Text = hc + sc
    End Sub
    Private Sub FillData()
        objKhachhang = New ClMaster
        Dim table As DataTable
        ' Only the first row for idKH is read.
        table = objKhachhang.GetKhachhangID(frmKhachhang.idKH).Tables(0)
        ' Makh and Tenkh are taken as they are, while the other text columns turn DBNull into an
        ' empty string.
        txtMakh.Text = CStr(table.Rows(0).Item("Makh"))
        txtTenkh.Text = CStr(table.Rows(0).Item("Tenkh"))
        txtDiachi.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Diachi")) = True, "", table.Rows(0).Item("Diachi")))
        txtPhuong.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Phuong")) = True, "", table.Rows(0).Item("Phuong")))
        ' The province goes first: setting it reloads the district list, which clears the district.
        txtThanhpho.Value = (IIf(Convert.IsDBNull(table.Rows(0).Item("Thanhpho")) = True, "", table.Rows(0).Item("Thanhpho")))
        txtQuan.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Quan")) = True, "", table.Rows(0).Item("Quan")))
        txtPhone.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Phone")) = True, "", table.Rows(0).Item("Phone")))
        txtFax.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Fax")) = True, "", table.Rows(0).Item("Fax")))

        txtEmail.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Email")) = True, "", table.Rows(0).Item("Email")))
        txtCMND.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("CMND")) = True, "", table.Rows(0).Item("CMND")))
        ' A missing birth date shows today's date unticked, and stays missing unless it is ticked.
        txtNgaysinh.Value = CDate(IIf(Convert.IsDBNull(table.Rows(0).Item("NgaySinh")) = True, Now, table.Rows(0).Item("NgaySinh")))
        txtNgaysinh.Checked = Not Convert.IsDBNull(table.Rows(0).Item("NgaySinh"))

        ' Active is compared with True, so the box is ticked only for a true value.
        txtActive.Checked = IIf(table.Rows(0).Item("Active") = True, True, False)

        txtMasothue.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Masothue")) = True, "", table.Rows(0).Item("Masothue")))
        If cn = "MT" Then
            txtmuahang.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("Nguoimuhang")) = True, "", table.Rows(0).Item("Nguoimuhang")))
            txtdcgh.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("DcGiao")) = True, "", table.Rows(0).Item("DcGiao")))
            ' A missing discount is shown as 0, which btnSave_Click passes as a number.
            txtdc.Text = CStr(IIf(Convert.IsDBNull(table.Rows(0).Item("chietkhau")) = True, 0, table.Rows(0).Item("chietkhau")))
            ckg.Checked = IIf(table.Rows(0).Item("ckg") = True, True, False)
        End If

    End Sub
    Private Sub txtThanhpho_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhpho.GotFocus
        txtThanhpho.BackColor = Color.Pink
        ' Opening the list on focus lets the user pick a province with the keyboard right away.
        txtThanhpho.DroppedDown = True
    End Sub
    Private Sub txtQuan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuan.GotFocus
        txtQuan.BackColor = Color.Pink
        txtQuan.DroppedDown = True
    End Sub
    Private Sub txtThanhpho_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtThanhpho.ValueChanged
        ' Every change of province reloads the districts, whether it comes from the user or from
        ' FillData setting the value.
        Fillquan()
    End Sub

End Class
