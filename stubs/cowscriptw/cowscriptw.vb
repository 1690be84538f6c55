' Stand-in for the script interpreter cowscriptw.exe, which cannot be had here.
' It does not interpret the script language: it reads the script whose path it is handed
' and writes what it was handed, the path and then the script's text as read,
' to a file named like the script with ".out" appended.
Module Cowscriptw

    Sub Main(args As String())
        Dim script As String = args(0)
        IO.File.WriteAllText(script + ".out", script + vbLf + IO.File.ReadAllText(script))
    End Sub
End Module
