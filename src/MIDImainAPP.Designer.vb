Partial Class MIDImainAPP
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.ContextMenu2 = New System.Windows.Forms.ContextMenu
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.XmlSchemaProj11 = New PestanGUI.XMLSchemaProj1
        Me.mainTabCTL = New System.Windows.Forms.TabControl
        Me.Projects = New System.Windows.Forms.TabPage
        Me.mainTR = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CurProj = New System.Windows.Forms.TabPage
        Me.FileListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.actProjTREE = New System.Windows.Forms.TreeView
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.startPanel = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.XmlSchemaProj11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainTabCTL.SuspendLayout()
        Me.Projects.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.CurProj.SuspendLayout()
        Me.startPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem9, Me.MenuItem27})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem15, Me.MenuItem21, Me.MenuItem22, Me.MenuItem6, Me.MenuItem7, Me.MenuItem17, Me.MenuItem23, Me.MenuItem18})
        Me.MenuItem1.Text = "&File"
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "&New Project..."
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "New Project &Folder..."
        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "&Open Project File..."
        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "-"
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "&Save"
        Me.MenuItem7.Index = 5
        Me.MenuItem7.Text = "Save &As..."
        Me.MenuItem17.Index = 6
        Me.MenuItem17.Text = "&Close Project"
        Me.MenuItem23.Index = 7
        Me.MenuItem23.Text = "-"
        Me.MenuItem18.Index = 8
        Me.MenuItem18.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem10, Me.MenuItem20, Me.MenuItem16, Me.MenuItem26})
        Me.MenuItem2.Text = "&Project"
        Me.MenuItem13.Index = 0
        Me.MenuItem13.Text = "&Open Selected Project"
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "&New Project..."
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Text = "&Remove from Project List"
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Text = "&Delete Project"
        Me.MenuItem26.Index = 4
        Me.MenuItem26.Text = "&Explore Project Folder"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19})
        Me.MenuItem9.Text = "&Run"
        Me.MenuItem19.Enabled = False
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "&Run PESTAN Model"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 3
        Me.MenuItem27.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem28, Me.MenuItem4, Me.MenuItem29, Me.MenuItem14})
        Me.MenuItem27.Text = "&Help"
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "PESTAN &Manual"
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = "&Interface Manual"
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "&Help File"
        Me.MenuItem29.Index = 3
        Me.MenuItem29.Text = "-"
        Me.MenuItem14.Index = 4
        Me.MenuItem14.Text = "&About"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MergeMenu(Me.MenuItem2)
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem25, Me.MenuItem24})
        Me.MenuItem25.Enabled = False
        Me.MenuItem25.Index = 0
        Me.MenuItem25.Text = "View in &Spreadsheet"
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Text = "-"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.ImageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "PESTAN Project (*.pst)|*.pst"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "PESTAN Project (*.pst)|*.pst|All Files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Open PESTAN Project File"
        '
        'XmlSchemaProj11
        '
        Me.XmlSchemaProj11.DataSetName = "XMLSchemaProj1"
        Me.XmlSchemaProj11.Locale = New System.Globalization.CultureInfo("en-US")
        Me.XmlSchemaProj11.Namespace = "http://tempuri.org/XMLSchemaProj1.xsd"
        '
        'mainTabCTL
        '
        Me.mainTabCTL.Controls.AddRange(New System.Windows.Forms.Control() {Me.Projects, Me.CurProj})
        Me.mainTabCTL.Dock = System.Windows.Forms.DockStyle.Left
        Me.mainTabCTL.ImageList = Me.ImageList1
        Me.mainTabCTL.Name = "mainTabCTL"
        Me.mainTabCTL.SelectedIndex = 0
        Me.mainTabCTL.Size = New System.Drawing.Size(256, 600)
        Me.mainTabCTL.TabIndex = 0
        Me.mainTabCTL.TabStop = False
        '
        'Projects
        '
        Me.Projects.Controls.AddRange(New System.Windows.Forms.Control() {Me.mainTR, Me.Panel1})
        Me.Projects.Name = "Projects"
        Me.Projects.TabIndex = 0
        Me.Projects.Text = "Projects"
        '
        'mainTR
        '
        Me.mainTR.ContextMenu = Me.ContextMenu1
        Me.mainTR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTR.HideSelection = False
        Me.mainTR.Name = "mainTR"
        Me.mainTR.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.mainTR, "Double-click a project to open it")
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Label8, Me.Label6, Me.Label7, Me.Label1, Me.Label5})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(248, 136)
        Me.Panel1.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Selected Project"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(56, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.ReadOnly = True
        Me.Label7.Size = New System.Drawing.Size(184, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Folder"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(56, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.ReadOnly = True
        Me.Label8.Size = New System.Drawing.Size(184, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(56, 84)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Explore Folder"
        Me.ToolTip1.SetToolTip(Me.Button1, "Explore the selected project's folder")
        '
        'CurProj
        '
        Me.CurProj.Controls.AddRange(New System.Windows.Forms.Control() {Me.FileListBox1, Me.Label2, Me.Label4, Me.Splitter2, Me.actProjTREE})
        Me.CurProj.ImageIndex = 0
        Me.CurProj.Name = "CurProj"
        Me.CurProj.TabIndex = 1
        Me.CurProj.Text = "Active Project"
        '
        'actProjTREE
        '
        Me.actProjTREE.Dock = System.Windows.Forms.DockStyle.Top
        Me.actProjTREE.HideSelection = False
        Me.actProjTREE.ImageList = Me.ImageList1
        Me.actProjTREE.Name = "actProjTREE"
        Me.actProjTREE.Size = New System.Drawing.Size(248, 220)
        Me.actProjTREE.TabIndex = 0
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(248, 4)
        Me.Splitter2.TabIndex = 1
        Me.Splitter2.TabStop = False
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(248, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Output Files"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select a file to view it"
        Me.Label2.Visible = False
        '
        'FileListBox1
        '
        Me.FileListBox1.ContextMenu = Me.ContextMenu2
        Me.FileListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.TabIndex = 4
        Me.FileListBox1.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(256, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 600)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'startPanel
        '
        Me.startPanel.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.startPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.Label3, Me.DataGrid1})
        Me.startPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.startPanel.Name = "startPanel"
        Me.startPanel.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(100, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(420, 64)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "PESTAN" & vbCrLf & "Pesticide Leaching Model"
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.DataSource = Me.XmlSchemaProj11
        Me.DataGrid1.Location = New System.Drawing.Point(24, 100)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(32, 16)
        Me.DataGrid1.TabIndex = 2
        Me.DataGrid1.Visible = False
        '
        'MIDImainAPP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.startPanel, Me.Splitter1, Me.mainTabCTL})
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "MIDImainAPP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PESTAN"
        CType(Me.XmlSchemaProj11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainTabCTL.ResumeLayout(False)
        Me.Projects.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.CurProj.ResumeLayout(False)
        Me.startPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents actProjTREE As System.Windows.Forms.TreeView
    Friend WithEvents mainTR As System.Windows.Forms.TreeView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Projects As System.Windows.Forms.TabPage
    Friend WithEvents CurProj As System.Windows.Forms.TabPage
    Friend WithEvents mainTabCTL As System.Windows.Forms.TabControl
    Friend WithEvents startPanel As System.Windows.Forms.Panel
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents XmlSchemaProj11 As PestanGUI.XMLSchemaProj1
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu2 As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FileListBox1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem

End Class
