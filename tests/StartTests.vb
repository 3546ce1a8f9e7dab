Imports System.Net
Imports norvato

''' <summary>
''' Checks the start-up load that Harness triggers and the AllSoft list it builds. GetDataPro merges
''' the platform's list into what was known before, then saves it, and Read loads it back. GetData
''' is also checked for how it recovers from a failed fetch.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_FillsTheThreePanelsAndEndsTheLoadingState()
        ' Harness deletes the config folder before starting, so these files can only come from the
        ' start-up load.
        Assert.True(IO.File.Exists(Dir & "config/Soft.ym"))
        Assert.True(IO.File.Exists(Dir & "config/Soft.ymm"))
        Run(Sub()
                Assert.Equal(8, Frm_Main.FlP_OneType.Controls.Count)
                Assert.Equal(8, Frm_Main.Flp_AllType.Controls.Count)
                ' Recommended tools (1, 2, 3, 5) sit in the slots of their status.
                Assert.Equal({1, 2, 3, 5}, Frm_Main.Flp_Main_Recommend.Controls.Cast(Of Ctl_SoftRecommend).Select(Function(c) c.soft.id))
                Assert.True(Frm_Main.Flp_Main_Recommend.Visible)
                Assert.True(Frm_Main.Btn_Main_goOneType.Enabled AndAlso Frm_Main.Lab_Main_goOneType.Enabled AndAlso Frm_Main.Pic_Main_goAllType.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub GetDataPro_MergesTheListAndSavesIt()
        Dim af As New AllSoft
        Dim known As New AllSoft.soft("1||关键词排名||1.0||link||SEO类软件||no||d||pic||yes||no", af)
        known.Myversion = "1.0"
        Dim gone As New AllSoft.soft("99||旧工具||1.0||link||SEO类软件||no||d||pic||no||no", af)
        af.Used(0) = 3
        af.Used(1) = 99 ' its tool has left the list
        af.Used(2) = 5
        af.UserName = "王五"
        ' Tool 1 keeps its installed 1.0 while taking the listed 2.0 as its version. Tool 6, never
        ' installed, gets 0.
        Assert.True(af.GetDataPro())
        Assert.Equal("20170301", af.platFormVersion)
        Assert.Equal(8, af.Count)
        Assert.False(af.ContainsKey(99))
        Assert.Equal("1.0", CType(af(1), AllSoft.soft).Myversion)
        Assert.Equal("2.0", CType(af(1), AllSoft.soft).version)
        Assert.Equal("0", CType(af(6), AllSoft.soft).Myversion)
        Assert.Equal("外贸辅助类软件限时免费~_~http://www.softhub.example/news/2.html", af.Notice(1))
        ' Recommended tools are numbered in list order.
        Assert.Equal({"1", "2", "3", "0", "4", "0", "0", "0"}, Enumerable.Range(1, 8).Select(Function(i) CType(af(i), AllSoft.soft).status))

        Dim back As New AllSoft
        back.Read()
        Assert.Equal(8, back.Count)
        Assert.Equal("1.0", CType(back(1), AllSoft.soft).Myversion)
        ' Slot 99 is dropped and the later slots shift left, so 3, 99, 5 becomes 3, 5.
        Assert.Equal({3, 5, 0, 0, 0, 0, 0}, back.Used)
        Assert.Equal("王五", back.UserName)
    End Sub

    <Fact>
    Public Sub GetData_ShowsTheErrorAndFetchesAgainWhenItIsClosed()
        Dim af As New AllSoft
        Dim over As New Threading.ManualResetEvent(False)
        AddHandler af.GetOver, Sub() over.Set()
        Dim proxy = WebRequest.DefaultWebProxy
        ' Points requests at a loopback port where the test expects the fetch to fail.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", 9)
        af.GetData()
        Dim box As Form = Nothing
        WaitFor(Function()
                    ' The error box is found by its form's type name, because the test holds no
                    ' reference to it.
                    box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    Return box IsNot Nothing
                End Function, "the error's message box")
        WebRequest.DefaultWebProxy = proxy
        ' GetOver has not been raised while the error box is still open.
        Assert.False(over.WaitOne(0))
        box.Invoke(Sub() box.Close())
        Assert.True(over.WaitOne(30000))
        Assert.Equal(8, af.Count)
    End Sub
End Class
