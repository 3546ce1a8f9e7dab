<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ctl_SoftRecommend
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lab_Name = New System.Windows.Forms.Label()
        Me.Lab_Desc = New System.Windows.Forms.Label()
        Me.Pic_Icon = New System.Windows.Forms.PictureBox()
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_Name
        '
        Me.Lab_Name.AutoEllipsis = True
        Me.Lab_Name.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Name.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_Name.Location = New System.Drawing.Point(91, 22)
        Me.Lab_Name.Name = "Lab_Name"
        Me.Lab_Name.Size = New System.Drawing.Size(174, 20)
        Me.Lab_Name.TabIndex = 18
        Me.Lab_Name.Text = "Lab_Name"
        '
        'Lab_Desc
        '
        Me.Lab_Desc.AutoEllipsis = True
        Me.Lab_Desc.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Desc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_Desc.Location = New System.Drawing.Point(93, 53)
        Me.Lab_Desc.Name = "Lab_Desc"
        Me.Lab_Desc.Size = New System.Drawing.Size(169, 37)
        Me.Lab_Desc.TabIndex = 17
        Me.Lab_Desc.Text = "介绍:此软件是用于...."
        '
        'Pic_Icon
        '
        Me.Pic_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Icon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_Icon.Image = My.Resources.Resources.load
        Me.Pic_Icon.Location = New System.Drawing.Point(17, 22)
        Me.Pic_Icon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(68, 68)
        Me.Pic_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Icon.TabIndex = 16
        Me.Pic_Icon.TabStop = False
        '
        'Ctl_SoftRecommend
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Lab_Name)
        Me.Controls.Add(Me.Lab_Desc)
        Me.Controls.Add(Me.Pic_Icon)
        Me.Name = "Ctl_SoftRecommend"
        Me.Size = New System.Drawing.Size(274, 115)
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lab_Name As System.Windows.Forms.Label
    Friend WithEvents Lab_Desc As System.Windows.Forms.Label
    Friend WithEvents Pic_Icon As System.Windows.Forms.PictureBox

End Class
