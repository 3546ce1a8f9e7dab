''' <summary>
''' Shows one software entry's icon and name; clicking the icon stores its id in the seven-slot
''' Frm_Main.Af.Used array, then calls Frm_Main.Filter_All.
''' </summary>
Public Class Ctl_SoftSquare
    ''' <summary>
    ''' 该控件所代表的软件
    ''' </summary>
    Public soft As AllSoft.soft
    Public Event addUsed(ByVal id As Integer)
    Sub New(ByVal soft As AllSoft.soft)

        MyBase.New()
        InitializeComponent()
        Me.soft = soft
        With soft
            Me.Pic_Icon.ImageLocation = .pic
            Me.Lab_Name.Text = .soft_name
            Me.Name = .id
        End With
    End Sub
    Private Sub Pic_Icon_Click(sender As Object, e As EventArgs) Handles Pic_Icon.Click

        ' Zero marks a free slot; the id fills the first free one, even if that id is already
        ' present.
        For i As Integer = 0 To 6

            If Frm_Main.Af.Used(i) = 0 Then
                Frm_Main.Af.Used(i) = Me.soft.id
                Exit For

            End If
            ' Reached only when all seven slots are full: shift left, dropping slot 0, and put the
            ' id in slot 6.
            If i = 6 Then
                For ii As Integer = 0 To 5
                    Frm_Main.Af.Used(ii) = Frm_Main.Af.Used(ii + 1)
                Next
                Frm_Main.Af.Used(6) = Me.soft.id
            End If

        Next
        Frm_Main.Filter_All()
    End Sub

    Private Sub Lab_Name_MouseEnter(sender As Object, e As EventArgs) Handles Lab_Name.MouseEnter
    End Sub

    Private Sub Lab_Name_Click(sender As Object, e As EventArgs) Handles Lab_Name.Click
    End Sub
End Class
