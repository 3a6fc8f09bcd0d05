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

    ''' <summary>Raises a control's event as a user's click does, through its protected On method.</summary>
    Protected Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
        Application.DoEvents()
    End Sub

    Protected Sub ClickLink(ByVal link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    Protected Sub SelectListed(ByVal name As String)
        For Each node As TreeNode In main.mainTR.Nodes(0).Nodes
            If node.Text = name Then main.mainTR.SelectedNode = node
        Next
    End Sub

    ''' <summary>Selects the listed project of that name and opens it as the Open menu item does.</summary>
    Protected Sub OpenListed(ByVal name As String)
        SelectListed(name)
        main.MenuItem13.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the action with the outside program at that path replaced by a script that
    ''' records the argument it is started with, and returns that argument with "/" separators.</summary>
    Protected Function ArgumentGiven(ByVal program As String, ByVal action As Action) As String
        Dim record As String = program & ".arg"
        File.Move(program, program & ".kept")
        Try
            File.WriteAllText(program, "#!/bin/sh" & vbLf & "printf '%s' ""$*"" > '" & record & "'" & vbLf)
            Process.Start("chmod", "+x " & program).WaitForExit()
            File.Delete(record)
            action()
            For waited As Integer = 0 To 100
                If File.Exists(record) AndAlso New FileInfo(record).Length > 0 Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Return File.ReadAllText(record).Replace("\", "/")
        Finally
            File.Delete(program)
            File.Move(program & ".kept", program)
        End Try
    End Function

    ''' <summary>The captions of the modal windows answered so far, in order.</summary>
    Protected Shown As New List(Of String)
    Private answers As New Queue(Of Action(Of Form))
    Private answered As Form
    Private WithEvents watcher As New Timer With {.Interval = 50}

    ''' <summary>Answers the next modal window (a dialog or a message box) with the action.</summary>
    Protected Sub WhenShown(ByVal answer As Action(Of Form))
        answers.Enqueue(answer)
        watcher.Start()
    End Sub

    ''' <summary>Answers the next modal window by closing it with that result.</summary>
    Protected Sub WhenShown(ByVal result As DialogResult)
        WhenShown(Sub(f As Form)
                      For Each button As Button In f.Controls.OfType(Of Button)()
                          If button.Text = result.ToString() Then button.PerformClick()
                      Next
                      If f.Visible Then f.DialogResult = result
                  End Sub)
    End Sub

    ''' <summary>Answers the next file dialog by typing that name and pressing Open or Save.</summary>
    Protected Sub WhenFileDialog(ByVal fileName As String)
        WhenShown(Sub(f As Form)
                      f.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = fileName
                      f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open" Or b.Text.Replace("&", "") = "Save").PerformClick()
                  End Sub)
    End Sub

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.Modal And f IsNot answered And answers.Count > 0 Then
                answered = f
                Shown.Add(f.Text)
                answers.Dequeue()(f)
                Exit For
            End If
        Next
        If answers.Count = 0 Then watcher.Stop()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        If main IsNot Nothing Then
            For Each child As Form In main.MdiChildren
                child.Dispose()
            Next
            main.Dispose()
        End If
        Application.DoEvents()
    End Sub

End Class
