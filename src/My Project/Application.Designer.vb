Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Corso_Incantesimi.FrmIntro
        End Sub
    End Class
End Namespace
