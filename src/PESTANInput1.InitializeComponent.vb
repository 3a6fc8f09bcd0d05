Partial Public Class PESTANInput1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim AppSettings As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PESTANInput1))
        Me.XMLSchemaPestanINIT = New PestanGUI.XMLSchemaPestanINIT
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWaterSolubility = New System.Windows.Forms.Label
        Me.lblRecharge = New System.Windows.Forms.Label
        Me.lblSorptionConstant = New System.Windows.Forms.Label
        Me.lblSPDegRateConst = New System.Windows.Forms.Label
        Me.lblLPDegRateConst = New System.Windows.Forms.Label
        Me.lblBulkDensity = New System.Windows.Forms.Label
        Me.lblPorosity = New System.Windows.Forms.Label
        Me.lblCharCurveCoef = New System.Windows.Forms.Label
        Me.lblSatHydraCond = New System.Windows.Forms.Label
        Me.lblDispersionCoef = New System.Windows.Forms.Label
        Me.lblMinX = New System.Windows.Forms.Label
        Me.editTitle = New System.Windows.Forms.TextBox
        Me.editWaterSolubility = New System.Windows.Forms.TextBox
        Me.editRecharge = New System.Windows.Forms.TextBox
        Me.editSorptionConstant = New System.Windows.Forms.TextBox
        Me.editSPDegRateConst = New System.Windows.Forms.TextBox
        Me.editLPDegRateConst = New System.Windows.Forms.TextBox
        Me.editBulkDensity = New System.Windows.Forms.TextBox
        Me.editPorosity = New System.Windows.Forms.TextBox
        Me.editCharCurveCoef = New System.Windows.Forms.TextBox
        Me.editSatHydraCond = New System.Windows.Forms.TextBox
        Me.editDispersionCoef = New System.Windows.Forms.TextBox
        Me.editMinX = New System.Windows.Forms.TextBox
        Me.lblMaxX = New System.Windows.Forms.Label
        Me.lblMinTime = New System.Windows.Forms.Label
        Me.lblMaxTime = New System.Windows.Forms.Label
        Me.lblnumOutTimeInterval = New System.Windows.Forms.Label
        Me.lblNumAppWaste = New System.Windows.Forms.Label
        Me.lblBT_Curve_Loc = New System.Windows.Forms.Label
        Me.lblSD_Profile_Time = New System.Windows.Forms.Label
        Me.editMaxX = New System.Windows.Forms.TextBox
        Me.editMinTime = New System.Windows.Forms.TextBox
        Me.editMaxTime = New System.Windows.Forms.TextBox
        Me.editnumOutTimeInterval = New System.Windows.Forms.TextBox
        Me.editNumAppWaste = New System.Windows.Forms.TextBox
        Me.editBT_Curve_Opt = New System.Windows.Forms.TextBox
        Me.editBT_Curve_Loc = New System.Windows.Forms.TextBox
        Me.editSD_Profile_Opt = New System.Windows.Forms.TextBox
        Me.editSD_Profile_Time = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGrid3 = New System.Windows.Forms.DataGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LinkDelete = New System.Windows.Forms.LinkLabel
        Me.Linkadd = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Pest = New System.Windows.Forms.TabPage
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.editKOC = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.ref_Pest = New System.Windows.Forms.TabPage
        Me.REF_Water_SOL = New System.Windows.Forms.TextBox
        Me.XmlSchema_refData1 = New PestanGUI.XMLSchema_refData
        Me.Ref_KOC = New System.Windows.Forms.TextBox
        Me.CB_PES_Name = New System.Windows.Forms.ComboBox
        Me.LinkPesToModel = New System.Windows.Forms.LinkLabel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.DataGrid4 = New System.Windows.Forms.DataGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.DataGrid5 = New System.Windows.Forms.DataGrid
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.ModelSoil = New System.Windows.Forms.TabPage
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.editFOC = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.ref_ModelSoil = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.editRefDBDensity = New System.Windows.Forms.TextBox
        Me.LinkSoiltoModel = New System.Windows.Forms.LinkLabel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.DataGrid8 = New System.Windows.Forms.DataGrid
        Me.LabMeanStat = New System.Windows.Forms.Label
        Me.editRefMeanStat = New System.Windows.Forms.TextBox
        Me.editREFSoilOrgCC = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.editREFCharCurve = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.editRefePorsity = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.DataGrid6 = New System.Windows.Forms.DataGrid
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DataGrid7 = New System.Windows.Forms.DataGrid
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        CType(Me.XMLSchemaPestanINIT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Pest.SuspendLayout()
        Me.ref_Pest.SuspendLayout()
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.ModelSoil.SuspendLayout()
        Me.ref_ModelSoil.SuspendLayout()
        CType(Me.DataGrid8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGrid7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XMLSchemaPestanINIT
        '
        Me.XMLSchemaPestanINIT.DataSetName = "XMLSchemaPestanINIT"
        Me.XMLSchemaPestanINIT.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XMLSchemaPestanINIT.Namespace = "http://tempuri.org/XMLSchemaPestanINIT.xsd"
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(0, 24)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title"
        '
        'lblWaterSolubility
        '
        Me.lblWaterSolubility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWaterSolubility.Location = New System.Drawing.Point(0, 80)
        Me.lblWaterSolubility.Name = "lblWaterSolubility"
        Me.lblWaterSolubility.Size = New System.Drawing.Size(212, 20)
        Me.lblWaterSolubility.TabIndex = 2
        Me.lblWaterSolubility.Text = "Water Solubility"
        '
        'lblRecharge
        '
        Me.lblRecharge.Location = New System.Drawing.Point(0, 56)
        Me.lblRecharge.Name = "lblRecharge"
        Me.lblRecharge.Size = New System.Drawing.Size(120, 16)
        Me.lblRecharge.TabIndex = 3
        Me.lblRecharge.Text = "Recharge Rate"
        '
        'lblSorptionConstant
        '
        Me.lblSorptionConstant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSorptionConstant.Name = "lblSorptionConstant"
        Me.lblSorptionConstant.Size = New System.Drawing.Size(216, 20)
        Me.lblSorptionConstant.TabIndex = 4
        Me.lblSorptionConstant.Text = "   Sorption Constant (Kd)"
        Me.lblSorptionConstant.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSPDegRateConst
        '
        Me.lblSPDegRateConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSPDegRateConst.Location = New System.Drawing.Point(0, 20)
        Me.lblSPDegRateConst.Name = "lblSPDegRateConst"
        Me.lblSPDegRateConst.Size = New System.Drawing.Size(212, 20)
        Me.lblSPDegRateConst.TabIndex = 5
        Me.lblSPDegRateConst.Text = "Solid Phase Degradation Rate Constant"
        '
        'lblLPDegRateConst
        '
        Me.lblLPDegRateConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLPDegRateConst.Location = New System.Drawing.Point(0, 40)
        Me.lblLPDegRateConst.Name = "lblLPDegRateConst"
        Me.lblLPDegRateConst.Size = New System.Drawing.Size(212, 20)
        Me.lblLPDegRateConst.TabIndex = 6
        Me.lblLPDegRateConst.Text = "Liquid Phase Degradation Rate Constant"
        '
        'lblBulkDensity
        '
        Me.lblBulkDensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBulkDensity.Location = New System.Drawing.Point(0, 20)
        Me.lblBulkDensity.Name = "lblBulkDensity"
        Me.lblBulkDensity.Size = New System.Drawing.Size(176, 20)
        Me.lblBulkDensity.TabIndex = 7
        Me.lblBulkDensity.Text = "BulkDensity"
        '
        'lblPorosity
        '
        Me.lblPorosity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPorosity.Location = New System.Drawing.Point(0, 40)
        Me.lblPorosity.Name = "lblPorosity"
        Me.lblPorosity.Size = New System.Drawing.Size(176, 20)
        Me.lblPorosity.TabIndex = 8
        Me.lblPorosity.Text = "Saturated Water Content"
        '
        'lblCharCurveCoef
        '
        Me.lblCharCurveCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCharCurveCoef.Location = New System.Drawing.Point(0, 60)
        Me.lblCharCurveCoef.Name = "lblCharCurveCoef"
        Me.lblCharCurveCoef.Size = New System.Drawing.Size(176, 20)
        Me.lblCharCurveCoef.TabIndex = 9
        Me.lblCharCurveCoef.Text = "Characteristic Curve Coefficient"
        '
        'lblSatHydraCond
        '
        Me.lblSatHydraCond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSatHydraCond.Location = New System.Drawing.Point(0, 80)
        Me.lblSatHydraCond.Name = "lblSatHydraCond"
        Me.lblSatHydraCond.Size = New System.Drawing.Size(176, 20)
        Me.lblSatHydraCond.TabIndex = 10
        Me.lblSatHydraCond.Text = "Saturated Hydraulic Conductivity"
        '
        'lblDispersionCoef
        '
        Me.lblDispersionCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispersionCoef.Location = New System.Drawing.Point(0, 60)
        Me.lblDispersionCoef.Name = "lblDispersionCoef"
        Me.lblDispersionCoef.Size = New System.Drawing.Size(212, 20)
        Me.lblDispersionCoef.TabIndex = 11
        Me.lblDispersionCoef.Text = "Dispersion Coefficient"
        '
        'lblMinX
        '
        Me.lblMinX.Location = New System.Drawing.Point(0, 80)
        Me.lblMinX.Name = "lblMinX"
        Me.lblMinX.Size = New System.Drawing.Size(120, 23)
        Me.lblMinX.TabIndex = 12
        Me.lblMinX.Text = "Minimum x-value"
        '
        'editTitle
        '
        Me.editTitle.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.Title"))
        Me.editTitle.Location = New System.Drawing.Point(32, 24)
        Me.editTitle.Name = "editTitle"
        Me.editTitle.Size = New System.Drawing.Size(464, 20)
        Me.editTitle.TabIndex = 0
        Me.editTitle.Text = ""
        '
        'editWaterSolubility
        '
        Me.editWaterSolubility.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editWaterSolubility.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.WaterSolubility"))
        Me.editWaterSolubility.Location = New System.Drawing.Point(212, 80)
        Me.editWaterSolubility.Name = "editWaterSolubility"
        Me.editWaterSolubility.TabIndex = 4
        Me.editWaterSolubility.Text = ""
        '
        'editRecharge
        '
        Me.editRecharge.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.Recharge"))
        Me.editRecharge.Location = New System.Drawing.Point(104, 56)
        Me.editRecharge.Name = "editRecharge"
        Me.editRecharge.TabIndex = 1
        Me.editRecharge.Text = ""
        '
        'editSorptionConstant
        '
        Me.editSorptionConstant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editSorptionConstant.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SorptionConstant"))
        Me.editSorptionConstant.Location = New System.Drawing.Point(216, 0)
        Me.editSorptionConstant.Name = "editSorptionConstant"
        Me.editSorptionConstant.Size = New System.Drawing.Size(104, 20)
        Me.editSorptionConstant.TabIndex = 0
        Me.editSorptionConstant.Text = ""
        '
        'editSPDegRateConst
        '
        Me.editSPDegRateConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editSPDegRateConst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SPDegRateConst"))
        Me.editSPDegRateConst.Location = New System.Drawing.Point(212, 20)
        Me.editSPDegRateConst.Name = "editSPDegRateConst"
        Me.editSPDegRateConst.TabIndex = 1
        Me.editSPDegRateConst.Text = ""
        '
        'editLPDegRateConst
        '
        Me.editLPDegRateConst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editLPDegRateConst.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.LPDegRateConst"))
        Me.editLPDegRateConst.Location = New System.Drawing.Point(212, 40)
        Me.editLPDegRateConst.Name = "editLPDegRateConst"
        Me.editLPDegRateConst.TabIndex = 2
        Me.editLPDegRateConst.Text = ""
        '
        'editBulkDensity
        '
        Me.editBulkDensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editBulkDensity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.BulkDensity"))
        Me.editBulkDensity.Location = New System.Drawing.Point(176, 20)
        Me.editBulkDensity.Name = "editBulkDensity"
        Me.editBulkDensity.Size = New System.Drawing.Size(88, 20)
        Me.editBulkDensity.TabIndex = 1
        Me.editBulkDensity.Text = ""
        '
        'editPorosity
        '
        Me.editPorosity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editPorosity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.Porosity"))
        Me.editPorosity.Location = New System.Drawing.Point(176, 40)
        Me.editPorosity.Name = "editPorosity"
        Me.editPorosity.Size = New System.Drawing.Size(88, 20)
        Me.editPorosity.TabIndex = 2
        Me.editPorosity.Text = ""
        '
        'editCharCurveCoef
        '
        Me.editCharCurveCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editCharCurveCoef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.CharCurveCoef"))
        Me.editCharCurveCoef.Location = New System.Drawing.Point(176, 60)
        Me.editCharCurveCoef.Name = "editCharCurveCoef"
        Me.editCharCurveCoef.Size = New System.Drawing.Size(88, 20)
        Me.editCharCurveCoef.TabIndex = 3
        Me.editCharCurveCoef.Text = ""
        '
        'editSatHydraCond
        '
        Me.editSatHydraCond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editSatHydraCond.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SatHydraCond"))
        Me.editSatHydraCond.Location = New System.Drawing.Point(176, 80)
        Me.editSatHydraCond.Name = "editSatHydraCond"
        Me.editSatHydraCond.Size = New System.Drawing.Size(88, 20)
        Me.editSatHydraCond.TabIndex = 4
        Me.editSatHydraCond.Text = ""
        '
        'editDispersionCoef
        '
        Me.editDispersionCoef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editDispersionCoef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.DispersionCoef"))
        Me.editDispersionCoef.Location = New System.Drawing.Point(212, 60)
        Me.editDispersionCoef.Name = "editDispersionCoef"
        Me.editDispersionCoef.TabIndex = 3
        Me.editDispersionCoef.Text = ""
        '
        'editMinX
        '
        Me.editMinX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.MinX"))
        Me.editMinX.Location = New System.Drawing.Point(104, 80)
        Me.editMinX.Name = "editMinX"
        Me.editMinX.TabIndex = 2
        Me.editMinX.Text = ""
        '
        'lblMaxX
        '
        Me.lblMaxX.Location = New System.Drawing.Point(0, 104)
        Me.lblMaxX.Name = "lblMaxX"
        Me.lblMaxX.Size = New System.Drawing.Size(120, 23)
        Me.lblMaxX.TabIndex = 25
        Me.lblMaxX.Text = "Maximum x-value"
        '
        'lblMinTime
        '
        Me.lblMinTime.Location = New System.Drawing.Point(0, 128)
        Me.lblMinTime.Name = "lblMinTime"
        Me.lblMinTime.Size = New System.Drawing.Size(112, 16)
        Me.lblMinTime.TabIndex = 26
        Me.lblMinTime.Text = "Minimum Time value"
        '
        'lblMaxTime
        '
        Me.lblMaxTime.Location = New System.Drawing.Point(0, 152)
        Me.lblMaxTime.Name = "lblMaxTime"
        Me.lblMaxTime.Size = New System.Drawing.Size(112, 24)
        Me.lblMaxTime.TabIndex = 27
        Me.lblMaxTime.Text = "Maximum Time value"
        '
        'lblnumOutTimeInterval
        '
        Me.lblnumOutTimeInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnumOutTimeInterval.Location = New System.Drawing.Point(312, 48)
        Me.lblnumOutTimeInterval.Name = "lblnumOutTimeInterval"
        Me.lblnumOutTimeInterval.Size = New System.Drawing.Size(152, 24)
        Me.lblnumOutTimeInterval.TabIndex = 28
        Me.lblnumOutTimeInterval.Text = "Output Time Intervals (Days)"
        Me.lblnumOutTimeInterval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNumAppWaste
        '
        Me.lblNumAppWaste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNumAppWaste.Location = New System.Drawing.Point(256, 24)
        Me.lblNumAppWaste.Name = "lblNumAppWaste"
        Me.lblNumAppWaste.Size = New System.Drawing.Size(160, 20)
        Me.lblNumAppWaste.TabIndex = 29
        Me.lblNumAppWaste.Text = "Number of Waste Applications"
        Me.lblNumAppWaste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBT_Curve_Loc
        '
        Me.lblBT_Curve_Loc.Location = New System.Drawing.Point(8, 74)
        Me.lblBT_Curve_Loc.Name = "lblBT_Curve_Loc"
        Me.lblBT_Curve_Loc.Size = New System.Drawing.Size(80, 23)
        Me.lblBT_Curve_Loc.TabIndex = 33
        Me.lblBT_Curve_Loc.Text = "Location (cm)"
        '
        'lblSD_Profile_Time
        '
        Me.lblSD_Profile_Time.Location = New System.Drawing.Point(8, 50)
        Me.lblSD_Profile_Time.Name = "lblSD_Profile_Time"
        Me.lblSD_Profile_Time.Size = New System.Drawing.Size(100, 16)
        Me.lblSD_Profile_Time.TabIndex = 35
        Me.lblSD_Profile_Time.Text = "Time (Days)"
        '
        'editMaxX
        '
        Me.editMaxX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.MaxX"))
        Me.editMaxX.Location = New System.Drawing.Point(104, 104)
        Me.editMaxX.Name = "editMaxX"
        Me.editMaxX.TabIndex = 3
        Me.editMaxX.Text = ""
        '
        'editMinTime
        '
        Me.editMinTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.MinTime"))
        Me.editMinTime.Location = New System.Drawing.Point(104, 128)
        Me.editMinTime.Name = "editMinTime"
        Me.editMinTime.TabIndex = 4
        Me.editMinTime.Text = ""
        '
        'editMaxTime
        '
        Me.editMaxTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.MaxTime"))
        Me.editMaxTime.Location = New System.Drawing.Point(104, 152)
        Me.editMaxTime.Name = "editMaxTime"
        Me.editMaxTime.TabIndex = 5
        Me.editMaxTime.Text = ""
        '
        'editnumOutTimeInterval
        '
        Me.editnumOutTimeInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editnumOutTimeInterval.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.numOutTimeInterval"))
        Me.editnumOutTimeInterval.Location = New System.Drawing.Point(360, 112)
        Me.editnumOutTimeInterval.Name = "editnumOutTimeInterval"
        Me.editnumOutTimeInterval.Size = New System.Drawing.Size(56, 20)
        Me.editnumOutTimeInterval.TabIndex = 39
        Me.editnumOutTimeInterval.Text = ""
        '
        'editNumAppWaste
        '
        Me.editNumAppWaste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editNumAppWaste.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.NumAppWaste"))
        Me.editNumAppWaste.Location = New System.Drawing.Point(416, 24)
        Me.editNumAppWaste.Name = "editNumAppWaste"
        Me.editNumAppWaste.ReadOnly = True
        Me.editNumAppWaste.Size = New System.Drawing.Size(72, 20)
        Me.editNumAppWaste.TabIndex = 3
        Me.editNumAppWaste.Text = ""
        Me.editNumAppWaste.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'editBT_Curve_Opt
        '
        Me.editBT_Curve_Opt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.BT_Curve_Opt"))
        Me.editBT_Curve_Opt.Location = New System.Drawing.Point(80, 72)
        Me.editBT_Curve_Opt.Name = "editBT_Curve_Opt"
        Me.editBT_Curve_Opt.Size = New System.Drawing.Size(16, 20)
        Me.editBT_Curve_Opt.TabIndex = 43
        Me.editBT_Curve_Opt.Text = ""
        '
        'editBT_Curve_Loc
        '
        Me.editBT_Curve_Loc.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.BT_Curve_Loc"))
        Me.editBT_Curve_Loc.Location = New System.Drawing.Point(80, 72)
        Me.editBT_Curve_Loc.Name = "editBT_Curve_Loc"
        Me.editBT_Curve_Loc.Size = New System.Drawing.Size(88, 20)
        Me.editBT_Curve_Loc.TabIndex = 0
        Me.editBT_Curve_Loc.Text = ""
        '
        'editSD_Profile_Opt
        '
        Me.editSD_Profile_Opt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SD_Profile_Opt"))
        Me.editSD_Profile_Opt.Location = New System.Drawing.Point(88, 48)
        Me.editSD_Profile_Opt.Name = "editSD_Profile_Opt"
        Me.editSD_Profile_Opt.Size = New System.Drawing.Size(16, 20)
        Me.editSD_Profile_Opt.TabIndex = 45
        Me.editSD_Profile_Opt.Text = ""
        '
        'editSD_Profile_Time
        '
        Me.editSD_Profile_Time.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SD_Profile_Time"))
        Me.editSD_Profile_Time.Location = New System.Drawing.Point(80, 48)
        Me.editSD_Profile_Time.Name = "editSD_Profile_Time"
        Me.editSD_Profile_Time.Size = New System.Drawing.Size(88, 20)
        Me.editSD_Profile_Time.TabIndex = 0
        Me.editSD_Profile_Time.Text = ""
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.DataSource = Me.XMLSchemaPestanINIT.PESTAN_OUT
        Me.ListBox1.DisplayMember = "TOutValue"
        Me.ListBox1.Location = New System.Drawing.Point(312, 72)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 93)
        Me.ListBox1.TabIndex = 6
        Me.ListBox1.TabStop = False
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.Silver
        Me.DataGrid1.CaptionText = "Waste Applications"
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.DataSource = Me.XMLSchemaPestanINIT.PESTAN_Waste
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeaderWidth = 20
        Me.DataGrid1.Size = New System.Drawing.Size(256, 126)
        Me.DataGrid1.TabIndex = 0
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = CType(AppSettings.GetValue("DataGridTableStyle1.MappingName", GetType(System.String)), String)
        Me.DataGridTableStyle1.RowHeaderWidth = 20
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "Rate (kg/ha)"
        Me.DataGridTextBoxColumn1.MappingName = "WasteRate"
        Me.DataGridTextBoxColumn1.Width = 105
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Start Time (day)"
        Me.DataGridTextBoxColumn2.MappingName = "WasteTime"
        Me.DataGridTextBoxColumn2.Width = 105
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 32)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "PESTAN Model Parameters"
        '
        'DataGrid3
        '
        Me.DataGrid3.CaptionText = "Simulation Parameters"
        Me.DataGrid3.DataMember = ""
        Me.DataGrid3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid3.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.Size = New System.Drawing.Size(502, 24)
        Me.DataGrid3.TabIndex = 0
        Me.DataGrid3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.editMaxTime, Me.editMinTime, Me.editMinX, Me.lblMaxTime, Me.LinkDelete, Me.Linkadd, Me.editTitle, Me.DataGrid3, Me.lblMinTime, Me.editMaxX, Me.lblMinX, Me.lblMaxX, Me.ListBox1, Me.lblnumOutTimeInterval, Me.editRecharge, Me.lblTitle, Me.editnumOutTimeInterval, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.lblRecharge, Me.TextBox4})
        Me.Panel1.Location = New System.Drawing.Point(8, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 192)
        Me.Panel1.TabIndex = 54
        '
        'LinkDelete
        '
        Me.LinkDelete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkDelete.Location = New System.Drawing.Point(392, 165)
        Me.LinkDelete.Name = "LinkDelete"
        Me.LinkDelete.Size = New System.Drawing.Size(72, 16)
        Me.LinkDelete.TabIndex = 8
        Me.LinkDelete.TabStop = True
        Me.LinkDelete.Text = "Delete"
        Me.LinkDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Linkadd
        '
        Me.Linkadd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Linkadd.Location = New System.Drawing.Point(312, 165)
        Me.Linkadd.Name = "Linkadd"
        Me.Linkadd.Size = New System.Drawing.Size(80, 16)
        Me.Linkadd.TabIndex = 7
        Me.Linkadd.TabStop = True
        Me.Linkadd.Text = "Add"
        Me.Linkadd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(208, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 32)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "(Days)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(208, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "(Days)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "(cm)"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(208, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "(cm)"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(208, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 24)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "(cm/hr)"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(160, 152)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(40, 20)
        Me.TextBox4.TabIndex = 61
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.DataGrid4})
        Me.Panel2.Location = New System.Drawing.Point(8, 224)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(368, 208)
        Me.Panel2.TabIndex = 56
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Pest, Me.ref_Pest})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(366, 182)
        Me.TabControl1.TabIndex = 54
        Me.TabControl1.TabStop = False
        '
        'Pest
        '
        Me.Pest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pest.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label41, Me.Label40, Me.Label33, Me.Label31, Me.Label32, Me.editKOC, Me.TextBox2, Me.Label23, Me.Label22, Me.Label21, Me.Label20, Me.editWaterSolubility, Me.lblLPDegRateConst, Me.lblWaterSolubility, Me.lblSPDegRateConst, Me.editLPDegRateConst, Me.lblDispersionCoef, Me.editSPDegRateConst, Me.editDispersionCoef, Me.Label26})
        Me.Pest.Location = New System.Drawing.Point(4, 22)
        Me.Pest.Name = "Pest"
        Me.Pest.Size = New System.Drawing.Size(358, 156)
        Me.Pest.TabIndex = 0
        Me.Pest.Text = "Model Pesticide Values"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(48, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(248, 16)
        Me.Label41.TabIndex = 92
        Me.Label41.Text = "Optional: Used for Sorption Constant Calculation"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(16, 128)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 16)
        Me.Label40.TabIndex = 91
        Me.Label40.Text = "**"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(184, 101)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 16)
        Me.Label33.TabIndex = 90
        Me.Label33.Text = "**"
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(312, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 20)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = " ml/g"
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(0, 100)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(212, 20)
        Me.Label32.TabIndex = 87
        Me.Label32.Text = "Organic Carbon Partition Coeff (Koc)"
        '
        'editKOC
        '
        Me.editKOC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editKOC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.KOC"))
        Me.editKOC.Location = New System.Drawing.Point(212, 100)
        Me.editKOC.Name = "editKOC"
        Me.editKOC.TabIndex = 5
        Me.editKOC.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.Pesticide"))
        Me.TextBox2.Location = New System.Drawing.Point(112, 0)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = ""
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(312, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 20)
        Me.Label23.TabIndex = 77
        Me.Label23.Text = "rate/hr"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(312, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 20)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "cm2/hr"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(312, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 20)
        Me.Label21.TabIndex = 75
        Me.Label21.Text = " mg/L"
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(312, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 20)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "rate/hr"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(112, 24)
        Me.Label26.TabIndex = 78
        Me.Label26.Text = "Pesticide Name"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ref_Pest
        '
        Me.ref_Pest.BackColor = System.Drawing.Color.Silver
        Me.ref_Pest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ref_Pest.Controls.AddRange(New System.Windows.Forms.Control() {Me.REF_Water_SOL, Me.Ref_KOC, Me.CB_PES_Name, Me.LinkPesToModel, Me.Label24, Me.Label25, Me.Label27, Me.Label28, Me.Label29})
        Me.ref_Pest.Location = New System.Drawing.Point(4, 22)
        Me.ref_Pest.Name = "ref_Pest"
        Me.ref_Pest.Size = New System.Drawing.Size(358, 156)
        Me.ref_Pest.TabIndex = 1
        Me.ref_Pest.Text = "Reference Pesticide Values"
        '
        'REF_Water_SOL
        '
        Me.REF_Water_SOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.REF_Water_SOL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Pesticide.WaterSolubility"))
        Me.REF_Water_SOL.Location = New System.Drawing.Point(212, 40)
        Me.REF_Water_SOL.Name = "REF_Water_SOL"
        Me.REF_Water_SOL.TabIndex = 1
        Me.REF_Water_SOL.Text = ""
        '
        'XmlSchema_refData1
        '
        Me.XmlSchema_refData1.DataSetName = "XMLSchema_refData"
        Me.XmlSchema_refData1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchema_refData1.Namespace = "http://tempuri.org/XMLSchema_refData.xsd"
        '
        'Ref_KOC
        '
        Me.Ref_KOC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ref_KOC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_Pesticide.KOC"))
        Me.Ref_KOC.Location = New System.Drawing.Point(212, 60)
        Me.Ref_KOC.Name = "Ref_KOC"
        Me.Ref_KOC.TabIndex = 2
        Me.Ref_KOC.Text = ""
        '
        'CB_PES_Name
        '
        Me.CB_PES_Name.DataSource = Me.XmlSchema_refData1.ref_Pesticide
        Me.CB_PES_Name.DisplayMember = "Name"
        Me.CB_PES_Name.Location = New System.Drawing.Point(104, 8)
        Me.CB_PES_Name.Name = "CB_PES_Name"
        Me.CB_PES_Name.Size = New System.Drawing.Size(208, 21)
        Me.CB_PES_Name.TabIndex = 0
        Me.CB_PES_Name.ValueMember = "Name"
        '
        'LinkPesToModel
        '
        Me.LinkPesToModel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkPesToModel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkPesToModel.Location = New System.Drawing.Point(0, 96)
        Me.LinkPesToModel.Name = "LinkPesToModel"
        Me.LinkPesToModel.Size = New System.Drawing.Size(356, 58)
        Me.LinkPesToModel.TabIndex = 88
        Me.LinkPesToModel.TabStop = True
        Me.LinkPesToModel.Text = "<<<---Copy Reference Values to Model"
        Me.LinkPesToModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(312, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 20)
        Me.Label24.TabIndex = 86
        Me.Label24.Text = "(ml/g)"
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(312, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 20)
        Me.Label25.TabIndex = 85
        Me.Label25.Text = "(mg/l)"
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(0, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(212, 20)
        Me.Label27.TabIndex = 79
        Me.Label27.Text = "Organic Carbon Partition Coeff (Koc)"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(0, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 20)
        Me.Label28.TabIndex = 78
        Me.Label28.Text = "Pesticide Name"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(0, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(212, 20)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Water Solubility"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGrid4
        '
        Me.DataGrid4.CaptionText = "Pesticide Parameters"
        Me.DataGrid4.DataMember = ""
        Me.DataGrid4.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid4.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.Size = New System.Drawing.Size(366, 24)
        Me.DataGrid4.TabIndex = 1
        Me.DataGrid4.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel1, Me.LinkLabel2, Me.DataGrid1, Me.DataGrid5, Me.lblNumAppWaste, Me.editNumAppWaste})
        Me.Panel3.Location = New System.Drawing.Point(8, 456)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(696, 152)
        Me.Panel3.TabIndex = 59
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel1.Location = New System.Drawing.Point(256, 88)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(232, 16)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Delete Selected Waste Application"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel2.Location = New System.Drawing.Point(256, 56)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(232, 16)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Add Waste Application"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGrid5
        '
        Me.DataGrid5.CaptionText = "Waste Applications"
        Me.DataGrid5.DataMember = ""
        Me.DataGrid5.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid5.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid5.Name = "DataGrid5"
        Me.DataGrid5.Size = New System.Drawing.Size(694, 24)
        Me.DataGrid5.TabIndex = 53
        Me.DataGrid5.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.TabControl2, Me.DataGrid6})
        Me.Panel4.Location = New System.Drawing.Point(376, 224)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(328, 208)
        Me.Panel4.TabIndex = 57
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(472, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 24)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Save"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ModelSoil, Me.ref_ModelSoil})
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 24)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(326, 182)
        Me.TabControl2.TabIndex = 23
        Me.TabControl2.TabStop = False
        '
        'ModelSoil
        '
        Me.ModelSoil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ModelSoil.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label43, Me.Label42, Me.Label34, Me.lblBulkDensity, Me.Label19, Me.Label18, Me.Label17, Me.Label16, Me.Label15, Me.editFOC, Me.Label14, Me.editCharCurveCoef, Me.editBulkDensity, Me.editSatHydraCond, Me.lblPorosity, Me.lblSatHydraCond, Me.editPorosity, Me.lblCharCurveCoef, Me.TextBox3, Me.Label30})
        Me.ModelSoil.Location = New System.Drawing.Point(4, 22)
        Me.ModelSoil.Name = "ModelSoil"
        Me.ModelSoil.Size = New System.Drawing.Size(318, 156)
        Me.ModelSoil.TabIndex = 0
        Me.ModelSoil.Text = "Model Soil Type"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 128)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 16)
        Me.Label43.TabIndex = 94
        Me.Label43.Text = "**"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(24, 128)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(248, 16)
        Me.Label42.TabIndex = 93
        Me.Label42.Text = "Optional: Used for Sorption Constant Calculation"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(144, 101)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 16)
        Me.Label34.TabIndex = 91
        Me.Label34.Text = "**"
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(264, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 20)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "cm/hr"
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(264, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 20)
        Me.Label18.TabIndex = 75
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(264, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 20)
        Me.Label17.TabIndex = 74
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(264, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 20)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = " g/cm3"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(264, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 20)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = " ml/g"
        '
        'editFOC
        '
        Me.editFOC.AcceptsReturn = True
        Me.editFOC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editFOC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.FOC"))
        Me.editFOC.Location = New System.Drawing.Point(176, 100)
        Me.editFOC.Name = "editFOC"
        Me.editFOC.Size = New System.Drawing.Size(88, 20)
        Me.editFOC.TabIndex = 5
        Me.editFOC.Text = ""
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(0, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(176, 20)
        Me.Label14.TabIndex = 70
        Me.Label14.Text = "Organic Carbon Content (foc)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.SoilType"))
        Me.TextBox3.Location = New System.Drawing.Point(107, 0)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(157, 20)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 24)
        Me.Label30.TabIndex = 80
        Me.Label30.Text = "Soil Type Name"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ref_ModelSoil
        '
        Me.ref_ModelSoil.BackColor = System.Drawing.Color.Silver
        Me.ref_ModelSoil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ref_ModelSoil.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.editRefDBDensity, Me.LinkSoiltoModel, Me.Label39, Me.Label38, Me.Label37, Me.Label36, Me.Label35, Me.DataGrid8, Me.LabMeanStat, Me.editRefMeanStat, Me.editREFSoilOrgCC, Me.ComboBox1, Me.Label10, Me.Label11, Me.editREFCharCurve, Me.Label13, Me.editRefePorsity, Me.Label12})
        Me.ref_ModelSoil.Location = New System.Drawing.Point(4, 22)
        Me.ref_ModelSoil.Name = "ref_ModelSoil"
        Me.ref_ModelSoil.Size = New System.Drawing.Size(318, 156)
        Me.ref_ModelSoil.TabIndex = 1
        Me.ref_ModelSoil.Text = "Reference Soil Types"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(0, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(176, 20)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Bulk Density"
        '
        'editRefDBDensity
        '
        Me.editRefDBDensity.AcceptsReturn = True
        Me.editRefDBDensity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefDBDensity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.DryBulkDensity"))
        Me.editRefDBDensity.Location = New System.Drawing.Point(176, 20)
        Me.editRefDBDensity.Name = "editRefDBDensity"
        Me.editRefDBDensity.Size = New System.Drawing.Size(88, 20)
        Me.editRefDBDensity.TabIndex = 1
        Me.editRefDBDensity.Text = ""
        '
        'LinkSoiltoModel
        '
        Me.LinkSoiltoModel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkSoiltoModel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkSoiltoModel.Location = New System.Drawing.Point(0, 136)
        Me.LinkSoiltoModel.Name = "LinkSoiltoModel"
        Me.LinkSoiltoModel.Size = New System.Drawing.Size(316, 18)
        Me.LinkSoiltoModel.TabIndex = 92
        Me.LinkSoiltoModel.TabStop = True
        Me.LinkSoiltoModel.Text = "<<<---Copy Reference Values to Model"
        Me.LinkSoiltoModel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(264, 100)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 20)
        Me.Label39.TabIndex = 91
        Me.Label39.Text = " (foc)"
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(264, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 20)
        Me.Label38.TabIndex = 90
        Me.Label38.Text = " g/cm3 "
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(264, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 20)
        Me.Label37.TabIndex = 89
        Me.Label37.Text = " cc/cc "
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(264, 60)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 20)
        Me.Label36.TabIndex = 88
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(264, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 20)
        Me.Label35.TabIndex = 87
        Me.Label35.Text = " cm/hr "
        '
        'DataGrid8
        '
        Me.DataGrid8.DataMember = ""
        Me.DataGrid8.DataSource = Me.XmlSchema_refData1.ref_SoilType
        Me.DataGrid8.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid8.Name = "DataGrid8"
        Me.DataGrid8.Size = New System.Drawing.Size(48, 24)
        Me.DataGrid8.TabIndex = 59
        Me.DataGrid8.TabStop = False
        Me.DataGrid8.Visible = False
        '
        'LabMeanStat
        '
        Me.LabMeanStat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabMeanStat.Location = New System.Drawing.Point(0, 80)
        Me.LabMeanStat.Name = "LabMeanStat"
        Me.LabMeanStat.Size = New System.Drawing.Size(176, 20)
        Me.LabMeanStat.TabIndex = 71
        Me.LabMeanStat.Text = "Saturated Hydraulic Conductivity"
        '
        'editRefMeanStat
        '
        Me.editRefMeanStat.AcceptsReturn = True
        Me.editRefMeanStat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefMeanStat.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.SHC_CM"))
        Me.editRefMeanStat.Location = New System.Drawing.Point(176, 80)
        Me.editRefMeanStat.Name = "editRefMeanStat"
        Me.editRefMeanStat.Size = New System.Drawing.Size(88, 20)
        Me.editRefMeanStat.TabIndex = 4
        Me.editRefMeanStat.Text = ""
        '
        'editREFSoilOrgCC
        '
        Me.editREFSoilOrgCC.AcceptsReturn = True
        Me.editREFSoilOrgCC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editREFSoilOrgCC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.OCarbonC"))
        Me.editREFSoilOrgCC.Location = New System.Drawing.Point(176, 100)
        Me.editREFSoilOrgCC.Name = "editREFSoilOrgCC"
        Me.editREFSoilOrgCC.Size = New System.Drawing.Size(88, 20)
        Me.editREFSoilOrgCC.TabIndex = 5
        Me.editREFSoilOrgCC.Text = ""
        '
        'ComboBox1
        '
        Me.ComboBox1.DataSource = Me.XmlSchema_refData1.ref_SoilType
        Me.ComboBox1.DisplayMember = "Name"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(80, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.ValueMember = "Name"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 20)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Organic Carbon Content"
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 20)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Characteristic Curve Coefficient"
        '
        'editREFCharCurve
        '
        Me.editREFCharCurve.AcceptsReturn = True
        Me.editREFCharCurve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editREFCharCurve.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.CharCurveCoef"))
        Me.editREFCharCurve.Location = New System.Drawing.Point(176, 60)
        Me.editREFCharCurve.Name = "editREFCharCurve"
        Me.editREFCharCurve.Size = New System.Drawing.Size(88, 20)
        Me.editREFCharCurve.TabIndex = 3
        Me.editREFCharCurve.Text = ""
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 32)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Soil Type"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'editRefePorsity
        '
        Me.editRefePorsity.AcceptsReturn = True
        Me.editRefePorsity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.editRefePorsity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XmlSchema_refData1, "ref_SoilType.Porosity"))
        Me.editRefePorsity.Location = New System.Drawing.Point(176, 40)
        Me.editRefePorsity.Name = "editRefePorsity"
        Me.editRefePorsity.Size = New System.Drawing.Size(88, 20)
        Me.editRefePorsity.TabIndex = 2
        Me.editRefePorsity.Text = ""
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(0, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 20)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Saturated Water Content"
        '
        'DataGrid6
        '
        Me.DataGrid6.CaptionText = "Soil Type Parameters"
        Me.DataGrid6.DataMember = ""
        Me.DataGrid6.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid6.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid6.Name = "DataGrid6"
        Me.DataGrid6.Size = New System.Drawing.Size(326, 24)
        Me.DataGrid6.TabIndex = 0
        Me.DataGrid6.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label46, Me.Label8, Me.DataGrid7, Me.editBT_Curve_Loc, Me.RadioButton2, Me.RadioButton1, Me.lblBT_Curve_Loc, Me.editBT_Curve_Opt, Me.Panel7})
        Me.Panel5.Location = New System.Drawing.Point(512, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(192, 192)
        Me.Panel5.TabIndex = 55
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 40)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(200, 24)
        Me.Label46.TabIndex = 61
        Me.Label46.Text = "Please enter Location (cm) for Breakthrough Curve."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Location = New System.Drawing.Point(0, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Breakthrough Curve Dataset"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGrid7
        '
        Me.DataGrid7.CaptionText = "Output Options"
        Me.DataGrid7.DataMember = ""
        Me.DataGrid7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGrid7.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid7.Name = "DataGrid7"
        Me.DataGrid7.Size = New System.Drawing.Size(190, 24)
        Me.DataGrid7.TabIndex = 0
        Me.DataGrid7.TabStop = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(56, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "No"
        Me.RadioButton2.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 48)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Yes"
        Me.RadioButton1.Visible = False
        '
        'Panel7
        '
        Me.Panel7.Controls.AddRange(New System.Windows.Forms.Control() {Me.editSD_Profile_Time, Me.Label45, Me.RadioButton3, Me.lblSD_Profile_Time, Me.Label7, Me.RadioButton4, Me.editSD_Profile_Opt})
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 102)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(190, 88)
        Me.Panel7.TabIndex = 60
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(176, 24)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "Please enter Time for Soil Profile."
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(56, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "No"
        Me.RadioButton3.Visible = False
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Soil Depth Profile"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(8, 24)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "Yes"
        Me.RadioButton4.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton6, Me.RadioButton5, Me.lblSorptionConstant, Me.editSorptionConstant, Me.Label44, Me.TextBox1})
        Me.Panel6.Location = New System.Drawing.Point(8, 434)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(696, 20)
        Me.Panel6.TabIndex = 59
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(472, 2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton6.TabIndex = 19
        Me.RadioButton6.Text = "No"
        '
        'RadioButton5
        '
        Me.RadioButton5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.XMLSchemaPestanINIT, "PESTAN.AutoCalc"))
        Me.RadioButton5.Location = New System.Drawing.Point(432, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton5.TabIndex = 18
        Me.RadioButton5.Text = "Yes"
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label44.Location = New System.Drawing.Point(320, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(376, 20)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = " Automatic Calculation                            Kd =(Koc) x (foc) ; unit = (cc" & _
        "/g)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XMLSchemaPestanINIT, "PESTAN.AutoCalc"))
        Me.TextBox1.Location = New System.Drawing.Point(624, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(32, 20)
        Me.TextBox1.TabIndex = 20
        Me.TextBox1.Text = ""
        '
        'DataGrid2
        '
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.DataSource = Me.XmlSchema_refData1
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(552, 472)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(32, 16)
        Me.DataGrid2.TabIndex = 60
        Me.DataGrid2.Visible = False
        '
        'PESTANInput1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(712, 638)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel6, Me.Panel2, Me.Panel5, Me.Panel4, Me.Panel3, Me.Panel1, Me.Label1, Me.DataGrid2})
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "PESTANInput1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "PESTAN Model Parameters"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XMLSchemaPestanINIT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Pest.ResumeLayout(False)
        Me.ref_Pest.ResumeLayout(False)
        CType(Me.XmlSchema_refData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.ModelSoil.ResumeLayout(False)
        Me.ref_ModelSoil.ResumeLayout(False)
        CType(Me.DataGrid8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.DataGrid7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
