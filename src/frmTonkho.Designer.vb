<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTonkho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTonkho))
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMaSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhanSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDVT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonCK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGTTON = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cltienhb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cltienkm = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ImgList.Images.SetKeyName(8, "Graphic.ico")
        Me.ImgList.Images.SetKeyName(9, "Refreshicon.png")
        Me.ImgList.Images.SetKeyName(10, "Excel.ico")
        '
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpFooter.Controls.Add(Me.btnExportXLS)
        Me.grpFooter.Controls.Add(Me.lblTS)
        Me.grpFooter.Controls.Add(Me.Label1)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 417)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(709, 45)
        Me.grpFooter.TabIndex = 15
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnExportXLS
        '
        Me.btnExportXLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportXLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportXLS.ImageIndex = 10
        Me.btnExportXLS.ImageList = Me.ImgList
        Me.btnExportXLS.Location = New System.Drawing.Point(506, 10)
        Me.btnExportXLS.Name = "btnExportXLS"
        Me.btnExportXLS.Size = New System.Drawing.Size(95, 28)
        Me.btnExportXLS.TabIndex = 17
        Me.btnExportXLS.Text = "Excel"
        Me.btnExportXLS.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'lblTS
        '
        Me.lblTS.AutoSize = True
        Me.lblTS.BackColor = System.Drawing.Color.Transparent
        Me.lblTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTS.Location = New System.Drawing.Point(82, 18)
        Me.lblTS.Name = "lblTS"
        Me.lblTS.Size = New System.Drawing.Size(0, 16)
        Me.lblTS.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Tổng số :"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(607, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Grid1
        '
        Me.Grid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GridLevelNode3.RelationName = "Level1"
        GridLevelNode4.RelationName = "Level2"
        Me.Grid1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3, GridLevelNode4})
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.MainView = Me.GridView1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(709, 417)
        Me.Grid1.TabIndex = 18
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.GroupPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMaSP, Me.colTenSP, Me.colNhanSP, Me.colDVT, Me.colGia, Me.colTonKM, Me.colTonHB, Me.colTonCK, Me.colGTTON, Me.Cltienhb, Me.Cltienkm})
        Me.GridView1.GridControl = Me.Grid1
        Me.GridView1.GroupFormat = ""
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GTTONs", Me.colTonCK, " Sum={0:c2} "), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienhb", Me.colTonHB, " Sum={0:c2} "), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienkm", Me.colTonKM, " Sum={0:c2} ")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsFind.SearchInPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colMaSP
        '
        Me.colMaSP.Caption = "Mã Sản Phẩm"
        Me.colMaSP.FieldName = "MaSP"
        Me.colMaSP.Name = "colMaSP"
        Me.colMaSP.OptionsColumn.AllowEdit = False
        Me.colMaSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMaSP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "MaSP", "(Tổng số SKU={0:c2})")})
        Me.colMaSP.Visible = True
        Me.colMaSP.VisibleIndex = 0
        '
        'colTenSP
        '
        Me.colTenSP.Caption = "Tên Sản Phẩm"
        Me.colTenSP.FieldName = "TenSP"
        Me.colTenSP.Name = "colTenSP"
        Me.colTenSP.OptionsColumn.AllowEdit = False
        Me.colTenSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTenSP.Visible = True
        Me.colTenSP.VisibleIndex = 1
        '
        'colNhanSP
        '
        Me.colNhanSP.Caption = "Nhãn hàng"
        Me.colNhanSP.FieldName = "NhanSP"
        Me.colNhanSP.Name = "colNhanSP"
        Me.colNhanSP.OptionsColumn.AllowEdit = False
        Me.colNhanSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colNhanSP.Visible = True
        Me.colNhanSP.VisibleIndex = 2
        '
        'colDVT
        '
        Me.colDVT.Caption = "ĐVT"
        Me.colDVT.FieldName = "DVT"
        Me.colDVT.Name = "colDVT"
        Me.colDVT.OptionsColumn.AllowEdit = False
        Me.colDVT.Visible = True
        Me.colDVT.VisibleIndex = 3
        '
        'colGia
        '
        Me.colGia.Caption = "Giá"
        Me.colGia.DisplayFormat.FormatString = "#,###"
        Me.colGia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGia.FieldName = "Gia"
        Me.colGia.GroupFormat.FormatString = "#,###"
        Me.colGia.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGia.Name = "colGia"
        Me.colGia.OptionsColumn.AllowEdit = False
        Me.colGia.Visible = True
        Me.colGia.VisibleIndex = 4
        '
        'colTonKM
        '
        Me.colTonKM.Caption = "Tồn KM"
        Me.colTonKM.DisplayFormat.FormatString = "#,###"
        Me.colTonKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonKM.FieldName = "TonKM"
        Me.colTonKM.GroupFormat.FormatString = "#,###"
        Me.colTonKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonKM.Name = "colTonKM"
        Me.colTonKM.OptionsColumn.AllowEdit = False
        Me.colTonKM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTonKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienkm", " {0:c2} ")})
        Me.colTonKM.Visible = True
        Me.colTonKM.VisibleIndex = 5
        '
        'colTonHB
        '
        Me.colTonHB.Caption = "Tồn HB"
        Me.colTonHB.DisplayFormat.FormatString = "#,###"
        Me.colTonHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonHB.FieldName = "TonHB"
        Me.colTonHB.GroupFormat.FormatString = "#,###"
        Me.colTonHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonHB.Name = "colTonHB"
        Me.colTonHB.OptionsColumn.AllowEdit = False
        Me.colTonHB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTonHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienhb", " {0:c2} ")})
        Me.colTonHB.Visible = True
        Me.colTonHB.VisibleIndex = 6
        '
        'colTonCK
        '
        Me.colTonCK.Caption = "Tồn Cuối"
        Me.colTonCK.DisplayFormat.FormatString = "#,###"
        Me.colTonCK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCK.FieldName = "TonCK"
        Me.colTonCK.GroupFormat.FormatString = "#,###"
        Me.colTonCK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCK.Name = "colTonCK"
        Me.colTonCK.OptionsColumn.AllowEdit = False
        Me.colTonCK.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTonCK.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colTonCK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GTTONs", "{0:c2} ")})
        Me.colTonCK.Visible = True
        Me.colTonCK.VisibleIndex = 7
        '
        'colGTTON
        '
        Me.colGTTON.Caption = "Thanh tiền TC"
        Me.colGTTON.DisplayFormat.FormatString = "#,###"
        Me.colGTTON.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGTTON.FieldName = "GTTONs"
        Me.colGTTON.GroupFormat.FormatString = "#,###"
        Me.colGTTON.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGTTON.Name = "colGTTON"
        Me.colGTTON.OptionsColumn.ReadOnly = True
        Me.colGTTON.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GTTONs", "#,###")})
        Me.colGTTON.UnboundExpression = "  [Gia]*[TonCK]"
        Me.colGTTON.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'Cltienhb
        '
        Me.Cltienhb.Caption = "tienhb"
        Me.Cltienhb.FieldName = "tienhb"
        Me.Cltienhb.Name = "Cltienhb"
        Me.Cltienhb.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem()})
        Me.Cltienhb.UnboundExpression = "  [Gia]*[TonHB]"
        Me.Cltienhb.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'Cltienkm
        '
        Me.Cltienkm.Caption = "tienkm"
        Me.Cltienkm.FieldName = "tienkm"
        Me.Cltienkm.Name = "Cltienkm"
        Me.Cltienkm.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem()})
        Me.Cltienkm.UnboundExpression = "[TonKM] * [Gia]"
        Me.Cltienkm.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'frmTonkho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 462)
        Me.Controls.Add(Me.grpFooter)
        Me.Controls.Add(Me.Grid1)
        Me.Name = "frmTonkho"
        Me.Text = "Báo cáo tồn kho"
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnExportXLS As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents FoldertoSave As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMaSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhanSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDVT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGTTON As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cltienhb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cltienkm As DevExpress.XtraGrid.Columns.GridColumn
End Class
