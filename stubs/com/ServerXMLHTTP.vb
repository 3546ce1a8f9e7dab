' Stand-in for the COM object Msxml2.ServerXMLHTTP, which Frm_login.gethtml makes with CreateObject.
' Only the members it calls; the request is a real one, made with HttpWebRequest (so http_proxy holds).
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("Msxml2.ServerXMLHTTP")>
Public Class ServerXMLHTTP
    Private request As HttpWebRequest
    Public Property ReadyState As Integer
    Public Property responseBody As Byte()

    Public Sub Open(method As String, url As String, async As Boolean)
        request = CType(WebRequest.Create(url), HttpWebRequest)
        request.Method = method
        ReadyState = 1
    End Sub

    Public Sub setRequestHeader(name As String, value As String)
        request.Headers.Set(name, value)
    End Sub

    Public Sub send()
        Using response = request.GetResponse(), body As New MemoryStream
            response.GetResponseStream().CopyTo(body)
            responseBody = body.ToArray()
        End Using
        ReadyState = 4
    End Sub
End Class
