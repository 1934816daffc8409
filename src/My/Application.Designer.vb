Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.testec1editorx1.frmtab_modemail
        End Sub

    End Class

End Namespace
