''' <summary>
''' Keeps a list of projects as rows of type, name and file path in the first table of a dataset,
''' which is read from an XML file and shown in two trees. MainTREE shows project names, and
''' pathTree holds the matching file paths at the same child positions, so an index picked in one
''' tree finds the path in the other. New must run first: it reads the file, replaces a leading INIT
''' row with the default project, and builds both trees. ActProjTREE then fills a separate tree for
''' the chosen project and stores its path, name and folder for the retrieval functions.
''' </summary>
Public Class ProjectOrg

#Region "Class for controlling the project explorer add/remove/history"

    Public MainTREE As TreeView
    Private ds1 As DataSet
    ''' <summary>
    ''' Parallel to MainTREE: child i of its root holds the file path of the project shown as child
    ''' i of MainTREE.
    ''' </summary>
    Public pathTree As New TreeView
    Public actTREE As TreeView
    Public actPathTREE As New TreeView
    Public actPath As String
    Public actName As String
    Public actFlderPath As String

    Public vleachCT As Integer
    ''' <summary>
    ''' Counts the PESTAN rows found by loadTree; vleachCT is only reset to zero.
    ''' </summary>
    Public pestanCT As Integer

#Region "Pub/Prog Dataset for Organization"

    'Load/manage the dataset that the treeview and projects are based on
    Public Sub New(ByVal mainTR As TreeView, ByVal ds As DataSet)

        MainTREE = mainTR
        ds1 = ds
        load_dataset()
        ' Reads row 0 of table 0, so the table must hold at least one row; an INIT marker there is
        ' swapped for the default project, committed together with the deletion.
        If ds1.Tables(0).Rows(0).Item(0) = "INIT" Then
            ds1.Tables(0).Rows(0).Delete()
            ds1.AcceptChanges()
            'Default PESTAN project installation:
            addProject(Application.StartupPath & "\Projects\Pestan\", "Pestan", "PESTAN")
        End If
        loadTree()

    End Sub

    Public Sub load_dataset()

        Dim fh As String = Application.StartupPath & "\SystemFiles\ProjectDir.pds"
        Dim str1 As IO.Stream
        Try
            ' OpenOrCreate makes an empty file when none exists; reading it then throws, which is
            ' caught, leaving the dataset cleared and the stream closed.
            str1 = New IO.FileStream(fh, IO.FileMode.OpenOrCreate)
            ds1.Clear()
            ds1.ReadXml(str1)
            str1.Close()
        Catch ex As Exception
            If str1 IsNot Nothing Then str1.Close()
        End Try

        ' Each call adds another root node, but loadTree and the lookups use only root 0.
        MainTREE.Nodes.Add("PESTAN Projects")
        pathTree.Nodes.Add("PESTAN Projects")

    End Sub

    Public Sub loadTree()

        Dim rr As DataRow
        vleachCT = 0
        pestanCT = 0
        ' The folders are listed anew from the rows, as the tree is; the default project that New
        ' installs would otherwise be listed twice.
        pathTree.Nodes(0).Nodes.Clear()
        For Each rr In ds1.Tables(0).Rows
            ' Rows of any other type are skipped, so both trees get children in the same order and
            ' stay index-aligned.
            If rr.Item(0) = "PESTAN" Then
                MainTREE.Nodes(0).Nodes.Add(rr.Item(1))
                pathTree.Nodes(0).Nodes.Add(rr.Item(2))
                pestanCT = pestanCT + 1
            End If
        Next

    End Sub

#End Region

#Region "Public Control functions"

    Public Sub ActProjTREE(ByVal TR As TreeView, ByVal path As String, ByVal Type As String)

        Dim tName As String
        Select Case Type
            Case "PESTAN"
                actPath = path
                ' For C:\P\run.pst, actFlderPath becomes C:\P\ and actName becomes run; without a
                ' backslash in the path or a dot in the file name, LastIndexOf gives -1 and
                ' Substring throws.
                tName = path.Substring(0, path.LastIndexOf("\"))
                actFlderPath = tName & "\"
                tName = path.Substring(path.LastIndexOf("\") + 1)
                tName = tName.Substring(0, tName.LastIndexOf("."))
                actName = tName
                actTREE = TR
                ' The tree is rebuilt from scratch, so its layout is fixed: Model Results is child
                ' 1, and View Graphical Output is its child 1.
                actTREE.Nodes.Clear()
                actTREE.Nodes.Add("Project: " & tName)
                actTREE.Nodes(0).ImageIndex = 1
                actTREE.Nodes(0).Nodes.Add("Model Parameters")
                actTREE.Nodes(0).Nodes.Add("Model Results")
                actTREE.Nodes(0).Nodes(1).Nodes.Add("View File Output")
                actTREE.Nodes(0).Nodes(1).Nodes.Add("View Graphical Output")

                actTREE.Nodes(0).Nodes(1).Nodes(1).Nodes.Add("Leachate Breakthrough Curve")
                actTREE.Nodes(0).Nodes(1).Nodes(1).Nodes.Add("Leachate Total Mass Flux")
                actTREE.Nodes(0).Nodes(1).Nodes(1).Nodes.Add("Soil Concentration Profile")

        End Select

    End Sub

    Public Function actRetrievePath() As String

        Return actPath

    End Function

    Public Function actRetrieveName() As String

        Return actName

    End Function

    Public Function actRetrieveFlderPath() As String

        Return actFlderPath

    End Function

    Public Function retrievePath(ByVal rootIDX As Integer, ByVal itemIDX As Integer) As String

        ' Throws if either index is out of range.
        Return pathTree.Nodes(rootIDX).Nodes(itemIDX).Text

    End Function

    ''' <summary>
    ''' Only the path node is removed; the dataset row and the MainTREE node are left as they are.
    ''' </summary>
    Public Sub del(ByVal rootIDX As Integer, ByVal itemIDX As Integer)
        ' Mono's Nodes.Remove leaves alone a node that is not in that collection itself.
        pathTree.Nodes.Item(rootIDX).Nodes.Item(itemIDX).Remove()
    End Sub

    Public Sub addProject(ByVal filename As String, ByVal projname As String, ByVal type As String)

        Dim inpRow(2) As String

        Select Case type
            Case "PESTAN"
                inpRow(0) = "PESTAN"
                inpRow(1) = projname
                inpRow(2) = filename
                ' With AcceptChanges set to True, the row is committed at once, and nothing here
                ' writes the dataset back to the file.
                ds1.Tables(0).LoadDataRow(inpRow, True)
                pathTree.Nodes(0).Nodes.Add(filename)
        End Select

    End Sub

    ''' <summary>
    ''' Returns the same dataset object that this class edits.
    ''' </summary>
    Public Function getDataset() As DataSet
        Return ds1
    End Function

#End Region

#End Region

End Class
