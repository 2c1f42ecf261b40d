''' <summary>
''' Main menu form for a card game: on load it centres the menu images, builds the card array and
''' either seeds a default high-score table on disk or reads the existing one. Clicking the first
''' image sets up and opens the play-area form. A new game clears the card columns, shuffles, draws
''' the first card, positions every play-area control from that form's width, resets score, level,
''' target and time, and starts its timer. The other images open the instructions, high-score and
''' about forms or end the application, each after the same press animation.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Left is (form width minus image width) / 2, which places the image horizontally in the
        ' middle of the menu.
        PictureBox2.Left = (Me.Width - PictureBox2.Width) / 2
        PictureBox3.Left = (Me.Width - PictureBox2.Width) / 2
        PictureBox4.Left = (Me.Width - PictureBox2.Width) / 2
        PictureBox5.Left = (Me.Width - PictureBox2.Width) / 2
        PictureBox6.Left = (Me.Width - PictureBox6.Width) / 2
        Label1.Left = (Me.Width - Label1.Width) / 2

        ' The card array is filled once here, so later shuffles in PictureBox2_Click work on an
        ' array that already holds cards.
        fill_cardarray()
        formplayarea.PictureBoxcardback.Image = My.Resources.images.cardback
        ' With no high-score file yet, six rows get a placeholder name and a score of 100 and are
        ' saved at once, so later launches take the load branch.
        If Not System.IO.File.Exists("\windows\pr21xths.dat") = True Then
            For i As Int16 = 1 To 6
                'highscores
                sounds.highscores(i, 1) = "......."
                sounds.highscores(i, 2) = "100"
            Next i
            savehighscores()
        Else
            loadhighscores()
        End If
    End Sub


    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ps = PlaySound("\windows\ew21letsrock", IntPtr.Zero, 1)
        Dim i As Int16

        ' Label1 is shown and the form repainted before the long setup below, and hidden again
        ' once the play area is open.
        Label1.Visible = True
        Update()
        ' Shrinking by one pixel five times and growing back five times leaves the size unchanged;
        ' Update after each step paints every frame, giving a press effect.
        For i = 1 To 5
            PictureBox2.Width -= 1
            PictureBox2.Height -= 1
            PictureBox2.Update()
        Next

        For i = 1 To 5
            PictureBox2.Width += 1
            PictureBox2.Height += 1
            PictureBox2.Update()
        Next
        empty_cardcolsvalues()
        shuffle_cards()
        formplayarea.PictureBoxdispcard.Image = FormVars.PictureBoxTemp1.Image
        ' The pointer is reset to 1 before the first draw, so dealing restarts from the top of the
        ' freshly shuffled deck.
        card_pointer = 1
        getcardfromdeck()

        formplayarea.PictureBoxbackground.Image = My.Resources.images.longwayup1
        formplayarea.PictureBoxbackground.Dock = DockStyle.Fill
        ' SendToBack keeps the full-size background behind the card pictures and buttons.
        formplayarea.PictureBoxbackground.SendToBack()
        formplayarea.PictureBoxcardback.Enabled = True
        ' Only the first slot of each column gets a frame image and is made visible and clickable;
        ' the lower slots keep their current state.
        formplayarea.PictureBoxcol1_1.Image = My.Resources.images.cardframe
        formplayarea.PictureBoxcol1_1.Visible = True
        formplayarea.PictureBoxcol1_1.Enabled = True

        formplayarea.PictureBoxcol2_1.Image = My.Resources.images.cardframe1
        formplayarea.PictureBoxcol2_1.Visible = True
        formplayarea.PictureBoxcol2_1.Enabled = True

        formplayarea.PictureBoxcol3_1.Image = My.Resources.images.cardframe2
        formplayarea.PictureBoxcol3_1.Visible = True
        formplayarea.PictureBoxcol3_1.Enabled = True

        formplayarea.PictureBoxcol4_1.Image = My.Resources.images.cardframe3
        formplayarea.PictureBoxcol4_1.Visible = True
        formplayarea.PictureBoxcol4_1.Enabled = True

        formplayarea.Buttongameover.Visible = False
        formplayarea.Buttonyes.Visible = False
        formplayarea.Buttonno.Visible = False

        ' Four columns with five equal gaps, sized from the play area's width. A width of 240 and
        ' cards 42 wide give a gap of (240 - 168) / 5 = 14, so columns start at 14, 70, 126 and
        ' 182.
        formplayarea.PictureBoxcol1_1.Left = (formplayarea.Width - (formplayarea.PictureBoxcol1_1.Width * 4)) / 5
        ' All five slots of a column share the column's Left, so a column stacks vertically.
        formplayarea.PictureBoxcol1_2.Left = formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol1_3.Left = formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol1_4.Left = formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol1_5.Left = formplayarea.PictureBoxcol1_1.Left
        ' Each next column starts one card width plus one gap after the previous one; the gap is
        ' col1_1's Left, as computed above.
        formplayarea.PictureBoxcol2_1.Left = formplayarea.PictureBoxcol1_1.Left + formplayarea.PictureBoxcol1_1.Width + formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol2_2.Left = formplayarea.PictureBoxcol2_1.Left
        formplayarea.PictureBoxcol2_3.Left = formplayarea.PictureBoxcol2_1.Left
        formplayarea.PictureBoxcol2_4.Left = formplayarea.PictureBoxcol2_1.Left
        formplayarea.PictureBoxcol2_5.Left = formplayarea.PictureBoxcol2_1.Left
        formplayarea.PictureBoxcol3_1.Left = formplayarea.PictureBoxcol2_1.Left + formplayarea.PictureBoxcol1_1.Width + formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol3_2.Left = formplayarea.PictureBoxcol3_1.Left
        formplayarea.PictureBoxcol3_3.Left = formplayarea.PictureBoxcol3_1.Left
        formplayarea.PictureBoxcol3_4.Left = formplayarea.PictureBoxcol3_1.Left
        formplayarea.PictureBoxcol3_5.Left = formplayarea.PictureBoxcol3_1.Left
        formplayarea.PictureBoxcol4_1.Left = formplayarea.PictureBoxcol3_1.Left + formplayarea.PictureBoxcol1_1.Width + formplayarea.PictureBoxcol1_1.Left
        formplayarea.PictureBoxcol4_2.Left = formplayarea.PictureBoxcol4_1.Left
        formplayarea.PictureBoxcol4_3.Left = formplayarea.PictureBoxcol4_1.Left
        formplayarea.PictureBoxcol4_4.Left = formplayarea.PictureBoxcol4_1.Left
        formplayarea.PictureBoxcol4_5.Left = formplayarea.PictureBoxcol4_1.Left
        ' The face-up card and the card back sit side by side 5 apart, and halving the spare width
        ' centres the pair. A width of 240 and cards 42 wide give 151 / 2 = 75.5, which the
        ' Integer Left stores as 76; the back then starts at 76 + 42 + 5 = 123.
        formplayarea.PictureBoxdispcard.Left = formplayarea.Width - ((formplayarea.PictureBoxdispcard.Width * 2) + 5)
        formplayarea.PictureBoxdispcard.Left = formplayarea.PictureBoxdispcard.Left / 2
        formplayarea.PictureBoxcardback.Left = formplayarea.PictureBoxdispcard.Left + formplayarea.PictureBoxdispcard.Width + 5
        ' The cards-left button is centred over the card back's horizontal span.
        formplayarea.Buttoncardsleft.Left = formplayarea.PictureBoxcardback.Left + (formplayarea.PictureBoxcardback.Width - formplayarea.Buttoncardsleft.Width) / 2
        ' The next-level and score labels sit 10 pixels outside the card pair on each side, and
        ' their value buttons below share the same Left.
        formplayarea.Buttonnextlevel.Left = formplayarea.PictureBoxdispcard.Left - formplayarea.Buttonnextlevel.Width - 10
        formplayarea.Buttonlabelscore.Left = formplayarea.PictureBoxcardback.Left + formplayarea.PictureBoxcardback.Width + 10
        formplayarea.Buttonnextlevelscore.Left = formplayarea.Buttonnextlevel.Left
        formplayarea.Buttonscore.Left = formplayarea.Buttonlabelscore.Left
        formplayarea.Buttongameover.Left = (formplayarea.Width - formplayarea.Buttongameover.Width) / 2
        ' Yes and No plus their 10-pixel gap are centred within the game-over button's width: half
        ' the spare space is taken, then shifted by the game-over button's Left.
        formplayarea.Buttonyes.Left = formplayarea.Buttongameover.Width - (formplayarea.Buttonyes.Width + formplayarea.Buttonno.Width + 10)
        formplayarea.Buttonyes.Left = formplayarea.Buttonyes.Left / 2
        formplayarea.Buttonyes.Left = formplayarea.Buttonyes.Left + formplayarea.Buttongameover.Left
        formplayarea.Buttonno.Left = formplayarea.Buttonyes.Left + formplayarea.Buttonyes.Width + 10

        ' Every new game starts from score 0 and level 1 with a level target of 500.
        score = 0
        formplayarea.Buttonscore.Text = score
        formplayarea.Buttonscore.Visible = True
        level = 1
        formplayarea.Text = "Long Way Up"
        nextlevelscore = 500
        formplayarea.Buttonnextlevelscore.Text = nextlevelscore
        formplayarea.Buttonnextlevelscore.Visible = True
        ' Cards left is 53 minus card_pointer, so a pointer of 1 shows 52 and a pointer of 53
        ' shows 0.
        formplayarea.Buttoncardsleft.Text = 53 - card_pointer
        ' timeleft is set before the play-area timer is enabled, so the timer starts from 180.
        timeleft = 180
        formplayarea.Timer1.Enabled = True
        formplayarea.Show()
        Label1.Visible = False
        Update()


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ps = PlaySound("\windows\menupop", IntPtr.Zero, 1)
        Dim i As Int16
        For i = 1 To 5
            PictureBox3.Width -= 1
            PictureBox3.Height -= 1
            PictureBox3.Update()
        Next
        For i = 1 To 5
            PictureBox3.Width += 1
            PictureBox3.Height += 1
            PictureBox3.Update()
        Next
        ' Same press animation as the play image, then the instructions form is shown.
        instructions.Show()

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ps = PlaySound("\windows\menupop", IntPtr.Zero, 1)
        Dim i As Int16
        For i = 1 To 5
            PictureBox4.Width -= 1
            PictureBox4.Height -= 1
            PictureBox4.Update()
        Next
        For i = 1 To 5
            PictureBox4.Width += 1
            PictureBox4.Height += 1
            PictureBox4.Update()
        Next
        ' After the press animation the high-score form opens over the menu, which stays open.
        Highscores.Show()

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ps = PlaySound("\windows\menupop", IntPtr.Zero, 1)
        Dim i As Int16
        For i = 1 To 5
            PictureBox5.Width -= 1
            PictureBox5.Height -= 1
            PictureBox5.Update()
        Next
        For i = 1 To 5
            PictureBox5.Width += 1
            PictureBox5.Height += 1
            PictureBox5.Update()
        Next
        ' After the press animation the about form opens over the menu.
        About.Show()


    End Sub

    Private Sub PictureBox6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ps = PlaySound("\windows\menupop", IntPtr.Zero, 1)
        Dim i As Int16
        For i = 1 To 5
            PictureBox6.Width -= 1
            PictureBox6.Height -= 1
            PictureBox6.Update()
        Next
        For i = 1 To 5
            PictureBox6.Width += 1
            PictureBox6.Height += 1
            PictureBox6.Update()
        Next
        ' Application.Exit ends the whole application, closing the play area and any other open
        ' form too.
        Application.Exit()
    End Sub

End Class
