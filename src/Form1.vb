Public Class Form1
    Dim AutorisationTire As Boolean = True 'Pour que le joueur ne peut pas tirer avant X secondes
    Dim AutorisationDéplacement As Boolean = True 'Pour que le joueur ne peut pas se déplacer
    Dim GénarateurNombreAléatoire = New Random
    Dim PositionObstacleX As Integer = 0
    Dim PositionObstacleY As Integer = 0
    Dim NumeroImageObstacle As Integer = 0
    Dim NumeroImageExplosion As Integer = 1
    Dim ExplosionJoueur As Boolean = False 'si l'explosion joueur en activé on l'enpech de se déplacer (fou ce truc XD) 
  
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Projectile.Visible = False
        Obstacle.Visible = False
        Explosion.Visible = False
    End Sub

    Private Function CollisionContrôle(ByVal Contrôle1 As Control, ByVal Contrôle2 As Control) As Boolean 'Cette fonction renvoie VRAI s'il y a en collision entre les Deux contrôles

        If Contrôle1.Visible And Contrôle2.Visible And Contrôle1.Bounds.IntersectsWith(Contrôle2.Bounds) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' A crash is checked only when a key is pressed, not by a timer.
        If CollisionContrôle(Avion, Obstacle) = False And (AutorisationDéplacement = True) Then
            If e.KeyCode = Keys.Left Then
                If (Avion.Location.X > 10) Then
                    Avion.Image = My.Resources.Player_3 'on a mis cela ici pour eviter que le joueur va tenir la touche gauche et fondre sur la touche droite directement
                    Avion.Location = New Point(Avion.Location.X - 10, Avion.Location.Y)
                End If
            End If
            If e.KeyCode = Keys.Right Then
                If (Avion.Location.X < Me.Size.Width - Avion.Size.Width - 30) Then
                    Avion.Image = My.Resources.Player_2
                    Avion.Location = New Point(Avion.Location.X + 10, Avion.Location.Y)
                End If
            End If
            If e.KeyCode = Keys.Up Then
                If (Avion.Location.Y > 10) Then
                    Avion.Location = New Point(Avion.Location.X, Avion.Location.Y - 10)
                End If
            End If
            If e.KeyCode = Keys.Down Then
                If (Avion.Location.Y < Me.Size.Height - Avion.Size.Height - 45) Then
                    Avion.Location = New Point(Avion.Location.X, Avion.Location.Y + 10)
                End If
            End If

            If e.KeyCode = Keys.Space Then
                If (AutorisationTire = True) Then
                    Timer1.Start()
                    AutorisationTire = False
                    Projectile.Visible = True
                    ' Width / 3 gives a Double that is rounded into the Point. With a 34 pixel
                    ' bullet and the plane at X 350, the shot starts at X 361, 30 pixels above the
                    ' plane.
                    Projectile.Location = New Point(Avion.Location.X + (Projectile.Size.Width / 3), Avion.Location.Y - 30)
                    ' The laser sound plays in the background, so the shot moves at once.
                    My.Computer.Audio.Play(My.Resources.Lazer, AudioPlayMode.Background)
                    Timer2.Start()
                End If
            End If
        Else
            ' The Else branch also runs while movement is blocked, so this guard makes a crash
            ' start only once.
            If (AutorisationDéplacement = True) Then
                AutorisationDéplacement = False 'Pour qu'il ne peut plus se déplacer
                Obstacle.Visible = False
                Timer3.Interval = 2000 ' ajout de temps au temps du timer 3 donc Obstacle apparrera dans 2 seconde sauf si Timer3 Tick 
                ExplosionJoueur = True
                Avion.Visible = False
                ' The explosion position is taken before the plane is moved back to its start
                ' point.
                Explosion.Location = New Point(Avion.Location.X, Avion.Location.Y)
                Explosion.Visible = True
                NumeroImageExplosion = 1
                Timer5.Enabled = True ' Explosion
                Avion.Location = New Point(350, 450) 'retour de l'avion au postion initiale
                My.Computer.Audio.Play(My.Resources.Explosion, AudioPlayMode.Background)
            End If
        End If

    End Sub
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Avion.Image = My.Resources.Player_1 ' Ca ne bougeras pas que les touches sont pousser ! 
    End Sub

    ''' <summary>
    ''' With Interval 450, a shot can be fired at most every 450 ms.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick 'Ce timer est produit pour que le joueur ne peut pas tirer avant X secondes
        Timer1.Stop()
        AutorisationTire = True
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick 'Ce timer est produit pour faire avancer le projectile
        ' The shot climbs 25 pixels per tick until it is fully above the form, then Timer2 stops
        ' and hides it.
        If Projectile.Location.Y > 0 - Projectile.Size.Height Then
            Projectile.Location = New Point(Projectile.Location.X, Projectile.Location.Y - 25)
            If (CollisionContrôle(Projectile, Obstacle) = True) Then
                AutorisationTire = False 'Pour que le joueur ne peut pas tirer avant 2 sécondes
                Obstacle.Visible = False
                ' Stopping the cooldown keeps shooting blocked until case 20 of Timer5 turns it
                ' back on.
                Timer1.Stop() ' pour eviter l'activation du projectile
                NumeroImageExplosion = 1
                Timer5.Enabled = True
                Timer3.Interval = 2000 ' ajout de temps au temps du timer 3 donc Obstacle apparrera dans 2 seconde sauf si Timer3 Tick
                Obstacle.Image = My.Resources.Ennemy_3_1
                NumeroImageObstacle = 1
                Explosion.Location = New Point(Obstacle.Location.X, Obstacle.Location.Y)
                Explosion.Visible = True
                My.Computer.Audio.Play(My.Resources.Explosion, AudioPlayMode.Background)


            End If
        Else
            Timer2.Stop()
            Projectile.Visible = False

        End If
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Next excludes the upper bound, so the next enemy appears 5000 to 9999 ms later.
        Timer3.Interval = GénarateurNombreAléatoire.Next(5000, 10000)
        ' Subtracting 50 leaves room for the 50 pixel wide enemy, and 25 keeps it off each edge.
        PositionObstacleX = GénarateurNombreAléatoire.Next(25, Me.Size.Width - 50 - 25)
        PositionObstacleY = GénarateurNombreAléatoire.Next(25, Me.Size.Height - 50 - 25)
        Obstacle.Location = New Point(PositionObstacleX, PositionObstacleY)
        Obstacle.Visible = True
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' Frames cycle from 1 to 6. Starting from 0, the first tick shows frame 1.
        If (NumeroImageObstacle < 6) Then
            NumeroImageObstacle = NumeroImageObstacle + 1
        Else
            NumeroImageObstacle = 1
        End If
        Select Case NumeroImageObstacle 'tout  ça pour avoir une seul opération de comparaison au lieu des 6 qui seront effectué si on utilise des "if then elseif"
            Case 1
                Obstacle.Image = My.Resources.Ennemy_3_1
            Case 2
                Obstacle.Image = My.Resources.Ennemy_3_2
            Case 3
                Obstacle.Image = My.Resources.Ennemy_3_3
            Case 4
                Obstacle.Image = My.Resources.Ennemy_3_4
            Case 5
                Obstacle.Image = My.Resources.Ennemy_3_5
            Case 6
                Obstacle.Image = My.Resources.Ennemy_3_6
        End Select

    End Sub

    ''' <summary>
    ''' Timer5 steps one frame per tick. Values 2 to 8 show the explosion, 9 hides it, 10 to 19
    ''' blink the plane after a crash, and 20 ends the sequence. Each hit or crash starts the count
    ''' at 1, so the first tick shows frame 2.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

        If (NumeroImageExplosion < 20) Then
            NumeroImageExplosion = NumeroImageExplosion + 1
        Else
            NumeroImageExplosion = 1
        End If
        Select Case NumeroImageExplosion
            Case 2
                Explosion.Image = My.Resources.Explosion_2
            Case 3
                Explosion.Image = My.Resources.Explosion_3
            Case 4
                Explosion.Image = My.Resources.Explosion_4
            Case 5
                Explosion.Image = My.Resources.Explosion_5
            Case 6
                Explosion.Image = My.Resources.Explosion_6
            Case 7
                Explosion.Image = My.Resources.Explosion_7
            Case 8
                Explosion.Image = My.Resources.Explosion_8
            Case 9
                Explosion.Visible = False
                Explosion.Image = My.Resources.Explosion_1
            Case 10 To 19
                ' Ten toggles starting from the hidden plane leave it hidden, so case 20 makes it
                ' visible again.
                If (ExplosionJoueur = True) Then
                    If Avion.Visible = True Then
                        Avion.Visible = False
                    ElseIf Avion.Visible = False Then
                        Avion.Visible = True
                    End If
                End If
            Case 20
                ' Both a crash and a shot hit end the sequence here and stop Timer5.
                Timer5.Enabled = False
                If (ExplosionJoueur = True) Then
                    ExplosionJoueur = False
                    Avion.Visible = True
                    AutorisationDéplacement = True
                End If
                AutorisationTire = True
                Timer1.Start()
        End Select

    End Sub

End Class
