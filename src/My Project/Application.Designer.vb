Namespace My

    Partial Friend Class MyApplication

        'Makes Form1 the main form of the program.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Time_Machine.Form1
        End Sub

    End Class

End Namespace
