' One test a job of the game, driving Form1 as the program does: keys through the form's
' OnKeyDown and OnKeyUp, timer ticks through each timer's OnTick.
Public Class GameTests

    ''' <summary>
    ''' Looks up a non-public instance method on the runtime type, inherited protected ones
    ''' included, and invokes it, so the tests reach the form's and timers' On… handlers; an unknown
    ''' name makes GetMethod return Nothing and the Invoke call throw.
    ''' </summary>
    Private Shared Function CallProtected(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Sends key down and then key up, a whole press; tests that need a key held call OnKeyDown
    ''' alone.
    ''' </summary>
    Private Shared Sub Press(form As Form, key As Keys)
        CallProtected(form, "OnKeyDown", New KeyEventArgs(key))
        CallProtected(form, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' Raises each tick at once, with no wait for the interval, so every test decides exactly how
    ''' many ticks pass; a count of zero or less ticks nothing.
    ''' </summary>
    Private Shared Sub Tick(timer As Timer, Optional times As Integer = 1)
        For i = 1 To times
            CallProtected(timer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' Images are compared by their top-left pixel only, so frames that share that pixel's colour
    ''' count as equal; an image that is not a Bitmap throws on the cast.
    ''' </summary>
    Private Shared Function Colour(image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(0, 0)
    End Function

    Private Shared Function NewGame() As Form1
        Dim game As New Form1()
        ' Shown so the form gets its handle and layout before keys and ticks arrive; each caller
        ' disposes it through Using.
        game.Show()
        Return game
    End Function

    ' Ticks the timer as long as it runs, as the game would for 30 ticks.
    Private Shared Sub RunOut(timer As Timer)
        ' The 30-tick cap ends the loop for a timer that never stops itself; otherwise it ends on
        ' the first tick after which the handler has disabled the timer.
        For i = 1 To 30
            If Not timer.Enabled Then Exit For
            Tick(timer)
        Next
    End Sub

    ' Puts the enemy straight above the plane and shoots it.
    Private Shared Sub ShootEnemyAbove(game As Form1)
        ' Same left edge as the plane, 200 pixels above its top, so the bullet climbing 25 pixels
        ' a tick from 30 above the plane meets it on the way up.
        game.Obstacle.Location = New Point(game.Avion.Left, game.Avion.Top - 200)
        game.Obstacle.Visible = True
        Press(game, Keys.Space)
        RunOut(game.Timer2)
    End Sub

    <Fact>
    Public Sub StartOpensForm1WithOnlyThePlaneShown()
        Dim app As New My.MyApplication()
        ' Runs the application's startup step that creates the main form; MainForm is protected,
        ' so it too is read by reflection.
        CallProtected(app, "OnCreateMainForm")
        Using game = DirectCast(GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Form1)
            game.Show()
            Dim font = game.CurrentAutoScaleDimensions
            ' The start point 350, 450 is scaled by the current font against a 6 by 13 base; with
            ' 7 by 15, for example, it is (408, 519).
            Assert.Equal(New Point(CInt(350 * font.Width / 6), CInt(450 * font.Height / 13)), game.Avion.Location)
            Assert.True(game.Avion.Visible)
            ' Or on Booleans evaluates all three, so any one shown fails the test.
            Assert.False(game.Projectile.Visible Or game.Obstacle.Visible Or game.Explosion.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveAndTiltThePlaneInsideTheWindow()
        Using game = NewGame()
            Dim start = game.Avion.Location
            ' While Left is held the plane shows Player_3, on release Player_1, and while Right is
            ' held Player_2.
            CallProtected(game, "OnKeyDown", New KeyEventArgs(Keys.Left))
            Assert.Equal(Colour(My.Resources.Player_3), Colour(game.Avion.Image))
            CallProtected(game, "OnKeyUp", New KeyEventArgs(Keys.Left))
            Assert.Equal(Colour(My.Resources.Player_1), Colour(game.Avion.Image))
            CallProtected(game, "OnKeyDown", New KeyEventArgs(Keys.Right))
            Assert.Equal(Colour(My.Resources.Player_2), Colour(game.Avion.Image))
            ' Each key down steps 10 pixels, so left, right, right nets +10 on X, and up then down
            ' returns Y to its start.
            Press(game, Keys.Right)
            Press(game, Keys.Up)
            Assert.Equal(New Point(start.X + 10, start.Y - 10), game.Avion.Location)
            Press(game, Keys.Down)
            Assert.Equal(New Point(start.X + 10, start.Y), game.Avion.Location)

            ' At an edge the key moves nothing.
            game.Avion.Location = New Point(10, 10)
            Press(game, Keys.Left)
            Press(game, Keys.Up)
            Assert.Equal(New Point(10, 10), game.Avion.Location)
            ' The far limits are 30 pixels inside the width and 45 inside the height, after the
            ' plane's own size; at this corner Right and Down move nothing.
            Dim corner As New Point(game.Width - game.Avion.Width - 30, game.Height - game.Avion.Height - 45)
            game.Avion.Location = corner
            Press(game, Keys.Right)
            Press(game, Keys.Down)
            Assert.Equal(corner, game.Avion.Location)
        End Using
    End Sub

    <Fact>
    Public Sub SpaceFiresABulletThatClimbsOutOfTheWindowAfterTheCooldown()
        Using game = NewGame()
            Dim plane = game.Avion.Location
            Press(game, Keys.Space)
            Assert.True(game.Projectile.Visible)
            ' A shot appears 11 pixels right of and 30 above the plane's top-left corner, and each
            ' Timer2 tick lifts it 25.
            Assert.Equal(New Point(plane.X + 11, plane.Y - 30), game.Projectile.Location)
            Tick(game.Timer2)
            Assert.Equal(New Point(plane.X + 11, plane.Y - 55), game.Projectile.Location)

            ' Space during the cooldown fires nothing.
            Press(game, Keys.Space)
            Assert.Equal(plane.Y - 55, game.Projectile.Top)

            ' Timer2 stops itself and hides the bullet once it has climbed out, its bottom at or
            ' above the top edge.
            RunOut(game.Timer2)
            Assert.False(game.Timer2.Enabled Or game.Projectile.Visible)
            Assert.True(game.Projectile.Bottom <= 0)

            ' Timer1 holds the cooldown: one tick ends it, and Space then fires again from 30
            ' above the plane.
            Assert.True(game.Timer1.Enabled)
            Tick(game.Timer1)
            Assert.False(game.Timer1.Enabled)
            Press(game, Keys.Space)
            Assert.True(game.Projectile.Visible)
            Assert.Equal(plane.Y - 30, game.Projectile.Top)
        End Using
    End Sub

    <Fact>
    Public Sub EnemiesAppearInsideTheWindowAndAnimateThroughSixFrames()
        Using game = NewGame()
            Assert.True(game.Timer3.Enabled)
            Assert.Equal(1000, game.Timer3.Interval)
            ' Twenty ticks sample the random placement: every tick shows the enemy fully inside
            ' the client area and draws the next interval from 5000 to 10000, after a first
            ' interval of 1000.
            For i = 1 To 20
                Tick(game.Timer3)
                Assert.True(game.Obstacle.Visible)
                Assert.True(game.ClientRectangle.Contains(game.Obstacle.Bounds))
                Assert.InRange(game.Timer3.Interval, 5000, 10000)
            Next

            ' Seven ticks show frames 1 to 6 and wrap back to 1, so the animation cycles through
            ' six frames.
            Dim frames = {My.Resources.Ennemy_3_1, My.Resources.Ennemy_3_2, My.Resources.Ennemy_3_3,
                          My.Resources.Ennemy_3_4, My.Resources.Ennemy_3_5, My.Resources.Ennemy_3_6, My.Resources.Ennemy_3_1}
            For Each frame In frames
                Tick(game.Timer4)
                Assert.Equal(Colour(frame), Colour(game.Obstacle.Image))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ABulletThatMeetsTheEnemyExplodesItAndShootingComesBackAfterTheExplosion()
        Using game = NewGame()
            ShootEnemyAbove(game)
            ' A hit hides the enemy, shows the explosion where the enemy stood, sets the next
            ' enemy 2000 ms away and starts Timer5.
            Assert.False(game.Obstacle.Visible)
            Assert.True(game.Explosion.Visible)
            Assert.Equal(game.Obstacle.Location, game.Explosion.Location)
            Assert.Equal(2000, game.Timer3.Interval)
            Assert.True(game.Timer5.Enabled)

            ' Timer1 is already off, yet Space fires nothing, so during the explosion it is
            ' Timer5's run that holds the shot back.
            Assert.False(game.Timer1.Enabled)
            Dim bullet = game.Projectile.Top
            Press(game, Keys.Space)
            Assert.Equal(bullet, game.Projectile.Top)

            Dim frames = {My.Resources.Explosion_2, My.Resources.Explosion_3, My.Resources.Explosion_4,
                          My.Resources.Explosion_5, My.Resources.Explosion_6, My.Resources.Explosion_7, My.Resources.Explosion_8}
            ' Ticks 1 to 7 show frames 2 to 8, tick 8 hides the explosion, and tick 20 stops
            ' Timer5 and lets Space fire again.
            For Each frame In frames
                Tick(game.Timer5)
                Assert.Equal(Colour(frame), Colour(game.Explosion.Image))
            Next
            Tick(game.Timer5)
            Assert.False(game.Explosion.Visible)
            Tick(game.Timer5, 11)
            Assert.False(game.Timer5.Enabled)
            Press(game, Keys.Space)
            Assert.Equal(game.Avion.Top - 30, game.Projectile.Top)

            ' The next hit's explosion starts from its first frame, and the bullet flies on
            ' through the hidden enemy without hitting it again.
            RunOut(game.Timer2)
            Tick(game.Timer1)
            game.Obstacle.Location = New Point(game.Avion.Left, game.Avion.Top - 200)
            game.Obstacle.Visible = True
            Press(game, Keys.Space)
            ' Stops on the hit, when the enemy hides, or when the bullet is gone.
            Do While game.Obstacle.Visible And game.Timer2.Enabled
                Tick(game.Timer2)
            Loop
            ' Frame 3 after two Timer5 ticks means the count restarted at the new hit, and the
            ' Timer2 tick in between, with the bullet inside the hidden enemy, did not restart it.
            Tick(game.Timer5)
            Tick(game.Timer2)
            Tick(game.Timer5)
            Assert.Equal(Colour(My.Resources.Explosion_3), Colour(game.Explosion.Image))
        End Using
    End Sub

    <Fact>
    Public Sub AKeyPressedOnTheEnemyCrashesThePlaneAndBringsItBackAtItsStart()
        Using game = NewGame()
            Dim crash = game.Avion.Location
            ' The enemy sits on the plane but stays hidden, so moving does not collide.
            game.Obstacle.Location = crash
            ' A hidden enemy crashes nothing.
            Press(game, Keys.Up)
            Press(game, Keys.Down)
            Assert.True(game.Avion.Visible)
            Assert.Equal(crash, game.Avion.Location)

            game.Obstacle.Visible = True
            ' The crash hides plane and enemy, puts the explosion at the enemy's spot and sets the
            ' plane back to the fixed point 350, 450, which is not font-scaled.
            Press(game, Keys.Up)
            Assert.False(game.Avion.Visible)
            Assert.False(game.Obstacle.Visible)
            Assert.True(game.Explosion.Visible)
            Assert.Equal(crash, game.Explosion.Location)
            Assert.Equal(New Point(350, 450), game.Avion.Location)

            ' Arrow keys do nothing until the crash sequence ends.
            Press(game, Keys.Left)
            Assert.Equal(New Point(350, 450), game.Avion.Location)

            Tick(game.Timer5, 9)
            Assert.False(game.Explosion.Visible)
            Dim blinks = 0
            ' Ticks 10 to 19 each toggle the plane's visibility, a blink per tick.
            For i = 10 To 19
                Dim shown = game.Avion.Visible
                Tick(game.Timer5)
                If game.Avion.Visible <> shown Then blinks += 1
            Next
            Assert.Equal(10, blinks)
            ' Tick 20 leaves the plane shown, stops Timer5 and gives the keys back, so Left moves
            ' it 10 pixels.
            Tick(game.Timer5)
            Assert.True(game.Avion.Visible)
            Assert.False(game.Timer5.Enabled)
            Press(game, Keys.Left)
            Assert.Equal(New Point(340, 450), game.Avion.Location)
        End Using
    End Sub

    <Fact>
    Public Sub ACrashAfterAHitRunsItsWholeExplosion()
        Using game = NewGame()
            ShootEnemyAbove(game)
            ' The hit's whole explosion runs first, then a crash starts a fresh one that ends with
            ' the plane back at its start.
            RunOut(game.Timer5)
            game.Obstacle.Location = game.Avion.Location
            game.Obstacle.Visible = True
            Press(game, Keys.Up)
            RunOut(game.Timer5)
            Assert.False(game.Timer5.Enabled)
            Assert.False(game.Explosion.Visible)
            Assert.True(game.Avion.Visible)
            Assert.Equal(New Point(350, 450), game.Avion.Location)

            ' So does a crash in the middle of a hit's explosion.
            ShootEnemyAbove(game)
            ' Twelve ticks in, the hit's explosion is hidden but Timer5 still runs, and the crash
            ' arrives in that window.
            Tick(game.Timer5, 12)
            game.Obstacle.Location = game.Avion.Location
            game.Obstacle.Visible = True
            Press(game, Keys.Up)
            RunOut(game.Timer5)
            Assert.False(game.Explosion.Visible)
        End Using
    End Sub

End Class
