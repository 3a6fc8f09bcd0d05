''' <summary>
''' The model results that the graph form charts: the leachate breakthrough curve, the leachate
''' mass flux and the soil concentration profile, one table each.
''' </summary>
Public Class XMLSchemaPestanOutput1
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Dim table As DataTable = Tables.Add("Breakthrough")
        table.Columns.Add("Day", GetType(Integer))
        table.Columns.Add("Concentration", GetType(Double))
        table = Tables.Add("Flux")
        table.Columns.Add("Day", GetType(Integer))
        table.Columns.Add("MassFlux", GetType(Double))
        table.Columns.Add("MassLeached", GetType(Double))
        table.Columns.Add("MassApplied", GetType(Double))
        table = Tables.Add("SoilProfile")
        table.Columns.Add("Depth", GetType(String))
        table.Columns.Add("Concentration", GetType(String))
    End Sub

End Class
