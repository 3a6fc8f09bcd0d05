''' <summary>
''' The reference pesticides and soil types of SystemFiles\RefData.ref, which the parameter form
''' can copy to the model.
''' </summary>
Public Class XMLSchema_refData
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        Dim table As DataTable = Tables.Add("ref_Pesticide")
        For Each column As String In New String() {"Name", "WaterSolubility", "KOC"}
            table.Columns.Add(column, GetType(String))
        Next
        table = Tables.Add("ref_SoilType")
        For Each column As String In New String() {"Name", "DryBulkDensity", "Porosity", "CharCurveCoef", "SHC_CM", "OCarbonC"}
            table.Columns.Add(column, GetType(String))
        Next
    End Sub

    Public ReadOnly Property ref_Pesticide() As DataTable
        Get
            Return Tables("ref_Pesticide")
        End Get
    End Property

    Public ReadOnly Property ref_SoilType() As DataTable
        Get
            Return Tables("ref_SoilType")
        End Get
    End Property

End Class
