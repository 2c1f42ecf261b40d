<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the program's default forms as its own code does, and raises their events through
''' the protected On... methods, so that the Handles clauses run.
''' </summary>
Friend Module Game

    Public Const ScoreFile As String = "\windows\pr21xths.dat"

    Function Forms() As Global.CyraRa.My.MyProject.MyForms
        Return Global.CyraRa.My.MyProject.Forms
    End Function

    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Sub ClickOn(ByVal target As Object)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Sub Tick(ByVal timer As Timer)
        Raise(timer, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A key as the message loop hands it on: the form may take it as a dialog key first. Timer2
    ''' does not tick here, so the repeat lock is cleared after each key.
    ''' </summary>
    Sub PressKey(ByVal key As Keys)
        Dim play As formplayarea = Forms.formplayarea
        Dim msg As Message = Message.Create(play.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not play.PreProcessMessage(msg) Then Raise(play, "OnKeyDown", New KeyEventArgs(key))
        keypressed = 0
    End Sub

    ''' <summary>
    ''' Opens the menu and clicks Play, as a user starts a game.
    ''' </summary>
    Function StartGame() As formplayarea
        pauseflag = 0
        keypressed = 0
        passedcards = 0
        highscoreflag = 0
        Forms.Form1.Show()
        ClickOn(Forms.Form1.PictureBox2)
        Return Forms.formplayarea
    End Function

    ''' <summary>
    ''' Sets the card that is shown, the one the next placement takes.
    ''' </summary>
    Sub Shown(ByVal code As String)
        cards(card_pointer - 1, 0) = code
    End Sub

    ''' <summary>
    ''' Rows "r1" to "r6" with the scores 600 down to 100.
    ''' </summary>
    Sub SetTable()
        For i As Integer = 1 To 6
            sounds.highscores(i, 1) = "r" & i
            sounds.highscores(i, 2) = CStr(700 - 100 * i)
        Next
    End Sub

End Module
