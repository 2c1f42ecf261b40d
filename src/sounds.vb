Module sounds

    ''' <summary>
    ''' The high-score table. Rows run 1 to 6; column 1 holds the name and column 2 the score, kept
    ''' as text.
    ''' </summary>
    Public highscores(6, 2) As String
    ''' <summary>
    ''' The rank that gameover finds, and the flag that keeps the entry panel open until its OK.
    ''' </summary>
    Public highscorepos As Short
    Public highscoreflag As Short
    ''' <summary>
    ''' What the last PlaySound call returned.
    ''' </summary>
    Public ps As Integer

    ''' <summary>
    ''' Writes the six rows to the high-score file, replacing what was there: one line a field,
    ''' the name then the score.
    ''' </summary>
    Sub savehighscores()
        Dim sw As New System.IO.StreamWriter("\windows\pr21xths.dat", False)
        For i As Int16 = 1 To 6
            sw.WriteLine(highscores(i, 1))
            sw.WriteLine(highscores(i, 2))
        Next i
        sw.Close()
    End Sub

    ''' <summary>
    ''' Reads the six rows that savehighscores wrote back into highscores.
    ''' </summary>
    Sub loadhighscores()
        Dim sr As New System.IO.StreamReader("\windows\pr21xths.dat")
        For i As Int16 = 1 To 6
            highscores(i, 1) = sr.ReadLine()
            highscores(i, 2) = sr.ReadLine()
        Next i
        sr.Close()
    End Sub

End Module
