<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PestanOutputGraph
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ImageBorder1 As SoftwareFX.ChartFX.Borders.ImageBorder = New SoftwareFX.ChartFX.Borders.ImageBorder(CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType))
        Dim ImageBorder2 As SoftwareFX.ChartFX.Borders.ImageBorder
        Dim ImageBorder3 As SoftwareFX.ChartFX.Borders.ImageBorder
        Dim resources As System.Resources.ResourceManager
        Dim SeriesAttributes1 As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes10 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes11 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes12 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes2 As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes3 As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes4 As SoftwareFX.ChartFX.SeriesAttributes = New SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes5 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes6 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes7 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes8 As SoftwareFX.ChartFX.SeriesAttributes
        Dim SeriesAttributes9 As SoftwareFX.ChartFX.SeriesAttributes
        Dim TitleDockable1 As SoftwareFX.ChartFX.TitleDockable = New SoftwareFX.ChartFX.TitleDockable
        ImageBorder2 = New SoftwareFX.ChartFX.Borders.ImageBorder(CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType))
        SeriesAttributes5 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes6 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes7 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes8 = New SoftwareFX.ChartFX.SeriesAttributes
        Dim TitleDockable2 As SoftwareFX.ChartFX.TitleDockable = New SoftwareFX.ChartFX.TitleDockable
        ImageBorder3 = New SoftwareFX.ChartFX.Borders.ImageBorder(CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType))
        SeriesAttributes9 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes10 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes11 = New SoftwareFX.ChartFX.SeriesAttributes
        SeriesAttributes12 = New SoftwareFX.ChartFX.SeriesAttributes
        Dim TitleDockable3 As SoftwareFX.ChartFX.TitleDockable = New SoftwareFX.ChartFX.TitleDockable
        resources = New System.Resources.ResourceManager(GetType(PestanOutputGraph))
        Me.Chart1 = New SoftwareFX.ChartFX.Chart
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Chart2 = New SoftwareFX.ChartFX.Chart
        Me.Chart3 = New SoftwareFX.ChartFX.Chart
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LbSOILIMP = New System.Windows.Forms.ListBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LblGWIMP = New System.Windows.Forms.Label
        Me.ClbGWIMP = New System.Windows.Forms.CheckedListBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.XmlSchemaPestanOutput11 = New PestanGUI.XMLSchemaPestanOutput1
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.XmlSchemaPestanOutput11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        '
        '
        '
        Me.Chart1.AxisX.Gridlines = True
        Me.Chart1.AxisX.LabelAngle = CType(90, Short)
        Me.Chart1.AxisX.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        Me.Chart1.AxisX.MinorGridlines = True
        Me.Chart1.AxisX.Notify = True
        '
        '
        '
        Me.Chart1.AxisY.Gridlines = True
        Me.Chart1.AxisY.LabelsFormat.Decimals = 4
        Me.Chart1.AxisY.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        ImageBorder1.Type = CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType)
        Me.Chart1.BorderObject = ImageBorder1
        Me.Chart1.Chart3D = True
        Me.Chart1.DesignTimeData = "C:\Program Files\ChartFX for .NET 6.2\Wizard\StripesCurves.txt"
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart1.Gallery = CType(1, SoftwareFX.ChartFX.Gallery)
        Me.Chart1.MarkerSize = CType(2, Short)
        Me.Chart1.MenuBar = True
        Me.Chart1.Name = "Chart1"
        Me.Chart1.NSeries = 4
        Me.Chart1.NValues = 12
        SeriesAttributes1.LineWidth = CType(3, Short)
        SeriesAttributes2.LineWidth = CType(3, Short)
        SeriesAttributes3.LineWidth = CType(3, Short)
        SeriesAttributes4.LineWidth = CType(3, Short)
        Me.Chart1.Series.AddRange(New SoftwareFX.ChartFX.SeriesAttributes() {SeriesAttributes1, SeriesAttributes2, SeriesAttributes3, SeriesAttributes4})
        Me.Chart1.Size = New System.Drawing.Size(539, 612)
        Me.Chart1.TabIndex = 0
        TitleDockable1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TitleDockable1.Text = "Groundwater Impact"
        Me.Chart1.Titles.AddRange(New SoftwareFX.ChartFX.TitleDockable() {TitleDockable1})
        Me.Chart1.ToolBar = True
        Me.Chart1.View3D = True
        Me.Chart1.View3DDepth = 200
        Me.Chart1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton2, Me.RadioButton1, Me.Label1, Me.CheckBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 160)
        Me.Panel1.TabIndex = 1
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(8, 72)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "Soil Concentration Profile"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Ground Water Impact"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Data Source"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(8, 120)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Freeze Scale"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(189, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(547, 638)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart1, Me.Chart2, Me.Chart3})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(539, 612)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Graphical Output"
        '
        'Chart2
        '
        '
        '
        '
        Me.Chart2.AxisX.Gridlines = True
        Me.Chart2.AxisX.LabelAngle = CType(90, Short)
        Me.Chart2.AxisX.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        Me.Chart2.AxisX.MinorGridlines = True
        Me.Chart2.AxisX.Notify = True
        '
        '
        '
        Me.Chart2.AxisY.Gridlines = True
        Me.Chart2.AxisY.LabelsFormat.Decimals = 4
        Me.Chart2.AxisY.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        ImageBorder2.Type = CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType)
        Me.Chart2.BorderObject = ImageBorder2
        Me.Chart2.Chart3D = True
        Me.Chart2.DesignTimeData = "C:\Program Files\ChartFX for .NET 6.2\Wizard\StripesCurves.txt"
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart2.Gallery = CType(1, SoftwareFX.ChartFX.Gallery)
        Me.Chart2.MarkerSize = CType(2, Short)
        Me.Chart2.MenuBar = True
        Me.Chart2.Name = "Chart2"
        Me.Chart2.NSeries = 4
        Me.Chart2.NValues = 12
        SeriesAttributes5.LineWidth = CType(3, Short)
        SeriesAttributes6.LineWidth = CType(3, Short)
        SeriesAttributes7.LineWidth = CType(3, Short)
        SeriesAttributes8.LineWidth = CType(3, Short)
        Me.Chart2.Series.AddRange(New SoftwareFX.ChartFX.SeriesAttributes() {SeriesAttributes5, SeriesAttributes6, SeriesAttributes7, SeriesAttributes8})
        Me.Chart2.SerLegBox = True
        Me.Chart2.Size = New System.Drawing.Size(539, 612)
        Me.Chart2.TabIndex = 1
        TitleDockable2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TitleDockable2.Text = "Groundwater Impact"
        Me.Chart2.Titles.AddRange(New SoftwareFX.ChartFX.TitleDockable() {TitleDockable2})
        Me.Chart2.ToolBar = True
        Me.Chart2.View3D = True
        Me.Chart2.View3DDepth = 200
        Me.Chart2.Visible = False
        '
        'Chart3
        '
        '
        '
        '
        Me.Chart3.AxisX.Gridlines = True
        Me.Chart3.AxisX.LabelAngle = CType(90, Short)
        Me.Chart3.AxisX.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        Me.Chart3.AxisX.MinorGridlines = True
        Me.Chart3.AxisX.Notify = True
        '
        '
        '
        Me.Chart3.AxisY.Gridlines = True
        Me.Chart3.AxisY.LabelsFormat.Decimals = 4
        Me.Chart3.AxisY.LabelsFormat.Format = CType(1, SoftwareFX.ChartFX.AxisFormat)
        ImageBorder3.Type = CType(14, SoftwareFX.ChartFX.Borders.ImageBorderType)
        Me.Chart3.BorderObject = ImageBorder3
        Me.Chart3.Chart3D = True
        Me.Chart3.DesignTimeData = "C:\Program Files\ChartFX for .NET 6.2\Wizard\StripesCurves.txt"
        Me.Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart3.Gallery = CType(1, SoftwareFX.ChartFX.Gallery)
        Me.Chart3.MarkerSize = CType(2, Short)
        Me.Chart3.MenuBar = True
        Me.Chart3.Name = "Chart3"
        Me.Chart3.NSeries = 0
        Me.Chart3.NValues = 0
        SeriesAttributes9.LineWidth = CType(3, Short)
        SeriesAttributes10.LineWidth = CType(3, Short)
        SeriesAttributes11.LineWidth = CType(3, Short)
        SeriesAttributes12.LineWidth = CType(3, Short)
        Me.Chart3.Series.AddRange(New SoftwareFX.ChartFX.SeriesAttributes() {SeriesAttributes9, SeriesAttributes10, SeriesAttributes11, SeriesAttributes12})
        Me.Chart3.Size = New System.Drawing.Size(539, 612)
        Me.Chart3.TabIndex = 2
        TitleDockable3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TitleDockable3.Text = "Groundwater Impact"
        Me.Chart3.Titles.AddRange(New SoftwareFX.ChartFX.TitleDockable() {TitleDockable3})
        Me.Chart3.ToolBar = True
        Me.Chart3.View3D = True
        Me.Chart3.View3DDepth = 200
        Me.Chart3.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(539, 612)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Graphical Data"
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionText = "Raw File Data"
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreferredColumnWidth = 140
        Me.DataGrid1.Size = New System.Drawing.Size(539, 612)
        Me.DataGrid1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LbSOILIMP, Me.Panel3, Me.LblGWIMP, Me.ClbGWIMP})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(184, 638)
        Me.Panel2.TabIndex = 3
        Me.Panel2.Visible = False
        '
        'LbSOILIMP
        '
        Me.LbSOILIMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbSOILIMP.Location = New System.Drawing.Point(0, 24)
        Me.LbSOILIMP.Name = "LbSOILIMP"
        Me.LbSOILIMP.Size = New System.Drawing.Size(184, 446)
        Me.LbSOILIMP.TabIndex = 2
        Me.LbSOILIMP.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 478)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(184, 160)
        Me.Panel3.TabIndex = 3
        '
        'LblGWIMP
        '
        Me.LblGWIMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblGWIMP.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblGWIMP.Name = "LblGWIMP"
        Me.LblGWIMP.Size = New System.Drawing.Size(184, 24)
        Me.LblGWIMP.TabIndex = 0
        Me.LblGWIMP.Text = "Chart Data Options"
        Me.LblGWIMP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClbGWIMP
        '
        Me.ClbGWIMP.CheckOnClick = True
        Me.ClbGWIMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClbGWIMP.Name = "ClbGWIMP"
        Me.ClbGWIMP.Size = New System.Drawing.Size(184, 634)
        Me.ClbGWIMP.TabIndex = 1
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter1.Location = New System.Drawing.Point(184, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(5, 638)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = False
        '
        'XmlSchemaPestanOutput11
        '
        Me.XmlSchemaPestanOutput11.DataSetName = "XMLSchemaPestanOutput1"
        Me.XmlSchemaPestanOutput11.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchemaPestanOutput11.Namespace = "http://tempuri.org/XMLSchemaPestanOutput1.xsd"
        '
        'PestanOutputGraph
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 638)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.Splitter1, Me.Panel2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PestanOutputGraph"
        Me.Text = "Graphical Output"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.XmlSchemaPestanOutput11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblGWIMP As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ClbGWIMP As System.Windows.Forms.CheckedListBox
    Friend WithEvents LbSOILIMP As System.Windows.Forms.ListBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents XmlSchemaPestanOutput11 As PestanGUI.XMLSchemaPestanOutput1
    Friend WithEvents Chart2 As SoftwareFX.ChartFX.Chart
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Chart3 As SoftwareFX.ChartFX.Chart
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Chart1 As SoftwareFX.ChartFX.Chart
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
End Class
