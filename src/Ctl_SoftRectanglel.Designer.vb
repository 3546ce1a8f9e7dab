<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ctl_SoftRectanglel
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
        Me.Btn_Option = New System.Windows.Forms.Button()
        Me.Lab_Desc = New System.Windows.Forms.Label()
        Me.Lab_Name = New System.Windows.Forms.Label()
        Me.Lab_Version = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Pic_Label = New System.Windows.Forms.PictureBox()
        Me.Pic_New = New System.Windows.Forms.PictureBox()
        Me.Pic_Icon = New System.Windows.Forms.PictureBox()
        Me.Pic_Progress = New System.Windows.Forms.PictureBox()
        Me.Btn_Update = New System.Windows.Forms.Button()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_New, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Progress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Option
        '
        Me.Btn_Option.BackColor = System.Drawing.Color.Gray
        Me.Btn_Option.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Option.FlatAppearance.BorderSize = 0
        Me.Btn_Option.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Option.ForeColor = System.Drawing.Color.White
        Me.Btn_Option.Location = New System.Drawing.Point(621, 34)
        Me.Btn_Option.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn_Option.Name = "Btn_Option"
        Me.Btn_Option.Size = New System.Drawing.Size(57, 30)
        Me.Btn_Option.TabIndex = 14
        Me.Btn_Option.Text = "下载"
        Me.Btn_Option.UseVisualStyleBackColor = False
        '
        'Lab_Desc
        '
        Me.Lab_Desc.AutoEllipsis = True
        Me.Lab_Desc.ForeColor = System.Drawing.Color.Gray
        Me.Lab_Desc.Location = New System.Drawing.Point(136, 41)
        Me.Lab_Desc.Name = "Lab_Desc"
        Me.Lab_Desc.Size = New System.Drawing.Size(416, 38)
        Me.Lab_Desc.TabIndex = 11
        Me.Lab_Desc.Text = "介绍:此软件是用于...."
        '
        'Lab_Name
        '
        Me.Lab_Name.AutoSize = True
        Me.Lab_Name.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Name.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Name.Location = New System.Drawing.Point(136, 15)
        Me.Lab_Name.Name = "Lab_Name"
        Me.Lab_Name.Size = New System.Drawing.Size(79, 20)
        Me.Lab_Name.TabIndex = 15
        Me.Lab_Name.Text = "Lab_Name"
        '
        'Lab_Version
        '
        Me.Lab_Version.AutoSize = True
        Me.Lab_Version.ForeColor = System.Drawing.Color.Gray
        Me.Lab_Version.Location = New System.Drawing.Point(195, 18)
        Me.Lab_Version.Name = "Lab_Version"
        Me.Lab_Version.Size = New System.Drawing.Size(78, 17)
        Me.Lab_Version.TabIndex = 19
        Me.Lab_Version.Text = "Lab_Version"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Silver
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(50, 99)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(625, 2)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'Pic_Label
        '
        Me.Pic_Label.Image = My.Resources.Resources.free
        Me.Pic_Label.Location = New System.Drawing.Point(0, 41)
        Me.Pic_Label.Name = "Pic_Label"
        Me.Pic_Label.Size = New System.Drawing.Size(42, 17)
        Me.Pic_Label.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Label.TabIndex = 17
        Me.Pic_Label.TabStop = False
        Me.Pic_Label.Visible = False
        '
        'Pic_New
        '
        Me.Pic_New.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Pic_New.Image = My.Resources.Resources.newico
        Me.Pic_New.Location = New System.Drawing.Point(301, 3)
        Me.Pic_New.Name = "Pic_New"
        Me.Pic_New.Size = New System.Drawing.Size(30, 30)
        Me.Pic_New.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_New.TabIndex = 16
        Me.Pic_New.TabStop = False
        Me.Pic_New.Visible = False
        '
        'Pic_Icon
        '
        Me.Pic_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Icon.Image = My.Resources.Resources.load
        Me.Pic_Icon.Location = New System.Drawing.Point(50, 15)
        Me.Pic_Icon.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(68, 68)
        Me.Pic_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Icon.TabIndex = 10
        Me.Pic_Icon.TabStop = False
        '
        'Pic_Progress
        '
        Me.Pic_Progress.BackColor = System.Drawing.Color.DimGray
        Me.Pic_Progress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pic_Progress.Location = New System.Drawing.Point(50, 93)
        Me.Pic_Progress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pic_Progress.Name = "Pic_Progress"
        Me.Pic_Progress.Size = New System.Drawing.Size(625, 2)
        Me.Pic_Progress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Progress.TabIndex = 12
        Me.Pic_Progress.TabStop = False
        Me.Pic_Progress.Visible = False
        '
        'Btn_Update
        '
        Me.Btn_Update.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Update.FlatAppearance.BorderSize = 0
        Me.Btn_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Update.ForeColor = System.Drawing.Color.White
        Me.Btn_Update.Location = New System.Drawing.Point(558, 34)
        Me.Btn_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Btn_Update.Name = "Btn_Update"
        Me.Btn_Update.Size = New System.Drawing.Size(57, 30)
        Me.Btn_Update.TabIndex = 20
        Me.Btn_Update.Text = "更新"
        Me.Btn_Update.UseVisualStyleBackColor = False
        Me.Btn_Update.Visible = False
        '
        'Ctl_SoftRectanglel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Btn_Update)
        Me.Controls.Add(Me.Lab_Version)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Pic_Label)
        Me.Controls.Add(Me.Pic_New)
        Me.Controls.Add(Me.Lab_Name)
        Me.Controls.Add(Me.Btn_Option)
        Me.Controls.Add(Me.Lab_Desc)
        Me.Controls.Add(Me.Pic_Icon)
        Me.Controls.Add(Me.Pic_Progress)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Ctl_SoftRectanglel"
        Me.Size = New System.Drawing.Size(690, 100)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_New, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Progress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Progress As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Option As System.Windows.Forms.Button
    Friend WithEvents Lab_Desc As System.Windows.Forms.Label
    Friend WithEvents Lab_Name As System.Windows.Forms.Label
    Friend WithEvents Pic_New As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Label As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Version As System.Windows.Forms.Label
    Friend WithEvents Btn_Update As System.Windows.Forms.Button

End Class
