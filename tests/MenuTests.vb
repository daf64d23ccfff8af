''' <summary>
''' Checks the menu forms and the unlocked count kept in My.Settings.Charakters. Charselect takes a
''' number-pad character only when unlocked: a count of n unlocks characters 1 to n + 1, and a taken
''' character moves on to LevelSelect. R reads the stored count again, while N and the NewGame
''' button save 0.
''' </summary>
Public Class MenuTests
    Inherits GameTest

    <Fact>
    Sub SpaceOnStartShowsCharselect()
        Forms.Start.Show()
        Press(Forms.Start, Keys.Space)
        Assert.True(Forms.Charselect.Visible)
    End Sub

    <Fact>
    Sub CharselectTakesOnlyUnlockedCharacters()
        ' Count 2 unlocks characters 1 to 3, so NumPad4 leaves Charakter at 0 and keeps Charselect
        ' shown.
        Settings.Charakters = 2
        Forms.Charselect.Show()
        Press(Forms.Charselect, Keys.NumPad4)
        Assert.Equal(0, Forms.Charselect.Charakter)
        Assert.True(Forms.Charselect.Visible)
        Press(Forms.Charselect, Keys.NumPad3)
        Assert.Equal(3, Forms.Charselect.Charakter)
        Assert.True(Forms.LevelSelect.Visible)
        Assert.False(Forms.Charselect.Visible)
    End Sub

    <Fact>
    Sub StoredCountUnlocksCharactersOnLoad()
        ' For each count the key just past the last unlocked character is refused and the last one
        ' is taken; count 3 unlocks all four, so no refused key is tried.
        For Each stored In New Integer() {0, 1, 3}
            Forms.Charselect = Nothing
            Settings.Charakters = stored
            Forms.Charselect.Show()
            If stored < 3 Then
                ' Number-pad key codes run in order, so adding the count picks the key.
                Press(Forms.Charselect, Keys.NumPad2 + stored)
                Assert.Equal(0, Forms.Charselect.Charakter)
            End If
            Press(Forms.Charselect, Keys.NumPad1 + stored)
            Assert.Equal(stored + 1, Forms.Charselect.Charakter)
        Next
    End Sub

    <Fact>
    Sub RReadsCountAndNewGameClearsIt()
        Settings.Charakters = 0
        Forms.Charselect.Show()
        ' The count read on load stays in force until R: after R with 5, character 2 is still
        ' refused, while after R with 3, character 4 is taken.
        Settings.Charakters = 5
        Assert.Equal(1, Answering(Sub() Press(Forms.Charselect, Keys.R)))
        Press(Forms.Charselect, Keys.NumPad2)
        Assert.Equal(0, Forms.Charselect.Charakter)

        Settings.Charakters = 3
        Answering(Sub() Press(Forms.Charselect, Keys.R))
        Press(Forms.Charselect, Keys.NumPad4)
        Assert.Equal(4, Forms.Charselect.Charakter)

        Settings.Charakters = 2
        Settings.Save()
        ' Reload proves that N saved 0 rather than only setting it.
        Assert.Equal(1, Answering(Sub() Press(Forms.Charselect, Keys.N)))
        Settings.Reload()
        Assert.Equal(0, Settings.Charakters)

        Settings.Charakters = 2
        Settings.Save()
        Raise(Forms.Charselect.NewGame, "OnClick", EventArgs.Empty)
        Settings.Reload()
        Assert.Equal(0, Settings.Charakters)

        Settings.Charakters = 2
        ' No Reload follows, so only the in-memory count is checked.
        Raise(Forms.Charselect.Reactivate, "OnClick", EventArgs.Empty)
        Assert.Equal(0, Settings.Charakters)
    End Sub

    <Fact>
    Sub LevelSelectStartsEachLevelAndSpaceComesBack()
        Dim levels As Form() = {Forms.Level1, Forms.Level2, Forms.Level3}
        For i = 0 To 2
            Forms.LevelSelect.Show()
            ' NumPad1 + i opens level i + 1, and Space in that level returns to the selector.
            Press(Forms.LevelSelect, Keys.NumPad1 + i)
            Assert.True(levels(i).Visible)
            Assert.False(Forms.LevelSelect.Visible)
            Press(levels(i), Keys.Space)
            Assert.True(Forms.LevelSelect.Visible)
            Assert.False(levels(i).Visible)
        Next
    End Sub

    <Fact>
    Sub SavedCountIsReadBack()
        Settings.Charakters = 2
        Settings.Save()
        ' A new settings object reads the saved value back.
        Assert.Equal(2, New Global.jump_n_runner.My.MySettings().Charakters)
    End Sub
End Class
