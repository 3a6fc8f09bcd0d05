' Stand-in for the folder browser IEXPLORE.EXE, which is not to be had here: it prints the folder
' it was given and the entries in it.
Module IEXPLORE

    Sub Main(ByVal args() As String)
        Dim folder As String = String.Join(" ", args)
        Console.WriteLine(folder)
        For Each entry As String In Directory.GetFileSystemEntries(folder)
            Console.WriteLine("  " & Path.GetFileName(entry))
        Next
    End Sub

End Module
