' Declares the state of a Windows Forms form: a component container, public fields tying the form
' to a ProjectOrg and a MIDImainAPP instance, two Boolean flags, and the form's controls. The
' controls include labels, text boxes, a combo box, link labels, radio buttons, panels, a tab
' control, two data grids and a main menu. Every control field is declared WithEvents, so event
' handlers can attach to it with Handles clauses. Option Explicit On makes the compiler reject any
' variable used without a declaration.
Option Explicit On 

Partial Public Class PESTANInput1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	''' <summary>
	''' Container of the kind Windows Forms uses to track non-control components; it has no
	''' initializer, so it stays Nothing until assigned.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Public with no initializer, so other code must set this and mdiForm before anything that
	''' reads them runs; until then both are Nothing.
	''' </summary>
	Public projOrg As ProjectOrg
	Public mdiForm As MIDImainAPP
	''' <summary>
	''' A Boolean field defaults to False, so a newly created form counts as not saved until code
	''' sets the flag.
	''' </summary>
	Public saveflag As Boolean 'used to determine if  PESTANinput file was saved. 
	''' <summary>
	''' Also starts False; it is Public, so the code that opened the form can read it after the form
	''' closes.
	''' </summary>
	Public cancelFlag As Boolean

	''' <summary>
	''' The region ends here, so it covers only the container, the public fields and this label; the
	''' control fields below sit outside it.
	''' </summary>
	Friend WithEvents lblTitle As System.Windows.Forms.Label
#End Region

	Friend WithEvents lblWaterSolubility As System.Windows.Forms.Label
	Friend WithEvents lblRecharge As System.Windows.Forms.Label
	Friend WithEvents lblSorptionConstant As System.Windows.Forms.Label
	Friend WithEvents lblSPDegRateConst As System.Windows.Forms.Label
	Friend WithEvents lblLPDegRateConst As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents lblBulkDensity As System.Windows.Forms.Label
	Friend WithEvents lblPorosity As System.Windows.Forms.Label
	Friend WithEvents lblCharCurveCoef As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents lblSatHydraCond As System.Windows.Forms.Label
	Friend WithEvents lblDispersionCoef As System.Windows.Forms.Label
	Friend WithEvents lblMinX As System.Windows.Forms.Label
	Friend WithEvents editTitle As System.Windows.Forms.TextBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents editWaterSolubility As System.Windows.Forms.TextBox
	Friend WithEvents editRecharge As System.Windows.Forms.TextBox
	Friend WithEvents editSorptionConstant As System.Windows.Forms.TextBox
	Friend WithEvents editSPDegRateConst As System.Windows.Forms.TextBox
	Friend WithEvents editLPDegRateConst As System.Windows.Forms.TextBox
	Friend WithEvents editBulkDensity As System.Windows.Forms.TextBox

	''' <summary>
	''' The drop-down list's items and selection are read through this field.
	''' </summary>
	Friend WithEvents CB_PES_Name As System.Windows.Forms.ComboBox
	Friend WithEvents LinkPesToModel As System.Windows.Forms.LinkLabel
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents editFOC As System.Windows.Forms.TextBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents editKOC As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LinkSoiltoModel As System.Windows.Forms.LinkLabel
	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Panel6 As System.Windows.Forms.Panel
	''' <summary>
	''' The DataGrid has no per-column settings of its own here; those come from the table style and
	''' its two text box columns declared below.
	''' </summary>
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents Label44 As System.Windows.Forms.Label
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
	Friend WithEvents Panel7 As System.Windows.Forms.Panel
	''' <summary>
	''' A DataGridTableStyle applies to a data source table only when its MappingName matches that
	''' table's name, and each text box column binds by its own MappingName.
	''' </summary>
	Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
	Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
	Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
	Friend WithEvents editREFCharCurve As System.Windows.Forms.TextBox
	Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
	Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
	''' <summary>
	''' MainMenu is the older Windows Forms menu type; a form shows it once it is assigned to the
	''' form's Menu property.
	''' </summary>
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents Label46 As System.Windows.Forms.Label
End Class
