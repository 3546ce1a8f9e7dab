' Stand-in for the platform's servers, which this machine cannot reach. It listens on 127.0.0.1 as the
' HTTP proxy that http_proxy names and answers every host by the path asked: the tool list, packages,
' icons, the account sign-in (over https only), and a plain stand-in of the WeChat sign-in service;
' https hosts through CONNECT. Every answer is computed from platform.txt and the request. Purchases:
' it answers unpaid; only a caller in its own process (a test) may mark a tool bought with Buy.
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Web

''' <summary>
''' The real WeChat qrcode/create service makes its own ticket for a scene, but this stub's ticket
''' is just the word scene followed by the scene id taken from the request body.
''' </summary>
Public Class Platform
    Private Version As String
    Private ReadOnly Tools As New List(Of String())
    Private ReadOnly Users As New Dictionary(Of String, String())
    Private ReadOnly Notices As New List(Of String)
    Public SceneSeconds As Integer = 120
    Private ReadOnly bought As New Dictionary(Of String, String)
    Private ReadOnly scenes As New Dictionary(Of String, Scene)
    Private ReadOnly token As String = Guid.NewGuid().ToString("N")
    Private ReadOnly certificate As X509Certificate2
    Private listener As TcpListener

    Private Class Scene
        Public Made As DateTime = DateTime.Now
        Public User As String
    End Class

    Public Sub New(dataFile As String, Optional pfxFile As String = Nothing)
        For Each line In File.ReadAllLines(dataFile)
            Dim f = line.Split(New String() {"||"}, StringSplitOptions.None)
            Select Case f(0)
                Case "version" : Version = f(1)
                Case "tool" : Tools.Add(f)
                Case "user" : Users(f(1)) = f
                Case "notice" : Notices.Add(f(1) & "~_~" & f(2))
            End Select
        Next
        If pfxFile IsNot Nothing Then certificate = New X509Certificate2(pfxFile, "")
    End Sub

    ''' <summary>Marks a tool bought by a user. Nothing in the data or in a request calls it.</summary>
    Public Sub Buy(user As String, id As String)
        SyncLock Me
            bought(user) = Ids(user) & "<" & id & ">"
        End SyncLock
    End Sub

    ''' <summary>Starts listening (port 0: any free one) and returns the port.</summary>
    Public Function Start(port As Integer) As Integer
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Call New Thread(AddressOf Accept) With {.IsBackground = True}.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub Accept()
        Do
            Dim client = listener.AcceptTcpClient()
            Call New Thread(Sub() Serve(client)) With {.IsBackground = True}.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Using client
            Try
                Dim s As Stream = client.GetStream()
                Dim head = ReadHead(s)
                If head(0).StartsWith("CONNECT ") Then
                    Dim ok = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    s.Write(ok, 0, ok.Length)
                    Dim tls As New SslStream(s)
                    tls.AuthenticateAsServer(certificate)
                    s = tls
                    head = ReadHead(s)
                End If
                Dim request = head(0).Split(" "c)
                Dim length = head.Where(Function(h) h.ToLower().StartsWith("content-length:")).Select(Function(h) CInt(h.Substring(15))).FirstOrDefault()
                Dim body(length - 1) As Byte
                Dim got = 0
                Do While got < length
                    got += s.Read(body, got, length - got)
                Loop
                Dim url As New Uri(New Uri("http://localhost/"), request(1))
                Dim answer As Object
                SyncLock Me
                    answer = Me.Answer(url.AbsolutePath, HttpUtility.ParseQueryString(url.Query), Encoding.UTF8.GetString(body), TypeOf s Is SslStream)
                End SyncLock
                Dim data As Byte() = If(TypeOf answer Is String, Encoding.UTF8.GetBytes(CStr(answer)), CType(answer, Byte()))
                Dim reply = Encoding.ASCII.GetBytes(If(answer Is Nothing, "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
                    "Content-Length: " & If(data Is Nothing, 0, data.Length) & vbCrLf & "Connection: close" & vbCrLf & "Proxy-Connection: close" & vbCrLf & vbCrLf)
                s.Write(reply, 0, reply.Length)
                If data IsNot Nothing Then s.Write(data, 0, data.Length)
                s.Flush()
            Catch ex As Exception
                Console.Error.WriteLine("platform: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Shared Function ReadHead(s As Stream) As String()
        Dim head As New MemoryStream
        Do Until head.Length >= 4 AndAlso Encoding.ASCII.GetString(head.ToArray(), CInt(head.Length) - 4, 4) = vbCrLf & vbCrLf
            Dim b = s.ReadByte()
            If b < 0 Then Throw New EndOfStreamException("connection closed before the request's head")
            head.WriteByte(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(head.ToArray()).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>The answer to a request: a String (sent as UTF-8), bytes, or Nothing for 404.</summary>
    Private Function Answer(path As String, q As Specialized.NameValueCollection, body As String, secure As Boolean) As Object
        Select Case path
            Case "/api/platform.php"
                Return Version & "^_^" & String.Concat(Tools.Select(Function(t) String.Join("||", t(1), t(2), t(3),
                    "http://platform.example/packages/" & t(1), t(4), t(5), t(6), "http://platform.example/icons/" & t(1) & ".png", t(7), t(8)) & ">.<")) &
                    "^_^" & String.Join("||", Notices)
            Case "/api/softlogin.php"
                If Not secure Then Return Nothing
                Dim u As String() = Nothing
                If Not Users.TryGetValue(q("UserName"), u) OrElse u(2) <> q("Password") Then Return "1"
                Return State(u, "3", "4", "7|" & Ids(u(1)))
            Case "/softsaoma.php"
                Dim n = (scenes.Count + 1001).ToString()
                scenes(n) = New Scene
                Return n
            Case "/softtoken.php"
                Return token
            Case "/cgi-bin/qrcode/create"
                If q("access_token") <> token Then Return "{""errcode"":40001,""errmsg"":""invalid credential""}"
                Dim n = Regex.Match(body, """scene_id"":(\d+)").Groups(1).Value
                Return "{""ticket"":""scene" & n & """,""expire_seconds"":604800,""url"":""http:\/\/weixin.qq.com\/q\/" & n & """}"
            Case "/cgi-bin/showqrcode"
                ' The real WeChat showqrcode service answers with a scannable QR code image for
                ' the ticket. This stub answers with a blank 128-by-128 PNG that has only the
                ' ticket written on it as text, so nothing can scan it, and a scan has to be made
                ' by requesting /scan.
                Return Png(q("ticket"))
            Case "/api/wxsoftcheck.php"
                Dim sc As Scene = Nothing
                If Not scenes.TryGetValue(q("ticket"), sc) OrElse (DateTime.Now - sc.Made).TotalSeconds > SceneSeconds Then Return "timeout"
                If sc.User Is Nothing Then Return ""
                If Not Users.ContainsKey(sc.User) Then Return "regstep2|" & q("ticket")
                Return State(Users(sc.User), "userlock", "noshouquan", "islogin|" & sc.User & "|" & Ids(sc.User))
            Case "/scan"
                ' The phone's part: the user named scans the QR code of the scene.
                If Not scenes.ContainsKey(q("scene")) Then Return Nothing
                scenes(q("scene")).User = q("user")
                Return "ok"
        End Select
        If path.StartsWith("/icons/") Then Return Png(Nothing)
        Dim tool = Tools.FirstOrDefault(Function(t) path = "/packages/" & t(1))
        If tool Is Nothing Then Return Nothing
        Dim files As New List(Of norvato.Mod_Zip.Father) From {
            New norvato.Mod_Zip.Sun_File(tool(2) & ".exe", File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tool.exe")))}
        Using ms As New MemoryStream
            Call New BinaryFormatter().Serialize(ms, files)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function State(user As String(), locked As String, full As String, ok As String) As String
        Return If(user(3) = "locked", locked, If(user(3) = "full", full, ok))
    End Function

    Private Function Ids(user As String) As String
        Return If(bought.ContainsKey(user), bought(user), "")
    End Function

    ''' <summary>A blank picture; the QR code's carries its ticket as text.</summary>
    Private Shared Function Png(text As String) As Byte()
        Using bmp As New Bitmap(128, 128), g = Graphics.FromImage(bmp), ms As New MemoryStream
            g.Clear(Color.White)
            If text IsNot Nothing Then g.DrawString(text, SystemFonts.DefaultFont, Brushes.Black, 4, 56)
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function
End Class
