''' <summary>
''' Second level on a 30-pixel grid. Figur is 30x30 and starts at (0,240), so its Bottom of 270 is
''' level with the top of Boden1, Boden2, Boden4 and deth.
''' </summary>
Public Class Level2
    ''' <summary>
    ''' Alternates between 0 and 1 on every step, so the two images of a character take turns. It is
    ''' shared by left and right.
    ''' </summary>
    Dim walkFrame As Integer = 0
    Private Sub Laufsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre.Tick
        Laufsperre.Enabled = False
    End Sub

    Private Sub Level2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Processing continues after hiding. Space matches no arrow key, so only Bodencheck runs.
        If e.KeyCode = Keys.Space Then
            LevelSelect.Show()
            Me.Hide()
        End If

        ' Character 1 moves 30 per step with a 250 ms lock (Laufsperre) and jumps 60 with a 450 ms
        ' jump lock (upsperre).
        If Charselect.Charakter = 1 Then
            If Laufsperre.Enabled = True Then
                'Wenn lauftsperre True ist auch hier nichts tun.
            Else
                If e.KeyCode = Keys.Right Then '-----Rechts---
                    If walkFrame = 0 Then '----Temp Variable---
                        Figur.Image = My.Resources.Player12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Player1
                        walkFrame = 0
                    End If
                    Figur.Left += 30
                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then 'Gleiches prinzip wie bei rechts aber in Die andere Richtung.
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
                    If Me.upsperre.Enabled = False Then
                        Figur.Image = My.Resources.Player3
                        Figur.Top -= 60
                        Timerdown.Enabled = True
                        Me.upsperre.Enabled = True
                    End If
                End If
            End If
            Bodencheck() '--------Prüfen ob der Spieler auf den Boden ist oder auf den unteren punkt sich befindet.
        ElseIf Charselect.Charakter = 2 Then
            If Laufsperre2.Enabled = True Then
                'Wenn lauftsperre True ist auch hier nichts tun.
            Else
                ' Character 2 moves 10 per step. Laufsperre2 runs only 2 ms.
                If e.KeyCode = Keys.Right Then '-----Rechts---
                    If walkFrame = 0 Then '----Temp Variable---
                        Figur.Image = My.Resources.Ball12
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Ball1
                        walkFrame = 0
                    End If
                    Figur.Left += 10
                    Laufsperre2.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then 'Gleiches prinzip wie bei rechts aber in Die andere Richtung.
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
                    If Me.Upsperre2.Enabled = False Then
                        Figur.Image = My.Resources.Ball3
                        Figur.Top -= 60
                        Timerdown2.Enabled = True
                        Me.Upsperre2.Enabled = True
                    End If
                End If
            End If
            Bodencheck() '--------Prüfen ob der Spieler auf den Boden ist oder auf den unteren punkt sich befindet.
        End If

        If Charselect.Charakter = 3 Then
            If Laufsperre.Enabled = True Then
                'Wenn lauftsperre True ist auch hier nichts tun.
            Else
                If e.KeyCode = Keys.Right Then '-----Rechts---
                    If walkFrame = 0 Then '----Temp Variable---
                        Figur.Image = My.Resources.Car1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Car21
                        walkFrame = 0
                    End If
                    ' Character 3 moves 60, two grid cells per key press.
                    Figur.Left += 60
                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then 'Gleiches prinzip wie bei rechts aber in Die andere Richtung.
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
                    If Me.upsperre.Enabled = False Then
                        Figur.Image = My.Resources.Car3
                        Figur.Top -= 60
                        Timerdown.Enabled = True
                        Me.upsperre.Enabled = True
                    End If
                End If
            End If
            Bodencheck() '--------Prüfen ob der Spieler auf den Boden ist oder auf den unteren punkt sich befindet.
        End If

        If Charselect.Charakter = 4 Then
            If Laufsperre.Enabled = True Then
                'Wenn lauftsperre True ist auch hier nichts tun.
            Else
                If e.KeyCode = Keys.Right Then '-----Rechts---
                    If walkFrame = 0 Then '----Temp Variable---
                        Figur.Image = My.Resources.Quote1
                        walkFrame = 1
                    Else
                        Figur.Image = My.Resources.Quote12
                        walkFrame = 0
                    End If
                    Figur.Left += 30
                    Laufsperre.Enabled = True
                End If

                If e.KeyCode = Keys.Left Then 'Gleiches prinzip wie bei rechts aber in Die andere Richtung.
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
                    If Me.upsperre.Enabled = False Then
                        Figur.Image = My.Resources.AltJump
                        ' Character 4 jumps 90 instead of 60, and Timerdown3 brings it down every
                        ' 175 ms.
                        Figur.Top -= 90
                        Timerdown3.Enabled = True
                        Me.upsperre.Enabled = True
                    End If
                End If
            End If
            Bodencheck() '--------Prüfen ob der Spieler auf den Boden ist oder auf den unteren punkt sich befindet.
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, without closing the forms first.
    ''' </summary>
    Private Sub X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles X.Click
        'Programbeenden Wird ausgeführt, wenn der benutzer auf den text mit der Beschriftung X klickt
        End
    End Sub
    Private Sub upsperre_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upsperre.Tick
        Me.upsperre.Enabled = False
    End Sub

    ''' <summary>
    ''' Moves Figur down one cell per tick unless it is over Boden3. The timer turns itself off, but
    ''' Bodencheck turns it on again while Bottom is not 270. Example: a jump from Bottom 270 to 210
    ''' comes back down over two ticks, 500 ms in all.
    ''' </summary>
    Private Sub Timerdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown.Tick
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            'Wenn der Spieler auf den Boden ist dann führe nichts aus. so verhindert man das auf den Boden
            'draufgefallen wird.
            Timerdown.Enabled = False
        Else
            Figur.Top += 30 '---Den Spieler um 30 Nach untern fallen lassen.
            Timerdown.Enabled = False
        End If
        Bodencheck() '---Prüfen wo der Spieler ist 
    End Sub

    ''' <summary>
    ''' The hazard checks use exact pixel values, so positions must stay multiples of the step sizes
    ''' or the deadly tiles are never matched. The gate counts from its Left on.
    ''' </summary>
    Private Sub Bodencheck()
        ' deth is the pit under Boden3 (x 240 to 360). Only standing at Bottom 270 inside it
        ' counts.
        If Figur.Bottom = deth.Top And Figur.Left >= deth.Left And Figur.Right <= deth.Right Then
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!") '--Text auf den Bildschirm.
            Figur.Left = 0 '---Spieler Positionieren.
            Figur.Top = 240
        End If

        ' deth2 is 30 wide at x 90, so only Left = 90 matches.
        If Figur.Bottom = deth2.Top And Figur.Left >= deth2.Left And Figur.Right <= deth2.Right Then
            ' The first death here while Charakters is 1 raises it to 2 and saves it, so this
            ' message appears only once.
            If My.Settings.Charakters = 1 Then
                My.Settings.Charakters = 2
                My.Settings.Save()
                MsgBox("Car ist deiner Manschaft beigetreten!")
            End If
            MsgBox("Schade du bist leider gestorben. Respawnig beginnt!") '--Text auf den Bildschirm.
            Figur.Left = 0 '---Spieler Positionieren.
            Figur.Top = 240
        End If

        ' Only the height is compared. Any Bottom other than 270 arms the 250 ms fall timer, for
        ' every character, even while Timerdown2 or Timerdown3 is also running. At 270 it is
        ' stopped, so it cannot drop a figure that one of those has landed.
        If Figur.Bottom <> Boden1.Top Then
            '---Wenn der Spieler Bodenlos ist dann führe nichts aus wenn aber der Spieler sich nicht auf den Boden befindet so soll er nach unten fallen
            '   Deswegen dann den Timer aktivieren der den spieler sofort runterzieht.
            Timerdown.Enabled = True
        Else
            Timerdown.Enabled = False
        End If

        ' Needs Bottom 270 and Left 570 or more, which the Car's 60 px steps reach at 600.
        If Figur.Bottom = Gate.Bottom And Figur.Left >= Gate.Left Then
            ' Reset before hiding so the level starts at the beginning when shown again.
            Figur.Left = 0
            Figur.Top = 240

            Me.Hide()
        End If
    End Sub

    Private Sub Upsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Upsperre2.Tick
        Upsperre2.Enabled = False
    End Sub

    ''' <summary>
    ''' Like Timerdown_Tick, but it stops on any of the four ground blocks.
    ''' </summary>
    Private Sub Timerdown2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown2.Tick
        If Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            'Wenn der Spieler auf den Boden ist dann führe nichts aus. so verhindert man das auf den Boden
            'draufgefallen wird.
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden2.Top And Figur.Left >= Boden2.Left And Figur.Right <= Boden2.Right Then
            Timerdown2.Enabled = False
        ElseIf Figur.Bottom >= Boden4.Top And Figur.Left >= Boden4.Left And Figur.Right <= Boden4.Right Then
            Timerdown2.Enabled = False
        Else
            Figur.Top += 30 '---Den Spieler um 30 Nach untern fallen lassen.
            Timerdown2.Enabled = False
        End If
        Bodencheck() '---Prüfen wo der Spieler ist 

    End Sub

    Private Sub Laufsperre2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Laufsperre2.Tick
        Laufsperre2.Enabled = False
    End Sub

    Private Sub Timerdown3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerdown3.Tick
        If Figur.Bottom >= Boden1.Top And Figur.Left >= Boden1.Left And Figur.Right <= Boden1.Right Then
            'Wenn der Spieler auf den Boden ist dann führe nichts aus.
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden2.Top And Figur.Left >= Boden2.Left And Figur.Right <= Boden2.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden3.Top And Figur.Left >= Boden3.Left And Figur.Right <= Boden3.Right Then
            Timerdown3.Enabled = False
        ElseIf Figur.Bottom >= Boden4.Top And Figur.Left >= Boden4.Left And Figur.Right <= Boden4.Right Then
            Timerdown3.Enabled = False
        Else
            Figur.Top += 30 '---Den Spieler um 30 Nach untern fallen lassen.
            Timerdown3.Enabled = False
        End If
        Bodencheck() '---Prüfen wo der Spieler ist 
    End Sub

End Class
