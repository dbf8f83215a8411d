' Settings form whose full-screen and shake checkboxes cannot both be ticked. Pressing Done or
' closing the window calls main.init, shows main and hides this form.
Imports System.ComponentModel
Public Class gfx

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        main.init()
        main.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Both checkboxes route here, so ticking shake while full screen is checked unticks shake at
    ''' once.
    ''' </summary>
    Private Sub disallow_fullScreen_shake(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShake.CheckStateChanged, cbFullScreen.CheckStateChanged
        If cbFullScreen.CheckState = CheckState.Checked Then
            cbShake.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub btnDone_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.MouseEnter
        My.Computer.Audio.Play(My.Resources.mouse_over, AudioPlayMode.Background)
    End Sub

    Private Sub gfx_closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancelling the close keeps the form alive and hidden, so it can be reopened later with
        ' its settings intact.
        e.Cancel = True
        main.init()
        main.Show()
        Me.Hide()
    End Sub
End Class
