Imports System.Net
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
''' <summary>
''' Each control shows one catalog entry and drives it through the caption of Btn_Option, which
''' serves as its state: "下载" (download), "暂停" (pause, while a transfer runs) and "运行" (run). Action
''' switches on that text, so every caption assignment here decides what the next click does.
''' </summary>
Public Class Ctl_SoftRectanglel
    Inherits System.Windows.Forms.UserControl

    Public Sub New(ByVal soft As AllSoft.soft)

        Debug.Print("Ctl_SoftRectanglel_New")

        ' 以下代码是生成 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 ‘InitializeComponent()’ 后添加任何初始化代码。

        Me.soft = soft
        Me.Name = soft.id

        '文件是否由于用户改动而丢失
        If soft.Myversion <> "0" AndAlso Not System.IO.File.Exists(MyFunction.config & soft.id & "\" & soft.soft_name & ".exe") Then
            ' A nonzero Myversion counts as installed, but if the exe under config\id\ is gone the
            ' entry is reset to "0" so it is offered for download again.
            soft.Myversion = "0"
            Debug.Print("文件改动")
        End If

        If soft.Myversion = "0" Then
            Btn_Option.Text = "下载"
        Else
            Btn_Option.Text = "运行"
            ' Kept in a field because Btn_Update is only shown once Load runs; for example
            ' Myversion "1.2" against version "1.3" gives True and the update button appears.
            Btn_Update_Visible = (soft.Myversion <> soft.version)
        End If

    End Sub
    Private Sub Ctl_SoftRectanglel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Debug.Print("Ctl_SoftRectanglel_Load")

        With soft
            Pic_Icon.ImageLocation = .pic
            Lab_Name.Text = .soft_name
            Lab_Desc.Text = .des
            Lab_Version.Text = .version
            Me.Tag = .softtype
            Me.Text = .status

            ' Must run after the label texts are set, since each position uses the width of the
            ' label before it: the version sits 10 px after the name and the new badge 10 px after
            ' the version.
            Lab_Version.Left = 10 + Lab_Name.Left + Lab_Name.Width
            Pic_New.Left = 10 + Lab_Version.Left + Lab_Version.Width

            If .isfree = "yes" Then Pic_Label.Visible = True
            If .isnew = "yes" Then Pic_New.Visible = True
        End With

        Btn_Update.Visible = Btn_Update_Visible

    End Sub

    Public soft As AllSoft.soft
    Private Btn_Update_Visible As Boolean

    Private Sub Btn_Option_Click(sender As Object, e As EventArgs) Handles Btn_Option.Click
        Action()
    End Sub

    '操作控件
    Public Function Action() As Boolean

        Debug.Print("按键名" & Btn_Option.Text & "现存" & soft.Myversion)

        ' The result is True only when this click started a download.
        Dim Downloading As Boolean = False

        Select Case Btn_Option.Text
            Case "下载"
                Downloading = True
                Download()
            Case "运行"
                Downloading = False
                ' An empty permission string means no one is logged in, so the login dialog opens
                ' instead of the program.
                If Frm_Main.AllAllows = "" Then
                    Frm_login.ShowDialog()
                ElseIf Frm_Main.AllAllows.IndexOf("<" & soft.id & ">") <> -1 Or soft.isfree = "yes" Then
                    Dim sl As String = MyFunction.config & soft.id & "\" & soft.soft_name & ".exe"
                    If System.IO.File.Exists(sl) Then
                        ' The path is quoted and the user name is passed as the argument, followed
                        ' by "||password" when a password is set. Shell does not wait for the
                        ' program to exit.
                        Shell("""" & sl & """ " & UserInfo.UserName & IIf(UserInfo.PassWord = "", "", "||" & UserInfo.PassWord), , False)
                    Else
                        Btn_Option.Text = "下载"
                        Frm_MsgBox.Show("程序不存在,请重新下载!", "下载", AddressOf Action)
                    End If
                Else
                    Frm_MsgBox.Show("您需要购买该软件授权才可运行!", "立即购买", Sub() Process.Start("http://www.store.example/buy.php?sign=" & MyFunction.GetString(UserInfo.UserName & "|" & soft.id)))
                End If

            Case "暂停"
                Downloading = False
                ' Hiding the progress bar below makes DownloadCompleted ignore this transfer,
                ' because both of its branches require Pic_Progress.Visible.
                myWebClient.Dispose()
                Pic_Progress.Visible = False
                Btn_Option.Text = "下载"
                Btn_Update.Visible = (soft.Myversion <> soft.version)
        End Select

        Return Downloading

    End Function

    Private WithEvents myWebClient As WebClient

    Sub Download()
        Pic_Progress.Width = 0
        Btn_Option.Text = "暂停"
        Btn_Update.Visible = False
        Pic_Progress.Visible = True
        ' A new WebClient is made on each call. WithEvents wires the progress and completion
        ' handlers to whichever instance the field holds.
        myWebClient = New WebClient
        Try
            ' DownloadFileAsync returns at once, so this Catch only sees synchronous failures such
            ' as a malformed link. Later errors arrive in DownloadCompleted.
            myWebClient.DownloadFileAsync(New Uri(soft.link_page), MyFunction.config & soft.id & ".ym")
        Catch ex As Exception
            Pic_Progress.Visible = False
            Btn_Option.Text = "下载"
            Frm_MsgBox.Show("服务器返回异常,请联系管理员", "确定", Sub() myWebClient.Dispose())
        End Try
    End Sub

    '下载事件          
    Private Sub ShowDownProgress(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles myWebClient.DownloadProgressChanged
        ' 625 px is the full bar, so 4,000 of 10,000 bytes gives 250 px.
        Pic_Progress.Width = CInt(e.BytesReceived * 625 / e.TotalBytesToReceive) '下载进度条
    End Sub
    Private Sub DownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles myWebClient.DownloadFileCompleted
        If e.Error Is Nothing And Pic_Progress.Visible = True Then '下载完成
            Pic_Progress.Visible = False '隐藏下载进度条
            ' The entry is marked installed only after unpacking, which makes the next click run
            ' the program.
            Unzip(MyFunction.config & soft.id & ".ym")
            soft.Myversion = soft.version
            Btn_Option.Text = "运行"
        ElseIf Pic_Progress.Visible = True Then '下载失败
            Pic_Progress.Visible = False
            Btn_Option.Text = "下载"
            Frm_MsgBox.Show("服务器返回异常,请联系管理员", "确定", Sub() myWebClient.Dispose())
        End If
    End Sub

    '解压缩
    Private Sub Unzip(ByVal Path As String)
        If Not File.Exists(Path) Then Exit Sub
        If Not Directory.Exists(Path.Replace(".ym", "\")) Then Directory.CreateDirectory(Path.Replace(".ym", "\"))
        ' The archive is a binary-serialized List(Of Mod_Zip.Father). config\42.ym unpacks into
        ' config\42\, and files with the same names are overwritten.
        Dim entries = CType(ByteArrayToObject(File.ReadAllBytes(Path)), List(Of Mod_Zip.Father))
        Path = Path.Replace(".ym", "\")
        For i As Integer = 0 To entries.Count - 1
            Dim entry = entries(i)
            If entry.isFile Then
                Dim fileEntry = CType(entry, Mod_Zip.Sun_File)
                File.WriteAllBytes(Path & fileEntry.Name, fileEntry.data)
            Else
                If Not Directory.Exists(Path & entry.Name) Then Directory.CreateDirectory(Path & entry.Name)
            End If
        Next
        ' Path now ends in "\". Stripping that and appending ".ym" rebuilds the archive name for
        ' deletion.
        File.Delete(Path.Substring(0, Path.Length - 1) & ".ym")
    End Sub

    '写出object
    Private Function ByteArrayToObject(arrBytes() As Byte) As Object
        Dim ms As New MemoryStream()
        ' The binder limits which types Deserialize may create.
        Dim binForm As New BinaryFormatter() With {.Binder = New ZipBinder}
        ms.Write(arrBytes, 0, arrBytes.Length)
        ms.Seek(0, SeekOrigin.Begin)
        ByteArrayToObject = binForm.Deserialize(ms)
    End Function
    '安装包只还原 Mod_Zip 的类型
    Private Class ZipBinder
        Inherits Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Types are matched on full name alone and assemblyName is ignored. Any other name throws,
        ''' which aborts Deserialize and so Unzip.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            For Each t In {GetType(List(Of Mod_Zip.Father)), GetType(Mod_Zip.Father()), GetType(Mod_Zip.Father), GetType(Mod_Zip.Sun_Dir), GetType(Mod_Zip.Sun_File)}
                If t.FullName = typeName Then Return t
            Next
            Throw New Runtime.Serialization.SerializationException(typeName)
        End Function
    End Class
    

    Private Sub Btn_Option_TextChanged(ByVal sender As System.Windows.Forms.Button, ByVal e As System.EventArgs) Handles Btn_Option.TextChanged
        ' Every caption change fires this handler, so the colour follows the state: green for run,
        ' grey otherwise.
        If sender.Text = "运行" Then
            sender.BackColor = Color.SeaGreen
        Else
            sender.BackColor = Color.DarkGray
        End If
    End Sub

    Private Sub Lab_Name_Click(sender As Object, e As EventArgs) Handles Lab_Name.Click
        MyFunction.openWeb(soft.id)
    End Sub

    Private Sub Btn_Update_Click(ByVal sender As System.Windows.Forms.Button, ByVal e As System.EventArgs) Handles Btn_Update.Click
        ' After confirmation, the update downloads and unpacks again over the existing folder.
        Frm_MsgBox.Show("请注意导出已有数据!", "确定更新", Sub() Download())
    End Sub

End Class
