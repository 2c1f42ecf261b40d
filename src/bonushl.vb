''' <summary>
''' Runs a bonus high-low round on its own form, drawing from the shared cards deck at the shared
''' cardpos and showing up to five cards in PictureBoxhl1 to PictureBoxhl5. Button1 and Button2 each
''' compare the card at cardpos with the next one, move cardpos and cardcount forward, draw the new
''' card in the slot that cardcount names, and then either add to bonusscore or end the round. A
''' bust or a top bonus ends the round: it sets ct to 0 and starts Timer1, which counts up in
''' MenuItem2 until ct passes bonusscore and then shows Button3. Button3 hides the form, adds
''' bonusscore to the global score and restarts formplayarea's timer.
''' </summary>
Public Class bonushl
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' cardcount is the slot number of the card currently shown. The click handlers draw into
    ''' PictureBoxhl2 to PictureBoxhl5 for counts 2 to 5, and a winning guess with a count above 4
    ''' gives the top bonus.
    ''' </summary>
    Public cardcount As Short
    ''' <summary>
    ''' bonusscore gains 50 for each correct guess and 100 more for the top bonus, and Timer1 counts
    ''' up to it before Button3 appears.
    ''' </summary>
    Public bonusscore As Short

    ''' <summary>
    ''' ct is the counter that Timer1 shows in MenuItem2, and each round end sets it back to 0.
    ''' </summary>
    Public ct As Short

    ''' <summary>
    ''' Closes the round by adding the bonus to score and showing it on formplayarea before that
    ''' form's timer is turned back on. Buttons 3 and 4 are hidden so they are not showing when this
    ''' form is next displayed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
        score += bonusscore
        formplayarea.Buttonscore.Text = score
        Button1.Enabled = True
        Button2.Enabled = True
        Button4.Visible = False
        Button3.Visible = False
        formplayarea.Timer1.Enabled = True
    End Sub

    'yes the bonushl is much the same as the normal high-low routine in frmplayarea
    'but we don't increment the cost, if right just add 50 to score

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 is the higher guess. Both card values are read before cardpos moves:
        ' returncardnumber runs on cardval and its cardno1 is taken, then a jack, queen, king or
        ' ace replaces that with 11 to 14, so aces rank high.
        cardval = cards(cardpos, 0)
        returncardnumber()
        Dim highcardno1 As Short = cardno1
        If cardval = "Jc" Or cardval = "Jd" Or cardval = "Jh" Or cardval = "Js" Then highcardno1 = 11
        If cardval = "Qc" Or cardval = "Qd" Or cardval = "Qh" Or cardval = "Qs" Then highcardno1 = 12
        If cardval = "Kc" Or cardval = "Kd" Or cardval = "Kh" Or cardval = "Ks" Then highcardno1 = 13
        If cardval = "Ac" Or cardval = "Ad" Or cardval = "Ah" Or cardval = "As" Then highcardno1 = 14

        ' The next card, at cardpos + 1, is ranked the same way.
        cardval = cards(cardpos + 1, 0)
        returncardnumber()
        Dim highcardno2 As Short = cardno1
        If cardval = "Jc" Or cardval = "Jd" Or cardval = "Jh" Or cardval = "Js" Then highcardno2 = 11
        If cardval = "Qc" Or cardval = "Qd" Or cardval = "Qh" Or cardval = "Qs" Then highcardno2 = 12
        If cardval = "Kc" Or cardval = "Kd" Or cardval = "Kh" Or cardval = "Ks" Then highcardno2 = 13
        If cardval = "Ac" Or cardval = "Ad" Or cardval = "Ah" Or cardval = "As" Then highcardno2 = 14

        ps = PlaySound("\windows\ew21cardclick", Nothing, 1)

        ' After this step the card just compared against becomes the current card at cardpos, and
        ' it is drawn into the slot that cardcount now names.
        cardpos += 1
        cardcount += 1

        If cardcount = 2 Then
            ' getcardimage loads the card named by gcimg into FormVars.PictureBoxTemp1, and that
            ' image is copied into the slot here.
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl2.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl2.Visible = True
        End If
        If cardcount = 3 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl3.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl3.Visible = True
        End If

        If cardcount = 4 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl4.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl4.Visible = True
        End If

        If cardcount = 5 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl5.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl5.Visible = True
        End If

        ' Only a strictly higher card wins. If bonusscore starts at 0 and cardcount at 1, four
        ' winning guesses reach cardcount 5 and give 4 × 50 + 100 = 300.
        If highcardno2 > highcardno1 Then
            bonusscore += 50
            If cardcount > 4 Then
                'player has reached the 5 card top
                'bonus, a bonus score of 100
                'remove buttons and display 'Top Bonus !'
                Button1.Visible = False
                Button2.Visible = False
                Buttonchangecard.Visible = False
                Button4.Text = "Top Bonus !"
                Button4.ForeColor = Color.Green
                Button4.Visible = True
                ' Update repaints the form so the banner is drawn before the sound plays.
                Me.Update()
                ps = PlaySound("\windows\ew21scored", Nothing, 1)
                bonusscore += 100
                ct = 0
                Timer1.Enabled = True

            End If
        End If

        ' An equal card counts as a loss for the higher guess, so a tie ends the round here and
        ' keeps whatever bonus was already won.
        If highcardno2 <= highcardno1 Then
            Button1.Visible = False
            Button2.Visible = False
            Buttonchangecard.Visible = False
            Button4.Text = "BUST !"
            Button4.ForeColor = Color.Red
            Button4.Visible = True
            Me.Update()
            ps = PlaySound("\windows\ew21bust", Nothing, 1)
            ct = 0
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Button2 is the lower guess and mirrors Button1 with the comparisons turned round.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cardval = cards(cardpos, 0)
        returncardnumber()
        Dim highcardno1 As Short = cardno1
        If cardval = "Jc" Or cardval = "Jd" Or cardval = "Jh" Or cardval = "Js" Then highcardno1 = 11
        If cardval = "Qc" Or cardval = "Qd" Or cardval = "Qh" Or cardval = "Qs" Then highcardno1 = 12
        If cardval = "Kc" Or cardval = "Kd" Or cardval = "Kh" Or cardval = "Ks" Then highcardno1 = 13
        If cardval = "Ac" Or cardval = "Ad" Or cardval = "Ah" Or cardval = "As" Then highcardno1 = 14

        cardval = cards(cardpos + 1, 0)
        returncardnumber()
        Dim highcardno2 As Short = cardno1
        If cardval = "Jc" Or cardval = "Jd" Or cardval = "Jh" Or cardval = "Js" Then highcardno2 = 11
        If cardval = "Qc" Or cardval = "Qd" Or cardval = "Qh" Or cardval = "Qs" Then highcardno2 = 12
        If cardval = "Kc" Or cardval = "Kd" Or cardval = "Kh" Or cardval = "Ks" Then highcardno2 = 13
        If cardval = "Ac" Or cardval = "Ad" Or cardval = "Ah" Or cardval = "As" Then highcardno2 = 14
        ps = PlaySound("\windows\ew21cardclick", Nothing, 1)

        cardpos += 1
        cardcount += 1
        If cardcount = 2 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl2.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl2.Visible = True
        End If

        If cardcount = 3 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl3.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl3.Visible = True
        End If

        If cardcount = 4 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl4.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl4.Visible = True
        End If

        If cardcount = 5 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl5.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl5.Visible = True
        End If
        ' Only a strictly lower card wins, and a tie falls to the bust branch below.
        If highcardno2 < highcardno1 Then
            bonusscore += 50
            If cardcount > 4 Then
                'player has reached the 5 card top
                'bonus, a bonus score of 100
                'remove buttons and display 'Top Bonus !'
                Button1.Visible = False
                Button2.Visible = False
                Buttonchangecard.Visible = False
                Button4.Text = "Top Bonus !"
                Button4.ForeColor = Color.Green
                Button4.Visible = True
                Me.Update()
                ps = PlaySound("\windows\ew21scored", Nothing, 1)
                bonusscore += 100
                ct = 0
                Timer1.Enabled = True

            End If
        End If

        If highcardno2 >= highcardno1 Then
            Button1.Visible = False
            Button2.Visible = False
            Buttonchangecard.Visible = False
            Button4.Text = "BUST !"
            Button4.ForeColor = Color.Red
            Button4.Visible = True
            Me.Update()
            ps = PlaySound("\windows\ew21bust", Nothing, 1)
            ct = 0
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick shows ct, then adds 5, and stops once ct passes bonusscore. With bonusscore 50 the
    ''' menu shows 0, 5 and so on up to 50 over 11 ticks, with ct ending at 55. After a bust with no
    ''' bonus, only 0 is shown before Button3 appears.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        MenuItem2.Text = ct
        Me.Update()
        ct += 5
        ps = PlaySound("\windows\menupop", Nothing, 0)
        If ct > bonusscore Then
            Button3.Visible = True
            Button3.Focus()
            Me.Update()
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Swaps the current card for the next one in the deck without a guess: cardpos moves on and
    ''' the slot named by cardcount, slot 1 included, is redrawn. The button then hides itself, so
    ''' it can be used only once until it is made visible again.
    ''' </summary>
    Private Sub Buttonchangecard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonchangecard.Click
        cardpos += 1
        If cardcount = 1 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl1.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl1.Visible = True
        End If

        If cardcount = 2 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl2.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl2.Visible = True
        End If
        If cardcount = 3 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl3.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl3.Visible = True
        End If

        If cardcount = 4 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl4.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl4.Visible = True
        End If

        If cardcount = 5 Then
            gcimg = cards(cardpos, 0)
            getcardimage()
            PictureBoxhl5.Image = FormVars.PictureBoxTemp1.Image
            PictureBoxhl5.Visible = True
        End If
        Buttonchangecard.Visible = False
    End Sub

End Class
