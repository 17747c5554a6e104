<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Projectile = New System.Windows.Forms.PictureBox()
        Me.Avion = New System.Windows.Forms.PictureBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Obstacle = New System.Windows.Forms.PictureBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Explosion = New System.Windows.Forms.PictureBox()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Projectile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Avion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Obstacle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Explosion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 450
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Projectile
        '
        Me.Projectile.Image = Global.WindowsApplication1.My.Resources.Resources.Bullet_1
        Me.Projectile.Location = New System.Drawing.Point(12, 528)
        Me.Projectile.Name = "Projectile"
        Me.Projectile.Size = New System.Drawing.Size(34, 22)
        Me.Projectile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Projectile.TabIndex = 1
        Me.Projectile.TabStop = False
        '
        'Avion
        '
        Me.Avion.Image = Global.WindowsApplication1.My.Resources.Resources.Player_1
        Me.Avion.Location = New System.Drawing.Point(350, 450)
        Me.Avion.Name = "Avion"
        Me.Avion.Size = New System.Drawing.Size(54, 46)
        Me.Avion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Avion.TabIndex = 0
        Me.Avion.TabStop = False
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'Obstacle
        '
        Me.Obstacle.Image = Global.WindowsApplication1.My.Resources.Resources.Ennemy_3_1
        Me.Obstacle.Location = New System.Drawing.Point(122, 514)
        Me.Obstacle.Name = "Obstacle"
        Me.Obstacle.Size = New System.Drawing.Size(50, 36)
        Me.Obstacle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Obstacle.TabIndex = 2
        Me.Obstacle.TabStop = False
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        '
        'Explosion
        '
        Me.Explosion.Image = Global.WindowsApplication1.My.Resources.Resources.Explosion_1
        Me.Explosion.Location = New System.Drawing.Point(52, 486)
        Me.Explosion.Name = "Explosion"
        Me.Explosion.Size = New System.Drawing.Size(64, 64)
        Me.Explosion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Explosion.TabIndex = 3
        Me.Explosion.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.Explosion)
        Me.Controls.Add(Me.Obstacle)
        Me.Controls.Add(Me.Projectile)
        Me.Controls.Add(Me.Avion)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.Projectile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Avion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Obstacle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Explosion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Avion As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Projectile As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Obstacle As System.Windows.Forms.PictureBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Explosion As System.Windows.Forms.PictureBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer

End Class
