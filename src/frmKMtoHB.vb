' Converts a quantity of one product (txtMaSP) into an equal-value quantity of a reference product
' (txtMaSPtc). Load fills both drop-downs from ClOutput, and picking a product copies its name,
' price, quantity and value from the selected row. The reference quantity is derived from the
' source value and capped by the reference row's TonKM. OK validates the inputs, then writes four
' InsertKMHB rows and two stock updates. Every handler uses objKMHB, so it relies on Load having
' set it first.
Option Compare Text
Public Class frmKMtoHB
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub FillMaSP()
        objKMHB = New ClOutput
        txtMaSP.DataSource = objKMHB.GetKMHB.Tables(0)
    End Sub
    Private Sub FillMaSPtc()
        objKMHB = New ClOutput
        txtMaSPtc.DataSource = objKMHB.GetDropMaSPKMHB.Tables(0)
    End Sub
    Private Sub frmKMtoHB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both Fill calls must run before the date check, because the check reads the cycle dates
    ''' through the objKMHB instance they create.
    ''' </summary>
    Private Sub frmKMtoHB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillMaSP()
        FillMaSPtc()
        ' A date inside the cycle range is moved to the cycle end date. A date outside it is reset
        ' to today.
        If txtNgay.Value <= objKMHB.GetChukyNgayKT And txtNgay.Value >= objKMHB.GetChukyNgayBD Then
            txtNgay.Value = objKMHB.GetChukyNgayKT
        Else
            txtNgay.Value = Today.Date
        End If
    End Sub
    ''' <summary>
    ''' Shared by all handlers. It is replaced by a new instance in each Fill and again before the
    ''' inserts.
    ''' </summary>
    Dim objKMHB As ClOutput
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If txtMaSP.Value = vbNullString Or objKMHB.CheckMSP(txtMaSP.Value) <= 0 Then
            MsgBox("Chọn mã sản phẩm qui đổi", MsgBoxStyle.Critical, "Chọn mã sản phẩm")
            txtMaSP.DroppedDown = True
            Exit Sub
        End If
        If txtMaSPtc.Value = vbNullString Or objKMHB.CheckMSP(txtMaSPtc.Value) <= 0 Then
            MsgBox("Chọn mã sản phẩm tham chiếu", MsgBoxStyle.Critical, "Chọn mã sản phẩm")
            txtMaSPtc.DroppedDown = True
            Exit Sub
        End If
        ' The quantity must be nonzero and no larger than the selected row's SLKM.
        If txtSoluong.Value > CDbl(txtMaSP.DropDownList.GetValue("SLKM").ToString) Or txtSoluong.Value = 0 Then
            MsgBox("Số lượng qui đổi > số lượng qui đổi cho phép", MsgBoxStyle.Critical, "Nhập lại số lượng")
            txtSoluong.Focus()
            Exit Sub
        End If
        ' Rejects only a gap above 10000. For example, 100000 against 90000 differs by exactly
        ' 10000 and still proceeds.
        If Math.Abs(txtGiatri.Value - txtGiatritc.Value) > 10000 Then
            MsgBox("Không thực hiện chuyển hàng khuyến mãi thành thành bán." & vbCrLf & "Vì giá trị qui đổi và giá trị tham chiếu chênh lệch nhiều.", MsgBoxStyle.Critical, "Giá trị chênh lệch")
            Exit Sub
        End If
        objKMHB = New ClOutput
        ' The source product gets +quantity under KX and -quantity under KB, and its stock is
        ' updated by +quantity. The reference product below gets the mirrored signs.
        objKMHB.InsertKMHB(txtNgay.Value, txtMaSP.Value, txtSoluong.Value, "KX")
        objKMHB.InsertKMHB(txtNgay.Value, txtMaSP.Value, -txtSoluong.Value, "KB")
        objKMHB.UpdateTonkhoKMHB(txtMaSP.Value, txtSoluong.Value)
        objKMHB.InsertKMHB(txtNgay.Value, txtMaSPtc.Value, -txtSoluongtc.Value, "KX")
        objKMHB.InsertKMHB(txtNgay.Value, txtMaSPtc.Value, txtSoluongtc.Value, "KB")
        objKMHB.UpdateTonkhoKMHB(txtMaSPtc.Value, -txtSoluongtc.Value)
        MsgBox("Đã chuyển đổi thành công", MsgBoxStyle.Information, "Thông báo")
        Me.Close()
    End Sub

    Private Sub txtMaSP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaSP.Leave
        If objKMHB.CheckMSP(txtMaSP.Value) < 0 Then
            MsgBox("Mã Sản phẩm không hợp lệ, vui lòng chọn .", MsgBoxStyle.Exclamation, "Warning")
            txtMaSP.Focus()
            txtMaSP.DroppedDown = True
            Exit Sub
        End If
    End Sub

    Private Sub txtMaSP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaSP.ValueChanged

        If Not (objKMHB.CheckMSP(txtMaSP.Value) > 0) Then
            MsgBox("Mã Sản phẩm không hợp lệ, vui lòng chọn .", MsgBoxStyle.Exclamation, "Warning")
            txtMaSP.Focus()
            txtMaSP.DroppedDown = True
            Exit Sub
        End If
        txtTenSP.Text = txtMaSP.DropDownList.GetValue("TenSP").ToString
        txtDongia.Value = CDbl(txtMaSP.DropDownList.GetValue("Gia").ToString)
        txtSoluong.Value = CDbl(txtMaSP.DropDownList.GetValue("SLKM").ToString)
        txtGiatri.Value = CDbl(txtMaSP.DropDownList.GetValue("Giatri").ToString)
        ' The reference quantity is recomputed only when both codes are filled and CheckMSP
        ' accepts both.
        If txtMaSP.Value <> vbNullString And txtMaSPtc.Value <> vbNullString And objKMHB.CheckMSP(txtMaSP.Text) > 0 And objKMHB.CheckMSP(txtMaSPtc.Text) > 0 Then
            ' The result is min(Truncate(value / reference price), -TonKM). For example, value
            ' 100000 at price 30000 gives 3. With TonKM -5 the result is 3, and with TonKM -2 it
            ' is 2.
            txtSoluongtc.Value = IIf(-Math.Truncate(txtGiatri.Value / txtDongiatc.Value) > CDbl(txtMaSPtc.DropDownList.GetValue("TonKM").ToString), Math.Truncate(txtGiatri.Value / txtDongiatc.Value), -CDbl(txtMaSPtc.DropDownList.GetValue("TonKM").ToString))
            txtGiatritc.Value = txtDongiatc.Value * txtSoluongtc.Value
        End If
    End Sub

    Private Sub txtMaSPtc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaSPtc.ValueChanged
        If Not (objKMHB.CheckMSP(txtMaSPtc.Value) > 0) Then
            MsgBox("Mã Sản phẩm không hợp lệ, vui lòng chọn .", MsgBoxStyle.Exclamation, "Warning")
            txtMaSPtc.DroppedDown = True
            txtMaSPtc.Focus()
            Exit Sub
        End If
        txtTenSPtc.Text = txtMaSPtc.DropDownList.GetValue("TenSP").ToString
        txtDongiatc.Value = CDbl(txtMaSPtc.DropDownList.GetValue("Gia").ToString)
        If txtMaSP.Value <> vbNullString And txtMaSPtc.Value <> vbNullString Then
            ' Same derivation as in the source handler. It lets either selection order produce the
            ' reference quantity and value.
            txtSoluongtc.Value = IIf(-Math.Truncate(txtGiatri.Value / txtDongiatc.Value) > CDbl(txtMaSPtc.DropDownList.GetValue("TonKM").ToString), Math.Truncate(txtGiatri.Value / txtDongiatc.Value), -CDbl(txtMaSPtc.DropDownList.GetValue("TonKM").ToString))
            txtGiatritc.Value = txtDongiatc.Value * txtSoluongtc.Value
        End If
    End Sub

    Private Sub txtSoluong_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSoluong.ValueChanged
        If txtMaSP.Value <> vbNullString Then
            ' The value is kept as unit price times quantity once a source product is chosen.
            txtGiatri.Value = txtDongia.Value * txtSoluong.Value
        End If
    End Sub
    Private WithEvents frLock As frmLock
    Private WithEvents frKMHB As frmKMHB
    ''' <summary>
    ''' The lock form is shown modally and disposed. frmKMHB opens only if lockpw on frmLock is then
    ''' True.
    ''' </summary>
    Private Sub UiButton1_Click(sender As System.Object, e As System.EventArgs) Handles UiButton1.Click
        frLock = New frmLock
        frLock.ShowDialog()
        frLock.Dispose()
        If frmLock.lockpw = True Then
            frKMHB = New frmKMHB
            frKMHB.Show()
        End If

    End Sub

End Class
