Imports System.Net
Imports norvato

Public Class SignInTests
    Private Sub SignIn(l As Frm_login, user As String, password As String)
        Run(Sub()
                l.Txt_Username.Text = user
                l.Txt_Password.Text = password
            End Sub)
        Raise(l.Pic_Login, "Click")
    End Sub

    <Fact>
    Public Sub AccountSignIn_AnswersMarksBoughtToolsAndRemembers()
        Dim l = ShowLogin(fresh:=True)
        SignIn(l, "", "secret1")
        ' An empty user name is refused before any request is sent.
        Assert.Equal("请填写完整再提交", Run(Function() l.Lab_Message.Text))
        For Each answer In {({"alice", "wrong", "用户名或密码错误!"}), ({"bob", "secret2", "您的账户已被锁定，请联系客服!"}),
                            ({"carol", "secret3", "您的授权数不足，请先联系客服开通授权!"})}
            SignIn(l, answer(0), answer(1))
            Assert.Equal(answer(2), Run(Function() l.Lab_Message.Text))
        Next

        ' Buying tool 3 makes alice's success answer 7|<3> instead of 7|, as checked below.
        Platform.Buy("alice", "3")
        Raise(Frm_Main.Btn_Main_goOneType, "Click")
        ' Opens the recommended page so that rows 2 and 3 are shown when the sign-in updates them.
        Raise(Frm_Main.Pic_推荐软件, "Click")
        Run(Sub()
                l.Txt_Username.Text = "alice"
                l.Txt_Password.Text = "secret1"
                l.Chk_RememberPassword.Checked = True
            End Sub)
        Raise(l, "KeyDown", New KeyEventArgs(Keys.Enter))
        Assert.False(Run(Function() l.Visible))
        Assert.True(Run(Function() Frm_Main.Enabled))
        Assert.Equal("当前用户：alice", Run(Function() Frm_Main.Lab_UserName.Text))
        Assert.Equal("7|<3>", Run(Function() Frm_Main.AllAllows))
        ' The bought tool carries the authorised mark; a paid tool not bought carries none.
        Assert.True(Run(Function() Row(3).Pic_Label.Visible))
        Assert.False(Run(Function() Row(2).Pic_Label.Visible))
        Raise(Frm_Main.Pic_AllType_Back, "Click")

        ' Saving and then reading into a new AllSoft proves the remembered name and password reach
        ' the config files.
        Run(Sub() Frm_Main.Af.Save())
        Dim saved As New AllSoft
        saved.Read()
        Assert.Equal({"alice", "secret1"}, {saved.UserName, saved.Password})
        l = ShowLogin(fresh:=True)
        Assert.Equal({"alice", "secret1", "True"}, Run(Function() {l.Txt_Username.Text, l.Txt_Password.Text, CStr(l.Chk_RememberPassword.Checked)}))
        Run(Sub() l.Close())
    End Sub

    Private Sub Scan(scene As String, user As String)
        Using w As New WebClient
            Assert.Equal("ok", w.DownloadString("http://www.softplatform.example/scan?scene=" & scene & "&user=" & user))
        End Using
    End Sub

    <Fact>
    Public Sub WeChatSignIn_ShowsTheCodeAndFollowsTheScan()
        ' Clearing the label lets the check at the end prove that this scan signed in, and not an
        ' earlier test.
        Run(Sub() Frm_Main.Lab_UserName.Text = "")
        Dim l = ShowLogin(fresh:=True)
        WaitFor(Function() l.Lnk_State.Text = "当前为微信扫码登录/注册", "the QR code")
        Assert.Equal(128, Run(Function() l.Pic_Verification.Image.Width))
        ' StrRandom holds the scene id that the QR code was made for, and /scan marks that scene.
        Dim scene = Run(Function() l.StrRandom)
        For Each answer In {({"bob", "当前用户已被锁定，请联系客服!"}), ({"carol", "授权数不足或未获得登录授权!"}), ({"dave", "请在网页上完善您的注册信息!"})}
            Scan(scene, answer(0))
            WaitFor(Function() l.Lnk_State.Text = answer(1), answer(1))
        Next
        Assert.Equal("http://www.softplatform.example/register2.php?wechat=" & scene, Run(Function() CStr(l.Lnk_State.Tag)))

        ' An old scene times out and a new code is fetched.
        Platform.SceneSeconds = 0
        WaitFor(Function() l.StrRandom <> scene, "a new code")
        Platform.SceneSeconds = 120
        Threading.Thread.Sleep(4000)
        WaitFor(Function() l.Lnk_State.Text = "当前为微信扫码登录/注册", "the new QR code")
        scene = Run(Function() l.StrRandom)
        Scan(scene, "alice")
        WaitFor(Function() Not l.Visible, "signed in")
        Assert.True(Run(Function() Frm_Main.Enabled))
        Assert.Equal("当前用户：alice", Run(Function() Frm_Main.Lab_UserName.Text))
        ' A WeChat sign-in leaves the password empty.
        Assert.Equal({"alice", ""}, {UserInfo.UserName, UserInfo.PassWord})
        Assert.StartsWith("islogin|alice|", Run(Function() Frm_Main.AllAllows))
    End Sub

    ''' <summary>
    ''' Runner runs this test only when the process was started with arguments, which must be
    ''' alice||secret1.
    ''' </summary>
    <Fact, Trait("CommandLine", "user||password")>
    Public Sub CommandLine_SignsInWhenTheDialogOpens()
        Assert.Equal("alice||secret1", Command())
        ShowLogin()
        WaitFor(Function() Frm_Main.Lab_UserName.Text = "当前用户：alice", "signed in")
        Assert.Equal({"alice", "secret1"}, {UserInfo.UserName, UserInfo.PassWord})
    End Sub
End Class
