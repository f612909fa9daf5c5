<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewData))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpGeneral = New Janus.Windows.EditControls.UIGroupBox()
        Me.chkMaKH = New Janus.Windows.EditControls.UICheckBox()
        Me.chkMaNV = New Janus.Windows.EditControls.UICheckBox()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.btnAdd = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.chkTonkho = New Janus.Windows.EditControls.UICheckBox()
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
        Me.grpGeneral.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpGeneral.Controls.Add(Me.chkTonkho)
        Me.grpGeneral.Controls.Add(Me.chkMaKH)
        Me.grpGeneral.Controls.Add(Me.chkMaNV)
        Me.grpGeneral.Controls.Add(Me.lblUsername)
        Me.grpGeneral.Controls.Add(Me.btnAdd)
        Me.grpGeneral.Controls.Add(Me.btnClose)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpGeneral.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(364, 255)
        Me.grpGeneral.TabIndex = 3
        Me.grpGeneral.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'chkMaKH
        '
        Me.chkMaKH.BackColor = System.Drawing.Color.Transparent
        Me.chkMaKH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaKH.ForeColor = System.Drawing.Color.Red
        Me.chkMaKH.Location = New System.Drawing.Point(12, 126)
        Me.chkMaKH.Name = "chkMaKH"
        Me.chkMaKH.Size = New System.Drawing.Size(311, 23)
        Me.chkMaKH.TabIndex = 12
        Me.chkMaKH.Text = "Xóa danh sách khách hàng (dữ liệu cơ bản)"
        Me.chkMaKH.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkMaNV
        '
        Me.chkMaNV.BackColor = System.Drawing.Color.Transparent
        Me.chkMaNV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaNV.ForeColor = System.Drawing.Color.Red
        Me.chkMaNV.Location = New System.Drawing.Point(12, 151)
        Me.chkMaNV.Name = "chkMaNV"
        Me.chkMaNV.Size = New System.Drawing.Size(311, 23)
        Me.chkMaNV.TabIndex = 11
        Me.chkMaNV.Text = "Xóa danh sách nhân viên (dữ liệu cơ bản)"
        Me.chkMaNV.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.BackColor = System.Drawing.Color.Transparent
        Me.lblUsername.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblUsername.Location = New System.Drawing.Point(12, 9)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(339, 98)
        Me.lblUsername.TabIndex = 10
        Me.lblUsername.Text = resources.GetString("lblUsername.Text")
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ImageIndex = 1
        Me.btnAdd.ImageList = Me.ImgList
        Me.btnAdd.Location = New System.Drawing.Point(151, 218)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(95, 28)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Thực Hiện"
        Me.btnAdd.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 0
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(263, 218)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Hủy Bỏ"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkTonkho
        '
        Me.chkTonkho.BackColor = System.Drawing.Color.Transparent
        Me.chkTonkho.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTonkho.ForeColor = System.Drawing.Color.Red
        Me.chkTonkho.Location = New System.Drawing.Point(12, 177)
        Me.chkTonkho.Name = "chkTonkho"
        Me.chkTonkho.Size = New System.Drawing.Size(311, 23)
        Me.chkTonkho.TabIndex = 13
        Me.chkTonkho.Text = "Cập nhật tồn kho = 0"
        Me.chkTonkho.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'frmNewData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 255)
        Me.Controls.Add(Me.grpGeneral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNewData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tạo dữ liệu mới"
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGeneral.ResumeLayout(False)
        Me.grpGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpGeneral As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents btnAdd As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkMaNV As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkMaKH As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkTonkho As Janus.Windows.EditControls.UICheckBox
End Class
