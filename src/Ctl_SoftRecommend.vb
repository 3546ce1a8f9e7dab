''' <summary>
''' A user control that shows one AllSoft.soft entry: the constructor stores it, Load copies its
''' description, icon location and name into the controls, and clicks on the icon or the name pass
''' the entry's id on.
''' </summary>
Public Class Ctl_SoftRecommend
    Public soft As AllSoft.soft

    Public Sub New(ByVal soft As AllSoft.soft)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.soft = soft
    End Sub


    Private Sub Ctl_SoftRecommend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' soft is set by the constructor before Load fires, so it is already available here.
        With soft
            Me.Lab_Desc.Text = .des
            Me.Pic_Icon.ImageLocation = .pic
            Me.Lab_Name.Text = .soft_name
        End With
    End Sub

    Private Sub Pic_Icon_Click(sender As Object, e As EventArgs) Handles Pic_Icon.Click
        Frm_Main.Action(soft.id)
    End Sub

    Private Sub Lab_Name_Click(sender As Label, e As EventArgs) Handles Lab_Name.Click
        Call MyFunction.openWeb(soft.id)
    End Sub
End Class
