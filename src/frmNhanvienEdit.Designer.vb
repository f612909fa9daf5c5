<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNhanvienEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNhanvienEdit))
        Dim txtThanhpho_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpEdit = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtNgayvao = New System.Windows.Forms.DateTimePicker()
        Me.txtNgaysinh = New System.Windows.Forms.DateTimePicker()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtEmail = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtPhone = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtActive = New Janus.Windows.EditControls.UICheckBox()
        Me.txtQuan = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtPhuong = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblThanhpho = New System.Windows.Forms.Label()
        Me.lblQuan = New System.Windows.Forms.Label()
        Me.lblPhuong = New System.Windows.Forms.Label()
        Me.txtThanhpho = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.lblDiachi = New System.Windows.Forms.Label()
        Me.lblNgayvao = New System.Windows.Forms.Label()
        Me.lblNgaysinh = New System.Windows.Forms.Label()
        Me.txtDiachi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnSave = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.lblHoten = New System.Windows.Forms.Label()
        Me.txtHoten = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblManv = New System.Windows.Forms.Label()
        Me.txtManv = New Janus.Windows.GridEX.EditControls.EditBox()
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        CType(Me.txtThanhpho, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ImgList.Images.SetKeyName(8, "Save.ico")
        '
        'grpEdit
        '
        Me.grpEdit.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpEdit.Controls.Add(Me.txtNgayvao)
        Me.grpEdit.Controls.Add(Me.txtNgaysinh)
        Me.grpEdit.Controls.Add(Me.lblEmail)
        Me.grpEdit.Controls.Add(Me.lblPhone)
        Me.grpEdit.Controls.Add(Me.txtEmail)
        Me.grpEdit.Controls.Add(Me.txtPhone)
        Me.grpEdit.Controls.Add(Me.txtActive)
        Me.grpEdit.Controls.Add(Me.txtQuan)
        Me.grpEdit.Controls.Add(Me.txtPhuong)
        Me.grpEdit.Controls.Add(Me.lblThanhpho)
        Me.grpEdit.Controls.Add(Me.lblQuan)
        Me.grpEdit.Controls.Add(Me.lblPhuong)
        Me.grpEdit.Controls.Add(Me.txtThanhpho)
        Me.grpEdit.Controls.Add(Me.lblDiachi)
        Me.grpEdit.Controls.Add(Me.lblNgayvao)
        Me.grpEdit.Controls.Add(Me.lblNgaysinh)
        Me.grpEdit.Controls.Add(Me.txtDiachi)
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Controls.Add(Me.btnClose)
        Me.grpEdit.Controls.Add(Me.lblHoten)
        Me.grpEdit.Controls.Add(Me.txtHoten)
        Me.grpEdit.Controls.Add(Me.lblManv)
        Me.grpEdit.Controls.Add(Me.txtManv)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(586, 286)
        Me.grpEdit.TabIndex = 6
        Me.grpEdit.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtNgayvao
        '
        Me.txtNgayvao.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgayvao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgayvao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgayvao.Location = New System.Drawing.Point(414, 66)
        Me.txtNgayvao.Name = "txtNgayvao"
        Me.txtNgayvao.Size = New System.Drawing.Size(160, 22)
        Me.txtNgayvao.TabIndex = 3
        Me.txtNgayvao.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'txtNgaysinh
        '
        Me.txtNgaysinh.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaysinh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaysinh.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaysinh.Location = New System.Drawing.Point(121, 65)
        Me.txtNgaysinh.Name = "txtNgaysinh"
        Me.txtNgaysinh.Size = New System.Drawing.Size(131, 22)
        Me.txtNgaysinh.TabIndex = 2
        Me.txtNgaysinh.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(7, 211)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(42, 16)
        Me.lblEmail.TabIndex = 28
        Me.lblEmail.Text = "Email"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(7, 183)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(67, 16)
        Me.lblPhone.TabIndex = 27
        Me.lblPhone.Text = "Điện thoại"
        '
        'txtEmail
        '
        Me.txtEmail.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(121, 205)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(273, 22)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtEmail.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtPhone
        '
        Me.txtPhone.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(121, 177)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(165, 22)
        Me.txtPhone.TabIndex = 8
        Me.txtPhone.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtPhone.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtActive
        '
        Me.txtActive.BackColor = System.Drawing.Color.Transparent
        Me.txtActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtActive.Checked = True
        Me.txtActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.txtActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActive.Location = New System.Drawing.Point(7, 236)
        Me.txtActive.Name = "txtActive"
        Me.txtActive.Size = New System.Drawing.Size(132, 23)
        Me.txtActive.TabIndex = 10
        Me.txtActive.Text = "Đang làm việc"
        Me.txtActive.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.txtActive.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtQuan
        '
        Me.txtQuan.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQuan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuan.Location = New System.Drawing.Point(401, 121)
        Me.txtQuan.Name = "txtQuan"
        Me.txtQuan.Size = New System.Drawing.Size(173, 22)
        Me.txtQuan.TabIndex = 6
        Me.txtQuan.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtQuan.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtPhuong
        '
        Me.txtPhuong.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhuong.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhuong.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhuong.Location = New System.Drawing.Point(121, 121)
        Me.txtPhuong.Name = "txtPhuong"
        Me.txtPhuong.Size = New System.Drawing.Size(179, 22)
        Me.txtPhuong.TabIndex = 5
        Me.txtPhuong.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtPhuong.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'lblThanhpho
        '
        Me.lblThanhpho.AutoSize = True
        Me.lblThanhpho.BackColor = System.Drawing.Color.Transparent
        Me.lblThanhpho.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblThanhpho.Location = New System.Drawing.Point(7, 155)
        Me.lblThanhpho.Name = "lblThanhpho"
        Me.lblThanhpho.Size = New System.Drawing.Size(102, 16)
        Me.lblThanhpho.TabIndex = 17
        Me.lblThanhpho.Text = "Thành phố/Tỉnh"
        '
        'lblQuan
        '
        Me.lblQuan.AutoSize = True
        Me.lblQuan.BackColor = System.Drawing.Color.Transparent
        Me.lblQuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblQuan.Location = New System.Drawing.Point(312, 127)
        Me.lblQuan.Name = "lblQuan"
        Me.lblQuan.Size = New System.Drawing.Size(83, 16)
        Me.lblQuan.TabIndex = 16
        Me.lblQuan.Text = "Quận/Huyện"
        '
        'lblPhuong
        '
        Me.lblPhuong.AutoSize = True
        Me.lblPhuong.BackColor = System.Drawing.Color.Transparent
        Me.lblPhuong.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblPhuong.Location = New System.Drawing.Point(7, 127)
        Me.lblPhuong.Name = "lblPhuong"
        Me.lblPhuong.Size = New System.Drawing.Size(74, 16)
        Me.lblPhuong.TabIndex = 15
        Me.lblPhuong.Text = "Phường/Xã"
        '
        'txtThanhpho
        '
        txtThanhpho_DesignTimeLayout.LayoutString = resources.GetString("txtThanhpho_DesignTimeLayout.LayoutString")
        Me.txtThanhpho.DesignTimeLayout = txtThanhpho_DesignTimeLayout
        Me.txtThanhpho.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThanhpho.Location = New System.Drawing.Point(121, 149)
        Me.txtThanhpho.Name = "txtThanhpho"
        Me.txtThanhpho.SelectedIndex = -1
        Me.txtThanhpho.SelectedItem = Nothing
        Me.txtThanhpho.Size = New System.Drawing.Size(217, 22)
        Me.txtThanhpho.TabIndex = 7
        Me.txtThanhpho.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtThanhpho.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'lblDiachi
        '
        Me.lblDiachi.AutoSize = True
        Me.lblDiachi.BackColor = System.Drawing.Color.Transparent
        Me.lblDiachi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblDiachi.Location = New System.Drawing.Point(7, 99)
        Me.lblDiachi.Name = "lblDiachi"
        Me.lblDiachi.Size = New System.Drawing.Size(48, 16)
        Me.lblDiachi.TabIndex = 14
        Me.lblDiachi.Text = "Địa chỉ"
        '
        'lblNgayvao
        '
        Me.lblNgayvao.AutoSize = True
        Me.lblNgayvao.BackColor = System.Drawing.Color.Transparent
        Me.lblNgayvao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgayvao.Location = New System.Drawing.Point(312, 71)
        Me.lblNgayvao.Name = "lblNgayvao"
        Me.lblNgayvao.Size = New System.Drawing.Size(67, 16)
        Me.lblNgayvao.TabIndex = 12
        Me.lblNgayvao.Text = "Ngày vào"
        '
        'lblNgaysinh
        '
        Me.lblNgaysinh.AutoSize = True
        Me.lblNgaysinh.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaysinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaysinh.Location = New System.Drawing.Point(7, 71)
        Me.lblNgaysinh.Name = "lblNgaysinh"
        Me.lblNgaysinh.Size = New System.Drawing.Size(68, 16)
        Me.lblNgaysinh.TabIndex = 10
        Me.lblNgaysinh.Text = "Ngày sinh"
        '
        'txtDiachi
        '
        Me.txtDiachi.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiachi.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiachi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiachi.Location = New System.Drawing.Point(121, 93)
        Me.txtDiachi.Name = "txtDiachi"
        Me.txtDiachi.Size = New System.Drawing.Size(453, 22)
        Me.txtDiachi.TabIndex = 4
        Me.txtDiachi.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtDiachi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageIndex = 8
        Me.btnSave.ImageList = Me.ImgList
        Me.btnSave.Location = New System.Drawing.Point(386, 253)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 28)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Lưu"
        Me.btnSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(487, 253)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblHoten
        '
        Me.lblHoten.AutoSize = True
        Me.lblHoten.BackColor = System.Drawing.Color.Transparent
        Me.lblHoten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblHoten.Location = New System.Drawing.Point(7, 43)
        Me.lblHoten.Name = "lblHoten"
        Me.lblHoten.Size = New System.Drawing.Size(65, 16)
        Me.lblHoten.TabIndex = 8
        Me.lblHoten.Text = "Họ và tên"
        '
        'txtHoten
        '
        Me.txtHoten.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoten.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoten.Location = New System.Drawing.Point(121, 37)
        Me.txtHoten.Name = "txtHoten"
        Me.txtHoten.Size = New System.Drawing.Size(453, 22)
        Me.txtHoten.TabIndex = 1
        Me.txtHoten.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtHoten.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'lblManv
        '
        Me.lblManv.AutoSize = True
        Me.lblManv.BackColor = System.Drawing.Color.Transparent
        Me.lblManv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblManv.Location = New System.Drawing.Point(7, 16)
        Me.lblManv.Name = "lblManv"
        Me.lblManv.Size = New System.Drawing.Size(87, 16)
        Me.lblManv.TabIndex = 6
        Me.lblManv.Text = "Mã nhân viên"
        '
        'txtManv
        '
        Me.txtManv.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtManv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManv.Location = New System.Drawing.Point(121, 10)
        Me.txtManv.Name = "txtManv"
        Me.txtManv.Size = New System.Drawing.Size(111, 22)
        Me.txtManv.TabIndex = 0
        Me.txtManv.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtManv.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'frmNhanvienEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 286)
        Me.Controls.Add(Me.grpEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNhanvienEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cập nhật nhân viên"
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        CType(Me.txtThanhpho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpEdit As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtThanhpho As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblDiachi As System.Windows.Forms.Label
    Friend WithEvents lblNgayvao As System.Windows.Forms.Label
    Friend WithEvents lblNgaysinh As System.Windows.Forms.Label
    Friend WithEvents txtDiachi As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblHoten As System.Windows.Forms.Label
    Friend WithEvents txtHoten As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblManv As System.Windows.Forms.Label
    Friend WithEvents txtManv As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblPhuong As System.Windows.Forms.Label
    Friend WithEvents lblThanhpho As System.Windows.Forms.Label
    Friend WithEvents lblQuan As System.Windows.Forms.Label
    Friend WithEvents txtQuan As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtPhuong As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtActive As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtEmail As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtPhone As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtNgayvao As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNgaysinh As System.Windows.Forms.DateTimePicker
End Class
