Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' A Hashtable keyed by integer id whose values are soft entries, plus account fields and seven
''' Used slots.
''' </summary>
<Serializable()>
Public Class AllSoft
    Inherits Hashtable

    Public platFormVersion As String
    Public Notice() As String
    ''' <summary>
    ''' Seven id slots, indexes 0 to 6, packed toward the front; a freed slot at the end holds 0.
    ''' </summary>
    Public Used(6) As Integer
    Public UserName As String, Password As String
    ''' <summary>
    ''' Each soft copies Flag into Mylast when parsed, so entries whose Mylast differs after a
    ''' refresh were not in the latest list.
    ''' </summary>
    Public Flag As String '最后一次操作的时间
    ''' <summary>
    ''' Reset to 0 before each refresh, then counts entries flagged "yes".
    ''' </summary>
    Public status As Integer
    ''' <summary>
    ''' Raised on the worker thread started by GetData, so handlers run on that thread.
    ''' </summary>
    Public Event GetOver()


    Public Sub New(ByVal Data() As Byte)
        MyBase.New()
        Call SoftInput(Data)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Hashtable serializes through ISerializable, so only its entries travel through this path;
    ''' Save keeps the added fields in Soft.ymm instead.
    ''' </summary>
    Public Sub New(ByVal SerializationInfo As System.Runtime.Serialization.SerializationInfo, ByVal StreamingContext As System.Runtime.Serialization.StreamingContext)
        MyBase.New(SerializationInfo, StreamingContext)
    End Sub

    ''' <summary>
    ''' Writes the serialized table to Soft.ym and a pipe-joined line such as
    ''' "name|pw|5|9|0|0|0|0|0" to Soft.ymm; a '|' inside UserName or Password would shift every
    ''' later field on Read.
    ''' </summary>
    Public Sub Save()
        Dim tmp As String
        tmp = UserName & "|" & Password & "|" & Used(0) & "|" & Used(1) & "|" & Used(2) & "|" & Used(3) & "|" & Used(4) & "|" & Used(5) & "|" & Used(6)
        File.WriteAllBytes(config + "Soft.ym", SoftOutput)
        File.WriteAllBytes(config + "Soft.ymm", Encoding.UTF8.GetBytes(tmp))

    End Sub
    ''' <summary>
    ''' Entries are added, not replaced, so this is meant for an empty table; a repeated id makes
    ''' Hashtable.Add throw.
    ''' </summary>
    Public Sub Read()
        If File.Exists(config + "Soft.ym") Then Call SoftInput(File.ReadAllBytes(config + "Soft.ym"))
        If File.Exists(config + "Soft.ymm") Then
            ' Expects the nine fields in Save's order; fewer fields throw on indexing, and a
            ' non-numeric slot throws in CInt.
            Dim tmp = Split(Encoding.UTF8.GetString(File.ReadAllBytes(config + "Soft.ymm")), "|")
            UserName = tmp(0)
            Password = tmp(1)
            Used(0) = CInt(tmp(2))
            Used(1) = CInt(tmp(3))
            Used(2) = CInt(tmp(4))
            Used(3) = CInt(tmp(5))
            Used(4) = CInt(tmp(6))
            Used(5) = CInt(tmp(7))
            Used(6) = CInt(tmp(8))
        End If
    End Sub
    ''' <summary>
    ''' The loop only builds a debug string; the returned bytes come from the table alone.
    ''' </summary>
    Public Function SoftOutput() As Byte()
        Dim Data() As Byte
        Data = ObjectToByteArray(Me)
        Dim tmp As String = ""
        For i = 0 To 6
            tmp = tmp + Used(i).ToString + ","
        Next
        Debug.Print("SoftOutput" + tmp)
        Return Data
    End Function
    Public Sub SoftInput(ByVal Data() As Byte)
        Dim tmp As AllSoft = ByteArrayToObject(Data)
        For Each one In tmp
            Me.Add(one.key, one.value)
        Next
    End Sub

    Public Sub GetData()
        Dim t As New Threading.Thread(AddressOf GetDataThread)
        t.Start()
    End Sub

    Public Sub GetDataThread()
        ' Retries without delay until a fetch succeeds; each failure shows a modal MsgBox that
        ' pauses this thread until closed.
        Do While GetDataPro() = False

        Loop
        RaiseEvent GetOver()
    End Sub


    Public Function GetDataPro() As Boolean
        Try
            Dim userUrl As Uri = New Uri("http://platform.example/api/platform.php?action=list")
            Dim userRequest As HttpWebRequest = WebRequest.Create(userUrl)
            userRequest.Method = "GET"
            userRequest.KeepAlive = True
            userRequest.AllowAutoRedirect = True
            userRequest.Timeout = 30000
            userRequest.Headers.Set("Cookie", "Access=ACCESS_TOKEN_PLACEHOLDER")
            userRequest.UserAgent = "PlatformClient.exe"
            Dim userResponse As HttpWebResponse = userRequest.GetResponse()
            Dim userReader As StreamReader = New StreamReader(userResponse.GetResponseStream(), Encoding.GetEncoding("utf-8"))
            Dim tmp As String = userReader.ReadToEnd()
            ' The body splits into version, entry list and notices; fewer than three parts throws,
            ' is caught, and returns False.
            Dim t() As String = tmp.Split(New String() {"^_^"}, StringSplitOptions.None)
            userResponse.Close()

            platFormVersion = t(0)

            Dim b() As String = Split(t(1), ">.<")

            Me.Notice = t(2).Split(New String() {"||"}, StringSplitOptions.None)
            ' Set before parsing so every entry built in this pass stamps the same value into
            ' Mylast.
            Me.Flag = Date.UtcNow.ToString()
            status = 0
            ' Stops one short because the list ends with ">.<": "a>.<b>.<" splits into a, b and
            ' "", so i runs 0 to 1.
            For i = 0 To UBound(b) - 1
                ' The constructor adds or replaces itself in this table, so the instance is not
                ' used further here.
                Dim s As New soft(b(i), Me)
            Next i
            ' Ids are collected first because removing from a Hashtable while enumerating it
            ' throws.
            Dim deletesoft As New HashSet(Of Integer)
            For Each s In Me
                If Not DirectCast(s.Value(), soft).Mylast = Me.Flag Then    '软件被删除了
                    deletesoft.Add(DirectCast(s.Value(), soft).id)
                End If
            Next
            For Each s In deletesoft
                Me.Remove(s)
                Dim k As Integer = Array.IndexOf(Used, s) 'a favourite of it leaves too; later ones move up
                ' With Used = {5,7,9,0,0,0,0} and id 7 removed, k = 1 and indexes 2..6 move to
                ' 1..5, giving {5,9,0,0,0,0,0}; only the first match moves.
                If k >= 0 Then Array.Copy(Used, k + 1, Used, k, 6 - k) : Used(6) = 0
                Debug.Print("删除ID:" + CStr(s))
            Next

            ' Persists the merged table and account line after every successful refresh.
            Call Me.Save()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Debug.Print(ex.Message)
            Return False
        End Try
    End Function

    Private Function ObjectToByteArray(ByVal obj As Object) As Byte()
        If obj Is Nothing Then
            Return Nothing
        End If

        Dim binaryFormatter As New BinaryFormatter
        Dim memoryStream As New MemoryStream

        binaryFormatter.Serialize(memoryStream, obj)

        Return memoryStream.ToArray()
    End Function

    Private Function ByteArrayToObject(ByVal arrBytes() As Byte) As Object
        Dim memoryStream As New MemoryStream
        Dim binaryFormatter As New BinaryFormatter

        memoryStream.Write(arrBytes, 0, arrBytes.Length)
        memoryStream.Seek(0, SeekOrigin.Begin)
        Return binaryFormatter.Deserialize(memoryStream)
    End Function


    <Serializable()>
    Public Class soft
        Public id As Integer
        Public soft_name As String, version As String, Myversion As String, Mylast As String, link_page As String, softtype As String, status As String, isfree As String, isnew As String, des As String, pic As String
        ''' <summary>
        ''' Parses one "||"-separated record of at least ten fields; a non-numeric first field fails
        ''' the conversion to id.
        ''' </summary>
        Public Sub New(ByVal StrData As String, ByVal parent As AllSoft)
            Dim Data() As String = Split(StrData, "||")
            Mylast = parent.Flag
            id = Data(0)
            soft_name = Data(1)
            version = Data(2)
            link_page = Data(3)
            softtype = Data(4)
            ' "yes" entries are numbered 1, 2, 3… in list order within this refresh; all others
            ' get 0.
            If Data(5) = "yes" Then
                parent.status += 1
                status = parent.status
            Else
                status = 0
            End If
            des = Data(6)
            pic = Data(7)
            isfree = Data(8)
            isnew = Data(9)

            ' A known id is replaced but keeps its stored Myversion; a new id starts at "0".
            If parent.ContainsKey(id) Then
                Myversion = DirectCast(parent.Item(id), soft).Myversion
                parent.Item(id) = Me
            Else
                Myversion = "0"
                parent.Add(id, Me)
                Debug.Print("新增软件ID:" & id)
            End If
        End Sub
    End Class
End Class
