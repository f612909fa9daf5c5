<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChonSanpham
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChonSanpham))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.grpGeneral = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnSelect = New Janus.Windows.EditControls.UIButton()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.Griddata = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMaSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhanSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nhan = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.nhans = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOldItemcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.mui = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Barcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonCK = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGeneral.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Griddata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nhan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nhans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpGeneral
        '
        Me.grpGeneral.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpGeneral.Controls.Add(Me.btnSelect)
        Me.grpGeneral.Controls.Add(Me.btnClose)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpGeneral.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpGeneral.Location = New System.Drawing.Point(0, 283)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(897, 35)
        Me.grpGeneral.TabIndex = 1
        Me.grpGeneral.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ImageIndex = 1
        Me.btnSelect.ImageList = Me.ImgList
        Me.btnSelect.Location = New System.Drawing.Point(642, 4)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(151, 28)
        Me.btnSelect.TabIndex = 2
        Me.btnSelect.Text = "Chọn sản phẩm chính"
        Me.btnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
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
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(798, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'Grid1
        '
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.Grid1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.Grid1.Location = New System.Drawing.Point(0, 0)
        Me.Grid1.MainView = Me.Griddata
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.nhan})
        Me.Grid1.Size = New System.Drawing.Size(897, 283)
        Me.Grid1.TabIndex = 19
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Griddata})
        '
        'Griddata
        '
        Me.Griddata.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Griddata.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.Griddata.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.Griddata.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.Griddata.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Griddata.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Griddata.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.Griddata.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.Griddata.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.Griddata.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.Griddata.Appearance.Empty.Options.UseBackColor = True
        Me.Griddata.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.EvenRow.Options.UseBackColor = True
        Me.Griddata.Appearance.EvenRow.Options.UseForeColor = True
        Me.Griddata.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Griddata.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Griddata.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.Griddata.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.Griddata.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.Griddata.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Griddata.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.Griddata.Appearance.FilterPanel.Options.UseBackColor = True
        Me.Griddata.Appearance.FilterPanel.Options.UseForeColor = True
        Me.Griddata.Appearance.FilterPanel.Options.UseTextOptions = True
        Me.Griddata.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.Griddata.Appearance.FixedLine.Options.UseBackColor = True
        Me.Griddata.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.Griddata.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.FocusedCell.Options.UseBackColor = True
        Me.Griddata.Appearance.FocusedCell.Options.UseForeColor = True
        Me.Griddata.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Griddata.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.Griddata.Appearance.FocusedRow.Options.UseBackColor = True
        Me.Griddata.Appearance.FocusedRow.Options.UseForeColor = True
        Me.Griddata.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Griddata.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Griddata.Appearance.FooterPanel.Options.UseBackColor = True
        Me.Griddata.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.Griddata.Appearance.FooterPanel.Options.UseForeColor = True
        Me.Griddata.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.GroupButton.Options.UseBackColor = True
        Me.Griddata.Appearance.GroupButton.Options.UseBorderColor = True
        Me.Griddata.Appearance.GroupButton.Options.UseForeColor = True
        Me.Griddata.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.GroupFooter.Options.UseBackColor = True
        Me.Griddata.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.Griddata.Appearance.GroupFooter.Options.UseForeColor = True
        Me.Griddata.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Griddata.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.GroupPanel.Options.UseBackColor = True
        Me.Griddata.Appearance.GroupPanel.Options.UseForeColor = True
        Me.Griddata.Appearance.GroupPanel.Options.UseTextOptions = True
        Me.Griddata.Appearance.GroupPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Griddata.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Griddata.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Griddata.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.GroupRow.Options.UseBackColor = True
        Me.Griddata.Appearance.GroupRow.Options.UseBorderColor = True
        Me.Griddata.Appearance.GroupRow.Options.UseFont = True
        Me.Griddata.Appearance.GroupRow.Options.UseForeColor = True
        Me.Griddata.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Griddata.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Griddata.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Griddata.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.Griddata.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.Griddata.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.Griddata.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Griddata.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Griddata.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.Griddata.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.Griddata.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Griddata.Appearance.HorzLine.Options.UseBackColor = True
        Me.Griddata.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.Griddata.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.OddRow.Options.UseBackColor = True
        Me.Griddata.Appearance.OddRow.Options.UseForeColor = True
        Me.Griddata.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Griddata.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Griddata.Appearance.Preview.Options.UseBackColor = True
        Me.Griddata.Appearance.Preview.Options.UseForeColor = True
        Me.Griddata.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.Griddata.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.Griddata.Appearance.Row.Options.UseBackColor = True
        Me.Griddata.Appearance.Row.Options.UseForeColor = True
        Me.Griddata.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.Griddata.Appearance.RowSeparator.Options.UseBackColor = True
        Me.Griddata.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Griddata.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.Griddata.Appearance.SelectedRow.Options.UseBackColor = True
        Me.Griddata.Appearance.SelectedRow.Options.UseForeColor = True
        Me.Griddata.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Griddata.Appearance.VertLine.Options.UseBackColor = True
        Me.Griddata.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMaSP, Me.colTenSP, Me.colNhanSP, Me.colOldItemcode, Me.mui, Me.Barcode, Me.colGia, Me.colTonKM, Me.colTonHB, Me.colTonCK})
        Me.Griddata.GridControl = Me.Grid1
        Me.Griddata.GroupFormat = ""
        Me.Griddata.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GTTONs", Me.colTonCK, " Sum={0:c2} "), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienhb", Me.colTonHB, " Sum={0:c2} "), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienkm", Me.colTonKM, " Sum={0:c2} ")})
        Me.Griddata.Name = "Griddata"
        Me.Griddata.OptionsBehavior.AutoExpandAllGroups = True
        Me.Griddata.OptionsBehavior.Editable = False
        Me.Griddata.OptionsFind.SearchInPreview = True
        Me.Griddata.OptionsView.EnableAppearanceEvenRow = True
        Me.Griddata.OptionsView.EnableAppearanceOddRow = True
        Me.Griddata.OptionsView.ShowAutoFilterRow = True
        Me.Griddata.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.Griddata.OptionsView.ShowGroupPanel = False
        '
        'colMaSP
        '
        Me.colMaSP.Caption = "Mã Sản Phẩm"
        Me.colMaSP.FieldName = "MaSP"
        Me.colMaSP.Name = "colMaSP"
        Me.colMaSP.OptionsColumn.AllowEdit = False
        Me.colMaSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMaSP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "MaSP", "(Tổng số SKU={0})")})
        Me.colMaSP.Visible = True
        Me.colMaSP.VisibleIndex = 0
        Me.colMaSP.Width = 71
        '
        'colTenSP
        '
        Me.colTenSP.Caption = "Tên Sản Phẩm"
        Me.colTenSP.FieldName = "TenSP"
        Me.colTenSP.Name = "colTenSP"
        Me.colTenSP.OptionsColumn.AllowEdit = False
        Me.colTenSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTenSP.Visible = True
        Me.colTenSP.VisibleIndex = 2
        Me.colTenSP.Width = 220
        '
        'colNhanSP
        '
        Me.colNhanSP.Caption = "Nhãn hàng"
        Me.colNhanSP.ColumnEdit = Me.nhan
        Me.colNhanSP.FieldName = "NhanSP"
        Me.colNhanSP.Name = "colNhanSP"
        Me.colNhanSP.OptionsColumn.AllowEdit = False
        Me.colNhanSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colNhanSP.Visible = True
        Me.colNhanSP.VisibleIndex = 4
        Me.colNhanSP.Width = 167
        '
        'nhan
        '
        Me.nhan.AutoHeight = False
        Me.nhan.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nhan.Name = "nhan"
        Me.nhan.View = Me.nhans
        '
        'nhans
        '
        Me.nhans.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.nhans.Name = "nhans"
        Me.nhans.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.nhans.OptionsView.ShowGroupPanel = False
        '
        'colOldItemcode
        '
        Me.colOldItemcode.Caption = "SAP code"
        Me.colOldItemcode.FieldName = "OldItemcode"
        Me.colOldItemcode.Name = "colOldItemcode"
        Me.colOldItemcode.OptionsColumn.AllowEdit = False
        Me.colOldItemcode.Visible = True
        Me.colOldItemcode.VisibleIndex = 1
        Me.colOldItemcode.Width = 97
        '
        'mui
        '
        Me.mui.Caption = "Mùi hương"
        Me.mui.FieldName = "mui"
        Me.mui.Name = "mui"
        Me.mui.Visible = True
        Me.mui.VisibleIndex = 5
        Me.mui.Width = 134
        '
        'Barcode
        '
        Me.Barcode.Caption = "Barcode"
        Me.Barcode.FieldName = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.Visible = True
        Me.Barcode.VisibleIndex = 3
        Me.Barcode.Width = 112
        '
        'colGia
        '
        Me.colGia.Caption = "Giá"
        Me.colGia.DisplayFormat.FormatString = "#,###"
        Me.colGia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colGia.FieldName = "Gia"
        Me.colGia.GroupFormat.FormatString = "#,###"
        Me.colGia.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colGia.Name = "colGia"
        Me.colGia.OptionsColumn.AllowEdit = False
        Me.colGia.Visible = True
        Me.colGia.VisibleIndex = 6
        Me.colGia.Width = 50
        '
        'colTonKM
        '
        Me.colTonKM.Caption = "Tồn KM"
        Me.colTonKM.DisplayFormat.FormatString = "#,###"
        Me.colTonKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonKM.FieldName = "TonKM"
        Me.colTonKM.GroupFormat.FormatString = "#,###"
        Me.colTonKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonKM.Name = "colTonKM"
        Me.colTonKM.OptionsColumn.AllowEdit = False
        Me.colTonKM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colTonKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienkm", " {0:c2} ")})
        Me.colTonKM.Visible = True
        Me.colTonKM.VisibleIndex = 9
        Me.colTonKM.Width = 114
        '
        'colTonHB
        '
        Me.colTonHB.Caption = "Tồn HB"
        Me.colTonHB.DisplayFormat.FormatString = "#,###"
        Me.colTonHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonHB.FieldName = "TonHB"
        Me.colTonHB.GroupFormat.FormatString = "#,###"
        Me.colTonHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonHB.Name = "colTonHB"
        Me.colTonHB.OptionsColumn.AllowEdit = False
        Me.colTonHB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colTonHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienhb", " {0:c2} ")})
        Me.colTonHB.Visible = True
        Me.colTonHB.VisibleIndex = 8
        Me.colTonHB.Width = 100
        '
        'colTonCK
        '
        Me.colTonCK.Caption = "Tồn Cuối"
        Me.colTonCK.DisplayFormat.FormatString = "#,###"
        Me.colTonCK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonCK.FieldName = "TonCK"
        Me.colTonCK.GroupFormat.FormatString = "#,###"
        Me.colTonCK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTonCK.Name = "colTonCK"
        Me.colTonCK.OptionsColumn.AllowEdit = False
        Me.colTonCK.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colTonCK.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colTonCK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GTTONs", "{0:c2} ")})
        Me.colTonCK.Visible = True
        Me.colTonCK.VisibleIndex = 7
        Me.colTonCK.Width = 99
        '
        'frmChonSanpham
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 318)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.grpGeneral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmChonSanpham"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chọn sản phẩm"
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGeneral.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Griddata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nhan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nhans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpGeneral As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnSelect As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Griddata As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMaSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhanSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOldItemcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nhan As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents nhans As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents mui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Barcode As DevExpress.XtraGrid.Columns.GridColumn
End Class
