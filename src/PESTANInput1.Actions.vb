' Loads a pesticide leaching model's inputs and reference data from XML into typed datasets, lets
' the user edit them, and runs the external model. The load handler fills XMLSchemaPestanINIT from
' the project file and XmlSchema_refData1 from the reference file. The link handlers copy
' reference values into the single model row, Tables(0).Rows(0), and keep its counters in step
' with the rows added to or deleted from Tables(1) and Tables(2). runPESTAN commits the edits,
' writes the .inp text file, stages it in ModelOUT, runs the model there, copies its outputs back
' to the project folder and writes the graph variable file. closeProj offers a save unless
' saveflag is set, and sets cancelFlag when the user cancels.
Imports System.windows.forms
Imports System.io
Imports Microsoft.VisualBasic
Partial Public Class PESTANInput1
    Inherits System.Windows.Forms.Form

    Private Sub PESTANInput1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        saveflag = False
        cancelFlag = False
        ' Mono's DataGrid fails while rows arrive in, or the current last row leaves, a bound grid,
        ' and then never moves its current row again; the waste grid is unbound while they change.
        DataGrid1.DataSource = Nothing
        ' readXMLdata clears the dataset only after its file opens, so a file that cannot be
        ' opened leaves the previous contents in place, while one that fails to parse can leave it
        ' cleared or part-filled.
        readXMLdata(projOrg.actRetrievePath, XMLSchemaPestanINIT)
        DataGrid1.DataSource = XMLSchemaPestanINIT.PESTAN_Waste
        readXMLdata(Application.StartupPath + "\SystemFiles\RefData.ref", XmlSchema_refData1)
        ' Mono leaves the bound combo boxes unselected when their tables fill; .NET selects the
        ' current row, as here.
        CB_PES_Name.SelectedIndex = Me.BindingContext(XmlSchema_refData1.ref_Pesticide).Position
        ComboBox1.SelectedIndex = Me.BindingContext(XmlSchema_refData1.ref_SoilType).Position
        ' Mono's DataGrid throws when its current row moves before it has a window, which the
        ' hidden soil grid never gets by itself; choosing a soil moves it.
        Dim soilGridWindow As IntPtr = DataGrid8.Handle
        ' Sorting the default view orders only what reads through that view; the rows of Tables(1)
        ' keep the order in which they were added.
        XMLSchemaPestanINIT.Tables(1).DefaultView.Sort = "TOutValue"
        mdiForm.MenuItem8.Enabled = True
        mdiForm.MenuItem21.Enabled = False
        mdiForm.MenuItem3.Enabled = False
        mdiForm.MenuItem19.Enabled = True
    End Sub

    Sub runPESTAN()
        ' Moving focus away from the box being edited lets its binding push the pending text into
        ' the dataset before the row is committed and written out.
        TextBox4.Select()
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("SorptionConstant") = editSorptionConstant.Text
        Me.BindingContext(XMLSchemaPestanINIT).EndCurrentEdit()
        ' AcceptChanges commits every table, so the rows that MakeINPFile walks are in a settled
        ' state.
        XMLSchemaPestanINIT.AcceptChanges()
        MakeINPFile() ' Create PESTAN INPUT FILE
        Try
            ' Deleting and recreating ModelOUT clears the previous run's outputs, so copyOutToProj
            ' cannot pick up stale files. Errors are ignored, for example on a first run when the
            ' folder does not yet exist.
            Directory.Delete(Application.StartupPath + "\ModelOUT", True)
        Catch ex As Exception
        End Try
        Try
            Directory.CreateDirectory(Application.StartupPath + "\ModelOUT")
        Catch ex As Exception
        End Try
        ' Copy INPUT FILE
        Try
            ' If the input file cannot be staged, the run stops before the model starts and
            ' nothing is copied back.
            File.Copy(projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + ".inp", Application.StartupPath + "\ModelOUT\XXXXXX.inp")
        Catch ex As Exception
            MsgBox("Input File Parameter Error")
            Exit Sub
        End Try
        ' The order matters: the model must finish before its outputs are copied, and the graph
        ' variable file is written last.
        pestanSTART() ' run model
        copyOutToProj() ' recopy OUT output file
        GraphicVariableFile()
    End Sub
    Sub GraphicVariableFile()
        Dim fs As FileStream
        Dim w As StreamWriter
        Try
            ' File.Delete does not fail when the file is absent, and it must run first because
            ' CreateNew throws if the file still exists.
            File.Delete(projOrg.actFlderPath + "GraphOutVariable.var")
            fs = New FileStream(projOrg.actFlderPath + "GraphOutVariable.var", FileMode.CreateNew)
            w = New StreamWriter(fs)
            ' Writes one line per model row, with four fields joined by semicolons, for example
            ' BT_Curve_Opt "Y", BT_Curve_Loc 30, SD_Profile_Opt "N" and SD_Profile_Time 10 give
            ' "Y;30;N;10".
            For Each r As XMLSchemaPestanINIT.PESTANRow In XMLSchemaPestanINIT.Tables("Pestan").Rows
                w.WriteLine(r.BT_Curve_Opt + ";" + CStr(r.BT_Curve_Loc) + ";" + r.SD_Profile_Opt + ";" + CStr(r.SD_Profile_Time))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' w and fs stay Nothing when the file could not be deleted or created.
            If Not w Is Nothing Then w.Close()
            If Not fs Is Nothing Then fs.Close()
        End Try
    End Sub
    Sub copyOutToProj()
        Try
            ' Each copy overwrites the project's file and has its own Try, so a missing output
            ' file does not stop the remaining copies.
            File.Copy(Application.StartupPath + "\ModelOUT\XXXXXX.out", projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + ".out", True)
        Catch ex As Exception
        End Try
        Try
            File.Copy(Application.StartupPath + "\ModelOUT\LEACHBTC.DAT", projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + "_LEACHBTC.DAT", True)
        Catch ex As Exception
        End Try
        Try
            File.Copy(Application.StartupPath + "\ModelOUT\LEACHFLX.DAT", projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + "_LEACHFLX.DAT", True)
        Catch ex As Exception
        End Try
        Try
            File.Copy(Application.StartupPath + "\ModelOUT\SOILCON.DAT", projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + "_SOILCON.DAT", True)
        Catch ex As Exception
        End Try
    End Sub

    Sub pestanSTART()
        ' The model is started without a working directory of its own, so it inherits this one and
        ' runs in ModelOUT.
        ChDir(Application.StartupPath + "\ModelOUT")
        ' WaitForExit blocks this thread until the model ends, so its output files exist by the
        ' time copyOutToProj runs.
        Process.Start(Application.StartupPath + "\SystemFiles\PESTAN_Model.exe").WaitForExit()
        MsgBox("PESTAN Model Simulation has completed", MsgBoxStyle.OKOnly, "PESTAN Model")
    End Sub
    Public Sub MakeINPFile()
        Dim drow As DataRow
        drow = XMLSchemaPestanINIT.Tables(0).Rows(0)
        Dim td As Stream
        ' FileMode.Create truncates an existing project .inp file, so each run writes the file
        ' from scratch.
        td = New FileStream(projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + ".inp", FileMode.Create)
        Dim descrF As StreamWriter
        Dim i As Integer

        descrF = New StreamWriter(td)

        ' Writes model-row values one per line in column order, stopping after column 20. The list
        ' of background concentrations follows column 15, which holds their count, and the
        ' application rows follow column 16. With two concentrations and one application, column
        ' 15 writes "2", then two concentration lines, then column 16, then one "time,rate" line,
        ' then columns 17 to 20.
        For i = 0 To XMLSchemaPestanINIT.Tables(0).Columns.Count - 1
            descrF.WriteLine(drow.Item(i))
            ' The check comes after the write, so column 20 is written and no later column reaches
            ' the file.
            If i = 20 Then
                Exit For
            End If

            If i = 15 Then
                ' background concentration
                Dim lif
                For Each lif In ListBox1.Items
                    ' The list box items are reached through late binding as row views; the first
                    ' field of each underlying row is written.
                    descrF.WriteLine(lif.Row.ItemArray(0))
                Next
            ElseIf i = 16 Then
                ' write pesticide application data
                Dim waste As DataRow
                For Each waste In XMLSchemaPestanINIT.Tables(2).Rows
                    ' Column 0 of an application row is its start time and column 1 its rate, so
                    ' each line reads "time,rate".
                    descrF.WriteLine(waste(0) & "," & waste(1))
                Next
            End If
        Next

        ' Closing the writer flushes its buffer into the stream before the stream itself is
        ' closed.
        descrF.Close()
        td.Close()
    End Sub


    Public Sub readXMLdata(ByVal filename As String, ByVal d As DataSet)
        Dim fs As Stream
        Try
            fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
            d.Clear()
            d.ReadXml(fs)
            fs.Close()
        Catch ex As Exception
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub
    Sub SaveAS(ByVal newFileName As String)
        ' The sorption values are copied from their boxes explicitly before the dataset is
        ' committed and serialised.
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("SorptionConstant") = editSorptionConstant.Text
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("KOC") = editKOC.Text
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("FOC") = editFOC.Text

        XMLSchemaPestanINIT.AcceptChanges()

        Dim s As Stream
        Try
            ' CreateNew refuses an existing file; the error is shown and nothing is written.
            s = New FileStream(newFileName, FileMode.CreateNew)
            XMLSchemaPestanINIT.WriteXml(s)
            s.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            If s IsNot Nothing Then s.Close()
        End Try
    End Sub

    Sub saveParameters()
        ' Focus moves off the edited control for the same reason as in runPESTAN.
        LinkLabel2.Select()
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("SorptionConstant") = editSorptionConstant.Text
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("KOC") = editKOC.Text
        XMLSchemaPestanINIT.PESTAN.Rows(0).Item("FOC") = editFOC.Text
        XMLSchemaPestanINIT.AcceptChanges()

        Dim FilePath As String
        FilePath = projOrg.actRetrieveFlderPath + projOrg.actRetrieveName + ".pst"
        Try
            ' Deleting first lets CreateNew succeed. Errors from creating or writing the file are
            ' not caught here and reach the caller.
            File.Delete(FilePath)
        Catch
        End Try
        Dim s As Stream
        s = New FileStream(FilePath, FileMode.CreateNew)
        XMLSchemaPestanINIT.WriteXml(s)
        s.Close()

    End Sub


    ''' <summary>
    ''' Maps the check state to "Y" or "N" in the model row. Failures, for example when the row does
    ''' not exist yet, are swallowed.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try
            If RadioButton1.Checked Then
                XMLSchemaPestanINIT.Tables(0).Rows(0).Item("BT_Curve_Opt") = "Y"
            Else
                XMLSchemaPestanINIT.Tables(0).Rows(0).Item("BT_Curve_Opt") = "N"
            End If
        Catch
        End Try
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Try
            If RadioButton4.Checked Then
                XMLSchemaPestanINIT.Tables(0).Rows(0).Item("SD_Profile_Opt") = "Y"
            Else
                XMLSchemaPestanINIT.Tables(0).Rows(0).Item("SD_Profile_Opt") = "N"
            End If
        Catch
        End Try
    End Sub

    Private Sub LinkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkDelete.LinkClicked
        Try

            ' delete the background concentration selected for the model
            Dim listCurr
            ' A failure such as having nothing selected is swallowed before the counter changes,
            ' so column 15 stays equal to the number of concentration rows.
            listCurr = ListBox1.SelectedValue()
            listCurr.delete()
            XMLSchemaPestanINIT.Tables(0).Rows(0).Item(15) = XMLSchemaPestanINIT.Tables(0).Rows(0).Item(15) - 1
            XMLSchemaPestanINIT.Tables(1).AcceptChanges()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Compares column 0 of each concentration row with the value by late-bound equality. Linkadd
    ''' uses it to skip duplicates.
    ''' </summary>
    Function checkValExists(ByVal val As Object) As Boolean
        Dim row As DataRow
        For Each row In XMLSchemaPestanINIT.Tables(1).Rows
            If row(0) = val Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub Linkadd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Linkadd.LinkClicked
        Dim i As Integer
        Dim f As New AddNew

        Dim newval(0) As Object
        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim entries As String()
            ' Entries are separated by semicolons. For "0.1;abc;0.1;2", it adds 0.1 and 2, skips
            ' "abc" as non-numeric, skips the second 0.1 because it now exists, and raises column
            ' 15 by 2.
            entries = f.TextBox1.Text.Split(";"c)
            For i = 0 To entries.Length - 1

                If IsNumeric(entries(i)) Then
                    newval(0) = CDbl(entries(i))
                    If Not (checkValExists(newval(0))) Then
                        XMLSchemaPestanINIT.Tables(1).Rows.Add(newval)
                        XMLSchemaPestanINIT.Tables(0).Rows(0).Item(15) = XMLSchemaPestanINIT.Tables(0).Rows(0).Item(15) + 1
                    End If
                End If
            Next
        End If
    End Sub
    Private Sub editKOC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editKOC.TextChanged
        Try
            If RadioButton5.Checked Then
                ' When automatic calculation is on, the sorption constant is FOC × KOC, for
                ' example 0.02 × 100 gives 2. A box that does not convert leaves the previous
                ' value.
                editSorptionConstant.Text = (CDbl(editFOC.Text)) * (CDbl(editKOC.Text))
                Me.Update()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub editFOC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editFOC.TextChanged
        Try
            If RadioButton5.Checked Then
                editSorptionConstant.Text = (CDbl(editFOC.Text)) * (CDbl(editKOC.Text))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Moving the reference soil position makes the reference detail boxes show the chosen
        ' soil.
        Me.BindingContext(XmlSchema_refData1, "ref_SoilType").Position = ComboBox1.SelectedIndex
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            Try
                XMLSchemaPestanINIT.PESTAN.Rows(0).Item("AutoCalc") = "True"
            Catch
            End Try
            Try
                editSorptionConstant.Text = (CDbl(editFOC.Text)) * (CDbl(editKOC.Text))
            Catch ex As Exception
            End Try
        Else
            ' Turning automatic calculation off records "False" and switches to the other option.
            XMLSchemaPestanINIT.PESTAN.Rows(0).Item("AutoCalc") = "False"
            RadioButton6.Checked = True
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Typing a value by hand moves to the manual option unless automatic calculation is on.
        If Not RadioButton5.Checked Then
            RadioButton6.Checked = True
        End If
    End Sub

    Private Sub editBT_Curve_Opt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editBT_Curve_Opt.TextChanged
        ' The bound text box drives the radio button, whose own handler writes the same value
        ' back. CheckedChanged fires only on a real change, so the two do not loop.
        If editBT_Curve_Opt.Text = "Y" Then
            RadioButton1.Checked = True
        Else
            RadioButton1.Checked = False
        End If
    End Sub

    Private Sub editSD_Profile_Opt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editSD_Profile_Opt.TextChanged
        If editSD_Profile_Opt.Text = "Y" Then
            RadioButton4.Checked = True
        Else
            RadioButton4.Checked = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' With no application rows there is no current grid row to read.
        If XMLSchemaPestanINIT.Tables(2).Rows.Count = 0 Then Exit Sub
        DataGrid1.Select(DataGrid1.CurrentRowIndex)
        Dim waste As DataRow
        Dim tout As Double
        Dim rate As Double

        ' The grid shows Rate (kg/ha) first and Start Time (day) second.
        tout = DataGrid1.Item(DataGrid1.CurrentRowIndex, 1)
        rate = DataGrid1.Item(DataGrid1.CurrentRowIndex, 0)
        DataGrid1.DataSource = Nothing
        For Each waste In XMLSchemaPestanINIT.Tables(2).Rows
            ' Only the first row matching both time and rate is deleted; Linkadd's duplicate check
            ' keeps such pairs unique. Exiting right after Delete keeps the loop from running on.
            If (waste.Item(0) = tout) And (waste.Item(1) = rate) Then
                waste.Delete()
                XMLSchemaPestanINIT.Tables(0).Rows(0).Item("NumAppWaste") = XMLSchemaPestanINIT.Tables(0).Rows(0).Item("NumAppWaste") - 1
                Exit For
            End If
        Next
        ' AcceptChanges removes the deleted row from the table before the grid is bound again.
        XMLSchemaPestanINIT.Tables(2).AcceptChanges()
        DataGrid1.DataSource = XMLSchemaPestanINIT.PESTAN_Waste
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim f As New WasteAddNew
        Dim newval(1) As Object
        ' The model takes at most 10 applications, and editNumAppWaste shows the current count.
        If editNumAppWaste.Text = 10 Then
            MsgBox("Maximum Waste Applications is 10")
            Exit Sub
        End If

        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            newval(0) = CDbl(f.TextBox1.Text)
            newval(1) = CDbl(f.TextBox2.Text)
            ' The typed sorption constant is saved before the commit so it is not lost with the
            ' grid rebind.
            XMLSchemaPestanINIT.PESTAN.Rows(0).Item("SorptionConstant") = editSorptionConstant.Text
            XMLSchemaPestanINIT.AcceptChanges()

            Dim wst As DataRow

            For Each wst In XMLSchemaPestanINIT.Tables(2).Rows
                ' An exact duplicate pair leaves the table and NumAppWaste unchanged.
                If (wst.Item(0) = newval(0)) And (wst.Item(1) = newval(1)) Then
                    Exit Sub
                End If

            Next
            DataGrid1.DataSource = Nothing
            XMLSchemaPestanINIT.Tables(2).Rows.Add(newval)
            XMLSchemaPestanINIT.Tables(0).Rows(0).Item("NumAppWaste") = XMLSchemaPestanINIT.Tables(0).Rows(0).Item("NumAppWaste") + 1
            XMLSchemaPestanINIT.Tables(2).AcceptChanges()
            DataGrid1.DataSource = XMLSchemaPestanINIT.PESTAN_Waste

        End If
    End Sub

    Private Sub LinkSoiltoModel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSoiltoModel.LinkClicked
        ' Copies the chosen reference soil into the model row; its organic carbon becomes FOC,
        ' which feeds the automatic sorption constant.
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("SoilType") = ComboBox1.SelectedValue
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("BulkDensity") = editRefDBDensity.Text
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("Porosity") = editRefePorsity.Text
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("CharCurveCoef") = editREFCharCurve.Text
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("SatHydraCond") = editRefMeanStat.Text
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("FOC") = editREFSoilOrgCC.Text
        TabControl2.SelectedTab = TabControl2.TabPages(0)
    End Sub

    Private Sub LinkPesToModel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkPesToModel.LinkClicked
        ' Copies the chosen reference pesticide's name, solubility and KOC into the model row.
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("Pesticide") = CB_PES_Name.SelectedValue
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("WaterSolubility") = REF_Water_SOL.Text
        XMLSchemaPestanINIT.Tables(0).Rows(0).Item("KOC") = Ref_KOC.Text
        TabControl1.SelectedTab = TabControl1.TabPages(0)
    End Sub

    Private Sub CB_PES_Name_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_PES_Name.SelectedIndexChanged
        ' Keeps the reference pesticide position in step with the combo box so its detail boxes
        ' follow.
        Me.BindingContext(XmlSchema_refData1, "ref_Pesticide").Position = CB_PES_Name.SelectedIndex
    End Sub

    ''' <summary>
    ''' Shows a value that the code sets in the model row in the box bound to it, as .NET's
    ''' CurrencyManager does by itself and Mono's does not.
    ''' </summary>
    Sub showModelValue(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        ' Only bindings whose field name equals the changed column are re-read, so other boxes
        ' keep any text not yet pushed.
        For Each modelValue As Binding In Me.BindingContext(XMLSchemaPestanINIT, "PESTAN").Bindings
            If modelValue.BindingMemberInfo.BindingField = e.Column.ColumnName Then modelValue.ReadValue()
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        mdiForm.saveProject()
    End Sub

    Public Sub closeProj()
        Dim f As New Close
        ' bring form to front
        ' Under Mono, a form behind a maximized one is maximized only when it is activated first.
        Me.Activate()
        Me.WindowState = FormWindowState.Maximized
        Me.Show()
        Me.Activate()


        ' OK saves the parameters, and Cancel sets cancelFlag for the caller to stop the close.
        ' Any other result does neither.
        If Me.saveflag = False Then
            Select Case f.ShowDialog(Me)
                Case Is = Windows.Forms.DialogResult.OK
                    saveParameters()
                    Exit Select

                Case Is = Windows.Forms.DialogResult.Cancel
                    cancelFlag = True
                    Exit Sub

            End Select
        End If
    End Sub
End Class
