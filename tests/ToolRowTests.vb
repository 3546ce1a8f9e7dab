Imports norvato

Public Class ToolRowTests
    ''' <summary>
    ''' Builds the path of a file inside a tool's own folder; for example, Tool(4, "args.txt") gives
    ''' Dir &amp; "config/4/args.txt".
    ''' </summary>
    Private Function Tool(id As Integer, file As String) As String
        Return Dir & "config/" & id & "/" & file
    End Function

    ''' <summary>A row of its own in a window of its own, as the next start would show the tool.</summary>
    Private Function Shown(soft As AllSoft.soft) As Ctl_SoftRectanglel
        ' The form and control are created inside Run, so callers own the new window and close it
        ' through FindForm when they are done.
        Return Run(Function()
                       Dim f As New Form
                       Dim c As New Ctl_SoftRectanglel(soft)
                       f.Controls.Add(c)
                       f.Show()
                       Return c
                   End Function)
    End Function

    <Fact>
    Public Sub Download_UnpacksIntoItsFolderAndTurnsToRun()
        ' After download, the exe must be inside the tool's folder, the 4.ym package must no
        ' longer sit beside that folder, and the installed version reads 3.1.
        Dim r = Downloaded(4)
        Assert.True(IO.File.Exists(Tool(4, "社群推广.exe")))
        Assert.False(IO.File.Exists(Dir & "config/4.ym"))
        Assert.Equal("3.1", Run(Function() r.soft.Myversion))

        ' A package the platform does not have: the row turns back to 下载 with the server's error.
        r = Shown(New AllSoft.soft("9||无包||1.0||http://platform.example/packages/none||SEO类软件||no||d||pic||yes||no", New AllSoft))
        ' This row gets its own window, so the test closes that window after checking the failure.
        Raise(r.Btn_Option, "Click")
        ' Polls until the button falls back to 下载. Only then are the hidden progress picture and
        ' the server's error text checked.
        WaitFor(Function() r.Btn_Option.Text = "下载", "the failed download")
        Assert.False(Run(Function() r.Pic_Progress.Visible))
        Assert.Equal("服务器返回异常,请联系管理员", OpenMessageBox())
        CloseMessageBox()
        Run(Sub() r.FindForm().Close())
    End Sub

    <Fact>
    Public Sub Run_AsksForSignIn_LaunchesWhenFreeOrBought_OffersPurchaseOtherwise()
        ' Tool 4 runs without purchase and tool 2 needs one. With an empty sign-in value, the
        ' click opens the sign-in prompt. The click is raised without waiting, and CloseSignIn
        ' dismisses that prompt.
        Dim free = Downloaded(4), paid = Downloaded(2)
        SignedIn("")
        Raise(free.Btn_Option, "Click", wait:=False)
        CloseSignIn()

        SignedIn("7|")
        ' Deleting args.txt first means the file found afterwards was written by this launch.
        IO.File.Delete(Tool(4, "args.txt"))
        Raise(free.Btn_Option, "Click")
        WaitFor(Function() IO.File.Exists(Tool(4, "args.txt")), "the free tool runs")
        Assert.Equal("alice||secret1", IO.File.ReadAllText(Tool(4, "args.txt")))

        ' The "7|" sign-in lists no purchase, so the paid tool is refused with the purchase
        ' message.
        Raise(paid.Btn_Option, "Click")
        Assert.Equal("您需要购买该软件授权才可运行!", OpenMessageBox())
        CloseMessageBox()

        ' With <2> in the sign-in value, tool 2 launches. With an empty third argument, it
        ' receives only "bob".
        SignedIn("7|<2>", "bob", "")
        Raise(paid.Btn_Option, "Click")
        WaitFor(Function() IO.File.Exists(Tool(2, "args.txt")), "the bought tool runs")
        Assert.Equal("bob", IO.File.ReadAllText(Tool(2, "args.txt")))
    End Sub

    <Fact>
    Public Sub Run_WhenTheExeIsGone_OffersANewDownload()
        Dim r = Downloaded(6)
        SignedIn("7|")
        ' Removing the exe after download makes the next Run click fail the existence check.
        IO.File.Delete(Tool(6, "海关数据.exe"))
        Raise(Frm_Main.Btn_Main_goOneType, "Click")
        Raise(Frm_Main.Pic_外贸软件, "Click")
        Raise(r.Btn_Option, "Click")
        Assert.Equal("程序不存在,请重新下载!", OpenMessageBox())
        ' The button already reads 下载 while the box is open. The box's button then starts the new
        ' download, which the test awaits until 运行.
        Assert.Equal("下载", Run(Function() r.Btn_Option.Text))
        Raise(Run(Function() Global.norvato.My.MyProject.Forms.Frm_MsgBox.But_All), "Click")
        WaitFor(Function() r.Btn_Option.Text = "运行", "downloaded again")
        Assert.True(IO.File.Exists(Tool(6, "海关数据.exe")))
        Raise(Frm_Main.Pic_AllType_Back, "Click")
    End Sub

    <Fact>
    Public Sub Update_ShowsWhenThePlatformIsNewerAndDownloadsAgain()
        Dim soft = Downloaded(1).soft
        ' As at the next start, when the list names a newer version.
        Run(Sub() soft.version = "2.1")
        Dim r = Shown(soft)
        Assert.True(Run(Function() r.Btn_Option.Text = "运行" AndAlso r.Btn_Update.Visible))
        Raise(r.Btn_Update, "Click")
        Assert.Equal("请注意导出已有数据!", OpenMessageBox())
        Raise(Run(Function() Global.norvato.My.MyProject.Forms.Frm_MsgBox.But_All), "Click")
        WaitFor(Function() r.Btn_Option.Text = "运行" AndAlso soft.Myversion = "2.1", "updated")
        Assert.False(Run(Function() r.Btn_Update.Visible))
        Run(Sub() r.FindForm().Close())
    End Sub

    <Fact>
    Public Sub Pause_StopsTheDownload()
        Dim r = Row(5)
        ' Starting and pausing run in one delegate, so the pause reaches the row before any
        ' further UI work lets the download go on.
        Run(Sub()
                Frm_Main.Action(5)
                Assert.True(r.Btn_Option.Text = "暂停" AndAlso r.Pic_Progress.Visible)
                r.Action()
            End Sub)
        Assert.Equal("下载", Run(Function() r.Btn_Option.Text))
        Assert.False(Run(Function() r.Pic_Progress.Visible))
        Raise(Frm_Main.Pic_AllType_Back, "Click")
    End Sub
End Class
