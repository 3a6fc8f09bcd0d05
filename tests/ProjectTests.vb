''' <summary>
''' Exercises the project menu items of the main window: making blank and copied projects, opening
''' from the list or a file, saving, closing, removing, deleting, exiting and exploring. Listed
''' reads the names under the first node of the project tree, and the tests compare them after each
''' step to see that the list and the folders under Projects agree. Every modal prompt is answered
''' by an action queued with WhenShown or WhenFileDialog before the menu click. Shown records the
''' captions of those prompts for the tests that check which ones appeared.
''' </summary>
Public Class ProjectTests
    Inherits GuiTest

    Private Function Listed() As String()
        Return main.mainTR.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    ''' <summary>Makes a blank project through Project > New Project.</summary>
    Private Sub NewBlankProject(ByVal name As String)
        ' The answer is queued first because the menu click blocks on the NewProject dialog until
        ' the watcher's timer fills in the name and sets OK.
        WhenShown(Sub(f As Form)
                      CType(f, NewProject).TextBox1.Text = name
                      f.DialogResult = DialogResult.OK
                  End Sub)
        main.MenuItem3.PerformClick()
    End Sub

    <Fact()> Public Sub NewProjectStartsBlankOrAsACopy()
        StartMain()
        NewBlankProject("Blank1")
        Assert.Equal("New PESTAN Project", main.pstForm.editTitle.Text)
        Assert.True(File.Exists(Root & "Projects/Blank1/Blank1.pst"))
        ' No answers the save prompt of Close Project, so the blank project closes unsaved before
        ' the copy is made.
        WhenShown(DialogResult.No)
        main.MenuItem17.PerformClick()

        WhenShown(Sub(f As Form)
                      Dim dialog As NewProject = f
                      dialog.TextBox1.Text = "Copy1"
                      dialog.RadioButton2.Checked = True
                      ' RadioButton2, with the first listed project as the source, makes a copy,
                      ' so the new project carries the example's title.
                      dialog.ComboBox1.SelectedIndex = 0
                      f.DialogResult = DialogResult.OK
                  End Sub)
        main.MenuItem10.PerformClick()
        Assert.Equal("PESTAN Example: Atrazine in a Sandy Loam", main.pstForm.editTitle.Text)
        Assert.Equal({"Pestan", "Blank1", "Copy1"}, Listed())
    End Sub

    <Fact()> Public Sub NewProjectFolderMakesTheFolderAndItsProject()
        StartMain()
        OpenListed("Pestan")
        ' A file name ending in .pst gives a folder of that base name under Projects, holding a
        ' project file of the same name.
        WhenFileDialog(Root & "Projects/Folder1.pst")
        main.MenuItem15.PerformClick()
        Assert.True(File.Exists(Root & "Projects/Folder1/Folder1.pst"))
        Assert.Equal("Folder1", main.projOrg.actName)
        Assert.Equal({"Pestan", "Folder1"}, Listed())
        ' The new project's form is the one in front, while the earlier one stays open.
        Assert.Same(main.pstForm, main.ActiveMdiChild)
    End Sub

    <Fact()> Public Sub OpeningAProjectFileListsItOnce()
        StartMain()
        Directory.CreateDirectory(Root & "Projects/Other")
        File.Copy(Root & "Projects/Pestan/Pestan.pst", Root & "Projects/Other/Other.pst")
        WhenFileDialog(Root & "Projects/Other/Other.pst")
        main.MenuItem21.PerformClick()
        Assert.Equal("Other", main.projOrg.actName)
        WhenShown(DialogResult.No)
        main.MenuItem17.PerformClick()
        WhenFileDialog(Root & "Projects/Pestan/Pestan.pst")
        ' Reopening the listed Pestan through the file dialog must not add a second entry to the
        ' list.
        main.MenuItem21.PerformClick()
        Assert.Equal("Pestan", main.projOrg.actName)
        Assert.Equal({"Pestan", "Other"}, Listed())
    End Sub

    <Fact()> Public Sub AListedProjectWhoseFolderIsGoneIsNotOpened()
        StartMain()
        Directory.Delete(Root & "Projects/Pestan", True)
        SelectListed("Pestan")
        WhenShown(DialogResult.OK)
        ' The double-click finds the folder gone, shows an error box and leaves no project open.
        Raise(main.mainTR, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Error"}, Shown.ToArray())
        Assert.Equal("None", main.projectType)
    End Sub

    <Fact()> Public Sub SaveAndTheFormsSaveButtonWriteTheParameters()
        StartMain()
        OpenListed("Pestan")
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Title") = "Saved once"
        ' The Save menu item and the form's own button each write the current row to the project
        ' file.
        main.MenuItem6.PerformClick()
        Assert.Contains("Saved once", File.ReadAllText(Root & "Projects/Pestan/Pestan.pst"))
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Title") = "Saved twice"
        main.pstForm.Button1.PerformClick()
        Assert.Contains("Saved twice", File.ReadAllText(Root & "Projects/Pestan/Pestan.pst"))
    End Sub

    <Fact()> Public Sub SaveAsOpensTheCopyInItsOwnFolder()
        StartMain()
        OpenListed("Pestan")
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Title") = "Copied"
        ' Save As takes a folder path without an extension and names the new project after its
        ' last part.
        WhenFileDialog(Root & "Projects/SavedAs")
        main.MenuItem7.PerformClick()
        Assert.Equal("SavedAs", main.projOrg.actName)
        Assert.Equal("Copied", main.pstForm.editTitle.Text)
        Assert.Equal({"Pestan", "SavedAs"}, Listed())
    End Sub

    <Fact()> Public Sub CloseAsksWhetherToSave()
        StartMain()
        OpenListed("Pestan")
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Title") = "Changed"
        ' Cancel on the close prompt keeps the project open, No closes it without writing, and OK
        ' writes before closing.
        WhenShown(DialogResult.Cancel)
        main.MenuItem17.PerformClick()
        Assert.Equal("PESTAN", main.projectType)
        WhenShown(DialogResult.No)
        main.MenuItem17.PerformClick()
        Assert.Equal("None", main.projectType)
        Assert.DoesNotContain("Changed", File.ReadAllText(Root & "Projects/Pestan/Pestan.pst"))

        OpenListed("Pestan")
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Title") = "Changed"
        WhenShown(DialogResult.OK)
        main.MenuItem17.PerformClick()
        Assert.Equal("None", main.projectType)
        Assert.Contains("Changed", File.ReadAllText(Root & "Projects/Pestan/Pestan.pst"))
        Assert.Equal({"Close Project", "Close Project", "Close Project"}, Shown.ToArray())
    End Sub

    <Fact()> Public Sub RemoveKeepsTheFilesAndDeleteRemovesThem()
        StartMain()
        ' Two extra blank projects are made and closed unsaved, which adds four answered windows
        ' before the remove and delete prompts.
        For Each name As String In {"Other", "Third"}
            NewBlankProject(name)
            WhenShown(DialogResult.No)
            main.MenuItem17.PerformClick()
        Next
        SelectListed("Pestan")
        WhenShown(DialogResult.Yes)
        ' Remove takes the project off the list after Yes but leaves its folder and file on disk.
        main.MenuItem20.PerformClick()
        Assert.Equal({"Other", "Third"}, Listed())
        Assert.True(File.Exists(Root & "Projects/Pestan/Pestan.pst"))
        ' Other files in a project's folder stay, and so does the folder.
        File.WriteAllText(Root & "Projects/Third/Notes.txt", "kept")
        SelectListed("Third")
        WhenShown(DialogResult.Yes)
        main.MenuItem16.PerformClick()
        ' Delete removes only the project's own file, so the extra Notes.txt keeps the folder in
        ' place.
        Assert.Equal({"Notes.txt"}, Directory.GetFiles(Root & "Projects/Third").Select(AddressOf Path.GetFileName))
        ' The second answer closes the error box, should the list and its folders disagree.
        SelectListed("Other")
        WhenShown(DialogResult.Yes)
        WhenShown(DialogResult.OK)
        ' Deleting the last project leaves an empty list, and with no other files in it, its
        ' folder goes too.
        main.MenuItem16.PerformClick()
        Assert.Empty(Listed())
        Assert.False(Directory.Exists(Root & "Projects/Other"))
        ' Skip(4) passes over the two new-project dialogs and the two close prompts from the loop.
        Assert.Equal({"Remove Project", "Project Delete", "Project Delete"}, Shown.Skip(4).ToArray())
    End Sub

    <Fact()> Public Sub ExitSavesTheProjectList()
        StartMain()
        NewBlankProject("Kept")
        WhenShown(DialogResult.No)
        ' Exit is answered No on its save prompt, and the list must survive the disposal of the
        ' main window and a new start.
        main.MenuItem18.PerformClick()
        main.Dispose()
        StartMain()
        Assert.Equal({"Pestan", "Kept"}, Listed())
    End Sub

    <Fact()> Public Sub ExploreGivesTheProjectFolder()
        StartMain()
        SelectListed("Pestan")
        Dim explorer As String = Root & "HostStandIns/IEXPLORE.EXE"
        Assert.Equal(Root & "Projects/Pestan", ArgumentGiven(explorer, AddressOf main.Button1.PerformClick))
        Assert.Equal(Root & "Projects", ArgumentGiven(explorer, AddressOf main.MenuItem26.PerformClick))
        OpenListed("Pestan")
        ' Once the project is open, the Explore menu item passes its folder instead.
        Assert.Equal(Root & "Projects/Pestan", ArgumentGiven(explorer, AddressOf main.MenuItem26.PerformClick))
    End Sub

    <Fact()> Public Sub AboutAndExploreWithoutASelection()
        StartMain()
        ' The About window is not modal, so it is found among the open forms and closed directly,
        ' not through WhenShown.
        main.MenuItem14.PerformClick()
        Assert.Contains("FrmAbout", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name))
        Application.OpenForms("FrmAbout").Close()
        WhenShown(DialogResult.OK)
        ' With no project selected, the folder button shows a box captioned PESTAN instead of
        ' starting the browser.
        main.Button1.PerformClick()
        Assert.Equal({"PESTAN"}, Shown.ToArray())
    End Sub

End Class
