<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChonNhanvienEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChonNhanvienEdit))
        Dim GridData_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnSelect = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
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
        Me.ImgList.Images.SetKeyName(8, "ClearSearch.ico")
        Me.ImgList.Images.SetKeyName(9, "print.png")
        '
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpFooter.Controls.Add(Me.btnSelect)
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 155)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(424, 41)
        Me.grpFooter.TabIndex = 4
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ImageIndex = 1
        Me.btnSelect.ImageList = Me.ImgList
        Me.btnSelect.Location = New System.Drawing.Point(221, 6)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(95, 28)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "Chọn"
        Me.btnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(322, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'GridData
        '
        Me.GridData.AllowColumnDrag = False
        Me.GridData.AlternatingColors = True
        Me.GridData.ColumnAutoResize = True
        GridData_DesignTimeLayout.LayoutString = resources.GetString("GridData_DesignTimeLayout.LayoutString")
        Me.GridData.DesignTimeLayout = GridData_DesignTimeLayout
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.GroupByBoxVisible = False
        Me.GridData.Location = New System.Drawing.Point(0, 0)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(424, 155)
        Me.GridData.TabIndex = 5
        Me.GridData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmChonNhanvienEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 196)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmChonNhanvienEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Thêm nhân viên bán hàng"
        Me.TopMost = True
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnSelect As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
End Class
