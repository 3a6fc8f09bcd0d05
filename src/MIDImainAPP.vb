''' <summary>
''' Runs a multiple-document main window that keeps a list of PESTAN projects and lets the user
''' create, open, save, delete or remove them, showing the open project's input form, output files
''' and graphs as MDI child forms. The project list lives both in the XmlSchemaProj11 dataset and in
''' the mainTR tree, which are kept in step through projOrg and written back to ProjectDir.pds by
''' saveDIR. Opening a project swaps the tab control from the project-list page to the
''' active-project page and loads a PESTANInput1 form into pstForm, and closeproject swaps the pages
''' back. The shared fields projectType ("None" or "PESTAN") and closeFlag decide what saving,
''' running and closing do and whether the application exits.
''' </summary>
Public Class MIDImainAPP

    ''' <summary>
    ''' MenuItem15 has no Handles clause, so the AddHandler call below is the only link between that
    ''' menu item and projNEW.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler MenuItem15.Click, AddressOf MenuItem15_Click

    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for common dialogs such as
    ''' the file dialogs used below.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New MIDImainAPP())
    End Sub

#Region "Public Variables"
    ''' <summary>
    ''' Built in the Load handler from mainTR and XmlSchemaProj11, and used by nearly every handler
    ''' to map tree positions to project folders.
    ''' </summary>
    Public projOrg As ProjectOrg
    ''' <summary>
    ''' Created once here. The handlers build a fresh one when using this instance throws, for
    ''' example after the user has closed it.
    ''' </summary>
    Public outFileForm As frmOutputFile = New frmOutputFile()
    ''' <summary>
    ''' Stays Nothing until OpenProjNew runs, then points at the input form of the most recently
    ''' opened project.
    ''' </summary>
    Public pstForm As PESTANInput1
    ''' <summary>
    ''' Either "None" or "PESTAN". Save, Save As, close and run do their work only when it is
    ''' "PESTAN".
    ''' </summary>
    Public projectType As String
    ''' <summary>
    ''' Set to True only by the Closing handler. closeproject calls Application.Exit while it stays
    ''' True and resets it when the user cancels the close.
    ''' </summary>
    Public closeFlag As Boolean
    ''' <summary>
    ''' Both tab pages are kept here because only one of them is in mainTabCTL at a time.
    ''' showActProject and showMainProject swap them.
    ''' </summary>
    Public TPageActProj As TabPage
    Public TPageProj As TabPage
    ''' <summary>
    ''' Nothing until a graph node is chosen, and set back to Nothing on close and after a model
    ''' run, so the next request builds a new graph form.
    ''' </summary>
    Dim pestanOut As PestanOutputGraph
#End Region

#Region "Form Initialization"

    ''' <summary>
    ''' Runs when the window first loads. The tree must already have a root node at index 0 when
    ''' projOrg has been built, because it is expanded right after.
    ''' </summary>
    Private Sub MIDImainAPP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        closeFlag = False
        projectType = "None"
        projOrg = New ProjectOrg(mainTR, XmlSchemaProj11)
        mainTR.Nodes(0).Expand()

        ' Both pages are captured before page 1 is removed. From then on the control holds exactly
        ' one page, which is what the swap methods expect when they remove index 0.
        TPageProj = mainTabCTL.TabPages(0)
        TPageActProj = mainTabCTL.TabPages(1)
        mainTabCTL.TabPages.RemoveAt(1)

    End Sub

#End Region

#Region "Open Project From MainTree Node"
    ''' <summary>
    ''' A double-click on the root does nothing. A child of "PESTAN Projects" opens only if its .pst
    ''' file still exists, for example folder C:\App\Projects\Site1\ plus "Site1" plus ".pst".
    ''' </summary>
    Private Sub mainTR_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainTR.DoubleClick
        If mainTR.Nodes(0).IsSelected Then
        Else
            If mainTR.SelectedNode.Parent.Text = "PESTAN Projects" Then
                If Not (System.IO.File.Exists(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) + mainTR.SelectedNode.Text + ".pst")) Then
                    MsgBox("Project path has changed or been deleted. Please remove from project list.", 0, "Error")
                Else
                    OpenProjNew(mainTR.SelectedNode, "PESTAN")
                End If
            End If
        End If
    End Sub

#End Region

#Region "FileList Box Select Index Changed"
    ''' <summary>
    ''' Runs when a file is picked in the output file list.
    ''' </summary>
    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged

        Dim fileExt As String
        fileExt = FileListBox1.SelectedItem
        ' Takes the text after the last dot, so "Site1_SOILCON.DAT" gives "DAT". A name with no
        ' dot gives the whole name back.
        fileExt = fileExt.Substring(fileExt.LastIndexOf(".") + 1)

        ' Only .DAT files can be passed to the spreadsheet viewer that MenuItem25 starts.
        If UCase(fileExt) = "DAT" Then
            MenuItem25.Enabled = True
        Else
            MenuItem25.Enabled = False
        End If

        Dim mdiForm As Form
        ' The inner Catch replaces an output form that can no longer be shown, for example one
        ' already closed and disposed, and shows the selected file in the new one.
        Try
            Try
                ' The file path is the selected project's folder from retrievePath followed by the
                ' chosen file name.
                outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & FileListBox1.SelectedItem)
                outFileForm.MdiParent = Me
                outFileForm.WindowState = FormWindowState.Maximized
                outFileForm.Show()
                outFileForm.Activate()
            Catch ex As Exception
                outFileForm = New frmOutputFile()
                outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & FileListBox1.SelectedItem)
                outFileForm.MdiParent = Me
                outFileForm.WindowState = FormWindowState.Maximized
                outFileForm.Show()
                outFileForm.Activate()
            End Try

            ' After the viewer is shown, every other MDI child is hidden, so only the file view
            ' stays visible.
            For Each mdiForm In Me.MdiChildren
                If mdiForm.Name = "frmOutputFile" Then
                    mdiForm.Activate()
                    mdiForm.Show()
                    mdiForm.WindowState = FormWindowState.Maximized
                Else
                    mdiForm.Hide()
                End If
            Next
        Catch exp As Exception
            MsgBox(exp.Message, 0, "Error")
        End Try
    End Sub
#End Region

#Region "Menu State"
    ' While an MDI child is maximized, Mono shows copies of the menu items made when the child was
    ' maximized. Each drop-down takes its items' Enabled state from the items themselves.
    Private Sub TopMenu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Popup, MenuItem2.Popup, MenuItem9.Popup, MenuItem27.Popup
        ' The sender is the drop-down being opened. The matching original is found in MainMenu1 by
        ' its Text, skipping the sender itself.
        Dim shown As MenuItem = sender
        Dim item As MenuItem
        For Each item In MainMenu1.MenuItems
            If item.Text = shown.Text And Not item Is shown Then
                ' Enabled states are copied by position, so the copy must hold at least as many
                ' sub-items as the original, in the same order.
                For i As Integer = 0 To item.MenuItems.Count - 1
                    shown.MenuItems(i).Enabled = item.MenuItems(i).Enabled
                Next
            End If
        Next
    End Sub
#End Region

#Region "Form Closing"

    ''' <summary>
    ''' On the first pass the project list is saved, this close is cancelled, and closeproject then
    ''' decides. If the user cancels the project close, closeFlag goes back to False and the window
    ''' stays open. Otherwise Application.Exit ends the program, and with no project open that
    ''' happens at once.
    ''' </summary>
    Private Sub MIDImainAPP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Mono raises Closing again from the Application.Exit that closeproject calls; by then the
        ' exit is decided.
        If closeFlag = True Then Exit Sub
        saveDIR()
        closeFlag = True
        e.Cancel = True

        closeproject()
    End Sub

#End Region

#Region "Activate Project Tree Item Selection"
    ''' <summary>
    ''' Runs when a different node of the active project tree is selected.
    ''' </summary>
    Private Sub actProjTREE_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles actProjTREE.AfterSelect

        activeProjTree_Change()
    End Sub

    ''' <summary>
    ''' AfterSelect is not raised when the already selected node is clicked again, so the Click
    ''' handler lets such a click bring its view back.
    ''' </summary>
    Private Sub actProjTREE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actProjTREE.Click

        activeProjTree_Change()
    End Sub

    ''' <summary>
    ''' Chooses what to show from the text of the selected active-project node. Other node texts do
    ''' nothing.
    ''' </summary>
    Public Sub activeProjTree_Change()
        Dim mdiForm As Form
        Dim FormFlag As Boolean = False

        Dim FormTitle As String = actProjTREE.SelectedNode.Text
        Select Case FormTitle
            Case "View File Output"

                Label4.Visible = True
                Label2.Visible = True
                FileListBox1.Visible = True

                ' FormFlag records whether an output viewer already exists among the children. It
                ' is shown if so, and every other child is hidden.
                For Each mdiForm In Me.MdiChildren
                    If mdiForm.Name = "frmOutputFile" Then
                        mdiForm.Activate()
                        mdiForm.Show()
                        FormFlag = True
                        mdiForm.WindowState = FormWindowState.Maximized
                    Else
                        mdiForm.Hide()
                    End If
                Next

                If FileListBox1.Items.Count = 0 Then
                    MsgBox("No Output Files - Please Run Model!", 0, "Error")
                Else
                    ' With no viewer yet, one is shown for the selected file. The Catch builds a
                    ' new viewer when the old one is unusable.
                    If FormFlag = False Then
                        Try
                            outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & FileListBox1.SelectedItem)
                            outFileForm.MdiParent = Me
                            outFileForm.Show()
                            outFileForm.WindowState = FormWindowState.Maximized
                        Catch ex As Exception
                            outFileForm = New frmOutputFile()
                            Try
                                ' Setting SelectedIndex can raise
                                ' FileListBox1_SelectedIndexChanged, which also shows the file.
                                ' Index 1 throws when the list has only one file, so index 0 is
                                ' the fallback.
                                FileListBox1.SelectedIndex = 1
                            Catch exp As Exception
                                FileListBox1.SelectedIndex = 0
                            End Try

                            outFileForm.showFiles(projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) & FileListBox1.SelectedItem)
                            outFileForm.MdiParent = Me
                            outFileForm.Show()
                            outFileForm.WindowState = FormWindowState.Maximized
                        End Try

                    End If
                End If

            ' The three graph nodes share one graph form, and each node picks its own graph in it.
            Case "Leachate Breakthrough Curve", "Leachate Total Mass Flux", "Soil Concentration Profile"

                ' All four run outputs must be in the active folder. For actName "Site1" these are
                ' GraphOutVariable.var, Site1_SOILCON.DAT, Site1_LEACHFLX.DAT and
                ' Site1_LEACHBTC.DAT.
                If (Not System.IO.File.Exists(projOrg.actFlderPath + "GraphOutVariable.var") Or
                    Not System.IO.File.Exists(projOrg.actFlderPath + projOrg.actName + "_SOILCON.DAT") Or
                    Not System.IO.File.Exists(projOrg.actFlderPath + projOrg.actName + "_LEACHFLX.DAT") Or
                    Not System.IO.File.Exists(projOrg.actFlderPath + projOrg.actName + "_LEACHBTC.DAT")) Then

                    MsgBox("Please Run Pestan Model to view Graphical Output.", 0, "Error")
                    Exit Sub
                End If

                ' When pestanOut is Nothing, Show throws and the Catch builds and maximizes a new
                ' graph form bound to projOrg.
                Try
                    pestanOut.Show()
                    ' Under Mono, WindowState does not resize a form that is not the active child
                    ' while another is maximized, and a form shown again from hidden comes first
                    ' among the children but stays under them on screen. Moving it to the back
                    ' and activating it raises it and maximizes it.
                    pestanOut.SendToBack()
                    pestanOut.Activate()
                    pestanOut.WindowState = FormWindowState.Maximized
                Catch ex As Exception
                    pestanOut = New PestanOutputGraph(projOrg, Me)
                    pestanOut.MdiParent = Me
                    pestanOut.Show()
                    pestanOut.WindowState = FormWindowState.Maximized
                End Try

                Try

                    ' The graph form's LbSOILIMP list is set to the item with the same text as the
                    ' selected tree node.
                    Select Case actProjTREE.SelectedNode.Text

                        Case "Leachate Breakthrough Curve"
                            pestanOut.LbSOILIMP.SelectedItem = "Leachate Breakthrough Curve"

                        Case "Leachate Total Mass Flux"
                            pestanOut.LbSOILIMP.SelectedItem = "Leachate Total Mass Flux"

                        Case "Soil Concentration Profile"
                            pestanOut.LbSOILIMP.SelectedItem = "Soil Concentration Profile"

                    End Select
                Catch exp As Exception
                    MsgBox(exp.Message)
                End Try

            ' Before any project has been opened, pstForm is Nothing, and the empty Catch simply
            ' ignores the request.
            Case "Model Parameters"
                Try
                    pstForm.Show()
                    ' Activated first for Mono, as the graph form above.
                    pstForm.Activate()
                    pstForm.WindowState = FormWindowState.Maximized
                Catch ex As Exception
                End Try
        End Select

    End Sub

#End Region

#Region "New Project Create"
    ''' <summary>
    ''' Only "PESTAN" is handled, so any other type does nothing. The project gets a folder of its
    ''' own, named after the chosen file, with a copy of the template .pst inside it.
    ''' </summary>
    Public Sub projNEW(ByVal type As String)
        Dim projDir As String
        Dim projTitle As String
        SaveFileDialog1.Reset()
        SaveFileDialog1.Filter = "Creates Project Folder\Project File|"

        Select Case type
            Case "PESTAN"
                SaveFileDialog1.Title = "New VLEACH Project"
                SaveFileDialog1.InitialDirectory = Application.StartupPath + "\Projects"
                SaveFileDialog1.DefaultExt = "pst"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' The dialog gives "/" separators here, and the name is split on "\". The
                    ' program's own folder keeps the form of Application.StartupPath, as in the
                    ' listed folders.
                    SaveFileDialog1.FileName = SaveFileDialog1.FileName.Replace("/", "\").Replace(Application.StartupPath.Replace("/", "\"), Application.StartupPath)
                    projectType = "PESTAN"

                    'create project directory
                    Dim strPath As String
                    strPath = SaveFileDialog1.FileName
                    ' Cuts off the extension, so "C:\App\Projects\Site1.pst" becomes the folder
                    ' "C:\App\Projects\Site1".
                    strPath = strPath.Remove(SaveFileDialog1.FileName.LastIndexOf("."), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("."))
                    System.IO.Directory.CreateDirectory(strPath)

                    projDir = strPath + "\"   'assigns directory to XML files
                    ' Appends the part of the name from its last "\" onward, which gives
                    ' "C:\App\Projects\Site1\Site1.pst".
                    strPath = strPath + SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\"), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("\"))
                    'copy baseline project file to new directory
                    System.IO.File.Copy(Application.StartupPath + "\SystemFiles\SysProjStart.pst", strPath)

                    projTitle = strPath
                    'project title nodes and xml file title
                    strPath = SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\") + 1, SaveFileDialog1.FileName.LastIndexOf(".") - SaveFileDialog1.FileName.LastIndexOf("\") - 1)

                    projTitle = strPath
                    mainTR.Nodes(0).Nodes.Add(projTitle)

                    projOrg.addProject(projDir, projTitle, "PESTAN")

                    'select new project directory in tree
                    Dim nod As TreeNode
                    ' The node is selected before OpenProjNew runs, because that method reads its
                    ' path from mainTR.SelectedNode.
                    For Each nod In mainTR.Nodes(0).Nodes
                        If nod.Text = projTitle Then
                            mainTR.SelectedNode = nod
                            OpenProjNew(nod, "PESTAN")
                        End If
                    Next
                End If
        End Select
    End Sub
#End Region

#Region "Open Project"
    ''' <summary>
    ''' The project's path and name come from mainTR.SelectedNode, so every caller selects the node
    ''' first. Only "PESTAN" is handled.
    ''' </summary>
    Public Sub OpenProjNew(ByVal node As TreeNode, ByVal type As String)
        Select Case type
            Case "PESTAN"
                TPageActProj.ImageIndex = 1
                Dim Vproj As PESTANInput1
                Dim Filter As String

                projectType = "PESTAN"
                ' Builds the active-project tree from the selected project's .pst file, then swaps
                ' in the active-project tab page.
                projOrg.ActProjTREE(actProjTREE, projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index) + mainTR.SelectedNode.Text + ".pst", "PESTAN")
                showActProject()
                actProjTREE.ExpandAll()
                ' Setting SelectedNode raises AfterSelect, so activeProjTree_Change runs for that
                ' first child here.
                actProjTREE.SelectedNode = actProjTREE.Nodes(0).Nodes(0)

                Try
                    ' A new input form is built for each opening, and pstForm is pointed at it.
                    Vproj = New PESTANInput1(projOrg, Me)
                    Vproj.MdiParent = Me

                    startPanel.Visible = False
                    pstForm = Vproj
                    Vproj.Show()
                    actProjTREE.Select()

                    ' Lists only this project's .inp and .out files plus every .dat file in its
                    ' folder. For "Site1" the pattern is "Site1.inp;Site1.out;*.dat".
                    FileListBox1.Path = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                    Filter = mainTR.SelectedNode.Text
                    FileListBox1.Pattern = Filter + ".inp;" + Filter + ".out;*.dat"

                    ' This second call removes the active-project page, which is then index 0, and
                    ' adds the same page back.
                    showActProject()
                    ' Mono moves the focus of the tree on the removed tab page to the first control of
                    ' the form, which may be in the earlier project's form, and that activates it.
                    Vproj.Activate()

                    ' The open-folder item is enabled only while a project is open, and
                    ' closeproject turns it off again.
                    MenuItem26.Enabled = True
                Catch e As Exception
                    MsgBox(e.Message, 0, "PESTAN Error")
                End Try
        End Select
    End Sub
#End Region

#Region "Save Project"
    ''' <summary>
    ''' Does nothing when no project is open or when no MDI children are left. Otherwise the input
    ''' form saves its own parameters.
    ''' </summary>
    Public Sub saveProject()
        Select Case projectType

            Case "PESTAN"

                Try
                    If MdiChildren.Length = 0 Then
                        Exit Sub
                    Else
                        pstForm.saveParameters()
                    End If
                Catch expp As Exception
                    MsgBox(expp.Message, 0, "PESTAN Error")
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Derives the new folder, file and title from the chosen name exactly as projNEW does, but the
    ''' current form writes its own data there instead of the template. The old project stays in the
    ''' list.
    ''' </summary>
    Public Sub saveAS()
        Dim projDir As String
        Dim projTitle As String

        Select Case projectType
            Case "PESTAN"
                SaveFileDialog1.Reset()
                SaveFileDialog1.Title = "Save As ..."
                SaveFileDialog1.InitialDirectory = Application.StartupPath + "\Projects"
                SaveFileDialog1.DefaultExt = "pst"
                ' Mono's dialog appends the filter's pattern to a name typed without extension, where
                ' Windows appends DefaultExt; with no pattern, as in projNEW, it appends DefaultExt.
                SaveFileDialog1.Filter = "Creates Project Folder\Project File|"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    ' The dialog gives "/" separators here, and the name is split on "\". The
                    ' program's own folder keeps the form of Application.StartupPath, as in the
                    ' listed folders.
                    SaveFileDialog1.FileName = SaveFileDialog1.FileName.Replace("/", "\").Replace(Application.StartupPath.Replace("/", "\"), Application.StartupPath)
                    Dim strPath As String
                    strPath = SaveFileDialog1.FileName
                    strPath = strPath.Remove(SaveFileDialog1.FileName.LastIndexOf("."), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("."))
                    System.IO.Directory.CreateDirectory(strPath)

                    projDir = strPath + "\"  'assigns directory to XML files
                    strPath = strPath + SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\"), SaveFileDialog1.FileName.Length - SaveFileDialog1.FileName.LastIndexOf("\"))

                    ' For "C:\App\Projects\Site2.pst", the file is written to
                    ' "C:\App\Projects\Site2\Site2.pst".
                    pstForm.SaveAS(strPath)

                    projTitle = strPath

                    strPath = SaveFileDialog1.FileName.Substring(SaveFileDialog1.FileName.LastIndexOf("\") + 1, SaveFileDialog1.FileName.LastIndexOf(".") - SaveFileDialog1.FileName.LastIndexOf("\") - 1)
                    projTitle = strPath
                    mainTR.Nodes(0).Nodes.Add(projTitle)

                    projOrg.addProject(projDir, projTitle, "PESTAN")
                    pstForm.saveflag = True
                    ' The current project is closed before the loop below selects and opens the
                    ' new copy.
                    closeproject()

                    Dim nod As TreeNode
                    For Each nod In mainTR.Nodes(0).Nodes
                        If nod.Text = projTitle Then
                            mainTR.SelectedNode = nod
                            OpenProjNew(nod, "PESTAN")
                        End If
                    Next
                End If
        End Select
    End Sub
#End Region

#Region "Save DIR file"

    ''' <summary>
    ''' Writes the whole project list dataset to ProjectDir.pds, for both the window Closing handler
    ''' and the exit menu item.
    ''' </summary>
    Public Sub saveDIR()  'saves project organization file reading on close
        Dim fs As System.IO.FileStream
        ' Commits any pending row edits in the dataset before it is written.
        XmlSchemaProj11.AcceptChanges()

        Dim F As String = Application.StartupPath + "\SystemFiles\ProjectDir.pds"
        Try
            fs = New System.IO.FileStream(F, IO.FileMode.Open)
            XmlSchemaProj11.WriteXml(fs)
            ' FileMode.Open does not shorten an existing file, so the stream is cut at the end of
            ' the new XML. Without this, a shorter project list would leave the tail of the old
            ' one behind and the file would no longer parse. FileMode.Open also needs the file to
            ' exist already; if it is missing, the error is shown and the project list is not
            ' saved.
            fs.SetLength(fs.Position)
            fs.Close()
        Catch exp As Exception
            ' fs is still Nothing when opening the stream itself failed, so it is closed only if
            ' it was opened.
            If Not fs Is Nothing Then fs.Close()
            MsgBox(exp.Message, 0, "Error")
        End Try
    End Sub
#End Region

#Region "Project Close"

    ''' <summary>
    ''' With no project open, only the folder menu is disabled and, when closing, the application
    ''' exits.
    ''' </summary>
    Public Sub closeproject()
        Dim mdiForm As Form

        Select Case projectType
            Case "PESTAN"
                ' The input form's closeProj runs first. If it leaves cancelFlag set, the flag is
                ' cleared, any pending exit is abandoned through closeFlag, and the Exit Sub
                ' inside the Try also skips the menu update and Application.Exit below.
                pstForm.closeProj()

                Try
                    If pstForm.cancelFlag = True Then
                        pstForm.cancelFlag = False
                        closeFlag = False
                        Exit Sub
                    End If

                    TPageActProj.ImageIndex = 0

                    showMainProject()
                    startPanel.Visible = True

                    ' Every child, hidden ones included, is shown and then closed.
                    For Each mdiForm In MdiChildren
                        mdiForm.Show()
                        mdiForm.Close()
                    Next

                    projectType = "None"
                    pestanOut = Nothing

                    ' Disables the run item and enables the open-file and new-project items.
                    MenuItem19.Enabled = False
                    MenuItem21.Enabled = True
                    MenuItem3.Enabled = True

                Catch exp As Exception
                    MsgBox(exp.Message, 0, "Error")
                End Try
        End Select
        MenuItem26.Enabled = False
        ' closeFlag is True only when closing started in the Closing handler, so an ordinary close
        ' from the menu leaves the application running.
        If closeFlag = True Then
            Application.Exit()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Renames the first child of the node at Nodes(0).Nodes(0).Nodes(0) whose text equals oldname.
    ''' When none matches, nothing changes.
    ''' </summary>
    Public Sub updatePolyTree(ByVal newName As String, ByVal oldname As String)
        Dim nod As TreeNode

        For Each nod In actProjTREE.Nodes(0).Nodes(0).Nodes(0).Nodes
            If nod.Text = oldname Then
                nod.Text = newName
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Any error, such as no selection or the root node being selected (which has no parent), ends
    ''' in the prompt to select a project.
    ''' </summary>
    Public Sub openSelectedNode()
        Try
            If mainTR.SelectedNode.Parent.Text = "PESTAN Projects" Then
                OpenProjNew(mainTR.SelectedNode, "PESTAN")   'PESTAN
            End If
        Catch exp As Exception
            MsgBox("Please Select Project and Retry!", 0, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' For "C:\App\Projects\Site1\Site1.pst", projName is "Site1" and projDir is
    ''' "C:\App\Projects\Site1\". Only the first filter of the open dialog is handled.
    ''' </summary>
    Public Sub openProjFile()
        Dim projName As String, projDir As String

        OpenFileDialog1.InitialDirectory = Application.StartupPath + "\Projects"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The dialog gives "/" separators here, and the name is split on "\". The
            ' program's own folder keeps the form of Application.StartupPath, as in the
            ' listed folders.
            OpenFileDialog1.FileName = OpenFileDialog1.FileName.Replace("/", "\").Replace(Application.StartupPath.Replace("/", "\"), Application.StartupPath)

            projName = OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.LastIndexOf("\") + 1, OpenFileDialog1.FileName.LastIndexOf(".") - OpenFileDialog1.FileName.LastIndexOf("\") - 1)
            projDir = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.LastIndexOf("\") + 1)

            If OpenFileDialog1.FilterIndex = 1 Then
                Dim row As Data.DataRow
                XmlSchemaProj11.AcceptChanges()

                For Each row In XmlSchemaProj11.Tables(0).Rows
                    ' Columns 0, 1 and 2 of the list table hold the type, the name and the folder.
                    ' A full match means the project is already listed, so its node is opened
                    ' instead of adding it again.
                    If (row(0) = "PESTAN") And (row(1) = projName) And (row(2) = projDir) Then

                        'open selected project
                        Dim nod As TreeNode
                        For Each nod In mainTR.Nodes(0).Nodes
                            If nod.Text = projName Then
                                mainTR.SelectedNode = nod
                                openSelectedNode()
                                projectType = "PESTAN"
                                Exit Sub
                            End If
                        Next
                    End If
                Next

                projOrg.addProject(projDir, projName, "PESTAN")
                ' Nodes.Add returns the new node, which is selected so that openSelectedNode opens
                ' it.
                mainTR.SelectedNode = mainTR.Nodes(0).Nodes.Add(projName)
                openSelectedNode()
                projectType = "PESTAN"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both swaps remove index 0 and add the other page, relying on the control holding exactly one
    ''' page.
    ''' </summary>
    Public Sub showActProject()
        mainTabCTL.TabPages.RemoveAt(0)
        mainTabCTL.TabPages.Add(TPageActProj)
    End Sub

    Public Sub showMainProject()
        mainTabCTL.TabPages.RemoveAt(0)
        mainTabCTL.TabPages.Add(TPageProj)
    End Sub

#Region "New Project Start Page Link"

    ''' <summary>
    ''' The NewProject dialog receives the project list dataset. With RadioButton2 checked, an
    ''' existing project's .pst is copied from TextBox4 plus TextBox3; otherwise the template is
    ''' copied. Either way it goes to TextBox2 plus TextBox1 plus ".pst", so TextBox2 must end with
    ''' a separator, for example "C:\App\Projects\Site3\" plus "Site3".
    ''' </summary>
    Public Sub newProjct()

        Dim projDataset As DataSet = projOrg.getDataset
        Dim newProjForm As New NewProject(projDataset)
        Dim nodeNew As TreeNode
        Dim newProjFile As String

        If newProjForm.ShowDialog = DialogResult.OK Then

            If newProjForm.RadioButton2.Checked = True Then
                Try
                    System.IO.Directory.CreateDirectory(newProjForm.TextBox2.Text)
                    ' The True argument overwrites an existing target file.
                    System.IO.File.Copy(newProjForm.TextBox4.Text + newProjForm.TextBox3.Text + ".pst", newProjForm.TextBox2.Text + newProjForm.TextBox1.Text + ".pst", True)
                    newProjFile = newProjForm.TextBox1.Text
                    nodeNew = mainTR.Nodes(0).Nodes.Add(newProjFile)
                    projOrg.addProject(newProjForm.TextBox2.Text, newProjForm.TextBox1.Text, "PESTAN")
                    mainTR.SelectedNode = nodeNew
                    OpenProjNew(nodeNew, "PESTAN")
                Catch errx As Exception
                    MsgBox(errx.Message, 0, "Error Creating Project")
                End Try
            Else
                Try
                    System.IO.Directory.CreateDirectory(newProjForm.TextBox2.Text)
                    System.IO.File.Copy(Application.StartupPath + "\SystemFiles\SysProjStart.pst", newProjForm.TextBox2.Text + newProjForm.TextBox1.Text + ".pst", True)
                    newProjFile = newProjForm.TextBox1.Text
                    nodeNew = mainTR.Nodes(0).Nodes.Add(newProjFile)
                    projOrg.addProject(newProjForm.TextBox2.Text, newProjForm.TextBox1.Text, "PESTAN")
                    mainTR.SelectedNode = nodeNew
                    OpenProjNew(nodeNew, "PESTAN")
                Catch errx As Exception
                    MsgBox(errx.Message, 0, "Error Creating Project")
                End Try
            End If
        End If
    End Sub
#End Region

#Region "New Project, Save, Save As"
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        newProjct()
    End Sub

    ''' <summary>
    ''' Reached only through the AddHandler call in the constructor.
    ''' </summary>
    Private Sub MenuItem15_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        projNEW("PESTAN")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        saveProject()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        saveAS()
    End Sub
#End Region

#Region "Help Menu Selections"  '(Help, Manual)
    ''' <summary>
    ''' Opens the manual with whatever program is registered for .pdf files. Any failure shows the
    ''' same message.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Try
            Process.Start(Application.StartupPath + "\UserManuals\Pestan.pdf")
        Catch ex As Exception
            MsgBox("Couldn't Start Adobe Reader", 0, "Error")
        End Try
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        openSelectedNode()
    End Sub


    ''' <summary>
    ''' The About form is shown modeless and has no owner.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim aboutForm As New FrmAbout()
        aboutForm.Show()
    End Sub
#End Region

#Region "Delete/Remove Project"
    ''' <summary>
    ''' Reading Parent.Text throws when nothing is selected or when the root is selected, and in
    ''' either case the method silently returns.
    ''' </summary>
    Private Sub MenuItem16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Dim PrjName As String
        Dim result As DialogResult
        Try
            PrjName = mainTR.SelectedNode.Parent.Text
        Catch ex As Exception
            Exit Sub
        End Try

        PrjName = mainTR.SelectedNode.Text
        result = MsgBox("Delete " & PrjName & " Project Files", MsgBoxStyle.YesNo, "Project Delete")
        If result <> DialogResult.Yes Then Exit Sub
        Dim row As Data.DataRow
        For Each row In XmlSchemaProj11.Tables(0).Rows

            ' The row must match both the node text and the node's folder, so same-named projects
            ' in other folders are left alone.
            If (row.Item(1) = PrjName) And (row.Item(2) = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)) Then
                Dim projPath As String
                projPath = row.Item(2)
                ' retrievePath gives a folder ending in "\", so "C:\App\Projects\Site1\" becomes
                ' "C:\App\Projects\Site1".
                projPath = projPath.Substring(0, projPath.Length - 1)
                'remove project files from hard drive
                Try
                    ' The working directory is moved out of the project folder, because Windows
                    ' will not delete a folder that is a process's current directory.
                    System.IO.Directory.SetCurrentDirectory(Application.StartupPath)
                    ' Only the files the program writes for the project are deleted, so a project
                    ' opened from a folder shared with other files leaves them there. The folder
                    ' itself goes once nothing else is left in it.
                    For Each projFile As String In New String() {PrjName & ".pst", PrjName & ".inp", PrjName & ".out", PrjName & "_LEACHBTC.DAT", PrjName & "_LEACHFLX.DAT", PrjName & "_SOILCON.DAT", "GraphOutVariable.var"}
                        ' File.Delete raises no error for a file that is not there, so outputs
                        ' from a model that never ran are simply skipped.
                        System.IO.File.Delete(projPath & "\" & projFile)
                    Next
                    If System.IO.Directory.GetFileSystemEntries(projPath).Length = 0 Then System.IO.Directory.Delete(projPath)
                Catch exp As Exception
                    MsgBox(exp.Message, 0, "Error")
                End Try
                ' The list entry is removed even when deleting the files failed, because that
                ' Catch only reports the error.
                projOrg.del(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                row.Delete()
                ' As in Remove, the deletion is committed before the selection that follows reads
                ' the rows.
                XmlSchemaProj11.AcceptChanges()
                mainTR.SelectedNode.Remove()
                ' The loop must stop here, because AcceptChanges has already removed the row from
                ' the collection being enumerated.
                Exit Sub
            End If
        Next
        ' Reached only when no list row matched the selected node.
        MsgBox("Error Deleting From Project List")

    End Sub

    Private Sub MenuItem17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        closeproject()
    End Sub

    ''' <summary>
    ''' Closes the project, saves the project list, then asks the application to exit.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        closeproject()
        saveDIR()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Runs the model, refreshes the file list, and discards any graph form so that the next graph
    ''' reads the new outputs. The current tree node's view is then rebuilt from those outputs.
    ''' </summary>
    Private Sub MenuItem19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem19.Click

        Select Case projectType
            Case "PESTAN"
                pstForm.runPESTAN()
                FileListBox1.Refresh()
                Try
                    pestanOut.Close()
                    pestanOut = Nothing
                Catch ex As Exception
                End Try
        End Select
        activeProjTree_Change()
    End Sub

    ''' <summary>
    ''' Same matching as Delete, but only the list entry and the tree node go. Files on disk are
    ''' untouched.
    ''' </summary>
    Private Sub MenuItem20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Dim PrjName As String
        Dim result As DialogResult

        Try
            PrjName = mainTR.SelectedNode.Parent.Text
        Catch ex As Exception
            Exit Sub
        End Try

        PrjName = mainTR.SelectedNode.Text
        result = MsgBox("Remove " & PrjName & " Project from Project Directory", MsgBoxStyle.YesNo, "Remove Project")
        If result <> DialogResult.Yes Then Exit Sub
        Dim row As Data.DataRow
        For Each row In XmlSchemaProj11.Tables(0).Rows
            If (row.Item(1) = PrjName) And (row.Item(2) = projOrg.retrievePath(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)) Then
                projOrg.del(mainTR.SelectedNode.Parent.Index, mainTR.SelectedNode.Index)
                row.Delete()
                ' This commits the removal at once, before the node goes and the selection that
                ' follows reads the rows.
                XmlSchemaProj11.AcceptChanges()
                mainTR.SelectedNode.Remove()
                Exit Sub
            End If
        Next
        MsgBox("Error Deleting From Project List")

    End Sub

    Private Sub MenuItem21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        openProjFile()
    End Sub
#End Region

#Region "View Excel .MDB DataFile"
    ''' <summary>
    ''' The folder is cut from the active project path at its last "\" and the chosen file is
    ''' appended. For example, "C:\App\Projects\Site1\Site1.pst" with "Site1_SOILCON.DAT" gives
    ''' "C:\App\Projects\Site1\Site1_SOILCON.DAT", passed in quotes so that spaces stay in one
    ''' argument.
    ''' </summary>
    Private Sub MenuItem25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem25.Click

        Try
            Dim path As String
            path = projOrg.actRetrievePath
            path = path.Substring(0, path.LastIndexOf("\") + 1)
            path = path & FileListBox1.SelectedItem

            Process.Start(Application.StartupPath + "\SystemFiles\GUI_EXCEL.EXE", """" & path & """")
        Catch
            MsgBox("Error: Unable to create Excel Application", 0, "Error")
        End Try
    End Sub

#End Region

#Region "Explore Project File (Windows Explorer)"
    ''' <summary>
    ''' Opens the active project's folder, or the Projects folder when no project is open.
    ''' </summary>
    Private Sub MenuItem26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        Dim path As String
        If projectType = "PESTAN" Then
            path = projOrg.actFlderPath
        Else
            path = Application.StartupPath + "\Projects"
        End If
        ' The trailing "\" is trimmed because, inside quotes, a backslash right before the closing
        ' quote is read by the standard Windows argument parsing as escaping that quote.
        Process.Start("IEXPLORE.EXE", """" & path.TrimEnd("\"c) & """")

    End Sub

#End Region

#Region "Project Browse Tree"
    ''' <summary>
    ''' Clears the name and folder labels for the group nodes. For a project node, it fills them
    ''' from the first list row with the same name, so with duplicate names the first row wins.
    ''' </summary>
    Private Sub mainTR_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles mainTR.AfterSelect

        Dim row As Data.DataRow
        Dim projTitle As String = mainTR.SelectedNode.Text
        If projTitle = "VLEACH Projects" Or projTitle = "PESTAN Projects" Then

            Label7.Text = ""
            Label8.Text = ""

        Else
            For Each row In XmlSchemaProj11.Tables(0).Rows
                If row.Item(1) = projTitle Then
                    Label7.Text = row.Item(1)
                    Label8.Text = row.Item(2)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' An empty Label8 means no project node has been selected since the labels were last cleared.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Label8.Text = "" Then
            MsgBox("Please Select a Project", 0, "PESTAN")
        Else
            Dim strPath As String = Label8.Text
            Process.Start("IEXPLORE.EXE", """" & strPath.TrimEnd("\"c) & """")
        End If
    End Sub
#End Region

#Region "MenuItem28_Click,MenuItem10_Click,MenuItem4_Click"
    ''' <summary>
    ''' Opens the interface manual through the .pdf association, with the same failure message as
    ''' the PESTAN manual.
    ''' </summary>
    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        Try
            Process.Start(Application.StartupPath + "\UserManuals\WinInterface_Manual.pdf")
        Catch ex As Exception
            MsgBox("Couldn't Start Adobe Reader", 0, "Error")
        End Try
    End Sub


    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        newProjct()
    End Sub


    ''' <summary>
    ''' Opens the compiled help file through its file association.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Try
            Process.Start(Application.StartupPath + "\PESTAN HELP.chm")
        Catch ex As Exception
            MsgBox("Couldn't Start Help File", 0, "Error")
        End Try
    End Sub
#End Region

End Class
