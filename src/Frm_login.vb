Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Threading
Public Class Frm_login
    Const GCL_STYLE As Integer = -26
    Const CS_DROPSHADOW As Integer = &H20000
    Const WM_COPYDATA As Integer = &H4A
    Const SoftName = "norvato"
    Const SoftID As String = "0"
    ''' <summary>
    ''' Client-area point where the left button went down; MouseMove measures the drag from it to
    ''' move the form by hand.
    ''' </summary>
    Dim m_ptDragStart As Point
    ''' <summary>
    ''' Sent unescaped as the MachineCode query value in both the password login and the WeChat
    ''' status poll.
    ''' </summary>
    Dim MacCode As String
    Dim SoftVersion As String
    Dim platForm As Integer
    ''' <summary>
    ''' Gate for updateWeState: while True, the first registration reply opens the link's page in
    ''' the browser, then the flag is cleared so later polls do not reopen it.
    ''' </summary>
    Dim isopenWeb As Boolean
    ''' <summary>
    ''' QR ticket cut out of the WeChat qrcode/create reply in WechatSub and used to download the QR
    ''' image.
    ''' </summary>
    Public ticket As String
    ''' <summary>
    ''' Shared between threads. Me_Load first appends a promote query suffix to it. WechatSub then
    ''' sends it to the scene endpoint and replaces it with that reply, which becomes the scene id
    ''' and the ticket for every status poll.
    ''' </summary>
    Public StrRandom As String

    ' 微信登陆线程
    Dim Wechat As New Threading.Thread(AddressOf WechatSub)

    ''' <summary>
    ''' ANSI class-long entry points taking the handle as Integer; Me_Load uses them to add the
    ''' drop-shadow bit to the form's window class.
    ''' </summary>
    Public Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer

    Private Declare Function SendMessage Lib "User32.dll" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As COPYDATASTRUCT) As Integer
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' Layout for a WM_COPYDATA payload; lpData is marshalled as an ANSI string pointer, and cbData
    ''' carries the byte count.
    ''' </summary>
    Public Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        <MarshalAs(UnmanagedType.LPStr)> Public lpData As String
    End Structure


    ''' <summary>
    ''' Starts from the fallback value and walks every WMI adapter configuration. Each IP-enabled
    ''' adapter overwrites the result, so the last one enumerated wins, and the fallback is kept if
    ''' none qualifies. Colons become dashes, e.g. "00:1A:2B" becomes "00-1A-2B".
    ''' </summary>
    Private Function GetMacCode() As String
        GetMacCode = "127.0.0.1"
        Dim moc As Management.ManagementObjectCollection
        Dim mc As Management.ManagementObject
        moc = New Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration").Get()
        For Each mc In moc
            If CBool(mc("IPEnabled")) = True Then
                GetMacCode = CStr(mc("MACAddress"))
            End If
        Next mc
        GetMacCode = Replace(Trim(GetMacCode), ":", "-")

    End Function
    ''' <summary>
    ''' Builds a string of numinter digits, each drawn from 1 to 8: Int(8 * Rnd()) yields an index
    ''' 0..7 into the split list. For numinter = 3 a result could be "472", and for 0 or less it is
    ''' empty.
    ''' </summary>
    Private Function getStrRandom(numinter)
        Dim strPx As String
        Dim arrpx() As String, ir As Byte, px As String
        strPx = "1,2,3,4,5,6,7,8"
        arrpx = Split(strPx, ",")
        px = ""
        For ir = 1 To numinter Step 1
            Randomize()
            px = px + arrpx(Int(8 * Rnd()))
        Next ir
        getStrRandom = px
    End Function
    'UTF-8 编码格式判断
    Private Function IsUTF8(ByVal Bytes) As Boolean
        ' Returns True for text that has a UTF-8 BOM, or that contains at least one valid 2- or
        ' 3-byte UTF-8 sequence and no invalid byte. BytesToBstr uses the answer to choose between
        ' UTF-8 and GB2312.
        Dim I As Long, Bound As Long
        Dim B As Long

        ' Bound is the byte count; inputs shorter than 3 bytes return False before the BOM test
        ' can index past the end.
        Bound = UBound(Bytes) + 1
        If Bound < 3 Then
            Return False
        ElseIf Bytes(0) = &HEF And Bytes(1) = &HBB And Bytes(2) = &HBF Then
            Return True
        End If

        ' Scans one character at a time. ASCII bytes advance by 1 and are counted in B; lead
        ' patterns 110xxxxx and 1110xxxx must be followed by 10xxxxxx continuation bytes.
        ' Four-byte sequences reach the Else branch and return False.
        While I < Bound
            If Bytes(I) < &H80 Then
                I = I + 1
                B = B + 1
            ElseIf I + 1 < Bound AndAlso ((Bytes(I) And &HE0) = &HC0 And (Bytes(I + 1) And &HC0) = &H80) Then
                I = I + 2
            ElseIf I + 2 < Bound AndAlso ((Bytes(I) And &HF0) = &HE0 _
                And (Bytes(I + 1) And &HC0) = &H80 And (Bytes(I + 2) And &HC0) = &H80) Then
                I = I + 3
            Else
                Return False
            End If
        End While

        ' Pure ASCII counts as not UTF-8, e.g. "abc" gives B = 3 = Bound and returns False; GB2312
        ' decodes ASCII identically, so the text is unchanged.
        If B = Bound Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Decodes a response body with an ADODB.Stream: write the bytes in binary mode, rewind, switch
    ''' to text mode with the chosen charset, and read everything back as a string.
    ''' </summary>
    Private Function BytesToBstr(ByVal Bytes) As Object
        Dim Stream, Out, Charset
        If IsUTF8(Bytes) Then
            Charset = "UTF-8"
        Else
            Charset = "GB2312"
        End If
        Stream = CreateObject("ADODB.Stream")
        With Stream
            .Type = 1 ' adTypeBinary
            .Mode = 3 ' adModeReadWrite
            .Open()
            .Write(Bytes)
            ' ADO only allows Type to change while Position is 0, so the rewind must come before
            ' switching to text.
            .Position = 0
            .Type = 2 '  adTypeText
            .Charset = Charset
            Out = .readtext()
            .Close()
        End With
        BytesToBstr = Out
    End Function
    ''' <summary>
    ''' Synchronous GET through ServerXMLHTTP, decoded by BytesToBstr. Any error or a wait of more
    ''' than 5 seconds yields an empty string, which callers treat as an unrecognised reply.
    ''' </summary>
    Private Function gethtml(ByVal url As String)
        On Error GoTo L0
        Dim objhttp, rs
        Dim startTime
        Dim EndTime
        objhttp = CreateObject("Msxml2.ServerXMLHTTP")
        objhttp.Open("GET", url, False)
        '设置User-agent标头，服务器可能会拒绝不是从浏览器直接发过来的请求  
        objhttp.setRequestHeader("UserAgent", "Mozilla/5.0 (compatible; MSIE 9.0; Windows NT 6.1; WOW64; Trident/5.0)")
        objhttp.send()
        '设定5秒超时时间  
        startTime = Now()
        ' Waits until ReadyState 4 (complete), pumping UI messages in between. DateDiff counts
        ' whole seconds, so the empty return fires once more than 5 seconds have passed.
        While objhttp.ReadyState <> 4
            EndTime = Now()
            If DateDiff("s", startTime, EndTime) > 5 Then
                Return ""
            End If
            Application.DoEvents()

        End While
        rs = BytesToBstr(objhttp.responseBody)
        gethtml = rs
' Reached both by normal fall-through and by the error jump; only a nonzero Err.Number replaces
' the decoded text with an empty string.
L0:
        If Err.Number <> 0 Then
            gethtml = ""
        End If
    End Function

    ''' <summary>
    ''' Posts data, ASCII-encoded, with a form content type and reads the whole reply as UTF-8.
    ''' WechatSub passes JSON through it. Any exception returns an empty string through the L0
    ''' handler.
    ''' </summary>
    Private Function senddata(ByVal data, ByVal url, ByVal refer)
        On Error GoTo L0
        Dim postData As String = data
        Dim s
        ' ASCII encoding replaces every non-ASCII character with '?'.
        Dim postDataBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(postData)

        Dim httpWebRequestObject As HttpWebRequest = CType(WebRequest.Create(New Uri(url)), HttpWebRequest)
        httpWebRequestObject.Referer = refer
        httpWebRequestObject.Timeout = 300000
        httpWebRequestObject.UserAgent = "Mozilla/5.0 (compatible; MSIE 9.0; Windows NT 6.1; WOW64; Trident/5.0)"
        httpWebRequestObject.Method = "POST"
        httpWebRequestObject.ContentType = "application/x-www-form-urlencoded"
        httpWebRequestObject.Accept = "*/*"
        httpWebRequestObject.KeepAlive = True
        httpWebRequestObject.AllowAutoRedirect = False
        ' ContentLength has to be set before GetRequestStream, because the body length is fixed
        ' once the stream is opened.
        httpWebRequestObject.ContentLength = postDataBytes.Length
        Dim requestStream As Stream = httpWebRequestObject.GetRequestStream()

        requestStream.Write(postDataBytes, 0, postDataBytes.Length)
        requestStream.Flush()

        requestStream.Close()
        Dim responseObject As HttpWebResponse = CType(httpWebRequestObject.GetResponse(), HttpWebResponse)
        Dim responseStream As Stream = responseObject.GetResponseStream()
        Dim sr As StreamReader = New StreamReader(responseStream, System.Text.Encoding.GetEncoding("utf-8"))
        s = sr.ReadToEnd()

        httpWebRequestObject.Abort()
        sr.Close()
        responseStream.Close()
        responseObject.Close()
        senddata = s
L0:
        If Err.Number <> 0 Then
            senddata = ""
        End If
    End Function
    ''' <summary>
    ''' Sends the credentials as query values and splits the reply on "|"; field 0 is a status code.
    ''' 1, 3 and 4 show messages and 7 is success. Any other value, including the empty string from
    ''' a failed request, leaves the form unchanged.
    ''' </summary>
    Private Sub Login(Username As String, Optional Password As String = "", Optional byPlatForm As Boolean = False)
        Dim reply As String
        Dim url As String

        url = "https://www.softplatform.example/api/softlogin.php?UserName=" & Uri.EscapeDataString(Username) & "&Password=" & Uri.EscapeDataString(Password) & "&step=1&MachineCode=" & MacCode & "&Version=" & SoftVersion

        reply = gethtml(url)

        Dim retval As String() = Split(reply, "|")
        Select Case retval(0)
            Case "1"
                Me.Lab_Message.Text = "用户名或密码错误!"
                Me.Lab_Message.Visible = True

            Case "3"
                Me.Lab_Message.Text = "您的账户已被锁定，请联系客服!"
                Me.Lab_Message.Visible = True

            Case "4"
                Me.Lab_Message.Text = "您的授权数不足，请先联系客服开通授权!"
                Me.Lab_Message.Visible = True

            Case "7"
                UserInfo.UserName = Username : UserInfo.PassWord = Password
                ' The whole raw reply, not just the code, is handed to the main form.
                Frm_Main.AllAllows = reply
                Frm_Main.UserLogin(Username)
                ' Password is ByVal, so clearing it affects only this local copy.
                Password = ""
                ' The remembered password comes from the text box, not from the Password argument.
                If Me.Chk_RememberPassword.Checked = True Then
                    Frm_Main.Af.Password = Me.Txt_Password.Text
                    Frm_Main.Af.UserName = Me.Txt_Username.Text
                Else
                    Frm_Main.Af.Password = ""
                End If
                ' The form is closed first, then the QR polling thread is aborted so it stops
                ' calling Invoke on this form.
                Me.Close()
                If Wechat.IsAlive Then
                    Wechat.Abort()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter follows the same validated path as clicking the login image.
    ''' </summary>
    Private Sub Frm_login_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Pic_Login_Click(sender, e)
        End If
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Ors CS_DROPSHADOW into the existing class style rather than replacing the other style
        ' bits.
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)
        ' A stored password means remembered credentials, so the account panel is shown instead of
        ' the QR panel.
        If Frm_Main.Af.Password <> "" Then
            Txt_Username.Text = Frm_Main.Af.UserName
            Txt_Password.Text = Frm_Main.Af.Password
            Txt_Password.PasswordChar = "*"
            Chk_RememberPassword.Checked = True
            Pnl_Account.Visible = True
            Pnl_WeChat.Visible = False
        End If

        Lab_Caption.Text = "norvato-登录"

        Try
            Dim configStr As String


            ' A command line logs in at once. "bob||secret" splits into user "bob" and password
            ' "secret"; without "||" the whole command line is the user name and the password is
            ' empty.
            If Command().Length <> 0 Then
                If InStr(Command(), "||") Then
                    Dim Comm As String() = Command().Split(New String() {"||"}, StringSplitOptions.None)
                    Login(Comm(0), Comm(1), True)
                Else
                    Login(Command())
                End If
            Else

                If System.IO.File.Exists(config & "ini.dat") Then
                    configStr = My.Computer.FileSystem.ReadAllText(config & "ini.dat")

                    ' ini.dat holds user|password|flag; the third field is converted to Boolean
                    ' for the checkbox, so text such as "True" or "False" is expected there.
                    Dim fields As Array = Split(configStr, "|")
                    Txt_Username.Text = fields(0)
                    Txt_Password.Text = fields(1)
                    Chk_RememberPassword.Checked = fields(2)

                End If
                ' StrRandom starts as Nothing, so the result is just the promote suffix, which
                ' WechatSub sends as the ticket query.
                StrRandom &= "&promote=" & Frm_Main.campaign

                ' The QR thread and the link-blink timer start only when there is no command-line
                ' login.
                Wechat.Start()
                Tmr_WeChatRefresh.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Worker-thread flow: fetch a scene id, create a WeChat QR code with it, download the image,
    ''' then poll the login status forever. Invoke marshals every UI change to the form thread. The
    ''' loop ends only through an exception, including the abort from Login or updateWeState, which
    ''' the Catch absorbs.
    ''' </summary>
    Public Sub WechatSub()
        Try
            StrRandom = gethtml("http://www.softplatform.example/softsaoma.php?ticket=" & StrRandom)

            Dim wxaccess_token As Object = senddata("{""expire_seconds"":604800,""action_name"":""QR_SCENE"",""action_info"":{""scene"":{""scene_id"":" & StrRandom & "}}}", "https://api.weixin.qq.com/cgi-bin/qrcode/create?access_token=" & Trim(gethtml("http://www.softplatform.example/softtoken.php")), "")
            ' The reply is parsed by splitting text rather than as JSON. Everything before the
            ' expire_seconds key is kept, e.g. {"ticket":"ab\/cd" from
            ' {"ticket":"ab\/cd","expire_seconds":...}.
            Dim picurl As String = Split(wxaccess_token, """,""expire_seconds", -1)(0)


            ' Takes the text after {"ticket":" and drops JSON escape backslashes, so the example
            ' above becomes ab/cd.
            ticket = Replace(Split(picurl, "{""ticket"":""")(1), "\", "")

            Debug.Print("http://www.softplatform.example/softsaoma.php?ticket=" & StrRandom)

            Dim Imgquest As WebRequest = WebRequest.Create("https://mp.weixin.qq.com/cgi-bin/showqrcode?ticket=" & ticket)
            ' Controls belong to the UI thread, so the downloaded bitmap is passed through Invoke
            ' to setPic.
            Me.Invoke(New setImg(AddressOf setPic), New Bitmap(Imgquest.GetResponse.GetResponseStream)) '返回网址的内容  

            Do While (True)
                Me.Invoke(New UpdateState(AddressOf updateWeState), gethtml("http://www.softplatform.example/api/wxsoftcheck.php?ticket=" & StrRandom & "&step=1&MachineCode=" & MacCode & "&Version=" & SoftVersion))
                ' Polls every 1.5 seconds; Invoke is synchronous, so each poll's UI update
                ' finishes before the sleep starts.
                Threading.Thread.Sleep(1500)
            Loop
        Catch ex As Exception
            Debug.Print("sm:" & ex.ToString & "----")
        End Try
    End Sub


    Private Sub Pic_Login_Click(sender As Object, e As EventArgs) Handles Pic_Login.Click
        Try
            UserInfo.UserName = Trim(Txt_Username.Text)
            UserInfo.PassWord = Trim(Txt_Password.Text)
            ' The grey placeholder texts count as empty fields, so untouched boxes never reach
            ' Login.
            If UserInfo.UserName = "" Or UserInfo.PassWord = "" Or UserInfo.UserName = "请输入用户名" Or UserInfo.PassWord = "请输入密码" Then
                Me.Lab_Message.Text = "请填写完整再提交"
                Me.Lab_Message.Visible = True

            Else
                Login(UserInfo.UserName, UserInfo.PassWord)
            End If
        Catch ex As Exception
            Me.Lab_Message.Text = "未知错误!"
            Me.Lab_Message.Visible = True

        End Try
    End Sub
    Private Sub Lnk_State_LinkClicked(ByVal sender As System.Windows.Forms.LinkLabel, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lnk_State.LinkClicked

        ' Tag holds the registration address set by updateWeState.
        Process.Start(sender.Tag)
    End Sub
    ''' <summary>
    ''' Toggles the status link on each tick, making it blink while the QR panel is in use.
    ''' </summary>
    Private Sub Tmr_WeChatRefresh_Tick(sender As System.Object, e As System.EventArgs) Handles Tmr_WeChatRefresh.Tick
        Lnk_State.Visible = Not Lnk_State.Visible
    End Sub
    Private Sub Frm_Login_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Frm_Main.BringToFront()
    End Sub
    Private Sub Frm_login_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            m_ptDragStart.X = e.X
            m_ptDragStart.Y = e.Y
        End If
    End Sub
    Private Sub Frm_login_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pt As Point = Me.Location
            Dim int_X As Integer = e.X - m_ptDragStart.X
            Dim int_Y As Integer = e.Y - m_ptDragStart.Y
            ' Moves the form only when the pointer has moved by more than 1 pixel. Down at (10,10)
            ' then move to (15,12) shifts the form by (5,2).
            If (Math.Abs(int_X) > 1 OrElse Math.Abs(int_Y) > 1) Then
                Me.Location = New Point(pt.X + int_X, pt.Y + int_Y)
            End If
        End If
    End Sub

    Private Sub Pic_Close_Click(sender As System.Object, e As System.EventArgs) Handles Pic_Close.Click
        Me.Close()
    End Sub
    Private Sub Pic_MinSize_Click(sender As System.Object, e As System.EventArgs) Handles Pic_MinSize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The hover handlers below only swap each image to its highlighted resource on enter and back
    ''' on leave.
    ''' </summary>
    Private Sub Pic_Close_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Pic_Close.MouseEnter

        Me.Pic_Close.Image = My.Resources.guanb1

    End Sub

    Private Sub Pic_Close_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Pic_Close.MouseLeave
        Me.Pic_Close.Image = My.Resources.guanb
    End Sub

    Private Sub Pic_MinSize_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Pic_MinSize.MouseEnter
        Me.Pic_MinSize.Image = My.Resources.zuix1
    End Sub

    Private Sub Pic_MinSize_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Pic_MinSize.MouseLeave
        Me.Pic_MinSize.Image = My.Resources.zuix
    End Sub

    Private Sub Lab_Link_RegisteWc_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Lab_Link_RegisteWc.MouseDown

    End Sub
    Private Sub Lab_Link_RegisteWc_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Lab_Link_RegisteWc.MouseEnter
        Me.Lab_Link_RegisteWc.ForeColor = System.Drawing.Color.Green
    End Sub
    
    Private Sub Lab_Link_RegisteWc_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Lab_Link_RegisteWc.MouseLeave
        Me.Lab_Link_RegisteWc.ForeColor = System.Drawing.Color.LightSeaGreen
    End Sub
    Private Sub Pic_ChangeWc_Click(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeWc.Click
        Pnl_Account.Visible = True
        Pnl_WeChat.Visible = False
    End Sub
    Private Sub Pic_ChangeWc_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeWc.MouseEnter
        Me.Pic_ChangeWc.Image = My.Resources.ddl2
    End Sub
    
    Private Sub Pic_ChangeWc_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeWc.MouseLeave
        Me.Pic_ChangeWc.Image = My.Resources.ddl
    End Sub
   
    ''' <summary>
    ''' Swaps the panels: the WeChat panel takes the account panel's old visibility, then the
    ''' account panel inverts.
    ''' </summary>
    Private Sub Pic_ChangeAc_Click(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeAc.Click
        Pnl_WeChat.Visible = Pnl_Account.Visible
        Pnl_Account.Visible = Not Pnl_Account.Visible
    End Sub
    Private Sub Pic_ChangeAc_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeAc.MouseEnter
        Me.Pic_ChangeAc.Image = My.Resources.saoma2
    End Sub
    
    Private Sub Pic_ChangeAc_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Pic_ChangeAc.MouseLeave
        Me.Pic_ChangeAc.Image = My.Resources.saoma
    End Sub
    ''' <summary>
    ''' On focus, the placeholder is cleared and masking is turned on; real text is selected
    ''' entirely instead, so typing replaces it.
    ''' </summary>
    Private Sub Txt_Password_GotFocus(sender As System.Windows.Forms.TextBox, e As System.EventArgs) Handles Txt_Password.GotFocus
        If sender.Text = "请输入密码" Then
            sender.Text = ""
            sender.ForeColor = System.Drawing.Color.Black
            sender.PasswordChar = "*"
        Else
            sender.SelectionStart = 0
            sender.SelectionLength = Len(sender.Text)
        End If
    End Sub

    ''' <summary>
    ''' An empty box gets its grey placeholder back with masking turned off, so the hint stays
    ''' readable.
    ''' </summary>
    Private Sub Txt_Password_LostFocus(sender As System.Windows.Forms.TextBox, e As System.EventArgs) Handles Txt_Password.LostFocus
        If sender.Text = "" Then
            sender.PasswordChar = Nothing
            sender.ForeColor = System.Drawing.Color.Gray
            sender.Text = "请输入密码"
        End If
    End Sub
    Private Sub Txt_Username_GotFocus(sender As System.Windows.Forms.TextBox, e As System.EventArgs) Handles Txt_Username.GotFocus
        If sender.Text = "请输入用户名" Then
            sender.Text = ""
        Else
            sender.SelectionStart = 0
            sender.SelectionLength = Len(sender.Text)

        End If
    End Sub

    ''' <summary>
    ''' Same placeholder rule as the password box; clearing PasswordChar is harmless for a box that
    ''' never masks.
    ''' </summary>
    Private Sub Txt_Username_LostFocus(sender As System.Windows.Forms.TextBox, e As System.EventArgs) Handles Txt_Username.LostFocus
        If sender.Text = "" Then
            sender.PasswordChar = Nothing
            sender.ForeColor = System.Drawing.Color.Gray
            sender.Text = "请输入用户名"
        End If
    End Sub
    Private Sub Pic_Login_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Pic_Login.MouseEnter
        Me.Pic_Login.Image = My.Resources.login2
    End Sub
    Private Sub Pic_Login_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Pic_Login.MouseLeave
        Me.Pic_Login.Image = My.Resources.login
    End Sub
    Private Sub Lab_Link_Registe_Click(sender As System.Object, e As System.EventArgs) Handles Lab_Link_RegisteAc.Click, Lab_Link_RegisteWc.Click
        openWeb("r")
    End Sub
    Private Sub Lab_Link_RegisteAc_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Lab_Link_RegisteAc.MouseEnter
        Me.Lab_Link_RegisteAc.ForeColor = System.Drawing.Color.Green
    End Sub
    Private Sub Lab_Link_RegisteAc_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Lab_Link_RegisteAc.MouseLeave
        Me.Lab_Link_RegisteAc.ForeColor = System.Drawing.Color.LightSeaGreen
    End Sub
    Private Sub Lab_ForgetPassword_Click(sender As System.Object, e As System.EventArgs) Handles Lab_ForgetPassword.Click
        Process.Start("http://www.softplatform.example/renewpsw.php")
    End Sub
    Private Sub Lab_ForgetPassword_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Lab_ForgetPassword.MouseEnter
        Me.Lab_ForgetPassword.ForeColor = System.Drawing.Color.LightSeaGreen
    End Sub
    
    Private Sub Lab_ForgetPassword_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Lab_ForgetPassword.MouseLeave
        Me.Lab_ForgetPassword.ForeColor = System.Drawing.Color.DimGray
    End Sub


    Private Delegate Sub setImg(ByVal Bmp As Bitmap)
    Private Sub setPic(ByVal Bmp As Bitmap) '定义委托函数  
        Me.Pic_Verification.Image = Bmp '利用窗体控件  
        Me.Lnk_State.Text = "当前为微信扫码登录/注册"
    End Sub
    Delegate Sub UpdateState(ByVal StrData As String)
    ''' <summary>
    ''' Runs on the UI thread for each poll reply. The reply is split on "|", field 0 is a status
    ''' word and field 1 carries its data. Unlisted statuses, including an empty reply, change only
    ''' the colour and the enabled state.
    ''' </summary>
    Private Sub updateWeState(ByVal StrData As String)
        Debug.Print("UpdateState:Rand-->" & StrRandom & "---" & StrData)
        Dim retval As String() = StrData.Split("|")
        ' Each poll resets the link to disabled; only the registration case enables it again, so
        ' it stays clickable only while that status lasts.
        Me.Lnk_State.ForeColor = Color.Beige
        Me.Lnk_State.Enabled = False
        Select Case retval(0)

            Case "userlock"
                Me.Lnk_State.Text = "当前用户已被锁定，请联系客服!"
            Case "noshouquan"
                Me.Lnk_State.Text = "授权数不足或未获得登录授权!"
            Case "regstep2", "regok"
                Me.Lnk_State.Text = "请在网页上完善您的注册信息!"
                Me.Lnk_State.Enabled = True
                Me.Lnk_State.Tag = "http://www.softplatform.example/register2.php?wechat=" & retval(1)
                If isopenWeb Then
                    Process.Start(Lnk_State.Tag)
                    isopenWeb = False
                End If


            ' WeChat login: the user name comes from field 1 and the password is left empty, then
            ' the main form receives the full reply like a password login does.
            Case "islogin"
                Me.Lnk_State.Text = "登陆成功!"
                UserInfo.UserName = retval(1)
                UserInfo.PassWord = ""
                Frm_Main.AllAllows = StrData
                Frm_Main.UserLogin(UserInfo.UserName)
                If Wechat.IsAlive Then
                    Wechat.Abort()
                End If
                Me.Close()

            ' An expired QR code restarts the whole sequence. A Thread object cannot be started
            ' twice, so a new one is created, and it sends the current StrRandom to get a fresh
            ' scene id.
            Case "timeout"
                Me.Lnk_State.Text = "超时刷新中!"
                If Wechat.IsAlive Then
                    Wechat.Abort()
                End If
                Wechat = New System.Threading.Thread(AddressOf WechatSub)
                Wechat.Start()
                Debug.Print("--------------------------")
        End Select

    End Sub
End Class
