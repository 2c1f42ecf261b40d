''' <summary>
''' One short test for each job in JOBS.md, through the forms as the program joins them. Exit (job
''' 16) ends the process and is tried by hand.
''' </summary>
Public Class JobTests

    <Fact>
    Sub Job01_FirstStartWritesHighScoresAndLaterStartsLoadThem()
        ' With the score file gone, this first Form1 has nothing to load and must write the
        ' default table itself: six rows, each "......." with a score of "100", which makes 12
        ' lines.
        IO.File.Delete(ScoreFile)
        Dim first As New Form1()
        first.Show()
        Assert.Equal("BrariVio Turbo 21", first.Text)
        Dim rows() As String = IO.File.ReadAllLines(ScoreFile)
        Assert.Equal(12, rows.Length)
        For i As Integer = 0 To 10 Step 2
            Assert.Equal(".......", rows(i))
            Assert.Equal("100", rows(i + 1))
        Next
        ' Changing row 1 in memory shows whether the second Form1 reloads the table from the file
        ' the first one wrote.
        sounds.highscores(1, 1) = "changed"
        Dim later As New Form1()
        later.Show()
        Assert.Equal(".......", sounds.highscores(1, 1))
        first.Close()
        later.Close()
    End Sub

    <Fact>
    Sub Job02_PlayStartsANewGame()
        Dim play As formplayarea = StartGame()
        Assert.True(play.Visible)
        Assert.Equal("Long Way Up", play.Text)
        Assert.Equal("0", play.Buttonscore.Text)
        Assert.Equal("500", play.Buttonnextlevelscore.Text)
        Assert.Equal("51", play.Buttoncardsleft.Text)
        Assert.True(play.PictureBoxcol4_1.Right <= play.ClientSize.Width)
        Assert.True(play.Timer1.Enabled)
        ' One tick takes the 180-second clock to 179, and the menu item shows the seconds left.
        Tick(play.Timer1)
        Assert.Equal("179", play.MenuItemtimer.Text)
    End Sub

    <Fact>
    Sub Job03_PlacedCardsScoreTheirColumn()
        Dim play As formplayarea = StartGame()
        ' Kc then Ah in column 1 is a two-card blackjack, so the score becomes 100 and the column
        ' is emptied.
        Shown("Kc")
        ClickOn(play.PictureBoxcol1_1)
        Shown("Ah")
        ClickOn(play.PictureBoxcol1_2)
        Assert.Equal(100, score)
        Assert.Equal("", cardcolsvalue(1, 1))
        Shown("10h")
        ' The right arrow places the shown card in column 4, as the next assert expects; 10 + 9 +
        ' 2 then makes 21, which adds 50 and empties the column.
        PressKey(Keys.Right)
        Assert.Equal("10h", cardcolsvalue(4, 1))
        Shown("9d")
        PressKey(Keys.Right)
        Shown("2s")
        PressKey(Keys.Right)
        Assert.Equal(150, score)
        Assert.Equal("", cardcolsvalue(4, 1))
        ' Five cards have been placed, so the count falls from 51 to 46.
        Assert.Equal("46", play.Buttoncardsleft.Text)
    End Sub

    <Fact>
    Sub Job04_PassCostsTenAndDealsTheNextCard()
        Dim play As formplayarea = StartGame()
        ClickOn(play.PictureBoxcardback)
        Assert.Equal(-10, score)
        Assert.Equal("50", play.Buttoncardsleft.Text)
        ' Enter passes like a click on the card back, so a second pass makes the score -20 and the
        ' count 49.
        PressKey(Keys.Enter)
        Assert.Equal(-20, score)
        Assert.Equal("49", play.Buttoncardsleft.Text)
        Assert.Equal(2, passedcards)
    End Sub

    <Fact>
    Sub Job05_PastCard52ANewDeckIsShuffledAndFewPassesOpenTheBonusRound()
        Dim play As formplayarea = StartGame()
        Forms.bonushl.Hide()
        Shown("5c")
        ClickOn(play.PictureBoxcol2_1)
        ' A pointer of 53 is past the last card, so the next pass must shuffle a new deck; the 5c
        ' in column 2 is swept away and the count returns to 51.
        card_pointer = 53
        ' With 12 passes no bonus round opens, but with 3 it does and Timer1 stops, so the limit
        ' lies between these two counts.
        passedcards = 12
        ClickOn(play.PictureBoxcardback)
        Assert.Equal("", cardcolsvalue(2, 1))
        Assert.Equal("51", play.Buttoncardsleft.Text)
        Assert.False(Forms.bonushl.Visible)
        card_pointer = 53
        passedcards = 3
        ClickOn(play.PictureBoxcardback)
        Assert.True(Forms.bonushl.Visible)
        Assert.False(play.Timer1.Enabled)
        Forms.bonushl.Hide()
    End Sub

    <Fact>
    Sub Job06_BonusRoundAddsItsTallyOnOk()
        Dim play As formplayarea = StartGame()
        bonushlround()
        Dim bonus As bonushl = Forms.bonushl
        ' Setting the next card to 9d makes Button1 (higher than 5c) a right guess worth 50.
        cards(cardpos, 0) = "5c"
        cards(cardpos + 1, 0) = "9d"
        ClickOn(bonus.Button1)
        Assert.Equal(50, bonus.bonusscore)
        ' Kd replaces the card after that, and guessing lower with Button2 busts; the 50 already
        ' won is kept.
        cards(cardpos + 1, 0) = "Kd"
        ClickOn(bonus.Button2)
        Assert.Equal("BUST !", bonus.Button4.Text)
        ' OK closes the round, adds its tally of 50 to the score and restarts Timer1.
        ClickOn(bonus.Button3)
        Assert.False(bonus.Visible)
        Assert.Equal(50, score)
        Assert.True(play.Timer1.Enabled)
    End Sub

    <Fact>
    Sub Job07_TargetScoreMovesToTheNextLevelUpToTheFinal()
        Dim play As formplayarea = StartGame()
        score = 500
        ' The tick takes 46 to 45 and the pass adds twice that, so 500 + 90 = 590, and the clock
        ' restarts at 178.
        timeleft = 46
        Tick(play.Timer1)
        Assert.Equal(2, level)
        Assert.Equal(590, score)
        Assert.Equal(1250, nextlevelscore)
        Assert.Equal(178, timeleft)
        Assert.Equal("New York", play.Text)
        Assert.True(play.Timer1.Enabled)
        ' Passing level 15 reaches level 16, which has no next level, so the button for it is
        ' hidden and the title reads "Congrats !".
        level = 15
        score = 20100
        nextlevelscore = 20100
        Tick(play.Timer1)
        Assert.Equal(16, level)
        Assert.Equal("Congrats !", play.Text)
        Assert.False(play.Buttonnextlevel.Visible)
        ' A fresh game shows that a pass when one second is left moves to level 2 instead of
        ' ending the game.
        StartGame()
        score = 500
        timeleft = 1
        Tick(play.Timer1)
        Assert.Equal(2, level)
        Assert.True(play.Visible)
        Assert.False(play.Buttonyes.Visible)
    End Sub

    <Fact>
    Sub Job08_TimeLowSlidesInAtNineSeconds()
        Dim play As formplayarea = StartGame()
        play.Labelstatus.Text = ""
        ' The tick takes 11 to 10, which shows no warning; the second tick reaches 9 and shows
        ' TIME LOW.
        timeleft = 11
        Tick(play.Timer1)
        Assert.Equal("", play.Labelstatus.Text)
        Tick(play.Timer1)
        Assert.Equal("TIME LOW", play.Labelstatus.Text)
    End Sub

    <Fact>
    Sub Job09_GameOverStopsInputAndAsksAgain()
        Dim play As formplayarea = StartGame()
        ' Every row in the table is at least 100 and the score is 0, so game over opens no
        ' high-score entry.
        SetTable()
        timeleft = 1
        Tick(play.Timer1)
        Assert.Equal("Game Over, Again ?", play.Buttongameover.Text)
        Assert.True(play.Buttonyes.Visible)
        Assert.False(play.Timer1.Enabled)
        Assert.False(play.PictureBoxcol1_1.Enabled)
        ' Input is blocked after game over, so this key places no card.
        PressKey(Keys.Left)
        Assert.Equal("", cardcolsvalue(1, 1))
        ClickOn(play.Buttonyes)
        Assert.True(play.Timer1.Enabled)
        Assert.Equal(180, timeleft)
        Assert.False(play.Buttongameover.Visible)
        timeleft = 1
        Tick(play.Timer1)
        ' On a second game over, No leaves the play area and shows the menu.
        ClickOn(play.Buttonno)
        Assert.False(play.Visible)
        Assert.True(Forms.Form1.Visible)
    End Sub

    <Fact>
    Sub Job10_NewHighScoreIsEnteredAtItsRankAndSaved()
        Dim play As formplayarea = StartGame()
        SetTable()
        ' 450 beats the 400 in row 3, so it takes rank 3; the rows below move down one each and r6
        ' drops off.
        score = 450
        timeleft = 1
        Tick(play.Timer1)
        Dim table As Highscores = Forms.Highscores
        Assert.True(table.Panelhighscore.Visible)
        table.TextBoxhighscore.Text = "Zoe"
        ClickOn(table.Button2)
        Dim expected() As String = {"r1", "600", "r2", "500", "Zoe", "450", "r3", "400", "r4", "300", "r5", "200"}
        Assert.Equal(expected, IO.File.ReadAllLines(ScoreFile))
        Assert.Equal("Zoe", table.Label3n.Text)
        loadhighscores()
        Assert.Equal("r5", sounds.highscores(6, 1))
        Assert.Equal("450", sounds.highscores(3, 2))
    End Sub

    <Fact>
    Sub Job11_FinalLevelEndsWithCongratsWithOrWithoutAHighScore()
        Dim play As formplayarea = StartGame()
        SetTable()
        ' At level 16, a score of 50 is below every row, so Congrats appears at once; with 5000 it
        ' appears only once the entry panel's OK and the table's button1 have both been clicked.
        level = 16
        score = 50
        timeleft = 1
        Tick(play.Timer1)
        Assert.True(Forms.Congrats.Visible)
        ClickOn(Forms.Congrats.Button1)
        Assert.False(Forms.Congrats.Visible)
        score = 5000
        timeleft = 1
        Tick(play.Timer1)
        Assert.False(Forms.Congrats.Visible)
        ClickOn(Forms.Highscores.Button2)
        ClickOn(Forms.Highscores.button1)
        Assert.True(Forms.Congrats.Visible)
        Assert.Equal(1, level)
        Forms.Congrats.Hide()
    End Sub

    <Fact>
    Sub Job12_PauseResumeAndQuit()
        Dim play As formplayarea = StartGame()
        play.MenuItempause.PerformClick()
        Assert.False(play.Timer1.Enabled)
        Shown("5c")
        ClickOn(play.PictureBoxcol1_1)
        Assert.Equal("", cardcolsvalue(1, 1))
        play.MenuItempause.PerformClick()
        Assert.True(play.Timer1.Enabled)
        ClickOn(play.PictureBoxcol1_1)
        Assert.Equal("5c", cardcolsvalue(1, 1))
        ' Quitting while paused must still clear pauseflag, or the next game would start paused.
        play.MenuItempause.PerformClick()
        play.MenuItemquit.PerformClick()
        Assert.False(play.Visible)
        Assert.False(play.Timer1.Enabled)
        Assert.Equal(0, pauseflag)
        Assert.True(Forms.Form1.Visible)
    End Sub

    <Fact>
    Sub Job13_InstructionsShowTheirTextAndOkHidesThem()
        Forms.Form1.Show()
        ClickOn(Forms.Form1.PictureBox3)
        Dim help As instructions = Forms.instructions
        Assert.True(help.Visible)
        Assert.Contains("21", help.Label1.Text)
        Assert.Contains("bonus", help.Label3.Text)
        ClickOn(help.Button1)
        Assert.False(help.Visible)
    End Sub

    <Fact>
    Sub Job14_HighScoresShowTheSixRows()
        SetTable()
        ' Setting the default instance to Nothing disposes it, so the click builds a new table
        ' that shows the rows SetTable put in.
        Forms.Highscores = Nothing
        Forms.Form1.Show()
        ClickOn(Forms.Form1.PictureBox4)
        Dim table As Highscores = Forms.Highscores
        Assert.True(table.Visible)
        Assert.Equal("r1", table.Label1n.Text)
        Assert.Equal("100", table.Label6s.Text)
        ClickOn(table.button1)
        Assert.False(table.Visible)
    End Sub

    <Fact>
    Sub Job15_AboutOpensAndOkHidesItTwice()
        Forms.Form1.Show()
        ' Running twice shows that the second click reopens the instance that OK hid.
        For i As Integer = 1 To 2
            ClickOn(Forms.Form1.PictureBox5)
            Assert.True(Forms.About.Visible)
            Assert.Equal("BrariVio Turbo 21", Forms.About.Label1.Text)
            ClickOn(Forms.About.Button1)
            Assert.False(Forms.About.Visible)
        Next
    End Sub

    <Fact>
    Sub Job17_SoundsAreRequestedByName()
        Dim play As formplayarea = StartGame()
        Dim heard As New IO.StringWriter()
        ' PlaySound writes each sound it is asked for to standard error, so error output is
        ' captured here; Finally puts it back even if a step throws.
        Dim was As IO.TextWriter = Console.Error
        Console.SetError(heard)
        Try
            Shown("5c")
            ClickOn(play.PictureBoxcol3_1)
            ' Reaching 500 passes level 1 but not the final level, so only the next-level sound
            ' should be heard.
            score = 500
            Tick(play.Timer1)
        Finally
            Console.SetError(was)
        End Try
        Assert.Contains("\windows\ew21cardclick", heard.ToString())
        Assert.Contains("\windows\ew21nextlevel", heard.ToString())
        Assert.DoesNotContain("\windows\ew21finallevel", heard.ToString())
    End Sub

End Class
