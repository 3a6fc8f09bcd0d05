''' <summary>
''' Drives the Pestan parameter form through its link labels and dialogs, then checks the first row
''' of the PESTAN table, which Model returns. Each test starts the main window and opens the listed
''' Pestan project. Dialog answers are queued with WhenShown before the click that shows the dialog,
''' because that click does not return until the modal window closes. The tests cover copying
''' reference values, adding and deleting output times, and adding and deleting waste applications.
''' </summary>
Public Class EditTests
    Inherits GuiTest

    Private Function Model() As DataRow
        Return main.pstForm.XMLSchemaPestanINIT.PESTAN.Rows(0)
    End Function

    <Fact()> Public Sub ReferenceValuesCopyToTheModelAndKdFollowsKocTimesFoc()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        ' Index 1 of the pesticide list is Aldicarb, and the link copies its solubility of 6000
        ' and Koc of 30 into the model row.
        form.CB_PES_Name.SelectedIndex = 1
        ClickLink(form.LinkPesToModel)
        Assert.Equal(New Object() {"Aldicarb", 6000.0, 30.0}, New Object() {Model()("Pesticide"), Model()("WaterSolubility"), Model()("KOC")})
        ' The soil shown first is copied as it stands, without being chosen.
        ClickLink(form.LinkSoiltoModel)
        Assert.Equal(New Object() {"Sand", 1.6, 0.395, 63.36, 0.002}, New Object() {Model()("SoilType"), Model()("BulkDensity"), Model()("Porosity"), Model()("SatHydraCond"), Model()("FOC")})
        ' The boxes show the copied values, and automatic calculation gives Kd = Koc x foc from them.
        Assert.Equal(New String() {"Aldicarb", "30", "Sand", "0.002", "0.06"}, New String() {form.TextBox2.Text, form.editKOC.Text, form.TextBox3.Text, form.editFOC.Text, form.editSorptionConstant.Text})
        ' A soil chosen in the list shows its own values and copies them.
        form.ComboBox1.SelectedIndex = 3
        Assert.Equal("2.59", form.editRefMeanStat.Text)
        ClickLink(form.LinkSoiltoModel)
        Assert.Equal(New Object() {"Silt loam", 1.36, 0.485, 2.59, 0.01}, New Object() {Model()("SoilType"), Model()("BulkDensity"), Model()("Porosity"), Model()("SatHydraCond"), Model()("FOC")})
        ' Kd follows the newly copied foc: 30 x 0.01 = 0.3, where the first soil gave 30 x 0.002 =
        ' 0.06.
        Assert.Equal("0.3", form.editSorptionConstant.Text)
        ' A later change to the row shows in its own box and leaves the calculated Kd as it is.
        WhenShown(Sub(f As Form)
                      CType(f, AddNew).TextBox1.Text = "7"
                      f.DialogResult = DialogResult.OK
                  End Sub)
        ClickLink(form.Linkadd)
        ' The three output times the project starts with, plus the typed 7, make four.
        Assert.Equal(New String() {"4", "0.3"}, New String() {form.editnumOutTimeInterval.Text, form.editSorptionConstant.Text})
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
        ' The starting times 30, 180 and 365 gain only 1 and 2. "abc" is not a number, the second
        ' 2 repeats, and 30 is already listed, so five rows remain and the count field matches.
        Assert.Equal(5, form.XMLSchemaPestanINIT.PESTAN_OUT.Rows.Count)
        Assert.Equal(5, Model()("numOutTimeInterval"))
        form.ListBox1.SelectedIndex = 0
        ' Deleting the first listed entry removes time 1. The rows are sorted before the
        ' comparison, so their stored order does not matter.
        ClickLink(form.LinkDelete)
        Assert.Equal({2.0, 30.0, 180.0, 365.0}, form.XMLSchemaPestanINIT.PESTAN_OUT.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))).OrderBy(Function(v) v).ToArray())
        Assert.Equal(4, Model()("numOutTimeInterval"))
    End Sub

    ''' <summary>
    ''' Queues the answer for the WasteAddNew dialog with a time and a rate, then clicks the add
    ''' link that shows it.
    ''' </summary>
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
        form.editKOC.Text = "200"
        AddWaste("10", "1.5")
        AddWaste("20", "3")
        AddWaste("10", "1.5")
        ' A count of 3 after three adds means the repeat of time 10 was skipped, with one
        ' application already in the project beside 10 and 20.
        Assert.Equal(3, waste.Rows.Count)
        Assert.Equal(3, Model()("NumAppWaste"))
        ' The Kd calculated from the typed Koc (200 x 0.005) is kept and saved.
        main.MenuItem6.PerformClick()
        Assert.Equal(1.0, Model()("SorptionConstant"))
        ' A click on the second row chooses it; a second Delete before any save takes the first.
        Dim cell As Drawing.Rectangle = form.DataGrid1.GetCellBounds(1, 0)
        ' Mouse down is raised through the protected method because a grid row is chosen by a
        ' click, not by a settable property.
        Raise(form.DataGrid1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0))
        ClickLink(form.LinkLabel1)
        Assert.Equal(2, Model()("NumAppWaste"))
        Assert.Empty(waste.Select("WasteTime = 10"))
        ' With the earlier row gone, this Delete removes the project's first row and leaves only
        ' time 20.
        ClickLink(form.LinkLabel1)
        Assert.Equal(1, Model()("NumAppWaste"))
        Assert.Equal({20.0}, waste.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r("WasteTime"))).ToArray())
    End Sub

    <Fact()> Public Sub TheEleventhApplicationIsRefusedAndDeleteWithNoneDoesNothing()
        StartMain()
        OpenListed("Pestan")
        Dim form As PESTANInput1 = main.pstForm
        For time As Integer = 1 To 9
            AddWaste(time.ToString(), "1")
        Next
        ' The tenth add would make the eleventh application. It is refused with a message box
        ' answered by OK, so ten windows are answered in all and the table stays at ten rows.
        WhenShown(DialogResult.OK)
        ClickLink(form.LinkLabel2)
        Assert.Equal(10, Shown.Count)
        Assert.Equal(10, form.XMLSchemaPestanINIT.PESTAN_Waste.Rows.Count)

        ' The table and the count are emptied directly so that Delete finds nothing to remove, and
        ' the count must stay at 0.
        form.XMLSchemaPestanINIT.PESTAN_Waste.Clear()
        Model()("NumAppWaste") = 0
        ClickLink(form.LinkLabel1)
        Assert.Equal(0, Model()("NumAppWaste"))
    End Sub

End Class
