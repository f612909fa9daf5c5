<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKhachhangEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKhachhangEdit))
        Dim txtQuan_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim txtThanhpho_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpEdit = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtNgaysinh = New System.Windows.Forms.DateTimePicker()
        Me.lblNgaysinh = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCMND = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEmail = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtQuan = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.ckg = New Janus.Windows.EditControls.UICheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdc = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdcgh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtmuahang = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMasothue = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtFax = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtPhone = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtActive = New Janus.Windows.EditControls.UICheckBox()
        Me.txtPhuong = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblThanhpho = New System.Windows.Forms.Label()
        Me.lblQuan = New System.Windows.Forms.Label()
        Me.lblPhuong = New System.Windows.Forms.Label()
        Me.txtThanhpho = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.lblDiachi = New System.Windows.Forms.Label()
        Me.txtDiachi = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnSave = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.lblTenkh = New System.Windows.Forms.Label()
        Me.txtTenkh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblMakh = New System.Windows.Forms.Label()
        Me.txtMakh = New Janus.Windows.GridEX.EditControls.EditBox()
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        CType(Me.txtQuan, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpEdit.Controls.Add(Me.txtNgaysinh)
        Me.grpEdit.Controls.Add(Me.lblNgaysinh)
        Me.grpEdit.Controls.Add(Me.Label6)
        Me.grpEdit.Controls.Add(Me.txtCMND)
        Me.grpEdit.Controls.Add(Me.Label5)
        Me.grpEdit.Controls.Add(Me.txtEmail)
        Me.grpEdit.Controls.Add(Me.txtQuan)
        Me.grpEdit.Controls.Add(Me.ckg)
        Me.grpEdit.Controls.Add(Me.Label4)
        Me.grpEdit.Controls.Add(Me.txtdc)
        Me.grpEdit.Controls.Add(Me.Label3)
        Me.grpEdit.Controls.Add(Me.txtdcgh)
        Me.grpEdit.Controls.Add(Me.Label2)
        Me.grpEdit.Controls.Add(Me.txtmuahang)
        Me.grpEdit.Controls.Add(Me.Label1)
        Me.grpEdit.Controls.Add(Me.txtMasothue)
        Me.grpEdit.Controls.Add(Me.lblFax)
        Me.grpEdit.Controls.Add(Me.lblPhone)
        Me.grpEdit.Controls.Add(Me.txtFax)
        Me.grpEdit.Controls.Add(Me.txtPhone)
        Me.grpEdit.Controls.Add(Me.txtActive)
        Me.grpEdit.Controls.Add(Me.txtPhuong)
        Me.grpEdit.Controls.Add(Me.lblThanhpho)
        Me.grpEdit.Controls.Add(Me.lblQuan)
        Me.grpEdit.Controls.Add(Me.lblPhuong)
        Me.grpEdit.Controls.Add(Me.txtThanhpho)
        Me.grpEdit.Controls.Add(Me.lblDiachi)
        Me.grpEdit.Controls.Add(Me.txtDiachi)
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Controls.Add(Me.btnClose)
        Me.grpEdit.Controls.Add(Me.lblTenkh)
        Me.grpEdit.Controls.Add(Me.txtTenkh)
        Me.grpEdit.Controls.Add(Me.lblMakh)
        Me.grpEdit.Controls.Add(Me.txtMakh)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(781, 382)
        Me.grpEdit.TabIndex = 7
        Me.grpEdit.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Professional
        '
        'txtNgaysinh
        '
        Me.txtNgaysinh.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaysinh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaysinh.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaysinh.Location = New System.Drawing.Point(625, 167)
        Me.txtNgaysinh.Name = "txtNgaysinh"
        Me.txtNgaysinh.ShowCheckBox = True
        Me.txtNgaysinh.Size = New System.Drawing.Size(144, 22)
        Me.txtNgaysinh.TabIndex = 11
        Me.txtNgaysinh.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'lblNgaysinh
        '
        Me.lblNgaysinh.AutoSize = True
        Me.lblNgaysinh.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaysinh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaysinh.Location = New System.Drawing.Point(551, 167)
        Me.lblNgaysinh.Name = "lblNgaysinh"
        Me.lblNgaysinh.Size = New System.Drawing.Size(68, 16)
        Me.lblNgaysinh.TabIndex = 43
        Me.lblNgaysinh.Text = "Ngày sinh"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label6.Location = New System.Drawing.Point(339, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "CMND"
        '
        'txtCMND
        '
        Me.txtCMND.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMND.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMND.Location = New System.Drawing.Point(400, 165)
        Me.txtCMND.Name = "txtCMND"
        Me.txtCMND.Size = New System.Drawing.Size(139, 22)
        Me.txtCMND.TabIndex = 10
        Me.txtCMND.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtCMND.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(143, 167)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(184, 22)
        Me.txtEmail.TabIndex = 9
        Me.txtEmail.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtEmail.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtQuan
        '
        txtQuan_DesignTimeLayout.LayoutString = resources.GetString("txtQuan_DesignTimeLayout.LayoutString")
        Me.txtQuan.DesignTimeLayout = txtQuan_DesignTimeLayout
        Me.txtQuan.DisplayMember = "dist"
        Me.txtQuan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuan.Location = New System.Drawing.Point(400, 94)
        Me.txtQuan.Name = "txtQuan"
        Me.txtQuan.SelectedIndex = -1
        Me.txtQuan.SelectedItem = Nothing
        Me.txtQuan.Size = New System.Drawing.Size(139, 22)
        Me.txtQuan.TabIndex = 4
        Me.txtQuan.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtQuan.UseCompatibleTextRendering = False
        Me.txtQuan.ValueMember = "dist"
        Me.txtQuan.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'ckg
        '
        Me.ckg.BackColor = System.Drawing.Color.Transparent
        Me.ckg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckg.Checked = True
        Me.ckg.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckg.Location = New System.Drawing.Point(333, 299)
        Me.ckg.Name = "ckg"
        Me.ckg.Size = New System.Drawing.Size(146, 23)
        Me.ckg.TabIndex = 16
        Me.ckg.Text = "chiết khấu giá"
        Me.ckg.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.ckg.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 305)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Chiết khấu"
        '
        'txtdc
        '
        Me.txtdc.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdc.Location = New System.Drawing.Point(143, 298)
        Me.txtdc.Name = "txtdc"
        Me.txtdc.Size = New System.Drawing.Size(184, 22)
        Me.txtdc.TabIndex = 15
        Me.txtdc.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtdc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 16)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Địa chỉ giao hàng"
        '
        'txtdcgh
        '
        Me.txtdcgh.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdcgh.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdcgh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdcgh.Location = New System.Drawing.Point(143, 263)
        Me.txtdcgh.Name = "txtdcgh"
        Me.txtdcgh.Size = New System.Drawing.Size(606, 22)
        Me.txtdcgh.TabIndex = 14
        Me.txtdcgh.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtdcgh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 16)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Tên người mua hàng"
        '
        'txtmuahang
        '
        Me.txtmuahang.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmuahang.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmuahang.Location = New System.Drawing.Point(143, 235)
        Me.txtmuahang.Name = "txtmuahang"
        Me.txtmuahang.Size = New System.Drawing.Size(606, 22)
        Me.txtmuahang.TabIndex = 13
        Me.txtmuahang.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtmuahang.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(546, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Mã số thuế"
        '
        'txtMasothue
        '
        Me.txtMasothue.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMasothue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMasothue.Location = New System.Drawing.Point(625, 129)
        Me.txtMasothue.Name = "txtMasothue"
        Me.txtMasothue.Size = New System.Drawing.Size(144, 22)
        Me.txtMasothue.TabIndex = 8
        Me.txtMasothue.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtMasothue.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblFax.Location = New System.Drawing.Point(339, 135)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(55, 16)
        Me.lblFax.TabIndex = 28
        Me.lblFax.Text = "Loại KH"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(7, 136)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(67, 16)
        Me.lblPhone.TabIndex = 27
        Me.lblPhone.Text = "Điện thoại"
        '
        'txtFax
        '
        Me.txtFax.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(400, 130)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(139, 22)
        Me.txtFax.TabIndex = 7
        Me.txtFax.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFax.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtPhone
        '
        Me.txtPhone.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(143, 130)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(184, 22)
        Me.txtPhone.TabIndex = 6
        Me.txtPhone.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtPhone.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtActive
        '
        Me.txtActive.BackColor = System.Drawing.Color.Transparent
        Me.txtActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtActive.Checked = True
        Me.txtActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.txtActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActive.Location = New System.Drawing.Point(10, 205)
        Me.txtActive.Name = "txtActive"
        Me.txtActive.Size = New System.Drawing.Size(146, 23)
        Me.txtActive.TabIndex = 12
        Me.txtActive.Text = "Hoạt động"
        Me.txtActive.TextVerticalAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.txtActive.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtPhuong
        '
        Me.txtPhuong.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhuong.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhuong.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhuong.Location = New System.Drawing.Point(625, 94)
        Me.txtPhuong.Name = "txtPhuong"
        Me.txtPhuong.Size = New System.Drawing.Size(144, 22)
        Me.txtPhuong.TabIndex = 5
        Me.txtPhuong.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtPhuong.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblThanhpho
        '
        Me.lblThanhpho.AutoSize = True
        Me.lblThanhpho.BackColor = System.Drawing.Color.Transparent
        Me.lblThanhpho.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblThanhpho.Location = New System.Drawing.Point(7, 99)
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
        Me.lblQuan.Location = New System.Drawing.Point(311, 98)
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
        Me.lblPhuong.Location = New System.Drawing.Point(545, 98)
        Me.lblPhuong.Name = "lblPhuong"
        Me.lblPhuong.Size = New System.Drawing.Size(74, 16)
        Me.lblPhuong.TabIndex = 15
        Me.lblPhuong.Text = "Phường/Xã"
        '
        'txtThanhpho
        '
        txtThanhpho_DesignTimeLayout.LayoutString = resources.GetString("txtThanhpho_DesignTimeLayout.LayoutString")
        Me.txtThanhpho.DesignTimeLayout = txtThanhpho_DesignTimeLayout
        Me.txtThanhpho.DisplayMember = "Thanhpho"
        Me.txtThanhpho.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThanhpho.Location = New System.Drawing.Point(143, 93)
        Me.txtThanhpho.Name = "txtThanhpho"
        Me.txtThanhpho.SelectedIndex = -1
        Me.txtThanhpho.SelectedItem = Nothing
        Me.txtThanhpho.Size = New System.Drawing.Size(162, 22)
        Me.txtThanhpho.TabIndex = 3
        Me.txtThanhpho.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtThanhpho.UseCompatibleTextRendering = False
        Me.txtThanhpho.ValueMember = "Thanhpho"
        Me.txtThanhpho.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblDiachi
        '
        Me.lblDiachi.AutoSize = True
        Me.lblDiachi.BackColor = System.Drawing.Color.Transparent
        Me.lblDiachi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblDiachi.Location = New System.Drawing.Point(7, 71)
        Me.lblDiachi.Name = "lblDiachi"
        Me.lblDiachi.Size = New System.Drawing.Size(48, 16)
        Me.lblDiachi.TabIndex = 14
        Me.lblDiachi.Text = "Địa chỉ"
        '
        'txtDiachi
        '
        Me.txtDiachi.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiachi.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDiachi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiachi.Location = New System.Drawing.Point(143, 65)
        Me.txtDiachi.Name = "txtDiachi"
        Me.txtDiachi.Size = New System.Drawing.Size(626, 22)
        Me.txtDiachi.TabIndex = 2
        Me.txtDiachi.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtDiachi.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageIndex = 8
        Me.btnSave.ImageList = Me.ImgList
        Me.btnSave.Location = New System.Drawing.Point(581, 349)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 28)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Lưu"
        Me.btnSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(682, 349)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblTenkh
        '
        Me.lblTenkh.AutoSize = True
        Me.lblTenkh.BackColor = System.Drawing.Color.Transparent
        Me.lblTenkh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTenkh.Location = New System.Drawing.Point(7, 43)
        Me.lblTenkh.Name = "lblTenkh"
        Me.lblTenkh.Size = New System.Drawing.Size(104, 16)
        Me.lblTenkh.TabIndex = 8
        Me.lblTenkh.Text = "Tên khách hàng"
        '
        'txtTenkh
        '
        Me.txtTenkh.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenkh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenkh.Location = New System.Drawing.Point(143, 37)
        Me.txtTenkh.Name = "txtTenkh"
        Me.txtTenkh.Size = New System.Drawing.Size(626, 22)
        Me.txtTenkh.TabIndex = 1
        Me.txtTenkh.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTenkh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblMakh
        '
        Me.lblMakh.AutoSize = True
        Me.lblMakh.BackColor = System.Drawing.Color.Transparent
        Me.lblMakh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblMakh.Location = New System.Drawing.Point(7, 16)
        Me.lblMakh.Name = "lblMakh"
        Me.lblMakh.Size = New System.Drawing.Size(99, 16)
        Me.lblMakh.TabIndex = 6
        Me.lblMakh.Text = "Mã khách hàng"
        '
        'txtMakh
        '
        Me.txtMakh.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMakh.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMakh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMakh.Location = New System.Drawing.Point(143, 10)
        Me.txtMakh.Name = "txtMakh"
        Me.txtMakh.Size = New System.Drawing.Size(111, 22)
        Me.txtMakh.TabIndex = 0
        Me.txtMakh.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtMakh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmKhachhangEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 382)
        Me.Controls.Add(Me.grpEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKhachhangEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cập nhật khách hàng"
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        CType(Me.txtQuan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThanhpho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpEdit As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtFax As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtPhone As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtActive As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents txtPhuong As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblThanhpho As System.Windows.Forms.Label
    Friend WithEvents lblQuan As System.Windows.Forms.Label
    Friend WithEvents lblPhuong As System.Windows.Forms.Label
    Friend WithEvents txtThanhpho As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblDiachi As System.Windows.Forms.Label
    Friend WithEvents txtDiachi As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTenkh As System.Windows.Forms.Label
    Friend WithEvents txtTenkh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblMakh As System.Windows.Forms.Label
    Friend WithEvents txtMakh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMasothue As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtdcgh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtmuahang As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtdc As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ckg As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents txtQuan As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCMND As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtNgaysinh As DateTimePicker
    Friend WithEvents lblNgaysinh As Label
End Class
