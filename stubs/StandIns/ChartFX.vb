' Stand-in for the SoftwareFX ChartFX chart control, a renderer that is not to be had here. It has
' only the members the graph form sets, and draws just what it is given: the DataSource table's
' columns whose DataType is Value as lines against the column whose DataType is XValue or Label
' (or the row number), with the chart title, the axis titles and gridlines.
Namespace SoftwareFX.ChartFX

    Public Enum DataType
        NotUsed = 0
        XValue = 1
        Value = 2
        Label = 3
    End Enum

    Public Enum AxisFormat
        None = 0
        Number = 1
    End Enum

    Public Enum Gallery
        None = 0
        Lines = 1
    End Enum

    Public Class SeriesAttributes
        Public LineWidth As Short = 1
    End Class

    Public Class TitleDockable
        Public Font As Font = Control.DefaultFont
        Public Text As String = ""
    End Class

    Public Class LabelsFormat
        Public Format As AxisFormat
        Public Decimals As Integer
    End Class

    Public Class Axis
        Public Title As New TitleDockable
        Public LabelsFormat As New LabelsFormat
        Public Gridlines As Boolean
        Public MinorGridlines As Boolean
        Public LabelAngle As Short
        Public Notify As Boolean
    End Class

    Public Class Printer
        Public ForceColors As Boolean
    End Class

    ' The chart's menu and tool bars are not drawn; RemoveAt only forgets items.
    Public Class CommandBar
        Public Sub RemoveAt(ByVal index As Integer, ByVal count As Integer)
        End Sub
    End Class

    Public Class Chart
        Inherits Control

        Public AxisX As New Axis
        Public AxisY As New Axis
        Public Titles As New List(Of TitleDockable)
        Public Series As New List(Of SeriesAttributes)
        Public Printer As New ChartFX.Printer
        Public MenuBarObj As New CommandBar
        Public ToolBarObj As New CommandBar
        ''' <summary>
        ''' OnPaint never reads Chart3D, View3D, MenuBar, ToolBar, SerLegBox, NSeries, NValues,
        ''' MarkerSize, Gallery or BorderObject, so this stub always draws flat lines without
        ''' markers or legend, unlike ChartFX, which applies them.
        ''' </summary>
        Public Chart3D, View3D, MenuBar, ToolBar, SerLegBox As Boolean
        Public View3DDepth, NSeries, NValues As Integer
        Public MarkerSize As Short
        Public Gallery As ChartFX.Gallery
        Public BorderObject As Object
        Public DesignTimeData As String
        Private types As New Dictionary(Of Integer, ChartFX.DataType)
        Private table As DataTable

        Public Sub New()
            BackColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property DataType(ByVal column As Integer) As ChartFX.DataType
            Get
                If types.ContainsKey(column) Then Return types(column)
                Return ChartFX.DataType.NotUsed
            End Get
            Set(ByVal value As ChartFX.DataType)
                types(column) = value
                Invalidate()
            End Set
        End Property

        Public Property DataSource() As Object
            Get
                Return table
            End Get
            Set(ByVal value As Object)
                table = value
                Invalidate()
            End Set
        End Property

        Private Function Number(ByVal row As DataRow, ByVal column As Integer) As Double
            Dim v As Double
            Double.TryParse(Convert.ToString(row(column)).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v)
            Return v
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim title As String = ""
            If Titles.Count > 0 Then title = Titles(0).Text
            Dim titleFont As Font = If(Titles.Count > 0, Titles(0).Font, Font)
            g.DrawString(title, titleFont, Brushes.Black, New RectangleF(0, 4, Width, 30), New StringFormat With {.Alignment = StringAlignment.Center})
            Dim plot As New Rectangle(80, 44, Width - 110, Height - 104)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            g.DrawString(AxisX.Title.Text, Font, Brushes.Black, New RectangleF(plot.Left, plot.Bottom + 26, plot.Width, 20), New StringFormat With {.Alignment = StringAlignment.Center})
            g.TranslateTransform(8, plot.Top + plot.Height \ 2)
            g.RotateTransform(-90)
            g.DrawString(AxisY.Title.Text, Font, Brushes.Black, New RectangleF(-plot.Height \ 2, 0, plot.Height, 20), New StringFormat With {.Alignment = StringAlignment.Center})
            g.ResetTransform()
            g.DrawRectangle(Pens.Black, plot)
            If table Is Nothing OrElse table.Rows.Count = 0 Then Return

            Dim xColumn As Integer = -1
            Dim yColumns As New List(Of Integer)
            For c As Integer = 0 To table.Columns.Count - 1
                If DataType(c) = ChartFX.DataType.XValue Or DataType(c) = ChartFX.DataType.Label Then xColumn = c
                If DataType(c) = ChartFX.DataType.Value Then yColumns.Add(c)
            Next
            Dim n As Integer = table.Rows.Count
            Dim xs(n - 1) As Double
            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue
            Dim yMin As Double = Double.MaxValue, yMax As Double = Double.MinValue
            For i As Integer = 0 To n - 1
                xs(i) = If(xColumn < 0, i + 1, Number(table.Rows(i), xColumn))
                xMin = Math.Min(xMin, xs(i)) : xMax = Math.Max(xMax, xs(i))
                For Each c As Integer In yColumns
                    yMin = Math.Min(yMin, Number(table.Rows(i), c)) : yMax = Math.Max(yMax, Number(table.Rows(i), c))
                Next
            Next
            If yColumns.Count = 0 Then Return
            If xMax = xMin Then xMax = xMin + 1
            If yMax = yMin Then yMax = yMin + 1

            ' Five gridlines each way, labelled with their values.
            For k As Integer = 0 To 5
                Dim gx As Single = plot.Left + CSng(plot.Width * k / 5)
                Dim gy As Single = plot.Bottom - CSng(plot.Height * k / 5)
                If AxisX.Gridlines Then g.DrawLine(Pens.LightGray, gx, plot.Top, gx, plot.Bottom)
                If AxisY.Gridlines Then g.DrawLine(Pens.LightGray, plot.Left, gy, plot.Right, gy)
                ' Tick labels always use the G4 format, because this stub ignores
                ' AxisX.LabelsFormat and AxisY.LabelsFormat, unlike ChartFX, which formats labels
                ' by their Format and Decimals.
                g.DrawString((xMin + (xMax - xMin) * k / 5).ToString("G4"), Font, Brushes.Black, gx - 15, plot.Bottom + 4)
                g.DrawString((yMin + (yMax - yMin) * k / 5).ToString("G4"), Font, Brushes.Black, 20, gy - 6)
            Next
            Dim colors() As Color = {Color.Blue, Color.Red, Color.Green, Color.Orange}
            For s As Integer = 0 To yColumns.Count - 1
                Dim width As Single = If(s < Series.Count, Series(s).LineWidth, 1)
                Dim pen As New Pen(colors(s Mod colors.Length), width)
                Dim points(n - 1) As PointF
                For i As Integer = 0 To n - 1
                    points(i) = New PointF(plot.Left + CSng((xs(i) - xMin) / (xMax - xMin) * plot.Width),
                                           plot.Bottom - CSng((Number(table.Rows(i), yColumns(s)) - yMin) / (yMax - yMin) * plot.Height))
                Next
                If n > 1 Then g.DrawLines(pen, points) Else g.DrawEllipse(pen, points(0).X - 2, points(0).Y - 2, 4, 4)
                pen.Dispose()
            Next
        End Sub

    End Class

    Namespace Borders

        Public Enum ImageBorderType
            None = 0
            Embed = 14
        End Enum

        Public Class ImageBorder
            Public Type As ImageBorderType
            Public Sub New(ByVal type As ImageBorderType)
                Me.Type = type
            End Sub
        End Class

    End Namespace

End Namespace
