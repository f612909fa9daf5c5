<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChonKhachhang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChonKhachhang))
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpFooter = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnSelect = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.txtLuachonS = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnClear = New Janus.Windows.EditControls.UIButton()
        Me.btnSearch = New Janus.Windows.EditControls.UIButton()
        Me.txtTenkh = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.GridData = New Janus.Windows.GridEX.GridEX()
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFooter.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.txtLuachonS, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpFooter.Location = New System.Drawing.Point(0, 493)
        Me.grpFooter.Name = "grpFooter"
        Me.grpFooter.Size = New System.Drawing.Size(744, 33)
        Me.grpFooter.TabIndex = 2
        Me.grpFooter.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ImageIndex = 1
        Me.btnSelect.ImageList = Me.ImgList
        Me.btnSelect.Location = New System.Drawing.Point(541, 2)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(95, 28)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "Chọn"
        Me.btnSelect.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 4
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(642, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Đóng"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ExplorerBarExpanded
        Me.grpHeader.Controls.Add(Me.lblAccount)
        Me.grpHeader.Controls.Add(Me.txtLuachonS)
        Me.grpHeader.Controls.Add(Me.btnClear)
        Me.grpHeader.Controls.Add(Me.btnSearch)
        Me.grpHeader.Controls.Add(Me.txtTenkh)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(744, 33)
        Me.grpHeader.TabIndex = 0
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.BackColor = System.Drawing.Color.Transparent
        Me.lblAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(176, 9)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(23, 16)
        Me.lblAccount.TabIndex = 31
        Me.lblAccount.Text = "-->"
        '
        'txtLuachonS
        '
        GridEXLayout1.LayoutString = resources.GetString("txtLuachonS_DesignTimeLayout.LayoutString")
        Me.txtLuachonS.DesignTimeLayout = GridEXLayout1
        Me.txtLuachonS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLuachonS.Location = New System.Drawing.Point(12, 5)
        Me.txtLuachonS.Name = "txtLuachonS"
        Me.txtLuachonS.SelectedIndex = -1
        Me.txtLuachonS.SelectedItem = Nothing
        Me.txtLuachonS.Size = New System.Drawing.Size(158, 22)
        Me.txtLuachonS.TabIndex = 13
        Me.txtLuachonS.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtLuachonS.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ImageIndex = 8
        Me.btnClear.ImageList = Me.ImgList
        Me.btnClear.Location = New System.Drawing.Point(465, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(29, 28)
        Me.btnClear.TabIndex = 12
        Me.btnClear.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ImageIndex = 2
        Me.btnSearch.ImageList = Me.ImgList
        Me.btnSearch.Location = New System.Drawing.Point(430, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(29, 28)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'txtTenkh
        '
        Me.txtTenkh.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenkh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenkh.Location = New System.Drawing.Point(205, 5)
        Me.txtTenkh.Name = "txtTenkh"
        Me.txtTenkh.Size = New System.Drawing.Size(219, 22)
        Me.txtTenkh.TabIndex = 10
        Me.txtTenkh.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtTenkh.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GridData
        '
        Me.GridData.AllowColumnDrag = False
        Me.GridData.AlternatingColors = True
        Me.GridData.ColumnAutoResize = True
        GridEXLayout2.LayoutString = resources.GetString("GridData_DesignTimeLayout.LayoutString")
        Me.GridData.DesignTimeLayout = GridEXLayout2
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.GroupByBoxVisible = False
        Me.GridData.Location = New System.Drawing.Point(0, 33)
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(744, 460)
        Me.GridData.TabIndex = 1
        Me.GridData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmChonKhachhang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 526)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.grpFooter)
        Me.Controls.Add(Me.grpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmChonKhachhang"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chọn khách hàng"
        Me.TopMost = True
        CType(Me.grpFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFooter.ResumeLayout(False)
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.txtLuachonS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpFooter As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnSelect As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnClear As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSearch As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtTenkh As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GridData As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtLuachonS As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblAccount As System.Windows.Forms.Label
End Class
