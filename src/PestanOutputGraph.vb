' Reads the output files of one project run and shows them as three charts, with a grid of the
' data behind whichever chart is picked from a list. On load, setOptions reads a
' semicolon-separated options line that decides which list entries exist and supplies the depth
' and time used in chart titles. thRoutine then titles the axes, fills three tables of
' XmlSchemaPestanOutput11 from three .DAT files and binds each chart to one table. Because the
' titles read BC_Location and SC_Time, setOptions must run before thRoutine.
Imports SoftwareFX.ChartFX
Imports System.Drawing
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter

Public Class PestanOutputGraph

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal p As ProjectOrg, ByVal midi As MIDImainAPP)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        projOrg = p
        pForm = midi
    End Sub

#End Region

    ''' <summary>
    ''' Supplies actName and actFlderPath, which together give every input file path as folder\name
    ''' plus a suffix.
    ''' </summary>
    Dim projOrg As ProjectOrg
    Dim filename As String
    Dim pForm As MIDImainAPP
    Dim BC_Location As String   'Varibales to deal with the Text showing on the Charts
    Dim SC_Time As String   'Variables to deal with the Text showing on the Charts
    Private Sub PestanOutputGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setOptions()
        thRoutine()
        setCharts(Chart1)
        ' setCharts runs after the data is bound, so it only changes display options and toolbar
        ' or menu entries.
        setCharts(Chart2)
        setCharts(Chart3)
    End Sub
    Public Sub setCharts(ByVal cht As Chart) ' This Procedure sets different options for the chart.
        cht.Chart3D = False
        cht.Printer.ForceColors = True
        cht.MenuBarObj.RemoveAt(4, 1)
        ' Index 15 is removed before index 0 so that the first removal does not shift the position
        ' of the second.
        cht.ToolBarObj.RemoveAt(15, 1)
        cht.ToolBarObj.RemoveAt(0, 1)
    End Sub
    Public Sub LoadOuput()
        Dim s() As String
        Dim fs As FileStream
        Dim r1 As StreamReader
        Dim sLine As String
        Try
            Dim dr(1) As Object
            ' BTC rows are split on single spaces, so padding between columns gives empty tokens,
            ' which is why the last token is used as the value. For example, "  10   0.5" trims to
            ' "10   0.5" and splits to "10", "", "", "0.5", giving time 10 and value "0.5".
            filename = projOrg.actName & "_LEACHBTC.DAT"
            filename = projOrg.actFlderPath + "\" + filename

            fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
            r1 = New StreamReader(fs)
            sLine = r1.ReadLine
            ' In VB an equality test against Nothing treats Nothing as an empty string, so a blank
            ' line ends reading just as end of file does.
            While Not sLine = Nothing
                s = Trim(sLine).Split(Chr(32))
                dr(0) = CType(s(0), Integer)
                dr(1) = s(s.Length - 1)
                XmlSchemaPestanOutput11.Tables(0).Rows.Add(dr)
                sLine = r1.ReadLine
            End While
            r1.Close()
            fs.Close()
            filename = projOrg.actName & "_LEACHFLX.DAT"
            filename = projOrg.actFlderPath + "\" + filename
            fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
            r1 = New StreamReader(fs)
            Dim dr1(3) As Object
            sLine = r1.ReadLine
            While Not sLine = Nothing
                ' FLX lines are read as four fixed columns of 15 characters each, so a line
                ' shorter than 60 characters throws and stops all loading.
                dr1(0) = CType(sLine.Substring(0, 15), Integer)
                dr1(1) = sLine.Substring(15, 15)
                dr1(2) = sLine.Substring(30, 15)
                dr1(3) = sLine.Substring(45, 15)
                XmlSchemaPestanOutput11.Tables(1).Rows.Add(dr1)
                sLine = r1.ReadLine
            End While
            r1.Close()
            fs.Close()
            filename = projOrg.actName & "_SOILCON.DAT"
            filename = projOrg.actFlderPath + "\" + filename
            fs = New FileStream(filename, FileMode.Open, FileAccess.Read)
            r1 = New StreamReader(fs)
            sLine = r1.ReadLine
            While Not sLine = Nothing
                s = Trim(sLine).Split(Chr(32))
                ' Depth is kept as text here, unlike the integer time in the BTC table, because
                ' Chart3 uses this column as point labels.
                dr(0) = s(0)
                dr(1) = s(s.Length - 1)
                XmlSchemaPestanOutput11.Tables(2).Rows.Add(dr)
                sLine = r1.ReadLine
            End While
        Catch ex As Exception
            MsgBox("Please Check Model Output for Errors.", , "VLEACH DATA ERROR")
        Finally
            ' If a file failed to open, r1 may be Nothing, so these closes are wrapped to absorb
            ' the resulting error.
            Try
                r1.Close()
                fs.Close()
            Catch

            End Try
        End Try
    End Sub
    Public Sub setChartAxis() 'This procedure sets the different Options for the Charts
        Chart1.AxisX.Title.Text = "Time (Days)"
        Chart1.AxisY.Title.Text = "Concentration (ppb)"
        ' Every axis title across the three charts copies the font of Chart1's first title.
        Chart1.AxisX.Title.Font = Chart1.Titles(0).Font
        Chart1.AxisY.Title.Font = Chart1.Titles(0).Font
        Chart1.AxisX.Gridlines = True
        Chart1.AxisY.Gridlines = True
        Chart1.Titles(0).Text = "Leachate Breakthrough Curve at " & BC_Location & " cm"
        Chart2.AxisX.Title.Text = "Time (Days)"
        Chart2.AxisY.Title.Text = "Leachate Total Mass (kg)"
        Chart2.AxisX.Title.Font = Chart1.Titles(0).Font
        Chart2.AxisY.Title.Font = Chart1.Titles(0).Font
        Chart2.AxisX.Gridlines = True
        Chart2.AxisY.Gridlines = True
        Chart2.Titles(0).Text = "Leachate Total Mass Flux at " & BC_Location & " cm Depth"
        Chart3.AxisX.Title.Text = "Concentration (ppb)"
        Chart3.AxisY.Title.Text = "Depth (cm)"
        Chart3.AxisX.Title.Font = Chart1.Titles(0).Font
        Chart3.AxisY.Title.Font = Chart1.Titles(0).Font
        Chart3.AxisX.Gridlines = True
        Chart3.AxisY.Gridlines = True
        Chart3.Titles(0).Text = "Leachate Concentration Profile at " & SC_Time & " Days"
    End Sub
    Private Sub setOptions()
        Dim s() As String
        Dim fs As FileStream
        Dim r1 As StreamReader
        Try

            fs = New FileStream(projOrg.actFlderPath + "\GraphOutVariable.var", FileMode.Open, FileAccess.Read)
            r1 = New StreamReader(fs)
            LbSOILIMP.Items.Clear()
            ' Expected fields are flag;depth;flag;time. A "Y" in field 0 enables the two leachate
            ' views and a "Y" in field 2 enables the soil profile.
            s = r1.ReadLine().Split(";"c)
            ' A line with too few fields is reported here, and any entries added before the error
            ' remain in the list.
            Try
                If Trim(s(0)) = "Y" Then
                    LbSOILIMP.Items.Add("Leachate Breakthrough Curve")
                    LbSOILIMP.Items.Add("Leachate Total Mass Flux")
                    BC_Location = Trim(s(1))
                End If
                If Trim(s(2)) = "Y" Then
                    LbSOILIMP.Items.Add("Soil Concentration Profile")
                    SC_Time = Trim(s(3))
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            LbSOILIMP.Visible = True
            ClbGWIMP.Visible = False

        Catch ex As Exception
            ' A missing, unreadable or empty options file is reported, as a short line is above.
            MsgBox(ex.Message)
        End Try
        ' Either stream may be Nothing if opening failed, hence the checks before closing.
        If Not r1 Is Nothing Then r1.Close()
        If Not fs Is Nothing Then fs.Close()
    End Sub
    Public Sub thRoutine()
        Try

            setChartAxis()
            ' LoadOuput reports its own errors, so this handler only receives failures from
            ' setting titles or binding the charts.
            LoadOuput()
            ' Column 0 of each table is the x value and the remaining columns are plotted as
            ' series.
            Chart1.DataType(0) = DataType.XValue
            Chart1.DataType(1) = DataType.Value
            Chart1.DataSource = XmlSchemaPestanOutput11.Tables(0)
            Chart2.DataType(0) = DataType.XValue
            Chart2.DataType(1) = DataType.Value
            Chart2.DataType(2) = DataType.Value
            Chart2.DataType(3) = DataType.Value
            Chart2.DataSource = XmlSchemaPestanOutput11.Tables(1)
            Chart3.DataType(1) = DataType.Value
            Chart3.DataType(0) = DataType.XValue
            ' This later assignment replaces XValue, so the depth column ends up as category
            ' labels.
            Chart3.DataType(0) = DataType.Label
            Chart3.DataSource = XmlSchemaPestanOutput11.Tables(2)

        Catch

            MsgBox("Please check Model Output files for Errors", , " Not A Number Error")

        End Try
    End Sub
    Private Sub LbSOILIMP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbSOILIMP.SelectedIndexChanged
        ' The case strings must match the list text added in setOptions exactly. Each choice shows
        ' one chart and points the grid at the same table.
        Select Case LbSOILIMP.SelectedItem

            Case "Leachate Breakthrough Curve"
                Chart1.Visible = True
                Chart2.Visible = False
                Chart3.Visible = False
                DataGrid1.DataSource = XmlSchemaPestanOutput11.Tables(0)

            Case "Leachate Total Mass Flux"
                Chart1.Visible = False
                Chart2.Visible = True
                Chart3.Visible = False
                DataGrid1.DataSource = XmlSchemaPestanOutput11.Tables(1)

            Case "Soil Concentration Profile"
                Chart1.Visible = False
                Chart2.Visible = False
                Chart3.Visible = True

                DataGrid1.DataSource = XmlSchemaPestanOutput11.Tables(2)

        End Select
    End Sub

End Class
