' Runs the borderless main window of a software hub. It lists the software records held in Af,
' lets the user arrange up to seven favourites by dragging, shows tools by category and rotates
' notices. Af.Read and Af.GetData start loading at form load. When Af raises GetOver, the panels
' are filled with one control per record and the splash label gives way to the recommendations.
' The seven-slot array Af.Used is the shared state behind the favourites: Filter_Main lays it out
' as draggable icons, Pic_MouseUp writes the dropped order back into it, and Filter_All mirrors it
' into the Pic_Used strip on the all-tools panel. Status codes sent by other apps through
' WM_COPYDATA open login or purchase prompts, and a named mutex stops a second copy from starting.
Imports System.Threading
Imports System.Runtime.InteropServices
Public Class Frm_Main
    Const platFormVersion As String = "20170222"
    ''' <summary>
    ''' 窗体无边框时移动
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ptDragStart As Point

    ''' <summary>
    ''' Windows message that carries a COPYDATASTRUCT in lParam; DefWndProc handles it to receive
    ''' status strings from other processes.
    ''' </summary>
    Const WM_COPYDATA As Integer = &H4A
    ''' <summary>
    ''' Layout follows the Win32 COPYDATASTRUCT so Message.GetLParam can read it out of lParam: a
    ''' pointer-sized tag, a byte count and the payload. The payload is marshalled as a pointer to
    ''' an ANSI string, so lpData arrives as a .NET String.
    ''' </summary>
    Public Structure COPYDATASTRUCT
        Dim dwData As IntPtr
        Dim cbData As Int32
        <MarshalAs(UnmanagedType.LPStr)> Dim lpData As String
    End Structure
    ''' <summary>
    ''' Declared WithEvents so GetOver can handle the event Af raises once its data is loaded. Af is
    ''' also enumerated as a collection of entries whose Value is an AllSoft.soft.
    ''' </summary>
    Public WithEvents Af As New AllSoft

    ''' <summary>
    ''' GCL_STYLE selects the window-class style word, and CS_DROPSHADOW is the class style bit that
    ''' draws a shadow under the window; both feed the SetClassLong call in Frm_Main_Load.
    ''' </summary>
    Const GCL_STYLE As Integer = -26
    Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' ANSI entry points of user32. They change the style of the window class, so the change
    ''' applies to windows of that class and not only to this form.
    ''' </summary>
    Public Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Int32, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32
    Public Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Int32, ByVal nIndex As Int32) As Int32

    ''' <summary>
    ''' Authorisation list made of markers of the form &lt;...&gt;. Filter_All and UserLogin search
    ''' it, and an empty value makes the favourites button open the login dialog instead of the
    ''' panel.
    ''' </summary>
    Public AllAllows As String
    ''' <summary>
    ''' Highest favourite slot index in use, as computed by Filter_Main. The drag code only
    ''' snapshots and moves Pic(0) to Pic(Usednum), and Pic_MouseUp clamps drops to slot Usednum.
    ''' </summary>
    Public Usednum As Integer
    ''' <summary>
    ''' Favourite icons on the all-tools panel, with their matching remove buttons in Pic_sub. Both
    ''' arrays are filled from designer controls in Frm_Main_Load and are indexed 0 to 6 like
    ''' Af.Used.
    ''' </summary>
    Public Pic_Used(6) As PictureBox
    Public Pic_sub(6) As PictureBox
    ''' <summary>
    ''' Holds the text of config\campaign.txt when that file exists at load; otherwise it stays
    ''' Nothing.
    ''' </summary>
    Public campaign As String

    ''' <summary>
    ''' Runs when Af raises GetOver. Each record gets a square tile in the all-tools panel and a row
    ''' in the category panel. Records with status 1 to 6 also take recommendation slot status-1, so
    ''' when two records share a status, only the one enumerated later is kept.
    ''' </summary>
    Private Sub GetOver() Handles Af.GetOver
        Dim cs(5) As Control
        For Each i As Object In Af '遍历哈希表
            Dim aSoft As AllSoft.soft = i.value '获得每条软件信息
            Me.Flp_AllType.Controls.Add(New Ctl_SoftSquare(aSoft)) '添加到已管理软件
            Me.FlP_OneType.Controls.Add(New Ctl_SoftRectanglel(aSoft)) '添加到单类型
            If aSoft.status <= 6 And aSoft.status <> 0 Then cs(aSoft.status - 1) = New Ctl_SoftRecommend(aSoft) '添加到推荐
        Next
        Me.Flp_Main_Recommend.Controls.AddRange(cs)
        ' CloseSplash is run through Invoke, so its control changes happen on the thread that owns
        ' the form.
        Me.Invoke(New DelegateSub(AddressOf CloseSplash)) '关闭欢迎屏幕
    End Sub
    ''' <summary>
    ''' Hides the loading label and shows the recommendations. The three navigation controls are
    ''' enabled here, once every tile exists.
    ''' </summary>
    Private Sub CloseSplash()
        Lab_Tap.Visible = False
        Flp_Main_Recommend.Visible = True
        Btn_Main_goOneType.Enabled = True
        Lab_Main_goOneType.Enabled = True
        Pic_Main_goAllType.Enabled = True
    End Sub
    ''' <summary>
    ''' Lays out the favourites strip from Af.Used, scanning from slot 6 down. Each empty slot hides
    ''' its icon and sets Usednum to one below that slot. When filled slots run contiguously from 0,
    ''' the last write leaves Usednum at the highest filled index. For example, with Used = {5, 9,
    ''' 0, 0, 0, 0, 0}, slot 2 sets Usednum to 1, and slots 1 and 0 are drawn at left 153 and 50.
    ''' With every slot empty, Usednum ends at -1.
    ''' </summary>
    Private Sub Filter_Main() '主面板分配管理常用
        Usednum = 6
        For i As Integer = 6 To 0 Step -1
            If Af.Used(i) = 0 Then '判断管理时是否已有空缺
                Usednum = i - 1
                Pic(i).Visible = False
            Else
                ' Slot i sits at left i*103 + PicLft, so slot 3 sits at 359. The Tag keeps the
                ' tool id so Pic_Click and Pic_MouseUp can read it back.
                Pic(i).SetBounds(i * 103 + PicLft, PicTop, PicWth, PicWth) '重新定位
                Pic(i).SizeMode = PictureBoxSizeMode.StretchImage
                ' Af is indexed by the tool id stored in Af.Used to fetch the record and its
                ' picture location.
                Pic(i).ImageLocation = CType(Af(Af.Used(i)), AllSoft.soft).pic
                Pic(i).Tag = Af.Used(i)
                Pic(i).Visible = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Brings the all-tools panel in line with Af.Used and AllAllows. It then copies each
    ''' favourite's icon into its Pic_Used slot and swaps empty slots to the placeholder. It is
    ''' called after changes to favourites, after login and when the All/Authorised toggle changes.
    ''' </summary>
    Public Sub Filter_All()
        Dim m As Integer
        Dim square As Ctl_SoftSquare
        Dim j As Integer
        Debug.Print("授权信息:" & AllAllows & "授权完成")
        Dim available As Boolean = True
        For i As Integer = 0 To Flp_AllType.Controls.Count - 1 '遍历所有软件面板
            square = Flp_AllType.Controls(i)
            ' Looks for this tile's id among the seven favourites. If the id appears more than
            ' once, m ends on the highest matching slot.
            For j = 0 To 6
                If Af.Used(j) = square.soft.id Then
                    available = False
                    m = j
                End If
            Next
            ' AllAllows is matched on "<" & Name & ">" markers, and a nonzero InStr position
            ' counts as authorised. available is False for any tool already in Af.Used, which hides
            ' it in both modes.
            Flp_AllType.Controls(i).Visible = ((Me.isAll Or InStr(Me.AllAllows, "<" & square.Name & ">")) And available) '显示全部或已授权且不在常用中的软件
            Debug.Print(Me.AllAllows & "--" & InStr(Me.AllAllows, "<" & square.Name & ">") & "--" & square.Name)
            ' available is reset here so the next tile starts out unblocked; this branch runs only
            ' when a match was found.
            If Not available Then
                Pic_Used(m).ImageLocation = square.Pic_Icon.ImageLocation '更新管理常用图片
                available = True
            End If
        Next
        ' Empty slots get the placeholder image and their remove button is hidden; filled slots
        ' show the button.
        For i As Integer = 0 To 6 '检查管理常用是否都是空的
            If Af.Used(i) = 0 Then
                Pic_Used(i).Image = My.Resources.zhanwei
                Pic_sub(i).Visible = False
            Else
                Pic_sub(i).Visible = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles WM_COPYDATA here and passes every other message to the base class. The payload is
    ''' split on "||": field 1 is a status code that picks the prompt, and field 0 is joined with
    ''' the user name into the sign parameter of the purchase page. Codes 2, 7 and 8 and any unknown
    ''' code do nothing. A payload without "||" raises IndexOutOfRangeException at the split.
    ''' </summary>
    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message) '接收App发来的消息
        Select Case m.Msg
            Case WM_COPYDATA
                Dim o As New COPYDATASTRUCT
                ' GetLParam marshals the structure pointed to by lParam into a new COPYDATASTRUCT,
                ' turning lpData into a managed string.
                o = m.GetLParam(o.GetType)
                Dim Str As String = o.lpData
                Select Case Str.Split(New String() {"||"}, StringSplitOptions.None)(1)
                    Case "1" '未登录
                        ' ShowDialog blocks inside this message handler until the login form
                        ' closes.
                        Frm_login.ShowDialog()
                    Case "2" '已经登录 重复打开..
                    Case "3" '被锁定
                        Frm_MsgBox.Show("您的账户已被锁定!" & vbCrLf & "请联系客服", "进入官网", Sub() Process.Start("http://www.softhub.example/softcenter_yewu.php"))

                    Case "4" '没有授权
                        ' The purchase button opens the buy page. Its sign value is
                        ' MyFunction.GetString applied to the user name, a pipe and payload field
                        ' 0.
                        Frm_MsgBox.Show("您需要购买该软件授权才可运行!", "立即购买", Sub() Process.Start("http://www.softhub.example/buy.php?sign=" & MyFunction.GetString(UserInfo.UserName & "|" & Str.Split(New String() {"||"}, StringSplitOptions.None)(0))))
                    Case "7" '本地找不到APP

                    Case "8" '打开登陆窗体
                End Select
            Case Else
                MyBase.DefWndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' Looks up the category row whose Name equals the id's text and asks it to act. Only when that
    ''' row's Action returns True does the window switch to the category panel for the tool's type,
    ''' pushing the recommendations off-screen to left -900.
    ''' </summary>
    Public Sub Action(id As Integer)
        Dim TempCtl As Ctl_SoftRectanglel = FlP_OneType.Controls(CStr(id))
        If TempCtl.Action() Then
            Me.Pic_AllType_Back.Visible = True
            Me.Flp_Main_Recommend.Left = -900
            Me.Pnl_OneType.Show()
            SetOneType(TempCtl.soft.softtype)
            adapt_OneType()
        End If
    End Sub
    ''' <summary>
    ''' Kept in a field so the named mutex stays owned while the form lives.
    ''' </summary>
    Private mutex As System.Threading.Mutex

    Private Sub Frm_Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim flag As Boolean
        ' Requests initial ownership of a mutex named after the product. flag comes back False
        ' when another process already created it, and End then stops this copy at once.
        mutex = New System.Threading.Mutex(True, Application.ProductName, flag)
        If flag = False Then
            MsgBox("应用程序已经运行!", vbInformation, "提示")
            End
        End If
        ' The config folder under the startup path is created first, before Af.Read and Af.GetData
        ' run and before campaign.txt is looked for.
        MyFunction.config = Application.StartupPath & "\config\"
        If Not System.IO.Directory.Exists(MyFunction.config) Then
            System.IO.Directory.CreateDirectory(MyFunction.config)
        End If
        Af.Read()  '载入软件信息
        Af.GetData()  '载入网站数据
        '设置底面带柔光
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)

        ' Thumb travel for the all-tools scrollbar runs from the panel's top to the point where
        ' the thumb's bottom meets the panel's bottom. For example, a panel top of 80, a height of
        ' 400 and a thumb of 40 give a range of 80 to 440.
        TrackTopMax = Me.Flp_AllType.Top + Me.Flp_AllType.Height - Pic_AllType_Track.Height
        TrackTopMin = Me.Flp_AllType.Top

        TrackInOneTopMax = Me.FlP_OneType.Top + Me.FlP_OneType.Height - Pic_TrackInOne.Height
        TrackInOneTopMin = Me.FlP_OneType.Top

        ' Each icon and its remove button route to Pic_Used_Click, which reads the slot number
        ' from the trailing digit of the control name. The names must therefore keep the pattern
        ' Pic_UsedN and Pic_subN.
        Pic_Used(0) = Pic_Used0
        AddHandler Pic_Used(0).Click, AddressOf Pic_Used_Click
        Pic_Used(1) = Pic_Used1
        AddHandler Pic_Used(1).Click, AddressOf Pic_Used_Click
        Pic_Used(2) = Pic_Used2
        AddHandler Pic_Used(2).Click, AddressOf Pic_Used_Click
        Pic_Used(3) = Pic_Used3
        AddHandler Pic_Used(3).Click, AddressOf Pic_Used_Click
        Pic_Used(4) = Pic_Used4
        AddHandler Pic_Used(4).Click, AddressOf Pic_Used_Click
        Pic_Used(5) = Pic_Used5
        AddHandler Pic_Used(5).Click, AddressOf Pic_Used_Click
        Pic_Used(6) = Pic_Used6
        AddHandler Pic_Used(6).Click, AddressOf Pic_Used_Click

        Pic_sub(0) = Pic_sub0 '子按钮
        AddHandler Pic_sub(0).Click, AddressOf Pic_Used_Click
        Pic_sub(1) = Pic_sub1
        AddHandler Pic_sub(1).Click, AddressOf Pic_Used_Click
        Pic_sub(2) = Pic_sub2
        AddHandler Pic_sub(2).Click, AddressOf Pic_Used_Click
        Pic_sub(3) = Pic_sub3
        AddHandler Pic_sub(3).Click, AddressOf Pic_Used_Click
        Pic_sub(4) = Pic_sub4
        AddHandler Pic_sub(4).Click, AddressOf Pic_Used_Click
        Pic_sub(5) = Pic_sub5
        AddHandler Pic_sub(5).Click, AddressOf Pic_Used_Click
        Pic_sub(6) = Pic_sub6
        AddHandler Pic_sub(6).Click, AddressOf Pic_Used_Click

        ' The seven draggable favourite icons are created in code and all share the same four
        ' handlers; Filter_Main later positions and shows them.
        For i As Integer = 0 To 6
            Pic(i) = New PictureBox
            AddHandler Pic(i).MouseDown, AddressOf Pic_MouseDown
            AddHandler Pic(i).MouseMove, AddressOf Pic_MouseMove
            AddHandler Pic(i).MouseUp, AddressOf Pic_MouseUp
            AddHandler Pic(i).Click, AddressOf Pic_Click
            Pic(i).Cursor = Cursors.Hand
            Pnl_Main_Used.Controls.Add(Pic(i))
        Next
        If System.IO.File.Exists(MyFunction.config & "campaign.txt") Then
            campaign = My.Computer.FileSystem.ReadAllText(MyFunction.config & "campaign.txt")
        End If
    End Sub
    ''' <summary>
    ''' A click counts only if the icon still sits where the press began, so releasing a drag in
    ''' another slot reorders without launching. The Tag holds the tool id.
    ''' </summary>
    Private Sub Pic_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.left = CurPs Then Action(sender.tag)
    End Sub
    ''' <summary>
    ''' Removes favourite m by shifting every later slot one place left and clearing slot 6. With
    ''' Used = {3, 7, 9, 0, 0, 0, 0} and m = 1, the result is {3, 9, 0, 0, 0, 0, 0}; Filter_All then
    ''' redraws the strip.
    ''' </summary>
    Private Sub Pic_Used_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim m As Integer = CInt(sender.name.replace("Pic_Used", "").Replace("Pic_sub", ""))
        Dim IsMove As Boolean = False
        For i As Integer = 0 To 6
            If i = m Then IsMove = True
            If IsMove Then
                If i = 6 Then
                    Af.Used(i) = Nothing
                Else
                    Af.Used(i) = Af.Used(i + 1)
                End If
            End If
        Next
        Filter_All()
    End Sub
    ''' <summary>
    ''' The start point is kept in client coordinates. Because the form moves under the mouse, each
    ''' MouseMove measures its offset from that same point and adds it to the location.
    ''' </summary>
    Private Sub Frm_Main_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            m_ptDragStart.X = e.X
            m_ptDragStart.Y = e.Y
        End If
    End Sub

    Private Sub Frm_Main_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim ptNewLocation As Point = Me.Location
            Dim dx As Integer = e.X - m_ptDragStart.X
            Dim dy As Integer = e.Y - m_ptDragStart.Y
            ' Moves of one pixel or less are ignored.
            If (Math.Abs(dx) > 1 OrElse Math.Abs(dy) > 1) Then
                Me.Location = New Point(ptNewLocation.X + dx, ptNewLocation.Y + dy)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Begins a favourite drag. CurPs keeps the starting left edge, and PicLeft snapshots icons 0
    ''' to Usednum so calcPosition always works from the original layout. The timer keeps re-running
    ''' calcPosition while the mouse moves.
    ''' </summary>
    Public Sub Pic_MouseDown(ByVal sender As PictureBox, ByVal e As MouseEventArgs)
        sender.Cursor = Cursors.NoMoveHoriz
        MouseX = e.X
        CurPs = sender.Left
        IsMoving = True
        sender.BringToFront()
        For i As Integer = 0 To Usednum
            PicLeft(i) = Pic(i).Left
        Next
        senderTemp = sender
        Tmr_CalcPosition.Enabled = True
    End Sub
    Private Sub Pic_MouseMove(ByVal sender As PictureBox, ByVal e As MouseEventArgs)
        If IsMoving Then
            ' The icon moves by the difference between the current mouse X and the grab point,
            ' both in the icon's own coordinates.
            sender.Left = sender.Left - MouseX + e.X
        End If
    End Sub
    ''' <summary>
    ''' Ends the drag: a last calcPosition settles the other icons, then the dropped icon snaps to a
    ''' slot. With Usednum 3, the slots span 50 to 359. A drop at 300 gives (250 \ 103) = 2 and
    ''' lands at 256, a drop at 400 is clamped to 359, and a drop at 20 is clamped to 50.
    ''' </summary>
    Private Sub Pic_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        sender.Cursor = Cursors.Hand
        IsMoving = False
        Tmr_CalcPosition.Enabled = False
        calcPosition(sender)

        If sender.left > Usednum * 103 + PicLft Then
            sender.left = Usednum * 103 + PicLft
        ElseIf sender.left < PicLft Then
            sender.left = PicLft
        Else
            sender.left = ((sender.left - PicLft) \ 103) * 103 + PicLft
        End If
        ' Each slot takes the Tag of the shown icon whose left edge sits exactly on it. A slot with
        ' no shown icon there keeps its previous value.
        For i As Integer = 0 To 6
            For j As Integer = 0 To 6
                If Pic(j).Visible AndAlso Pic(j).Left = i * 103 + PicLft Then
                    Af.Used(i) = Pic(j).Tag
                End If
            Next
        Next
        ' Builds a comma-separated list of the slots, used only for the debug output.
        Dim usedList As String = ""
        For i As Integer = 0 To 6
            usedList = usedList & Af.Used(i) & ","
        Next
        Debug.Print(usedList)
    End Sub
    ''' <summary>
    ''' IsMoving is shared by the favourite drag and both scroll thumbs; TrackY is the grab offset
    ''' inside a thumb.
    ''' </summary>
    Dim CurPs As Integer, TrackY As Integer
    Dim IsMoving As Boolean
    Dim MouseX As Integer
    ''' <summary>
    ''' Slides the other favourites aside while one is dragged. slotLeft is the slot under the
    ''' dragged icon's left edge. Icons lying between the start slot (CurPs) and that slot move one
    ''' step of 103 toward the start. For example, dragging from 50 to 262 gives slotLeft 256, so
    ''' the icons at 153 and 256 move to 50 and 153. All others return to their recorded PicLeft.
    ''' </summary>
    Private Sub calcPosition(ByVal sender As PictureBox)
        Dim slotLeft As Integer = ((sender.Left - PicLft) \ 103) * 103 + PicLft
        Dim draggedLeft As Boolean = CurPs > slotLeft
        For i As Integer = 0 To Usednum
            If (PicLeft(i) > CurPs And PicLeft(i) <= slotLeft) Or (PicLeft(i) < CurPs And PicLeft(i) >= slotLeft) Then
                Debug.Print(PicLeft(i) & "--" & Usednum)
                If draggedLeft Then
                    Pic(i).Left = PicLeft(i) + 103
                Else
                    Pic(i).Left = PicLeft(i) - 103
                End If
            ElseIf PicLeft(i) <> CurPs Then
                Pic(i).Left = PicLeft(i)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Timer ticks carry no icon, so the dragged PictureBox is handed over through senderTemp,
    ''' which Pic_MouseDown sets.
    ''' </summary>
    Private Sub Tmr_CalcPosition_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_CalcPosition.Tick
        calcPosition(senderTemp)
    End Sub
    ''' <summary>
    ''' Pic holds the seven draggable icons, and PicLeft holds their left edges as snapshotted at
    ''' the start of a drag.
    ''' </summary>
    Public Pic(6) As PictureBox
    Public PicLeft(6) As Integer
    ''' <summary>
    ''' PicWth plus PicItv is 103, the slot pitch written as a literal throughout the layout and
    ''' drag code.
    ''' </summary>
    Const PicWth As Integer = 68       '软件图标的宽高
    Const PicItv As Integer = 35       '软件图标表格的层距
    Const PicTop As Integer = 23       '软件图标离上边
    Const PicLft As Integer = 50       '软件图标离左边
    Dim senderTemp As PictureBox      '移动软件计算位置使用变量，用定时器传递PictureBox的值
    Dim TrackTopMax As Integer, TrackTopMin As Integer
    Dim TrackInOneTopMax As Integer, TrackInOneTopMin As Integer
    ''' <summary>
    ''' Called with the user name after a successful login. Af is saved before the panels are
    ''' refreshed, and Filter_Main then redraws the favourites strip.
    ''' </summary>
    Public Sub UserLogin(ByVal str As String)  '登录成功后的操作
        Me.BringToFront()
        Me.Pic_Login.Enabled = False
        Me.Lab_UserName.Text = "当前用户：" & str
        Me.Lab_UserName.Visible = True
        Me.Lab_PleaseLogin.Visible = False
        Me.Af.Save()
        Dim temp As Ctl_SoftRectanglel
        For i As Integer = 0 To Me.FlP_OneType.Controls.Count - 1
            temp = Me.FlP_OneType.Controls(i)
            ' Authorised tools are marked by id here, while Filter_All matches by control Name.
            If AllAllows.IndexOf("<" & temp.soft.id & ">") <> -1 Then
                temp.Pic_Label.Visible = True
                temp.Pic_Label.Image = My.Resources.sq
            End If
        Next
        Filter_All()
        Filter_Main()
    End Sub
    Private isAll As Boolean
    ''' <summary>
    ''' The two toggle buttons swap colours to show the active mode, and isAll feeds the visibility
    ''' test in Filter_All.
    ''' </summary>
    Private Sub But_AllType_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_AllType_All.Click '点击全部按钮
        But_AllType_All.BackColor = System.Drawing.ColorTranslator.FromHtml("#0FCDCB")
        But_AllType_Allow.BackColor = System.Drawing.ColorTranslator.FromHtml("#27A6AC")
        isAll = True
        Filter_All()
        adapt_AllType()
    End Sub

    Private Sub But_AllType_Allow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_AllType_Allow.Click '点击已授权按钮
        But_AllType_All.BackColor = System.Drawing.ColorTranslator.FromHtml("#27A6AC")
        But_AllType_Allow.BackColor = System.Drawing.ColorTranslator.FromHtml("#0FCDCB")
        isAll = False
        Filter_All()
        adapt_AllType()
    End Sub

    Private Sub Pic_AllType_Track_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_AllType_Track.MouseMove
        ' IsMoving is shared with the favourites drag. The thumb moves only while its own MouseDown
        ' has set it.
        If IsMoving Then
            ' New thumb top follows the mouse while keeping the grab offset. Positions outside the
            ' travel range are dropped, so the thumb stops at its ends. For example, with a travel
            ' range of 100 to 300 and the thumb at 200, the panel scrolls to half of
            ' VerticalScroll.Maximum - Height + 1.
            Dim tmp = sender.Top - TrackY + e.Y
            If tmp <= TrackTopMax And tmp >= TrackTopMin Then
                sender.Top = tmp
                Flp_AllType.AutoScrollPosition = New Point(0, (Flp_AllType.VerticalScroll.Maximum - Flp_AllType.Height + 1) * (tmp - TrackTopMin) / (TrackTopMax - TrackTopMin))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same mapping as the all-tools thumb, applied to the category panel and its own
    ''' travel range.
    ''' </summary>
    Private Sub Pic_TrackInOne_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_TrackInOne.MouseMove
        If IsMoving Then
            Dim tmp = sender.Top - TrackY + e.Y
            If tmp <= TrackInOneTopMax And tmp >= TrackInOneTopMin Then
                sender.Top = tmp
                FlP_OneType.AutoScrollPosition = New Point(0, (FlP_OneType.VerticalScroll.Maximum - FlP_OneType.Height + 1) * (tmp - TrackInOneTopMin) / (TrackInOneTopMax - TrackInOneTopMin))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows only the rows whose Tag equals Type and resets the thumb. It then highlights that
    ''' category's tab and records it in dingwei (2, 3 or 4). An unrecognised Type still filters
    ''' rows but leaves the tab images and dingwei unchanged.
    ''' </summary>
    Public Sub SetOneType(Type As String)
        ' 隐藏与显示二级页面上的软件面板
        For i As Integer = 0 To Me.FlP_OneType.Controls.Count - 1
            Me.FlP_OneType.Controls(i).Visible = (Me.FlP_OneType.Controls(i).Tag = Type)
        Next
        adapt_OneType()

        '设置面板按钮组图片
        Select Case Type
            Case "SEO类软件"
                Me.Pic_推荐软件.Image = My.Resources.box2
                dingwei = 2
                Me.Pic_SEO软件.Image = My.Resources.SEO
                Me.Pic_营销软件.Image = My.Resources.yx1
                Me.Pic_外贸软件.Image = My.Resources.waimao1
            Case "营销类软件"
                Me.Pic_推荐软件.Image = My.Resources.box2
                dingwei = 3
                Me.Pic_SEO软件.Image = My.Resources.SEO1
                Me.Pic_营销软件.Image = My.Resources.yx
                Me.Pic_外贸软件.Image = My.Resources.waimao1
            Case "外贸辅助类软件"
                Me.Pic_推荐软件.Image = My.Resources.box2
                dingwei = 4
                Me.Pic_SEO软件.Image = My.Resources.SEO1
                Me.Pic_营销软件.Image = My.Resources.yx1
                Me.Pic_外贸软件.Image = My.Resources.waimao
        End Select
    End Sub
    ''' <summary>
    ''' Releasing either thumb clears the shared IsMoving flag.
    ''' </summary>
    Private Sub Pic_Track_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_TrackInOne.MouseUp, Pic_AllType_Track.MouseUp
        IsMoving = False
    End Sub

    ''' <summary>
    ''' Shows the thumb only when the panel's own vertical scrollbar is visible, and puts it back at
    ''' the top of its travel.
    ''' </summary>
    Public Sub adapt_AllType() '任何情况改变后的重新调整
        Me.Pic_AllType_Track.Visible = Me.Flp_AllType.VerticalScroll.Visible
        Me.Pic_AllType_Track.Top = TrackTopMin
        FlP_OneType.Focus()
    End Sub
    Public Sub adapt_OneType() '任何情况改变后的重新调整
        Me.Pic_TrackInOne.Visible = Me.FlP_OneType.VerticalScroll.Visible
        Me.Pic_TrackInOne.Top = TrackInOneTopMin
        FlP_OneType.Focus()
    End Sub

    Private Sub Flp_AllType_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Flp_AllType.MouseWheel
        ' AutoScrollPosition reads back as a negative offset, hence the minus sign. When the panel
        ' is scrolled by half the range, Y is minus half the range and the thumb lands halfway
        ' between TrackTopMin and TrackTopMax.
        Pic_AllType_Track.Top = TrackTopMin - (TrackTopMax - TrackTopMin) * Flp_AllType.AutoScrollPosition.Y / (Flp_AllType.VerticalScroll.Maximum - Flp_AllType.Height + 1)
    End Sub

    Private Sub FlP_OneType_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FlP_OneType.MouseWheel
        Pic_TrackInOne.Top = TrackInOneTopMin - (TrackInOneTopMax - TrackInOneTopMin) * FlP_OneType.AutoScrollPosition.Y / (FlP_OneType.VerticalScroll.Maximum - FlP_OneType.Height + 1)
    End Sub
    Private Sub Pic_MinSize_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_MinSize.MouseEnter
        Pic_MinSize.Image = My.Resources.zx_1
    End Sub

    ''' <summary>
    ''' End stops the whole process when this form closes, so any saving must happen before Close is
    ''' called.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub

    Private Sub Pic_MinSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_MinSize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Pic_MinSize_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_MinSize.MouseLeave
        Pic_MinSize.Image = My.Resources.zx
    End Sub

    Private Sub Pic_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Close.Click
        ' Af is saved before Close because FormClosing ends the process.
        Af.Save() '保存信息
        Me.Close()
    End Sub

    Private Sub Pic_Close_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic_Close.MouseEnter
        Pic_Close.Image = My.Resources.gb_1
    End Sub

    Private Sub Pic_Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic_Close.MouseLeave
        Pic_Close.Image = My.Resources.gb
    End Sub

#Region "标签悬浮变色"
    Private Sub Lab_Head_MouseEnter(ByVal sender As Label, ByVal e As System.EventArgs) Handles Lab_Head_Join.MouseEnter, Lab_Head_News.MouseEnter, Lab_Head_Site.MouseEnter
        sender.ForeColor = Color.Gold
    End Sub
    Private Sub Lab_Head_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lab_Head_Join.MouseLeave, Lab_Head_News.MouseLeave, Lab_Head_Site.MouseLeave
        sender.ForeColor = Color.White
    End Sub
#End Region

    Private Sub Pic_Login_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Login.MouseEnter
        Pic_Login.Image = My.Resources.lg1
    End Sub

    Private Sub Pic_Login_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Login.MouseLeave
        Pic_Login.Image = My.Resources.lg_1
    End Sub

    ''' <summary>
    ''' An empty AllAllows sends the user to the login dialog. Otherwise the all-tools panel is
    ''' shown on top and refreshed, and the recommendations move out of view to left -900 until
    ''' ShowMe brings them back.
    ''' </summary>
    Private Sub Pic_Main_goAllType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Main_goAllType.Click, Lab_Lable_管理常用软件.Click
        If AllAllows = "" Then
            Frm_login.ShowDialog()
        Else
            Me.Pic_AllType_Back.Visible = True
            Me.Pnl_AllType.Show()
            Me.Pnl_AllType.BringToFront()
            Filter_All()
            adapt_AllType()
            Me.Flp_Main_Recommend.Left = -900
        End If
    End Sub

    Private Sub Pic_Main_goAllType_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Main_goAllType.MouseEnter
        Pic_Main_goAllType.Image = My.Resources.jia1
    End Sub

    Private Sub Pic_Main_goAllType_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Main_goAllType.MouseLeave
        Pic_Main_goAllType.Image = My.Resources.jia
    End Sub

    Private Sub Lab_Main_goOneType_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Main_goOneType.MouseEnter
        Lab_Main_goOneType.ForeColor = System.Drawing.Color.Beige
    End Sub

    Private Sub Lab_Main_goOneType_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Main_goOneType.MouseLeave
        Lab_Main_goOneType.ForeColor = System.Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' Favourites can only be reordered or removed on the all-tools panel, so the main strip is
    ''' redrawn only when leaving that panel.
    ''' </summary>
    Private Sub Pic_AllType_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_AllType_Back.Click
        If Me.Pnl_AllType.Visible Then Filter_Main()
        Me.Pic_AllType_Back.Visible = False
        Me.Pnl_AllType.Visible = False
        Me.Pnl_OneType.Visible = False
        ShowMe()
    End Sub

    Private Sub Pic_AllType_Back_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_AllType_Back.MouseEnter
        Me.Pic_AllType_Back.Image = My.Resources.fh1
    End Sub

    Private Sub Pic_AllType_Back_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_AllType_Back.MouseLeave
        Me.Pic_AllType_Back.Image = My.Resources.fanhui
    End Sub

    ''' <summary>
    ''' Shows every category row whose Text is not "0", and marks the recommendation tab as selected
    ''' with dingwei 1.
    ''' </summary>
    Private Sub Pic_推荐软件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_推荐软件.Click
        For i As Integer = 0 To Me.FlP_OneType.Controls.Count - 1
            Me.FlP_OneType.Controls(i).Visible = (Me.FlP_OneType.Controls(i).Text <> "0")
        Next
        adapt_OneType()
        Me.Pic_推荐软件.Image = My.Resources.box
        dingwei = 1
        Me.Pic_SEO软件.Image = My.Resources.SEO1
        Me.Pic_营销软件.Image = My.Resources.yx1
        Me.Pic_外贸软件.Image = My.Resources.waimao1
    End Sub
    ''' <summary>
    ''' Hover images are swapped only for tabs that are not selected, so the selected tab keeps its
    ''' highlight.
    ''' </summary>
    Private Sub Pic_推荐软件_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_推荐软件.MouseEnter
        If dingwei <> 1 Then
            Me.Pic_推荐软件.Image = My.Resources.box1
        End If
    End Sub

    Private Sub Pic_推荐软件_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_推荐软件.MouseLeave
        If dingwei <> 1 Then
            Me.Pic_推荐软件.Image = My.Resources.box2
        End If
    End Sub

    Private Sub Pic_SEO软件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_SEO软件.Click
        SetOneType("SEO类软件")
    End Sub

    Private Sub Pic_营销软件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_营销软件.Click
        SetOneType("营销类软件")
    End Sub
    Private Sub Pic_外贸软件_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_外贸软件.Click
        SetOneType("外贸辅助类软件")
    End Sub
    ''' <summary>
    ''' Selected category tab: 1 for recommendations, 2 for SEO, 3 for marketing and 4 for
    ''' foreign-trade tools, as set by Pic_推荐软件_Click and SetOneType.
    ''' </summary>
    Dim dingwei As Integer
    Private Sub Pic_营销软件_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_营销软件.MouseEnter
        If dingwei <> 3 Then
            Me.Pic_营销软件.Image = My.Resources.yx2
        End If
    End Sub

    Private Sub Pic_SEO软件_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_SEO软件.MouseEnter
        If dingwei <> 2 Then
            Me.Pic_SEO软件.Image = My.Resources.SEO2
        End If
    End Sub
    Private Sub Pic_SEO软件_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_SEO软件.MouseLeave
        If dingwei <> 2 Then
            Me.Pic_SEO软件.Image = My.Resources.SEO1
        End If
    End Sub
    Private Sub Pic_外贸软件_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_外贸软件.MouseEnter
        If dingwei <> 4 Then
            Me.Pic_外贸软件.Image = My.Resources.waimao2
        End If
    End Sub
    Private Sub Pic_外贸软件_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_外贸软件.MouseLeave
        If dingwei <> 4 Then
            Me.Pic_外贸软件.Image = My.Resources.waimao1
        End If
    End Sub
    Private Sub Pic_营销软件_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_营销软件.MouseLeave
        If dingwei <> 3 Then
            Me.Pic_营销软件.Image = My.Resources.yx1
        End If
    End Sub

    Private Sub Lab_Lable_管理常用软件_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Lable_管理常用软件.MouseEnter
        Lab_Lable_管理常用软件.ForeColor = System.Drawing.Color.YellowGreen
    End Sub

    Private Sub Lab_Lable_管理常用软件_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Lable_管理常用软件.MouseLeave
        Lab_Lable_管理常用软件.ForeColor = System.Drawing.Color.Green
    End Sub

    Private Sub Pic_OneType_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Pnl_OneType.Visible = False
        ShowMe()
    End Sub
    Private Sub Pic_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Login.Click
        Frm_login.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stores where inside the thumb the press landed, so the move handlers can keep that offset.
    ''' </summary>
    Private Sub Pic_Track_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_TrackInOne.MouseDown, Pic_AllType_Track.MouseDown
        TrackY = e.Y
        IsMoving = True
    End Sub

    Private Sub Pic_Track_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_TrackInOne.MouseEnter, Pic_AllType_Track.MouseEnter
        sender.Image = My.Resources._2
    End Sub

    Private Sub Pic_Track_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_TrackInOne.MouseLeave, Pic_AllType_Track.MouseLeave
        sender.Image = My.Resources._1
    End Sub

    ''' <summary>
    ''' Opens the member page with a sign value that MyFunction.GetString builds from the user name.
    ''' </summary>
    Private Sub Lab_UserName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_UserName.Click
        Process.Start("http://www.softhub.example/member/?sign=" & MyFunction.GetString(UserInfo.UserName))
    End Sub

    ''' <summary>
    ''' Restores the recommendation panel on the next Tmr_UI tick rather than at once.
    ''' </summary>
    Private Sub ShowMe()
        Me.Tmr_UI.Enabled = True
    End Sub
    ''' <summary>
    ''' Puts the recommendations back at left 34 and stops the timer, so this runs once per ShowMe.
    ''' </summary>
    Private Sub Tmr_UI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_UI.Tick
        Me.Flp_Main_Recommend.Left = 34
        Me.Tmr_UI.Enabled = False
    End Sub

    Private Sub Lab_Head_Site_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lab_Head_Site.Click
        MyFunction.openWeb("h")
    End Sub

    Private Sub Lab_Head_News_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lab_Head_News.Click
        MyFunction.openWeb("c")
    End Sub

    Private Sub Lab_Head_Join_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lab_Head_Join.Click
        MyFunction.openWeb("a")
    End Sub

    Private Sub Tmr_Notice_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Notice.Tick
        Try '防止公告加载没完 计时器就成了
            ' The index cycles through every notice. With UBound 2, it runs 1, 2, 0, 1 and so on.
            ' Each notice is "text~_~link".
            sender.tag = (sender.tag + 1) Mod (UBound(Af.Notice) + 1)
            Lab_Main_Message.Text = Af.Notice(sender.tag).Split(New String() {"~_~"}, StringSplitOptions.None)(0)
            Lab_Main_Message.Tag = Af.Notice(sender.tag).Split(New String() {"~_~"}, StringSplitOptions.None)(1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The notice link from Tag is opened only when it parses as an absolute http or https URI;
    ''' anything else is ignored.
    ''' </summary>
    Private Sub Lab_Main_Message_Click(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs) Handles Lab_Main_Message.Click
        Dim target As Uri = Nothing
        If Uri.TryCreate(CStr(sender.Tag), UriKind.Absolute, target) AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(target.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' Rotation pauses while the pointer is over the notice, so the text and link under it don't
    ''' change; MouseLeave resumes it.
    ''' </summary>
    Private Sub Lab_Main_Message_MouseEnter(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs) Handles Lab_Main_Message.MouseEnter
        Me.Tmr_Notice.Enabled = False
        sender.ForeColor = Color.Yellow
        sender.Font = New Font(sender.Font, FontStyle.Underline)
    End Sub

    Private Sub Lab_Main_Message_MouseLeave(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs) Handles Lab_Main_Message.MouseLeave
        sender.ForeColor = Color.Gray
        sender.Font = New Font(sender.Font, FontStyle.Regular)
        Me.Tmr_Notice.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the category panel without filtering it, so it shows whatever rows the last filter
    ''' left visible.
    ''' </summary>
    Private Sub Btn_Main_goOneType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Main_goOneType.Click
        Me.Pic_AllType_Back.Visible = True
        Me.Pnl_OneType.Show()
        adapt_OneType()
        Me.Flp_Main_Recommend.Left = -900
    End Sub

    Private Sub Lab_Main_goOneType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Lab_Main_goOneType.Click
        Me.Pic_AllType_Back.Visible = True
        Me.Pnl_OneType.Show()
        adapt_OneType()
        Me.Flp_Main_Recommend.Left = -900
    End Sub

    Private Sub Btn_Main_goOneType_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Main_goOneType.MouseEnter
        Btn_Main_goOneType.ForeColor = Color.Tomato
    End Sub

    Private Sub Btn_Main_goOneType_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Main_goOneType.MouseLeave
        Btn_Main_goOneType.ForeColor = Color.Teal
    End Sub

    Private Sub Lab_Main_Message_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Main_Message.MouseLeave

    End Sub

    Private Sub Lab_Main_Message_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Main_Message.MouseEnter

    End Sub

    Private Sub Lab_Main_Message_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lab_Main_Message.Click

    End Sub

    Private myWebClient_Download As System.Net.WebClient
    ''' <summary>
    ''' Parameterless delegate used to run CloseSplash through Invoke.
    ''' </summary>
    Public Delegate Sub DelegateSub()
    Public flag As Boolean
End Class
