''' <summary>
''' Runs the first level: arrow keys move and animate the picture box Figur in a way chosen by
''' Charselect.Charakter, and Up lifts it for a jump. One-shot timers act as locks: a key action
''' enables a lock timer, keys of that kind are ignored while it is enabled, and its Tick only
''' switches it off again. Falling is driven by Timerdown, Timerdown2 and Timerdown3, each moving
''' the figure down at most 30 px per tick and then calling Bodencheck. Bodencheck runs after every
''' key press and every fall step: it respawns on deth, rearms Timerdown while the figure is off
''' Boden1, and on reaching Gate may unlock a character and opens Level2.
''' </summary>
Public Class Level1
    Dim walkFrame As Integer = 0
    ''' <summary>
    ''' The timer switches itself off on its first tick, so this step lock lasts one Interval, for
    ''' characters 1, 3 and 4.
    ''' </summary>
    Private Sub Laufsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre.Tick
        Laufsperre.Enabled = False
    End Sub
    Private Sub Level1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Space opens LevelSelect, but the handler goes on, so the Bodencheck call for the chosen
        ' character still runs for this key.
        If e.KeyCode = Keys.Space Then
            LevelSelect.Show()
            Hide()
        End If
        ' Characters 1 and 2 share one If/ElseIf while 3 and 4 are tested separately; since
        ' Charakter holds one value, at most one block runs.
        If Charselect.Charakter = 1 Then
            ' The empty branch means arrow keys are dropped while the lock is on; Bodencheck below
            ' still runs.
            If Laufsperre.Enabled = True Then

            Else
                If e.KeyCode = Keys.Right Then
                    ' walkFrame alternates between two images on each step to animate walking. Both
                    ' directions share it.
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Player12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Player1
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left + 30
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Left Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Player22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Player2
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left - 30
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Up Then
                    ' upsperre blocks a new jump until its tick, so a held Up key cannot keep
                    ' lifting the figure by 60 px on each key repeat.
                    If upsperre.Enabled = True Then

                    Else
                        Figur.Image = My.Resources.Player3
                        Figur.Top = Figur.Top - 60
                        ' Timerdown lowers the figure 30 px per tick, so a 60 px jump takes two
                        ' ticks to come back down unless Boden3 stops it first.
                        Timerdown.Enabled = True
                        upsperre.Enabled = True
                    End If
                End If
            End If
            ' Called after every key, including locked and unrelated keys, so landing, death and
            ' gate checks never wait for a timer.
            Bodencheck()
        ElseIf Charselect.Charakter = 2 Then
            ' The Ball has its own lock and fall timers, and its steps are 10 px instead of 30 px.
            If Laufsperre2.Enabled = True Then

            Else
                If e.KeyCode = Keys.Right Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Ball12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Ball1
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left + 10
                    Laufsperre2.Enabled = True
                End If
                If e.KeyCode = Keys.Left Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Ball22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Ball2
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left - 10
                    Laufsperre2.Enabled = True
                End If
                If e.KeyCode = Keys.Up Then
                    If Upsperre2.Enabled = True Then

                    Else
                        Figur.Image = My.Resources.Ball3
                        Figur.Top = Figur.Top - 60
                        ' Unlike Timerdown, Timerdown2 also stops by itself on Boden1.
                        Timerdown2.Enabled = True
                        Upsperre2.Enabled = True
                    End If
                End If

            End If
            Bodencheck()
        End If
        If Charselect.Charakter = 3 Then
            If Laufsperre.Enabled = True Then

            Else
                If e.KeyCode = Keys.Right Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Car1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Car21
                        walkFrame = 0
                    End If
                    ' The car moves 60 px per step and shares Laufsperre, upsperre and Timerdown
                    ' with character 1.
                    Figur.Left = Figur.Left + 60
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Left Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Car22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Car12
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left - 60
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Up Then
                    If upsperre.Enabled = True Then

                    Else
                        Figur.Image = My.Resources.Car3
                        Figur.Top = Figur.Top - 60
                        Timerdown.Enabled = True
                        upsperre.Enabled = True
                    End If
                End If
            End If
            Bodencheck()
        End If
        If Charselect.Charakter = 4 Then
            If Laufsperre.Enabled = True Then

            Else
                If e.KeyCode = Keys.Right Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Quote1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Quote12
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left + 30
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Left Then
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Quote2
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Quote22
                        walkFrame = 0
                    End If
                    Figur.Left = Figur.Left - 30
                    Laufsperre.Enabled = True
                End If
                If e.KeyCode = Keys.Up Then
                    If upsperre.Enabled = True Then

                    Else
                        ' This jump is 90 px, so Timerdown3 needs three 30 px steps to bring the
                        ' figure back to where it jumped from.
                        Figur.Image = My.Resources.AltJump
                        Figur.Top = Figur.Top - 90
                        Timerdown3.Enabled = True
                        upsperre.Enabled = True
                    End If
                End If
            End If
            Bodencheck()
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole program at once, not just this form.
    ''' </summary>
    Private Sub X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X.Click
        End
    End Sub

    ''' <summary>
    ''' Tick clears the jump lock, so the next Up key is accepted after one Interval.
    ''' </summary>
    Private Sub upsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upsperre.Tick
        upsperre.Enabled = False
    End Sub

    Private Sub Timerdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown.Tick
        ' Landing needs the figure wholly inside Boden3 horizontally, and >= lets a bottom already
        ' at or past its top count. The timer is disabled in both branches; the next tick only
        ' happens because Bodencheck rearms it.
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown.Enabled = False
        Else
            Figur.Top = Figur.Top + 30
            Timerdown.Enabled = False
        End If

        Bodencheck()

    End Sub
    Private Sub Bodencheck()
        ' Bottom must equal deth.Top exactly, so only a fall that lands exactly on that height
        ' triggers death.
        If Figur.Bottom = deth.Top And Figur.Left >= deth.Left And Figur.Right <= deth.Right Then
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!")
            ' The figure respawns at Left 0, Top 240, and the checks below then run on that new
            ' position.
            Figur.Left = 0
            Figur.Top = 240
        End If

        ' Only Boden1's top (y 270) counts as resting height here, so any other height rearms
        ' Timerdown and the fall goes on one 30 px step per tick. On Boden3 it is rearmed every
        ' tick, but that tick finds the platform and leaves the figure where it is. At 270 it is
        ' stopped, so it cannot drop a figure that Timerdown2 or Timerdown3 has landed.
        If Not Figur.Bottom = Boden1.Top Then
            Timerdown.Enabled = True
        Else
            Timerdown.Enabled = False
        End If
        ' The figure's Left has to reach or pass 570 (the Car's 60 px steps go from 540 to 600) and
        ' its bottom has to rest at 270.
        If Figur.Bottom = Gate.Bottom And Figur.Left >= Gate.Left Then
            ' The position is reset before the form hides, so coming back to this level starts at
            ' the spawn point.
            Figur.Left = 0
            Figur.Top = 240
            ' The unlock only happens while the setting is 0, so the message shows on the first
            ' win alone.
            If My.Settings.Charakters = 0 Then
                MsgBox("Neuer Charakter freigeshaltet! Ball")
                My.Settings.Charakters = 1
                ' Save writes the user setting so the unlock outlasts a restart; Reload then reads
                ' the stored values back.
                My.Settings.Save()
                My.Settings.Reload()
            Else

            End If
            Level2.Show()
            Hide()
        Else

        End If
    End Sub

    Private Sub Upsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upsperre2.Tick
        Upsperre2.Enabled = False
    End Sub

    ''' <summary>
    ''' Same fall step as Timerdown_Tick for the Ball, but Boden1 also ends the fall here.
    ''' </summary>
    Private Sub Timerdown2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown2.Tick
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown2.Enabled = False
        Else
            If Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
                Timerdown2.Enabled = False
            Else
                Figur.Top = Figur.Top + 30
                Timerdown2.Enabled = False
            End If
        End If
        
        Bodencheck()
    End Sub

    Private Sub Laufsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre2.Tick
        Laufsperre2.Enabled = False
    End Sub

    ''' <summary>
    ''' Fall step for character 4's higher jump, checking Boden3 and then Boden1 like Timerdown2.
    ''' </summary>
    Private Sub Timerdown3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown3.Tick
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown3.Enabled = False
        Else
            If Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
                Timerdown3.Enabled = False
            Else
                Figur.Top = Figur.Top + 30
                Timerdown3.Enabled = False
            End If
        End If
       
        ' Called after each step so deth, the gate and the Boden1 rest check apply while falling.
        Bodencheck()

    End Sub

End Class
