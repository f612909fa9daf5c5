<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSanpham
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSanpham))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMaSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTenSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhanSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nhan = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDVT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDungtich = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubbrand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOldItemcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNhan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmui = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvarUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.nhansp = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.Barcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nhan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nhansp, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ImgList.Images.SetKeyName(10, "excel.jpg")
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpHeader.Controls.Add(Me.btnExportXLS)
        Me.grpHeader.Controls.Add(Me.lblTS)
        Me.grpHeader.Controls.Add(Me.Label1)
        Me.grpHeader.Controls.Add(Me.btnClose)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(799, 35)
        Me.grpHeader.TabIndex = 6
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnExportXLS
        '
        Me.btnExportXLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportXLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportXLS.ImageIndex = 10
        Me.btnExportXLS.ImageList = Me.ImgList
        Me.btnExportXLS.Location = New System.Drawing.Point(593, 3)
        Me.btnExportXLS.Name = "btnExportXLS"
        Me.btnExportXLS.Size = New System.Drawing.Size(95, 28)
        Me.btnExportXLS.TabIndex = 22
        Me.btnExportXLS.Text = "Excel"
        Me.btnExportXLS.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'lblTS
        '
        Me.lblTS.AutoSize = True
        Me.lblTS.BackColor = System.Drawing.Color.Transparent
        Me.lblTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTS.Location = New System.Drawing.Point(79, 11)
        Me.lblTS.Name = "lblTS"
        Me.lblTS.Size = New System.Drawing.Size(67, 16)
        Me.lblTS.TabIndex = 21
        Me.lblTS.Text = "sản phẩm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Tổng số :"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(694, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 35)
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.nhansp, Me.nhan})
        Me.Grid.Size = New System.Drawing.Size(799, 469)
        Me.Grid.TabIndex = 10
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMaSP, Me.colOldItemcode, Me.Barcode, Me.colTenSP, Me.colNhanSP, Me.colDVT, Me.colGia, Me.colDungtich, Me.colCategory, Me.colSubbrand, Me.colNhan, Me.colmui, Me.colvarUnit})
        Me.GridView1.GridControl = Me.Grid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colMaSP
        '
        Me.colMaSP.Caption = "Mã SP"
        Me.colMaSP.FieldName = "MaSP"
        Me.colMaSP.Name = "colMaSP"
        Me.colMaSP.Visible = True
        Me.colMaSP.VisibleIndex = 0
        '
        'colTenSP
        '
        Me.colTenSP.Caption = "Tên SP"
        Me.colTenSP.FieldName = "TenSP"
        Me.colTenSP.Name = "colTenSP"
        Me.colTenSP.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
        Me.colTenSP.Visible = True
        Me.colTenSP.VisibleIndex = 3
        '
        'colNhanSP
        '
        Me.colNhanSP.Caption = "Nhãn"
        Me.colNhanSP.ColumnEdit = Me.nhan
        Me.colNhanSP.FieldName = "NhanSP"
        Me.colNhanSP.Name = "colNhanSP"
        Me.colNhanSP.Visible = True
        Me.colNhanSP.VisibleIndex = 4
        '
        'nhan
        '
        Me.nhan.AutoHeight = False
        Me.nhan.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.nhan.Name = "nhan"
        Me.nhan.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colDVT
        '
        Me.colDVT.Caption = "ĐVT"
        Me.colDVT.FieldName = "DVT"
        Me.colDVT.Name = "colDVT"
        Me.colDVT.Visible = True
        Me.colDVT.VisibleIndex = 5
        '
        'colGia
        '
        Me.colGia.Caption = "Giá RBP"
        Me.colGia.FieldName = "Gia"
        Me.colGia.Name = "colGia"
        Me.colGia.Visible = True
        Me.colGia.VisibleIndex = 6
        '
        'colDungtich
        '
        Me.colDungtich.Caption = "Dung Tích"
        Me.colDungtich.FieldName = "Dungtich"
        Me.colDungtich.Name = "colDungtich"
        Me.colDungtich.Visible = True
        Me.colDungtich.VisibleIndex = 7
        '
        'colCategory
        '
        Me.colCategory.Caption = "Category"
        Me.colCategory.FieldName = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.Visible = True
        Me.colCategory.VisibleIndex = 8
        '
        'colSubbrand
        '
        Me.colSubbrand.Caption = "Nhãn Phụ"
        Me.colSubbrand.FieldName = "Subbrand"
        Me.colSubbrand.Name = "colSubbrand"
        Me.colSubbrand.Visible = True
        Me.colSubbrand.VisibleIndex = 9
        '
        'colOldItemcode
        '
        Me.colOldItemcode.Caption = "SapCode"
        Me.colOldItemcode.FieldName = "OldItemcode"
        Me.colOldItemcode.Name = "colOldItemcode"
        Me.colOldItemcode.Visible = True
        Me.colOldItemcode.VisibleIndex = 1
        '
        'colNhan
        '
        Me.colNhan.Caption = "Nhóm"
        Me.colNhan.FieldName = "Nhan"
        Me.colNhan.Name = "colNhan"
        Me.colNhan.Visible = True
        Me.colNhan.VisibleIndex = 10
        '
        'colmui
        '
        Me.colmui.Caption = "Mùi"
        Me.colmui.FieldName = "mui"
        Me.colmui.Name = "colmui"
        Me.colmui.Visible = True
        Me.colmui.VisibleIndex = 11
        '
        'colvarUnit
        '
        Me.colvarUnit.Caption = "Gói dây"
        Me.colvarUnit.FieldName = "varUnit"
        Me.colvarUnit.Name = "colvarUnit"
        Me.colvarUnit.Visible = True
        Me.colvarUnit.VisibleIndex = 12
        '
        'nhansp
        '
        Me.nhansp.AutoHeight = False
        Me.nhansp.Name = "nhansp"
        '
        'Barcode
        '
        Me.Barcode.Caption = "BarCode"
        Me.Barcode.FieldName = "Barcode"
        Me.Barcode.Name = "Barcode"
        Me.Barcode.Visible = True
        Me.Barcode.VisibleIndex = 2
        '
        'frmSanpham
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.grpHeader)
        Me.Name = "frmSanpham"
        Me.ShowInTaskbar = False
        Me.Text = "Danh mục sản phẩm"
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nhan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nhansp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMaSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhanSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDVT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDungtich As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubbrand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOldItemcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNhan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvarUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents nhansp As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents nhan As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnExportXLS As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblTS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Private WithEvents Barcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FoldertoSave As System.Windows.Forms.FolderBrowserDialog
End Class
