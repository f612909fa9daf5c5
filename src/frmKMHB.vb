''' <summary>
''' The promotional stock that can be converted to sale stock, opened from frmKMtoHB once
''' frmLock accepts the code. "Chuyển" converts every product listed, recorded and dated as
''' frmKMtoHB records the converted product of a single conversion.
''' </summary>
Public Class frmKMHB
    Private Sub frmKMHB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objKMHB As New ClOutput
        GridData.DataSource = objKMHB.GetKMHB().Tables(0)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim objKMHB As New ClOutput
        Dim Ngay As Date = Today.Date
        If Ngay <= objKMHB.GetChukyNgayKT And Ngay >= objKMHB.GetChukyNgayBD Then
            Ngay = objKMHB.GetChukyNgayKT
        End If
        For Each Row As DataRow In CType(GridData.DataSource, DataTable).Rows
            objKMHB.InsertKMHB(Ngay, Row("MaSP"), Row("SLKM"), "KX")
            objKMHB.InsertKMHB(Ngay, Row("MaSP"), -Row("SLKM"), "KB")
            objKMHB.UpdateTonkhoKMHB(Row("MaSP"), Row("SLKM"))
        Next
        MsgBox("Đã chuyển đổi thành công", MsgBoxStyle.Information, "Thông báo")
        GridData.DataSource = objKMHB.GetKMHB().Tables(0)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
