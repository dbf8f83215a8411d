Namespace My
    ' The application framework starts the program with the menu; closing it ends the program.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.game.main
        End Sub
    End Class
End Namespace
