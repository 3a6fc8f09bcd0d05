' Stand-in for the PESTAN model program, which is not to be had here. It reads XXXXXX.inp from the
' current folder in the layout the parameter form writes, and computes every figure from it with
' textbook physics: the water content from the recharge by the soil's characteristic curve, the
' pore velocity, the retardation and first-order decay, and each waste application as an
' instantaneous surface pulse of the one-dimensional advection-dispersion equation, summed over
' the applications and capped at the water solubility. Lengths are cm, times days (rates per hour
' as on the form), masses kg/ha and concentrations ppb. It writes XXXXXX.out, LEACHBTC.DAT,
' LEACHFLX.DAT and SOILCON.DAT.
Imports System.Globalization

Module PESTAN_Model

    Private ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
    Private theta, velocity, retardation, decay, dispersion, solubilityPpb As Double
    Private appTimes As New List(Of Double)
    Private appRates As New List(Of Double)

    Private Function Num(ByVal text As String) As Double
        Return Double.Parse(text.Trim(), Invariant)
    End Function

    ' Dissolved concentration (ppb) at depth x (cm) and day t, before the solubility cap, and
    ' its gradient (ppb/cm).
    Private Sub Solution(ByVal x As Double, ByVal t As Double, ByRef c As Double, ByRef gradient As Double)
        c = 0 : gradient = 0
        For i As Integer = 0 To appTimes.Count - 1
            Dim hours As Double = (t - appTimes(i)) * 24
            If hours <= 0 Then Continue For
            Dim spread As Double = 4 * dispersion / retardation * hours
            Dim centre As Double = velocity / retardation * hours
            ' kg/ha to mg/cm2 is x 0.01; mg/cm3 to ug/L (ppb) is x 1e6.
            Dim mass As Double = appRates(i) * 0.01 / (theta * retardation) * 1000000.0
            Dim ci As Double = mass / Math.Sqrt(Math.PI * spread) * Math.Exp(-(x - centre) ^ 2 / spread - decay * hours)
            c += ci
            gradient += -ci * 2 * (x - centre) / spread
        Next
    End Sub

    Private Function Concentration(ByVal x As Double, ByVal t As Double) As Double
        Dim c, gradient As Double
        Solution(x, t, c, gradient)
        Return Math.Min(c, solubilityPpb)
    End Function

    Sub Main()
        Dim lines As New Queue(Of String)(File.ReadAllLines("XXXXXX.inp"))
        Dim title As String = lines.Dequeue()
        Dim v(14) As Double
        For i As Integer = 1 To 14
            v(i) = Num(lines.Dequeue())
        Next
        Dim outTimes As New List(Of Double)
        Dim count As Integer = CInt(Num(lines.Dequeue()))
        For i As Integer = 1 To count
            outTimes.Add(Num(lines.Dequeue()))
        Next
        count = CInt(Num(lines.Dequeue()))
        For i As Integer = 1 To count
            Dim parts() As String = lines.Dequeue().Split(","c)
            appTimes.Add(Num(parts(0)))
            appRates.Add(Num(parts(1)))
        Next
        lines.Dequeue()
        Dim btcDepth As Double = Num(lines.Dequeue())
        lines.Dequeue()
        Dim profileDay As Double = Num(lines.Dequeue())

        Dim recharge As Double = v(2), kd As Double = v(3), solidDecay As Double = v(4), liquidDecay As Double = v(5)
        Dim bulkDensity As Double = v(6), porosity As Double = v(7), b As Double = v(8), ksat As Double = v(9)
        dispersion = v(10)
        Dim minX As Double = v(11), maxX As Double = v(12), minTime As Double = v(13), maxTime As Double = v(14)
        solubilityPpb = v(1) * 1000

        theta = porosity * Math.Min(1, recharge / ksat) ^ (1 / (2 * b + 3))
        velocity = recharge / theta
        retardation = 1 + bulkDensity * kd / theta
        decay = (theta * liquidDecay + bulkDensity * kd * solidDecay) / (theta * retardation)

        Using w As New StreamWriter("LEACHBTC.DAT")
            For day As Integer = CInt(Math.Ceiling(minTime)) To CInt(Math.Floor(maxTime))
                w.WriteLine(String.Format(Invariant, "{0}  {1:E6}", day, Concentration(btcDepth, day)))
            Next
        End Using

        Using w As New StreamWriter("LEACHFLX.DAT")
            Dim leached, applied As Double
            For day As Integer = CInt(Math.Ceiling(minTime)) To CInt(Math.Floor(maxTime))
                Dim c, gradient As Double
                Solution(btcDepth, day, c, gradient)
                ' Darcy flux times concentration less dispersion, ppb cm/hr to kg/ha per day.
                Dim flux As Double = theta * (velocity * c - dispersion * gradient) * 0.000001 * 100 * 24
                leached += flux
                applied = 0
                For i As Integer = 0 To appTimes.Count - 1
                    If appTimes(i) <= day Then applied += appRates(i)
                Next
                w.WriteLine(String.Format(Invariant, "{0,15}{1,15:E6}{2,15:E6}{3,15:E6}", day, flux, leached, applied))
            Next
        End Using

        Dim steps As Integer = 100
        Using w As New StreamWriter("SOILCON.DAT")
            For i As Integer = 0 To steps
                Dim depth As Double = minX + (maxX - minX) * i / steps
                w.WriteLine(String.Format(Invariant, "{0:0.###}  {1:E6}", depth, Concentration(depth, profileDay)))
            Next
        End Using

        Using w As New StreamWriter("XXXXXX.out")
            w.WriteLine("PESTAN model run: " & title)
            w.WriteLine()
            w.WriteLine(String.Format(Invariant, "Recharge                    {0} cm/hr", recharge))
            w.WriteLine(String.Format(Invariant, "Sorption constant (Kd)      {0} ml/g", kd))
            w.WriteLine(String.Format(Invariant, "Degradation (solid/liquid)  {0} / {1} 1/hr", solidDecay, liquidDecay))
            w.WriteLine(String.Format(Invariant, "Bulk density                {0} g/cm3", bulkDensity))
            w.WriteLine(String.Format(Invariant, "Saturated water content     {0}", porosity))
            w.WriteLine(String.Format(Invariant, "Characteristic curve coef.  {0}", b))
            w.WriteLine(String.Format(Invariant, "Saturated conductivity      {0} cm/hr", ksat))
            w.WriteLine(String.Format(Invariant, "Dispersion coefficient      {0} cm2/hr", dispersion))
            w.WriteLine(String.Format(Invariant, "Water solubility            {0} mg/L", v(1)))
            For i As Integer = 0 To appTimes.Count - 1
                w.WriteLine(String.Format(Invariant, "Waste application           {0} kg/ha at day {1}", appRates(i), appTimes(i)))
            Next
            w.WriteLine()
            w.WriteLine(String.Format(Invariant, "Water content               {0:0.0000}", theta))
            w.WriteLine(String.Format(Invariant, "Pore water velocity         {0:E4} cm/hr", velocity))
            w.WriteLine(String.Format(Invariant, "Retardation factor          {0:0.0000}", retardation))
            w.WriteLine(String.Format(Invariant, "Effective decay rate        {0:E4} 1/hr", decay))
            For Each t As Double In outTimes
                w.WriteLine()
                w.WriteLine(String.Format(Invariant, "Concentration (ppb) against depth (cm) at day {0}", t))
                For i As Integer = 0 To 20
                    Dim depth As Double = minX + (maxX - minX) * i / 20
                    w.WriteLine(String.Format(Invariant, "{0,12:0.###}{1,16:E4}", depth, Concentration(depth, t)))
                Next
            Next
        End Using
    End Sub

End Module
