<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKMtoHB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKMtoHB))
        Dim txtMaSPtc_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim txtMaSP_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtTenSPtc = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGiatritc = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtSoluongtc = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtDongiatc = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMaSPtc = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.txtTenSP = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGiatri = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtSoluong = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtDongia = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMaSP = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.txtNgay = New System.Windows.Forms.DateTimePicker()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.txtMaSPtc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaSP, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ImgList.Images.SetKeyName(8, "ClearSearch.ico")
        Me.ImgList.Images.SetKeyName(9, "print.png")
        Me.ImgList.Images.SetKeyName(10, "Refresh.png")
        '
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpFooter.Controls.Add(Me.UiButton1)
        Me.grpFooter.Controls.Add(Me.txtTenSPtc)
        Me.grpFooter.Controls.Add(Me.Label6)
        Me.grpFooter.Controls.Add(Me.Label7)
        Me.grpFooter.Controls.Add(Me.Label8)
        Me.grpFooter.Controls.Add(Me.Label9)
        Me.grpFooter.Controls.Add(Me.txtGiatritc)
        Me.grpFooter.Controls.Add(Me.txtSoluongtc)
        Me.grpFooter.Controls.Add(Me.txtDongiatc)
        Me.grpFooter.Controls.Add(Me.Label10)
        Me.grpFooter.Controls.Add(Me.txtMaSPtc)
        Me.grpFooter.Controls.Add(Me.txtTenSP)
        Me.grpFooter.Controls.Add(Me.Label5)
        Me.grpFooter.Controls.Add(Me.Label4)
        Me.grpFooter.Controls.Add(Me.Label3)
        Me.grpFooter.Controls.Add(Me.Label2)
        Me.grpFooter.Controls.Add(Me.txtGiatri)
        Me.grpFooter.Controls.Add(Me.txtSoluong)
        Me.grpFooter.Controls.Add(Me.txtDongia)
        Me.grpFooter.Controls.Add(Me.Label1)
        Me.grpFooter.Controls.Add(Me.txtMaSP)
        Me.grpFooter.Controls.Add(Me.lblNgay)
        Me.grpFooter.Controls.Add(Me.txtNgay)
        Me.grpFooter.Controls.Add(Me.btnOK)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 0)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(636, 184)
        Me.grpFooter.TabIndex = 7
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'txtTenSPtc
        '
        Me.txtTenSPtc.Enabled = False
        Me.txtTenSPtc.Location = New System.Drawing.Point(124, 92)
        Me.txtTenSPtc.Name = "txtTenSPtc"
        Me.txtTenSPtc.ReadOnly = True
        Me.txtTenSPtc.Size = New System.Drawing.Size(233, 20)
        Me.txtTenSPtc.TabIndex = 37
        Me.txtTenSPtc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label6.Location = New System.Drawing.Point(212, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Tên sản phẩm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label7.Location = New System.Drawing.Point(553, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Giá trị"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label8.Location = New System.Drawing.Point(454, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Số lượng"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label9.Location = New System.Drawing.Point(378, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 16)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Đơn giá"
        '
        'txtGiatritc
        '
        Me.txtGiatritc.Enabled = False
        Me.txtGiatritc.FormatString = "#,###"
        Me.txtGiatritc.Location = New System.Drawing.Point(527, 92)
        Me.txtGiatritc.Name = "txtGiatritc"
        Me.txtGiatritc.ReadOnly = True
        Me.txtGiatritc.Size = New System.Drawing.Size(100, 20)
        Me.txtGiatritc.TabIndex = 32
        Me.txtGiatritc.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGiatritc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtSoluongtc
        '
        Me.txtSoluongtc.Enabled = False
        Me.txtSoluongtc.FormatString = "#,###"
        Me.txtSoluongtc.Location = New System.Drawing.Point(453, 92)
        Me.txtSoluongtc.Name = "txtSoluongtc"
        Me.txtSoluongtc.ReadOnly = True
        Me.txtSoluongtc.Size = New System.Drawing.Size(68, 20)
        Me.txtSoluongtc.TabIndex = 31
        Me.txtSoluongtc.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoluongtc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtDongiatc
        '
        Me.txtDongiatc.Enabled = False
        Me.txtDongiatc.FormatString = "#,###"
        Me.txtDongiatc.Location = New System.Drawing.Point(363, 92)
        Me.txtDongiatc.Name = "txtDongiatc"
        Me.txtDongiatc.ReadOnly = True
        Me.txtDongiatc.Size = New System.Drawing.Size(84, 20)
        Me.txtDongiatc.TabIndex = 30
        Me.txtDongiatc.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDongiatc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Mã sản phẩm tham chiếu"
        '
        'txtMaSPtc
        '
        txtMaSPtc_DesignTimeLayout.LayoutString = resources.GetString("txtMaSPtc_DesignTimeLayout.LayoutString")
        Me.txtMaSPtc.DesignTimeLayout = txtMaSPtc_DesignTimeLayout
        Me.txtMaSPtc.DisplayMember = "MaSP"
        Me.txtMaSPtc.Location = New System.Drawing.Point(18, 92)
        Me.txtMaSPtc.Name = "txtMaSPtc"
        Me.txtMaSPtc.SelectedIndex = -1
        Me.txtMaSPtc.SelectedItem = Nothing
        Me.txtMaSPtc.Size = New System.Drawing.Size(100, 20)
        Me.txtMaSPtc.TabIndex = 28
        Me.txtMaSPtc.ValueMember = "MaSP"
        Me.txtMaSPtc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtTenSP
        '
        Me.txtTenSP.Enabled = False
        Me.txtTenSP.Location = New System.Drawing.Point(122, 29)
        Me.txtTenSP.Name = "txtTenSP"
        Me.txtTenSP.ReadOnly = True
        Me.txtTenSP.Size = New System.Drawing.Size(233, 20)
        Me.txtTenSP.TabIndex = 27
        Me.txtTenSP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label5.Location = New System.Drawing.Point(210, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Tên sản phẩm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label4.Location = New System.Drawing.Point(551, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Giá trị"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label3.Location = New System.Drawing.Point(452, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 16)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Số lượng"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(376, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Đơn giá"
        '
        'txtGiatri
        '
        Me.txtGiatri.Enabled = False
        Me.txtGiatri.FormatString = "#,###"
        Me.txtGiatri.Location = New System.Drawing.Point(525, 29)
        Me.txtGiatri.Name = "txtGiatri"
        Me.txtGiatri.ReadOnly = True
        Me.txtGiatri.Size = New System.Drawing.Size(100, 20)
        Me.txtGiatri.TabIndex = 21
        Me.txtGiatri.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGiatri.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtSoluong
        '
        Me.txtSoluong.DecimalDigits = 0
        Me.txtSoluong.EditMode = Janus.Windows.GridEX.NumericEditMode.AllowArithmeticOperation
        Me.txtSoluong.FormatString = "#,###"
        Me.txtSoluong.Location = New System.Drawing.Point(451, 29)
        Me.txtSoluong.Name = "txtSoluong"
        Me.txtSoluong.Size = New System.Drawing.Size(68, 20)
        Me.txtSoluong.TabIndex = 20
        Me.txtSoluong.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoluong.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtDongia
        '
        Me.txtDongia.Enabled = False
        Me.txtDongia.FormatString = "#,###"
        Me.txtDongia.Location = New System.Drawing.Point(361, 29)
        Me.txtDongia.Name = "txtDongia"
        Me.txtDongia.ReadOnly = True
        Me.txtDongia.Size = New System.Drawing.Size(84, 20)
        Me.txtDongia.TabIndex = 19
        Me.txtDongia.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDongia.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Mã sản phẩm qui đổi"
        '
        'txtMaSP
        '
        txtMaSP_DesignTimeLayout.LayoutString = resources.GetString("txtMaSP_DesignTimeLayout.LayoutString")
        Me.txtMaSP.DesignTimeLayout = txtMaSP_DesignTimeLayout
        Me.txtMaSP.DisplayMember = "MaSP"
        Me.txtMaSP.Location = New System.Drawing.Point(16, 29)
        Me.txtMaSP.Name = "txtMaSP"
        Me.txtMaSP.SelectedIndex = -1
        Me.txtMaSP.SelectedItem = Nothing
        Me.txtMaSP.Size = New System.Drawing.Size(100, 20)
        Me.txtMaSP.TabIndex = 17
        Me.txtMaSP.ValueMember = "MaSP"
        Me.txtMaSP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'lblNgay
        '
        Me.lblNgay.AutoSize = True
        Me.lblNgay.BackColor = System.Drawing.Color.Transparent
        Me.lblNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgay.Location = New System.Drawing.Point(13, 152)
        Me.lblNgay.Name = "lblNgay"
        Me.lblNgay.Size = New System.Drawing.Size(84, 16)
        Me.lblNgay.TabIndex = 15
        Me.lblNgay.Text = "Ngày chuyển"
        '
        'txtNgay
        '
        Me.txtNgay.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgay.Location = New System.Drawing.Point(103, 149)
        Me.txtNgay.Name = "txtNgay"
        Me.txtNgay.Size = New System.Drawing.Size(113, 22)
        Me.txtNgay.TabIndex = 14
        Me.txtNgay.Value = New Date(2010, 7, 7, 0, 0, 0, 0)
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ImageIndex = 1
        Me.btnOK.ImageList = Me.ImgList
        Me.btnOK.Location = New System.Drawing.Point(425, 149)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(95, 28)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "Đồng ý"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 0
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(534, 149)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Hủy"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiButton1
        '
        Me.UiButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiButton1.ImageIndex = 1
        Me.UiButton1.ImageList = Me.ImgList
        Me.UiButton1.Location = New System.Drawing.Point(292, 149)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Size = New System.Drawing.Size(127, 28)
        Me.UiButton1.TabIndex = 38
        Me.UiButton1.Text = "Chuyển hàng loạt"
        Me.UiButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'frmKMtoHB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 184)
        Me.Controls.Add(Me.grpFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmKMtoHB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chuyển hàng khuyến mãi thành hàng bán"
        Me.TopMost = True
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.txtMaSPtc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaSP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents txtNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGiatri As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtSoluong As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtDongia As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMaSP As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTenSP As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtTenSPtc As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtGiatritc As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtSoluongtc As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtDongiatc As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMaSPtc As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
End Class
