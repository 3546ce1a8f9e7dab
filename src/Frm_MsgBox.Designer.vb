<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MsgBox
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MsgBox))
        Me.Lab_Caption = New System.Windows.Forms.Label()
        Me.Pic_Close = New System.Windows.Forms.PictureBox()
        Me.Lab_Message = New System.Windows.Forms.Label()
        Me.But_All = New System.Windows.Forms.Button()
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_Caption
        '
        Me.Lab_Caption.AutoSize = True
        Me.Lab_Caption.Font = New System.Drawing.Font("微软雅黑", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Caption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_Caption.Location = New System.Drawing.Point(141, 30)
        Me.Lab_Caption.Name = "Lab_Caption"
        Me.Lab_Caption.Size = New System.Drawing.Size(54, 28)
        Me.Lab_Caption.TabIndex = 3
        Me.Lab_Caption.Text = "提示"
        '
        'Pic_Close
        '
        Me.Pic_Close.Image = My.Resources.Resources.guanb
        Me.Pic_Close.Location = New System.Drawing.Point(316, 5)
        Me.Pic_Close.Name = "Pic_Close"
        Me.Pic_Close.Size = New System.Drawing.Size(20, 20)
        Me.Pic_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Close.TabIndex = 2
        Me.Pic_Close.TabStop = False
        '
        'Lab_Message
        '
        Me.Lab_Message.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Message.ForeColor = System.Drawing.Color.Gray
        Me.Lab_Message.Location = New System.Drawing.Point(0, 58)
        Me.Lab_Message.Name = "Lab_Message"
        Me.Lab_Message.Size = New System.Drawing.Size(328, 54)
        Me.Lab_Message.TabIndex = 4
        Me.Lab_Message.Text = "您需要购买该软件授权才可运行!"
        Me.Lab_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'But_All
        '
        Me.But_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.But_All.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_All.FlatAppearance.BorderSize = 0
        Me.But_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_All.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.But_All.ForeColor = System.Drawing.Color.White
        Me.But_All.Location = New System.Drawing.Point(92, 115)
        Me.But_All.Name = "But_All"
        Me.But_All.Size = New System.Drawing.Size(152, 35)
        Me.But_All.TabIndex = 5
        Me.But_All.Text = "立即购买"
        Me.But_All.UseVisualStyleBackColor = False
        '
        'Frm_MsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(340, 181)
        Me.Controls.Add(Me.But_All)
        Me.Controls.Add(Me.Lab_Message)
        Me.Controls.Add(Me.Lab_Caption)
        Me.Controls.Add(Me.Pic_Close)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_MsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "提示"
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_Close As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Caption As System.Windows.Forms.Label
    Friend WithEvents Lab_Message As System.Windows.Forms.Label
    Friend WithEvents But_All As System.Windows.Forms.Button

End Class
