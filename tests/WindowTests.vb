Imports System.Reflection
Imports System.Runtime.InteropServices
Imports norvato

Public Class WindowTests
    <Fact>
    Public Sub Window_FollowsDragsOfMoreThanAPixel()
        ' A one-pixel move leaves the window in place. A move of (30, 20) shifts it by exactly
        ' that offset. The start location is restored at the end for later tests.
        Dim start = Run(Function() Frm_Main.Location)
        Raise(Frm_Main, "MouseDown", Mouse(100, 100))
        Raise(Frm_Main, "MouseMove", Mouse(101, 100))
        Assert.Equal(start, Run(Function() Frm_Main.Location))
        Raise(Frm_Main, "MouseMove", Mouse(130, 120))
        Assert.Equal(New Drawing.Point(start.X + 30, start.Y + 20), Run(Function() Frm_Main.Location))
        Run(Sub() Frm_Main.Location = start)
    End Sub

    <Fact>
    Public Sub Sign_OfTheMemberAndPurchaseLinks()
        ' Fixed expected outputs of GetString for a bare name and for a name joined to a tool id
        ' with "|".
        Assert.Equal("eW01MVdZc2wyWWwxV2VteQ==", MyFunction.GetString("alice"))
        Assert.Equal("eW09a1hiaHhXYWpWR2Z5MFdlbXk=", MyFunction.GetString("alice|2"))
    End Sub

    Private Sub CopyData(text As String, Optional wait As Boolean = True)
        ' cbData counts the text plus one for the terminating null.
        Dim data As New Frm_Main.COPYDATASTRUCT With {.lpData = text, .cbData = text.Length + 1}
        Dim p = Marshal.AllocHGlobal(Marshal.SizeOf(data))
        Marshal.StructureToPtr(data, p, False)
        ' The structure's unmanaged pointer becomes lParam of message &H4A with a zero wParam. The
        ' message is handed to the form's non-public DefWndProc through reflection.
        Dim a As Action = Sub() GetType(Form).GetMethod("DefWndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm_Main,
                              {Message.Create(Frm_Main.Handle, &H4A, IntPtr.Zero, p)})
        ' Posting without waiting lets the test thread go on, for example to close a sign-in
        ' prompt the message opens.
        If wait Then Run(a) Else Post(a)
    End Sub

    <Fact>
    Public Sub CopyData_FromALaunchedTool()
        ' Codes 2, 7 and 8 show neither a message box nor the sign-in window. Code 3 shows the
        ' lock notice, 4 the purchase notice, and 1 the sign-in prompt.
        For Each code In {"2", "7", "8"}
            CopyData("5||" & code)
            Assert.Null(OpenMessageBox())
            Assert.False(Run(Function() Login().Visible))
        Next
        CopyData("5||3")
        Assert.Equal("您的账户已被锁定!" & vbCrLf & "请联系客服", OpenMessageBox())
        CloseMessageBox()
        CopyData("5||4")
        Assert.Equal("您需要购买该软件授权才可运行!", OpenMessageBox())
        CloseMessageBox()
        CopyData("5||1", wait:=False)
        CloseSignIn()
    End Sub

    <Fact>
    Public Sub MessageBox_DisablesTheMainWindowUntilItsButtonRunsTheAction()
        Dim ran = False
        Dim box = Run(Function()
                          ' ran becomes True only if the main window is still disabled when the
                          ' box's button runs the action.
                          Global.norvato.My.MyProject.Forms.Frm_MsgBox.Show("信息", "按钮", Sub() ran = Frm_Main.Enabled = False)
                          Return Global.norvato.My.MyProject.Forms.Frm_MsgBox
                      End Function)
        Assert.Equal({"信息", "按钮", "False"}, Run(Function() {box.Lab_Message.Text, box.But_All.Text, CStr(Frm_Main.Enabled)}))
        ' The box is centred on the main window. For example, Left 100, Width 800 and a box 400
        ' wide give a box Left of 300.
        Assert.Equal(Run(Function() Frm_Main.Left + (Frm_Main.Width - box.Width) \ 2), Run(Function() box.Left))
        Raise(box.But_All, "Click")
        Assert.True(ran)
        Assert.False(Run(Function() box.Visible))
        Assert.True(Run(Function() Frm_Main.Enabled))
    End Sub
End Class
