' Stand-in for PlaySound, the pocket device's sound API in a Windows DLL, which is not to be had
' here. It plays nothing: it writes the requested sound name and the flags on one line to standard
' error and returns 1, as the real call does when it plays.
Partial Module sounds

    Function PlaySound(ByVal sound As String, ByVal hmod As IntPtr, ByVal flags As Integer) As Integer
        Console.Error.WriteLine(sound & " " & flags)
        Return 1
    End Function

End Module
