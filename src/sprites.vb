''' <summary>
''' Bullets, explosions and the extra LOLWUT aliens, made at run time on the game form.
''' </summary>
Module sprites
    Public Structure bulletInfo
        Dim theImage As PictureBox
        Dim distance As Integer 'Pixels added to Top each tick; negative, so the bullet flies up
    End Structure

    Public Structure explosionInfo
        Dim theImage As PictureBox
        Dim frame As Integer
    End Structure

    ' Slot 0 stays unused: the game's loops start at 1.
    Public bulletsArray(0) As bulletInfo
    Public explosionsArray(0) As explosionInfo

    ''' <summary>A new picture on the game form, just above the background.</summary>
    Private Function addPicture(ByVal location As Point, ByVal size As Size) As PictureBox
        Dim picture As New PictureBox With {.Location = location, .Size = size, .BackColor = Color.Transparent, .SizeMode = PictureBoxSizeMode.StretchImage}
        game.Controls.Add(picture)
        game.Controls.SetChildIndex(picture, game.Controls.GetChildIndex(game.picBG))
        Return picture
    End Function

    Public Sub spawnBullet(ByVal location As Point)
        ReDim Preserve bulletsArray(bulletsArray.Length)
        bulletsArray(bulletsArray.Length - 1).theImage = addPicture(location, New Size(8, 24))
        bulletsArray(bulletsArray.Length - 1).theImage.BackColor = Color.Yellow
        bulletsArray(bulletsArray.Length - 1).distance = -10
    End Sub

    Public Function spawnBadguy() As PictureBox
        Dim badguy As PictureBox = addPicture(game.picThem1.Location, game.picThem1.Size)
        badguy.Image = My.Resources.them
        Return badguy
    End Function

    Public Sub spawnExplosion(ByVal location As Point)
        ReDim Preserve explosionsArray(explosionsArray.Length)
        explosionsArray(explosionsArray.Length - 1).theImage = addPicture(location, New Size(128, 128))
        explosionsArray(explosionsArray.Length - 1).theImage.Image = My.Resources.exp1
        explosionsArray(explosionsArray.Length - 1).frame = 0
    End Sub

    ''' <summary>Frees the bullet and moves each later entry down by one.</summary>
    Public Sub removeBulletFromArray(ByVal index As Integer)
        bulletsArray(index).theImage.Dispose()
        Array.Copy(bulletsArray, index + 1, bulletsArray, index, bulletsArray.Length - index - 1)
        ReDim Preserve bulletsArray(bulletsArray.Length - 2)
    End Sub

    ''' <summary>Frees the explosion and moves each later entry down by one.</summary>
    Public Sub removeExplosionFromArray(ByVal index As Integer)
        explosionsArray(index).theImage.Dispose()
        Array.Copy(explosionsArray, index + 1, explosionsArray, index, explosionsArray.Length - index - 1)
        ReDim Preserve explosionsArray(explosionsArray.Length - 2)
    End Sub

    ''' <summary>
    ''' Clears the field after a game: bullets, explosions and the LOLWUT aliens go, and the play
    ''' timers stop. tmrEndTimer and tmrEndGame are left alone, as endGame has started them.
    ''' </summary>
    Public Sub resetEverything()
        While bulletsArray.Length > 1 : removeBulletFromArray(1) : End While
        While explosionsArray.Length > 1 : removeExplosionFromArray(1) : End While
        For i As Integer = 3 To game.badguys.Length - 1
            game.badguys(i).Dispose()
        Next
        ReDim Preserve game.badguys(2)
        game.tmrInit.Enabled = False : game.tmrBG.Enabled = False : game.tmrTimer.Enabled = False : game.tmrBadguysMove.Enabled = False : game.tmrBulletMove.Enabled = False
        game.tmrExplode.Enabled = False : game.tmrShake.Enabled = False : game.tmrGetMouse.Enabled = False : game.tmrFlash.Enabled = False : game.tmrReload.Enabled = False
    End Sub
End Module
