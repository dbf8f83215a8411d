Public Class summary

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        main.init()
        main.Show()
        Me.Hide()
    End Sub

    Private Sub btnDone_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.MouseEnter
        My.Computer.Audio.Play(My.Resources.mouse_over, AudioPlayMode.Background)
    End Sub

    Private Sub summary_closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancelling keeps the form so the next game can fill and show it again.
        e.Cancel = True
        main.init()
        main.Show()
        Me.Hide()
    End Sub
End Class
