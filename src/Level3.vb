''' <summary>
''' Level3 runs one platformer level in which key presses move the picture box Figur in a way that
''' depends on the character chosen in Charselect.Charakter. Movement and jumps are throttled by
''' one-shot timers that switch themselves off on their first tick. The Timerdown timers act as
''' gravity: each tick either finds a platform under Figur or drops it 30 px, and then calls
''' Bodencheck. Bodencheck is called after every key press and every fall tick. It handles death
''' zones, re-arms Timerdown, and detects reaching the gate that ends the level.
''' </summary>
Public Class Level3
    Dim msgbug As Boolean

    Private walkFrame As Integer = 0

    ''' <summary>
    ''' Because the timer disables itself on its first tick, Laufsperre is a one-shot cooldown.
    ''' While it is enabled, KeyDown ignores arrow keys for characters 1, 3 and 4, so a held key
    ''' steps no faster than the timer interval.
    ''' </summary>
    Private Sub Laufsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre.Tick
        Laufsperre.Enabled = False
    End Sub

    Private Sub Level3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.P Then
            msgbug = False
        End If

        ' The handler keeps running after the form is hidden, so the character block below still
        ' sees this key. Space matches no arrow, so only Bodencheck runs there.
        If e.KeyCode = Keys.Space Then
            LevelSelect.Show()
            Me.Hide()
        End If

        ' Characters 1 and 2 share an If/ElseIf, while 3 and 4 have separate Ifs. Charakter has
        ' one value during a key press, so at most one block runs.
        If Charselect.Charakter = 1 Then


            ' The empty Then branch drops keys rather than queueing them. Up is also ignored while
            ' a walking step's cooldown is active.
            If Laufsperre.Enabled = True Then


            Else
                If e.KeyCode = Keys.Right Then
                    msgbug = False
                    ' walkFrame switches between two sprites on each step to animate walking. It is
                    ' shared by both directions and all characters.
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Player12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Player1
                        walkFrame = 0
                    End If
                    ' Step sizes per character are 30 px for characters 1 and 4, 10 px for
                    ' character 2 and 60 px for character 3.
                    Figur.Left += 30

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Player22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Player2
                        walkFrame = 0
                    End If
                    Figur.Left -= 30

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Up Then
                    msgbug = False
                    ' A jump raises Top by 60 and starts Timerdown. For example, Top 240 becomes
                    ' 180, and two unsupported ticks of 30 px each bring it back through 210 to
                    ' 240.
                    If upsperre.Enabled = False Then
                        Figur.Image = My.Resources.Player3
                        Figur.Top -= 60
                        Timerdown.Enabled = True
                        upsperre.Enabled = True
                    End If

                End If


            End If
            ' Bodencheck runs even when the key was ignored, so any key press re-arms Timerdown if
            ' Figur is not on Boden1.
            Bodencheck()
        ElseIf Charselect.Charakter = 2 Then


            ' Character 2 has its own walk lock, jump lock and fall timer, so its cooldowns are
            ' independent of the other characters' timers.
            If Laufsperre2.Enabled = True Then


            Else
                If e.KeyCode = Keys.Right Then
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Ball12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Ball1
                        walkFrame = 0
                    End If

                    Figur.Left += 10

                    Laufsperre2.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then
                    msgbug = False

                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Ball22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Ball2
                        walkFrame = 0
                    End If
                    Figur.Left -= 10

                    Laufsperre2.Enabled = True
                End If

                If e.KeyCode = Keys.Up Then
                    msgbug = False
                    If Upsperre2.Enabled = False Then
                        Figur.Image = My.Resources.Ball3
                        Figur.Top -= 60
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
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Car1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Car21
                        walkFrame = 0
                    End If

                    ' With 60 px steps from the spawn point at Left 0, this character only reaches
                    ' Left values that are multiples of 60.
                    Figur.Left += 60

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Car22
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Car12
                        walkFrame = 0
                    End If
                    Figur.Left -= 60

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Up Then
                    msgbug = False
                    If upsperre.Enabled = False Then
                        Figur.Image = My.Resources.Car3
                        Figur.Top -= 60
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
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Quote1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Quote12
                        walkFrame = 0
                    End If
                    Figur.Left += 30

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then
                    msgbug = False
                    If walkFrame = 0 Then
                        Figur.Image = My.Resources.Quote2
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Quote22
                        walkFrame = 0
                    End If
                    Figur.Left -= 30

                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Up Then
                    msgbug = False
                    If upsperre.Enabled = False Then
                        ' Character 4 jumps 90 px and starts Timerdown3 for its descent. At 30 px
                        ' per unsupported tick, it needs three ticks to return to its starting
                        ' height.
                        Figur.Image = My.Resources.AltJump
                        Figur.Top -= 90
                        Timerdown3.Enabled = True
                        upsperre.Enabled = True
                    End If

                End If


            End If
            Bodencheck()
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this level, and does not run form closing
    ''' code.
    ''' </summary>
    Private Sub X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X.Click
        End
    End Sub

    ''' <summary>
    ''' This is a one-shot jump cooldown: Up is accepted again only after this tick turns upsperre
    ''' off.
    ''' </summary>
    Private Sub upsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upsperre.Tick
        upsperre.Enabled = False
    End Sub


    Private Sub Timerdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown.Tick

        ' Figur counts as supported when its bottom is at or below a platform's top and it lies
        ' entirely within that platform's width. For example, with a platform spanning Left 0 to
        ' Right 300, a Figur at Left 280 that is 30 px wide has Right 310 and is treated as
        ' unsupported.
        If Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
            Timerdown3.Enabled = False

        ElseIf Figur.Bottom >= Boden2.Top And Figur.Left >= Boden2.Left And Figur.Right <= Boden2.Right Then
            Timerdown3.Enabled = False
            ' The setting is raised from 2 to 3 and saved, so later landings read 3 and the
            ' message appears only once.
            If My.Settings.Charakters = 2 Then
                My.Settings.Charakters = 3
                My.Settings.Save()
                MsgBox("Quote (Cave Story) hat sein Gedächins verloren!")

            End If
        ElseIf Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden4.Top And Figur.Left >= Boden4.Left And Figur.Right <= Boden4.Right Then
            Timerdown3.Enabled = False

        Else
            'Kein Boden gefunden


            Figur.Top += 30




            Timerdown3.Enabled = False

        End If

        ' Each tick moves Figur by at most 30 px. Bodencheck then re-enables Timerdown, so the
        ' fall continues tick by tick until a platform test succeeds.
        Bodencheck()

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: death zones, then re-arming gravity, then the gate. A respawn
    ''' therefore still passes through the other two checks using the spawn position.
    ''' </summary>
    Private Sub Bodencheck()


        'Prüfen ob man "tod" ist

        If Figur.Bottom = deth.Top And Figur.Left >= deth.Left And Figur.Right <= deth.Right Then
            ' Death zones test Figur.Bottom for exact equality with the hazard's top, unlike the
            ' >= used for platforms. Figur dies only when a move or fall leaves its bottom exactly
            ' at that value.
            msgbug = True
            ' The figure is moved to the spawn point at Left 0, Top 240 before the message box
            ' appears, so it is already back in place while the message is shown.
            Figur.Left = 0
            Figur.Top = 240
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!")

        ElseIf Figur.Bottom = deth2.Top And Figur.Left >= deth2.Left And Figur.Right <= deth2.Right Then
            msgbug = True
            Figur.Left = 0
            Figur.Top = 240
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!")

        ElseIf Figur.Bottom = deth3.Top And Figur.Left >= deth3.Left And Figur.Right <= deth3.Right Then
            msgbug = True
            Figur.Left = 0
            Figur.Top = 240
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!")

        Else


        End If

        'Prüfen ob man auf ein Objekt aufgekommen ist
        If Not Figur.Bottom = Boden1.Top Then
            ' Timerdown is re-armed whenever Figur.Bottom differs from Boden1.Top, including while
            ' standing on other platforms, and its tick then repeats the support test. Only
            ' Timerdown is re-armed here, so falls started by Timerdown2 or Timerdown3 continue
            ' through Timerdown_Tick.
            Timerdown.Enabled = True
        End If

        ' The gate needs Bottom 60 and Left 270 or more within Boden3, so Figur must stand on
        ' Boden3 at or past the gate (the Car's 60 px steps go from 240 to 300).
        If Figur.Bottom = Gate.Bottom And Figur.Left >= Gate.Left And Figur.Right <= Boden3.Right Then
            ' The position is reset before Hide, so if this same form instance is shown again it
            ' starts at the spawn point.
            Figur.Left = 0
            Figur.Top = 240
            MsgBox("Level Geschaft! Neue folgen auf levels.example!")
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' This is character 2's one-shot jump cooldown, the counterpart of upsperre.
    ''' </summary>
    Private Sub Upsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upsperre2.Tick
        Upsperre2.Enabled = False
    End Sub


    Private Sub Timerdown2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown2.Tick
        ' Timerdown2 disables itself in every branch, whether or not a platform is found, so each
        ' start performs at most a single 30 px step. Any further falling is driven by the
        ' Timerdown that Bodencheck enables.
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden2.Top And Figur.Left >= Boden2.Left And Figur.Right <= Boden2.Right Then
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden4.Top And Figur.Left >= Boden4.Left And Figur.Right <= Boden4.Right Then
            Timerdown2.Enabled = False


        Else
            'Kein Boden gefunden


            Figur.Top += 30




            Timerdown2.Enabled = False

        End If


        Bodencheck()
    End Sub

    ''' <summary>
    ''' This is character 2's one-shot walking cooldown, the counterpart of Laufsperre.
    ''' </summary>
    Private Sub Laufsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre2.Tick
        Laufsperre2.Enabled = False
    End Sub

    ''' <summary>
    ''' This follows the same single-step pattern as Timerdown2, for character 4's jump. After its
    ''' one step, further descent comes from the Timerdown re-armed in Bodencheck.
    ''' </summary>
    Private Sub Timerdown3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown3.Tick
        If Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden2.Top And Figur.Left >= Boden2.Left And Figur.Right <= Boden2.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden4.Top And Figur.Left >= Boden4.Left And Figur.Right <= Boden4.Right Then
            Timerdown3.Enabled = False
        Else
            'Kein Boden gefunden

            Figur.Top += 30
            Timerdown3.Enabled = False

        End If
        Bodencheck()
    End Sub
End Class
