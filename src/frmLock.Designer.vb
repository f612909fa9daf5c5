<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLock))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpGeneral = New Janus.Windows.EditControls.UIGroupBox()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.txtPass1 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnOk = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgList
        '
        Me.ImgList.ImageStream = CType(resources.GetObject("ImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgList.Images.SetKeyName(0, "Exit.ICO")
        Me.ImgList.Images.SetKeyName(1, "CHECKMRK.ICO")
        Me.ImgList.Images.SetKeyName(2, "Search.ico")
        Me.ImgList.Images.SetKeyName(3, "Quit.ico")
        Me.ImgList.Images.SetKeyName(4, "Exit1.ICO")
        Me.ImgList.Images.SetKeyName(5, "Clear.ico")
        Me.ImgList.Images.SetKeyName(6, "Open.ico")
        Me.ImgList.Images.SetKeyName(7, "New.ico")
        '
        'grpGeneral
        '
        Me.grpGeneral.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Control
        Me.grpGeneral.Controls.Add(Me.lblUsername)
        Me.grpGeneral.Controls.Add(Me.txtPass1)
        Me.grpGeneral.Controls.Add(Me.btnOk)
        Me.grpGeneral.Controls.Add(Me.btnClose)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGeneral.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(295, 105)
        Me.grpGeneral.TabIndex = 6
        Me.grpGeneral.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.BackColor = System.Drawing.Color.Transparent
        Me.lblUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblUsername.Location = New System.Drawing.Point(16, 13)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(152, 16)
        Me.lblUsername.TabIndex = 10
        Me.lblUsername.Text = "Vui Lòng Nhập Mã Khóa"
        '
        'txtPass1
        '
        Me.txtPass1.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtPass1.Location = New System.Drawing.Point(14, 39)
        Me.txtPass1.Name = "txtPass1"
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass1.Size = New System.Drawing.Size(268, 24)
        Me.txtPass1.TabIndex = 0
        Me.txtPass1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.txtPass1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ImageIndex = 1
        Me.btnOk.ImageList = Me.ImgList
        Me.btnOk.Location = New System.Drawing.Point(48, 71)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(95, 28)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Mở Khóa"
        Me.btnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 0
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(153, 71)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Hủy Bỏ"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'frmLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(295, 105)
        Me.Controls.Add(Me.grpGeneral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmLock"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kiểm tra mã khóa"
        Me.TopMost = True
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGeneral.ResumeLayout(False)
        Me.grpGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpGeneral As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents txtPass1 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
End Class
