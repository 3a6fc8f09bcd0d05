''' <summary>
''' Runs the model on the Pestan project and checks the files it writes, the layout of the input
''' file, the output views and graphs, and the program started for spreadsheets. ProjectFile builds
''' paths inside the Pestan project folder. Selections on actProjTREE stand in for the user's clicks
''' on the parameter, output and graph nodes.
''' </summary>
Public Class RunTests
    Inherits GuiTest

    Private Function ProjectFile(ByVal name As String) As String
        Return Root & "Projects/Pestan/" & name
    End Function

    <Fact()> Public Sub RunningTheModelWritesTheResultsToTheProject()
        StartMain()
        OpenListed("Pestan")
        WhenShown(DialogResult.OK)
        ' The run ends with a box captioned PESTAN Model, answered by OK before the written files
        ' are checked.
        main.MenuItem19.PerformClick()
        Assert.Equal("PESTAN Model", Shown(0))
        For Each name As String In New String() {"Pestan.inp", "Pestan.out", "Pestan_LEACHBTC.DAT", "Pestan_LEACHFLX.DAT", "Pestan_SOILCON.DAT", "GraphOutVariable.var"}
            Assert.True(File.Exists(ProjectFile(name)), name)
            ' GraphOutVariable.var is appended to the listed names, so for that file only its
            ' presence on disk is required, not its listing.
            Assert.Contains(name, main.FileListBox1.Items.Cast(Of String)().Concat({"GraphOutVariable.var"}))
        Next
        ' This first line joins the same four values, Y, 50, Y and 180, that close the input file.
        Assert.Equal("Y;50;Y;180", File.ReadAllLines(ProjectFile("GraphOutVariable.var"))(0))
        Dim first() As String = File.ReadAllLines(ProjectFile("Pestan_LEACHBTC.DAT"))
        Assert.Equal(731, first.Length)

        ' The input file is rebuilt from the parameters as they stand at the run.
        main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)("Recharge") = 0.05
        WhenShown(DialogResult.OK)
        main.MenuItem19.PerformClick()
        ' Line index 2 of the rebuilt input file carries the new recharge, and the changed run
        ' gives a different row 100 in the breakthrough file.
        Assert.Equal("0.05", File.ReadAllLines(ProjectFile("Pestan.inp"))(2))
        Assert.NotEqual(first(100), File.ReadAllLines(ProjectFile("Pestan_LEACHBTC.DAT"))(100))

        ' Model Parameters and Close Project after a graph, and a graph after Model Parameters,
        ' bring their form back over the whole window.
        Dim client As MdiClient = main.Controls.OfType(Of MdiClient)().Single()
        ' Choosing a graph node and then the parameter node must bring the parameter form back
        ' over the whole MDI client area.
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(1).Nodes(0)
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(0)
        Assert.True(main.pstForm.Bounds.Contains(client.ClientRectangle))
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(1).Nodes(0)
        Assert.True(main.ActiveMdiChild.Bounds.Contains(client.ClientRectangle))
        WhenShown(DialogResult.Cancel)
        ' Cancel leaves the project open, and the parameter form again fills the client area.
        main.MenuItem17.PerformClick()
        Assert.True(main.pstForm.Bounds.Contains(client.ClientRectangle))
    End Sub

    <Fact()> Public Sub TheInputFileWritesEachCountBeforeItsRows()
        StartMain()
        OpenListed("Pestan")
        main.pstForm.MakeINPFile()
        Dim lines() As String = File.ReadAllLines(ProjectFile("Pestan.inp"))
        Assert.Equal(New String() {"3", "30", "180", "365", "1", "0,2", "Y", "50", "Y", "180"}, lines.Skip(15).ToArray())
    End Sub

    <Fact()> Public Sub OutputViewsAskForARunFirst()
        StartMain()
        OpenListed("Pestan")
        WhenShown(DialogResult.OK)
        ' Before any run, both output nodes show an error box and open no visible window besides
        ' the parameter form.
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(0)
        WhenShown(DialogResult.OK)
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(1).Nodes(2)
        Assert.Equal(New String() {"Error", "Error"}, Shown.ToArray())
        Assert.Empty(main.MdiChildren.Where(Function(f) f.Visible And f.Name <> "PESTANInput1"))
    End Sub

    <Fact()> Public Sub TheSpreadsheetItemGetsTheSelectedDataFile()
        ' The data file is written before the start so that the file list shows it when the output
        ' node is selected.
        File.WriteAllText(ProjectFile("Pestan_SOILCON.DAT"), "0  3.5")
        StartMain()
        OpenListed("Pestan")
        main.actProjTREE.SelectedNode = main.actProjTREE.Nodes(0).Nodes(1).Nodes(0)
        main.FileListBox1.SelectedItem = "Pestan_SOILCON.DAT"
        Assert.True(main.MenuItem25.Enabled)
        ' The spreadsheet item passes the full path of the chosen file to its program.
        Assert.Equal(ProjectFile("Pestan_SOILCON.DAT"), ArgumentGiven(Root & "SystemFiles/GUI_EXCEL.EXE", AddressOf main.MenuItem25.PerformClick))
    End Sub

    <Fact()> Public Sub TheGraphsLoadTheThreeResultFiles()
        StartMain()
        OpenListed("Pestan")
        File.WriteAllLines(ProjectFile("Pestan_LEACHBTC.DAT"), {"0  0", "1   0.5", "2  1.5"})
        ' The flux row is written as four right-aligned columns of 15 characters.
        File.WriteAllLines(ProjectFile("Pestan_LEACHFLX.DAT"), {String.Format("{0,15}{1,15}{2,15}{3,15}", 1, "0.25", "0.25", "2")})
        File.WriteAllLines(ProjectFile("Pestan_SOILCON.DAT"), {"0  3.5", "10  1.25"})
        Dim graph As New PestanOutputGraph(main.projOrg, main)
        graph.LoadOuput()
        Dim data As DataSet = graph.XmlSchemaPestanOutput11
        Assert.Equal(1.5, data.Tables(0).Rows(2)(1))
        Assert.Equal(2, data.Tables(0).Rows(2)(0))
        Assert.Equal(New Object() {1, 0.25, 0.25, 2.0}, data.Tables(1).Rows(0).ItemArray)
        ' The soil concentration rows keep their values as text, unlike the numeric rows checked
        ' in the other two tables.
        Assert.Equal(New Object() {"10", "1.25"}, data.Tables(2).Rows(1).ItemArray)
        graph.Dispose()
    End Sub

End Class
