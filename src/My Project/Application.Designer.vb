Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.prjBlackjack.frmBlackJack
        End Sub
    End Class
End Namespace
