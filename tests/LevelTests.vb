''' <summary>
''' Exercises the three level forms through their default instances, with the character chosen on
''' Charselect before a level is first touched. Keys reach the level by reflection: Walk lets both
''' walk-lock timers run out after each press, and falling is advanced by ticking the Timerdown
''' timers by hand. Answering counts the message boxes that hazards, unlocks and gates open, and
''' GameTest gives each test fresh forms and restores the stored Charakters.
''' </summary>
Public Class LevelTests
    Inherits GameTest

    <Fact>
    Sub EachCharacterWalksAndJumpsBackOntoTheGround()
        ' Distance one right press moves each character; character 3 moves 60.
        Dim steps = New Integer() {30, 10, 60, 30}
        ' Jump heights: from ground top 240, character 4 rises to 240 - 90 = 150.
        Dim lifts = New Integer() {60, 60, 60, 90}
        ' Per character, the pictures after walking right, after walking left and while jumping;
        ' only the top-left pixel is compared.
        Dim images = New Bitmap()() {
            New Bitmap() {Res.Player12, Res.Player2, Res.Player3},
            New Bitmap() {Res.Ball12, Res.Ball2, Res.Ball3},
            New Bitmap() {Res.Car1, Res.Car12, Res.Car3},
            New Bitmap() {Res.Quote1, Res.Quote22, Res.AltJump}}
        For c = 0 To 3
            ' Clearing the default instance makes the next access build a new Level1, so each
            ' character starts at the left edge.
            Forms.Level1 = Nothing
            Forms.Charselect.Charakter = c + 1
            Dim level = Forms.Level1
            Walk(level, Keys.Right)
            Assert.Equal(steps(c), level.Figur.Left)
            AssertShows(images(c)(0), level.Figur)
            Walk(level, Keys.Left)
            Assert.Equal(0, level.Figur.Left)
            AssertShows(images(c)(1), level.Figur)
            ' Up lifts the figure at once, with no tick needed.
            Press(level, Keys.Up)
            Assert.Equal(240 - lifts(c), level.Figur.Top)
            AssertShows(images(c)(2), level.Figur)
            ' Six rounds of ticking only the enabled fall timers are enough to land, after which
            ' all three fall timers must be stopped.
            For i = 1 To 6
                For Each fall In New Timer() {level.Timerdown, level.Timerdown2, level.Timerdown3}
                    If fall.Enabled Then Tick(fall)
                Next
            Next
            Assert.Equal(New Point(0, 240), level.Figur.Location)
            Assert.False(level.Timerdown.Enabled Or level.Timerdown2.Enabled Or level.Timerdown3.Enabled)
            ' Fresh Level2 and Level3 start at left 0 like Level1. With no walk-lock ticks between
            ' them, the second Left press must be ignored, so character 1 ends at -30, not -60.
            Forms.Level2 = Nothing
            Forms.Level3 = Nothing
            For Each walked In New Form() {level, Forms.Level2, Forms.Level3}
                Press(walked, Keys.Left)
                Press(walked, Keys.Left)
            Next
            Assert.Equal(-steps(c), level.Figur.Left)
            Assert.Equal(-steps(c), Forms.Level2.Figur.Left)
            Assert.Equal(-steps(c), Forms.Level3.Figur.Left)
        Next
    End Sub

    <Fact>
    Sub HazardAtGroundLevelSendsFigureBackToStart()
        ' Eight 30-pixel steps right bring character 1 onto the hazard, which opens exactly one
        ' box and returns the figure to (0, 240).
        Forms.Charselect.Charakter = 1
        Assert.Equal(1, Answering(Sub() Walk(Forms.Level1, Keys.Right, 8)))
        Assert.Equal(New Point(0, 240), Forms.Level1.Figur.Location)
    End Sub

    <Fact>
    Sub FigureLandsOnPlatformOnlyWhenWhollyAboveIt()
        Dim level = Forms.Level1
        ' At x 240 the figure lands on the platform top 180; moved to x 210 it keeps falling to
        ' the ground top 240.
        level.Figur.Location = New Point(240, 150)
        For i = 1 To 3
            Tick(level.Timerdown)
        Next
        Assert.Equal(180, level.Figur.Top)
        level.Figur.Location = New Point(210, 150)
        For i = 1 To 3
            Tick(level.Timerdown)
        Next
        Assert.Equal(240, level.Figur.Top)
    End Sub

    <Fact>
    Sub Level1GateUnlocksBallOnFirstClearAndGoesOnToLevel2()
        Forms.Charselect.Charakter = 1
        ' With count 0 the first clear opens one box and raises it to 1; with count 1 no box opens
        ' and it stays 1.
        For Each stored In New Integer() {0, 1}
            Settings.Charakters = stored
            Forms.Level1.Show()
            ' One step right of this point reaches the gate.
            Forms.Level1.Figur.Location = New Point(540, 240)
            Assert.Equal(1 - stored, Answering(Sub() Walk(Forms.Level1, Keys.Right)))
            Assert.Equal(1, Settings.Charakters)
            Assert.True(Forms.Level2.Visible)
            Assert.False(Forms.Level1.Visible)
            Assert.Equal(New Point(0, 240), Forms.Level1.Figur.Location)
        Next
        ' The car also passes the gate into Level2.
        Forms.Charselect.Charakter = 3
        Forms.Level2.Hide()
        Forms.Level1.Show()
        Forms.Level1.Figur.Location = New Point(540, 240)
        Walk(Forms.Level1, Keys.Right)
        Assert.True(Forms.Level2.Visible)
    End Sub

    <Fact>
    Sub Level2SecondHazardUnlocksCarAndGateEndsLevel()
        Forms.Charselect.Charakter = 1
        Settings.Charakters = 1
        ' With count 1, three steps right with character 1 open two boxes, raise the count to 2
        ' and return the figure to the start.
        Assert.Equal(2, Answering(Sub() Walk(Forms.Level2, Keys.Right, 3)))
        Assert.Equal(2, Settings.Charakters)
        Assert.Equal(New Point(0, 240), Forms.Level2.Figur.Location)
        Forms.Charselect.Charakter = 3
        Forms.Level2.Show()
        Forms.Level2.Figur.Location = New Point(540, 240)
        Walk(Forms.Level2, Keys.Right)
        Assert.False(Forms.Level2.Visible)
    End Sub

    <Fact>
    Sub Level3PlatformUnlocksQuoteAndGateEndsLevel()
        Forms.Charselect.Charakter = 1
        Settings.Charakters = 2
        Dim level = Forms.Level3
        ' Two fall ticks from here land the figure with its bottom at 150 and raise the count from
        ' 2 to 3.
        level.Figur.Location = New Point(360, 90)
        Answering(Sub()
                      Tick(level.Timerdown)
                      Tick(level.Timerdown)
                  End Sub)
        Assert.Equal(3, Settings.Charakters)
        Assert.Equal(150, level.Figur.Bottom)
        level.Show()
        ' One step right from here reaches the gate, which opens one box and hides the level; the
        ' car gets the same result.
        level.Figur.Location = New Point(240, 30)
        Assert.Equal(1, Answering(Sub() Walk(level, Keys.Right)))
        Assert.False(level.Visible)
        Forms.Charselect.Charakter = 3
        level.Show()
        level.Figur.Location = New Point(240, 30)
        Assert.Equal(1, Answering(Sub() Walk(level, Keys.Right)))
        Assert.False(level.Visible)
    End Sub
End Class
