<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Lab_Main_Message = New System.Windows.Forms.Label()
        Me.Pic_Close = New System.Windows.Forms.PictureBox()
        Me.Pic_MinSize = New System.Windows.Forms.PictureBox()
        Me.Pic_Login = New System.Windows.Forms.PictureBox()
        Me.Pic_Main_goAllType = New System.Windows.Forms.PictureBox()
        Me.Lab_Main_Recommend = New System.Windows.Forms.Label()
        Me.Lab_Main_goOneType = New System.Windows.Forms.Label()
        Me.Lab_PleaseLogin = New System.Windows.Forms.Label()
        Me.Tmr_CalcPosition = New System.Windows.Forms.Timer(Me.components)
        Me.Pnl_OneType = New System.Windows.Forms.Panel()
        Me.Pic_TrackInOne = New System.Windows.Forms.PictureBox()
        Me.Pic_TrackWay = New System.Windows.Forms.PictureBox()
        Me.Lab_Shape2 = New System.Windows.Forms.Label()
        Me.Lab_Lable_管理常用软件 = New System.Windows.Forms.Label()
        Me.Lab_Label = New System.Windows.Forms.Label()
        Me.Pic_外贸软件 = New System.Windows.Forms.PictureBox()
        Me.Pic_营销软件 = New System.Windows.Forms.PictureBox()
        Me.Pic_SEO软件 = New System.Windows.Forms.PictureBox()
        Me.Pic_推荐软件 = New System.Windows.Forms.PictureBox()
        Me.FlP_OneType = New System.Windows.Forms.FlowLayoutPanel()
        Me.Lab_AllType_Lable_ManageSoft = New System.Windows.Forms.Label()
        Me.Lab_Shape = New System.Windows.Forms.Label()
        Me.But_AllType_All = New System.Windows.Forms.Button()
        Me.But_AllType_Allow = New System.Windows.Forms.Button()
        Me.Flp_AllType = New System.Windows.Forms.FlowLayoutPanel()
        Me.Pic_AllType_CoverProgress = New System.Windows.Forms.PictureBox()
        Me.Pic_AllType_Track = New System.Windows.Forms.PictureBox()
        Me.Pnl_AllType = New System.Windows.Forms.Panel()
        Me.Pnl_AllType_Used = New System.Windows.Forms.Panel()
        Me.Pic_sub6 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub5 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub4 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub3 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub2 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub1 = New System.Windows.Forms.PictureBox()
        Me.Pic_sub0 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used6 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used5 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used4 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used3 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used2 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used1 = New System.Windows.Forms.PictureBox()
        Me.Pic_Used0 = New System.Windows.Forms.PictureBox()
        Me.Lab_AllType_Lable_MainSoft = New System.Windows.Forms.Label()
        Me.Pic_AllType_Back = New System.Windows.Forms.PictureBox()
        Me.Lab_UserName = New System.Windows.Forms.Label()
        Me.Flp_Main_Recommend = New System.Windows.Forms.FlowLayoutPanel()
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pnl_Main_Used = New System.Windows.Forms.Panel()
        Me.Lab_Head_Join = New System.Windows.Forms.Label()
        Me.Lab_Head_News = New System.Windows.Forms.Label()
        Me.Lab_Head_Site = New System.Windows.Forms.Label()
        Me.Tmr_UI = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr_Notice = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Main_goOneType = New System.Windows.Forms.Button()
        Me.Lab_Tap = New System.Windows.Forms.Label()
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_MinSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Login, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Main_goAllType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_OneType.SuspendLayout()
        CType(Me.Pic_TrackInOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_TrackWay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_外贸软件, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_营销软件, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SEO软件, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_推荐软件, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_AllType_CoverProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_AllType_Track, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_AllType.SuspendLayout()
        Me.Pnl_AllType_Used.SuspendLayout()
        CType(Me.Pic_sub6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sub0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Used0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_AllType_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Main_Used.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_Main_Message
        '
        Me.Lab_Main_Message.AutoSize = True
        Me.Lab_Main_Message.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Main_Message.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Main_Message.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Main_Message.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_Main_Message.Location = New System.Drawing.Point(74, 110)
        Me.Lab_Main_Message.Name = "Lab_Main_Message"
        Me.Lab_Main_Message.Size = New System.Drawing.Size(116, 17)
        Me.Lab_Main_Message.TabIndex = 0
        Me.Lab_Main_Message.Tag = "http://www.softhub.example/"
        Me.Lab_Main_Message.Text = "norvato"
        '
        'Pic_Close
        '
        Me.Pic_Close.Image = Global.norvato.My.Resources.Resources.gb
        Me.Pic_Close.Location = New System.Drawing.Point(876, 0)
        Me.Pic_Close.Name = "Pic_Close"
        Me.Pic_Close.Size = New System.Drawing.Size(23, 22)
        Me.Pic_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Close.TabIndex = 1
        Me.Pic_Close.TabStop = False
        '
        'Pic_MinSize
        '
        Me.Pic_MinSize.Image = Global.norvato.My.Resources.Resources.zx
        Me.Pic_MinSize.Location = New System.Drawing.Point(853, 0)
        Me.Pic_MinSize.Name = "Pic_MinSize"
        Me.Pic_MinSize.Size = New System.Drawing.Size(21, 22)
        Me.Pic_MinSize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_MinSize.TabIndex = 2
        Me.Pic_MinSize.TabStop = False
        '
        'Pic_Login
        '
        Me.Pic_Login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_Login.Image = Global.norvato.My.Resources.Resources.lg_1
        Me.Pic_Login.Location = New System.Drawing.Point(727, 40)
        Me.Pic_Login.Name = "Pic_Login"
        Me.Pic_Login.Size = New System.Drawing.Size(129, 35)
        Me.Pic_Login.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Login.TabIndex = 6
        Me.Pic_Login.TabStop = False
        '
        'Pic_Main_goAllType
        '
        Me.Pic_Main_goAllType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_Main_goAllType.Enabled = False
        Me.Pic_Main_goAllType.Image = Global.norvato.My.Resources.Resources.jia
        Me.Pic_Main_goAllType.Location = New System.Drawing.Point(770, 23)
        Me.Pic_Main_goAllType.Name = "Pic_Main_goAllType"
        Me.Pic_Main_goAllType.Size = New System.Drawing.Size(68, 68)
        Me.Pic_Main_goAllType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Main_goAllType.TabIndex = 8
        Me.Pic_Main_goAllType.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Main_goAllType, "管理常用软件")
        '
        'Lab_Main_Recommend
        '
        Me.Lab_Main_Recommend.AutoSize = True
        Me.Lab_Main_Recommend.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Main_Recommend.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Main_Recommend.ForeColor = System.Drawing.Color.White
        Me.Lab_Main_Recommend.Location = New System.Drawing.Point(48, 153)
        Me.Lab_Main_Recommend.Name = "Lab_Main_Recommend"
        Me.Lab_Main_Recommend.Size = New System.Drawing.Size(74, 21)
        Me.Lab_Main_Recommend.TabIndex = 9
        Me.Lab_Main_Recommend.Text = "热力推荐"
        '
        'Lab_Main_goOneType
        '
        Me.Lab_Main_goOneType.AutoSize = True
        Me.Lab_Main_goOneType.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Main_goOneType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Main_goOneType.Enabled = False
        Me.Lab_Main_goOneType.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Main_goOneType.ForeColor = System.Drawing.Color.Yellow
        Me.Lab_Main_goOneType.Location = New System.Drawing.Point(128, 157)
        Me.Lab_Main_goOneType.Name = "Lab_Main_goOneType"
        Me.Lab_Main_goOneType.Size = New System.Drawing.Size(50, 17)
        Me.Lab_Main_goOneType.TabIndex = 10
        Me.Lab_Main_goOneType.Text = "更多++"
        '
        'Lab_PleaseLogin
        '
        Me.Lab_PleaseLogin.AutoSize = True
        Me.Lab_PleaseLogin.BackColor = System.Drawing.Color.Transparent
        Me.Lab_PleaseLogin.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_PleaseLogin.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Lab_PleaseLogin.Location = New System.Drawing.Point(309, 47)
        Me.Lab_PleaseLogin.Name = "Lab_PleaseLogin"
        Me.Lab_PleaseLogin.Size = New System.Drawing.Size(182, 21)
        Me.Lab_PleaseLogin.TabIndex = 18
        Me.Lab_PleaseLogin.Text = "请登录后管理常用软件..."
        '
        'Tmr_CalcPosition
        '
        Me.Tmr_CalcPosition.Interval = 50
        '
        'Pnl_OneType
        '
        Me.Pnl_OneType.BackgroundImage = Global.norvato.My.Resources.Resources.boxbg
        Me.Pnl_OneType.Controls.Add(Me.Pic_TrackInOne)
        Me.Pnl_OneType.Controls.Add(Me.Pic_TrackWay)
        Me.Pnl_OneType.Controls.Add(Me.Lab_Shape2)
        Me.Pnl_OneType.Controls.Add(Me.Lab_Lable_管理常用软件)
        Me.Pnl_OneType.Controls.Add(Me.Lab_Label)
        Me.Pnl_OneType.Controls.Add(Me.Pic_外贸软件)
        Me.Pnl_OneType.Controls.Add(Me.Pic_营销软件)
        Me.Pnl_OneType.Controls.Add(Me.Pic_SEO软件)
        Me.Pnl_OneType.Controls.Add(Me.Pic_推荐软件)
        Me.Pnl_OneType.Controls.Add(Me.FlP_OneType)
        Me.Pnl_OneType.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Pnl_OneType.Location = New System.Drawing.Point(0, 102)
        Me.Pnl_OneType.Name = "Pnl_OneType"
        Me.Pnl_OneType.Size = New System.Drawing.Size(900, 448)
        Me.Pnl_OneType.TabIndex = 21
        Me.Pnl_OneType.Visible = False
        '
        'Pic_TrackInOne
        '
        Me.Pic_TrackInOne.Image = Global.norvato.My.Resources.Resources._1
        Me.Pic_TrackInOne.Location = New System.Drawing.Point(868, 51)
        Me.Pic_TrackInOne.Name = "Pic_TrackInOne"
        Me.Pic_TrackInOne.Size = New System.Drawing.Size(10, 70)
        Me.Pic_TrackInOne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_TrackInOne.TabIndex = 17
        Me.Pic_TrackInOne.TabStop = False
        '
        'Pic_TrackWay
        '
        Me.Pic_TrackWay.BackColor = System.Drawing.Color.Transparent
        Me.Pic_TrackWay.Location = New System.Drawing.Point(864, 51)
        Me.Pic_TrackWay.Name = "Pic_TrackWay"
        Me.Pic_TrackWay.Size = New System.Drawing.Size(19, 395)
        Me.Pic_TrackWay.TabIndex = 15
        Me.Pic_TrackWay.TabStop = False
        '
        'Lab_Shape2
        '
        Me.Lab_Shape2.AutoSize = True
        Me.Lab_Shape2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Shape2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Lab_Shape2.Location = New System.Drawing.Point(198, 35)
        Me.Lab_Shape2.Name = "Lab_Shape2"
        Me.Lab_Shape2.Size = New System.Drawing.Size(684, 17)
        Me.Lab_Shape2.TabIndex = 13
        Me.Lab_Shape2.Text = "————————————————————————————————————————————————————"
        '
        'Lab_Lable_管理常用软件
        '
        Me.Lab_Lable_管理常用软件.AutoSize = True
        Me.Lab_Lable_管理常用软件.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Lable_管理常用软件.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Lable_管理常用软件.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Lable_管理常用软件.ForeColor = System.Drawing.Color.Green
        Me.Lab_Lable_管理常用软件.Location = New System.Drawing.Point(725, 14)
        Me.Lab_Lable_管理常用软件.Name = "Lab_Lable_管理常用软件"
        Me.Lab_Lable_管理常用软件.Size = New System.Drawing.Size(106, 21)
        Me.Lab_Lable_管理常用软件.TabIndex = 12
        Me.Lab_Lable_管理常用软件.Text = "管理常用软件"
        '
        'Lab_Label
        '
        Me.Lab_Label.AutoSize = True
        Me.Lab_Label.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Label.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_Label.Location = New System.Drawing.Point(196, 14)
        Me.Lab_Label.Name = "Lab_Label"
        Me.Lab_Label.Size = New System.Drawing.Size(74, 21)
        Me.Lab_Label.TabIndex = 11
        Me.Lab_Label.Text = "推荐软件"
        '
        'Pic_外贸软件
        '
        Me.Pic_外贸软件.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Pic_外贸软件.Image = Global.norvato.My.Resources.Resources.waimao1
        Me.Pic_外贸软件.Location = New System.Drawing.Point(0, 222)
        Me.Pic_外贸软件.Name = "Pic_外贸软件"
        Me.Pic_外贸软件.Size = New System.Drawing.Size(144, 57)
        Me.Pic_外贸软件.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_外贸软件.TabIndex = 9
        Me.Pic_外贸软件.TabStop = False
        '
        'Pic_营销软件
        '
        Me.Pic_营销软件.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Pic_营销软件.Image = Global.norvato.My.Resources.Resources.yx1
        Me.Pic_营销软件.Location = New System.Drawing.Point(0, 165)
        Me.Pic_营销软件.Name = "Pic_营销软件"
        Me.Pic_营销软件.Size = New System.Drawing.Size(144, 57)
        Me.Pic_营销软件.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_营销软件.TabIndex = 6
        Me.Pic_营销软件.TabStop = False
        '
        'Pic_SEO软件
        '
        Me.Pic_SEO软件.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Pic_SEO软件.Image = Global.norvato.My.Resources.Resources.SEO1
        Me.Pic_SEO软件.Location = New System.Drawing.Point(0, 108)
        Me.Pic_SEO软件.Name = "Pic_SEO软件"
        Me.Pic_SEO软件.Size = New System.Drawing.Size(144, 57)
        Me.Pic_SEO软件.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_SEO软件.TabIndex = 3
        Me.Pic_SEO软件.TabStop = False
        '
        'Pic_推荐软件
        '
        Me.Pic_推荐软件.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Pic_推荐软件.Image = Global.norvato.My.Resources.Resources.box
        Me.Pic_推荐软件.Location = New System.Drawing.Point(0, 51)
        Me.Pic_推荐软件.Name = "Pic_推荐软件"
        Me.Pic_推荐软件.Size = New System.Drawing.Size(144, 57)
        Me.Pic_推荐软件.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_推荐软件.TabIndex = 0
        Me.Pic_推荐软件.TabStop = False
        '
        'FlP_OneType
        '
        Me.FlP_OneType.AutoScroll = True
        Me.FlP_OneType.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.FlP_OneType.Location = New System.Drawing.Point(152, 51)
        Me.FlP_OneType.Name = "FlP_OneType"
        Me.FlP_OneType.Size = New System.Drawing.Size(730, 395)
        Me.FlP_OneType.TabIndex = 13
        '
        'Lab_AllType_Lable_ManageSoft
        '
        Me.Lab_AllType_Lable_ManageSoft.AutoSize = True
        Me.Lab_AllType_Lable_ManageSoft.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_AllType_Lable_ManageSoft.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_AllType_Lable_ManageSoft.Location = New System.Drawing.Point(27, 10)
        Me.Lab_AllType_Lable_ManageSoft.Name = "Lab_AllType_Lable_ManageSoft"
        Me.Lab_AllType_Lable_ManageSoft.Size = New System.Drawing.Size(93, 20)
        Me.Lab_AllType_Lable_ManageSoft.TabIndex = 0
        Me.Lab_AllType_Lable_ManageSoft.Text = "管理常用软件"
        '
        'Lab_Shape
        '
        Me.Lab_Shape.AutoSize = True
        Me.Lab_Shape.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Lab_Shape.Location = New System.Drawing.Point(28, 31)
        Me.Lab_Shape.Name = "Lab_Shape"
        Me.Lab_Shape.Size = New System.Drawing.Size(840, 17)
        Me.Lab_Shape.TabIndex = 1
        Me.Lab_Shape.Text = "————————————————————————————————————————————————————————————————"
        '
        'But_AllType_All
        '
        Me.But_AllType_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.But_AllType_All.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_AllType_All.FlatAppearance.BorderSize = 0
        Me.But_AllType_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_AllType_All.ForeColor = System.Drawing.Color.White
        Me.But_AllType_All.Location = New System.Drawing.Point(31, 52)
        Me.But_AllType_All.Name = "But_AllType_All"
        Me.But_AllType_All.Size = New System.Drawing.Size(75, 27)
        Me.But_AllType_All.TabIndex = 2
        Me.But_AllType_All.Text = "全部"
        Me.But_AllType_All.UseVisualStyleBackColor = False
        '
        'But_AllType_Allow
        '
        Me.But_AllType_Allow.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.But_AllType_Allow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.But_AllType_Allow.FlatAppearance.BorderSize = 0
        Me.But_AllType_Allow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But_AllType_Allow.ForeColor = System.Drawing.Color.White
        Me.But_AllType_Allow.Location = New System.Drawing.Point(106, 52)
        Me.But_AllType_Allow.Name = "But_AllType_Allow"
        Me.But_AllType_Allow.Size = New System.Drawing.Size(75, 27)
        Me.But_AllType_Allow.TabIndex = 3
        Me.But_AllType_Allow.Text = "已授权"
        Me.But_AllType_Allow.UseVisualStyleBackColor = False
        '
        'Flp_AllType
        '
        Me.Flp_AllType.AutoScroll = True
        Me.Flp_AllType.Location = New System.Drawing.Point(31, 89)
        Me.Flp_AllType.Name = "Flp_AllType"
        Me.Flp_AllType.Size = New System.Drawing.Size(860, 248)
        Me.Flp_AllType.TabIndex = 4
        '
        'Pic_AllType_CoverProgress
        '
        Me.Pic_AllType_CoverProgress.Location = New System.Drawing.Point(873, 89)
        Me.Pic_AllType_CoverProgress.Name = "Pic_AllType_CoverProgress"
        Me.Pic_AllType_CoverProgress.Size = New System.Drawing.Size(18, 247)
        Me.Pic_AllType_CoverProgress.TabIndex = 5
        Me.Pic_AllType_CoverProgress.TabStop = False
        '
        'Pic_AllType_Track
        '
        Me.Pic_AllType_Track.Image = Global.norvato.My.Resources.Resources._1
        Me.Pic_AllType_Track.Location = New System.Drawing.Point(882, 89)
        Me.Pic_AllType_Track.Name = "Pic_AllType_Track"
        Me.Pic_AllType_Track.Size = New System.Drawing.Size(10, 70)
        Me.Pic_AllType_Track.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_AllType_Track.TabIndex = 6
        Me.Pic_AllType_Track.TabStop = False
        '
        'Pnl_AllType
        '
        Me.Pnl_AllType.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Pnl_AllType.Controls.Add(Me.Pnl_AllType_Used)
        Me.Pnl_AllType.Controls.Add(Me.Pic_AllType_Track)
        Me.Pnl_AllType.Controls.Add(Me.Pic_AllType_CoverProgress)
        Me.Pnl_AllType.Controls.Add(Me.Flp_AllType)
        Me.Pnl_AllType.Controls.Add(Me.But_AllType_Allow)
        Me.Pnl_AllType.Controls.Add(Me.But_AllType_All)
        Me.Pnl_AllType.Controls.Add(Me.Lab_Shape)
        Me.Pnl_AllType.Controls.Add(Me.Lab_AllType_Lable_ManageSoft)
        Me.Pnl_AllType.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Pnl_AllType.Location = New System.Drawing.Point(0, 102)
        Me.Pnl_AllType.Name = "Pnl_AllType"
        Me.Pnl_AllType.Size = New System.Drawing.Size(900, 448)
        Me.Pnl_AllType.TabIndex = 19
        Me.Pnl_AllType.Visible = False
        '
        'Pnl_AllType_Used
        '
        Me.Pnl_AllType_Used.BackgroundImage = Global.norvato.My.Resources.Resources.boot
        Me.Pnl_AllType_Used.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub6)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub5)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub4)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub3)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub2)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub1)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_sub0)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used6)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used5)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used4)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used3)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used2)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used1)
        Me.Pnl_AllType_Used.Controls.Add(Me.Pic_Used0)
        Me.Pnl_AllType_Used.Controls.Add(Me.Lab_AllType_Lable_MainSoft)
        Me.Pnl_AllType_Used.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Pnl_AllType_Used.Location = New System.Drawing.Point(0, 343)
        Me.Pnl_AllType_Used.Name = "Pnl_AllType_Used"
        Me.Pnl_AllType_Used.Size = New System.Drawing.Size(900, 105)
        Me.Pnl_AllType_Used.TabIndex = 21
        '
        'Pic_sub6
        '
        Me.Pic_sub6.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub6.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub6.Location = New System.Drawing.Point(795, 32)
        Me.Pic_sub6.Name = "Pic_sub6"
        Me.Pic_sub6.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub6.TabIndex = 15
        Me.Pic_sub6.TabStop = False
        Me.Pic_sub6.Visible = False
        '
        'Pic_sub5
        '
        Me.Pic_sub5.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub5.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub5.Location = New System.Drawing.Point(690, 32)
        Me.Pic_sub5.Name = "Pic_sub5"
        Me.Pic_sub5.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub5.TabIndex = 14
        Me.Pic_sub5.TabStop = False
        Me.Pic_sub5.Visible = False
        '
        'Pic_sub4
        '
        Me.Pic_sub4.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub4.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub4.Location = New System.Drawing.Point(585, 32)
        Me.Pic_sub4.Name = "Pic_sub4"
        Me.Pic_sub4.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub4.TabIndex = 13
        Me.Pic_sub4.TabStop = False
        Me.Pic_sub4.Visible = False
        '
        'Pic_sub3
        '
        Me.Pic_sub3.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub3.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub3.Location = New System.Drawing.Point(480, 32)
        Me.Pic_sub3.Name = "Pic_sub3"
        Me.Pic_sub3.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub3.TabIndex = 12
        Me.Pic_sub3.TabStop = False
        Me.Pic_sub3.Visible = False
        '
        'Pic_sub2
        '
        Me.Pic_sub2.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub2.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub2.Location = New System.Drawing.Point(375, 32)
        Me.Pic_sub2.Name = "Pic_sub2"
        Me.Pic_sub2.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub2.TabIndex = 11
        Me.Pic_sub2.TabStop = False
        Me.Pic_sub2.Visible = False
        '
        'Pic_sub1
        '
        Me.Pic_sub1.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub1.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub1.Location = New System.Drawing.Point(270, 32)
        Me.Pic_sub1.Name = "Pic_sub1"
        Me.Pic_sub1.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub1.TabIndex = 10
        Me.Pic_sub1.TabStop = False
        Me.Pic_sub1.Visible = False
        '
        'Pic_sub0
        '
        Me.Pic_sub0.BackColor = System.Drawing.Color.Transparent
        Me.Pic_sub0.Image = Global.norvato.My.Resources.Resources.del
        Me.Pic_sub0.Location = New System.Drawing.Point(165, 32)
        Me.Pic_sub0.Name = "Pic_sub0"
        Me.Pic_sub0.Size = New System.Drawing.Size(18, 18)
        Me.Pic_sub0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_sub0.TabIndex = 9
        Me.Pic_sub0.TabStop = False
        Me.Pic_sub0.Visible = False
        '
        'Pic_Used6
        '
        Me.Pic_Used6.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used6.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used6.Location = New System.Drawing.Point(738, 36)
        Me.Pic_Used6.Name = "Pic_Used6"
        Me.Pic_Used6.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used6.TabIndex = 8
        Me.Pic_Used6.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used6, "移除常用")
        '
        'Pic_Used5
        '
        Me.Pic_Used5.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used5.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used5.Location = New System.Drawing.Point(633, 36)
        Me.Pic_Used5.Name = "Pic_Used5"
        Me.Pic_Used5.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used5.TabIndex = 7
        Me.Pic_Used5.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used5, "移除常用")
        '
        'Pic_Used4
        '
        Me.Pic_Used4.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used4.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used4.Location = New System.Drawing.Point(528, 36)
        Me.Pic_Used4.Name = "Pic_Used4"
        Me.Pic_Used4.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used4.TabIndex = 6
        Me.Pic_Used4.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used4, "移除常用")
        '
        'Pic_Used3
        '
        Me.Pic_Used3.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used3.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used3.Location = New System.Drawing.Point(423, 36)
        Me.Pic_Used3.Name = "Pic_Used3"
        Me.Pic_Used3.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used3.TabIndex = 5
        Me.Pic_Used3.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used3, "移除常用")
        '
        'Pic_Used2
        '
        Me.Pic_Used2.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used2.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used2.Location = New System.Drawing.Point(318, 36)
        Me.Pic_Used2.Name = "Pic_Used2"
        Me.Pic_Used2.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used2.TabIndex = 4
        Me.Pic_Used2.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used2, "移除常用")
        '
        'Pic_Used1
        '
        Me.Pic_Used1.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used1.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used1.Location = New System.Drawing.Point(213, 36)
        Me.Pic_Used1.Name = "Pic_Used1"
        Me.Pic_Used1.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used1.TabIndex = 3
        Me.Pic_Used1.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used1, "移除常用")
        '
        'Pic_Used0
        '
        Me.Pic_Used0.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.Pic_Used0.Image = Global.norvato.My.Resources.Resources.zhanwei
        Me.Pic_Used0.Location = New System.Drawing.Point(108, 36)
        Me.Pic_Used0.Name = "Pic_Used0"
        Me.Pic_Used0.Size = New System.Drawing.Size(58, 55)
        Me.Pic_Used0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Used0.TabIndex = 2
        Me.Pic_Used0.TabStop = False
        Me.ttp.SetToolTip(Me.Pic_Used0, "移除常用")
        '
        'Lab_AllType_Lable_MainSoft
        '
        Me.Lab_AllType_Lable_MainSoft.AutoSize = True
        Me.Lab_AllType_Lable_MainSoft.BackColor = System.Drawing.Color.Transparent
        Me.Lab_AllType_Lable_MainSoft.ForeColor = System.Drawing.Color.Gray
        Me.Lab_AllType_Lable_MainSoft.Location = New System.Drawing.Point(395, 5)
        Me.Lab_AllType_Lable_MainSoft.Name = "Lab_AllType_Lable_MainSoft"
        Me.Lab_AllType_Lable_MainSoft.Size = New System.Drawing.Size(116, 17)
        Me.Lab_AllType_Lable_MainSoft.TabIndex = 0
        Me.Lab_AllType_Lable_MainSoft.Text = "主面板上的常用软件"
        '
        'Pic_AllType_Back
        '
        Me.Pic_AllType_Back.BackColor = System.Drawing.Color.Transparent
        Me.Pic_AllType_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_AllType_Back.Image = Global.norvato.My.Resources.Resources.fanhui
        Me.Pic_AllType_Back.Location = New System.Drawing.Point(0, 0)
        Me.Pic_AllType_Back.Name = "Pic_AllType_Back"
        Me.Pic_AllType_Back.Size = New System.Drawing.Size(73, 34)
        Me.Pic_AllType_Back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_AllType_Back.TabIndex = 1
        Me.Pic_AllType_Back.TabStop = False
        Me.Pic_AllType_Back.Visible = False
        '
        'Lab_UserName
        '
        Me.Lab_UserName.AutoEllipsis = True
        Me.Lab_UserName.BackColor = System.Drawing.Color.Transparent
        Me.Lab_UserName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_UserName.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_UserName.ForeColor = System.Drawing.Color.Yellow
        Me.Lab_UserName.Location = New System.Drawing.Point(677, 48)
        Me.Lab_UserName.Name = "Lab_UserName"
        Me.Lab_UserName.Size = New System.Drawing.Size(144, 20)
        Me.Lab_UserName.TabIndex = 22
        Me.Lab_UserName.Text = "当前用户："
        Me.Lab_UserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_UserName.Visible = False
        '
        'Flp_Main_Recommend
        '
        Me.Flp_Main_Recommend.BackColor = System.Drawing.Color.Transparent
        Me.Flp_Main_Recommend.Location = New System.Drawing.Point(34, 177)
        Me.Flp_Main_Recommend.Name = "Flp_Main_Recommend"
        Me.Flp_Main_Recommend.Size = New System.Drawing.Size(847, 251)
        Me.Flp_Main_Recommend.TabIndex = 0
        Me.Flp_Main_Recommend.Visible = False
        '
        'Pnl_Main_Used
        '
        Me.Pnl_Main_Used.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Main_Used.Controls.Add(Me.Lab_PleaseLogin)
        Me.Pnl_Main_Used.Controls.Add(Me.Pic_Main_goAllType)
        Me.Pnl_Main_Used.Location = New System.Drawing.Point(0, 434)
        Me.Pnl_Main_Used.Name = "Pnl_Main_Used"
        Me.Pnl_Main_Used.Size = New System.Drawing.Size(899, 114)
        Me.Pnl_Main_Used.TabIndex = 24
        '
        'Lab_Head_Join
        '
        Me.Lab_Head_Join.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Head_Join.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Head_Join.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Head_Join.ForeColor = System.Drawing.Color.White
        Me.Lab_Head_Join.Location = New System.Drawing.Point(518, 47)
        Me.Lab_Head_Join.Name = "Lab_Head_Join"
        Me.Lab_Head_Join.Size = New System.Drawing.Size(90, 19)
        Me.Lab_Head_Join.TabIndex = 28
        Me.Lab_Head_Join.Text = "　合作加盟"
        Me.Lab_Head_Join.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_Head_News
        '
        Me.Lab_Head_News.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Head_News.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Head_News.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Head_News.ForeColor = System.Drawing.Color.White
        Me.Lab_Head_News.Location = New System.Drawing.Point(398, 48)
        Me.Lab_Head_News.Name = "Lab_Head_News"
        Me.Lab_Head_News.Size = New System.Drawing.Size(91, 19)
        Me.Lab_Head_News.TabIndex = 27
        Me.Lab_Head_News.Text = "　帮助中心"
        Me.Lab_Head_News.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_Head_Site
        '
        Me.Lab_Head_Site.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Head_Site.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Head_Site.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Head_Site.ForeColor = System.Drawing.Color.White
        Me.Lab_Head_Site.Location = New System.Drawing.Point(280, 48)
        Me.Lab_Head_Site.Name = "Lab_Head_Site"
        Me.Lab_Head_Site.Size = New System.Drawing.Size(87, 19)
        Me.Lab_Head_Site.TabIndex = 26
        Me.Lab_Head_Site.Text = "　官方网站"
        Me.Lab_Head_Site.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tmr_UI
        '
        Me.Tmr_UI.Interval = 1
        '
        'Tmr_Notice
        '
        Me.Tmr_Notice.Enabled = True
        Me.Tmr_Notice.Interval = 3000
        '
        'Btn_Main_goOneType
        '
        Me.Btn_Main_goOneType.BackgroundImage = Global.norvato.My.Resources.Resources.more
        Me.Btn_Main_goOneType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Main_goOneType.Enabled = False
        Me.Btn_Main_goOneType.FlatAppearance.BorderSize = 0
        Me.Btn_Main_goOneType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Main_goOneType.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_Main_goOneType.ForeColor = System.Drawing.Color.Teal
        Me.Btn_Main_goOneType.Location = New System.Drawing.Point(767, 102)
        Me.Btn_Main_goOneType.Name = "Btn_Main_goOneType"
        Me.Btn_Main_goOneType.Size = New System.Drawing.Size(133, 32)
        Me.Btn_Main_goOneType.TabIndex = 29
        Me.Btn_Main_goOneType.TabStop = False
        Me.Btn_Main_goOneType.Text = "    所有软件列表"
        Me.Btn_Main_goOneType.UseVisualStyleBackColor = True
        '
        'Lab_Tap
        '
        Me.Lab_Tap.AutoSize = True
        Me.Lab_Tap.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Tap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Tap.Font = New System.Drawing.Font("微软雅黑", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab_Tap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lab_Tap.Location = New System.Drawing.Point(358, 278)
        Me.Lab_Tap.Name = "Lab_Tap"
        Me.Lab_Tap.Size = New System.Drawing.Size(153, 28)
        Me.Lab_Tap.TabIndex = 1
        Me.Lab_Tap.Tag = "http://www.softhub.example/"
        Me.Lab_Tap.Text = "正在载入数据..."
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 550)
        Me.Controls.Add(Me.Lab_Tap)
        Me.Controls.Add(Me.Pnl_AllType)
        Me.Controls.Add(Me.Pnl_OneType)
        Me.Controls.Add(Me.Lab_Head_Join)
        Me.Controls.Add(Me.Lab_Head_News)
        Me.Controls.Add(Me.Lab_Head_Site)
        Me.Controls.Add(Me.Lab_UserName)
        Me.Controls.Add(Me.Lab_Main_goOneType)
        Me.Controls.Add(Me.Lab_Main_Recommend)
        Me.Controls.Add(Me.Pic_Login)
        Me.Controls.Add(Me.Pic_MinSize)
        Me.Controls.Add(Me.Pic_Close)
        Me.Controls.Add(Me.Lab_Main_Message)
        Me.Controls.Add(Me.Flp_Main_Recommend)
        Me.Controls.Add(Me.Pnl_Main_Used)
        Me.Controls.Add(Me.Pic_AllType_Back)
        Me.Controls.Add(Me.Btn_Main_goOneType)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "norvato"
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_MinSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Login, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Main_goAllType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_OneType.ResumeLayout(False)
        Me.Pnl_OneType.PerformLayout()
        CType(Me.Pic_TrackInOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_TrackWay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_外贸软件, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_营销软件, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SEO软件, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_推荐软件, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_AllType_CoverProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_AllType_Track, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_AllType.ResumeLayout(False)
        Me.Pnl_AllType.PerformLayout()
        Me.Pnl_AllType_Used.ResumeLayout(False)
        Me.Pnl_AllType_Used.PerformLayout()
        CType(Me.Pic_sub6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sub0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Used0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_AllType_Back, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Main_Used.ResumeLayout(False)
        Me.Pnl_Main_Used.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_Main_Message As System.Windows.Forms.Label
    Friend WithEvents Pic_Close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_MinSize As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Login As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Main_goAllType As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Main_Recommend As System.Windows.Forms.Label
    Friend WithEvents Lab_Main_goOneType As System.Windows.Forms.Label
    Friend WithEvents Lab_PleaseLogin As System.Windows.Forms.Label
    Friend WithEvents Tmr_CalcPosition As System.Windows.Forms.Timer
    Friend WithEvents Pnl_OneType As System.Windows.Forms.Panel
    Friend WithEvents Pic_推荐软件 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_外贸软件 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_营销软件 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_SEO软件 As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Shape2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lable_管理常用软件 As System.Windows.Forms.Label
    Friend WithEvents Lab_Label As System.Windows.Forms.Label
    Friend WithEvents Pnl_AllType As System.Windows.Forms.Panel
    Friend WithEvents Pic_AllType_Track As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_AllType_CoverProgress As System.Windows.Forms.PictureBox
    Friend WithEvents Flp_AllType As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents But_AllType_Allow As System.Windows.Forms.Button
    Friend WithEvents But_AllType_All As System.Windows.Forms.Button
    Friend WithEvents Lab_Shape As System.Windows.Forms.Label
    Friend WithEvents Lab_AllType_Lable_ManageSoft As System.Windows.Forms.Label
    Friend WithEvents Pnl_AllType_Used As System.Windows.Forms.Panel
    Friend WithEvents Pic_Used6 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Used0 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_AllType_Back As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_AllType_Lable_MainSoft As System.Windows.Forms.Label
    Friend WithEvents Lab_UserName As System.Windows.Forms.Label
    Friend WithEvents Pic_TrackInOne As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_TrackWay As System.Windows.Forms.PictureBox
    Friend WithEvents FlP_OneType As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Flp_Main_Recommend As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Ctl_SoftRecommend2 As Ctl_SoftRecommend
    Friend WithEvents Ctl_SoftRecommend1 As Ctl_SoftRecommend
    Friend WithEvents Ctl_SoftRecommend3 As Ctl_SoftRecommend
    Friend WithEvents Ctl_SoftRecommend4 As Ctl_SoftRecommend
    Friend WithEvents Ctl_SoftRecommend5 As Ctl_SoftRecommend
    Friend WithEvents Ctl_SoftRecommend6 As Ctl_SoftRecommend
    Friend WithEvents ttp As System.Windows.Forms.ToolTip
    Friend WithEvents Pnl_Main_Used As System.Windows.Forms.Panel
    Friend WithEvents Lab_Head_Join As System.Windows.Forms.Label
    Friend WithEvents Lab_Head_News As System.Windows.Forms.Label
    Friend WithEvents Lab_Head_Site As System.Windows.Forms.Label
    Friend WithEvents Tmr_UI As System.Windows.Forms.Timer
    Friend WithEvents Tmr_Notice As System.Windows.Forms.Timer
    Friend WithEvents Pic_sub0 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub6 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_sub1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Main_goOneType As System.Windows.Forms.Button
    Friend WithEvents Lab_Tap As System.Windows.Forms.Label

End Class
