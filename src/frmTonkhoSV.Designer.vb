<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTonkhoSV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTonkhoSV))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colTonCK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnRefresh = New Janus.Windows.EditControls.UIButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDenNgay = New System.Windows.Forms.DateTimePicker()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.txtTuNgay = New System.Windows.Forms.DateTimePicker()
        Me.Grid1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMaSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhanSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonDK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonDKHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonDKKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhapHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhapKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colXuatHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colXuatKhac = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colXuatKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonCKHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTonCKKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.sTDKKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.sTdkHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stientd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stienhb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stiennhapkm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.sTxuatHB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stXuatKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tientoncuoi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stckhb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.stienckKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cXuatKhac = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colTonCK
        '
        Me.colTonCK.Caption = "Tồn Cuối Kỳ"
        Me.colTonCK.DisplayFormat.FormatString = "#,###"
        Me.colTonCK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCK.FieldName = "TonCK"
        Me.colTonCK.GroupFormat.FormatString = "#,###"
        Me.colTonCK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCK.Name = "colTonCK"
        Me.colTonCK.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonCK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tientoncuoi", "{0:c2}")})
        Me.colTonCK.Visible = True
        Me.colTonCK.VisibleIndex = 14
        Me.colTonCK.Width = 98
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
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.TopImage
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
        Me.btnExportXLS.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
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
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpHeader.Controls.Add(Me.btnRefresh)
        Me.grpHeader.Controls.Add(Me.Label2)
        Me.grpHeader.Controls.Add(Me.txtDenNgay)
        Me.grpHeader.Controls.Add(Me.lblNgay)
        Me.grpHeader.Controls.Add(Me.txtTuNgay)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(709, 41)
        Me.grpHeader.TabIndex = 19
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ImageIndex = 9
        Me.btnRefresh.ImageList = Me.ImgList
        Me.btnRefresh.Location = New System.Drawing.Point(351, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(95, 26)
        Me.btnRefresh.TabIndex = 17
        Me.btnRefresh.Text = "Thực hiện"
        Me.btnRefresh.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(193, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Đến"
        '
        'txtDenNgay
        '
        Me.txtDenNgay.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenNgay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDenNgay.Location = New System.Drawing.Point(232, 9)
        Me.txtDenNgay.Name = "txtDenNgay"
        Me.txtDenNgay.Size = New System.Drawing.Size(113, 22)
        Me.txtDenNgay.TabIndex = 15
        Me.txtDenNgay.Value = New Date(2010, 7, 7, 0, 0, 0, 0)
        '
        'lblNgay
        '
        Me.lblNgay.AutoSize = True
        Me.lblNgay.BackColor = System.Drawing.Color.Transparent
        Me.lblNgay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNgay.Location = New System.Drawing.Point(16, 12)
        Me.lblNgay.Name = "lblNgay"
        Me.lblNgay.Size = New System.Drawing.Size(57, 16)
        Me.lblNgay.TabIndex = 14
        Me.lblNgay.Text = "Từ ngày"
        '
        'txtTuNgay
        '
        Me.txtTuNgay.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTuNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTuNgay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtTuNgay.Location = New System.Drawing.Point(79, 9)
        Me.txtTuNgay.Name = "txtTuNgay"
        Me.txtTuNgay.Size = New System.Drawing.Size(113, 22)
        Me.txtTuNgay.TabIndex = 2
        Me.txtTuNgay.Value = New Date(2010, 7, 7, 0, 0, 0, 0)
        '
        'Grid1
        '
        Me.Grid1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.Location = New System.Drawing.Point(0, 41)
        Me.Grid1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.Grid1.MainView = Me.GridView1
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(709, 376)
        Me.Grid1.TabIndex = 19
        Me.Grid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMaSP, Me.colTenSP, Me.colNhanSP, Me.colGia, Me.colTonDK, Me.colTonDKHB, Me.colTonDKKM, Me.colNhapHB, Me.colNhapKM, Me.colXuatHB, Me.colXuatKhac, Me.colXuatKM, Me.colTonCKHB, Me.colTonCKKM, Me.colTonCK, Me.sTDKKM, Me.sTdkHB, Me.stientd, Me.stienhb, Me.stiennhapkm, Me.sTxuatHB, Me.stXuatKM, Me.tientoncuoi, Me.stckhb, Me.stienckKM, Me.cXuatKhac})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.colTonCK
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = 0
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.Grid1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsFilter.ShowAllTableValuesInFilterPopup = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colMaSP
        '
        Me.colMaSP.Caption = "Mã SP"
        Me.colMaSP.FieldName = "MaSP"
        Me.colMaSP.Name = "colMaSP"
        Me.colMaSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colMaSP.Visible = True
        Me.colMaSP.VisibleIndex = 0
        Me.colMaSP.Width = 59
        '
        'colTenSP
        '
        Me.colTenSP.Caption = "Tên Sp"
        Me.colTenSP.FieldName = "TenSP"
        Me.colTenSP.Name = "colTenSP"
        Me.colTenSP.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "TenSP", "Tổng Cộng")})
        Me.colTenSP.Visible = True
        Me.colTenSP.VisibleIndex = 1
        Me.colTenSP.Width = 59
        '
        'colNhanSP
        '
        Me.colNhanSP.Caption = "Nhãn Sp"
        Me.colNhanSP.FieldName = "NhanSP"
        Me.colNhanSP.Name = "colNhanSP"
        Me.colNhanSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colNhanSP.Visible = True
        Me.colNhanSP.VisibleIndex = 2
        Me.colNhanSP.Width = 59
        '
        'colGia
        '
        Me.colGia.Caption = "Giá RBP"
        Me.colGia.DisplayFormat.FormatString = "#,###"
        Me.colGia.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGia.FieldName = "Gia"
        Me.colGia.GroupFormat.FormatString = "#,###"
        Me.colGia.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGia.Name = "colGia"
        Me.colGia.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colGia.Visible = True
        Me.colGia.VisibleIndex = 3
        Me.colGia.Width = 59
        '
        'colTonDK
        '
        Me.colTonDK.Caption = "Tồn đầu"
        Me.colTonDK.DisplayFormat.FormatString = "#,###"
        Me.colTonDK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDK.FieldName = "TonDK"
        Me.colTonDK.GroupFormat.FormatString = "#,###"
        Me.colTonDK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDK.Name = "colTonDK"
        Me.colTonDK.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonDK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tientd", "{0:c2}")})
        Me.colTonDK.Visible = True
        Me.colTonDK.VisibleIndex = 4
        Me.colTonDK.Width = 59
        '
        'colTonDKHB
        '
        Me.colTonDKHB.Caption = "Tồn Đầu HB"
        Me.colTonDKHB.DisplayFormat.FormatString = "#,###"
        Me.colTonDKHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDKHB.FieldName = "TonDKHB"
        Me.colTonDKHB.GroupFormat.FormatString = "#,###"
        Me.colTonDKHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDKHB.Name = "colTonDKHB"
        Me.colTonDKHB.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonDKHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TdkHB", "{0:c2}")})
        Me.colTonDKHB.Visible = True
        Me.colTonDKHB.VisibleIndex = 5
        Me.colTonDKHB.Width = 59
        '
        'colTonDKKM
        '
        Me.colTonDKKM.Caption = "Tồn đầu KM"
        Me.colTonDKKM.DisplayFormat.FormatString = "#,###"
        Me.colTonDKKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDKKM.FieldName = "TonDKKM"
        Me.colTonDKKM.GroupFormat.FormatString = "#,###"
        Me.colTonDKKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonDKKM.Name = "colTonDKKM"
        Me.colTonDKKM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonDKKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TDKKM", "{0:c2}")})
        Me.colTonDKKM.Visible = True
        Me.colTonDKKM.VisibleIndex = 6
        Me.colTonDKKM.Width = 59
        '
        'colNhapHB
        '
        Me.colNhapHB.Caption = "Nhập HB"
        Me.colNhapHB.DisplayFormat.FormatString = "#,###"
        Me.colNhapHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNhapHB.FieldName = "NhapHB"
        Me.colNhapHB.GroupFormat.FormatString = "#,###"
        Me.colNhapHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNhapHB.Name = "colNhapHB"
        Me.colNhapHB.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colNhapHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienhb", "{0:c2}")})
        Me.colNhapHB.Visible = True
        Me.colNhapHB.VisibleIndex = 7
        Me.colNhapHB.Width = 59
        '
        'colNhapKM
        '
        Me.colNhapKM.Caption = "Nhập KM"
        Me.colNhapKM.DisplayFormat.FormatString = "#,###"
        Me.colNhapKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNhapKM.FieldName = "NhapKM"
        Me.colNhapKM.GroupFormat.FormatString = "#,###"
        Me.colNhapKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNhapKM.Name = "colNhapKM"
        Me.colNhapKM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colNhapKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tiennhapkm", "{0:c2}")})
        Me.colNhapKM.Visible = True
        Me.colNhapKM.VisibleIndex = 8
        Me.colNhapKM.Width = 59
        '
        'colXuatHB
        '
        Me.colXuatHB.Caption = "Xuất HB"
        Me.colXuatHB.DisplayFormat.FormatString = "#,###"
        Me.colXuatHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatHB.FieldName = "XuatHB"
        Me.colXuatHB.GroupFormat.FormatString = "#,###"
        Me.colXuatHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatHB.Name = "colXuatHB"
        Me.colXuatHB.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colXuatHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TxuatHB", "{0:c2}", "")})
        Me.colXuatHB.Visible = True
        Me.colXuatHB.VisibleIndex = 9
        Me.colXuatHB.Width = 57
        '
        'colXuatKhac
        '
        Me.colXuatKhac.Caption = "Xuất Khác "
        Me.colXuatKhac.DisplayFormat.FormatString = "#,###"
        Me.colXuatKhac.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatKhac.FieldName = "XuatDHBKM"
        Me.colXuatKhac.GroupFormat.FormatString = "#,###"
        Me.colXuatKhac.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatKhac.Name = "colXuatKhac"
        Me.colXuatKhac.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tXuatKhac", "{0:c2}")})
        Me.colXuatKhac.Visible = True
        Me.colXuatKhac.VisibleIndex = 10
        '
        'colXuatKM
        '
        Me.colXuatKM.Caption = "Xuất Km"
        Me.colXuatKM.DisplayFormat.FormatString = "#,###"
        Me.colXuatKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatKM.FieldName = "XuatKM"
        Me.colXuatKM.GroupFormat.FormatString = "#,###"
        Me.colXuatKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXuatKM.Name = "colXuatKM"
        Me.colXuatKM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colXuatKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tXuatKM", "{0:c2}")})
        Me.colXuatKM.Visible = True
        Me.colXuatKM.VisibleIndex = 11
        Me.colXuatKM.Width = 56
        '
        'colTonCKHB
        '
        Me.colTonCKHB.Caption = "Tồn HB"
        Me.colTonCKHB.DisplayFormat.FormatString = "#,###"
        Me.colTonCKHB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCKHB.FieldName = "TonCKHB"
        Me.colTonCKHB.GroupFormat.FormatString = "#,###"
        Me.colTonCKHB.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCKHB.Name = "colTonCKHB"
        Me.colTonCKHB.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonCKHB.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tckhb", "{0:c2}")})
        Me.colTonCKHB.Visible = True
        Me.colTonCKHB.VisibleIndex = 12
        Me.colTonCKHB.Width = 37
        '
        'colTonCKKM
        '
        Me.colTonCKKM.Caption = "Tồn KM"
        Me.colTonCKKM.DisplayFormat.FormatString = "#,###"
        Me.colTonCKKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCKKM.FieldName = "TonCKKM"
        Me.colTonCKKM.GroupFormat.FormatString = "#,###"
        Me.colTonCKKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTonCKKM.Name = "colTonCKKM"
        Me.colTonCKKM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTonCKKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "tienckKM", "{0:c2}")})
        Me.colTonCKKM.Visible = True
        Me.colTonCKKM.VisibleIndex = 13
        Me.colTonCKKM.Width = 72
        '
        'sTDKKM
        '
        Me.sTDKKM.Caption = "GridColumn2"
        Me.sTDKKM.FieldName = "TDKKM"
        Me.sTDKKM.Name = "sTDKKM"
        Me.sTDKKM.UnboundExpression = "[Gia] * [TonDKKM]"
        Me.sTDKKM.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'sTdkHB
        '
        Me.sTdkHB.Caption = "GridColumn1"
        Me.sTdkHB.FieldName = "TdkHB"
        Me.sTdkHB.Name = "sTdkHB"
        Me.sTdkHB.UnboundExpression = "[Gia] * [TonDKHB]"
        Me.sTdkHB.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stientd
        '
        Me.stientd.Caption = "Tientd"
        Me.stientd.FieldName = "tientd"
        Me.stientd.Name = "stientd"
        Me.stientd.UnboundExpression = "[Gia] * [TonDK]"
        Me.stientd.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stienhb
        '
        Me.stienhb.Caption = "tienhb"
        Me.stienhb.FieldName = "tienhb"
        Me.stienhb.Name = "stienhb"
        Me.stienhb.UnboundExpression = "[Gia] *[NhapHB]"
        Me.stienhb.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stiennhapkm
        '
        Me.stiennhapkm.Caption = "GridColumn2"
        Me.stiennhapkm.FieldName = "tiennhapkm"
        Me.stiennhapkm.Name = "stiennhapkm"
        Me.stiennhapkm.UnboundExpression = "[Gia] * [NhapKM]"
        Me.stiennhapkm.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'sTxuatHB
        '
        Me.sTxuatHB.Caption = "GridColumn1"
        Me.sTxuatHB.FieldName = "TxuatHB"
        Me.sTxuatHB.Name = "sTxuatHB"
        Me.sTxuatHB.UnboundExpression = "[Gia] *  [XuatHB]"
        Me.sTxuatHB.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stXuatKM
        '
        Me.stXuatKM.Caption = "GridColumn3"
        Me.stXuatKM.FieldName = "tXuatKM"
        Me.stXuatKM.Name = "stXuatKM"
        Me.stXuatKM.UnboundExpression = "[Gia] * [XuatKM]"
        Me.stXuatKM.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'tientoncuoi
        '
        Me.tientoncuoi.Caption = "GridColumn4"
        Me.tientoncuoi.FieldName = "tientoncuoi"
        Me.tientoncuoi.Name = "tientoncuoi"
        Me.tientoncuoi.UnboundExpression = "[Gia] * [TonCK]"
        Me.tientoncuoi.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stckhb
        '
        Me.stckhb.Caption = "GridColumn5"
        Me.stckhb.FieldName = "tckhb"
        Me.stckhb.Name = "stckhb"
        Me.stckhb.UnboundExpression = "[Gia] *[TonCKHB]"
        Me.stckhb.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'stienckKM
        '
        Me.stienckKM.Caption = "GridColumn1"
        Me.stienckKM.FieldName = "tienckKM"
        Me.stienckKM.Name = "stienckKM"
        Me.stienckKM.UnboundExpression = "[Gia] * [TonCKKM]"
        Me.stienckKM.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'cXuatKhac
        '
        Me.cXuatKhac.Caption = "tien xuat khác"
        Me.cXuatKhac.FieldName = "tXuatKhac"
        Me.cXuatKhac.Name = "cXuatKhac"
        Me.cXuatKhac.UnboundExpression = "[Gia] * XuatDHBKM"
        Me.cXuatKhac.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        '
        'frmTonkhoSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 462)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpFooter)
        Me.Name = "frmTonkhoSV"
        Me.Text = "Báo cáo tồn kho theo  máy chủ PELLAVO"
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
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
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnRefresh As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDenNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents txtTuNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents Grid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMaSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhanSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonDK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonDKHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonDKKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhapHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhapKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXuatHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXuatKhac As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXuatKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonCKHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonCKKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTonCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sTDKKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sTdkHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stientd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stienhb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stiennhapkm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sTxuatHB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stXuatKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tientoncuoi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stckhb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stienckKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cXuatKhac As DevExpress.XtraGrid.Columns.GridColumn
End Class
