<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ctl_SoftSquare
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
        Me.components = New System.ComponentModel.Container()
        Me.Lab_Name = New System.Windows.Forms.Label()
        Me.Pic_Icon = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_Name
        '
        Me.Lab_Name.AutoEllipsis = True
        Me.Lab_Name.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Name.Location = New System.Drawing.Point(10, 74)
        Me.Lab_Name.Margin = New System.Windows.Forms.Padding(0)
        Me.Lab_Name.Name = "Lab_Name"
        Me.Lab_Name.Size = New System.Drawing.Size(68, 15)
        Me.Lab_Name.TabIndex = 8
        Me.Lab_Name.Text = "测试"
        Me.Lab_Name.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pic_Icon
        '
        Me.Pic_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Icon.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.Pic_Icon.Image = Global.norvato.My.Resources.Resources.load
        Me.Pic_Icon.Location = New System.Drawing.Point(10, 0)
        Me.Pic_Icon.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(68, 68)
        Me.Pic_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Icon.TabIndex = 2
        Me.Pic_Icon.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Icon, " 添加到常用")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(10, 95)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Ctl_SoftSquare
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Lab_Name)
        Me.Controls.Add(Me.Pic_Icon)
        Me.Controls.Add(Me.PictureBox1)
        Me.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.Name = "Ctl_SoftSquare"
        Me.Size = New System.Drawing.Size(116, 97)
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pic_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Name As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ttp As System.Windows.Forms.ToolTip

End Class
