<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKMHB
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.GridData = New Janus.Windows.GridEX.GridEX()
        Me.grpFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFooter
        '
        Me.grpFooter.Controls.Add(Me.btnOK)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(640, 41)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(95, 28)
        Me.btnOK.Text = "Chuyển"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(109, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.Text = "Đóng"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Name = "GridData"
        '
        'frmKMHB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.Name = "frmKMHB"
        Me.Text = "Hàng khuyến mãi"
        Me.grpFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
End Class
