''' <summary>
''' Shows a borderless message window with one action button and lets the caller choose the message,
''' the button caption and the code the button runs. Show fills the label and button, stores the
''' callback and disables Frm_Main, so the window acts modal although it is shown modeless. Load
''' adds a drop shadow and centres the window over Frm_Main. The mouse handlers let the user drag
''' the window by its client area. Pressing the button runs the callback and then closes the window,
''' and FormClosing re-enables Frm_Main on every close path.
''' </summary>
Public Class Frm_MsgBox

    ''' <summary>
    ''' Client coordinates where the left button went down; MouseMove measures each drag step from
    ''' this point.
    ''' </summary>
    Private m_ptDragStart As Point

    Public Delegate Sub DelegateA()
    Private doEvent As DelegateA
    ''' <summary>
    ''' Shadows the base Show, so callers must use this overload to set the text and callback before
    ''' the window appears; it returns at once and does not wait for the user.
    ''' </summary>
    Public Shadows Sub Show(ByVal info As String, ByVal btnName As String, ByVal doEvent As DelegateA)

        Me.Lab_Message.Text = info
        Me.But_All.Text = btnName
        Me.doEvent = doEvent
        Frm_Main.Enabled = False
        MyBase.Show()
    End Sub

    Private Sub Frm_MsgBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs both for Pic_Close and for But_All, so Frm_Main is never left disabled after Show.
        Frm_Main.Enabled = True
    End Sub


    Private Sub Frm_MsgBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub
    Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Private Declare Function SetWindowRgn Lib "user32" (ByVal hwnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Boolean) As Long
    Private Declare Function CreateRoundRectRgn Lib "gdi32" (ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal X3 As Integer, ByVal Y3 As Integer) As Integer
    Private Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer
    Const GCL_STYLE As Integer = -26
    Const CS_DROPSHADOW As Integer = &H20000
    Private Sub Frm_MsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ORs the shadow bit into the existing class style, so the other style bits are kept.
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)
        ' Integer division centres the window, e.g. Frm_Main.Left 100, Frm_Main.Width 600 and
        ' Me.Width 300 give 100 + 150 = 250.
        Me.Left = Frm_Main.Left + (Frm_Main.Width - Me.Width) \ 2
        Me.Top = Frm_Main.Top + (Frm_Main.Height - Me.Height) \ 2
    End Sub

    Private Sub Frm_MsgBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.m_ptDragStart.X = e.X
            Me.m_ptDragStart.Y = e.Y
        End If
    End Sub

    Private Sub Frm_MsgBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim ptNewLocation As Point = Me.Location
            ' The form moves with the cursor, so e stays relative to the grab point and the
            ' difference is how far the cursor has moved since the last step.
            Dim iDifferenceX As Integer = e.X - Me.m_ptDragStart.X
            Dim iDifferenceY As Integer = e.Y - Me.m_ptDragStart.Y
            ' Moves of one pixel are ignored: a difference of (1, 1) leaves the form still, and
            ' (2, 0) moves it.
            If Math.Abs(iDifferenceX) > 1 OrElse Math.Abs(iDifferenceY) > 1 Then
                Me.Location = New Point(ptNewLocation.X + iDifferenceX, ptNewLocation.Y + iDifferenceY)
            End If
        End If
    End Sub

    Private Sub Pic_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Close.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Pic_Close_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic_Close.MouseEnter
        ' Hover image; MouseLeave puts back the normal one.
        Me.Pic_Close.Image = My.Resources.guanb1
    End Sub

    Private Sub Pic_Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic_Close.MouseLeave
        Me.Pic_Close.Image = My.Resources.guanb
    End Sub

 
    Private Sub But_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_All.Click
        ' Runs the callback before Close, while Frm_Main is still disabled.
        Me.Invoke(doEvent)
        Me.Close()
    End Sub
End Class
