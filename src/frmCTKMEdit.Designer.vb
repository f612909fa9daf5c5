<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCTKMEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCTKMEdit))
        Dim txtLoaict_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpEdit = New Janus.Windows.EditControls.UIGroupBox()
        Me.lblNgaykt = New System.Windows.Forms.Label()
        Me.lblNgaybd = New System.Windows.Forms.Label()
        Me.lblLoaict = New System.Windows.Forms.Label()
        Me.txtLoaict = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnSave = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.lblTenct = New System.Windows.Forms.Label()
        Me.txtTenct = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblMact = New System.Windows.Forms.Label()
        Me.txtMact = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtNgaybd = New System.Windows.Forms.DateTimePicker()
        Me.txtNgaykt = New System.Windows.Forms.DateTimePicker()
        Me.txtTyleCK = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.lblTyleck = New System.Windows.Forms.Label()
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        CType(Me.txtLoaict, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpEdit.Controls.Add(Me.lblTyleck)
        Me.grpEdit.Controls.Add(Me.txtTyleCK)
        Me.grpEdit.Controls.Add(Me.txtNgaykt)
        Me.grpEdit.Controls.Add(Me.txtNgaybd)
        Me.grpEdit.Controls.Add(Me.lblNgaykt)
        Me.grpEdit.Controls.Add(Me.lblNgaybd)
        Me.grpEdit.Controls.Add(Me.lblLoaict)
        Me.grpEdit.Controls.Add(Me.txtLoaict)
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Controls.Add(Me.btnClose)
        Me.grpEdit.Controls.Add(Me.lblTenct)
        Me.grpEdit.Controls.Add(Me.txtTenct)
        Me.grpEdit.Controls.Add(Me.lblMact)
        Me.grpEdit.Controls.Add(Me.txtMact)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(548, 223)
        Me.grpEdit.TabIndex = 8
        Me.grpEdit.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'lblNgaykt
        '
        Me.lblNgaykt.AutoSize = True
        Me.lblNgaykt.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaykt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaykt.Location = New System.Drawing.Point(7, 154)
        Me.lblNgaykt.Name = "lblNgaykt"
        Me.lblNgaykt.Size = New System.Drawing.Size(89, 16)
        Me.lblNgaykt.TabIndex = 28
        Me.lblNgaykt.Text = "Ngày kết thúc"
        '
        'lblNgaybd
        '
        Me.lblNgaybd.AutoSize = True
        Me.lblNgaybd.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaybd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaybd.Location = New System.Drawing.Point(7, 126)
        Me.lblNgaybd.Name = "lblNgaybd"
        Me.lblNgaybd.Size = New System.Drawing.Size(89, 16)
        Me.lblNgaybd.TabIndex = 27
        Me.lblNgaybd.Text = "Ngày bắt đầu"
        '
        'lblLoaict
        '
        Me.lblLoaict.AutoSize = True
        Me.lblLoaict.BackColor = System.Drawing.Color.Transparent
        Me.lblLoaict.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblLoaict.Location = New System.Drawing.Point(7, 70)
        Me.lblLoaict.Name = "lblLoaict"
        Me.lblLoaict.Size = New System.Drawing.Size(108, 16)
        Me.lblLoaict.TabIndex = 17
        Me.lblLoaict.Text = "Loại chương trình"
        '
        'txtLoaict
        '
        txtLoaict_DesignTimeLayout.LayoutString = resources.GetString("txtLoaict_DesignTimeLayout.LayoutString")
        Me.txtLoaict.DesignTimeLayout = txtLoaict_DesignTimeLayout
        Me.txtLoaict.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoaict.Location = New System.Drawing.Point(141, 64)
        Me.txtLoaict.Name = "txtLoaict"
        Me.txtLoaict.SelectedIndex = -1
        Me.txtLoaict.SelectedItem = Nothing
        Me.txtLoaict.Size = New System.Drawing.Size(217, 22)
        Me.txtLoaict.TabIndex = 2
        Me.txtLoaict.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtLoaict.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageIndex = 8
        Me.btnSave.ImageList = Me.ImgList
        Me.btnSave.Location = New System.Drawing.Point(348, 190)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 28)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Lưu"
        Me.btnSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(449, 190)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblTenct
        '
        Me.lblTenct.AutoSize = True
        Me.lblTenct.BackColor = System.Drawing.Color.Transparent
        Me.lblTenct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTenct.Location = New System.Drawing.Point(7, 43)
        Me.lblTenct.Name = "lblTenct"
        Me.lblTenct.Size = New System.Drawing.Size(125, 16)
        Me.lblTenct.TabIndex = 8
        Me.lblTenct.Text = "Tên CT Khuyến mãi"
        '
        'txtTenct
        '
        Me.txtTenct.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenct.Location = New System.Drawing.Point(141, 37)
        Me.txtTenct.Name = "txtTenct"
        Me.txtTenct.Size = New System.Drawing.Size(352, 22)
        Me.txtTenct.TabIndex = 1
        Me.txtTenct.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtTenct.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblMact
        '
        Me.lblMact.AutoSize = True
        Me.lblMact.BackColor = System.Drawing.Color.Transparent
        Me.lblMact.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblMact.Location = New System.Drawing.Point(7, 16)
        Me.lblMact.Name = "lblMact"
        Me.lblMact.Size = New System.Drawing.Size(48, 16)
        Me.lblMact.TabIndex = 6
        Me.lblMact.Text = "Mã CT"
        '
        'txtMact
        '
        Me.txtMact.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMact.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMact.Location = New System.Drawing.Point(141, 10)
        Me.txtMact.Name = "txtMact"
        Me.txtMact.Size = New System.Drawing.Size(111, 22)
        Me.txtMact.TabIndex = 0
        Me.txtMact.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtMact.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtNgaybd
        '
        Me.txtNgaybd.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaybd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaybd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaybd.Location = New System.Drawing.Point(141, 120)
        Me.txtNgaybd.Name = "txtNgaybd"
        Me.txtNgaybd.Size = New System.Drawing.Size(131, 22)
        Me.txtNgaybd.TabIndex = 4
        Me.txtNgaybd.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'txtNgaykt
        '
        Me.txtNgaykt.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaykt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaykt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaykt.Location = New System.Drawing.Point(141, 148)
        Me.txtNgaykt.Name = "txtNgaykt"
        Me.txtNgaykt.Size = New System.Drawing.Size(131, 22)
        Me.txtNgaykt.TabIndex = 5
        Me.txtNgaykt.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'txtTyleCK
        '
        Me.txtTyleCK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTyleCK.Location = New System.Drawing.Point(141, 92)
        Me.txtTyleCK.Name = "txtTyleCK"
        Me.txtTyleCK.Size = New System.Drawing.Size(100, 22)
        Me.txtTyleCK.TabIndex = 3
        Me.txtTyleCK.Text = "0.00"
        Me.txtTyleCK.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtTyleCK.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblTyleck
        '
        Me.lblTyleck.AutoSize = True
        Me.lblTyleck.BackColor = System.Drawing.Color.Transparent
        Me.lblTyleck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTyleck.Location = New System.Drawing.Point(7, 98)
        Me.lblTyleck.Name = "lblTyleck"
        Me.lblTyleck.Size = New System.Drawing.Size(53, 16)
        Me.lblTyleck.TabIndex = 32
        Me.lblTyleck.Text = "Tỷ lệ %"
        '
        'frmCTKMEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 223)
        Me.Controls.Add(Me.grpEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCTKMEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cập nhật chương trình khuyến mãi"
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        CType(Me.txtLoaict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpEdit As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblNgaykt As System.Windows.Forms.Label
    Friend WithEvents lblNgaybd As System.Windows.Forms.Label
    Friend WithEvents lblLoaict As System.Windows.Forms.Label
    Friend WithEvents txtLoaict As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents btnSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTenct As System.Windows.Forms.Label
    Friend WithEvents txtTenct As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblMact As System.Windows.Forms.Label
    Friend WithEvents txtMact As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtNgaybd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNgaykt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTyleCK As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblTyleck As System.Windows.Forms.Label
End Class
