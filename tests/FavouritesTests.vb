Imports norvato

Public Class FavouritesTests
    Private Function Used() As Integer()
        Return Run(Function() Frm_Main.Af.Used.ToArray())
    End Function

    Private Function VisibleSquares() As String()
        Return Run(Function() Frm_Main.Flp_AllType.Controls.Cast(Of Control).Where(Function(c) c.Visible).Select(Function(c) c.Name).ToArray())
    End Function

    Private Sub Lay(ParamArray ids As Integer())
        Run(Sub() Array.Copy(ids.Concat(New Integer(6) {}).Take(7).ToArray(), Frm_Main.Af.Used, 7))
    End Sub

    <Fact>
    Public Sub Manage_AsksForSignIn_FiltersAddsRemovesAndLaysOut()
        SignedIn("")
        Raise(Frm_Main.Pic_Main_goAllType, "Click", wait:=False)
        CloseSignIn()

        SignedIn("7|<2>")
        Lay()
        Raise(Frm_Main.Lab_Lable_管理常用软件, "Click")
        Assert.True(Run(Function() Frm_Main.Pnl_AllType.Visible))
        Raise(Frm_Main.But_AllType_Allow, "Click")
        Assert.Equal({"2"}, VisibleSquares())
        Raise(Frm_Main.But_AllType_All, "Click")
        Assert.Equal(8, VisibleSquares().Length)

        ' Each click fills the first empty slot; with all seven full the oldest is dropped.
        For Each id In Enumerable.Range(1, 8)
            Raise(Run(Function() CType(Frm_Main.Flp_AllType.Controls(CStr(id)), Ctl_SoftSquare).Pic_Icon), "Click")
        Next
        Assert.Equal({2, 3, 4, 5, 6, 7, 8}, Used())
        Assert.Equal({"1"}, VisibleSquares())

        ' A click on a slot or its delete mark removes it and shifts the rest.
        Raise(Frm_Main.Pic_Used2, "Click")
        Assert.Equal({2, 3, 5, 6, 7, 8, 0}, Used())
        Raise(Frm_Main.Pic_sub0, "Click")
        Assert.Equal({3, 5, 6, 7, 8, 0, 0}, Used())
        Assert.Equal({True, True, True, True, True, False, False}, Run(Function() Frm_Main.Pic_sub.Select(Function(p) p.Visible).ToArray()))

        Raise(Frm_Main.Pic_AllType_Back, "Click")
        Assert.False(Run(Function() Frm_Main.Pnl_AllType.Visible))
        Assert.Equal({"3", "5", "6", "7", "8", Nothing, Nothing}, Run(Function() Frm_Main.Pic.Select(Function(p) If(p.Visible, CStr(p.Tag), Nothing)).ToArray()))
        Assert.Equal({50, 153, 256}, Run(Function() Frm_Main.Pic.Take(3).Select(Function(p) p.Left).ToArray()))
    End Sub

    <Fact>
    Public Sub MainPanel_DragReordersAndAClickRunsTheTool()
        SignedIn("7|")
        Lay(7, 5, 6, 8)
        Raise(Frm_Main.Pic_Main_goAllType, "Click")
        Raise(Frm_Main.Pic_AllType_Back, "Click")
        ' One removed and the panel laid out again: its icon is hidden where it was, Tag and all.
        Raise(Frm_Main.Pic_Main_goAllType, "Click")
        Raise(Frm_Main.Pic_sub3, "Click")
        Raise(Frm_Main.Pic_AllType_Back, "Click")
        Dim first = Run(Function() Frm_Main.Pic(0))
        ' Dragged from slot 0 to the right of slot 2: the others slide left, it snaps to slot 2.
        Raise(first, "MouseDown", Mouse(10, 10))
        Raise(first, "MouseMove", Mouse(230, 10))
        Raise(first, "MouseUp", Mouse(230, 10))
        Assert.Equal({5, 6, 7, 0, 0, 0, 0}, Used())
        Assert.Equal({256, 50, 153}, Run(Function() Frm_Main.Pic.Take(3).Select(Function(p) p.Left).ToArray()))

        ' Pressed and released in place: the click runs Action, which downloads and opens the page.
        Raise(first, "MouseDown", Mouse(10, 10))
        Raise(first, "MouseUp", Mouse(10, 10))
        Raise(first, "Click")
        Assert.Equal({5, 6, 7, 0, 0, 0, 0}, Used())
        Assert.True(Run(Function() Frm_Main.Pnl_OneType.Visible))
        WaitFor(Function() Row(7).Btn_Option.Text = "运行", "tool 7 downloaded")
        Raise(Frm_Main.Pic_AllType_Back, "Click")
    End Sub
End Class
