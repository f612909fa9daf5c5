<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSanphamImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSanphamImport))
        Dim GridData_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnOpen = New Janus.Windows.EditControls.UIButton()
        Me.btnChon = New Janus.Windows.EditControls.UIButton()
        Me.txtThumuc = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnImport = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.GridData = New Janus.Windows.GridEX.GridEX()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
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
        Me.ImgList.Images.SetKeyName(8, "folder_green12.png")
        '
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpFooter.Controls.Add(Me.btnOpen)
        Me.grpFooter.Controls.Add(Me.btnChon)
        Me.grpFooter.Controls.Add(Me.txtThumuc)
        Me.grpFooter.Controls.Add(Me.btnImport)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 414)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(790, 45)
        Me.grpFooter.TabIndex = 4
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ImageIndex = 8
        Me.btnOpen.ImageList = Me.ImgList
        Me.btnOpen.Location = New System.Drawing.Point(427, 9)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(107, 28)
        Me.btnOpen.TabIndex = 18
        Me.btnOpen.Text = "Đọc dữ liệu"
        Me.btnOpen.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnChon
        '
        Me.btnChon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChon.ImageIndex = 2
        Me.btnChon.ImageList = Me.ImgList
        Me.btnChon.Location = New System.Drawing.Point(313, 9)
        Me.btnChon.Name = "btnChon"
        Me.btnChon.Size = New System.Drawing.Size(107, 28)
        Me.btnChon.TabIndex = 17
        Me.btnChon.Text = "Chọn Tập Tin"
        Me.btnChon.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtThumuc
        '
        Me.txtThumuc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtThumuc.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThumuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtThumuc.Location = New System.Drawing.Point(3, 9)
        Me.txtThumuc.Name = "txtThumuc"
        Me.txtThumuc.ReadOnly = True
        Me.txtThumuc.Size = New System.Drawing.Size(304, 24)
        Me.txtThumuc.TabIndex = 16
        Me.txtThumuc.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtThumuc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ImageIndex = 6
        Me.btnImport.ImageList = Me.ImgList
        Me.btnImport.Location = New System.Drawing.Point(588, 10)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(95, 28)
        Me.btnImport.TabIndex = 10
        Me.btnImport.Text = "Cập nhật"
        Me.btnImport.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(688, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'OpenFile
        '
        Me.OpenFile.Filter = "Excel file (*.xls)| *.xls"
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
        Me.GridData.Location = New System.Drawing.Point(0, 0)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(790, 414)
        Me.GridData.TabIndex = 8
        Me.GridData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmSanphamImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.Name = "frmSanphamImport"
        Me.ShowInTaskbar = False
        Me.Text = "Cập nhật sản phẩm"
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        Me.grpFooter.PerformLayout()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnImport As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnChon As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtThumuc As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnOpen As Janus.Windows.EditControls.UIButton
End Class
