Option Compare Text

Public Class frmKhachhangEditNew
    ''' <summary>
    ''' Raised only after a successful insert or update, just before the form closes, so a listener
    ''' can reload its data.
    ''' </summary>
    Public Event modeupdate()
    ''' <summary>
    ''' Set to a new ClMaster in each fill routine and again in save, so no state is carried from
    ''' one call to the next.
    ''' </summary>
    Dim objKhachhang As ClMaster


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
    ''' One handler serves all six text boxes and resets eight fields, including the city and
    ''' district boxes that have no LostFocus handler of their own. Those two therefore turn white
    ''' again only when one of the listed text boxes loses focus.
    ''' </summary>
    Private Sub mau_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTenkh.LostFocus, txtDiachi.LostFocus, txtPhuong.LostFocus, txtPhone.LostFocus, txtFax.LostFocus, txtMasothue.LostFocus
        txtTenkh.BackColor = Color.White
        txtDiachi.BackColor = Color.White
        txtPhuong.BackColor = Color.White
        txtQuan.BackColor = Color.White
        txtThanhpho.BackColor = Color.White
        txtPhone.BackColor = Color.White
        txtFax.BackColor = Color.White
        txtMasothue.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so that the user moves through the fields in tab order; marking it
    ''' handled stops the control from also processing Enter.
    ''' </summary>
    Private Sub frmDMSEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmDMS.modenew = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs on every close, including after save and from btnClose. The next opening is
    ''' therefore in edit mode unless the caller sets modenew again.
    ''' </summary>
    Private Sub frmDMSEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmDMS.modenew = False
    End Sub
  

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        objKhachhang = New ClMaster
        ' The trimmed code must be 1 to 8 characters. For example, "AB000123" (8) passes, while an
        ' empty code or a 9-character code gets the same message.
        If Len(Trim(txtMakh.Text)) > 8 Or Len(Trim(txtMakh.Text)) <= 0 Then
            MsgBox("Vui lòng nhập mã khách hàng.", MsgBoxStyle.Exclamation, "Warning")
            txtMakh.Focus()
        ElseIf txtTenkh.Text = "" Then
            MsgBox("Vui lòng nhập tên khách hàng.", MsgBoxStyle.Exclamation, "Warning")
            txtTenkh.Focus()
        ElseIf txtThanhpho.Value = String.Empty Then
            MsgBox("Vui lòng chọn Thành phố/Tỉnh.", MsgBoxStyle.Exclamation, "Warning")
            txtThanhpho.Focus()
        ElseIf objKhachhang.CheckThanpho(CStr(txtThanhpho.Value)) <= 0 Then
            MsgBox("Giá trị không hợp lệ, vui lòng chọn Thành phố/Tỉnh.", MsgBoxStyle.Exclamation, "Warning")
            txtThanhpho.Focus()
        Else
            ' The insert path first refuses a code that CheckMakh already counts and leaves the
            ' form open. Because it exits early, modenew is not reset and modeupdate is not
            ' raised.
            If frmDMS.modenew = True Then
                If objKhachhang.CheckMakh(txtMakh.Text) > 0 Then
                    Call MsgBox("Không thể thêm mã khách hàng " & txtMakh.Text & vbCrLf & "Vì đã có mã khách hàng " & txtMakh.Text & " trong hệ thống.", vbExclamation, "Warning")
                    txtMakh.Focus()
                    Exit Sub
                End If
                ' cn comes from frmDMSEdit_Load. Only the MT branch sends buyer, delivery address,
                ' discount and ckg. The other branch inserts two empty strings and Now in their
                ' place.
                If cn = "MT" Then
                    ' A non-numeric discount is sent as 0; for example, "abc" gives 0 and "5"
                    ' gives 5. Active and ckg are stored as -1 or 0.
                    objKhachhang.InsertKhachhangmt(txtMakh.Text, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtFax.Text, IIf(txtActive.Checked, -1, 0), CDbl(IIf(IsNumeric(txtdc.Text), txtdc.Text, 0)), txtdcgh.Text, IIf(ckg.Checked, -1, 0), txtmuahang.Text)
                Else
                    objKhachhang.InsertKhachhang(txtMakh.Text, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtFax.Text, "", "", Now, IIf(txtActive.Checked, -1, 0))
                End If


                ' For "AB000123", 123 + 1 = 124 is passed, and this runs only after a new customer
                ' is inserted; a code that does not end in a number leaves the next code as it is.
                If IsNumeric(Microsoft.VisualBasic.Right(txtMakh.Text, 6)) Then objKhachhang.UpdateMakh(CDbl(Microsoft.VisualBasic.Right(txtMakh.Text, 6)) + 1)
            Else
                If cn = "MT" Then
                    ' The update is keyed by frmDMS.idKH, and the customer code is not passed.
                    objKhachhang.updateKhachhangmt(frmDMS.idKH, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtFax.Text, IIf(txtActive.Checked, -1, 0), CDbl(IIf(IsNumeric(txtdc.Text), txtdc.Text, 0)), txtdcgh.Text, IIf(ckg.Checked, -1, 0), txtmuahang.Text)
                Else
                    ' This form has no email, ID card or birth date fields, so the stored ones are kept.
                    Dim stored As DataRow = objKhachhang.GetKhachhangID(frmDMS.idKH).Tables(0).Rows(0)
                    ' A null stored birth date is sent as Nothing instead of DBNull.
                    objKhachhang.UpdateKhachhang(frmDMS.idKH, txtTenkh.Text, txtDiachi.Text, txtMasothue.Text, txtPhuong.Text, txtQuan.Text, txtThanhpho.Value, txtPhone.Text, txtFax.Text, stored("Email").ToString, stored("CMND").ToString, IIf(IsDBNull(stored("NgaySinh")), Nothing, stored("NgaySinh")), IIf(txtActive.Checked, -1, 0))
                End If
            End If
            ' This is reached only after a successful insert or update.
            frmDMS.modenew = False
            RaiseEvent modeupdate()
            Me.Close()
        End If

    End Sub

    Private Sub frmDMSEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillThanhpho()
        Dim objClSystem As New ClSystem
        ' cn has to be set here before FillData runs, because FillData reads the MT-only columns
        ' only when cn is "MT". Because of Option Compare Text, the comparisons with "MT" also
        ' match "mt".
        cn = objClSystem.GetSystemcn().ToString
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
            ' Outside MT, a new code cannot be typed and comes only from FillMakh.
            txtMakh.Enabled = False
            txtmuahang.Visible = False
            txtdcgh.Visible = False
            txtdc.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            ckg.Visible = False
        End If
        If frmDMS.modenew = False Then
            FillData()
            ' The update goes by idKH and does not write the code, so it is not editable.
            txtMakh.Enabled = False
        Else
            FillMakh()
        End If
    End Sub

    Private Sub FillThanhpho()
        objKhachhang = New ClMaster
        ' The city name is used for both display and value, so Value holds the name. That name is
        ' what CheckThanpho checks and what the insert and update calls store.
        txtThanhpho.DataSource = objKhachhang.GetThanpho2.Tables(0)
        txtThanhpho.DisplayMember = "Thanhpho"
        txtThanhpho.ValueMember = "Thanhpho"
    End Sub

    Private Sub Fillquan()
        objKhachhang = New ClMaster
        ' Districts are looked up by the second column of the selected city row, not by Value. Any
        ' exception leaves the district list as it was.
        If txtThanhpho.Value <> String.Empty Then
            Try
                If txtThanhpho.DropDownList.GetValue(1).ToString <> String.Empty Then
                    txtQuan.DataSource = objKhachhang.Getquan((txtThanhpho.DropDownList.GetValue(1).ToString())).Tables(0)
                    txtQuan.DisplayMember = "dist"
                    txtQuan.ValueMember = "dist"
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the suggested code from a two-character prefix and a six-character number, for
    ''' example "AB" + "000124" gives "AB000124". Each getter is called again for every check. If a
    ''' check fails, the method shows a message and calls Close but carries on, so txtMakh gets only
    ''' the parts that passed.
    ''' </summary>
    Private Sub FillMakh()
        Dim strMakh As String = "", strsomakh As String = ""
        objKhachhang = New ClMaster
        If Len(objKhachhang.GetMakh2kytudau) = 2 Then
            strMakh = objKhachhang.GetMakh2kytudau()
        Else
            Call MsgBox("Lổi 2 ký tự đầu của Mã khách hàng", vbExclamation, "Lỗi 2 ký tự")
            Me.Close()
        End If
        If IsNumeric(objKhachhang.GetMakh6kytucuoi()) Then
            ' The number must be numeric and exactly 6 characters after trimming. For example,
            ' "124" is numeric but fails the length check.
            If Len(Trim(objKhachhang.GetMakh6kytucuoi())) = 6 Then
                strsomakh = Trim(objKhachhang.GetMakh6kytucuoi())
            Else
                Call MsgBox("Chiều dài quá 6 ký tự cuối của Mã khách hàng", vbExclamation, "Lỗi 6 ký tự")
                Me.Close()
            End If
        Else
            Call MsgBox("Lổi 6 ký tự cuối của Mã khách hàng", vbExclamation, "Lỗi 6 ký tự")
            Me.Close()
        End If
        txtMakh.Text = strMakh & strsomakh
    End Sub

    

    ''' <summary>
    ''' Loads the single row for frmDMS.idKH and expects at least one row. Null text columns become
    ''' "" and a null discount becomes 0.
    ''' </summary>
    Private Sub FillData()
        objKhachhang = New ClMaster
        Dim tableid As DataTable = objKhachhang.GetKhachhangID(frmDMS.idKH).Tables(0)
        txtMakh.Text = tableid.Rows(0).Item("Makh")
        txtTenkh.Text = tableid.Rows(0).Item("Tenkh")
        txtDiachi.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Diachi")), "", tableid.Rows(0).Item("Diachi"))
        txtPhuong.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Phuong")), "", tableid.Rows(0).Item("Phuong"))
        ' Setting the city raises ValueChanged, which reloads the district list through Fillquan,
        ' so the district is set after it.
        txtThanhpho.Value = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Thanhpho")), "", tableid.Rows(0).Item("Thanhpho"))
        txtQuan.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Quan")), "", tableid.Rows(0).Item("Quan"))
        txtPhone.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Phone")), "", tableid.Rows(0).Item("Phone"))
        txtFax.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Fax")), "", tableid.Rows(0).Item("Fax"))
        ' Only -1 checks the box; any other stored value leaves it unchecked.
        txtActive.Checked = IIf(tableid.Rows(0).Item("Active") = -1, True, False)
        txtMasothue.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Masothue")), "", tableid.Rows(0).Item("Masothue"))
        If cn = "MT" Then
            txtmuahang.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("Nguoimuhang")), "", tableid.Rows(0).Item("Nguoimuhang"))
            txtdcgh.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("DcGiao")), "", tableid.Rows(0).Item("DcGiao"))
            txtdc.Text = IIf(System.Convert.IsDBNull(tableid.Rows(0).Item("chietkhau")), 0, tableid.Rows(0).Item("chietkhau"))
            ckg.Checked = IIf(tableid.Rows(0).Item("ckg") = -1, True, False)
        End If

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub txtThanhpho_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhpho.ValueChanged
        ' Runs on every city change, including the one FillData makes when it sets the stored
        ' city.
        Fillquan()
    End Sub
    Private Sub txtThanhpho_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThanhpho.GotFocus
        txtThanhpho.BackColor = Color.Pink
        ' The list opens as soon as the box gets focus, so the user can pick a value without
        ' clicking the arrow.
        txtThanhpho.DroppedDown = True
    End Sub

    Private Sub txtQuan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuan.GotFocus
        txtQuan.BackColor = Color.Pink
        txtQuan.DroppedDown = True
    End Sub
End Class
