Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.norvato.Frm_Main
        End Sub
    End Class
End Namespace
