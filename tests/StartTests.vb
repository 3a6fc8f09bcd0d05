''' <summary>
''' Checks a first start and the opening of the Pestan project. The project list holds Pestan with
''' its folder path, and opening it fills the parameter form from the project file and the reference
''' tables and enables running.
''' </summary>
Public Class StartTests
    Inherits GuiTest

    <Fact()> Public Sub FirstStartInstallsTheDefaultProject()
        StartMain()
        Assert.Equal("Pestan", main.mainTR.Nodes(0).Nodes(0).Text)
        ' The path comes back with backslashes and a trailing separator.
        Assert.Equal(Application.StartupPath & "\Projects\Pestan\", main.projOrg.retrievePath(0, 0))
        Assert.Equal("PESTAN", main.XmlSchemaProj11.Tables(0).Rows(0)(0))
    End Sub

    <Fact()> Public Sub OpeningAListedProjectFillsTheParameterForm()
        StartMain()
        OpenListed("Pestan")
        Assert.Equal("PESTAN", main.projectType)
        Assert.Equal("PESTAN Example: Atrazine in a Sandy Loam", main.pstForm.editTitle.Text)
        Assert.Equal("50", main.pstForm.editBT_Curve_Loc.Text)
        Assert.Equal(3, main.pstForm.ListBox1.Items.Count)
        Assert.Equal(10, main.pstForm.XmlSchema_refData1.ref_Pesticide.Rows.Count)
        Assert.Equal("Alachlor", main.pstForm.CB_PES_Name.Text)
        Assert.Equal(9, main.pstForm.ComboBox1.Items.Count)
        Assert.True(main.MenuItem19.Enabled)
    End Sub

End Class
