' Stand-in for the COM object ADODB.Stream, which Frm_login.BytesToBstr makes with CreateObject.
' Only the members it calls: it holds the bytes written and reads them back as text in Charset.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

<ComVisible(True), ProgId("ADODB.Stream")>
Public Class Stream
    Private data As MemoryStream
    Public Property Type As Integer
    Public Property Mode As Integer
    Public Property Charset As String

    Public Property Position As Long
        Get
            Return data.Position
        End Get
        Set(value As Long)
            data.Position = value
        End Set
    End Property

    Public Sub Open()
        data = New MemoryStream
    End Sub

    Public Sub Write(bytes As Byte())
        data.Write(bytes, 0, bytes.Length)
    End Sub

    Public Function ReadText() As String
        Dim rest(CInt(data.Length - data.Position) - 1) As Byte
        data.Read(rest, 0, rest.Length)
        Return Encoding.GetEncoding(Charset).GetString(rest)
    End Function

    Public Sub Close()
        data.Dispose()
    End Sub
End Class
