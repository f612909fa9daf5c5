' Confirmation dialog that applies one of two removal modes to the entry keyed by the shared
' frmDSXuatkhoEdit.idDSMaXK, and reports the choice to its caller through the shared DeleteValue
' once the form closes.
Imports Janus.Windows.GridEX
Public Class frmDSXuatkhoDelete
    ''' <summary>
    ''' Result code for the caller: 0 means cancelled, 1 the delete-all option, 2 the other option.
    ''' </summary>
    Public Shared DeleteValue As Byte
    Private objDeleteXK As ClOutput
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DeleteValue = 0
        Me.Close()
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        objDeleteXK = New ClOutput()
        ' Both modes first run the same four UpdateNhapMaXKTon calls, then change the entry itself
        ' and finally delete its CongNo rows.
        If optDeleteAll.Checked = True Then
            DeleteValue = 1
            objDeleteXK.UpdateNhapMaXKTonCK(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonHB(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonKM(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonTU(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.DeleteXuatkho(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.DeleteCongNoMaXK(frmDSXuatkhoEdit.idDSMaXK)
        End If
        If optDelete.Checked = True Then
            DeleteValue = 2
            objDeleteXK.UpdateNhapMaXKTonCK(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonHB(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonKM(frmDSXuatkhoEdit.idDSMaXK)
            objDeleteXK.UpdateNhapMaXKTonTU(frmDSXuatkhoEdit.idDSMaXK)
            ' Where the delete-all mode calls DeleteXuatkho, this mode calls UpdateXuatkhoTrT with
            ' "N".
            objDeleteXK.UpdateXuatkhoTrT(frmDSXuatkhoEdit.idDSMaXK, "N")
            objDeleteXK.DeleteCongNoMaXK(frmDSXuatkhoEdit.idDSMaXK)
        End If
        ' With no option chosen, nothing is changed, DeleteValue keeps its earlier value and the
        ' dialog stays open.
        If optDelete.Checked = False And optDeleteAll.Checked = False Then
            MsgBox("Vui lòng lựa chọn để thực hiện lệnh xóa", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Lỗi lựa chọn khi xóa")
        Else
            Me.Close()
        End If
    End Sub
End Class
