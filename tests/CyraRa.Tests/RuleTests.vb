''' <summary>
''' The rules that the jobs rest on: column scoring, card values, the deck, the level chain, the
''' high-score ranks and the bonus round.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Fills one column from slot 1, runs that column's check and reports its flags.
    ''' </summary>
    Private Function Outcome(ByVal col As Integer, ByVal ParamArray codes() As String) As String
        ' Slots beyond the given codes are cleared, so cards left over from an earlier call never
        ' count.
        For slot As Integer = 1 To 5
            cardcolsvalue(col, slot) = If(slot <= codes.Length, codes(slot - 1), "")
        Next
        Select Case col
            Case 1
                checkcol1()
                Return String.Join(" ", col1_21, col1bust, col1bj, fivetrik1)
            Case 2
                checkcol2()
                Return String.Join(" ", col2_21, col2bust, col2bj, fivetrik2)
            Case 3
                checkcol3()
                Return String.Join(" ", col3_21, col3bust, col3bj, fivetrik3)
            Case Else
                checkcol4()
                Return String.Join(" ", col4_21, col4bust, col4bj, fivetrik4)
        End Select
    End Function

    <Fact>
    Sub EachColumnScores21BustBlackjackFillAndTrik5()
        For col As Integer = 1 To 4
            ' 7 + 7 = 14 sets no flag, and a third 7 makes 21; K + Q + 5 = 25 busts.
            Assert.Equal("0 0 0 0", Outcome(col, "7c", "7d"))
            Assert.Equal("1 0 0 0", Outcome(col, "7c", "7d", "7h"))
            Assert.Equal("0 1 0 0", Outcome(col, "Kc", "Qd", "5h"))
            ' A + K in two cards is a blackjack, but A + 5 + 5 (also 21) counts only as 21.
            Assert.Equal("0 0 1 0", Outcome(col, "Ac", "Kd"))
            Assert.Equal("1 0 0 0", Outcome(col, "Ac", "5d", "5h"))
            ' Five cards totalling 20 give a five-card trick of 1; a total of exactly 21 (2 + 3 +
            ' 4 + 5 + 7) gives 2 and leaves the 21 flag clear.
            Assert.Equal("0 0 0 1", Outcome(col, "2c", "3d", "4h", "5s", "6c"))
            Assert.Equal("0 0 0 2", Outcome(col, "2c", "3d", "4h", "5s", "7c"))
            Assert.Equal("0 1 0 0", Outcome(col, "2c", "3d", "4h", "5s", "Kc"))
        Next
    End Sub

    <Fact>
    Sub AcesDropToOneNewestFirstOnlyWhileOver21()
        For col As Integer = 1 To 4
            ' 11 + 10 + 11 = 32 turns the newest ace, Ah, to "1" for 22, which is still over 21,
            ' so Ac turns to "1" too, for 12.
            Assert.Equal("0 0 0 0", Outcome(col, "Ac", "Kd", "Ah"))
            Assert.Equal({"1", "Kd", "1"}, {cardcolsvalue(col, 1), cardcolsvalue(col, 2), cardcolsvalue(col, 3)})
            ' A + A = 22 changes only the newer ace, and A + 9 = 20 changes neither.
            Outcome(col, "Ac", "Ad")
            Assert.Equal({"Ac", "1"}, {cardcolsvalue(col, 1), cardcolsvalue(col, 2)})
            Outcome(col, "Ac", "9d")
            Assert.Equal("Ac", cardcolsvalue(col, 1))
        Next
    End Sub

    <Fact>
    Sub CardValues()
        Dim values As New Dictionary(Of String, Short) From {
            {"2c", 2}, {"7d", 7}, {"10h", 10}, {"Js", 10}, {"Qd", 10}, {"Kh", 10}, {"Ac", 11}, {"As", 11}, {"1", 1}, {"", 0}}
        For Each pair In values
            cardval = pair.Key
            returncardnumber()
            Assert.Equal(pair.Value, cardno1)
        Next
    End Sub

    <Fact>
    Sub ShuffleKeepsTheFiftyTwoCodes()
        fill_cardarray()
        Dim before As New List(Of String)
        For k As Integer = 1 To 52
            before.Add(cards(k, 0))
        Next
        shuffle_cards()
        Dim after As New List(Of String)
        For k As Integer = 1 To 52
            after.Add(cards(k, 0))
        Next
        before.Sort()
        after.Sort()
        Assert.Equal(52, before.Distinct().Count())
        ' Sorting both lists checks that the shuffle only reorders the 52 distinct codes.
        Assert.Equal(before, after)
    End Sub

    <Fact>
    Sub OneTickPassesEveryLevelTheScoreMeets()
        Dim play As formplayarea = StartGame()
        score = 1300
        timeleft = 100
        Tick(play.Timer1)
        Assert.Equal(3, level)
        ' The tick takes 100 to 99, and the first pass adds 2 × 99; the clock then restarts, the
        ' second pass adds 2 × 178 at 178, and the tick ends at 176.
        Assert.Equal(1300 + 2 * 99 + 2 * 178, score)
        Assert.Equal(2100, nextlevelscore)
        Assert.Equal(176, timeleft)
    End Sub

    <Fact>
    Sub GameOverFindsTheHighestRankBeatenAndAnEqualScoreDoesNotPlace()
        SetTable()
        ' Each pair is a score and its expected rank: 450 beats row 3 (400); 400 only ties row 3,
        ' so it goes below it at rank 4; 100 ties the last row and does not place.
        For Each pair In {New Integer() {450, 3}, New Integer() {400, 4}, New Integer() {100, 0}}
            highscoreflag = 0
            highscorepos = 0
            score = pair(0)
            gameover()
            Assert.Equal(pair(1), highscorepos)
            Assert.Equal(If(pair(1) = 0, 0, 1), highscoreflag)
        Next
        ' gameover shows the table when a score places, so it is hidden to leave no window open
        ' for later tests.
        Forms.Highscores.Hide()
    End Sub

    <Fact>
    Sub EntryOkMovesTheLowerRowsDownForEachRank()
        Dim table As Highscores = Forms.Highscores
        For pos As Short = 1 To 6
            SetTable()
            highscorepos = pos
            highscoreflag = 1
            score = 999
            table.TextBoxhighscore.Text = "New"
            ClickOn(table.Button2)
            ' The first OK clears the entry, so a second OK must change nothing.
            table.TextBoxhighscore.Text = "Again"
            ClickOn(table.Button2)
            For row As Integer = 1 To 6
                ' For pos 3, row 4 holds r3 with 400, and r6 is gone.
                Dim was As Integer = If(row < pos, row, row - 1)
                Assert.Equal(If(row = pos, "New", "r" & was), sounds.highscores(row, 1))
                Assert.Equal(If(row = pos, "999", CStr(700 - 100 * was)), sounds.highscores(row, 2))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Opens a bonus round whose cards from the first one on are the given codes.
    ''' </summary>
    Private Function BonusRound(ByVal ParamArray codes() As String) As bonushl
        ' The deck is refilled before the round opens, and the given codes then overwrite it from
        ' cardpos on.
        fill_cardarray()
        bonushlround()
        For k As Integer = 0 To codes.Length - 1
            cards(cardpos + k, 0) = codes(k)
        Next
        Return Forms.bonushl
    End Function

    <Fact>
    Sub BonusEqualCardBustsForHigherAndForLower()
        For Each guess As String In {"Button1", "Button2"}
            ' An equal card busts whichever way is guessed, and no points are kept.
            Dim bonus As bonushl = BonusRound("7c", "7d")
            ClickOn(If(guess = "Button1", bonus.Button1, bonus.Button2))
            Assert.Equal("BUST !", bonus.Button4.Text)
            Assert.False(bonus.Button1.Visible)
            Assert.Equal(0, bonus.bonusscore)
        Next
    End Sub

    <Fact>
    Sub BonusFifthRightCardAddsOneHundred()
        ' Three right guesses make 150; the fourth shows the fifth card and adds 150, the usual 50
        ' plus the 100.
        Dim bonus As bonushl = BonusRound("Kc", "Qd", "10h", "9s", "2c")
        For k As Integer = 1 To 3
            ClickOn(bonus.Button2)
        Next
        Assert.Equal(150, bonus.bonusscore)
        ClickOn(bonus.Button2)
        Assert.Equal(300, bonus.bonusscore)
        Assert.Equal("Top Bonus !", bonus.Button4.Text)
    End Sub

    <Fact>
    Sub ChangeCardSkipsOneCardOnce()
        Dim bonus As bonushl = BonusRound("Ac", "5d", "9h")
        ' The change drops the Ac, so the 9h is compared with 5d, which is higher and worth 50;
        ' the change can be used once only, so its button hides.
        ClickOn(bonus.Buttonchangecard)
        Assert.False(bonus.Buttonchangecard.Visible)
        ClickOn(bonus.Button1)
        Assert.Equal(50, bonus.bonusscore)
    End Sub

End Class
