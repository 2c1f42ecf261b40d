''' <summary>
''' Runs the play area of a card game in which the face-up card in PictureBoxdispcard is slid into
''' one of four columns of five slots, or passed for a 10-point charge. Each slot handler animates
''' the card in ten steps, copies its image into the slot and stores its value in cardcolsvalue.
''' From slot 2 on, it then calls the column's check routine and either scores and empties the
''' column or opens the next slot down. Score, level, timeleft, card_pointer, newdeck, pauseflag and
''' keypressed are shared with the helper routines these handlers call. Timer1 drives the game clock
''' and level changes, and the arrow keys and Enter reach the same handlers through KeyDown, with
''' Timer2 releasing the key lock.
''' </summary>
Public Class formplayarea

    ''' <summary>
    ''' Passes the current card. A card-back image slides a short way left, 10 points are charged,
    ''' and the next card is drawn. Clicks are ignored while pauseflag is 1, and
    ''' formplayarea_KeyDown routes the Enter key here.
    ''' </summary>
    Private Sub PictureBoxcardback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcardback.Click


        '(  Slide card from backpacket pile in dock to deck pile  )

        If pauseflag <> 1 Then

            ' Short is enough for pixel positions; k only counts the ten animation steps.
            Dim k, dispcardpointx, dispcardpointy As Short

            ' PictureBoxcopy is borrowed as the sliding image, so its own position is saved first
            ' and put back after the animation.
            dispcardpointx = PictureBoxcopy.Left
            dispcardpointy = PictureBoxcopy.Top

            PictureBoxcopy.Top = (PictureBoxcardback.Top) - 5  'The -5 stops the card flickering on the edge of the form at the end of the slide
            PictureBoxcopy.Left = PictureBoxcardback.Left
            PictureBoxcopy.Image = My.Resources.images.cardback
            PictureBoxcopy.Visible = True             'Make PictureBoxcopy visible on screen.
            ' Buttonpassscore is visible only while the slide runs and is hidden again as soon as
            ' the ten steps finish.
            Buttonpassscore.Visible = True

            ' The click sound is started before the loop, so it plays alongside the slide rather
            ' than after it.
            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            ' Ten steps of 3 pixels move the copy 30 pixels left in all. The loop holds the UI
            ' thread, so without Me.Update only the final position would ever be painted.
            For k = 1 To 10
                PictureBoxcopy.Left = PictureBoxcopy.Left - 3  'Change location of PictureBoxcopy by 3 pixel
                Me.Update()  'Redraw PictureBox
            Next

            ' The borrowed box is hidden and returned to its saved spot, so every pass starts its
            ' slide from the card-back position again.
            Buttonpassscore.Visible = False
            PictureBoxcopy.Visible = False
            PictureBoxcopy.Left = dispcardpointx
            PictureBoxcopy.Top = dispcardpointy

            ' Each pass costs 10 points, with no lower limit in this handler: a score of 0 becomes
            ' -10, and 25 becomes 15.
            score = score - 10
            ' The number is assigned to Text by implicit conversion to a string, and the same
            ' pattern updates Buttonscore after every scoring change in this class.
            Buttonscore.Text = score

            ' newdeck is cleared right after the draw, so any value the draw leaves there is
            ' dropped; a pass never opens or disables a slot.
            getcardfromdeck()
            newdeck = 0

            ' passedcards goes up by one on every pass; this class only increments it.
            passedcards = passedcards + 1

        End If


    End Sub

    ''' <summary>
    ''' First slot of column 1, also reached by the Left arrow. With one card in the column there is
    ''' nothing to score, so it only places the card, records its value and draws the next. Unless
    ''' newdeck is 1 after the draw, it also locks this slot and opens slot 2.
    ''' </summary>
    Private Sub PictureBoxcol1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol1_1.Click

        '(  Slide dispcard to col 1 slot 1  )

        If pauseflag <> 1 Then

            ' All geometry is held in Short, so the divisions below are converted back to whole
            ' pixels.
            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            ' The card is moved only for the animation, so its resting place is saved now and
            ' restored once the slot has taken the image.
            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            ' The gaps are signed. A slot left of or above the card gives a negative step, so the
            ' card moves left or up.
            xgap = PictureBoxcol1_1.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol1_1.Location.Y - PictureBoxdispcard.Location.Y

            ' The / operator gives a Double, and storing it in Short rounds to the nearest whole
            ' number, halves to even. A gap of 47 gives 4.7, stored as 5, so ten steps cover 50
            ' and overshoot by 3. A gap of 45 gives 4.5, stored as 4, so the card falls 5 short.
            ' Neither shows, because the card is put back and only the slot image remains.
            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ' The sound is started before the slide, so the click is heard as the card begins to
            ' move.
            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            ' Ten fixed steps, whatever the distance: a far slot gives bigger jumps and the same
            ' number of frames.
            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                ' Update paints each step at once; the loop blocks the message queue, so no normal
                ' paint would happen until it ends.
                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            ' The slot takes the Image reference PictureBoxdispcard holds at this moment, so the
            ' placed card stays on show after the face-up box returns.
            PictureBoxcol1_1.Image = PictureBoxdispcard.Image

            ' The face-up box goes back to its saved spot, ready for the next card; the animation
            ' never changes its real place.
            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            ' Row card_pointer - 1, column 0 of cards is stored as this slot's value. It is read
            ' before getcardfromdeck, so the draw cannot change what is recorded.
            cardcolsvalue(1, 1) = cards(card_pointer - 1, 0)

            getcardfromdeck()

            ' If newdeck is 1 after the draw, this slot stays enabled and slot 2 stays hidden, so
            ' the column does not advance on this move.
            If newdeck <> 1 Then
                PictureBoxcol1_1.Enabled = False
                ' Column 1 shows cardframe for its empty slots, matching what Buttonyes_Click
                ' gives slot 1 of this column at the start of a game.
                PictureBoxcol1_2.Image = My.Resources.images.cardframe
                PictureBoxcol1_2.Visible = True
            End If

            ' newdeck is cleared after every move, so a value set during one move cannot affect
            ' the next.
            newdeck = 0

        End If

    End Sub

    ''' <summary>
    ''' Second slot of column 1, the first point where the column holds two cards. After placing the
    ''' card it calls checkcol1, then tests col1_21, col1bust and col1bj in that order, so if more
    ''' than one is 1 only the first is scored. A scored column is emptied and a card drawn;
    ''' otherwise the column advances to slot 3.
    ''' </summary>
    Private Sub PictureBoxcol1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol1_2.Click

        '(  Slide dispcard to col 1 slot 2  )

        If pauseflag <> 1 Then

            ' Same Short locals as in slot 1: k counts steps, the steps come from the gaps, and
            ' wherex and wherey hold the return point.
            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            ' The gap is measured from the card's current location, which was restored after the
            ' previous move, so every slide starts from the same resting place.
            xgap = PictureBoxcol1_2.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol1_2.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            ' The slot takes the image before the face-up box moves back, so the card appears in
            ' the slot the moment the slide ends.
            PictureBoxcol1_2.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey


            ' The face-up box is hidden once the card has landed, and every branch below then
            ' calls getcardfromdeck.
            PictureBoxdispcard.Visible = False
            ' The value is stored before checkcol1 is called, so the new card is already in
            ' cardcolsvalue when the column is checked.
            cardcolsvalue(1, 2) = cards(card_pointer - 1, 0)

            ' col1_21, col1bust and col1bj are read straight after this call and not otherwise set
            ' in this class.
            checkcol1()

            ' The 21 outcome empties the column first, then adds 50 and shows "21 !  +50" in
            ' green.
            If col1_21 = 1 Then
                empty_col1()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                ' A new Font is built on each message and the sizes differ by outcome: 26 for 21,
                ' 22 for bust and 16 for "Blackjack +100". The font must be set every time,
                ' because the label keeps whatever the last message used.
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                ' statusslide is called only after colour, font and text are set, so it always
                ' works with the finished message.
                statusslide()

                ' On a scored branch no slot is enabled or shown here; only the final Else opens
                ' slot 3.
                getcardfromdeck()
                newdeck = 0

            ElseIf col1bust = 1 Then
                empty_col1()
                ' A bust costs 50, the same size as the 21 bonus: a score of 30 becomes -20.
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col1bj = 1 Then
                empty_col1()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                ' Blackjack uses the smallest font of the three outcomes, 16 point bold, in blue.
                Labelstatus.Font = New Font("arial", 16, FontStyle.Bold)
                Labelstatus.Text = "Blackjack +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                ' No outcome matched, so play continues in this column with the next card.
                getcardfromdeck()

                ' Slot 3 opens only if newdeck is not 1 after the draw; otherwise slot 2 stays
                ' enabled and the column stays where it is.
                If newdeck <> 1 Then
                    PictureBoxcol1_2.Enabled = False
                    PictureBoxcol1_3.Image = My.Resources.images.cardframe
                    PictureBoxcol1_3.Visible = True
                End If

                newdeck = 0

            End If

        End If


    End Sub

    ''' <summary>
    ''' Third slot of column 1. The flow is the same as slot 2 but without the blackjack test, so
    ''' only 21 and bust are scored and any other result opens slot 4.
    ''' </summary>
    Private Sub PictureBoxcol1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol1_3.Click

        '(  Slide dispcard to col 1 slot 3  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            ' Slot 3 lies further from the face-up card than slot 2, so with ten fixed steps each
            ' jump is larger.
            xgap = PictureBoxcol1_3.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol1_3.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol1_3.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            ' The face-up box is hidden after the slide, as in slot 2; each branch then draws the
            ' next card.
            PictureBoxdispcard.Visible = False
            ' The third card's value goes into cardcolsvalue(1, 3), one index per slot, before the
            ' check runs.
            cardcolsvalue(1, 3) = cards(card_pointer - 1, 0)

            ' checkcol1 now sees three stored values for column 1.
            checkcol1()

            ' 21 is tested before bust, so if both flags were 1 the move would score +50 and not
            ' -50.
            If col1_21 = 1 Then
                empty_col1()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col1bust = 1 Then
                ' The column is emptied on a bust as well, so a bust also frees all five slots of
                ' column 1.
                empty_col1()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                ' The draw comes before the newdeck test, because the test reads the flag as the
                ' draw leaves it.
                getcardfromdeck()

                ' Slot 4 opens only when newdeck is not 1; slot 3 is then disabled so it cannot be
                ' filled twice.
                If newdeck <> 1 Then
                    PictureBoxcol1_3.Enabled = False
                    PictureBoxcol1_4.Image = My.Resources.images.cardframe
                    PictureBoxcol1_4.Visible = True
                End If

                newdeck = 0

            End If

        End If


    End Sub

    ''' <summary>
    ''' Fourth slot of column 1. The flow matches slot 3: score 21 or bust, otherwise open slot 5,
    ''' the last in the column.
    ''' </summary>
    Private Sub PictureBoxcol1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol1_4.Click

        '(  Slide dispcard to col 1 slot 4  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol1_4.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol1_4.Location.Y - PictureBoxdispcard.Location.Y

            ' The rounding rule from slot 1 applies here too; only the slot image matters, so
            ' small overshoots never show.
            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol1_4.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(1, 4) holds the fourth card of the column, again taken from row
            ' card_pointer - 1 before the draw.
            cardcolsvalue(1, 4) = cards(card_pointer - 1, 0)

            ' With four cards in place, checkcol1 decides between 21, bust and neither.
            checkcol1()

            ' A 21 here empties the column before slot 5 is ever opened.
            If col1_21 = 1 Then
                empty_col1()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col1bust = 1 Then
                ' A bust empties the column and costs 50, exactly as on slots 2 and 3.
                empty_col1()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                ' A plain result opens slot 5 with the cardframe image, unless newdeck is 1 after
                ' the draw.
                If newdeck <> 1 Then
                    PictureBoxcol1_4.Enabled = False
                    PictureBoxcol1_5.Image = My.Resources.images.cardframe
                    PictureBoxcol1_5.Visible = True
                End If

                newdeck = 0

            End If

        End If


    End Sub

    ''' <summary>
    ''' Last slot of column 1. The slot is disabled before the check, because there is no later slot
    ''' to open. Four outcomes are then tried in order: 21, bust, then fivetrik1 equal to 1 and
    ''' equal to 2. Each one empties the column, draws a card and leaves the handler.
    ''' </summary>
    Private Sub PictureBoxcol1_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol1_5.Click

        '(  Slide dispcard to col 1 slot 5  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            ' The same stepped slide as the other slots, aimed at slot 5 of column 1.
            xgap = PictureBoxcol1_5.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol1_5.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol1_5.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The fifth value is stored before the check, so checkcol1 sees a full column.
            cardcolsvalue(1, 5) = cards(card_pointer - 1, 0)

            ' Disabled unconditionally, unlike slots 1 to 4, because no sixth slot follows; a full
            ' column can no longer take a card.
            PictureBoxcol1_5.Enabled = False

            ' checkcol1 is read here for the 21 and bust flags and for fivetrik1.
            checkcol1()

            If col1_21 = 1 Then
                empty_col1()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                ' Exit Sub ends the handler at once. The If has no Else, so a fifth card that
                ' matches none of the four flags ends the handler with the column full and no card
                ' drawn here.
                Exit Sub

            ElseIf col1bust = 1 Then
                empty_col1()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik1 = 1 Then
                empty_col1()
                score = score + 25
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                ' "Fill +25" is shown in green at 22 point, the same size as the bust message.
                Labelstatus.Text = "Fill +25"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik1 = 2 Then
                empty_col1()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Trik5 +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 2 slot 1, also reached by the Up arrow. Like column 1 slot 1, but it hides
    ''' PictureBoxdispcard after the slide and opens slot 2 with cardframe1.
    ''' </summary>
    Private Sub PictureBoxcol2_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol2_1.Click

        '(  Slide dispcard to col 2 slot 1  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            ' If the slot and card share an x position, xgap is 0 and the card moves only
            ' vertically.
            xgap = PictureBoxcol2_1.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol2_1.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol2_1.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            ' The face-up box is hidden here before the draw, which column 1 slot 1 does not do.
            PictureBoxdispcard.Visible = False
            ' The first card of column 2 is stored in cardcolsvalue(2, 1); row 2 of that array
            ' belongs to this column throughout.
            cardcolsvalue(2, 1) = cards(card_pointer - 1, 0)

            getcardfromdeck()

            ' As in column 1, newdeck equal to 1 after the draw keeps this slot enabled and slot 2
            ' hidden.
            If newdeck <> 1 Then
                PictureBoxcol2_1.Enabled = False
                ' Column 2 uses cardframe1 for empty slots, matching Buttonyes_Click.
                PictureBoxcol2_2.Image = My.Resources.images.cardframe1
                PictureBoxcol2_2.Visible = True
            End If

            newdeck = 0

        End If


    End Sub

    ''' <summary>
    ''' Column 2 slot 2. It records the card, calls checkcol2, and scores from col2_21, col2bust and
    ''' col2bj in that order; a plain result opens slot 3.
    ''' </summary>
    Private Sub PictureBoxcol2_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol2_2.Click

        '(  Slide dispcard to col 2 slot 2  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol2_2.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol2_2.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol2_2.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The value is written before checkcol2 is called, so both cards of column 2 are in
            ' place for the check.
            cardcolsvalue(2, 2) = cards(card_pointer - 1, 0)

            checkcol2()

            ' The 21 outcome adds 50, and empty_col2 clears column 2 only; the other columns keep
            ' their cards.
            If col2_21 = 1 Then
                empty_col2()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col2bust = 1 Then
                empty_col2()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col2bj = 1 Then
                empty_col2()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 16, FontStyle.Bold)
                Labelstatus.Text = "Blackjack +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else
                getcardfromdeck()

                ' The next slot opens only when newdeck is not 1 after the draw.
                If newdeck <> 1 Then
                    PictureBoxcol2_2.Enabled = False
                    PictureBoxcol2_3.Image = My.Resources.images.cardframe1
                    PictureBoxcol2_3.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 2 slot 3. It checks only 21 and bust through checkcol2; any other result opens slot
    ''' 4.
    ''' </summary>
    Private Sub PictureBoxcol2_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol2_3.Click

        '(  Slide dispcard to col 2 slot 3  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol2_3.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol2_3.Location.Y - PictureBoxdispcard.Location.Y

            ' Each step is one tenth of the gap, rounded to a whole pixel when stored in Short.
            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol2_3.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The third card's value is stored in cardcolsvalue(2, 3) before checkcol2 runs.
            cardcolsvalue(2, 3) = cards(card_pointer - 1, 0)

            checkcol2()

            ' 21 takes precedence over bust, as in every handler.
            If col2_21 = 1 Then
                empty_col2()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col2bust = 1 Then
                empty_col2()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                ' newdeck equal to 1 leaves slot 3 enabled and slot 4 hidden for this move.
                If newdeck <> 1 Then
                    PictureBoxcol2_3.Enabled = False
                    PictureBoxcol2_4.Image = My.Resources.images.cardframe1
                    PictureBoxcol2_4.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 2 slot 4. Same flow as slot 3, with slot 5 opened on a plain result.
    ''' </summary>
    Private Sub PictureBoxcol2_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol2_4.Click

        '(  Slide dispcard to col 2 slot 4  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol2_4.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol2_4.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol2_4.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(2, 4) receives the fourth card of column 2.
            cardcolsvalue(2, 4) = cards(card_pointer - 1, 0)

            checkcol2()

            If col2_21 = 1 Then
                empty_col2()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col2bust = 1 Then
                ' A bust clears column 2 and costs 50.
                empty_col2()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    ' Slot 4 is locked and slot 5 shown with cardframe1 only when newdeck is not
                    ' 1.
                    PictureBoxcol2_4.Enabled = False
                    PictureBoxcol2_5.Image = My.Resources.images.cardframe1
                    PictureBoxcol2_5.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 2 slot 5. The slot is disabled, checkcol2 is called, and 21, bust, fivetrik2 equal to
    ''' 1 (+25) and fivetrik2 equal to 2 (+100) are tried in order. Each match empties column 2,
    ''' draws a card and exits.
    ''' </summary>
    Private Sub PictureBoxcol2_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol2_5.Click

        '(  Slide dispcard to col 2 slot 5  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol2_5.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol2_5.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol2_5.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            cardcolsvalue(2, 5) = cards(card_pointer - 1, 0)

            ' No slot follows, so this one is disabled before any outcome is known.
            PictureBoxcol2_5.Enabled = False

            checkcol2()

            If col2_21 = 1 Then
                empty_col2()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                ' Every scoring branch exits here; with no Else, an unmatched fifth card ends the
                ' handler without a draw.
                Exit Sub

            ElseIf col2bust = 1 Then
                empty_col2()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik2 = 1 Then
                empty_col2()
                score = score + 25
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Fill +25"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik2 = 2 Then
                empty_col2()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Trik5 +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            End If

        End If


    End Sub

    ''' <summary>
    ''' Column 3 slot 1, also reached by the Down arrow. It places the card, hides the face-up box
    ''' and, unless newdeck is 1 after the draw, opens slot 2 with cardframe2.
    ''' </summary>
    Private Sub PictureBoxcol3_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol3_1.Click

        '(  Slide dispcard to col 3 slot 1  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol3_1.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol3_1.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ' The vertical step is worked out the same way as the horizontal one, so the card
            ' moves in a straight line and ten steps reach the slot.
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol3_1.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The first card of column 3 goes into cardcolsvalue(3, 1).
            cardcolsvalue(3, 1) = cards(card_pointer - 1, 0)

            getcardfromdeck()

            If newdeck <> 1 Then
                PictureBoxcol3_1.Enabled = False
                ' Column 3 uses cardframe2 for its empty slots.
                PictureBoxcol3_2.Image = My.Resources.images.cardframe2
                PictureBoxcol3_2.Visible = True
            End If

            newdeck = 0

        End If

    End Sub

    ''' <summary>
    ''' Column 3 slot 2. checkcol3 sets what col3_21, col3bust and col3bj report, and they are
    ''' tested in that order; a plain result opens slot 3.
    ''' </summary>
    Private Sub PictureBoxcol3_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol3_2.Click

        '(  Slide dispcard to col 3 slot 2  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol3_2.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol3_2.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol3_2.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The value is stored before checkcol3 is called, so the check covers both cards.
            cardcolsvalue(3, 2) = cards(card_pointer - 1, 0)

            checkcol3()

            If col3_21 = 1 Then
                empty_col3()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col3bust = 1 Then
                empty_col3()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col3bj = 1 Then
                empty_col3()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 16, FontStyle.Bold)
                Labelstatus.Text = "Blackjack +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                ' Slot 3 is opened only if newdeck is not 1 after the draw.
                If newdeck <> 1 Then
                    PictureBoxcol3_2.Enabled = False
                    PictureBoxcol3_3.Image = My.Resources.images.cardframe2
                    PictureBoxcol3_3.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 3 slot 3. It scores 21 or bust; any other result opens slot 4.
    ''' </summary>
    Private Sub PictureBoxcol3_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol3_3.Click

        '(  Slide dispcard to col 3 slot 3  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol3_3.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol3_3.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol3_3.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(3, 3) gets the third card before checkcol3 runs.
            cardcolsvalue(3, 3) = cards(card_pointer - 1, 0)

            checkcol3()

            If col3_21 = 1 Then
                empty_col3()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col3bust = 1 Then
                ' A bust clears column 3 through empty_col3 and costs 50.
                empty_col3()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    ' Slot 3 is locked and slot 4 opened with cardframe2 when newdeck is not 1.
                    PictureBoxcol3_3.Enabled = False
                    PictureBoxcol3_4.Image = My.Resources.images.cardframe2
                    PictureBoxcol3_4.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 3 slot 4. Same flow as slot 3; a plain result opens slot 5.
    ''' </summary>
    Private Sub PictureBoxcol3_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol3_4.Click

        '(  Slide dispcard to col 3 slot 4  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol3_4.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol3_4.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol3_4.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(3, 4) receives the fourth card of column 3.
            cardcolsvalue(3, 4) = cards(card_pointer - 1, 0)

            checkcol3()

            If col3_21 = 1 Then
                empty_col3()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col3bust = 1 Then
                empty_col3()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    ' Slot 5 of column 3 becomes visible only on this branch.
                    PictureBoxcol3_4.Enabled = False
                    PictureBoxcol3_5.Image = My.Resources.images.cardframe2
                    PictureBoxcol3_5.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 3 slot 5. The slot is disabled, checkcol3 is called, and 21, bust, fivetrik3 equal to
    ''' 1 and fivetrik3 equal to 2 are tried in order. Each match empties column 3, draws a card and
    ''' exits.
    ''' </summary>
    Private Sub PictureBoxcol3_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol3_5.Click

        '(  Slide dispcard to col 3 slot 5  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol3_5.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol3_5.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol3_5.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            cardcolsvalue(3, 5) = cards(card_pointer - 1, 0)

            ' Disabled before the check, because there is no slot 6 to hand over to.
            PictureBoxcol3_5.Enabled = False

            checkcol3()

            If col3_21 = 1 Then
                empty_col3()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf col3bust = 1 Then
                empty_col3()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik3 = 1 Then
                empty_col3()
                score = score + 25
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Fill +25"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik3 = 2 Then
                empty_col3()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Trik5 +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 4 slot 1, also reached by the Right arrow. It places the card, hides the face-up box
    ''' and, unless newdeck is 1 after the draw, opens slot 2 with cardframe3.
    ''' </summary>
    Private Sub PictureBoxcol4_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol4_1.Click

        '(  Slide dispcard to col 4 slot 1  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol4_1.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol4_1.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol4_1.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The first card of column 4 goes into cardcolsvalue(4, 1).
            cardcolsvalue(4, 1) = cards(card_pointer - 1, 0)

            getcardfromdeck()

            If newdeck <> 1 Then
                PictureBoxcol4_1.Enabled = False
                ' Column 4 uses cardframe3 for its empty slots.
                PictureBoxcol4_2.Image = My.Resources.images.cardframe3
                PictureBoxcol4_2.Visible = True
            End If

            newdeck = 0

        End If

    End Sub

    ''' <summary>
    ''' Column 4 slot 2. It calls checkcol4 and scores 21, bust or blackjack from col4_21, col4bust
    ''' and col4bj in that order; a plain result opens slot 3.
    ''' </summary>
    Private Sub PictureBoxcol4_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol4_2.Click

        '(  Slide dispcard to col 4 slot 2  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol4_2.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol4_2.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol4_2.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' The value is written before checkcol4 is called.
            cardcolsvalue(4, 2) = cards(card_pointer - 1, 0)

            checkcol4()

            If col4_21 = 1 Then
                empty_col4()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col4bust = 1 Then
                empty_col4()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col4bj = 1 Then
                empty_col4()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 16, FontStyle.Bold)
                Labelstatus.Text = "Blackjack +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    PictureBoxcol4_2.Enabled = False
                    PictureBoxcol4_3.Image = My.Resources.images.cardframe3
                    PictureBoxcol4_3.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 4 slot 3. It scores 21 or bust; a plain result opens slot 4.
    ''' </summary>
    Private Sub PictureBoxcol4_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol4_3.Click

        '(  Slide dispcard to col 4 slot 3  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol4_3.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol4_3.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol4_3.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(4, 3) gets the third card of column 4.
            cardcolsvalue(4, 3) = cards(card_pointer - 1, 0)

            checkcol4()

            If col4_21 = 1 Then
                empty_col4()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col4bust = 1 Then
                empty_col4()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    ' Slot 3 is locked and slot 4 shown only when newdeck is not 1.
                    PictureBoxcol4_3.Enabled = False
                    PictureBoxcol4_4.Image = My.Resources.images.cardframe3
                    PictureBoxcol4_4.Visible = True
                End If

                newdeck = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 4 slot 4. Same flow as slot 3; a plain result opens slot 5.
    ''' </summary>
    Private Sub PictureBoxcol4_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol4_4.Click

        '(  Slide dispcard to col 4 slot 4  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol4_4.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol4_4.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol4_4.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            ' cardcolsvalue(4, 4) receives the fourth card before checkcol4 runs.
            cardcolsvalue(4, 4) = cards(card_pointer - 1, 0)

            checkcol4()

            If col4_21 = 1 Then
                empty_col4()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            ElseIf col4bust = 1 Then
                empty_col4()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

            Else

                getcardfromdeck()

                If newdeck <> 1 Then
                    ' Slot 5 of column 4 is opened with cardframe3 on this branch only.
                    PictureBoxcol4_4.Enabled = False
                    PictureBoxcol4_5.Image = My.Resources.images.cardframe3
                    PictureBoxcol4_5.Visible = True
                End If

                newdeck = 0

            End If


        End If

    End Sub

    ''' <summary>
    ''' Column 4 slot 5. The slot is disabled, checkcol4 is called, and 21, bust, fivetrik4 equal to
    ''' 1 (+25) and fivetrik4 equal to 2 (+100) are tried in order. Each match empties column 4,
    ''' draws a card and exits.
    ''' </summary>
    Private Sub PictureBoxcol4_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxcol4_5.Click

        '(  Slide dispcard to col 4 slot 5  )

        If pauseflag <> 1 Then

            Dim k, xstepsize, ystepsize, xgap, ygap, wherex, wherey As Short

            wherex = PictureBoxdispcard.Location.X  'store current pos
            wherey = PictureBoxdispcard.Location.Y

            xgap = PictureBoxcol4_5.Location.X - PictureBoxdispcard.Location.X  'work-out x and y gaps as we work in 10s
            ygap = PictureBoxcol4_5.Location.Y - PictureBoxdispcard.Location.Y

            xstepsize = xgap / 10  'work-out what each step has be
            ystepsize = ygap / 10

            ps = PlaySound("\windows\ew21cardclick", IntPtr.Zero, 1)

            For k = 1 To 10  'start loop 1-10

                PictureBoxdispcard.Left = PictureBoxdispcard.Left + xstepsize  'move a step closer
                PictureBoxdispcard.Top = PictureBoxdispcard.Top + ystepsize

                Me.Update()  'Redraw PictureBox

            Next 'loop back x10

            PictureBoxcol4_5.Image = PictureBoxdispcard.Image

            PictureBoxdispcard.Left = wherex  'send it back
            PictureBoxdispcard.Top = wherey

            PictureBoxdispcard.Visible = False
            cardcolsvalue(4, 5) = cards(card_pointer - 1, 0)

            ' Disabled before the check, as in the other fifth-slot handlers.
            PictureBoxcol4_5.Enabled = False

            checkcol4()

            If col4_21 = 1 Then
                empty_col4()
                score = score + 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
                Labelstatus.Text = "21 !  +50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf col4bust = 1 Then
                empty_col4()
                score = score - 50
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Red
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Bust! -50"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik4 = 1 Then
                empty_col4()
                score = score + 25
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Green
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Fill +25"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            ElseIf fivetrik4 = 2 Then
                empty_col4()
                score = score + 100
                Buttonscore.Text = score
                Labelstatus.ForeColor = Color.Blue
                Labelstatus.Font = New Font("arial", 22, FontStyle.Bold)
                Labelstatus.Text = "Trik5 +100"
                statusslide()

                getcardfromdeck()
                newdeck = 0

                Exit Sub

            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts the game clock down by one on each tick and shows it in MenuItemtimer. It warns once
    ''' at 9, moves up a level when score reaches nextlevelscore, and calls gameover at 0. The clock
    ''' stops while paused, because MenuItempause_Click disables Timer1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' timeleft starts at 180 in Buttonyes_Click and drops by one per tick, so it reaches 0
        ' after 180 ticks unless it is changed elsewhere.
        timeleft = timeleft - 1
        MenuItemtimer.Text = timeleft

        ' With whole-number counts, only 9 lies strictly between 8 and 10, so the warning fires on
        ' a single tick.
        If timeleft < 10 And timeleft > 8 Then  'Between 9 and 10 secs

            Labelstatus.ForeColor = Color.Red
            Labelstatus.Font = New Font("arial", 26, FontStyle.Bold)
            Labelstatus.Text = "TIME LOW"
            statusslide()

        End If


        ' The tests are separate Ifs in rising order. If a level routine raises level and the
        ' score already meets the new nextlevelscore, the next test promotes again in the same
        ' tick. For example, level 1 with score 520 against nextlevelscore 500 calls level2.
        If level = 1 And score >= nextlevelscore Then
            level2()
        End If

        If level = 2 And score >= nextlevelscore Then
            level3()
        End If

        If level = 3 And score >= nextlevelscore Then
            level4()
        End If

        If level = 4 And score >= nextlevelscore Then
            level5()
        End If

        If level = 5 And score >= nextlevelscore Then
            level6()
        End If

        If level = 6 And score >= nextlevelscore Then
            level7()
        End If

        If level = 7 And score >= nextlevelscore Then
            level8()
        End If

        If level = 8 And score >= nextlevelscore Then
            level9()
        End If

        If level = 9 And score >= nextlevelscore Then
            level10()
        End If

        If level = 10 And score >= nextlevelscore Then
            level11()
        End If

        If level = 11 And score >= nextlevelscore Then
            level12()
        End If

        If level = 12 And score >= nextlevelscore Then
            level13()
        End If

        If level = 13 And score >= nextlevelscore Then
            level14()
        End If

        If level = 14 And score >= nextlevelscore Then
            level15()
        End If

        ' Level 15 leads to finallevel rather than a numbered routine, and no test exists for any
        ' higher level.
        If level = 15 And score >= nextlevelscore Then
            finallevel()
        End If

        ' gameover() runs after the level checks, so a target met in the last second moves to the
        ' next level, whose new time stops the game ending on this tick.
        If timeleft = 0 Then
            gameover()
        End If

    End Sub

    ''' <summary>
    ''' Declines a new game: the play area is hidden and Form1 is shown.
    ''' </summary>
    Private Sub Buttonno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonno.Click

        Me.Hide()
        Form1.Show()

    End Sub

    ''' <summary>
    ''' Starts a new game. Card values are cleared and the deck shuffled before card_pointer is set
    ''' to 1 and the first card drawn. Then the board, score, level and clock are reset, and Timer1
    ''' is enabled last, so no tick sees a half-reset game.
    ''' </summary>
    Private Sub Buttonyes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonyes.Click

        empty_cardcolsvalues()

        shuffle_cards()

        ' PictureBoxdispcard takes its starting image from FormVars.PictureBoxTemp1 before the
        ' first draw.
        PictureBoxdispcard.Image = FormVars.PictureBoxTemp1.Image
        ' card_pointer is set only after shuffle_cards, so the first draw starts from the
        ' reshuffled deck.
        card_pointer = 1
        getcardfromdeck()

        PictureBoxbackground.Image = My.Resources.images.longwayup1
        ' SendToBack keeps the background behind the slot and card boxes, so it does not cover
        ' them.
        PictureBoxbackground.SendToBack()

        ' The card back is enabled again, so passing works from the first card.
        PictureBoxcardback.Enabled = True

        ' Only slot 1 of each column is shown and enabled at the start; the rest open one by one
        ' as cards are placed.
        PictureBoxcol1_1.Image = My.Resources.images.cardframe
        PictureBoxcol1_1.Visible = True
        PictureBoxcol1_1.Enabled = True

        PictureBoxcol2_1.Image = My.Resources.images.cardframe1
        PictureBoxcol2_1.Visible = True
        PictureBoxcol2_1.Enabled = True

        PictureBoxcol3_1.Image = My.Resources.images.cardframe2
        PictureBoxcol3_1.Visible = True
        PictureBoxcol3_1.Enabled = True

        PictureBoxcol4_1.Image = My.Resources.images.cardframe3
        PictureBoxcol4_1.Visible = True
        PictureBoxcol4_1.Enabled = True

        ' The game-over button and the yes/no choice are hidden once a new game begins.
        Buttongameover.Visible = False
        Buttonyes.Visible = False
        Buttonno.Visible = False

        score = 0
        Buttonscore.Text = score

        ' Level 1 needs 500 points, and Timer1_Tick compares score with nextlevelscore on every
        ' tick.
        level = 1
        Me.Text = "Long Way Up"
        nextlevelscore = 500
        Buttonnextlevelscore.Text = nextlevelscore
        ' Cards left is shown as 53 minus card_pointer: a card_pointer of 2 shows 51.
        Buttoncardsleft.Text = 53 - card_pointer

        timeleft = 180
        Buttonnextlevel.Visible = True
        Buttonnextlevelscore.Visible = True

        ' Enabling Timer1 starts both the countdown and the level checks.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Leaves the game from the menu: the form is hidden, all four columns are emptied, Timer1 is
    ''' stopped, any pause is cleared, and Form1 is shown.
    ''' </summary>
    Private Sub MenuItemquit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemquit.Click

        Me.Hide()

        empty_col1()
        empty_col2()
        empty_col3()
        empty_col4()
        ' Timer1 is stopped so no tick can call gameover or a level routine while the form is
        ' hidden.
        Timer1.Enabled = False

        ' Without this reset, pauseflag would still be 1 in the next game, and every slot and pass
        ' handler would ignore input; the menu label is also set back to Pause.
        If pauseflag = 1 Then
            MenuItempause.Text = "   Pause"
            pauseflag = 0
        End If


        Form1.Show()


    End Sub


    ''' <summary>
    ''' Toggles pause between pauseflag 0 and 1. Any other value matches neither branch, and the
    ''' menu then does nothing.
    ''' </summary>
    Private Sub MenuItempause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItempause.Click

        'setting pauseflag to 1 when paused
        'setting pauseflag to 0 when resumed

        If pauseflag = 0 Then

            ' Stopping Timer1 freezes timeleft, level promotion and the game-over check together,
            ' and pauseflag blocks the click handlers.
            Timer1.Enabled = False
            MenuItempause.Text = "   Resume"
            pauseflag = 1

        ElseIf pauseflag = 1 Then

            ' Resuming re-enables Timer1, so the countdown carries on from the frozen timeleft.
            Timer1.Enabled = True
            MenuItempause.Text = "   Pause"
            pauseflag = 0

        End If


    End Sub

    ''' <summary>
    ''' On the desktop the arrow keys and Enter are dialog keys, which move the focus to a button or
    ''' click it before KeyPreview is asked. They are passed on, so formplayarea_KeyDown gets them
    ''' as it did on the device.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Left Or keyData = Keys.Up Or keyData = Keys.Down Or keyData = Keys.Right Or keyData = Keys.Enter Then
            Return False
        End If
        ' Every other key, Tab included, keeps its normal dialog handling.
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    ''' <summary>
    ''' Maps Left, Up, Down and Right to columns 1, 2, 3 and 4, and Enter to a pass. Each arrow
    ''' tries slots 1 to 5 of its column in order and clicks the first that is both enabled and
    ''' visible. Moves are refused once timeleft reaches 0 or while keypressed is 1. Pause is
    ''' enforced inside the click handlers, but keypressed is still set while paused.
    ''' </summary>
    Private Sub formplayarea_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        If e.KeyCode = Keys.Up Then

            ' = binds tighter than Not, so this reads Not (keypressed = 1); And evaluates both
            ' sides, which does no harm here.
            If timeleft > 0 And Not keypressed = 1 Then

                ' The lock is set before the move, so auto-repeat during the ten-step slide cannot
                ' start a second move; Timer2_Tick clears it.
                keypressed = 1

                ' Filled slots are disabled and unopened ones hidden, so the first slot that is
                ' enabled and visible is the column's open slot. If none qualifies, nothing moves,
                ' but the lock stays until Timer2 clears it.
                If PictureBoxcol2_1.Enabled = True And PictureBoxcol2_1.Visible = True Then
                    ' Nothing is passed for sender and e; the handlers read neither.
                    PictureBoxcol2_1_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol2_2.Enabled = True And PictureBoxcol2_2.Visible = True Then
                    PictureBoxcol2_2_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol2_3.Enabled = True And PictureBoxcol2_3.Visible = True Then
                    PictureBoxcol2_3_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol2_4.Enabled = True And PictureBoxcol2_4.Visible = True Then
                    PictureBoxcol2_4_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol2_5.Enabled = True And PictureBoxcol2_5.Visible = True Then
                    PictureBoxcol2_5_Click(Nothing, Nothing)
                    Exit Sub
                End If

            End If

        End If

        If e.KeyCode = Keys.Down Then

            If timeleft > 0 And Not keypressed = 1 Then

                keypressed = 1

                ' Down drives column 3, searching its slots top to bottom.
                If PictureBoxcol3_1.Enabled = True And PictureBoxcol3_1.Visible = True Then
                    PictureBoxcol3_1_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol3_2.Enabled = True And PictureBoxcol3_2.Visible = True Then
                    PictureBoxcol3_2_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol3_3.Enabled = True And PictureBoxcol3_3.Visible = True Then
                    PictureBoxcol3_3_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol3_4.Enabled = True And PictureBoxcol3_4.Visible = True Then
                    PictureBoxcol3_4_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol3_5.Enabled = True And PictureBoxcol3_5.Visible = True Then
                    PictureBoxcol3_5_Click(Nothing, Nothing)
                    Exit Sub
                End If

            End If

        End If


        If e.KeyCode = Keys.Left Then

            If timeleft > 0 And Not keypressed = 1 Then

                keypressed = 1

                ' Left drives column 1. Its slot 1 is disabled after a move unless newdeck was 1,
                ' which is when the search moves on to slot 2.
                If PictureBoxcol1_1.Enabled = True And PictureBoxcol1_1.Visible = True Then
                    PictureBoxcol1_1_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol1_2.Enabled = True And PictureBoxcol1_2.Visible = True Then
                    PictureBoxcol1_2_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol1_3.Enabled = True And PictureBoxcol1_3.Visible = True Then
                    PictureBoxcol1_3_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol1_4.Enabled = True And PictureBoxcol1_4.Visible = True Then
                    PictureBoxcol1_4_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol1_5.Enabled = True And PictureBoxcol1_5.Visible = True Then
                    PictureBoxcol1_5_Click(Nothing, Nothing)
                    Exit Sub
                End If

            End If

        End If


        If e.KeyCode = Keys.Right Then

            If timeleft > 0 And Not keypressed = 1 Then

                keypressed = 1

                ' Right drives column 4, with the same top-to-bottom search.
                If PictureBoxcol4_1.Enabled = True And PictureBoxcol4_1.Visible = True Then
                    PictureBoxcol4_1_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol4_2.Enabled = True And PictureBoxcol4_2.Visible = True Then
                    PictureBoxcol4_2_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol4_3.Enabled = True And PictureBoxcol4_3.Visible = True Then
                    PictureBoxcol4_3_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol4_4.Enabled = True And PictureBoxcol4_4.Visible = True Then
                    PictureBoxcol4_4_Click(Nothing, Nothing)
                    Exit Sub
                ElseIf PictureBoxcol4_5.Enabled = True And PictureBoxcol4_5.Visible = True Then
                    PictureBoxcol4_5_Click(Nothing, Nothing)
                    Exit Sub
                End If

            End If

        End If


        If e.KeyCode = Keys.Enter Then

            If timeleft > 0 And Not keypressed = 1 Then

                keypressed = 1
                ' Enter passes the card through the card-back click handler, including its
                ' pauseflag test.
                PictureBoxcardback_Click(Nothing, Nothing)

            Else
                Exit Sub
            End If

        End If


    End Sub

    ''' <summary>
    ''' Releases the key lock on every second tick. keyreset counts ticks whether or not a key was
    ''' pressed, so a lock lasts one or two Timer2 intervals. For example, if keyreset is 1 when a
    ''' key is pressed, the next tick makes it 2 and clears keypressed.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick


        keyreset = keyreset + 1

        ' Reaching 2 resets the counter and clears the lock in one step, so the cycle repeats
        ' every two ticks.
        If keyreset = 2 Then

            keyreset = 0
            keypressed = 0

        End If

    End Sub


End Class
