' Stand-in for the spreadsheet helper GUI_EXCEL.EXE, which is not to be had here: it reads the
' data file it is given and prints its rows as tab-separated cells.
Module GUI_EXCEL

    Sub Main(ByVal args() As String)
        If args.Length = 0 Then
            Console.WriteLine("usage: GUI_EXCEL.EXE <data file>")
            Return
        End If
        Console.WriteLine(args(0))
        For Each line As String In File.ReadAllLines(args(0))
            Console.WriteLine(String.Join(vbTab, line.Split(New Char() {" "c, vbTab(0), ","c}, StringSplitOptions.RemoveEmptyEntries)))
        Next
    End Sub

End Module
