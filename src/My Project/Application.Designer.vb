Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Lenticalc.ChoixMenu
        End Sub

    End Class

End Namespace
