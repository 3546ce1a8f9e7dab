<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_login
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_login))
        Me.Lab_Caption = New System.Windows.Forms.Label()
        Me.Tmr_WeChatRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.Pic_Close = New System.Windows.Forms.PictureBox()
        Me.Pic_MinSize = New System.Windows.Forms.PictureBox()
        Me.Pnl_WeChat = New System.Windows.Forms.Panel()
        Me.Lnk_State = New System.Windows.Forms.LinkLabel()
        Me.Pic_Verification = New System.Windows.Forms.PictureBox()
        Me.Pic_ChangeWc = New System.Windows.Forms.PictureBox()
        Me.Lab_Link_RegisteWc = New System.Windows.Forms.Label()
        Me.Lab_Lable_noAccountWc = New System.Windows.Forms.Label()
        Me.Pnl_Account = New System.Windows.Forms.Panel()
        Me.Lab_Message = New System.Windows.Forms.Label()
        Me.Pic_ChangeAc = New System.Windows.Forms.PictureBox()
        Me.Lab_Link_RegisteAc = New System.Windows.Forms.Label()
        Me.Lab_Lable_noAccountAc = New System.Windows.Forms.Label()
        Me.Pic_Login = New System.Windows.Forms.PictureBox()
        Me.Lab_ForgetPassword = New System.Windows.Forms.Label()
        Me.Chk_RememberPassword = New System.Windows.Forms.CheckBox()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Txt_Username = New System.Windows.Forms.TextBox()
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_MinSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_WeChat.SuspendLayout()
        CType(Me.Pic_Verification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_ChangeWc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Account.SuspendLayout()
        CType(Me.Pic_ChangeAc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Login, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_Caption
        '
        Me.Lab_Caption.AutoSize = True
        Me.Lab_Caption.ForeColor = System.Drawing.Color.Silver
        Me.Lab_Caption.Location = New System.Drawing.Point(5, 5)
        Me.Lab_Caption.Name = "Lab_Caption"
        Me.Lab_Caption.Size = New System.Drawing.Size(157, 17)
        Me.Lab_Caption.TabIndex = 8
        Me.Lab_Caption.Text = "请在Load事件里修改软件名"
        '
        'Tmr_WeChatRefresh
        '
        Me.Tmr_WeChatRefresh.Enabled = True
        Me.Tmr_WeChatRefresh.Interval = 500
        '
        'Pic_Close
        '
        Me.Pic_Close.Image = My.Resources.Resources.guanb
        Me.Pic_Close.Location = New System.Drawing.Point(316, 3)
        Me.Pic_Close.Name = "Pic_Close"
        Me.Pic_Close.Size = New System.Drawing.Size(20, 20)
        Me.Pic_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Close.TabIndex = 7
        Me.Pic_Close.TabStop = False
        '
        'Pic_MinSize
        '
        Me.Pic_MinSize.Image = My.Resources.Resources.zuix
        Me.Pic_MinSize.Location = New System.Drawing.Point(294, 3)
        Me.Pic_MinSize.Name = "Pic_MinSize"
        Me.Pic_MinSize.Size = New System.Drawing.Size(20, 20)
        Me.Pic_MinSize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_MinSize.TabIndex = 6
        Me.Pic_MinSize.TabStop = False
        '
        'Pnl_WeChat
        '
        Me.Pnl_WeChat.BackgroundImage = CType(resources.GetObject("Pnl_WeChat.BackgroundImage"), System.Drawing.Image)
        Me.Pnl_WeChat.Controls.Add(Me.Lnk_State)
        Me.Pnl_WeChat.Controls.Add(Me.Pic_Verification)
        Me.Pnl_WeChat.Controls.Add(Me.Pic_ChangeWc)
        Me.Pnl_WeChat.Controls.Add(Me.Lab_Link_RegisteWc)
        Me.Pnl_WeChat.Controls.Add(Me.Lab_Lable_noAccountWc)
        Me.Pnl_WeChat.Location = New System.Drawing.Point(0, 45)
        Me.Pnl_WeChat.Name = "Pnl_WeChat"
        Me.Pnl_WeChat.Size = New System.Drawing.Size(340, 345)
        Me.Pnl_WeChat.TabIndex = 5
        '
        'Lnk_State
        '
        Me.Lnk_State.AutoSize = True
        Me.Lnk_State.BackColor = System.Drawing.Color.Transparent
        Me.Lnk_State.Location = New System.Drawing.Point(45, 65)
        Me.Lnk_State.Name = "Lnk_State"
        Me.Lnk_State.Size = New System.Drawing.Size(101, 17)
        Me.Lnk_State.TabIndex = 4
        Me.Lnk_State.TabStop = True
        Me.Lnk_State.Text = "正在获取验证码..."
        Me.Lnk_State.Visible = False
        '
        'Pic_Verification
        '
        Me.Pic_Verification.Image = My.Resources.Resources.load2
        Me.Pic_Verification.Location = New System.Drawing.Point(99, 85)
        Me.Pic_Verification.Name = "Pic_Verification"
        Me.Pic_Verification.Size = New System.Drawing.Size(144, 144)
        Me.Pic_Verification.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Verification.TabIndex = 3
        Me.Pic_Verification.TabStop = False
        '
        'Pic_ChangeWc
        '
        Me.Pic_ChangeWc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_ChangeWc.Image = My.Resources.Resources.ddl
        Me.Pic_ChangeWc.Location = New System.Drawing.Point(255, 3)
        Me.Pic_ChangeWc.Name = "Pic_ChangeWc"
        Me.Pic_ChangeWc.Size = New System.Drawing.Size(49, 43)
        Me.Pic_ChangeWc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_ChangeWc.TabIndex = 2
        Me.Pic_ChangeWc.TabStop = False
        '
        'Lab_Link_RegisteWc
        '
        Me.Lab_Link_RegisteWc.AutoSize = True
        Me.Lab_Link_RegisteWc.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Link_RegisteWc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Link_RegisteWc.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.Lab_Link_RegisteWc.Location = New System.Drawing.Point(248, 319)
        Me.Lab_Link_RegisteWc.Name = "Lab_Link_RegisteWc"
        Me.Lab_Link_RegisteWc.Size = New System.Drawing.Size(56, 17)
        Me.Lab_Link_RegisteWc.TabIndex = 1
        Me.Lab_Link_RegisteWc.Text = "马上注册"
        '
        'Lab_Lable_noAccountWc
        '
        Me.Lab_Lable_noAccountWc.AutoSize = True
        Me.Lab_Lable_noAccountWc.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Lable_noAccountWc.ForeColor = System.Drawing.Color.Gray
        Me.Lab_Lable_noAccountWc.Location = New System.Drawing.Point(182, 319)
        Me.Lab_Lable_noAccountWc.Name = "Lab_Lable_noAccountWc"
        Me.Lab_Lable_noAccountWc.Size = New System.Drawing.Size(68, 17)
        Me.Lab_Lable_noAccountWc.TabIndex = 0
        Me.Lab_Lable_noAccountWc.Text = "没有账号？"
        '
        'Pnl_Account
        '
        Me.Pnl_Account.BackgroundImage = My.Resources.Resources.dll
        Me.Pnl_Account.Controls.Add(Me.Lab_Message)
        Me.Pnl_Account.Controls.Add(Me.Pic_ChangeAc)
        Me.Pnl_Account.Controls.Add(Me.Lab_Link_RegisteAc)
        Me.Pnl_Account.Controls.Add(Me.Lab_Lable_noAccountAc)
        Me.Pnl_Account.Controls.Add(Me.Pic_Login)
        Me.Pnl_Account.Controls.Add(Me.Lab_ForgetPassword)
        Me.Pnl_Account.Controls.Add(Me.Chk_RememberPassword)
        Me.Pnl_Account.Controls.Add(Me.Txt_Password)
        Me.Pnl_Account.Controls.Add(Me.Txt_Username)
        Me.Pnl_Account.Location = New System.Drawing.Point(0, 45)
        Me.Pnl_Account.Name = "Pnl_Account"
        Me.Pnl_Account.Size = New System.Drawing.Size(340, 345)
        Me.Pnl_Account.TabIndex = 9
        '
        'Lab_Message
        '
        Me.Lab_Message.AutoSize = True
        Me.Lab_Message.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Message.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Message.ForeColor = System.Drawing.Color.Red
        Me.Lab_Message.Location = New System.Drawing.Point(45, 65)
        Me.Lab_Message.Name = "Lab_Message"
        Me.Lab_Message.Size = New System.Drawing.Size(113, 17)
        Me.Lab_Message.TabIndex = 8
        Me.Lab_Message.Text = "*用户名或密码错误!"
        Me.Lab_Message.Visible = False
        '
        'Pic_ChangeAc
        '
        Me.Pic_ChangeAc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_ChangeAc.Image = My.Resources.Resources.saoma
        Me.Pic_ChangeAc.Location = New System.Drawing.Point(244, 4)
        Me.Pic_ChangeAc.Name = "Pic_ChangeAc"
        Me.Pic_ChangeAc.Size = New System.Drawing.Size(48, 49)
        Me.Pic_ChangeAc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_ChangeAc.TabIndex = 7
        Me.Pic_ChangeAc.TabStop = False
        '
        'Lab_Link_RegisteAc
        '
        Me.Lab_Link_RegisteAc.AutoSize = True
        Me.Lab_Link_RegisteAc.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Link_RegisteAc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Link_RegisteAc.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.Lab_Link_RegisteAc.Location = New System.Drawing.Point(248, 319)
        Me.Lab_Link_RegisteAc.Name = "Lab_Link_RegisteAc"
        Me.Lab_Link_RegisteAc.Size = New System.Drawing.Size(56, 17)
        Me.Lab_Link_RegisteAc.TabIndex = 6
        Me.Lab_Link_RegisteAc.Text = "马上注册"
        '
        'Lab_Lable_noAccountAc
        '
        Me.Lab_Lable_noAccountAc.AutoSize = True
        Me.Lab_Lable_noAccountAc.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Lable_noAccountAc.ForeColor = System.Drawing.Color.Gray
        Me.Lab_Lable_noAccountAc.Location = New System.Drawing.Point(182, 319)
        Me.Lab_Lable_noAccountAc.Name = "Lab_Lable_noAccountAc"
        Me.Lab_Lable_noAccountAc.Size = New System.Drawing.Size(68, 17)
        Me.Lab_Lable_noAccountAc.TabIndex = 5
        Me.Lab_Lable_noAccountAc.Text = "没有账号？"
        '
        'Pic_Login
        '
        Me.Pic_Login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_Login.Image = My.Resources.Resources.login
        Me.Pic_Login.Location = New System.Drawing.Point(48, 246)
        Me.Pic_Login.Name = "Pic_Login"
        Me.Pic_Login.Size = New System.Drawing.Size(244, 38)
        Me.Pic_Login.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Login.TabIndex = 4
        Me.Pic_Login.TabStop = False
        '
        'Lab_ForgetPassword
        '
        Me.Lab_ForgetPassword.AutoSize = True
        Me.Lab_ForgetPassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_ForgetPassword.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_ForgetPassword.Location = New System.Drawing.Point(131, 207)
        Me.Lab_ForgetPassword.Name = "Lab_ForgetPassword"
        Me.Lab_ForgetPassword.Size = New System.Drawing.Size(68, 17)
        Me.Lab_ForgetPassword.TabIndex = 3
        Me.Lab_ForgetPassword.Text = "忘记密码？"
        '
        'Chk_RememberPassword
        '
        Me.Chk_RememberPassword.AutoSize = True
        Me.Chk_RememberPassword.ForeColor = System.Drawing.Color.Gray
        Me.Chk_RememberPassword.Location = New System.Drawing.Point(50, 206)
        Me.Chk_RememberPassword.Name = "Chk_RememberPassword"
        Me.Chk_RememberPassword.Size = New System.Drawing.Size(75, 21)
        Me.Chk_RememberPassword.TabIndex = 2
        Me.Chk_RememberPassword.Text = "记住密码"
        Me.Chk_RememberPassword.UseVisualStyleBackColor = True
        '
        'Txt_Password
        '
        Me.Txt_Password.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Txt_Password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Password.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt_Password.ForeColor = System.Drawing.Color.Silver
        Me.Txt_Password.Location = New System.Drawing.Point(58, 159)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(222, 22)
        Me.Txt_Password.TabIndex = 1
        Me.Txt_Password.Text = "请输入密码"
        '
        'Txt_Username
        '
        Me.Txt_Username.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Txt_Username.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Username.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt_Username.ForeColor = System.Drawing.Color.Silver
        Me.Txt_Username.Location = New System.Drawing.Point(58, 94)
        Me.Txt_Username.Name = "Txt_Username"
        Me.Txt_Username.Size = New System.Drawing.Size(222, 22)
        Me.Txt_Username.TabIndex = 0
        Me.Txt_Username.Tag = ""
        Me.Txt_Username.Text = "请输入用户名"
        '
        'Frm_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(340, 390)
        Me.Controls.Add(Me.Lab_Caption)
        Me.Controls.Add(Me.Pic_Close)
        Me.Controls.Add(Me.Pic_MinSize)
        Me.Controls.Add(Me.Pnl_WeChat)
        Me.Controls.Add(Me.Pnl_Account)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_login"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_MinSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_WeChat.ResumeLayout(False)
        Me.Pnl_WeChat.PerformLayout()
        CType(Me.Pic_Verification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_ChangeWc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Account.ResumeLayout(False)
        Me.Pnl_Account.PerformLayout()
        CType(Me.Pic_ChangeAc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Login, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_Caption As System.Windows.Forms.Label
    Friend WithEvents Pic_Close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_MinSize As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl_Account As System.Windows.Forms.Panel
    Friend WithEvents Lab_Message As System.Windows.Forms.Label
    Friend WithEvents Pic_ChangeAc As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Login As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_ForgetPassword As System.Windows.Forms.Label
    Friend WithEvents Chk_RememberPassword As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Username As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_WeChat As System.Windows.Forms.Panel
    Friend WithEvents Pic_Verification As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_ChangeWc As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Link_RegisteWc As System.Windows.Forms.Label
    Friend WithEvents Lab_Lable_noAccountWc As System.Windows.Forms.Label
    Friend WithEvents Tmr_WeChatRefresh As System.Windows.Forms.Timer
    Friend WithEvents Lnk_State As System.Windows.Forms.LinkLabel
    Friend WithEvents Lab_Link_RegisteAc As System.Windows.Forms.Label
    Friend WithEvents Lab_Lable_noAccountAc As System.Windows.Forms.Label
End Class
