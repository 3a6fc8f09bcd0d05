''' <summary>
''' The project list kept in SystemFiles\ProjectDir.pds: one row a project, holding its type
''' ("PESTAN"), its name and its folder (ending with "\").
''' </summary>
Public Class XMLSchemaProj1
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Dim projects As DataTable = Tables.Add("Project")
        projects.Columns.Add("Type", GetType(String))
        projects.Columns.Add("Name", GetType(String))
        projects.Columns.Add("Folder", GetType(String))
    End Sub

End Class
