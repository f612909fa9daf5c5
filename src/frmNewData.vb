''' <summary>
''' Resets stored data through a ClSystem instance, then shows a notice and exits the application.
''' Add runs the checkbox-chosen steps first, then four deletes; the two CheckedChanged handlers
''' keep chkMaNV checked only while chkMaKH is.
''' </summary>
Public Class frmNewData
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim cls As New ClSystem

        If chkMaKH.Checked Then
            cls.DeleteNewDataKH()
        End If

        If chkMaNV.Checked Then
            cls.DeleteNewDataNV()
        End If

        If chkTonkho.Checked Then
            cls.UpdateNewDataTonkho()
        End If

        ' These four calls run on every Add, whatever the checkboxes say.
        cls.DeleteNewDataNK()
        cls.DeleteNewDataXK()
        cls.DeleteNewcn1()
        cls.DeleteNewKMHB()

        MsgBox("Đã tạo mới dữ liệu, hệ thống sẽ thoát và sử dụng dữ liệu mới", MsgBoxStyle.Information, "Thông báo")
        Application.Exit()
    End Sub

    Private Sub chkMaNV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaNV.CheckedChanged
        If chkMaNV.Checked Then
            chkMaKH.Checked = True
        Else
            ' Unchecking chkMaNV also clears chkMaKH, so both end unchecked.
            chkMaKH.Checked = False
        End If
    End Sub

    Private Sub chkMaKH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaKH.CheckedChanged
        If chkMaKH.Checked = False Then chkMaNV.Checked = False
    End Sub
End Class
