' The program as it joins itself: the main form on one UI thread (My.Forms is per thread), the platform
' stand-in in this process as the proxy of every request, and helpers that raise the controls' events.
Imports System.Net
Imports System.Reflection
Imports norvato

Public Module Harness
    Public ReadOnly Platform As platform.Platform
    Public ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Private ui As Control
    Private main As Frm_Main

    Sub New()
        If IO.Directory.Exists(Dir & "config") Then IO.Directory.Delete(Dir & "config", True)
        Platform = New platform.Platform(Dir & "platform.txt", Environment.GetEnvironmentVariable("NORVATO_PFX"))
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", Platform.Start(0))
        ' The thread may not touch this module's fields while its constructor runs: locals carry them.
        Dim ready As New Threading.ManualResetEvent(False)
        Dim c As Control = Nothing, m As Frm_Main = Nothing
        Dim t As New Threading.Thread(Sub()
                                          c = New Control
                                          c.CreateControl()
                                          m = Global.norvato.My.MyProject.Forms.Frm_Main
                                          ready.Set()
                                          Application.Run()
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        ui = c
        main = m
        Run(Sub() m.Show())
        WaitFor(Function() Not m.Lab_Tap.Visible, "the list is loaded")
    End Sub

    Public ReadOnly Property Frm_Main As Frm_Main
        Get
            Return main
        End Get
    End Property

    Public Sub Run(a As Action)
        ui.Invoke(a)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Return CType(ui.Invoke(f), T)
    End Function

    ''' <summary>For what opens a modal window: it runs on the UI thread without waiting.</summary>
    Public Sub Post(a As Action)
        ui.BeginInvoke(a)
    End Sub

    Public Sub WaitFor(condition As Func(Of Boolean), what As String, Optional seconds As Integer = 30)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until Run(condition)
            If DateTime.Now > until Then Throw New TimeoutException("waited for: " & what)
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Raises an event of a control or component as its own On... method does, on the UI
    ''' thread; wait:=False for one that opens a modal window.</summary>
    Public Sub Raise(target As Object, name As String, Optional e As EventArgs = Nothing, Optional wait As Boolean = True)
        Dim a As Action = Sub() target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing,
                              {If(e Is Nothing, GetType(EventArgs), e.GetType())}, Nothing).Invoke(target, {If(e, EventArgs.Empty)})
        If wait Then Run(a) Else Post(a)
        ' Mono's PictureBox refuses a new ImageLocation while it still loads the last one: let the
        ' icons that the event set load, as they do between a user's clicks.
        Threading.Thread.Sleep(300)
    End Sub

    Public Function Mouse(x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    ''' <summary>The sign-in dialog's default instance; fresh:=True disposes the old one first, as a new start would.</summary>
    Public Function Login(Optional fresh As Boolean = False) As Frm_login
        Return Run(Function()
                       If fresh Then Global.norvato.My.MyProject.Forms.Frm_login = Nothing
                       Return Global.norvato.My.MyProject.Forms.Frm_login
                   End Function)
    End Function

    ''' <summary>Shows the sign-in dialog as the program does (modal) and waits for it.</summary>
    Public Function ShowLogin(Optional fresh As Boolean = False) As Frm_login
        Dim l = Login(fresh)
        Post(Sub() l.ShowDialog())
        WaitFor(Function() l.Visible, "the sign-in dialog")
        Return l
    End Function

    ''' <summary>Waits for the sign-in dialog that an event opened, and closes it.</summary>
    Public Sub CloseSignIn()
        Dim l = Login()
        WaitFor(Function() l.Visible, "the sign-in dialog")
        Run(Sub() l.Close())
    End Sub

    ''' <summary>Downloads a tool as a click on its icon does (its row shown) unless it is there already.</summary>
    Public Function Downloaded(id As Integer) As Ctl_SoftRectanglel
        Dim r = Row(id)
        If Run(Function() r.Btn_Option.Text) = "下载" Then Run(Sub() main.Action(id))
        WaitFor(Function() r.Btn_Option.Text = "运行", "tool " & id & " downloaded")
        Raise(main.Pic_AllType_Back, "Click")
        Return r
    End Function

    Public Function Row(id As Integer) As Ctl_SoftRectanglel
        Return Run(Function() CType(main.FlP_OneType.Controls(CStr(id)), Ctl_SoftRectanglel))
    End Function

    Public Function OpenMessageBox() As String
        Return Run(Function() If(Global.norvato.My.MyProject.Forms.Frm_MsgBox.Visible, Global.norvato.My.MyProject.Forms.Frm_MsgBox.Lab_Message.Text, Nothing))
    End Function

    Public Sub CloseMessageBox()
        Run(Sub() Global.norvato.My.MyProject.Forms.Frm_MsgBox.Close())
    End Sub

    Public Sub SignedIn(allows As String, Optional user As String = "alice", Optional password As String = "secret1")
        Run(Sub()
                main.AllAllows = allows
                UserInfo.UserName = user
                UserInfo.PassWord = password
            End Sub)
    End Sub
End Module
