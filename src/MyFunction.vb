' Shared helpers: an upper bound that never throws, a layered string encoding, a check of the VB
' settings store, and opening a web page with a query string.
Imports System
Imports System.Web
Imports System.Diagnostics
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Management

Module MyFunction
    Public config As String
    ''' <summary>
    ''' Returns -1 when UBound throws, e.g. when o is Nothing or not an array, so a loop from 0 to
    ''' the result runs no times.
    ''' </summary>
    Public Function MyUbound(ByVal o) As Integer
        Try
            Return UBound(o)
        Catch ex As Exception
            Return -1
        End Try
    End Function
    Function GetString(ByVal Str As String) As String
        ' Wraps and reverses the text, e.g. "ab" becomes "ymabmy" and then "ymbamy", before it is
        ' Base64-encoded, reversed and wrapped again.
        Str = StrReverse("ym" + Str + "my")
        Str = Convert.ToBase64String(System.Text.ASCIIEncoding.Default.GetBytes(Str))
        Str = StrReverse(Str)
        Str = Convert.ToBase64String(System.Text.ASCIIEncoding.Default.GetBytes("ym" + Str + "my"))
        Return Str
    End Function

    Public Sub TestSetting()
        ' Clears the key first when it is there, so the box shows only this write, or "fail".
        If GetAllSettings("prirezo", "setting") IsNot Nothing Then Call DeleteSetting("prirezo")
        Call SaveSetting("prirezo", "setting", "path", "test111111111111111111")
        MsgBox(GetSetting("prirezo", "setting", "path", "fail"))

    End Sub
    Public Sub openWeb(w As String)
        ' The query is w, a hyphen and Frm_Main.campaign, joined with no encoding.
        Process.Start("http://www.vendor-site.example/soft/?" + w + "-" + Frm_Main.campaign)
    End Sub

 
End Module
