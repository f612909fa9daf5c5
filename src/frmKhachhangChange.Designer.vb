<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKhachhangChange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKhachhangChange))
        Dim txtManvNew_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim txtManv_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.ListViewNew = New System.Windows.Forms.ListView()
        Me.MaKHN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TenKHN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListViewOld = New System.Windows.Forms.ListView()
        Me.MaKH = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TenKH = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnRemoveAll = New Janus.Windows.EditControls.UIButton()
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRemove = New Janus.Windows.EditControls.UIButton()
        Me.btnAddAll = New Janus.Windows.EditControls.UIButton()
        Me.btnAdd = New Janus.Windows.EditControls.UIButton()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtManvNew = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtManv = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.Diachi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DiachiN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.txtManvNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtManv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.DropShadow
        Me.grpHeader.Controls.Add(Me.ListViewNew)
        Me.grpHeader.Controls.Add(Me.ListViewOld)
        Me.grpHeader.Controls.Add(Me.btnRemoveAll)
        Me.grpHeader.Controls.Add(Me.btnRemove)
        Me.grpHeader.Controls.Add(Me.btnAddAll)
        Me.grpHeader.Controls.Add(Me.btnAdd)
        Me.grpHeader.Controls.Add(Me.btnOK)
        Me.grpHeader.Controls.Add(Me.btnClose)
        Me.grpHeader.Controls.Add(Me.Label1)
        Me.grpHeader.Controls.Add(Me.txtManvNew)
        Me.grpHeader.Controls.Add(Me.Label2)
        Me.grpHeader.Controls.Add(Me.txtManv)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(745, 480)
        Me.grpHeader.TabIndex = 4
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'ListViewNew
        '
        Me.ListViewNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MaKHN, Me.TenKHN, Me.DiachiN})
        Me.ListViewNew.GridLines = True
        Me.ListViewNew.Location = New System.Drawing.Point(398, 58)
        Me.ListViewNew.Name = "ListViewNew"
        Me.ListViewNew.Size = New System.Drawing.Size(338, 381)
        Me.ListViewNew.TabIndex = 27
        Me.ListViewNew.UseCompatibleStateImageBehavior = False
        Me.ListViewNew.View = System.Windows.Forms.View.Details
        '
        'MaKHN
        '
        Me.MaKHN.Text = "Mã KH"
        '
        'TenKHN
        '
        Me.TenKHN.Text = "Tên khách hàng"
        Me.TenKHN.Width = 174
        '
        'ListViewOld
        '
        Me.ListViewOld.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MaKH, Me.TenKH, Me.Diachi})
        Me.ListViewOld.GridLines = True
        Me.ListViewOld.Location = New System.Drawing.Point(9, 55)
        Me.ListViewOld.Name = "ListViewOld"
        Me.ListViewOld.Size = New System.Drawing.Size(344, 381)
        Me.ListViewOld.TabIndex = 26
        Me.ListViewOld.UseCompatibleStateImageBehavior = False
        Me.ListViewOld.View = System.Windows.Forms.View.Details
        '
        'MaKH
        '
        Me.MaKH.Text = "Mã KH"
        '
        'TenKH
        '
        Me.TenKH.Text = "Tên khách hàng"
        Me.TenKH.Width = 174
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAll.ImageList = Me.ImgList
        Me.btnRemoveAll.Location = New System.Drawing.Point(359, 257)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(30, 23)
        Me.btnRemoveAll.TabIndex = 25
        Me.btnRemoveAll.Text = "<<"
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
        Me.ImgList.Images.SetKeyName(10, "Refresh.png")
        '
        'btnRemove
        '
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ImageList = Me.ImgList
        Me.btnRemove.Location = New System.Drawing.Point(359, 228)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(30, 23)
        Me.btnRemove.TabIndex = 24
        Me.btnRemove.Text = "<"
        '
        'btnAddAll
        '
        Me.btnAddAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAll.ImageList = Me.ImgList
        Me.btnAddAll.Location = New System.Drawing.Point(359, 132)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(30, 23)
        Me.btnAddAll.TabIndex = 23
        Me.btnAddAll.Text = ">>"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ImageList = Me.ImgList
        Me.btnAdd.Location = New System.Drawing.Point(359, 103)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(30, 23)
        Me.btnAdd.TabIndex = 22
        Me.btnAdd.Text = ">"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ImageIndex = 1
        Me.btnOK.ImageList = Me.ImgList
        Me.btnOK.Location = New System.Drawing.Point(529, 445)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(95, 28)
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "Đồng ý"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ImageIndex = 0
        Me.btnClose.ImageList = Me.ImgList
        Me.btnClose.Location = New System.Drawing.Point(640, 445)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 28)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "Hủy"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label1.Location = New System.Drawing.Point(395, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Nhân viên bán hàng mới"
        '
        'txtManvNew
        '
        txtManvNew_DesignTimeLayout.LayoutString = resources.GetString("txtManvNew_DesignTimeLayout.LayoutString")
        Me.txtManvNew.DesignTimeLayout = txtManvNew_DesignTimeLayout
        Me.txtManvNew.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManvNew.Location = New System.Drawing.Point(398, 27)
        Me.txtManvNew.Name = "txtManvNew"
        Me.txtManvNew.SelectedIndex = -1
        Me.txtManvNew.SelectedItem = Nothing
        Me.txtManvNew.Size = New System.Drawing.Size(240, 22)
        Me.txtManvNew.TabIndex = 18
        Me.txtManvNew.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtManvNew.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Nhân viên hiện tại"
        '
        'txtManv
        '
        txtManv_DesignTimeLayout.LayoutString = resources.GetString("txtManv_DesignTimeLayout.LayoutString")
        Me.txtManv.DesignTimeLayout = txtManv_DesignTimeLayout
        Me.txtManv.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManv.Location = New System.Drawing.Point(9, 27)
        Me.txtManv.Name = "txtManv"
        Me.txtManv.SelectedIndex = -1
        Me.txtManv.SelectedItem = Nothing
        Me.txtManv.Size = New System.Drawing.Size(240, 22)
        Me.txtManv.TabIndex = 12
        Me.txtManv.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtManv.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Diachi
        '
        Me.Diachi.Text = "Địa chỉ"
        Me.Diachi.Width = 100
        '
        'DiachiN
        '
        Me.DiachiN.Text = "Địa chỉ"
        Me.DiachiN.Width = 100
        '
        'frmKhachhangChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 480)
        Me.Controls.Add(Me.grpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmKhachhangChange"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Đổi nhân viên bán hàng hiện tại sang nhân viên mới"
        Me.TopMost = True
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.grpHeader.PerformLayout()
        CType(Me.txtManvNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtManv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtManv As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtManvNew As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRemoveAll As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRemove As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAddAll As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAdd As Janus.Windows.EditControls.UIButton
    Friend WithEvents ListViewOld As System.Windows.Forms.ListView
    Friend WithEvents MaKH As System.Windows.Forms.ColumnHeader
    Friend WithEvents TenKH As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewNew As System.Windows.Forms.ListView
    Friend WithEvents MaKHN As System.Windows.Forms.ColumnHeader
    Friend WithEvents TenKHN As System.Windows.Forms.ColumnHeader
    Friend WithEvents Diachi As System.Windows.Forms.ColumnHeader
    Friend WithEvents DiachiN As System.Windows.Forms.ColumnHeader
End Class
