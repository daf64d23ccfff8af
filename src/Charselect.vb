''' <summary>
''' Lets the player pick a character with the number pad, limited by an unlock level taken from
''' My.Settings.Charakters. Load and the R key map the stored count to unlockLevel. KeyDown then
''' accepts only the keys that level allows, stores the pick in Charakter, shows LevelSelect and
''' hides itself. The N key and the NewGame button reset both the level and the stored count to 0
''' and save it.
''' </summary>
Public Class Charselect
    ''' <summary>
    ''' The unlock level: at level n, NumPad1 to NumPad(n+1) are accepted, so 0 allows one
    ''' character and 3 allows all four.
    ''' </summary>
    Dim unlockLevel As Integer
    ''' <summary>
    ''' Chosen character number, 1 to 4, written only by KeyDown just before LevelSelect is shown;
    ''' it stays 0 until a pick is made.
    ''' </summary>
    Public Charakter As Integer

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Each unlock branch repeats the lower ones and adds one key, so at level 2 NumPad3 sets
    ''' Charakter to 3 while NumPad4 does nothing. The R and N checks below run on every key press,
    ''' apart from the pick.
    ''' </summary>
    Sub Charselect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If unlockLevel = 0 Then
            If e.KeyCode = Keys.NumPad1 Then
                Charakter = 1
                LevelSelect.Show()
                Me.Hide()
            Else
            End If

        ElseIf unlockLevel = 1 Then
            If e.KeyCode = Keys.NumPad1 Then
                Charakter = 1
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad2 Then
                Charakter = 2
                LevelSelect.Show()
                Me.Hide()
            Else
            End If

        ElseIf unlockLevel = 2 Then
            If e.KeyCode = Keys.NumPad1 Then
                Charakter = 1
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad2 Then
                Charakter = 2
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad3 Then
                Charakter = 3
                LevelSelect.Show()
                Me.Hide()
            Else
            End If

        ElseIf unlockLevel = 3 Then
            If e.KeyCode = Keys.NumPad1 Then
                Charakter = 1
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad2 Then
                Charakter = 2
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad3 Then
                Charakter = 3
                LevelSelect.Show()
                Me.Hide()
            ElseIf e.KeyCode = Keys.NumPad4 Then
                Charakter = 4
                LevelSelect.Show()
                Me.Hide()
            Else
            End If
        Else
        End If

        ' Only stored values 1 to 3 change unlockLevel; any other value keeps the current level, and the
        ' message shows either way.
        If e.KeyCode = Keys.R Then
            If My.Settings.Charakters = 1 Then
                unlockLevel = 1
            Else
                If My.Settings.Charakters = 2 Then
                    unlockLevel = 2
                Else
                    If My.Settings.Charakters = 3 Then
                        unlockLevel = 3
                    Else
                    End If
                End If
            End If
            MsgBox("Reloading erfolgreich!")

        ElseIf e.KeyCode = Keys.N Then
                ' The stored count and unlockLevel are cleared, so only character 1 is selectable again.
                unlockLevel = 0
                ' Save writes the reset count, so the next Load also starts at level 0; Reload
                ' then re-reads the saved values.
                My.Settings.Charakters = 0
                My.Settings.Save()
                My.Settings.Reload()
                MsgBox("Neues Spiel!")
        Else
        End If

    End Sub


    ''' <summary>
    ''' Re-reads the stored settings without touching unlockLevel, so a changed count takes effect
    ''' only after the R key or the next Load.
    ''' </summary>
    Private Sub Reactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reactivate.Click
        My.Settings.Reload()


    End Sub

    ''' <summary>
    ''' Runs once, when the form first loads; hiding and showing it again does not rerun this, so
    ''' later changes to the stored count need the R key.
    ''' </summary>
    Private Sub Charselect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Same mapping as the R key; a stored 0 leaves unlockLevel at 0, so only character 1 is
        ' selectable.
        If My.Settings.Charakters = 1 Then
            unlockLevel = 1

        Else
            If My.Settings.Charakters = 2 Then
                unlockLevel = 2
            Else
                If My.Settings.Charakters = 3 Then
                    unlockLevel = 3
                Else
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same reset as the N key, without the message box.
    ''' </summary>
    Private Sub NewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGame.Click
        unlockLevel = 0
        My.Settings.Charakters = 0
        My.Settings.Save()
        My.Settings.Reload()


    End Sub
End Class
