Public Class EditTests
    Inherits GuiTest

    Private Function Model() As DataRow
        Return main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)
    End Function

    <Fact()> Public Sub ReferenceValuesCopyToTheModelAndKdFollowsKocTimesFoc()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        form.CB_PES_Name.SelectedIndex = 1
        ClickLink(form.LinkPesToModel)
        Assert.Equal(New Object() {"Aldicarb", 6000.0, 30.0}, New Object() {Model()("Pesticide"), Model()("WaterSolubility"), Model()("KOC")})
        form.ComboBox1.SelectedIndex = 0
        ClickLink(form.LinkSoiltoModel)
        Assert.Equal(New Object() {"Sand", 1.6, 0.395, 63.36, 0.002}, New Object() {Model()("SoilType"), Model()("BulkDensity"), Model()("Porosity"), Model()("SatHydraCond"), Model()("FOC")})
        ' With automatic calculation on, Kd follows Koc x foc as they are typed.
        form.editFOC.Text = "0.002"
        form.editKOC.Text = "30"
        Assert.Equal("0.06", form.editSorptionConstant.Text)
    End Sub

    <Fact()> Public Sub OutputTimesSkipTextAndRepeatsAndKeepTheirCount()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        WhenShown(Sub(f As Form)
                      CType(f, AddNew).TextBox1.Text = "1;2;abc;2;30"
                      f.DialogResult = DialogResult.OK
                  End Sub)
        ClickLink(form.Linkadd)
        Assert.Equal(5, form.XMLSchemaPestanINIT.PESTAN_OUT.Rows.Count)
        Assert.Equal(5, Model()("numOutTimeInterval"))
        form.ListBox1.SelectedIndex = 0
        ClickLink(form.LinkDelete)
        Assert.Equal({2.0, 30.0, 180.0, 365.0}, form.XMLSchemaPestanINIT.PESTAN_OUT.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))).OrderBy(Function(v) v).ToArray())
        Assert.Equal(4, Model()("numOutTimeInterval"))
    End Sub

    Private Sub AddWaste(ByVal time As String, ByVal rate As String)
        WhenShown(Sub(f As Form)
                      CType(f, WasteAddNew).TextBox1.Text = time
                      CType(f, WasteAddNew).TextBox2.Text = rate
                      f.DialogResult = DialogResult.OK
                  End Sub)
        ClickLink(main.pstForm.LinkLabel2)
    End Sub

    <Fact()> Public Sub WasteApplicationsAddSkipRepeatsAndDeleteTheChosenRow()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        Dim waste As DataTable = form.XMLSchemaPestanINIT.PESTAN_Waste
        AddWaste("10", "1.5")
        AddWaste("20", "3")
        AddWaste("10", "1.5")
        Assert.Equal(3, waste.Rows.Count)
        Assert.Equal(3, Model()("NumAppWaste"))
        Dim chosen As Double = form.DataGrid1.Item(form.DataGrid1.CurrentRowIndex, 1)
        ClickLink(form.LinkLabel1)
        Assert.Equal(2, Model()("NumAppWaste"))
        Assert.Empty(waste.Select("WasteTime = " & chosen))
    End Sub

    <Fact()> Public Sub TheEleventhApplicationIsRefusedAndDeleteWithNoneDoesNothing()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        form.editNumAppWaste.Text = "10"
        WhenShown(DialogResult.OK)
        ClickLink(form.LinkLabel2)
        Assert.Equal(1, Shown.Count)
        Assert.Equal(1, form.XMLSchemaPestanINIT.PESTAN_Waste.Rows.Count)

        form.XMLSchemaPestanINIT.PESTAN_Waste.Clear()
        Model()("NumAppWaste") = 0
        ClickLink(form.LinkLabel1)
        Assert.Equal(0, Model()("NumAppWaste"))
    End Sub

End Class
