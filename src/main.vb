Public Class main

    ''' <summary>
    ''' Readies the menu each time a screen brings it back: centred, with Play focused.
    ''' </summary>
    Public Sub init()
        Me.CenterToScreen()
        Me.ActiveControl = btnPlay
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        login.Show()
        Me.Hide()
    End Sub

    Private Sub btnGraphics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphics.Click
        gfx.Show()
        Me.Hide()
    End Sub

    Private Sub btnPlay_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter, btnGraphics.MouseEnter
        My.Computer.Audio.Play(My.Resources.mouse_over, AudioPlayMode.Background)
    End Sub
End Class
