''' <summary>
''' Holds the shared state and routines for a timed card game in which dealt cards are placed into
''' four five-slot columns and scored by blackjack-style rules. fill_cardarray builds a 52-card
''' table, shuffle_cards permutes it, and getcardfromdeck deals from it through card_pointer,
''' reshuffling and possibly opening a bonus round when the deck runs out. Each checkcolN first runs
''' its aceadjust routine to demote busting Aces in the column's cells, then totals the cells
''' through returncardnumber and sets that column's 21, bust, blackjack and five-card flags. The
''' routines pass data through public fields rather than parameters: cardval and cardno1 are the
''' in/out pair for card values, and gcimg feeds getcardimage, which loads a picture into a scratch
''' picture box for callers to copy. statusslide plays the animation chosen by the status label's
''' text, and the levelN, finallevel and gameover routines move the forms between stages around it.
''' </summary>
Module cardroutines

    ''' <summary>
    ''' Deck table. Rows 1 to 52 are deck positions and column 0 holds the card code, such as "10h"
    ''' or "Ad", which shuffle_cards swaps between rows. fill_cardarray sets columns 1 to 3 to "0",
    ''' and the shuffle does not move them. Row 0, row 53 and column 4 are declared but not written
    ''' here.
    ''' </summary>
    Public cards(53, 4) As String
    Public dispcard As String
    ''' <summary>
    ''' Column cells: the first index is the column, 1 to 4, and the second is the slot, 1 to 5.
    ''' Each cell holds a card code, "" for an empty slot, or "1" after an aceadjust routine has
    ''' demoted an Ace. Index 0 and the sixth slot are not touched by these routines.
    ''' </summary>
    Public cardcolsvalue(5, 6) As String
    ''' <summary>
    ''' Running score. The level routines add the time bonus to it, and gameover compares it with
    ''' the high score table.
    ''' </summary>
    Public score As Integer
    ''' <summary>
    ''' Current stage number. The levelN routines set it to 2 through 15 and finallevel sets it to
    ''' 16; gameover treats 16 as having reached the final stage.
    ''' </summary>
    Public level As Short
    ''' <summary>
    ''' Time remaining in the stage. The level routines turn it into a bonus of twice its value and
    ''' then reset it to the new stage's allowance.
    ''' </summary>
    Public timeleft As Short
    ''' <summary>
    ''' Score target shown for the next stage. Each level routine raises it, and the gap grows by
    ''' 100 per stage: 1250 to 2100 is 850, 2100 to 3050 is 950, and so on.
    ''' </summary>
    Public nextlevelscore As Integer
    ''' <summary>
    ''' Per-column result flags, each rewritten by the matching checkcolN. The _21 flag marks a
    ''' total of exactly 21, bust marks a total over 21, and bj marks a two-card 21 that contains an
    ''' Ace. fivetrik is 1 for five cards under 21 and 2 for five cards totalling exactly 21.
    ''' </summary>
    Public col1_21 As Short
    Public col1bust As Short
    Public col1bj As Short      'blackjack
    Public fivetrik1 As Short
    Public col2_21 As Short
    Public col2bust As Short
    Public col2bj As Short      'blackjack
    Public fivetrik2 As Short
    Public col3_21 As Short
    Public col3bust As Short
    Public col3bj As Short      'blackjack
    Public fivetrik3 As Short
    Public col4_21 As Short
    Public col4bust As Short
    Public col4bj As Short      'blackjack
    Public fivetrik4 As Short
    ''' <summary>
    ''' Output of returncardnumber: the point value of the code last placed in cardval, or 0 when
    ''' that code is empty or not recognised.
    ''' </summary>
    Public cardno1 As Short
    ''' <summary>
    ''' Input to returncardnumber. Every total overwrites it, so a caller must read cardno1 before
    ''' the next lookup.
    ''' </summary>
    Public cardval As String
    ''' <summary>
    ''' Number of repaint passes delay performs; the wait scales with this count, not with real
    ''' time.
    ''' </summary>
    Public timedelay As Integer
    Public pauseflag As Short = 0
    Public keypressed As Short = 0
    Public keyreset As Short = 0
    ''' <summary>
    ''' Compared with 10 when the deck runs out. Fewer than 10 starts the bonus round, and the
    ''' counter is reset to 0 after each reshuffle.
    ''' </summary>
    Public passedcards As Short = 0
    ''' <summary>
    ''' Set to 1 by getcardfromdeck when it reshuffles; this module never clears it.
    ''' </summary>
    Public newdeck As Short = 0
    ''' <summary>
    ''' Row of cards to deal next. getcardfromdeck advances it after each deal and reshuffles once
    ''' it passes 52.
    ''' </summary>
    Public card_pointer As Integer
    ''' <summary>
    ''' Input to getcardimage: the card code whose picture should be loaded.
    ''' </summary>
    Public gcimg As String = ""
    ''' <summary>
    ''' Deck row shown as the first bonus-round card, chosen at random in bonushlround.
    ''' </summary>
    Public cardpos As Short = 1

    ''' <summary>
    ''' Builds the ordered deck: rows 1 to 13 are clubs, 14 to 26 hearts, 27 to 39 spades and 40 to
    ''' 52 diamonds, each suit running 2 through 10, J, Q, K, A. These codes must match the strings
    ''' tested in returncardnumber and getcardimage exactly, because those routines compare whole
    ''' strings and treat anything else as unknown.
    ''' </summary>
    Sub fill_cardarray()

        'first fill the first field
        cards(1, 0) = "2c"
        cards(2, 0) = "3c"
        cards(3, 0) = "4c"
        cards(4, 0) = "5c"
        cards(5, 0) = "6c"
        cards(6, 0) = "7c"
        cards(7, 0) = "8c"
        cards(8, 0) = "9c"
        cards(9, 0) = "10c"
        cards(10, 0) = "Jc"
        cards(11, 0) = "Qc"
        cards(12, 0) = "Kc"
        cards(13, 0) = "Ac"
        cards(14, 0) = "2h"
        cards(15, 0) = "3h"
        cards(16, 0) = "4h"
        cards(17, 0) = "5h"
        cards(18, 0) = "6h"
        cards(19, 0) = "7h"
        cards(20, 0) = "8h"
        cards(21, 0) = "9h"
        cards(22, 0) = "10h"
        cards(23, 0) = "Jh"
        cards(24, 0) = "Qh"
        cards(25, 0) = "Kh"
        cards(26, 0) = "Ah"
        cards(27, 0) = "2s"
        cards(28, 0) = "3s"
        cards(29, 0) = "4s"
        cards(30, 0) = "5s"
        cards(31, 0) = "6s"
        cards(32, 0) = "7s"
        cards(33, 0) = "8s"
        cards(34, 0) = "9s"
        cards(35, 0) = "10s"
        cards(36, 0) = "Js"
        cards(37, 0) = "Qs"
        cards(38, 0) = "Ks"
        cards(39, 0) = "As"
        cards(40, 0) = "2d"
        cards(41, 0) = "3d"
        cards(42, 0) = "4d"
        cards(43, 0) = "5d"
        cards(44, 0) = "6d"
        cards(45, 0) = "7d"
        cards(46, 0) = "8d"
        cards(47, 0) = "9d"
        cards(48, 0) = "10d"
        cards(49, 0) = "Jd"
        cards(50, 0) = "Qd"
        cards(51, 0) = "Kd"
        cards(52, 0) = "Ad"

        ' Now fill all statuses with "not used" , "0"
        For k As Short = 1 To 52
            ' Clears the three status columns of every row. shuffle_cards later moves only column
            ' 0, so these values stay with the row rather than with the card.
            cards(k, 1) = "0"
            cards(k, 2) = "0"
            cards(k, 3) = "0"
        Next

    End Sub


    ''' <summary>
    ''' Randomises the deck order in place with 520 swaps of two randomly chosen rows; a swap where
    ''' both picks land on the same row changes nothing. Only column 0 of cards is permuted, so the
    ''' set of 52 codes is kept and no card is lost or duplicated.
    ''' </summary>
    Sub shuffle_cards()

        'do 10 x ,shuffle every card 10 times each time in random order
        Dim r1 As Short
        Dim r2 As Short
        Dim temp1 As String
        Dim iter As Short
        ' 520 swaps is ten per card on average across 52 rows.
        For iter = 1 To 520
            ' Randomize with no argument reseeds from the system timer before each draw.
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so Int(Rnd()*52) is 0 to 51,
            ' and adding 1 gives a row from 1 to 52, never 0 or 53. For example, Rnd 0.999 gives
            ' Int(51.948) = 51, which becomes row 52.
            r1 = Int(Rnd() * 52)
            r1 += 1
            Randomize()
            r2 = Int(Rnd() * 52)
            r2 += 1
            ' The swap goes through temp1 so that neither code is overwritten before it has been
            ' copied.
            temp1 = cards(r1, 0)
            cards(r1, 0) = cards(r2, 0)
            cards(r2, 0) = temp1
        Next
    End Sub

    ''' <summary>
    ''' Scores column 1 by walking its slots in order and stopping at the first slot where the
    ''' running total reaches or passes 21. It sets one outcome flag, or none while the column is
    ''' still under 21 with fewer than five cards. The four checkcol routines are identical apart
    ''' from the cardcolsvalue row and the flags they set, so any rule change must be made in all
    ''' four.
    ''' </summary>
    Sub checkcol1()
        ' Must run before totalling, because it rewrites busting Aces to "1", which counts as 1.
        ' For example, Ac, 9c, 5d totals 25 with the Ace at 11; aceadjust turns "Ac" into "1", and
        ' the walk below then sees 1 + 9 + 5 = 15 and sets no flag.
        col1aceadjust()

        ' All four flags are cleared first, so a column that no longer qualifies, for example
        ' after empty_col1, reports nothing.
        col1_21 = 0
        col1bust = 0
        col1bj = 0
        fivetrik1 = 0
        Dim total As Short = 0
        'first card
        cardval = cardcolsvalue(1, 1)
        ' returncardnumber reads the shared cardval and leaves its result in cardno1; an empty
        ' slot adds 0.
        returncardnumber()
        total = total + cardno1
        'second card
        cardval = cardcolsvalue(1, 2)
        returncardnumber()
        total = total + cardno1
        ' A two-card 21 is checked before any later slot is read. If one of the two cards is an
        ' Ace, it is reported as blackjack instead of plain 21; for example, Kc and Ah give 10 +
        ' 11 = 21 and set col1bj, not col1_21.
        If total = 21 Then
            col1_21 = 1
            ' Only the first character is tested, so the Ace must still carry its letter. Two
            ' cards totalling 21 are never above 21, so aceadjust leaves them as "A" codes and
            ' this test can see them.
            If Left(cardcolsvalue(1, 1), 1) = "A" Or Left(cardcolsvalue(1, 2), 1) = "A" Then
                col1bj = 1
                col1_21 = 0
            End If
        Else
            ' Over 21 after two cards ends the walk with a bust, and later slots are not read.
            If total > 21 Then
                col1bust = 1
            Else
                'third card
                cardval = cardcolsvalue(1, 3)
                ' The third and fourth cards follow the same rule: reaching 21 sets the plain 21
                ' flag, and passing it sets bust. The blackjack test applies only to the first two
                ' cards.
                returncardnumber()
                total = total + cardno1
                If total = 21 Then
                    col1_21 = 1
                Else
                    If total > 21 Then
                        col1bust = 1
                    Else
                        'fourth card
                        cardval = cardcolsvalue(1, 4)
                        returncardnumber()
                        total = total + cardno1
                        If total = 21 Then
                            col1_21 = 1
                        Else
                            If total > 21 Then
                                col1bust = 1
                            Else
                                'fifth card
                                cardval = cardcolsvalue(1, 5)
                                returncardnumber()
                                total = total + cardno1
                                ' A non-zero fifth value means the fifth slot holds a card. Five
                                ' cards under 21 set fivetrik1 to 1, and exactly 21 sets it to 2;
                                ' both return at once, so col1_21 is not also set. For 2c 3c 4c 5c
                                ' 6c the total is 20 and fivetrik1 becomes 1.
                                If cardno1 > 0 Then
                                    If total < 21 Then
                                        fivetrik1 = 1
                                        Exit Sub
                                    Else
                                        If total = 21 Then
                                            fivetrik1 = 2
                                            Exit Sub
                                        End If
                                    End If
                                End If
                                ' Reached when the fifth slot is empty or when five cards total
                                ' over 21. For 10h 2c 3c 4c Kc the total is 29 and the column is
                                ' marked bust; with an empty fifth slot the total stays under 21
                                ' and no flag is set.
                                If total = 21 Then
                                    col1_21 = 1
                                Else
                                    If total > 21 Then
                                        col1bust = 1
                                    Else

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same scoring as checkcol1 to column 2 of cardcolsvalue, setting the col2 flags
    ''' and fivetrik2.
    ''' </summary>
    Sub checkcol2()

        ' Ace demotion for column 2 must come before the totals, as in checkcol1.
        col2aceadjust()
        col2_21 = 0
        col2bust = 0
        fivetrik2 = 0
        col2bj = 0   'blackjack
        Dim total As Short = 0
        'first card
        cardval = cardcolsvalue(2, 1)
        returncardnumber()
        total = total + cardno1
        'second card
        cardval = cardcolsvalue(2, 2)
        returncardnumber()
        total = total + cardno1
        ' For example, Ah plus Jd is 21 with an Ace, so col2bj is set and col2_21 is cleared
        ' again.
        If total = 21 Then
            col2_21 = 1
            If Left(cardcolsvalue(2, 1), 1) = "A" Or Left(cardcolsvalue(2, 2), 1) = "A" Then
                col2bj = 1
                col2_21 = 0
            End If
        Else
            If total > 21 Then
                col2bust = 1
            Else
                'third card
                cardval = cardcolsvalue(2, 3)
                returncardnumber()
                total = total + cardno1
                If total = 21 Then
                    col2_21 = 1
                Else
                    If total > 21 Then
                        col2bust = 1
                    Else
                        'fourth card
                        cardval = cardcolsvalue(2, 4)
                        returncardnumber()
                        total = total + cardno1
                        If total = 21 Then
                            col2_21 = 1
                        Else
                            If total > 21 Then
                                col2bust = 1
                            Else
                                'fifth card
                                cardval = cardcolsvalue(2, 5)
                                returncardnumber()
                                total = total + cardno1
                                ' The five-card results for column 2 return early, leaving col2_21
                                ' and col2bust at 0.
                                If cardno1 > 0 Then
                                    If total < 21 Then
                                        fivetrik2 = 1
                                        Exit Sub
                                    Else
                                        If total = 21 Then
                                            fivetrik2 = 2
                                            Exit Sub
                                        End If
                                    End If
                                End If
                                If total = 21 Then
                                    col2_21 = 1
                                Else
                                    If total > 21 Then
                                        col2bust = 1
                                    Else

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same scoring to column 3, setting the col3 flags and fivetrik3.
    ''' </summary>
    Sub checkcol3()
        col3aceadjust()
        col3_21 = 0
        col3bust = 0
        col3bj = 0
        fivetrik3 = 0
        Dim total As Short = 0
        'first card
        cardval = cardcolsvalue(3, 1)
        returncardnumber()
        total = total + cardno1
        'second card
        cardval = cardcolsvalue(3, 2)
        returncardnumber()
        total = total + cardno1
        ' A two-card 21 with a leading "A" on either card becomes blackjack rather than plain 21.
        If total = 21 Then
            col3_21 = 1
            If Left(cardcolsvalue(3, 1), 1) = "A" Or Left(cardcolsvalue(3, 2), 1) = "A" Then
                col3bj = 1
                col3_21 = 0
            End If
        Else
            If total > 21 Then
                col3bust = 1
            Else
                'third card
                cardval = cardcolsvalue(3, 3)
                returncardnumber()
                total = total + cardno1
                If total = 21 Then
                    col3_21 = 1
                Else
                    If total > 21 Then
                        col3bust = 1
                    Else
                        'fourth card
                        cardval = cardcolsvalue(3, 4)
                        returncardnumber()
                        total = total + cardno1
                        If total = 21 Then
                            col3_21 = 1
                        Else
                            If total > 21 Then
                                col3bust = 1
                            Else
                                'fifth card
                                cardval = cardcolsvalue(3, 5)
                                returncardnumber()
                                total = total + cardno1
                                ' Any card in the fifth slot that keeps the total at 21 or below
                                ' ends the routine with fivetrik3 set to 1 or 2.
                                If cardno1 > 0 Then
                                    If total < 21 Then
                                        fivetrik3 = 1
                                        Exit Sub
                                    Else
                                        If total = 21 Then
                                            fivetrik3 = 2
                                            Exit Sub
                                        End If
                                    End If
                                End If
                                If total = 21 Then
                                    col3_21 = 1
                                Else
                                    If total > 21 Then
                                        col3bust = 1
                                    Else

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same scoring to column 4, setting the col4 flags and fivetrik4.
    ''' </summary>
    Sub checkcol4()
        col4aceadjust()
        col4_21 = 0
        col4bust = 0
        col4bj = 0
        fivetrik4 = 0
        Dim total As Short = 0
        'first card
        cardval = cardcolsvalue(4, 1)
        returncardnumber()
        total = total + cardno1
        'second card
        cardval = cardcolsvalue(4, 2)
        returncardnumber()
        total = total + cardno1
        ' A two-card 21 with an Ace sets col4bj and clears col4_21.
        If total = 21 Then
            col4_21 = 1
            If Left(cardcolsvalue(4, 1), 1) = "A" Or Left(cardcolsvalue(4, 2), 1) = "A" Then
                col4bj = 1
                col4_21 = 0
            End If
        Else
            If total > 21 Then
                col4bust = 1
            Else
                'third card
                cardval = cardcolsvalue(4, 3)
                returncardnumber()
                total = total + cardno1
                If total = 21 Then
                    col4_21 = 1
                Else
                    If total > 21 Then
                        col4bust = 1
                    Else
                        'fourth card
                        cardval = cardcolsvalue(4, 4)
                        returncardnumber()
                        total = total + cardno1
                        If total = 21 Then
                            col4_21 = 1
                        Else
                            If total > 21 Then
                                col4bust = 1
                            Else
                                'fifth card
                                cardval = cardcolsvalue(4, 5)
                                returncardnumber()
                                total = total + cardno1
                                ' The five-card check for column 4 runs only when the fifth slot
                                ' holds a known card; an empty slot adds 0 and skips it.
                                If cardno1 > 0 Then
                                    If total < 21 Then
                                        fivetrik4 = 1
                                        Exit Sub
                                    Else
                                        If total = 21 Then
                                            fivetrik4 = 2
                                            Exit Sub
                                        End If
                                    End If
                                End If
                                If total = 21 Then
                                    col4_21 = 1
                                Else
                                    If total > 21 Then
                                        col4bust = 1
                                    Else

                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the card code in cardval to its point value in cardno1: 2 to 10 by face value, 10 for
    ''' J, Q and K, 11 for an Ace, and 1 for the demoted-Ace marker "1". Every test is a
    ''' whole-string comparison, so any other text, including "", leaves cardno1 at 0. Callers rely
    ''' on this to treat empty slots as adding nothing.
    ''' </summary>
    Sub returncardnumber()
        ' Reset first, so an unmatched code never reports the previous card's value.
        cardno1 = 0
        If cardval <> "" Then
            ' "1" is the value aceadjust writes over an Ace that would bust its column.
            If cardval = "1" Then cardno1 = 1
            If cardval = "2c" Then cardno1 = 2
            If cardval = "3c" Then cardno1 = 3
            If cardval = "4c" Then cardno1 = 4
            If cardval = "5c" Then cardno1 = 5
            If cardval = "6c" Then cardno1 = 6
            If cardval = "7c" Then cardno1 = 7
            If cardval = "8c" Then cardno1 = 8
            If cardval = "9c" Then cardno1 = 9
            If cardval = "10c" Then cardno1 = 10
            If cardval = "Jc" Then cardno1 = 10
            If cardval = "Qc" Then cardno1 = 10
            If cardval = "Kc" Then cardno1 = 10
            ' An Ace starts at 11; only the aceadjust routines lower it, and they do so by
            ' rewriting the cell itself.
            If cardval = "Ac" Then cardno1 = 11

            If cardval = "2h" Then cardno1 = 2
            If cardval = "3h" Then cardno1 = 3
            If cardval = "4h" Then cardno1 = 4
            If cardval = "5h" Then cardno1 = 5
            If cardval = "6h" Then cardno1 = 6
            If cardval = "7h" Then cardno1 = 7
            If cardval = "8h" Then cardno1 = 8
            If cardval = "9h" Then cardno1 = 9
            If cardval = "10h" Then cardno1 = 10
            If cardval = "Jh" Then cardno1 = 10
            If cardval = "Qh" Then cardno1 = 10
            If cardval = "Kh" Then cardno1 = 10
            If cardval = "Ah" Then cardno1 = 11

            If cardval = "2s" Then cardno1 = 2
            If cardval = "3s" Then cardno1 = 3
            If cardval = "4s" Then cardno1 = 4
            If cardval = "5s" Then cardno1 = 5
            If cardval = "6s" Then cardno1 = 6
            If cardval = "7s" Then cardno1 = 7
            If cardval = "8s" Then cardno1 = 8
            If cardval = "9s" Then cardno1 = 9
            If cardval = "10s" Then cardno1 = 10
            If cardval = "Js" Then cardno1 = 10
            If cardval = "Qs" Then cardno1 = 10
            If cardval = "Ks" Then cardno1 = 10
            If cardval = "As" Then cardno1 = 11

            If cardval = "2d" Then cardno1 = 2
            If cardval = "3d" Then cardno1 = 3
            If cardval = "4d" Then cardno1 = 4
            If cardval = "5d" Then cardno1 = 5
            If cardval = "6d" Then cardno1 = 6
            If cardval = "7d" Then cardno1 = 7
            If cardval = "8d" Then cardno1 = 8
            If cardval = "9d" Then cardno1 = 9
            If cardval = "10d" Then cardno1 = 10
            If cardval = "Jd" Then cardno1 = 10
            If cardval = "Qd" Then cardno1 = 10
            If cardval = "Kd" Then cardno1 = 10
            If cardval = "Ad" Then cardno1 = 11
        End If
    End Sub
    ''' <summary>
    ''' Pauses by repainting FormVars timedelay times in a loop. With timedelay at 0 or below the
    ''' loop body never runs, so there is no pause.
    ''' </summary>
    Sub delay()

        ' Update repaints the areas waiting to be drawn; the loop count, not a clock, sets how
        ' long this takes.
        For k As Integer = 1 To timedelay
            FormVars.Update()
        Next

    End Sub
    ''' <summary>
    ''' Resets column 1 to empty. It clears the five cells, restores the frame image on the first
    ''' slot, enables all five slots and hides slots 2 to 5. The flags are not touched; the next
    ''' checkcol1 call recomputes them from the empty cells.
    ''' </summary>
    Sub empty_col1()
        cardcolsvalue(1, 1) = ""
        cardcolsvalue(1, 2) = ""
        cardcolsvalue(1, 3) = ""
        cardcolsvalue(1, 4) = ""
        cardcolsvalue(1, 5) = ""
        ' Each column has its own frame image resource, which is where the four empty routines
        ' differ.
        formplayarea.PictureBoxcol1_1.Image = My.Resources.images.cardframe
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol1_2.Enabled = True
        formplayarea.PictureBoxcol1_2.Visible = False
        formplayarea.PictureBoxcol1_3.Enabled = True
        formplayarea.PictureBoxcol1_3.Visible = False
        formplayarea.PictureBoxcol1_4.Enabled = True
        formplayarea.PictureBoxcol1_4.Visible = False
        formplayarea.PictureBoxcol1_5.Enabled = True
        formplayarea.PictureBoxcol1_5.Visible = False
    End Sub
    ''' <summary>
    ''' Column 2 version of empty_col1, using the second frame image.
    ''' </summary>
    Sub empty_col2()
        cardcolsvalue(2, 1) = ""
        cardcolsvalue(2, 2) = ""
        cardcolsvalue(2, 3) = ""
        cardcolsvalue(2, 4) = ""
        cardcolsvalue(2, 5) = ""
        formplayarea.PictureBoxcol2_1.Image = My.Resources.images.cardframe1
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol2_2.Enabled = True
        formplayarea.PictureBoxcol2_2.Visible = False
        formplayarea.PictureBoxcol2_3.Enabled = True
        formplayarea.PictureBoxcol2_3.Visible = False
        formplayarea.PictureBoxcol2_4.Enabled = True
        formplayarea.PictureBoxcol2_4.Visible = False
        formplayarea.PictureBoxcol2_5.Enabled = True
        formplayarea.PictureBoxcol2_5.Visible = False
    End Sub
    ''' <summary>
    ''' Column 3 version of empty_col1, using the third frame image.
    ''' </summary>
    Sub empty_col3()
        cardcolsvalue(3, 1) = ""
        cardcolsvalue(3, 2) = ""
        cardcolsvalue(3, 3) = ""
        cardcolsvalue(3, 4) = ""
        cardcolsvalue(3, 5) = ""
        formplayarea.PictureBoxcol3_1.Image = My.Resources.images.cardframe2
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol3_2.Enabled = True
        formplayarea.PictureBoxcol3_2.Visible = False
        formplayarea.PictureBoxcol3_3.Enabled = True
        formplayarea.PictureBoxcol3_3.Visible = False
        formplayarea.PictureBoxcol3_4.Enabled = True
        formplayarea.PictureBoxcol3_4.Visible = False
        formplayarea.PictureBoxcol3_5.Enabled = True
        formplayarea.PictureBoxcol3_5.Visible = False
    End Sub
    ''' <summary>
    ''' Column 4 version of empty_col1, using the fourth frame image.
    ''' </summary>
    Sub empty_col4()
        cardcolsvalue(4, 1) = ""
        cardcolsvalue(4, 2) = ""
        cardcolsvalue(4, 3) = ""
        cardcolsvalue(4, 4) = ""
        cardcolsvalue(4, 5) = ""
        formplayarea.PictureBoxcol4_1.Image = My.Resources.images.cardframe3
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcol4_2.Enabled = True
        formplayarea.PictureBoxcol4_2.Visible = False
        formplayarea.PictureBoxcol4_3.Enabled = True
        formplayarea.PictureBoxcol4_3.Visible = False
        formplayarea.PictureBoxcol4_4.Enabled = True
        formplayarea.PictureBoxcol4_4.Visible = False
        formplayarea.PictureBoxcol4_5.Enabled = True
        formplayarea.PictureBoxcol4_5.Visible = False
    End Sub


    ''' <summary>
    ''' Deals the next card to the display box. If the deck is exhausted, it first clears the board,
    ''' disables the slots and card back while the "New Deck" message plays, reshuffles and reopens
    ''' play. It then loads the picture for cards(card_pointer, 0), advances the pointer and updates
    ''' the cards-left count.
    ''' </summary>
    Sub getcardfromdeck()
        ' card_pointer above 52 means all 52 rows have been dealt. The reshuffle resets it to 1
        ' before any read, so row 53 is never dealt as a card.
        If card_pointer > 52 Then
            ' empty_cardcolsvalues blanks the cells that the four empty routines blank again;
            ' those routines also reset the slot pictures.
            empty_cardcolsvalues()
            empty_col1()
            empty_col2()
            empty_col3()
            empty_col4()
            ' Disabled during the animation so the slots and card back cannot be clicked while
            ' statusslide runs.
            formplayarea.PictureBoxcol1_1.Enabled = False
            formplayarea.PictureBoxcol2_1.Enabled = False
            formplayarea.PictureBoxcol3_1.Enabled = False
            formplayarea.PictureBoxcol4_1.Enabled = False
            formplayarea.PictureBoxcardback.Enabled = False
            formplayarea.PictureBoxdispcard.Visible = False
            ' "New Deck" matches none of the prefixes statusslide tests, so it takes the fallback
            ' branch that slides the label up and then clears it.
            formplayarea.Labelstatus.Text = "New Deck"
            formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
            formplayarea.Labelstatus.ForeColor = Color.Black
            statusslide()
            formplayarea.PictureBoxdispcard.Visible = True
            ' fill_cardarray is not called again, so the reshuffle starts from the order the
            ' previous deck was left in.
            shuffle_cards()
            ' Reset to 1 after the shuffle, so dealing restarts at the top of the new order.
            card_pointer = 1
            newdeck = 1
            formplayarea.PictureBoxcol1_1.Enabled = True
            formplayarea.PictureBoxcol2_1.Enabled = True
            formplayarea.PictureBoxcol3_1.Enabled = True
            formplayarea.PictureBoxcol4_1.Enabled = True
            formplayarea.PictureBoxcardback.Enabled = True
            ' The bonus round opens when fewer than 10 passes were counted in the deck just used.
            ' passedcards is then reset for the next deck either way.
            If passedcards < 10 Then
                bonushlround()
            End If
            passedcards = 0

        End If
        ' Read before the increment, so with card_pointer at 1 the card in row 1 is dealt.
        gcimg = cards(card_pointer, 0)
        ' getcardimage writes into FormVars.PictureBoxTemp1, and the next line copies that image
        ' to the display box.
        getcardimage()
        formplayarea.PictureBoxdispcard.Image = FormVars.PictureBoxTemp1.Image
        ' Repaints now, so the new card shows before the routine returns.
        formplayarea.Update()
        card_pointer = card_pointer + 1
        ' After the increment, the count shown is 53 minus the next row. Dealing row 1 makes
        ' card_pointer 2 and shows 51; dealing row 52 shows 0.
        formplayarea.Buttoncardsleft.Text = 53 - card_pointer
        formplayarea.PictureBoxdispcard.Visible = True

    End Sub

    ''' <summary>
    ''' Blanks slots 1 to 5 of all four columns without touching the picture boxes.
    ''' </summary>
    Sub empty_cardcolsvalues()
        Dim k As Short
        For k = 1 To 4
            cardcolsvalue(k, 1) = ""
            cardcolsvalue(k, 2) = ""
            cardcolsvalue(k, 3) = ""
            cardcolsvalue(k, 4) = ""
            cardcolsvalue(k, 5) = ""
        Next


    End Sub
    ''' <summary>
    ''' Plays a status animation chosen by the first characters of Labelstatus.Text. "21", "Bust",
    ''' "Fill", "Trik", "Blac", "TIME", "Fina" and "Leve" each raise a matching picture; "Fina" and
    ''' "Leve" first slide the background in. Any other text slides the label itself. Each picture
    ''' branch stops Timer1 and re-enables it at the end. The routine does not return until the
    ''' animation finishes, so callers must set the label text before calling.
    ''' </summary>
    Sub statusslide()
        'results from main form subs
        Dim ypos As Short
        ' ypos and xpos keep the starting position, so the moving control can be put back after
        ' its slide.
        Dim xpos As Short

        ' Prefixes are tested in this order, and only the first match plays.
        If Left(formplayarea.Labelstatus.Text, 2) = "21" Then
            ps = PlaySound("\windows\ew21scored", Nothing, 1)
            ' Timer1 is stopped so it does not tick while the loop below holds the form.
            formplayarea.Timer1.Enabled = False
            formplayarea.PictureBoxstatus.Image = My.Resources.images.twentyone
            formplayarea.PictureBoxstatus.Width = 63
            formplayarea.PictureBoxstatus.Height = 54
            ' Centres the picture horizontally. A 63-wide picture on a form 240 wide gets (240 -
            ' 63) / 2 = 88.5, which rounds to 88 when assigned to the integer Left property.
            formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
            ypos = formplayarea.PictureBoxstatus.Top
            formplayarea.PictureBoxstatus.Visible = True
            formplayarea.PictureBoxstatus.BringToFront()
            ' Moves the picture up 3 pixels per step over 50 steps, 150 pixels in all, repainting
            ' at each step; the speed depends on how fast Update returns.
            For n As Short = 1 To 50

                formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                formplayarea.Update()
            Next
            ' The picture is hidden and put back at its saved Top, so the next animation starts
            ' from the same place.
            formplayarea.PictureBoxstatus.Visible = False
            formplayarea.PictureBoxstatus.Top = ypos

            formplayarea.Update()

            formplayarea.Timer1.Enabled = True
        Else
            ' Bust branch: the same rising animation with the bust picture and a different sound.
            If Left(formplayarea.Labelstatus.Text, 4) = "Bust" Then
                ps = PlaySound("\windows\ew21bust", Nothing, 1)
                formplayarea.Timer1.Enabled = False
                formplayarea.PictureBoxstatus.Image = My.Resources.images.bust
                formplayarea.PictureBoxstatus.Width = 138
                formplayarea.PictureBoxstatus.Height = 54
                formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                ypos = formplayarea.PictureBoxstatus.Top
                formplayarea.PictureBoxstatus.Visible = True
                formplayarea.PictureBoxstatus.BringToFront()
                For n As Short = 1 To 50

                    formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                    formplayarea.Update()
                Next
                formplayarea.PictureBoxstatus.Visible = False
                formplayarea.PictureBoxstatus.Top = ypos

                formplayarea.Update()

                formplayarea.Timer1.Enabled = True

            Else
                ' "Fill" branch: the same rise with an 82-wide picture.
                If Left(formplayarea.Labelstatus.Text, 4) = "Fill" Then
                    ps = PlaySound("\windows\ew21scored", Nothing, 1)
                    formplayarea.Timer1.Enabled = False
                    formplayarea.PictureBoxstatus.Image = My.Resources.images.fill
                    formplayarea.PictureBoxstatus.Width = 82
                    formplayarea.PictureBoxstatus.Height = 54
                    formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                    ypos = formplayarea.PictureBoxstatus.Top
                    formplayarea.PictureBoxstatus.Visible = True
                    formplayarea.PictureBoxstatus.BringToFront()
                    For n As Short = 1 To 50

                        formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                        formplayarea.Update()
                    Next
                    formplayarea.PictureBoxstatus.Visible = False
                    formplayarea.PictureBoxstatus.Top = ypos

                    formplayarea.Update()

                    formplayarea.Timer1.Enabled = True

                Else
                    ' "Trik" branch: the same rise with the widest of the 54-high pictures, at 154
                    ' wide.
                    If Left(formplayarea.Labelstatus.Text, 4) = "Trik" Then
                        ps = PlaySound("\windows\ew21scored", Nothing, 1)
                        formplayarea.Timer1.Enabled = False
                        formplayarea.PictureBoxstatus.Image = My.Resources.images.trik5
                        formplayarea.PictureBoxstatus.Width = 154
                        formplayarea.PictureBoxstatus.Height = 54
                        formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                        ypos = formplayarea.PictureBoxstatus.Top
                        formplayarea.PictureBoxstatus.Visible = True
                        formplayarea.PictureBoxstatus.BringToFront()
                        For n As Short = 1 To 50

                            formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                            formplayarea.Update()
                        Next
                        formplayarea.PictureBoxstatus.Visible = False
                        formplayarea.PictureBoxstatus.Top = ypos

                        formplayarea.Update()

                        formplayarea.Timer1.Enabled = True

                    Else
                        ' "Blac" branch: its picture is wider and shorter (194 by 39) than the
                        ' earlier ones, so the centring above gives a smaller Left.
                        If Left(formplayarea.Labelstatus.Text, 4) = "Blac" Then
                            ps = PlaySound("\windows\ew21scored", Nothing, 1)
                            formplayarea.Timer1.Enabled = False
                            formplayarea.PictureBoxstatus.Image = My.Resources.images.blackjack
                            formplayarea.PictureBoxstatus.Width = 194
                            formplayarea.PictureBoxstatus.Height = 39
                            formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                            ypos = formplayarea.PictureBoxstatus.Top
                            formplayarea.PictureBoxstatus.Visible = True
                            formplayarea.PictureBoxstatus.BringToFront()
                            For n As Short = 1 To 50

                                formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                                formplayarea.Update()
                            Next
                            formplayarea.PictureBoxstatus.Visible = False
                            formplayarea.PictureBoxstatus.Top = ypos

                            formplayarea.Update()

                            formplayarea.Timer1.Enabled = True
                        Else
                            ' "TIME" branch: the same rise with its own picture and sound.
                            If Left(formplayarea.Labelstatus.Text, 4) = "TIME" Then
                                ps = PlaySound("\windows\ew21timelow", Nothing, 1)
                                formplayarea.Timer1.Enabled = False
                                formplayarea.PictureBoxstatus.Image = My.Resources.images.timelow
                                formplayarea.PictureBoxstatus.Width = 169
                                formplayarea.PictureBoxstatus.Height = 39
                                formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                                ypos = formplayarea.PictureBoxstatus.Top
                                formplayarea.PictureBoxstatus.Visible = True
                                formplayarea.PictureBoxstatus.BringToFront()
                                For n As Short = 1 To 50

                                    formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                                    formplayarea.Update()
                                Next
                                formplayarea.PictureBoxstatus.Visible = False
                                formplayarea.PictureBoxstatus.Top = ypos

                                formplayarea.Update()

                                formplayarea.Timer1.Enabled = True
                            Else
                                ' Final stage: before the status picture rises, the background is
                                ' undocked, moved to the right edge and slid leftwards into place.
                                If Left(formplayarea.Labelstatus.Text, 4) = "Fina" Then
                                    formplayarea.Timer1.Enabled = False
                                    'slide old first
                                    formplayarea.PictureBoxbackground.Dock = DockStyle.None
                                    ' Starting at the form's width places the background just off
                                    ' the right side.
                                    formplayarea.PictureBoxbackground.Left = formplayarea.Width
                                    formplayarea.PictureBoxbackground.Top = 0
                                    formplayarea.PictureBoxstatus.Image = My.Resources.images.final
                                    formplayarea.PictureBoxstatus.Width = 194
                                    formplayarea.PictureBoxstatus.Height = 39
                                    formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                                    ypos = formplayarea.PictureBoxstatus.Top
                                    formplayarea.PictureBoxstatus.Visible = True
                                    formplayarea.PictureBoxstatus.BringToFront()
                                    For n As Short = 1 To 50
                                        formplayarea.PictureBoxbackground.Left = formplayarea.PictureBoxbackground.Left - 10
                                        ' Moves 10 pixels per step and stops once Left falls below
                                        ' 11, or after 50 steps. On a form 240 wide that takes 23
                                        ' steps and ends at Left 10. A form wider than 510 runs
                                        ' all 50 steps, and the next assignment jumps the rest of
                                        ' the way.
                                        If formplayarea.PictureBoxbackground.Left < 11 Then Exit For
                                        formplayarea.Update()
                                    Next
                                    ' Snapping to 0 covers the last partial step.
                                    formplayarea.PictureBoxbackground.Left = 0
                                    formplayarea.Update()
                                    ' The sound plays only once the background is in place.
                                    ps = PlaySound("\windows\ew21finallevel", Nothing, 1)
                                    For n As Short = 1 To 50
                                        formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                                        formplayarea.Update()
                                    Next
                                    ' Docked to Fill again, so the background follows the form's
                                    ' size once more.
                                    formplayarea.PictureBoxbackground.Dock = DockStyle.Fill
                                    formplayarea.PictureBoxstatus.Visible = False
                                    formplayarea.PictureBoxstatus.Top = ypos
                                    formplayarea.Update()
                                    formplayarea.Timer1.Enabled = True
                                Else
                                    ' "Leve" branch: the level routines set "Level N" text, so
                                    ' every level change takes this path with the same slide-in.
                                    If Left(formplayarea.Labelstatus.Text, 4) = "Leve" Then
                                        formplayarea.Timer1.Enabled = False
                                        'slide old first
                                        formplayarea.PictureBoxbackground.Dock = DockStyle.None
                                        formplayarea.PictureBoxbackground.Left = formplayarea.Width
                                        formplayarea.PictureBoxbackground.Top = 0

                                        formplayarea.PictureBoxstatus.Image = My.Resources.images.nextlevel
                                        formplayarea.PictureBoxstatus.Width = 161
                                        formplayarea.PictureBoxstatus.Height = 39
                                        formplayarea.PictureBoxstatus.Left = (formplayarea.Width - formplayarea.PictureBoxstatus.Width) / 2
                                        ypos = formplayarea.PictureBoxstatus.Top
                                        formplayarea.PictureBoxstatus.Visible = True
                                        formplayarea.PictureBoxstatus.BringToFront()
                                        For n As Short = 1 To 50
                                            formplayarea.PictureBoxbackground.Left = formplayarea.PictureBoxbackground.Left - 10
                                            If formplayarea.PictureBoxbackground.Left < 11 Then Exit For
                                            formplayarea.Update()
                                        Next
                                        formplayarea.PictureBoxbackground.Left = 0
                                        formplayarea.Update()
                                        ps = PlaySound("\windows\ew21nextlevel", Nothing, 1)
                                        For n As Short = 1 To 50
                                            formplayarea.PictureBoxstatus.Top = formplayarea.PictureBoxstatus.Top - 3
                                            formplayarea.Update()
                                        Next
                                        formplayarea.PictureBoxbackground.Dock = DockStyle.Fill
                                        formplayarea.PictureBoxstatus.Visible = False
                                        formplayarea.PictureBoxstatus.Top = ypos
                                        formplayarea.Update()
                                        formplayarea.Timer1.Enabled = True
                                    Else
                                        ' Fallback for any other text, such as "New Deck": the
                                        ' label itself is shown and raised 3 pixels for 33 steps,
                                        ' 99 pixels in all. It is then cleared, hidden and
                                        ' returned to its saved position.
                                        formplayarea.Labelstatus.Visible = True
                                        ypos = formplayarea.Labelstatus.Top
                                        xpos = formplayarea.Labelstatus.Left

                                        For n As Short = 1 To 33
                                            formplayarea.Labelstatus.Top = formplayarea.Labelstatus.Top - 3
                                            formplayarea.Update()
                                        Next
                                        ' After clearing, a repeat call with no new text falls
                                        ' into this branch again with an empty label.
                                        formplayarea.Labelstatus.Text = ""
                                        formplayarea.Labelstatus.Visible = False
                                        formplayarea.Labelstatus.Top = ypos
                                        formplayarea.Labelstatus.Left = xpos
                                        formplayarea.Update()

                                    End If

                                End If
                            End If

                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the picture resource for the code in gcimg into FormVars.PictureBoxTemp1, which
    ''' callers then copy. Codes not listed, including "" and the demoted-Ace "1", leave the
    ''' previous image in place.
    ''' </summary>
    Sub getcardimage()
        If gcimg = "2c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._2c
        If gcimg = "3c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._3c
        If gcimg = "4c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._4c
        If gcimg = "5c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._5c
        If gcimg = "6c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._6c
        If gcimg = "7c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._7c
        If gcimg = "8c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._8c
        If gcimg = "9c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._9c
        If gcimg = "10c" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._10c
        If gcimg = "Jc" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Jc
        If gcimg = "Qc" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Qc
        If gcimg = "Kc" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Kc
        If gcimg = "Ac" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Ac

        If gcimg = "2h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._2h
        If gcimg = "3h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._3h
        If gcimg = "4h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._4h
        If gcimg = "5h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._5h
        If gcimg = "6h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._6h
        If gcimg = "7h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._7h
        If gcimg = "8h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._8h
        If gcimg = "9h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._9h
        If gcimg = "10h" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._10h
        If gcimg = "Jh" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Jh
        If gcimg = "Qh" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Qh
        ' The code is compared as "Kh" while the resource property is _kh. These are separate
        ' names, so renaming one does not change the other.
        If gcimg = "Kh" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._kh
        If gcimg = "Ah" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Ah

        If gcimg = "2s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._2s
        If gcimg = "3s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._3s
        If gcimg = "4s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._4s
        If gcimg = "5s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._5s
        If gcimg = "6s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._6s
        If gcimg = "7s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._7s
        If gcimg = "8s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._8s
        If gcimg = "9s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._9s
        If gcimg = "10s" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._10s
        If gcimg = "Js" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Js
        If gcimg = "Qs" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Qs
        If gcimg = "Ks" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Ks
        If gcimg = "As" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._As

        If gcimg = "2d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._2d
        If gcimg = "3d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._3d
        If gcimg = "4d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._4d
        If gcimg = "5d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._5d
        If gcimg = "6d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._6d
        If gcimg = "7d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._7d
        If gcimg = "8d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._8d
        If gcimg = "9d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._9d
        If gcimg = "10d" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._10d
        If gcimg = "Jd" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Jd
        If gcimg = "Qd" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Qd
        If gcimg = "Kd" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Kd
        If gcimg = "Ad" Then FormVars.PictureBoxTemp1.Image = My.Resources.images._Ad

    End Sub

    ''' <summary>
    ''' Moves play to stage 2. It stops Timer1, computes a bonus of twice the time left, and
    ''' disables the board while the "Level 2" animation plays. It then adds the bonus, sets the new
    ''' score target and time allowance, and restarts the timer. The later level routines follow the
    ''' same sequence with their own picture, target and time.
    ''' </summary>
    Sub level2()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        ' Read before timeleft is reset below; with 37 left, the bonus is 74.
        bonus = timeleft * 2
        ' The slots and card back are disabled so no card is dealt or placed while statusslide
        ' blocks.
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.newyork4
        formplayarea.PictureBoxdispcard.Visible = False
        ' The "Level" prefix selects statusslide's background slide-in branch.
        formplayarea.Labelstatus.Text = "Level 2"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 2
        ' The game-over button is reused to show the bonus amount during the animation and is
        ' hidden again afterwards.
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        ' The score changes only after the animation, so the displayed value jumps once the slide
        ' ends.
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        ' Stage 2 target. The gap to each later target starts at 850 and grows by 100 per stage.
        nextlevelscore = 1250
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        ' Stage 2 allowance. Each later stage gets 2 less, down to 154 at stage 14, then 140 for
        ' stage 15 and the final stage.
        timeleft = 178
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "New York"
        ' The timer is restarted last, after the board has been re-enabled.
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 3, following the same sequence as level2, with target 2100 (850 above 1250) and
    ''' allowance 176.
    ''' </summary>
    Sub level3()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.london7
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 3"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 3
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 2100
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 176
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "London"
        formplayarea.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stage 4: target 3050, 950 above stage 3, and allowance 174.
    ''' </summary>
    Sub level4()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.greatwall8
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 4"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 4
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 3050
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 174
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Great Wall"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 5: target 4100, 1050 above stage 4, and allowance 172.
    ''' </summary>
    Sub level5()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.grandcanyon9
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 5"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 5
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 4100
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 172
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Grand Canyon"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 6: target 5250, 1150 above stage 5, and allowance 170.
    ''' </summary>
    Sub level6()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.niagara5
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 6"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 6
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 5250
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 170
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Niagara Falls"
        formplayarea.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stage 7: target 6500, 1250 above stage 6, and allowance 168.
    ''' </summary>
    Sub level7()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.sphinx3
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 7"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 7
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 6500
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 168
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "The Sphinx"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 8: target 7850, 1350 above stage 7, and allowance 166.
    ''' </summary>
    Sub level8()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.eifeltower10
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 8"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 8
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 7850
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 166
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Eifel Tower"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 9: target 9300, 1450 above stage 8, and allowance 164.
    ''' </summary>
    Sub level9()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.thetwister12
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 9"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 9
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 9300
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 164
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Twister"
        formplayarea.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stage 10: target 10850, 1550 above stage 9, and allowance 162.
    ''' </summary>
    Sub level10()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.pyramid6
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 10"
        formplayarea.Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 10
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 10850
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 162
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "The Pyramid"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 11: target 12500, 1650 above stage 10, and allowance 160. From this stage on, the
    ''' status font is 20 points instead of 22.
    ''' </summary>
    Sub level11()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.wilderness2
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 11"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 11
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 12500
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 160
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Wilderness"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 12: target 14250, 1750 above stage 11, and allowance 158.
    ''' </summary>
    Sub level12()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.goldengate11
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 12"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 12
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 14250
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 158
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Golden Gate"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 13: target 16100, 1850 above stage 12, and allowance 156.
    ''' </summary>
    Sub level13()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.aurora13
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 13"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 13
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 16100
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 156
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "The Aurora"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Stage 14: target 18050, 1950 above stage 13, and allowance 154.
    ''' </summary>
    Sub level14()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.sunset14
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 14"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 14
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 18050
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 154
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Sunset"
        formplayarea.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stage 15: target 20100, 2050 above stage 14. The allowance of 140 is 14 less than stage 14
    ''' rather than 2.
    ''' </summary>
    Sub level15()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.everest15
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Level 15"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        level = 15
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False

        nextlevelscore = 20100
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 140
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Everest !"
        formplayarea.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Final stage, using the same sequence as the level routines. It sets level to 16, uses the
    ''' "Final Level" text that selects statusslide's "Fina" branch, and hides the next-level button
    ''' and its score, since no further stage follows.
    ''' </summary>
    Sub finallevel()
        Dim bonus As Integer = 0
        formplayarea.Timer1.Enabled = False
        bonus = timeleft * 2
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        formplayarea.PictureBoxbackground.Image = My.Resources.images.fireworks16
        formplayarea.PictureBoxdispcard.Visible = False
        formplayarea.Labelstatus.Text = "Final Level"
        formplayarea.Labelstatus.Font = New Font("arial", 20, FontStyle.Bold)
        formplayarea.Labelstatus.ForeColor = Color.Blue
        ' 16 is the value gameover checks to decide whether to show the Congrats form.
        level = 16
        formplayarea.Buttongameover.Text = "BONUS +" + bonus.ToString()
        formplayarea.Buttongameover.Visible = True
        statusslide()
        score = score + bonus
        formplayarea.Buttonscore.Text = score
        formplayarea.PictureBoxdispcard.Visible = True
        formplayarea.Buttongameover.Visible = False
        ' Target 22250, 2150 above stage 15, is still set although its display is hidden below.
        nextlevelscore = 22250
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.PictureBoxcol1_1.Enabled = True
        formplayarea.PictureBoxcol2_1.Enabled = True
        formplayarea.PictureBoxcol3_1.Enabled = True
        formplayarea.PictureBoxcol4_1.Enabled = True
        formplayarea.PictureBoxcardback.Enabled = True
        timeleft = 140
        formplayarea.MenuItemtimer.Text = timeleft
        formplayarea.Text = "Congrats !"
        formplayarea.Buttonnextlevel.Visible = False
        formplayarea.Buttonnextlevelscore.Visible = False
        formplayarea.Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Ends the game. It stops the timer, clears and disables the board, and works out the best
    ''' high-score rank the score beats. It then opens the Highscores form or, if the final stage
    ''' was reached without a new high score, the Congrats form. Finally it shows the play-again
    ''' prompt on the play form.
    ''' </summary>
    Sub gameover()
        formplayarea.Timer1.Enabled = False
        ps = PlaySound("\windows\ew21gameover", Nothing, 1)
        empty_col1()
        empty_col2()
        empty_col3()
        empty_col4()
        ' empty_colN enable the first slots, so they are disabled again here.
        formplayarea.PictureBoxcol1_1.Enabled = False
        formplayarea.PictureBoxcol2_1.Enabled = False
        formplayarea.PictureBoxcol3_1.Enabled = False
        formplayarea.PictureBoxcol4_1.Enabled = False
        formplayarea.PictureBoxcardback.Enabled = False
        ' Ranks are tested from 6 up to 1, and each hit overwrites highscorepos, so the highest
        ' rank beaten wins. With table scores 900, 800, 700, 600, 500, 400 and a score of 650,
        ' ranks 6, 5 and 4 match and highscorepos ends at 4. A score equal to a table entry does
        ' not beat it.
        If score > sounds.highscores(6, 2) Then
            highscorepos = 6
            highscoreflag = 1
        End If
        If score > sounds.highscores(5, 2) Then
            highscorepos = 5
            highscoreflag = 1
        End If
        If score > sounds.highscores(4, 2) Then
            highscorepos = 4
            highscoreflag = 1
        End If
        If score > sounds.highscores(3, 2) Then
            highscorepos = 3
            highscoreflag = 1
        End If
        If score > sounds.highscores(2, 2) Then
            highscorepos = 2
            highscoreflag = 1
        End If
        If score > sounds.highscores(1, 2) Then
            highscorepos = 1
            highscoreflag = 1
        End If
        ' Hands the score to the Highscores form and hides the play form while the entry is made.
        If highscoreflag = 1 Then
            Highscores.Panelhighscore.Visible = True
            Highscores.TextBoxhighscore.Focus()
            Highscores.Labelhighscore.Text = score
            Highscores.button1.Visible = False
            formplayarea.Hide()
            Highscores.Show()
        End If
        ' Uses And, so both conditions are evaluated; the Congrats form appears only when there is
        ' no new high score.
        If level = 16 And highscoreflag = 0 Then
            formplayarea.Hide()
            Congrats.Show()
        End If
        ' These prompt controls are set up even when the play form has just been hidden.
        formplayarea.Buttonyes.Focus()
        formplayarea.Buttongameover.Text = "Game Over, Again ?"
        formplayarea.Buttongameover.Visible = True
        formplayarea.Buttonyes.Visible = True
        formplayarea.Buttonno.Visible = True
    End Sub

    ''' <summary>
    ''' Lowers Aces in column 1 from 11 to 1 until the column total is 21 or less. Slots are tried
    ''' from 5 down to 1, and the whole column is re-totalled after each slot, so an Ace is lowered
    ''' only while the total is still 22 or more. A lowered cell is stored as "1", which counts as 1
    ''' and no longer starts with "A".
    ''' </summary>
    Sub col1aceadjust()
        Dim total As Short
        Dim k As Short
        'change Ace value in this column if needed

        total = 0
        ' Empty cells add 0 and cells already holding "1" add 1, so repeated calls give the same
        ' totals.
        For k = 1 To 5
            cardval = cardcolsvalue(1, k)
            returncardnumber()
            total = total + cardno1
        Next
        ' The empty Then branch means nothing is done when the column is at 21 or under.
        If total < 22 Then
        Else
            ' Only an Ace in the slot being tried is lowered; a non-Ace slot is skipped and the
            ' column is re-totalled unchanged. For Ah and Ad in slots 1 and 2, the total stays 22
            ' through slots 5, 4 and 3. Slot 2 then becomes "1" and the total falls to 12, so slot
            ' 1 keeps its 11.
            If Left(cardcolsvalue(1, 5), 1) = "A" Then
                cardcolsvalue(1, 5) = "1"
            End If
            ' Re-totalled from zero, since the loop reads every slot again after the change.
            total = 0
            For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                cardval = cardcolsvalue(1, k)
                returncardnumber()
                total = total + cardno1
            Next
            If total < 22 Then
            Else
                If Left(cardcolsvalue(1, 4), 1) = "A" Then
                    cardcolsvalue(1, 4) = "1"
                End If
                total = 0
                For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                    cardval = cardcolsvalue(1, k)
                    returncardnumber()
                    total = total + cardno1
                Next
                If total < 22 Then
                Else
                    If Left(cardcolsvalue(1, 3), 1) = "A" Then
                        cardcolsvalue(1, 3) = "1"
                    End If
                    total = 0
                    For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                        cardval = cardcolsvalue(1, k)
                        returncardnumber()
                        total = total + cardno1
                    Next
                    If total < 22 Then
                    Else
                        If Left(cardcolsvalue(1, 2), 1) = "A" Then
                            cardcolsvalue(1, 2) = "1"
                        End If
                        total = 0
                        For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                            cardval = cardcolsvalue(1, k)
                            returncardnumber()
                            total = total + cardno1
                        Next
                        If total < 22 Then
                        Else
                            ' Slot 1 is tried last. If the total is still over 21 afterwards, the
                            ' column stays over and checkcol1 reports a bust.
                            If Left(cardcolsvalue(1, 1), 1) = "A" Then
                                cardcolsvalue(1, 1) = "1"
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 2 version of col1aceadjust, with the same slot order and rules.
    ''' </summary>
    Sub col2aceadjust()
        Dim total As Short
        Dim k As Short
        'change Ace value in this column if needed

        total = 0
        For k = 1 To 5
            cardval = cardcolsvalue(2, k)
            returncardnumber()
            total = total + cardno1
        Next
        If total < 22 Then
        Else
            If Left(cardcolsvalue(2, 5), 1) = "A" Then
                cardcolsvalue(2, 5) = "1"
            End If
            total = 0
            For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                cardval = cardcolsvalue(2, k)
                returncardnumber()
                total = total + cardno1
            Next
            If total < 22 Then
            Else
                If Left(cardcolsvalue(2, 4), 1) = "A" Then
                    cardcolsvalue(2, 4) = "1"
                End If
                total = 0
                For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                    cardval = cardcolsvalue(2, k)
                    returncardnumber()
                    total = total + cardno1
                Next
                If total < 22 Then
                Else
                    If Left(cardcolsvalue(2, 3), 1) = "A" Then
                        cardcolsvalue(2, 3) = "1"
                    End If
                    total = 0
                    For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                        cardval = cardcolsvalue(2, k)
                        returncardnumber()
                        total = total + cardno1
                    Next
                    If total < 22 Then
                    Else
                        If Left(cardcolsvalue(2, 2), 1) = "A" Then
                            cardcolsvalue(2, 2) = "1"
                        End If
                        total = 0
                        For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                            cardval = cardcolsvalue(2, k)
                            returncardnumber()
                            total = total + cardno1
                        Next
                        If total < 22 Then
                        Else
                            If Left(cardcolsvalue(2, 1), 1) = "A" Then
                                cardcolsvalue(2, 1) = "1"
                            End If
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Column 3 version of col1aceadjust, with the same slot order and rules.
    ''' </summary>
    Sub col3aceadjust()
        Dim total As Short
        Dim k As Short
        'change Ace value in this column if needed

        total = 0
        For k = 1 To 5
            cardval = cardcolsvalue(3, k)
            returncardnumber()
            total = total + cardno1
        Next
        If total < 22 Then
        Else
            If Left(cardcolsvalue(3, 5), 1) = "A" Then
                cardcolsvalue(3, 5) = "1"
            End If
            total = 0
            For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                cardval = cardcolsvalue(3, k)
                returncardnumber()
                total = total + cardno1
            Next
            If total < 22 Then
            Else
                If Left(cardcolsvalue(3, 4), 1) = "A" Then
                    cardcolsvalue(3, 4) = "1"
                End If
                total = 0
                For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                    cardval = cardcolsvalue(3, k)
                    returncardnumber()
                    total = total + cardno1
                Next
                If total < 22 Then
                Else
                    If Left(cardcolsvalue(3, 3), 1) = "A" Then
                        cardcolsvalue(3, 3) = "1"
                    End If
                    total = 0
                    For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                        cardval = cardcolsvalue(3, k)
                        returncardnumber()
                        total = total + cardno1
                    Next
                    If total < 22 Then
                    Else
                        If Left(cardcolsvalue(3, 2), 1) = "A" Then
                            cardcolsvalue(3, 2) = "1"
                        End If
                        total = 0
                        For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                            cardval = cardcolsvalue(3, k)
                            returncardnumber()
                            total = total + cardno1
                        Next
                        If total < 22 Then
                        Else
                            If Left(cardcolsvalue(3, 1), 1) = "A" Then
                                cardcolsvalue(3, 1) = "1"
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Column 4 version of col1aceadjust, with the same slot order and rules.
    ''' </summary>
    Sub col4aceadjust()
        Dim total As Short
        Dim k As Short
        'change Ace value in this column if needed

        total = 0
        For k = 1 To 5
            cardval = cardcolsvalue(4, k)
            returncardnumber()
            total = total + cardno1
        Next
        If total < 22 Then
        Else
            If Left(cardcolsvalue(4, 5), 1) = "A" Then
                cardcolsvalue(4, 5) = "1"
            End If
            total = 0
            For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                cardval = cardcolsvalue(4, k)
                returncardnumber()
                total = total + cardno1
            Next
            If total < 22 Then
            Else
                If Left(cardcolsvalue(4, 4), 1) = "A" Then
                    cardcolsvalue(4, 4) = "1"
                End If
                total = 0
                For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                    cardval = cardcolsvalue(4, k)
                    returncardnumber()
                    total = total + cardno1
                Next
                If total < 22 Then
                Else
                    If Left(cardcolsvalue(4, 3), 1) = "A" Then
                        cardcolsvalue(4, 3) = "1"
                    End If
                    total = 0
                    For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                        cardval = cardcolsvalue(4, k)
                        returncardnumber()
                        total = total + cardno1
                    Next
                    If total < 22 Then
                    Else
                        If Left(cardcolsvalue(4, 2), 1) = "A" Then
                            cardcolsvalue(4, 2) = "1"
                        End If
                        total = 0
                        For k = 1 To 5  'adjust each Ace and recheck total til not > 21
                            cardval = cardcolsvalue(4, k)
                            returncardnumber()
                            total = total + cardno1
                        Next
                        If total < 22 Then
                        Else
                            If Left(cardcolsvalue(4, 1), 1) = "A" Then
                                cardcolsvalue(4, 1) = "1"
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the bonus round form. It stops the play timer, resets the bonus form's pictures,
    ''' counters and buttons, and shows a random card from the deck as its first card. This routine
    ''' does not restart Timer1.
    ''' </summary>
    Sub bonushlround()
        'This deals the bonus rounds
        formplayarea.Timer1.Enabled = False
        bonushl.PictureBox1.Image = My.Resources.images.bonushl
        bonushl.PictureBox1.SendToBack()
        bonushl.PictureBoxcardback.Image = My.Resources.images.cardback
        ' Reseeds from the system timer before the draw.
        Randomize()
        ' Int(Rnd()*40) is 0 to 39, so after the next line cardpos is 1 to 40; only the first 40
        ' rows of the freshly shuffled deck can be chosen.
        cardpos = Int(Rnd() * 40)
        cardpos = cardpos + 1
        ' Uses the same code-to-picture path as dealing: set gcimg, call getcardimage, then copy
        ' from the scratch picture box.
        gcimg = cards(cardpos, 0)
        getcardimage()
        bonushl.PictureBoxhl1.Image = FormVars.PictureBoxTemp1.Image
        ' Only the first of the five slots shows at the start.
        bonushl.PictureBoxhl2.Visible = False
        bonushl.PictureBoxhl3.Visible = False
        bonushl.PictureBoxhl4.Visible = False
        bonushl.PictureBoxhl5.Visible = False
        ' The score display and bonusscore start at 0, and cardcount starts at 1 for the card
        ' already shown.
        bonushl.MenuItem2.Text = 0
        bonushl.bonusscore = 0
        bonushl.cardcount = 1
        bonushl.Button1.Visible = True
        bonushl.Button2.Visible = True
        bonushl.Buttonchangecard.Visible = True
        ' Show opens the form without waiting, so getcardfromdeck carries on and deals its next
        ' card as soon as this returns.
        bonushl.Show()

    End Sub
End Module
