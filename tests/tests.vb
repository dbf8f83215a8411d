''' <summary>
''' Drives the program's own forms, as the program joins them, on one thread under Xvfb. Events are
''' raised through the controls' own On* methods, so the forms' Handles clauses run; timers tick only
''' when a test ticks them.
''' </summary>
Module tests
    ''' <summary>
    ''' Running totals kept by check; Main turns them into the process exit code, 0 only when
    ''' nothing failed.
    ''' </summary>
    Dim passed, failed As Integer
    ''' <summary>
    ''' The program's default form instances, the same ones its own code reaches by writing main,
    ''' login, gfx, game or summary, so a click on one of these drives the real screen flow.
    ''' </summary>
    ReadOnly F As game.My.MyProject.MyForms = game.My.MyProject.Forms
    ReadOnly scores As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "scores.csv")

    ''' <summary>
    ''' Order matters: testMenu runs the application loop first, and each later test starts from the
    ''' forms as the one before left them; testNewGame, for one, clicks Done on the summary that
    ''' testEnd's last game leaves showing.
    ''' </summary>
    Function Main() As Integer
        testMenu() : testGraphics() : testLogin() : testPlay() : testKeys() : testEnd() : testNewGame()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Sub check(ok As Boolean, what As String)
        If ok Then
            passed += 1
        Else
            failed += 1 : Console.WriteLine("FAILED: " & what)
        End If
    End Sub

    Sub raise(target As Object, onEvent As String, e As EventArgs)
        ' On* methods are protected, so the lookup includes non-public members; a misspelt name
        ' makes GetMethod return Nothing and the Invoke call throw.
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {e})
    End Sub

    Sub click(button As ButtonBase)
        raise(button, "OnClick", EventArgs.Empty)
    End Sub

    Sub tick(timer As Timer)
        raise(timer, "OnTick", EventArgs.Empty)
    End Sub

    Sub key(k As Keys)
        ' Keys go straight to the game form's OnKeyDown, whichever control has focus.
        raise(F.game, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>True when the key reaches the box.</summary>
    Function typed(box As TextBox, c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        raise(box, "OnKeyPress", e)
        ' A KeyPress handler rejects a key by setting Handled, so an unhandled key counts as
        ' typed.
        Return Not e.Handled
    End Function

    Function hidden(name As String) As Object
        ' Returns Object, so callers compare it with numbers through late binding.
        Return GetType(game.game).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F.game)
    End Function

    Function runningTimers() As Integer
        ' Designer WithEvents timers are exposed as Friend properties, which
        ' BindingFlags.NonPublic finds; the count covers only those that are enabled.
        Return GetType(game.game).GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic).Count(Function(p) p.PropertyType Is GetType(Timer) AndAlso CType(p.GetValue(F.game), Timer).Enabled)
    End Function

    ''' <summary>Runs the action and returns the text of the message box it shows, which a timer closes.</summary>
    Function message(action As Action) As String
        Dim text As String = Nothing
        ' MessageBox.Show blocks in its own modal loop, and this forms timer ticks inside that
        ' loop, which is what lets it find and close the box; if the action shows no box, text
        ' stays Nothing.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        If box.GetType().Name = "MessageBoxForm" Then
                                            text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                            box.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start() : action() : closer.Dispose()
        Return text
    End Function

    Sub start(skill As String)
        ' Alice, aged 30, passes every login check that testLogin tries.
        click(F.main.btnPlay)
        F.login.txtName.Text = "Alice" : F.login.txtAge.Text = "30" : F.login.cmbSkill.Text = skill
        click(F.login.btnBegin)
    End Sub

    Sub testMenu()
        Dim menu As Form = Nothing
        ' The checks must run inside the message loop that MyApplication.Main starts and blocks
        ' on; the timer fires once, stopping itself first, and closing the menu ends the loop.
        Dim script As New Timer With {.Interval = 300}
        AddHandler script.Tick, Sub()
                                    script.Stop() : menu = F.main
                                    check(F.main.Visible, "the program opens the menu")
                                    click(F.main.btnPlay) : check(F.login.Visible And Not F.main.Visible, "Play opens login")
                                    click(F.login.btnBack) : check(F.main.Visible And Not F.login.Visible, "Back returns to the menu")
                                    click(F.main.btnGraphics) : check(F.gfx.Visible And Not F.main.Visible, "Graphics opens gfx")
                                    click(F.gfx.btnDone) : check(F.main.Visible And Not F.gfx.Visible, "Done returns to the menu")
                                    check(F.main.ActiveControl Is F.main.btnPlay, "the menu comes back with Play focused")
                                    F.main.Close()
                                End Sub
        script.Start()
        game.My.MyApplication.Main({})
        ' menu is captured inside the loop so the test can confirm afterwards that the loop really
        ' ran.
        check(menu IsNot Nothing AndAlso Not menu.Visible, "closing the menu ends the program")
    End Sub

    Sub testGraphics()
        F.main.Show() : click(F.main.btnGraphics)
        click(F.gfx.cbFullScreen)
        check(Not F.gfx.cbShake.Checked, "full screen unticks shake")
        click(F.gfx.cbShake)
        check(Not F.gfx.cbShake.Checked, "shake cannot be ticked beside full screen")
        F.gfx.Close()
        ' IsDisposed shows that Close hid gfx rather than destroying it.
        check(F.main.Visible And Not F.gfx.Visible And Not F.gfx.IsDisposed, "closing gfx returns to the menu and keeps it")
        start("Beginner")
        check(F.game.Width = Screen.PrimaryScreen.Bounds.Width And Not F.game.gfxShake And F.game.gfxExplosions, "the next game reads the boxes")
        key(Keys.Escape)
        ' Puts both boxes back, full screen off and shake on, because testPlay expects a hit to
        ' start tmrShake.
        click(F.gfx.cbFullScreen) : click(F.gfx.cbShake)
    End Sub

    Sub testLogin()
        click(F.main.btnPlay)
        Dim name As TextBox = F.login.txtName, age As TextBox = F.login.txtAge
        name.Text = ""
        check(Not typed(name, "1"c) And typed(name, "A"c) And Not typed(name, "!"c) And Not typed(name, " "c), "name keys: no leading digit, punctuation or space")
        name.Text = "A"
        check(typed(name, "1"c), "a digit may follow the first letter")
        check(Not typed(age, "a"c) And typed(age, "5"c) And typed(age, vbBack), "age keys: digits and backspace only")
        ' Each row holds name, age and a fragment of the expected message; 11 is refused, so age
        ' 12 at the end is accepted.
        For Each wrong In {({"Al", "30", "Name is too short"}), ({"Alexandrinaaa", "30", "Name is too long"}), ({"Alice", "", "Invalid age"}),
                           ({"Alice", "101", "101 years old"}), ({"Alice", "11", "too violent"})}
            name.Text = wrong(0) : age.Text = wrong(1)
            Dim said As String = message(Sub() click(F.login.btnBegin))
            check(said IsNot Nothing AndAlso said.Contains(wrong(2)) And F.login.Visible And Not F.game.Visible, "Begin refuses " & wrong(0) & ", " & wrong(1))
        Next
        name.Text = "Alice" : age.Text = "12"
        Dim none As String = message(Sub() click(F.login.btnBegin))
        check(none Is Nothing And F.game.Visible And Not F.login.Visible And F.login.username = "Alice" And F.login.age = 12, "good input starts the game")
        key(Keys.Escape)
    End Sub

    Sub testPlay()
        start("Beginner")
        ' Beginner has three aliens; the first is moved by hand as the target.
        Dim g As game.game = F.game, alien As PictureBox = g.badguys(0)
        key(Keys.Space)
        ' Slot 0 of bulletsArray is unused, so a length of 2 means one bullet.
        check(bulletsArray.Length = 2 And g.picFlash.Visible, "Space fires one bullet with a muzzle flash")
        Dim bullet As PictureBox = bulletsArray(1).theImage, top As Integer = bullet.Top
        key(Keys.ControlKey)
        check(bulletsArray.Length = 2, "no second shot before the reload")
        ' One tick each: the bullet moves, the flash hides and the reload ends, allowing the next
        ' shot.
        tick(g.tmrBulletMove) : tick(g.tmrFlash) : tick(g.tmrReload)
        check(bullet.Top < top And Not g.picFlash.Visible, "the bullet flies up and the flash goes")

        ' Placing the alien 20 px left of and 40 px above the bullet makes them overlap on the
        ' next move.
        alien.Left = bullet.Left - 20 : alien.Top = bullet.Top - 40 : tick(g.tmrBulletMove)
        check(g.lblScore.Text = "10" And bullet.IsDisposed And bulletsArray.Length = 1 And alien.Left = -100 And explosionsArray.Length = 2 And g.tmrShake.Enabled, "a hit: +10, bullet and alien gone, explosion and shake")
        For i As Integer = 1 To 5 : tick(g.tmrExplode) : Next
        ' 16 is the game form's control count with no bullet, explosion or extra alien on it.
        check(explosionsArray.Length = 1 And g.Controls.Count = 16, "the explosion plays its five frames and leaves the form")
        tick(g.tmrBadguysMove)
        check(alien.Top < 0 And g.lblLevel.Text = "1", "a shot alien comes back at the top without raising the level")

        ' A reload tick between shots lets each Space fire, giving bullets at slots 1, 2 and 3.
        key(Keys.Space) : tick(g.tmrReload) : key(Keys.Space) : tick(g.tmrReload) : key(Keys.Space) : tick(g.tmrReload)
        Dim middle As PictureBox = bulletsArray(2).theImage
        ' Removing slot 1 shifts the others down within the same tick, so this catches a loop that
        ' skips the entry moved into a freed slot.
        bulletsArray(1).theImage.Top = -100 : bulletsArray(3).theImage.Top = -100 : tick(g.tmrBulletMove)
        check(bulletsArray.Length = 2 AndAlso bulletsArray(1).theImage Is middle And hidden("shotsMissed") = 2, "two bullets off the top in one tick: two misses, the middle one stays")

        ' The cursor goes 100 px right of the form's left edge, so the ship's centre should sit at
        ' x = 100.
        Cursor.Position = New Point(g.Left + 100, g.Top + 300) : tick(g.tmrGetMouse)
        check(g.picYou.Left = 100 - g.picYou.Width / 2 And g.picFlash.Left = g.picYou.Left, "the ship follows the mouse")

        alien.Top = g.Height : alien.Left = 10 : tick(g.tmrBadguysMove)
        check(alien.Top < 0 And g.lblLevel.Text = "2" And hidden("badGuysMissed") = 1, "an alien that falls past comes back at the top and the level rises")
        alien.Top = g.picYou.Top - 20 : alien.Left = g.picYou.Left : tick(g.tmrBadguysMove)
        ' The score was 10, and losing 50 gives -40.
        check(g.lblScore.Text = "-40" And Not g.picLife1.Visible And g.picLife2.Visible And explosionsArray.Length = 2, "an alien that reaches the ship costs 50 points and a life")

        Dim bgTop As Integer = g.picBG.Top : tick(g.tmrTimer) : tick(g.tmrBG)
        check(g.picBG.Top = bgTop + 1, "the background scrolls")
        key(Keys.Escape)

        start("LOLWUT") : key(Keys.Space)
        ' One Space in LOLWUT fires three bullets, so the array length is 4.
        check(bulletsArray.Length = 4 And g.badguys.Length = 11 AndAlso g.badguys.All(Function(b) b.Visible), "LOLWUT fires three and shows eleven aliens")
        key(Keys.Escape)
    End Sub

    Sub testKeys()
        start("Beginner")
        Dim g As game.game = F.game
        key(Keys.P)
        check(Not g.lblPaused.Visible, "P waits for the 2 s start")
        ' Ticking tmrInit stands in for the two-second start delay.
        tick(g.tmrInit) : key(Keys.P)
        check(g.lblPaused.Visible And Not g.tmrBadguysMove.Enabled And Not g.tmrBG.Enabled And Not g.tmrGetMouse.Enabled, "P pauses")
        key(Keys.Space)
        check(bulletsArray.Length = 1, "no shot while paused")
        key(Keys.P)
        check(Not g.lblPaused.Visible And g.tmrBadguysMove.Enabled And g.tmrBG.Enabled, "P resumes")
        key(Keys.M)
        check(g.picMute.Visible, "M mutes")
        ' The file is deleted first, so its absence afterwards proves Escape saved nothing.
        IO.File.Delete(scores)
        key(Keys.Escape)
        check(F.main.Visible And Not g.Visible And runningTimers() = 0 And Not IO.File.Exists(scores), "Escape: back to the menu, no score written, no timer left")
    End Sub

    Sub finish()
        Dim g As game.game = F.game
        ' tmrEndTimer is ticked until it turns itself off; one tick of tmrEndGame then moves on to
        ' the summary.
        Do While g.tmrEndTimer.Enabled : tick(g.tmrEndTimer) : Loop
        tick(g.tmrEndGame)
    End Sub

    Sub testEnd()
        Dim g As game.game = F.game
        IO.File.Delete(scores)
        start("Beginner")
        Dim alien As PictureBox = g.badguys(0)
        key(Keys.Space)
        ' The first shot hits, giving the 10 points seen in the rating and in scores.csv.
        alien.Left = bulletsArray(1).theImage.Left - 20 : alien.Top = bulletsArray(1).theImage.Top - 40 : tick(g.tmrBulletMove)
        For i As Integer = 1 To 200
            ' Each tick drops the alien past the ship and raises the level by one; 200 ticks bound
            ' the loop if the message never appears.
            alien.Top = g.Height : tick(g.tmrBadguysMove)
            If g.lblMsg.Visible Then Exit For
        Next
        ' (10 + 100 + 3 + 99) / 1203 * 100 = 212 / 1203 * 100, about 17.6, and Int keeps 17.
        check(g.lblMsg.Text = "MISSION" & vbNewLine & "COMPLETE" And F.summary.lblLevel.Text = "100/100" And F.summary.lblAcc.Text = "100%" And F.summary.lblOverAll.Text = "17%",
              "level 100: MISSION COMPLETE, rated Int((10 + 100 + 3 + 99) / 1203 * 100) = 17%")
        check(runningTimers() = 1 And g.tmrEndTimer.Enabled, "after the end only the message slides")
        finish()
        check(F.summary.Visible And Not g.Visible And runningTimers() = 0, "the summary follows the message")
        click(F.summary.btnDone)

        start("LOLWUT") : key(Keys.Space)
        alien = g.badguys(0)
        For i As Integer = 1 To 4
            ' Four collisions at 50 points each give -200, and the fourth ends the game; the three
            ' bullets are still in flight, so hits and misses stay 0.
            alien.Top = g.picYou.Top - 20 : alien.Left = g.picYou.Left : tick(g.tmrBadguysMove)
        Next
        check(g.lblMsg.Text = "GAME OVER" And F.summary.lblScore.Text = "-200" And F.summary.lblShots.Text = "3" And F.summary.lblHits.Text = "0" And
              F.summary.lblMisses.Text = "0" And F.summary.lblAcc.Text = "0%" And F.summary.lblLives.Text = "0/3" And F.summary.lblOverAll.Text = "0%", "the fourth collision: GAME OVER and its summary")
        ' Both games are saved with age 30 because start always types 30.
        check(IO.File.ReadAllLines(scores).SequenceEqual({"Name,Age,Score", "Alice,30,10", "Alice,30,-200"}), "scores.csv: the header once, a row per game")
        finish()
    End Sub

    Sub testNewGame()
        Dim g As game.game = F.game
        click(F.summary.btnDone)
        check(F.main.Visible And Not F.summary.Visible, "Done on the summary brings the menu back")
        start("Beginner")
        ' After the eleven-alien game, the reset must leave three aliens, empty sprite arrays and
        ' the bare 16 controls.
        check(g.badguys.Length = 3 And bulletsArray.Length = 1 And explosionsArray.Length = 1 And g.Controls.Count = 16 And g.lblScore.Text = "0" And g.picLife1.Visible And g.picLife3.Visible,
              "after a LOLWUT game, a new game starts clean")
        key(Keys.Escape)
    End Sub
End Module
