' Stand-in for the Texture Max Load Editor, the maker's own program, which can't be had here. The
' installer writes it as tml.exe. It says what it is and what it was started as, then ends.
Module Program
    Sub Main()
        Console.WriteLine("Texture Max Load Editor stand-in, started as: " & Environment.CommandLine)
    End Sub
End Module
