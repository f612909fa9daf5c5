<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDSXuatkhoDelete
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDSXuatkhoDelete))
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.grpHeader = New Janus.Windows.EditControls.UIGroupBox()
        Me.optDeleteAll = New Janus.Windows.EditControls.UIRadioButton()
        Me.optDelete = New Janus.Windows.EditControls.UIRadioButton()
        Me.btnOk = New Janus.Windows.EditControls.UIButton()
        Me.btnCancel = New Janus.Windows.EditControls.UIButton()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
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
        Me.ImgList.Images.SetKeyName(10, "Save.ico")
        Me.ImgList.Images.SetKeyName(11, "loopnone.png")
        '
        'grpHeader
        '
        Me.grpHeader.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.grpHeader.Controls.Add(Me.btnOk)
        Me.grpHeader.Controls.Add(Me.btnCancel)
        Me.grpHeader.Controls.Add(Me.optDelete)
        Me.grpHeader.Controls.Add(Me.optDeleteAll)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpHeader.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(452, 133)
        Me.grpHeader.TabIndex = 11
        Me.grpHeader.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'optDeleteAll
        '
        Me.optDeleteAll.BackColor = System.Drawing.Color.Transparent
        Me.optDeleteAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeleteAll.ForeColor = System.Drawing.Color.Red
        Me.optDeleteAll.Location = New System.Drawing.Point(26, 12)
        Me.optDeleteAll.Name = "optDeleteAll"
        Me.optDeleteAll.Size = New System.Drawing.Size(397, 23)
        Me.optDeleteAll.TabIndex = 2
        Me.optDeleteAll.Text = "Xóa toàn bộ xuất kho (Cảnh báo: ảnh hưởng tồn kho)"
        '
        'optDelete
        '
        Me.optDelete.BackColor = System.Drawing.Color.Transparent
        Me.optDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDelete.ForeColor = System.Drawing.Color.Red
        Me.optDelete.Location = New System.Drawing.Point(26, 41)
        Me.optDelete.Name = "optDelete"
        Me.optDelete.Size = New System.Drawing.Size(397, 47)
        Me.optDelete.TabIndex = 3
        Me.optDelete.Text = "Xóa xuất kho, phiếu xuất được trả về phần nhập phiếu (Cảnh báo: ảnh hưởng tồn kho)"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ImageIndex = 1
        Me.btnOk.ImageList = Me.ImgList
        Me.btnOk.Location = New System.Drawing.Point(96, 93)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(104, 28)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Đồng ý xóa"
        Me.btnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ImageIndex = 0
        Me.btnCancel.ImageList = Me.ImgList
        Me.btnCancel.Location = New System.Drawing.Point(228, 93)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 28)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Hủy Bỏ"
        Me.btnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'frmDSXuatkhoDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 133)
        Me.Controls.Add(Me.grpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDSXuatkhoDelete"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xóa phiếu đã xuất kho"
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Friend WithEvents grpHeader As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents optDeleteAll As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optDelete As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents btnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancel As Janus.Windows.EditControls.UIButton
End Class
