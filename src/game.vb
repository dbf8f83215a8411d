''' <summary>
''' Game window. All movement runs on Windows Forms timers on the UI thread, so tick handlers never
''' overlap.
''' </summary>
Public Class game
    Dim score As Integer
    Dim canFire As Boolean
    Dim timeGoneBy As Integer
    Dim speed As Short
    Dim paused As Boolean
    Dim initDone As Boolean
    Dim level As Short
    Dim lives As Short
    Dim shotsFired As Integer
    Dim shotsHit As Short
    Dim shotsMissed As Integer
    Dim badGuysMissed As Short
    Dim mute As Boolean
    Dim gameover As Boolean
    Public badguys(2) As PictureBox
    Dim skill As Short
    Dim explosionFrames(4) As Bitmap
    Public gfxShake As Boolean
    Public gfxExplosions As Boolean

    Public Sub game_init()
        score = 0 : timeGoneBy = 0 : speed = 0 : canFire = True : paused = False : initDone = False : level = 0 : lives = 3
        shotsFired = 0 : shotsHit = 0 : shotsMissed = 0 : badGuysMissed = 0 : mute = False : gameover = False

        'Load explosion images one time
        explosionFrames(0) = My.Resources.exp1 : explosionFrames(1) = My.Resources.exp2 : explosionFrames(2) = My.Resources.exp3 : explosionFrames(3) = My.Resources.exp4 : explosionFrames(4) = My.Resources.exp5

        ' Graphics options are read once per game; changing them mid-game has no effect.
        gfxShake = gfx.cbShake.Checked : gfxExplosions = gfx.cbExp.Checked

        'Center game onto screen if FullScreen checkbox is checked in GFX form
        'Otherwise, center game on screen as fixed size
        If (gfx.cbFullScreen.Checked) Then
            Me.Location = New Point(0, 0)
            Me.Width = Screen.PrimaryScreen.Bounds.Width : Me.Height = Screen.PrimaryScreen.Bounds.Height
        Else
            ' 134 and 256 are half of the 268 x 512 windowed size, which centers the window.
            Me.Location = New Point(Screen.PrimaryScreen.Bounds.Width / 2 - 134, Screen.PrimaryScreen.Bounds.Height / 2 - 256)
            Me.Width = 268 : Me.Height = 512
        End If

        'Center lblPaused according to size of the game (fullscreen or not)
        lblPaused.Top = Me.Height / 2 - lblPaused.Height / 2
        lblPaused.Left = Me.Width / 2 - lblPaused.Width / 2

        'Maths for size conditional on fullscreen or windowed (according to size of the game window)
        'Set the background image to the width of the game window, and 1.5x times the height of the game window. This allows a smooth background scroll due to the height being larger than the window's height.
        picBG.Width = Me.Width : picBG.Height = Me.Height + Me.Height / 2

        'Place icons in according positions based on window size
        picMute.Left = Me.Width - 28 : picMute.Top = Me.Height - 72
        picLife1.Left = Me.Width - 72 : picLife1.Top = Me.Height - 28
        picLife2.Left = Me.Width - 50 : picLife2.Top = Me.Height - 28
        picLife3.Left = Me.Width - 28 : picLife3.Top = Me.Height - 28
        picYou.Top = Me.Height - 49
        picFlash.Top = Me.Height - 151

        'Initialize timers
        tmrInit.Enabled = True : tmrBG.Enabled = True : tmrTimer.Enabled = True : tmrBadguysMove.Enabled = False : tmrBulletMove.Enabled = True : tmrExplode.Enabled = True : tmrShake.Enabled = False : tmrGetMouse.Enabled = True : tmrFlash.Enabled = False : tmrReload.Enabled = False : tmrEndTimer.Enabled = False : tmrEndGame.Enabled = False

        'Initialize labels
        lblScore.Text = score : lblLevel.Text = 1 : lblPaused.Visible = False : picMute.Visible = False : lblMsg.Visible = False
        picLife1.Visible = True : picLife2.Visible = True : picLife3.Visible = True : picFlash.Visible = False

        'Set the (hidden) integer variable "skill" according to the skill level the user chose on the login form
        If login.cmbSkill.Text = "Beginner" Then 'beginners get the fewest aliens
            skill = 3
        ElseIf login.cmbSkill.Text = "Experienced" Then 'experienced gets "normal" number of aliens
            skill = 2
        Else 'experts get the most aliens to shoot
            skill = 1
        End If

        'Initialize badguys array
        badguys(0) = picThem1 : badguys(1) = picThem2 : badguys(2) = picThem3

        'If player chooses LOLWUT, then triple bullets and add a whole bunch of enemy spaceships to the game
        If login.cmbSkill.Text = "LOLWUT" Then
            picYou.Image = New Bitmap(My.Resources.you_lolwut)
            ' Grows badguys from 3 to 11 entries. Every loop reads badguys.Length, so nothing else
            ' needs a fixed count.
            For i As Integer = 3 To 10
                ReDim Preserve badguys(i)
                badguys(i) = spawnBadguy()
            Next
        Else
            picYou.Image = New Bitmap(My.Resources.you)
        End If
        'Assign Visible status based on skill and position the badguys off-screen upon initialization
        For i As Integer = 0 To badguys.Length - 1
            ' Starting below the bottom edge makes the first move tick respawn each alien at the
            ' top. Left = -100 keeps that respawn from counting as a missed alien.
            badguys(i).Top = Me.Height + badguys(i).Height : badguys(i).Left = -100 'move far away to the left
            'Create alien spaceships based on skill
            If i <= badguys.Length - skill Then
                badguys(i).Visible = True
            Else
                badguys(i).Visible = False
            End If
        Next
    End Sub

    Private Sub game_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While paused only P and Escape get through; after endGame no key does.
        If gameover Or (paused And e.KeyCode <> Keys.P And e.KeyCode <> Keys.Escape) Then Return

        If (e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.Space) And canFire Then 'If user presses Ctrl or Space, then fire (and play sound)
            If Not mute Then My.Computer.Audio.Play(My.Resources.fire, AudioPlayMode.Background)
            Dim startPoint As Point = New Point(picYou.Left + picYou.Width / 2 - 4, picYou.Top - 24)
            spawnBullet(startPoint) : shotsFired += 1

            'Triple shot if player chooses LOLWUT
            If login.cmbSkill.Text = "LOLWUT" Then
                startPoint = New Point(picYou.Left - 4, picYou.Top - 14) : spawnBullet(startPoint)
                startPoint = New Point(picYou.Left + picYou.Width - 4, picYou.Top - 14) : spawnBullet(startPoint)
                shotsFired += 2
            End If

            'Show muzzle blast, enable muzzle blast image timer
            picFlash.Visible = True : tmrFlash.Enabled = True : picFlash.BringToFront()

            canFire = False 'Disallow "user" bullet to be fired
            tmrReload.Enabled = True 'Enable reload timer
        ElseIf e.KeyCode = Keys.P And initDone Then 'If user presses P, then pause
            paused = Not paused : lblPaused.Visible = paused : lblPaused.BringToFront() : tmrBG.Enabled = Not paused : tmrTimer.Enabled = Not paused : tmrBadguysMove.Enabled = Not paused : tmrBulletMove.Enabled = Not paused : tmrExplode.Enabled = Not paused : tmrGetMouse.Enabled = Not paused
            ' When pausing, these stop only if running. On resume both are enabled even if idle;
            ' each turns itself off after one tick, so an idle one just hides the flash again or
            ' re-allows firing.
            If tmrFlash.Enabled = paused Then tmrFlash.Enabled = Not paused
            If tmrReload.Enabled = paused Then tmrReload.Enabled = Not paused
        ElseIf e.KeyCode = Keys.M Then
            mute = Not mute : picMute.Visible = mute 'If user presses M, then mute
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close() 'If user presses Escape, then immediately close the game (bad news: score will not be recorded)
        End If
    End Sub

    Private Sub tmrInit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInit.Tick
        initDone = True
        tmrBadguysMove.Enabled = True
        tmrInit.Enabled = False
    End Sub

    Private Sub tmrBG_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBG.Tick
        picBG.Top += speed 'Paint the background to be revealed by speed value

        ' picBG is 1.5 times the window height, so Top cycles between -Height/2 and 0. Windowed,
        ' that is -256 to 0 for a 512-high window.
        If picBG.Top >= 0 Then picBG.Top = -Me.Height / 2 'If the picBG's top >= 0, then reset the background. Otherwise, paint the background

    End Sub

    Private Sub tmrBadguysMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBadguysMove.Tick
        Static skillCounter As Short
        For i As Integer = 0 To badguys.Length - skill 'Painting aliens onto form
            ' Top is an Integer, so the fractional step is rounded: 6 px per tick at level 0, 8 at
            ' level 10, 26 at level 99.
            badguys(i).Top += (6 + level * 0.2)

            If badguys(i).Top > Me.Height Then
                ' Aliens parked at Left = -100, after a hit or at start, are excluded, so only
                ' aliens that fell past the player count as missed and raise the level.
                Dim missed As Boolean = badguys(i).Left > 0
                If missed Then badGuysMissed += 1 'If alien is off-screen, then alien is deemed to go off-screen naturally (and not by the player) and numbers of aliens missed increments
                badguys(i).Top = -badguys(i).Height : badguys(i).Left = Rnd() * (Me.Width - badguys(i).Width) 'Move the badguy(s) back into top of screen, but in random X locations
                If missed And skill < 3 Then
                    skillCounter += 1 'Increase counter to track when the next level is (due to space outs)
                    If skill = 2 And skillCounter >= 2 Then 'Experienced players get level incremented every 2 aliens missed
                        level += 1 : lblLevel.Text = (level + 1) : skillCounter = 0
                    ElseIf skill = 1 And skillCounter >= 3 Then 'Expert players get level incremented every 3 aliens missed
                        level += 1 : lblLevel.Text = (level + 1) : skillCounter = 0
                    End If
                ElseIf missed Then
                    level += 1 : lblLevel.Text = (level + 1) 'If beginner, then every time an alien is missed, then increment level
                End If

                'If level is at 100, then end game
                If lblLevel.Text >= 100 Then
                    ' This is reached when level hits 99, because the label shows level + 1.
                    endGame()
                    Exit For
                End If
            End If

            'If spaceship gets hit, then lose 50 points and lose a life and play the explode sound effect
            If picYou.Top < badguys(i).Top + badguys(i).Height AndAlso _
                picYou.Left < badguys(i).Left + badguys(i).Width AndAlso _
                picYou.Left + picYou.Width > badguys(i).Left Then
                If gfxShake Then tmrShake.Enabled = True 'Enable shake timer if checked in GFX form
                ' Score drops 50 per collision and can go negative; the overall rating is clamped
                ' at 0 further down.
                score -= 50 : lblScore.Text = score : lives -= 1
                If lives = 2 Then picLife1.Visible = False Else If lives = 1 Then picLife2.Visible = False Else If lives = 0 Then picLife3.Visible = False
                spawnExplosion(New Point(picYou.Left + picYou.Width / 2 - 64, Me.Height - 96))
                If Not mute Then My.Computer.Audio.Play(My.Resources.exp, AudioPlayMode.Background)
                ' Three hits hide the three life icons; the fourth drops lives to -1 and ends the
                ' game.
                If lives < 0 Then
                    endGame()
                    Exit For
                Else 'Move no longer visible badguy far to the left off-screen
                    ' The ship's Left is clamped to 0 or more, so an alien parked at Left = -100
                    ' cannot overlap it. The bullet hit test relies on the same parking.
                    badguys(i).Top = Me.Height : badguys(i).Left = -100
                End If
            End If
        Next
    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        timeGoneBy += 1
        ' With 100 ms ticks, the scroll reaches its top speed of 10 px per background tick after
        ' about a second.
        If speed < 10 Then speed += 1 'BACKGROUND SPEEDS UP BECAUSE GAME IS GETTING HARDER!
    End Sub

    Private Sub tmrBulletMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBulletMove.Tick
        'MOVE BULLETS UP/DOWN and check for collisions with bullets
        Dim bulletsToRemove(0) As bulletInfo
        For i As Integer = 1 To bulletsArray.Length - 1
            bulletsArray(i).theImage.Top += bulletsArray(i).distance
            'Detect if bullet missed (off-screen)
            If bulletsArray(i).theImage.Top < -bulletsArray(i).theImage.Height Then
                shotsMissed += 1
                ' The bullet's index is carried in the distance field. bulletsToRemove always
                ' holds one unused trailing slot, so the removal loop stops at Length - 2.
                bulletsToRemove(bulletsToRemove.Length - 1).theImage = bulletsArray(i).theImage : bulletsToRemove(bulletsToRemove.Length - 1).distance = i 'Duplicate array values and populate bulletsToRemove array for removal from form and bulletsArray
                ReDim Preserve bulletsToRemove(bulletsToRemove.Length) 'Adjust array length of bulletsToRemove accordingly
            Else
                'Goes through all the enemy spaceships and detects if there is a collision and awards player a point for it
                For i2 As Integer = 0 To badguys.Length - skill
                    If bulletsArray(i).theImage.Top < badguys(i2).Top + badguys(i2).Height AndAlso _
                        bulletsArray(i).theImage.Left < badguys(i2).Left + badguys(i2).Width AndAlso _
                        bulletsArray(i).theImage.Left + bulletsArray(i).theImage.Width > badguys(i2).Left Then
                        If gfxShake Then tmrShake.Enabled = True 'Enable shake timer if checked in GFX form
                        score += 10 : lblScore.Text = score : shotsHit += 1 'Increase score and shots hit statistic
                        bulletsToRemove(bulletsToRemove.Length - 1).theImage = bulletsArray(i).theImage 'Duplicate array values
                        bulletsToRemove(bulletsToRemove.Length - 1).distance = i 'Populate bulletsToRemove array
                        ReDim Preserve bulletsToRemove(bulletsToRemove.Length) 'Adjust array length of bulletsToRemove accordingly
                        If gfxExplosions Then spawnExplosion(New Point(badguys(i2).Left + badguys(i2).Width / 2 - 64, badguys(i2).Top + badguys(i2).Height / 2 - 64)) 'If explosion checkbox was checked, then show explosion animation
                        If Not mute Then My.Computer.Audio.Play(My.Resources.exp, AudioPlayMode.Background) 'If original bullet collides with badguy
                        badguys(i2).Top = Me.Height : badguys(i2).Left = -100 'Move no longer visible badguy far to the left off-screen
                        Exit For
                    End If
                Next
            End If
        Next
        'Remove bullets within bulletsArray
        For i As Integer = 0 To bulletsToRemove.Length - 2
            ' Indices were collected in ascending order, and each earlier removal is taken to
            ' shift later entries down by one. Subtracting i keeps them aligned: collected 3 and 5
            ' are removed as 3 then 4.
            bulletsToRemove(i).distance -= i
            removeBulletFromArray(bulletsToRemove(i).distance)
        Next
    End Sub

    Private Sub tmrExplode_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExplode.Tick
        'Move explosion images to own separate array
        Dim explosionsToRemove(0) As explosionInfo
        For i As Integer = 1 To explosionsArray.Length - 1
            explosionsArray(i).frame += 1
            If explosionsArray(i).frame >= explosionFrames.Length Then
                explosionsToRemove(explosionsToRemove.Length - 1).theImage = explosionsArray(i).theImage 'Duplicate array values to new array
                ' The frame field carries the index here, and removal below applies the same shift
                ' correction as for bullets.
                explosionsToRemove(explosionsToRemove.Length - 1).frame = i 'Populate explosionsToRemove array
                ReDim Preserve explosionsToRemove(explosionsToRemove.Length) 'Adjust array length of explosionsToRemove accordingly
            Else
                explosionsArray(i).theImage.Image = New Bitmap(explosionFrames(explosionsArray(i).frame)) 'Animate explosion
            End If
        Next
        'Remove explosions within explosionsArray
        For i As Integer = 0 To explosionsToRemove.Length - 2
            explosionsToRemove(i).frame -= i
            removeExplosionFromArray(explosionsToRemove(i).frame)
        Next
    End Sub

    Private Sub tmrShake_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrShake.Tick
        Static shake As Boolean
        Static shakeCounter As Short
        If shake Then
            Me.Location = New Point(Me.Location.X + 5, Me.Location.Y + 5)
        Else
            Me.Location = New Point(Me.Location.X - 5, Me.Location.Y - 5)
        End If

        shake = Not shake
        shakeCounter += 1
        If shakeCounter > 16 Then
            shakeCounter = 0
            tmrShake.Enabled = False
        End If
    End Sub

    Private Sub tmrGetMouse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGetMouse.Tick
        'Follow mouse (I am in your vacuums, following you)
        If Cursor.Position.X - Me.Location.X < picYou.Width / 2 Then
            picYou.Left = 0
        ElseIf Cursor.Position.X - Me.Location.X > Me.Width - picYou.Width / 2 Then
            picYou.Left = Me.Width - picYou.Width
        Else
            picYou.Left = Cursor.Position.X - Me.Location.X - picYou.Width / 2
        End If
        picFlash.Left = picYou.Left
    End Sub

    Private Sub tmrFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick
        picFlash.Visible = False : tmrFlash.Enabled = False 'Hide muzzle blast after 1 tick (where 1 tick is 25ms) since muzzle blasts are a quick thing
    End Sub

    Private Sub tmrReload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReload.Tick
        canFire = True : tmrReload.Enabled = False 'Allow player to fire again, disable timer (so that it doesn't conitnue checking throughout the rest of the game)
    End Sub

    Private Sub tmrEndTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndTimer.Tick
        lblMsg.Top += 5
        If lblMsg.Top > Me.Height / 2 - lblMsg.Height / 2 Then
            ' The label slides 5 px per 25 ms tick from above the window to the middle, and the
            ' summary appears 1400 ms later.
            tmrEndTimer.Enabled = False : tmrEndGame.Enabled = True
        End If
    End Sub

    Private Sub tmrEndGame_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEndGame.Tick
        tmrEndGame.Enabled = False : summary.Show() : Me.Hide()
    End Sub

    Private Sub endGame()
        gameover = True
        If lives < 0 Then
            lblMsg.Text = "GAME OVER"
            If Not mute Then My.Computer.Audio.Play(My.Resources.gameover, AudioPlayMode.Background)
        Else
            lblMsg.Text = "MISSION" & vbNewLine & "COMPLETE"
            If Not mute Then My.Computer.Audio.Play(My.Resources.complete, AudioPlayMode.Background)
        End If
        lblMsg.Top = -lblMsg.Height : lblMsg.Left = Me.Width / 2 - lblMsg.Width / 2 : lblMsg.Visible = True 'Set position of lblMsg and set visibility to true
        tmrEndTimer.Enabled = True 'Turn on end-game timer

        'Clear the arrays
        resetEverything()

        'Assign variables to summary form's labels and show form
        summary.lblScore.Text = score : summary.lblShots.Text = shotsFired : summary.lblHits.Text = shotsHit : summary.lblMisses.Text = shotsMissed
        If shotsFired > 0 Then
            ' Int truncates, so 2 hits from 3 shots gives 66%.
            summary.lblAcc.Text = Int(shotsHit / shotsFired * 100) & "%"
        Else
            summary.lblAcc.Text = "0%"
        End If
        ' After the final hit lives is -1, so it is shown as 0.
        If lives < 0 Then lives = 0
        ' tmrTimer keeps the default 100 ms interval, so ten ticks make one second.
        summary.lblLives.Text = lives & "/3" : summary.lblLevel.Text = (level + 1) & "/100" : summary.lblTime.Text = timeGoneBy / 10 & " secs"
        'Calculate final score
        Dim finalScore As Short
        ' The divisor grows with difficulty: 1203 for Beginner, 2203 for Experienced, 3203 for
        ' Expert. Example: score 500, accuracy 50, 2 lives and level 20 at Expert gives Int(572 /
        ' 3203 * 100) = 17.
        If shotsFired = 0 Then
            finalScore = Int((score + lives + level) / (1000 * (4 - skill) + 203) * 100)
        Else
            finalScore = Int((score + Int(shotsHit / shotsFired * 100) + lives + level) / (1000 * (4 - skill) + 203) * 100)
        End If
        If finalScore < 0 Then finalScore = 0
        summary.lblOverAll.Text = finalScore & "%"

        ' The header is written only when the file is created. Each game appends the raw score,
        ' not the percentage rating.
        If Not IO.File.Exists(My.Application.Info.DirectoryPath & "\scores.csv") Then
            Dim sw As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\scores.csv", False)
            sw.WriteLine("Name,Age,Score")
            sw.WriteLine(login.username & "," & login.age & "," & score)
            sw.Close()
        Else
            Dim sw As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\scores.csv", True)
            sw.WriteLine(login.username & "," & login.age & "," & score)
            sw.Close()
        End If
    End Sub

    Private Sub game_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled so the same form instance is hidden and reused, and game_init must
        ' reset all state before the next game. Escape reaches here without endGame, so no score
        ' row is written.
        e.Cancel = True : resetEverything() : main.init() : main.Show() : Me.Hide()
    End Sub
End Class
