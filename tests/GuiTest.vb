''' <summary>
''' Base of the tests that drive the program's own windows: each starts from a first start (the
''' project list holding only its INIT row and the shipped default project) and ends by closing
''' every window it opened.
''' </summary>
Public MustInherit Class GuiTest
    Implements IDisposable

    Protected ReadOnly Root As String = Application.StartupPath & "/"
    Protected main As MIDImainAPP

    Protected Sub New()
        File.Copy(Root & "Pristine/ProjectDir.pds", Root & "SystemFiles/ProjectDir.pds", True)
        For Each folder As String In Directory.GetDirectories(Root & "Projects")
            Directory.Delete(folder, True)
        Next
        Directory.CreateDirectory(Root & "Projects/Pestan")
        File.Copy(Root & "Pristine/Pestan.pst", Root & "Projects/Pestan/Pestan.pst", True)
        Directory.SetCurrentDirectory(Root)
    End Sub

    ''' <summary>Starts the main window as Main does, and lets its Load run.</summary>
    Protected Sub StartMain()
        main = New MIDImainAPP()
        main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the listed project of that name and opens it as the Open menu item does.</summary>
    Protected Sub OpenListed(ByVal name As String)
        For Each node As TreeNode In main.mainTR.Nodes(0).Nodes
            If node.Text = name Then main.mainTR.SelectedNode = node
        Next
        main.MenuItem13.PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then
            For Each child As Form In main.MdiChildren
                child.Dispose()
            Next
            main.Dispose()
        End If
        Application.DoEvents()
    End Sub

End Class
