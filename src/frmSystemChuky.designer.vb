<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemChuky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSystemChuky))
        Dim txtNam_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridData_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtNam = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.lblNam = New System.Windows.Forms.Label()
        Me.GridData = New Janus.Windows.GridEX.GridEX()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.txtNam, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'grpFooter
        '
        Me.grpFooter.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ButtonFace
        Me.grpFooter.Controls.Add(Me.btnClose)
        Me.grpFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpFooter.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpFooter.Location = New System.Drawing.Point(0, 375)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(720, 45)
        Me.grpFooter.TabIndex = 11
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeXP
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(618, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Gray25_
        Me.grpHeader.Controls.Add(Me.txtNam)
        Me.grpHeader.Controls.Add(Me.lblNam)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(720, 41)
        Me.grpHeader.TabIndex = 24
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OfficeXP
        '
        'txtNam
        '
        txtNam_DesignTimeLayout.LayoutString = resources.GetString("txtNam_DesignTimeLayout.LayoutString")
        Me.txtNam.DesignTimeLayout = txtNam_DesignTimeLayout
        Me.txtNam.DisplayMember = "Hoten"
        Me.txtNam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNam.Location = New System.Drawing.Point(54, 8)
        Me.txtNam.Name = "txtNam"
        Me.txtNam.SelectedIndex = -1
        Me.txtNam.SelectedItem = Nothing
        Me.txtNam.Size = New System.Drawing.Size(131, 22)
        Me.txtNam.TabIndex = 19
        Me.txtNam.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtNam.UseCompatibleTextRendering = False
        Me.txtNam.ValueMember = "MaNV"
        Me.txtNam.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblNam
        '
        Me.lblNam.AutoSize = True
        Me.lblNam.BackColor = System.Drawing.Color.Transparent
        Me.lblNam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblNam.Location = New System.Drawing.Point(16, 12)
        Me.lblNam.Name = "lblNam"
        Me.lblNam.Size = New System.Drawing.Size(37, 16)
        Me.lblNam.TabIndex = 14
        Me.lblNam.Text = "Năm"
        '
        'GridData
        '
        Me.GridData.AllowColumnDrag = False
        Me.GridData.AlternatingColors = True
        Me.GridData.ColumnAutoResize = True
        GridData_DesignTimeLayout.LayoutString = resources.GetString("GridData_DesignTimeLayout.LayoutString")
        Me.GridData.DesignTimeLayout = GridData_DesignTimeLayout
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridData.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.GridData.GroupByBoxVisible = False
        Me.GridData.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.GridData.Location = New System.Drawing.Point(0, 41)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(720, 334)
        Me.GridData.TabIndex = 25
        Me.GridData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmSystemChuky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpFooter)
        Me.Name = "frmSystemChuky"
        Me.ShowInTaskbar = False
        Me.Text = "Chu kỳ bán hàng"
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.txtNam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents lblNam As System.Windows.Forms.Label
    Friend WithEvents txtNam As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
End Class
