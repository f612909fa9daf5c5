<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBaophu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBaophu))
        Dim PivotGridGroup1 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup()
        Me.txtMaNV = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtHoten = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnRefresh = New Janus.Windows.EditControls.UIButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDenNgay = New System.Windows.Forms.DateTimePicker()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.txtTuNgay = New System.Windows.Forms.DateTimePicker()
        Me.GridData = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.txtTongtien = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtSLKHQuanly = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtSLKHMua = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtTyleKHMua = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtSLDonhang = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtSLSKU = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtTyleDH_KH = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtTyleDS_DH = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.txtTyleSKU_DH = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMaNV
        '
        Me.txtMaNV.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.txtMaNV.AreaIndex = 0
        Me.txtMaNV.Caption = "Mã nhân viên"
        Me.txtMaNV.FieldName = "MaNV"
        Me.txtMaNV.Name = "txtMaNV"
        '
        'txtHoten
        '
        Me.txtHoten.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.txtHoten.AreaIndex = 1
        Me.txtHoten.Caption = "Họ và tên"
        Me.txtHoten.FieldName = "Hoten"
        Me.txtHoten.Name = "txtHoten"
        Me.txtHoten.Width = 200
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
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Custom
        Me.grpFooter.Controls.Add(Me.btnExportXLS)
        Me.grpFooter.Controls.Add(Me.lblTS)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 438)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(759, 45)
        Me.grpFooter.TabIndex = 24
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'btnExportXLS
        '
        Me.btnExportXLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportXLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportXLS.ImageIndex = 10
        Me.btnExportXLS.ImageList = Me.ImgList
        Me.btnExportXLS.Location = New System.Drawing.Point(556, 10)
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
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(657, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Combo
        Me.grpHeader.Controls.Add(Me.btnRefresh)
        Me.grpHeader.Controls.Add(Me.Label2)
        Me.grpHeader.Controls.Add(Me.txtDenNgay)
        Me.grpHeader.Controls.Add(Me.lblNgay)
        Me.grpHeader.Controls.Add(Me.txtTuNgay)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(759, 41)
        Me.grpHeader.TabIndex = 23
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ImageIndex = 9
        Me.btnRefresh.ImageList = Me.ImgList
        Me.btnRefresh.Location = New System.Drawing.Point(354, 7)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(95, 26)
        Me.btnRefresh.TabIndex = 17
        Me.btnRefresh.Text = "Thực hiện"
        Me.btnRefresh.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(198, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "đến"
        '
        'txtDenNgay
        '
        Me.txtDenNgay.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDenNgay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDenNgay.Location = New System.Drawing.Point(235, 9)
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
        'GridData
        '
        Me.GridData.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.txtMaNV, Me.txtHoten, Me.txtTongtien, Me.txtSLKHQuanly, Me.txtSLKHMua, Me.txtTyleKHMua, Me.txtSLDonhang, Me.txtSLSKU, Me.txtTyleDH_KH, Me.txtTyleDS_DH, Me.txtTyleSKU_DH})
        PivotGridGroup1.Caption = "GrpMaNV"
        PivotGridGroup1.Fields.Add(Me.txtMaNV)
        PivotGridGroup1.Fields.Add(Me.txtHoten)
        PivotGridGroup1.Hierarchy = Nothing
        Me.GridData.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup1})
        Me.GridData.Location = New System.Drawing.Point(0, 41)
        Me.GridData.LookAndFeel.SkinName = "Blue"
        Me.GridData.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridData.Name = "GridData"
        Me.GridData.OptionsView.ShowColumnGrandTotals = False
        Me.GridData.OptionsView.ShowColumnTotals = False
        Me.GridData.OptionsView.ShowFilterHeaders = False
        Me.GridData.OptionsView.ShowRowTotals = False
        Me.GridData.Size = New System.Drawing.Size(759, 397)
        Me.GridData.TabIndex = 28
        '
        'txtTongtien
        '
        Me.txtTongtien.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtTongtien.AreaIndex = 0
        Me.txtTongtien.Caption = "Doanh số"
        Me.txtTongtien.CellFormat.FormatString = "#,###"
        Me.txtTongtien.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTongtien.FieldName = "Tongtien"
        Me.txtTongtien.Name = "txtTongtien"
        '
        'txtSLKHQuanly
        '
        Me.txtSLKHQuanly.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtSLKHQuanly.AreaIndex = 1
        Me.txtSLKHQuanly.Caption = "Bao phủ"
        Me.txtSLKHQuanly.CellFormat.FormatString = "#,###"
        Me.txtSLKHQuanly.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSLKHQuanly.FieldName = "SLKHQuanly"
        Me.txtSLKHQuanly.Name = "txtSLKHQuanly"
        '
        'txtSLKHMua
        '
        Me.txtSLKHMua.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtSLKHMua.AreaIndex = 2
        Me.txtSLKHMua.Caption = "Hoạt động"
        Me.txtSLKHMua.CellFormat.FormatString = "#,###"
        Me.txtSLKHMua.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSLKHMua.FieldName = "SLKHMua"
        Me.txtSLKHMua.Name = "txtSLKHMua"
        '
        'txtTyleKHMua
        '
        Me.txtTyleKHMua.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtTyleKHMua.AreaIndex = 3
        Me.txtTyleKHMua.Caption = "Hoạt động/Bao phủ"
        Me.txtTyleKHMua.CellFormat.FormatString = "p"
        Me.txtTyleKHMua.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTyleKHMua.FieldName = "TyleKHMua"
        Me.txtTyleKHMua.Name = "txtTyleKHMua"
        Me.txtTyleKHMua.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
        '
        'txtSLDonhang
        '
        Me.txtSLDonhang.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtSLDonhang.AreaIndex = 4
        Me.txtSLDonhang.Caption = "Đơn hàng"
        Me.txtSLDonhang.CellFormat.FormatString = "#,###"
        Me.txtSLDonhang.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSLDonhang.FieldName = "SLDonhang"
        Me.txtSLDonhang.Name = "txtSLDonhang"
        '
        'txtSLSKU
        '
        Me.txtSLSKU.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtSLSKU.AreaIndex = 5
        Me.txtSLSKU.Caption = "Tổng SKU-Đơn hàng"
        Me.txtSLSKU.CellFormat.FormatString = "#,###"
        Me.txtSLSKU.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSLSKU.FieldName = "SLSKU"
        Me.txtSLSKU.Name = "txtSLSKU"
        '
        'txtTyleDH_KH
        '
        Me.txtTyleDH_KH.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtTyleDH_KH.AreaIndex = 6
        Me.txtTyleDH_KH.Caption = "Đơn hàng/Hoạt động"
        Me.txtTyleDH_KH.CellFormat.FormatString = "#,###.##"
        Me.txtTyleDH_KH.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTyleDH_KH.FieldName = "TyleDH_KH"
        Me.txtTyleDH_KH.Name = "txtTyleDH_KH"
        Me.txtTyleDH_KH.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
        '
        'txtTyleDS_DH
        '
        Me.txtTyleDS_DH.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtTyleDS_DH.AreaIndex = 7
        Me.txtTyleDS_DH.Caption = "Doanh số/Đơn hàng"
        Me.txtTyleDS_DH.CellFormat.FormatString = "#,###.##"
        Me.txtTyleDS_DH.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTyleDS_DH.FieldName = "TyleDS_DH"
        Me.txtTyleDS_DH.Name = "txtTyleDS_DH"
        Me.txtTyleDS_DH.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
        '
        'txtTyleSKU_DH
        '
        Me.txtTyleSKU_DH.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.txtTyleSKU_DH.AreaIndex = 8
        Me.txtTyleSKU_DH.Caption = "SKU/Đơn hàng"
        Me.txtTyleSKU_DH.CellFormat.FormatString = "#,###.##"
        Me.txtTyleSKU_DH.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTyleSKU_DH.FieldName = "TyleSKU_DH"
        Me.txtTyleSKU_DH.Name = "txtTyleSKU_DH"
        Me.txtTyleSKU_DH.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
        '
        'frmBaophu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 483)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.Controls.Add(Me.grpHeader)
        Me.Name = "frmBaophu"
        Me.ShowInTaskbar = False
        Me.Text = "Hiệu quả bao phủ nhân viên"
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents FoldertoSave As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnExportXLS As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTS As System.Windows.Forms.Label
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnRefresh As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDenNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents txtTuNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents GridData As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents txtMaNV As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtHoten As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtTongtien As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtSLKHQuanly As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtSLKHMua As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtTyleKHMua As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtSLDonhang As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtTyleDH_KH As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtTyleDS_DH As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtSLSKU As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents txtTyleSKU_DH As DevExpress.XtraPivotGrid.PivotGridField
End Class
