' Form that filters keystrokes in the name and age boxes and checks both values when Begin is
' pressed. Valid input is stored in the public username and age fields, after which game.game_init
' runs, game is shown and this form hides. Back and closing the window both return to main the
' same way.
Imports System.ComponentModel
Public Class login
    Public username As String
    Public age As Short

    Private Sub txtName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        ' A digit is refused only as the first character, so "1abc" can't be typed but "abc1" can.
        If Char.IsNumber(e.KeyChar) And txtName.Text.Length < 1 Then
            e.Handled = True
        End If

        ' Spaces and punctuation are always refused, which keeps names to letters, digits and
        ' symbols.
        If (Char.IsPunctuation(e.KeyChar) Or Char.IsSeparator(e.KeyChar)) And Not e.KeyChar = vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtAge_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress
        ' Only digits and backspace get through as keystrokes, but pasted text skips this filter,
        ' so Begin still checks IsNumeric.
        If Not Char.IsNumber(e.KeyChar) And Not e.KeyChar = vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        ' The name length must be 3 to 12 characters inclusive.
        If txtName.Text.Length < 3 Then
            MsgBox("ERROR" & vbNewLine & "Name is too short", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        ElseIf txtName.Text.Length > 12 Then
            MsgBox("ERROR" & vbNewLine & "Name is too long", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If

        If Not IsNumeric(txtAge.Text) Then
            MsgBox("ERROR" & vbNewLine & "Invalid age", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        ElseIf txtAge.Text > 100 Then
            MsgBox("ERROR" & vbNewLine & "You are " & txtAge.Text & " years old... wait, what?", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        ElseIf txtAge.Text < 12 Then
            MsgBox("ERROR" & vbNewLine & "This game is too violent for you, kid!", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If

        username = txtName.Text
        ' The range checks above mean the converted value fits in a Short.
        age = txtAge.Text

        game.game_init()
        game.Show()
        Me.Hide()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        main.init()
        main.Show()
        Me.Hide()
    End Sub

    Private Sub btnBegin_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.MouseEnter, btnBack.MouseEnter
        My.Computer.Audio.Play(My.Resources.mouse_over, AudioPlayMode.Background)
    End Sub

    Private Sub login_closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled and the form is only hidden, the same path as Back.
        e.Cancel = True
        main.init()
        main.Show()
        Me.Hide()
    End Sub
End Class
