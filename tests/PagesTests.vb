Imports norvato

''' <summary>
''' Drives the main window's recommendation icon, category buttons and notice label through Harness,
''' and checks what each one shows. VisibleRows reads the ids of the visible rows on the
''' one-category page and sorts them, so the order the controls were added in does not matter. Every
''' test shares the single form that Harness starts. A test that opens the category page clicks
''' Pic_AllType_Back at the end, so the next test starts from the main view.
''' </summary>
Public Class PagesTests
    Private Function VisibleRows() As Integer()
        Return Run(Function() Frm_Main.FlP_OneType.Controls.Cast(Of Ctl_SoftRectanglel).Where(Function(c) c.Visible).Select(Function(c) c.soft.id).OrderBy(Function(i) i).ToArray())
    End Function

    <Fact>
    Public Sub RecommendationIcon_RunsActionAndOpensTheCategoryPage()
        ' Sets a non-empty allows string without the dialog. With an empty one, a click that runs
        ' Action opens the sign-in dialog instead, as the favourites test shows.
        SignedIn("7|")
        Dim rec = Run(Function() Frm_Main.Flp_Main_Recommend.Controls.Cast(Of Ctl_SoftRecommend).First(Function(c) c.soft.id = 3))
        Assert.Equal("邮件营销", Run(Function() rec.Lab_Name.Text))
        Raise(rec.Pic_Icon, "Click")
        Assert.True(Run(Function() Frm_Main.Pnl_OneType.Visible))
        ' Tool 3 belongs to the same category that Pic_营销软件 shows, so its page lists 3, 4 and 8.
        Assert.Equal({3, 4, 8}, VisibleRows())
        ' The click also starts tool 3's download, and its row's button reads 运行 once the download
        ' is done.
        WaitFor(Function() Row(3).Btn_Option.Text = "运行", "tool 3 downloaded")
        Raise(Frm_Main.Pic_AllType_Back, "Click")
    End Sub

    <Fact>
    Public Sub CategoryButtons_ShowOnlyTheirCategory()
        Raise(Frm_Main.Btn_Main_goOneType, "Click")
        Assert.True(Run(Function() Frm_Main.Pnl_OneType.Visible AndAlso Frm_Main.Pic_AllType_Back.Visible))
        Raise(Frm_Main.Pic_SEO软件, "Click")
        Assert.Equal({1, 2}, VisibleRows())
        Raise(Frm_Main.Pic_营销软件, "Click")
        Assert.Equal({3, 4, 8}, VisibleRows())
        Raise(Frm_Main.Pic_外贸软件, "Click")
        Assert.Equal({5, 6, 7}, VisibleRows())
        Raise(Frm_Main.Pic_推荐软件, "Click")
        ' The recommended page lists 1, 2, 3 and 5, the same tools that sit in the main window's
        ' recommendation panel at start.
        Assert.Equal({1, 2, 3, 5}, VisibleRows())
        Raise(Frm_Main.Pic_AllType_Back, "Click")
        Assert.False(Run(Function() Frm_Main.Pnl_OneType.Visible OrElse Frm_Main.Pic_AllType_Back.Visible))
        Raise(Frm_Main.Lab_Main_goOneType, "Click")
        Assert.True(Run(Function() Frm_Main.Pnl_OneType.Visible))
        Raise(Frm_Main.Pic_AllType_Back, "Click")
    End Sub

    <Fact>
    Public Sub Notices_RotateThroughAllAndPauseUnderThePointer()
        Dim lab = Frm_Main.Lab_Main_Message
        Raise(lab, "MouseEnter")
        Assert.False(Run(Function() Frm_Main.Tmr_Notice.Enabled))
        ' Resetting the rotation index makes the ticks start from a known notice. Each tick moves
        ' on before it shows, so index 0 gives notice 1, then notice 2, then wraps to notice 0.
        ' Three ticks therefore cover all three notices.
        Run(Sub() Frm_Main.Tmr_Notice.Tag = 0)
        Dim seen As New List(Of String)
        For i = 1 To 3
            Raise(Frm_Main.Tmr_Notice, "Tick")
            seen.Add(Run(Function() lab.Text & " " & CStr(lab.Tag)))
        Next
        Assert.Equal({"外贸辅助类软件限时免费 http://www.softhub.example/news/2.html", "本周维护通知 ftp://www.softhub.example/notice.txt",
                      "平台新版本已发布 http://www.softhub.example/news/1.html"}, seen)
        Raise(lab, "MouseLeave")
        Assert.True(Run(Function() Frm_Main.Tmr_Notice.Enabled))
    End Sub

    <Fact>
    Public Sub NoticeClick_OpensOnlyAbsoluteHttpLinks()
        Dim lab = Frm_Main.Lab_Main_Message
        For Each link In {"ftp://www.softhub.example/notice.txt", "news/1.html", ""}
            Run(Sub() lab.Tag = link)
            ' Raise uses Invoke, so an exception from the handler would surface here and fail the
            ' test. Getting through the loop shows that none of these three links was opened.
            Raise(lab, "Click")
        Next
        ' An http link goes on to Process.Start, which on this Mono fails (STANDINS.md).
        Run(Sub() lab.Tag = "http://www.softhub.example/news/1.html")
        Assert.ThrowsAny(Of Exception)(Sub() Raise(lab, "Click"))
    End Sub
End Class
