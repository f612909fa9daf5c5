<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoanhsoCTKM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoanhsoCTKM))
        Me.colTLCKThuchien = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        Me.GridDataExporter = New Janus.Windows.GridEX.Export.GridEXExporter(Me.components)
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnRefresh = New Janus.Windows.EditControls.UIButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDenNgay = New System.Windows.Forms.DateTimePicker()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.txtTuNgay = New System.Windows.Forms.DateTimePicker()
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMaCT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenCT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTyleCK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaXK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaKH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenkh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTongKM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTongCK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTongTT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOpen = New Janus.Windows.EditControls.UIButton()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colTLCKThuchien
        '
        Me.colTLCKThuchien.Caption = "Tỷ lệ KM"
        Me.colTLCKThuchien.FieldName = "TLCKThuchien"
        Me.colTLCKThuchien.Name = "colTLCKThuchien"
        Me.colTLCKThuchien.Visible = True
        Me.colTLCKThuchien.VisibleIndex = 9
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
        Me.grpHeader.Size = New System.Drawing.Size(706, 41)
        Me.grpHeader.TabIndex = 17
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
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
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlPanel
        Me.grpFooter.Controls.Add(Me.btnOpen)
        Me.grpFooter.Controls.Add(Me.btnExportXLS)
        Me.grpFooter.Controls.Add(Me.lblTS)
        Me.grpFooter.Controls.Add(Me.Label1)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 382)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(706, 45)
        Me.grpFooter.TabIndex = 18
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnExportXLS
        '
        Me.btnExportXLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportXLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportXLS.ImageIndex = 10
        Me.btnExportXLS.ImageList = Me.ImgList
        Me.btnExportXLS.Location = New System.Drawing.Point(503, 10)
        Me.btnExportXLS.Name = "btnExportXLS"
        Me.btnExportXLS.Size = New System.Drawing.Size(95, 28)
        Me.btnExportXLS.TabIndex = 17
        Me.btnExportXLS.Text = "Excel"
        Me.btnExportXLS.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007WithoutGlass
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
        Me.btnClose.Location = New System.Drawing.Point(604, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007WithoutGlass
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 41)
        Me.GridControl.MainView = Me.GridView2
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(706, 341)
        Me.GridControl.TabIndex = 20
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMaCT, Me.colTenCT, Me.colTyleCK, Me.colMaXK, Me.colMaKH, Me.colTenkh, Me.colTongKM, Me.colTongCK, Me.colTongTT, Me.colTLCKThuchien})
        Me.GridView2.GridControl = Me.GridControl
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TongTT", Nothing, "{0:c2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TongKM", Nothing, "{0:c2}")})
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colMaCT
        '
        Me.colMaCT.Caption = "Mã CT"
        Me.colMaCT.FieldName = "MaCT"
        Me.colMaCT.Name = "colMaCT"
        Me.colMaCT.Visible = True
        Me.colMaCT.VisibleIndex = 2
        '
        'colTenCT
        '
        Me.colTenCT.Caption = "Tên CTKM"
        Me.colTenCT.FieldName = "TenCT"
        Me.colTenCT.Name = "colTenCT"
        Me.colTenCT.Visible = True
        Me.colTenCT.VisibleIndex = 3
        '
        'colTyleCK
        '
        Me.colTyleCK.Caption = "% CTKM"
        Me.colTyleCK.FieldName = "TyleCK"
        Me.colTyleCK.Name = "colTyleCK"
        Me.colTyleCK.Visible = True
        Me.colTyleCK.VisibleIndex = 4
        '
        'colMaXK
        '
        Me.colMaXK.Caption = "Mã Xuất kho"
        Me.colMaXK.FieldName = "MaXK"
        Me.colMaXK.Name = "colMaXK"
        Me.colMaXK.Visible = True
        Me.colMaXK.VisibleIndex = 5
        '
        'colMaKH
        '
        Me.colMaKH.Caption = "Mã KH"
        Me.colMaKH.FieldName = "MaKH"
        Me.colMaKH.Name = "colMaKH"
        Me.colMaKH.Visible = True
        Me.colMaKH.VisibleIndex = 0
        '
        'colTenkh
        '
        Me.colTenkh.Caption = "Tên Khách Hàng"
        Me.colTenkh.FieldName = "Tenkh"
        Me.colTenkh.Name = "colTenkh"
        Me.colTenkh.Visible = True
        Me.colTenkh.VisibleIndex = 1
        '
        'colTongKM
        '
        Me.colTongKM.Caption = "Tổng Khuyến mãi"
        Me.colTongKM.DisplayFormat.FormatString = "#,###"
        Me.colTongKM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTongKM.FieldName = "TongKM"
        Me.colTongKM.GroupFormat.FormatString = "{0:c2}"
        Me.colTongKM.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTongKM.Name = "colTongKM"
        Me.colTongKM.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TongKM", "{0:c2}")})
        Me.colTongKM.Visible = True
        Me.colTongKM.VisibleIndex = 6
        '
        'colTongCK
        '
        Me.colTongCK.Caption = "Chiết Khấu"
        Me.colTongCK.DisplayFormat.FormatString = "{0:c2}"
        Me.colTongCK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTongCK.FieldName = "TongCK"
        Me.colTongCK.GroupFormat.FormatString = "{0:c2}"
        Me.colTongCK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTongCK.Name = "colTongCK"
        Me.colTongCK.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TongCK", "{0:c2}")})
        Me.colTongCK.Visible = True
        Me.colTongCK.VisibleIndex = 7
        '
        'colTongTT
        '
        Me.colTongTT.Caption = "Thành tiền"
        Me.colTongTT.DisplayFormat.FormatString = "#,###"
        Me.colTongTT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTongTT.FieldName = "TongTT"
        Me.colTongTT.GroupFormat.FormatString = "{0:c2}"
        Me.colTongTT.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTongTT.Name = "colTongTT"
        Me.colTongTT.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TongTT", "{0:c2}")})
        Me.colTongTT.Visible = True
        Me.colTongTT.VisibleIndex = 8
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ImageIndex = 6
        Me.btnOpen.ImageList = Me.ImgList
        Me.btnOpen.Location = New System.Drawing.Point(402, 10)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(95, 28)
        Me.btnOpen.TabIndex = 18
        Me.btnOpen.Text = "Mở"
        Me.btnOpen.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007WithoutGlass
        '
        'frmDoanhsoCTKM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 427)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.grpFooter)
        Me.Controls.Add(Me.grpHeader)
        Me.Name = "frmDoanhsoCTKM"
        Me.ShowInTaskbar = False
        Me.Text = "Doanh số khách hàng chương trình khuyến mãi"
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents FoldertoSave As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GridDataExporter As Janus.Windows.GridEX.Export.GridEXExporter
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnRefresh As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDenNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents txtTuNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnExportXLS As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMaKH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenkh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTyleCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaXK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTongKM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTongCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTongTT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTLCKThuchien As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOpen As Janus.Windows.EditControls.UIButton
End Class
