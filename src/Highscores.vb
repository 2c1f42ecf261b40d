''' <summary>
''' Shows a six-row highscore table held in sounds.highscores, where the row is the rank 1 to 6,
''' column 1 is the name and column 2 is the score. Load fills the labels from that table and
''' centres the name-entry panel. When highscoreflag is 1, Button2 inserts the typed name and the
''' shared score at rank highscorepos, pushes lower rows down, saves, then hides the panel and shows
''' button1. button1 hides the form; at level 16 it also opens Congrats and resets level to 1.
''' highscoreflag, highscorepos, score and level are shared state that this form reads but does not
''' compute.
''' </summary>
Public Class Highscores
    Private Sub Highscores_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load
        Label1n.Text = sounds.highscores(1, 1)
        Label2n.Text = sounds.highscores(2, 1)
        Label3n.Text = sounds.highscores(3, 1)
        Label4n.Text = sounds.highscores(4, 1)
        Label5n.Text = sounds.highscores(5, 1)
        Label6n.Text = sounds.highscores(6, 1)
        Label1s.Text = sounds.highscores(1, 2)
        Label2s.Text = sounds.highscores(2, 2)
        Label3s.Text = sounds.highscores(3, 2)
        Label4s.Text = sounds.highscores(4, 2)
        Label5s.Text = sounds.highscores(5, 2)
        Label6s.Text = sounds.highscores(6, 2)

        ' Centres the panel horizontally: with a form Width of 600 and a panel Width of 300, Left
        ' becomes 150, and an odd difference gives a fractional value that is rounded when stored.
        Panelhighscore.Left = (Me.Width - Panelhighscore.Width) / 2

    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles button1.Click

        ' Reaching level 16 ends the run: the congratulations form opens and level goes back to 1
        ' for a new game, while other levels only hide this form.
        If level = 16 Then
            Me.Hide()
            My.Forms.Congrats.Show()
            level = 1
        Else
            Me.Hide()

        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clearing the flag after saving makes any later click do nothing, so one score cannot be
        ' inserted twice.
        If highscoreflag = 1 Then
            ' Each block copies from the bottom up so no row is overwritten before it has moved.
            ' For highscorepos 3, rows 5, 4 and 3 move to 6, 5 and 4, row 3 is freed and the old
            ' row 6 is dropped. When highscorepos is 6, no block runs and row 6 is simply
            ' replaced.
            If highscorepos = 5 Then
                sounds.highscores(6, 2) = sounds.highscores(5, 2)
                sounds.highscores(6, 1) = sounds.highscores(5, 1)
            End If
            If highscorepos = 4 Then
                sounds.highscores(6, 2) = sounds.highscores(5, 2)
                sounds.highscores(6, 1) = sounds.highscores(5, 1)
                sounds.highscores(5, 2) = sounds.highscores(4, 2)
                sounds.highscores(5, 1) = sounds.highscores(4, 1)
            End If
            If highscorepos = 3 Then
                sounds.highscores(6, 2) = sounds.highscores(5, 2)
                sounds.highscores(6, 1) = sounds.highscores(5, 1)
                sounds.highscores(5, 2) = sounds.highscores(4, 2)
                sounds.highscores(5, 1) = sounds.highscores(4, 1)
                sounds.highscores(4, 2) = sounds.highscores(3, 2)
                sounds.highscores(4, 1) = sounds.highscores(3, 1)
            End If
            If highscorepos = 2 Then
                sounds.highscores(6, 2) = sounds.highscores(5, 2)
                sounds.highscores(6, 1) = sounds.highscores(5, 1)
                sounds.highscores(5, 2) = sounds.highscores(4, 2)
                sounds.highscores(5, 1) = sounds.highscores(4, 1)
                sounds.highscores(4, 2) = sounds.highscores(3, 2)
                sounds.highscores(4, 1) = sounds.highscores(3, 1)
                sounds.highscores(3, 2) = sounds.highscores(2, 2)
                sounds.highscores(3, 1) = sounds.highscores(2, 1)
            End If
            If highscorepos = 1 Then
                sounds.highscores(6, 2) = sounds.highscores(5, 2)
                sounds.highscores(6, 1) = sounds.highscores(5, 1)
                sounds.highscores(5, 2) = sounds.highscores(4, 2)
                sounds.highscores(5, 1) = sounds.highscores(4, 1)
                sounds.highscores(4, 2) = sounds.highscores(3, 2)
                sounds.highscores(4, 1) = sounds.highscores(3, 1)
                sounds.highscores(3, 2) = sounds.highscores(2, 2)
                sounds.highscores(3, 1) = sounds.highscores(2, 1)
                sounds.highscores(2, 2) = sounds.highscores(1, 2)
                sounds.highscores(2, 1) = sounds.highscores(1, 1)
            End If
            sounds.highscores(highscorepos, 1) = TextBoxhighscore.Text
            sounds.highscores(highscorepos, 2) = score
            ' The table is saved only after the shift and the insert are complete.
            savehighscores()

            highscoreflag = 0

            Panelhighscore.Visible = False

            TextBoxhighscore.Text = ""

            ' Refreshes the labels in the same way as Load so that the new order shows at once.
            Label1n.Text = sounds.highscores(1, 1)
            Label2n.Text = sounds.highscores(2, 1)
            Label3n.Text = sounds.highscores(3, 1)
            Label4n.Text = sounds.highscores(4, 1)
            Label5n.Text = sounds.highscores(5, 1)
            Label6n.Text = sounds.highscores(6, 1)
            Label1s.Text = sounds.highscores(1, 2)
            Label2s.Text = sounds.highscores(2, 2)
            Label3s.Text = sounds.highscores(3, 2)
            Label4s.Text = sounds.highscores(4, 2)
            Label5s.Text = sounds.highscores(5, 2)
            Label6s.Text = sounds.highscores(6, 2)

            ' button1 is made visible only after an entry has been saved.
            button1.Visible = True
        End If

    End Sub

End Class
