Module PESTAN_Model
    Sub Main()
    End Sub
End Module
