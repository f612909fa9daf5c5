<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDraft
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDraft))
        Dim GridData_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FoldertoSave = New System.Windows.Forms.FolderBrowserDialog()
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnExportXLS = New Janus.Windows.EditControls.UIButton()
        Me.lblTS = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnRefresh = New Janus.Windows.EditControls.UIButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDenNgay = New System.Windows.Forms.DateTimePicker()
        Me.lblNgay = New System.Windows.Forms.Label()
        Me.txtTuNgay = New System.Windows.Forms.DateTimePicker()
        Me.GridData = New Janus.Windows.GridEX.GridEX()
        Me.GridDataExporter = New Janus.Windows.GridEX.Export.GridEXExporter(Me.components)
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpFooter.Location = New System.Drawing.Point(0, 412)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(721, 45)
        Me.grpFooter.TabIndex = 20
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnExportXLS
        '
        Me.btnExportXLS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExportXLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportXLS.ImageIndex = 10
        Me.btnExportXLS.ImageList = Me.ImgList
        Me.btnExportXLS.Location = New System.Drawing.Point(518, 10)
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
        Me.btnClose.Location = New System.Drawing.Point(619, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.TextBox
        Me.grpHeader.Controls.Add(Me.btnRefresh)
        Me.grpHeader.Controls.Add(Me.Label2)
        Me.grpHeader.Controls.Add(Me.txtDenNgay)
        Me.grpHeader.Controls.Add(Me.lblNgay)
        Me.grpHeader.Controls.Add(Me.txtTuNgay)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(721, 41)
        Me.grpHeader.TabIndex = 19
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
        Me.btnRefresh.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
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
        Me.GridData.AllowColumnDrag = False
        Me.GridData.AlternatingColors = True
        Me.GridData.ColumnAutoResize = True
        GridData_DesignTimeLayout.LayoutString = resources.GetString("GridData_DesignTimeLayout.LayoutString")
        Me.GridData.DesignTimeLayout = GridData_DesignTimeLayout
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridData.GroupByBoxVisible = False
        Me.GridData.Location = New System.Drawing.Point(0, 41)
        Me.GridData.Name = "GridData"
        Me.GridData.RowFormatStyle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridData.Size = New System.Drawing.Size(721, 371)
        Me.GridData.TabIndex = 21
        Me.GridData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'GridDataExporter
        '
        Me.GridDataExporter.GridEX = Me.GridData
        '
        'frmDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 457)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.Controls.Add(Me.grpHeader)
        Me.Name = "frmDraft"
        Me.Text = "Dữ liệu xuất bán chi tiết"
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnRefresh As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDenNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNgay As System.Windows.Forms.Label
    Friend WithEvents txtTuNgay As System.Windows.Forms.DateTimePicker
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridDataExporter As Janus.Windows.GridEX.Export.GridEXExporter
End Class
