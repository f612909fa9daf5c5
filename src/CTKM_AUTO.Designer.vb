<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTKM_AUTO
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
        Dim txtLoaict_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTKM_AUTO))
        Dim txtCTKM_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.grpEdit = New Janus.Windows.EditControls.UIGroupBox()
        Me.tab1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabs1 = New DevExpress.XtraTab.XtraTabPage()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblTyleck = New System.Windows.Forms.Label()
        Me.txtTyleCK = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtNgaykt = New System.Windows.Forms.DateTimePicker()
        Me.txtNgaybd = New System.Windows.Forms.DateTimePicker()
        Me.lblNgaykt = New System.Windows.Forms.Label()
        Me.lblNgaybd = New System.Windows.Forms.Label()
        Me.lblLoaict = New System.Windows.Forms.Label()
        Me.txtLoaict = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.lblTenct = New System.Windows.Forms.Label()
        Me.txtTenct = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMact = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.tabs2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridKM = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCTKM = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnSave = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.lblMact = New System.Windows.Forms.Label()
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEdit.SuspendLayout()
        CType(Me.tab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab1.SuspendLayout()
        Me.tabs1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.txtLoaict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabs2.SuspendLayout()
        CType(Me.GridKM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCTKM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpEdit
        '
        Me.grpEdit.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpEdit.Controls.Add(Me.tab1)
        Me.grpEdit.Controls.Add(Me.txtCTKM)
        Me.grpEdit.Controls.Add(Me.btnSave)
        Me.grpEdit.Controls.Add(Me.btnClose)
        Me.grpEdit.Controls.Add(Me.lblMact)
        Me.grpEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEdit.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpEdit.Location = New System.Drawing.Point(0, 0)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Size = New System.Drawing.Size(913, 431)
        Me.grpEdit.TabIndex = 9
        Me.grpEdit.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'tab1
        '
        Me.tab1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tab1.Location = New System.Drawing.Point(0, 56)
        Me.tab1.Name = "tab1"
        Me.tab1.SelectedTabPage = Me.tabs1
        Me.tab1.Size = New System.Drawing.Size(913, 336)
        Me.tab1.TabIndex = 8
        Me.tab1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.tabs1, Me.tabs2})
        '
        'tabs1
        '
        Me.tabs1.Controls.Add(Me.Grid1)
        Me.tabs1.Name = "tabs1"
        Me.tabs1.Size = New System.Drawing.Size(907, 308)
        Me.tabs1.Text = "Danh sách sản phẩm áp dụng"
        '
        'Grid1
        '
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.MainView = Me.GridView1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(907, 308)
        Me.Grid1.TabIndex = 8
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.Grid1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.lblTyleck)
        Me.XtraTabPage1.Controls.Add(Me.txtTyleCK)
        Me.XtraTabPage1.Controls.Add(Me.txtNgaykt)
        Me.XtraTabPage1.Controls.Add(Me.txtNgaybd)
        Me.XtraTabPage1.Controls.Add(Me.lblNgaykt)
        Me.XtraTabPage1.Controls.Add(Me.lblNgaybd)
        Me.XtraTabPage1.Controls.Add(Me.lblLoaict)
        Me.XtraTabPage1.Controls.Add(Me.txtLoaict)
        Me.XtraTabPage1.Controls.Add(Me.lblTenct)
        Me.XtraTabPage1.Controls.Add(Me.txtTenct)
        Me.XtraTabPage1.Controls.Add(Me.Label1)
        Me.XtraTabPage1.Controls.Add(Me.txtMact)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(907, 308)
        Me.XtraTabPage1.Text = "Thông tin chung"
        '
        'lblTyleck
        '
        Me.lblTyleck.AutoSize = True
        Me.lblTyleck.BackColor = System.Drawing.Color.Transparent
        Me.lblTyleck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTyleck.Location = New System.Drawing.Point(29, 235)
        Me.lblTyleck.Name = "lblTyleck"
        Me.lblTyleck.Size = New System.Drawing.Size(53, 16)
        Me.lblTyleck.TabIndex = 44
        Me.lblTyleck.Text = "Tỷ lệ %"
        '
        'txtTyleCK
        '
        Me.txtTyleCK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtTyleCK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTyleCK.Location = New System.Drawing.Point(155, 235)
        Me.txtTyleCK.Name = "txtTyleCK"
        Me.txtTyleCK.Size = New System.Drawing.Size(263, 22)
        Me.txtTyleCK.TabIndex = 36
        Me.txtTyleCK.Text = "0.00"
        Me.txtTyleCK.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtTyleCK.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtNgaykt
        '
        Me.txtNgaykt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNgaykt.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaykt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaykt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaykt.Location = New System.Drawing.Point(155, 307)
        Me.txtNgaykt.Name = "txtNgaykt"
        Me.txtNgaykt.Size = New System.Drawing.Size(235, 22)
        Me.txtNgaykt.TabIndex = 38
        Me.txtNgaykt.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'txtNgaybd
        '
        Me.txtNgaybd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNgaybd.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaybd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNgaybd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtNgaybd.Location = New System.Drawing.Point(155, 279)
        Me.txtNgaybd.Name = "txtNgaybd"
        Me.txtNgaybd.Size = New System.Drawing.Size(235, 22)
        Me.txtNgaybd.TabIndex = 37
        Me.txtNgaybd.Value = New Date(2010, 7, 6, 0, 0, 0, 0)
        '
        'lblNgaykt
        '
        Me.lblNgaykt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblNgaykt.AutoSize = True
        Me.lblNgaykt.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaykt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaykt.Location = New System.Drawing.Point(29, 313)
        Me.lblNgaykt.Name = "lblNgaykt"
        Me.lblNgaykt.Size = New System.Drawing.Size(89, 16)
        Me.lblNgaykt.TabIndex = 43
        Me.lblNgaykt.Text = "Ngày kết thúc"
        '
        'lblNgaybd
        '
        Me.lblNgaybd.AutoSize = True
        Me.lblNgaybd.BackColor = System.Drawing.Color.Transparent
        Me.lblNgaybd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgaybd.Location = New System.Drawing.Point(29, 284)
        Me.lblNgaybd.Name = "lblNgaybd"
        Me.lblNgaybd.Size = New System.Drawing.Size(89, 16)
        Me.lblNgaybd.TabIndex = 42
        Me.lblNgaybd.Text = "Ngày bắt đầu"
        '
        'lblLoaict
        '
        Me.lblLoaict.AutoSize = True
        Me.lblLoaict.BackColor = System.Drawing.Color.Transparent
        Me.lblLoaict.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblLoaict.Location = New System.Drawing.Point(29, 194)
        Me.lblLoaict.Name = "lblLoaict"
        Me.lblLoaict.Size = New System.Drawing.Size(108, 16)
        Me.lblLoaict.TabIndex = 41
        Me.lblLoaict.Text = "Loại chương trình"
        '
        'txtLoaict
        '
        Me.txtLoaict.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLoaict_DesignTimeLayout.LayoutString = resources.GetString("txtLoaict_DesignTimeLayout.LayoutString")
        Me.txtLoaict.DesignTimeLayout = txtLoaict_DesignTimeLayout
        Me.txtLoaict.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoaict.Location = New System.Drawing.Point(155, 194)
        Me.txtLoaict.Name = "txtLoaict"
        Me.txtLoaict.SelectedIndex = -1
        Me.txtLoaict.SelectedItem = Nothing
        Me.txtLoaict.Size = New System.Drawing.Size(288, 22)
        Me.txtLoaict.TabIndex = 35
        Me.txtLoaict.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtLoaict.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblTenct
        '
        Me.lblTenct.AutoSize = True
        Me.lblTenct.BackColor = System.Drawing.Color.Transparent
        Me.lblTenct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTenct.Location = New System.Drawing.Point(24, 106)
        Me.lblTenct.Name = "lblTenct"
        Me.lblTenct.Size = New System.Drawing.Size(125, 16)
        Me.lblTenct.TabIndex = 40
        Me.lblTenct.Text = "Tên CT Khuyến mãi"
        '
        'txtTenct
        '
        Me.txtTenct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTenct.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenct.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenct.Location = New System.Drawing.Point(155, 31)
        Me.txtTenct.Multiline = True
        Me.txtTenct.Name = "txtTenct"
        Me.txtTenct.Size = New System.Drawing.Size(745, 157)
        Me.txtTenct.TabIndex = 34
        Me.txtTenct.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtTenct.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Mã CT"
        '
        'txtMact
        '
        Me.txtMact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtMact.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMact.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMact.Location = New System.Drawing.Point(155, 3)
        Me.txtMact.Name = "txtMact"
        Me.txtMact.Size = New System.Drawing.Size(263, 22)
        Me.txtMact.TabIndex = 33
        Me.txtMact.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtMact.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabs2
        '
        Me.tabs2.Controls.Add(Me.GridKM)
        Me.tabs2.Name = "tabs2"
        Me.tabs2.Size = New System.Drawing.Size(907, 308)
        Me.tabs2.Text = "DS Sản Phẩm khuyến mãi"
        '
        'GridKM
        '
        Me.GridKM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridKM.Location = New System.Drawing.Point(0, 0)
        Me.GridKM.MainView = Me.GridView2
        Me.GridKM.Name = "GridKM"
        Me.GridKM.Size = New System.Drawing.Size(907, 308)
        Me.GridKM.TabIndex = 9
        Me.GridKM.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridKM
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        '
        'txtCTKM
        '
        txtCTKM_DesignTimeLayout.LayoutString = resources.GetString("txtCTKM_DesignTimeLayout.LayoutString")
        Me.txtCTKM.DesignTimeLayout = txtCTKM_DesignTimeLayout
        Me.txtCTKM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCTKM.Location = New System.Drawing.Point(138, 16)
        Me.txtCTKM.Name = "txtCTKM"
        Me.txtCTKM.SelectedIndex = -1
        Me.txtCTKM.SelectedItem = Nothing
        Me.txtCTKM.Size = New System.Drawing.Size(217, 22)
        Me.txtCTKM.TabIndex = 2
        Me.txtCTKM.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtCTKM.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ImageIndex = 8
        Me.btnSave.Location = New System.Drawing.Point(713, 398)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 28)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Lưu"
        Me.btnSave.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.Location = New System.Drawing.Point(814, 398)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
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
        'CTKM_AUTO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(913, 431)
        Me.Controls.Add(Me.grpEdit)
        Me.Name = "CTKM_AUTO"
        Me.Text = "CTKM_AUTO"
        CType(Me.grpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        CType(Me.tab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab1.ResumeLayout(False)
        Me.tabs1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.txtLoaict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabs2.ResumeLayout(False)
        CType(Me.GridKM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCTKM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpEdit As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtCTKM As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents btnSave As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblMact As System.Windows.Forms.Label
    Friend WithEvents tab1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabs1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabs2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridKM As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblTyleck As System.Windows.Forms.Label
    Friend WithEvents txtTyleCK As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtNgaykt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNgaybd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgaykt As System.Windows.Forms.Label
    Friend WithEvents lblNgaybd As System.Windows.Forms.Label
    Friend WithEvents lblLoaict As System.Windows.Forms.Label
    Friend WithEvents txtLoaict As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblTenct As System.Windows.Forms.Label
    Friend WithEvents txtTenct As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMact As Janus.Windows.GridEX.EditControls.EditBox
End Class
