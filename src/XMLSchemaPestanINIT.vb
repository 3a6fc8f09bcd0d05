''' <summary>
''' A project's model parameters, as held in its .pst file. The column order of PESTAN is the
''' layout of the model input file that MakeINPFile writes.
''' </summary>
Public Class XMLSchemaPestanINIT
    Inherits DataSet

    ''' <summary>
    ''' PESTAN must be added as a PESTANDataTable and not by name, so that its rows come back as
    ''' PESTANRow.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Tables.Add(New PESTANDataTable())
        ' Tables.Add returns the new table, so its single Double column TOutValue can be added
        ' inline.
        Tables.Add("PESTAN_OUT").Columns.Add("TOutValue", GetType(Double))
        Tables.Add("PESTAN_Waste")
        ' PESTAN_Waste looks its table up by name, so the Tables.Add on the line above must run
        ' first.
        PESTAN_Waste.Columns.Add("WasteTime", GetType(Double))
        PESTAN_Waste.Columns.Add("WasteRate", GetType(Double))
    End Sub

    Public ReadOnly Property PESTAN() As PESTANDataTable
        Get
            ' The implicit narrowing from DataTable holds only because the constructor registered
            ' a PESTANDataTable under this name.
            Return Tables("PESTAN")
        End Get
    End Property

    Public ReadOnly Property PESTAN_OUT() As DataTable
        Get
            Return Tables("PESTAN_OUT")
        End Get
    End Property

    Public ReadOnly Property PESTAN_Waste() As DataTable
        Get
            Return Tables("PESTAN_Waste")
        End Get
    End Property

    Public Class PESTANDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("PESTAN")
            Columns.Add("Title", GetType(String))
            ' With Title at index 0, these fourteen Double columns take indexes 1 to 14 in this
            ' order: WaterSolubility is 1 and MaxTime is 14.
            For Each name As String In New String() {"WaterSolubility", "Recharge", "SorptionConstant", "SPDegRateConst", "LPDegRateConst", "BulkDensity", "Porosity", "CharCurveCoef", "SatHydraCond", "DispersionCoef", "MinX", "MaxX", "MinTime", "MaxTime"}
                Columns.Add(name, GetType(Double))
            Next
            Columns.Add("numOutTimeInterval", GetType(Integer))
            Columns.Add("NumAppWaste", GetType(Integer))
            Columns.Add("BT_Curve_Opt", GetType(String))
            Columns.Add("BT_Curve_Loc", GetType(Double))
            Columns.Add("SD_Profile_Opt", GetType(String))
            Columns.Add("SD_Profile_Time", GetType(Double))
            Columns.Add("KOC", GetType(Double))
            Columns.Add("Pesticide", GetType(String))
            Columns.Add("FOC", GetType(Double))
            Columns.Add("SoilType", GetType(String))
            Columns.Add("AutoCalc", GetType(String))
        End Sub

        ''' <summary>
        ''' DataTable.NewRow calls this, so every row of PESTAN is a PESTANRow and can be cast to
        ''' read the typed properties; GetRowType below types the row arrays the table builds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PESTANRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(PESTANRow)
        End Function
    End Class

    Public Class PESTANRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows come only from NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property BT_Curve_Opt() As String
            Get
                ' These getters convert the stored object implicitly, so a column still holding
                ' DBNull makes them throw InvalidCastException rather than return Nothing or zero.
                Return Me("BT_Curve_Opt")
            End Get
        End Property

        Public ReadOnly Property BT_Curve_Loc() As Double
            Get
                Return Me("BT_Curve_Loc")
            End Get
        End Property

        Public ReadOnly Property SD_Profile_Opt() As String
            Get
                Return Me("SD_Profile_Opt")
            End Get
        End Property

        Public ReadOnly Property SD_Profile_Time() As Double
            Get
                Return Me("SD_Profile_Time")
            End Get
        End Property
    End Class

End Class
