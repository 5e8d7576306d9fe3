''' <summary>
''' Checks the offshore performance screens for the S76C and the AW139, reached by Perf on the
''' choice screen after the pilots' weight. EnterWeather keys the wind, sets the temperature, clears
''' and keys the QFE, then presses Next. Results are read from the results labels. The theory checks
''' that a missing or out-of-range entry keeps the input screen with its message.
''' </summary>
Public Class PerformanceTests
    Private Shared Sub EnterWeather(screen As Form, wind As String, temp As Integer, qfe As String)
        Keys(screen, wind)
        ' Find searches child containers too, so the same helper serves both input forms.
        CType(screen.Controls.Find("txtOSTemp", True)(0), NumericUpDown).Value = temp
        CType(screen.Controls.Find("clrQFE", True)(0), Button).PerformClick()
        Keys(screen, qfe)
        CType(screen.Controls.Find("cmdNext", True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub S76CWeatherGivesTheMaximumWeightsLessTheZeroFuelWeight()
        Ui(Sub()
               EnterPilots("G-TTST", "360")
               F.frmCGorPerfSelect.cmdPerf.PerformClick()
               EnterWeather(F.frmS76CPerfInput, "6", 25, "1000")
               Dim r = F.frmS76CPerfResults
               Assert.True(r.Visible)
               ' Each displayed load is a maximum weight less the zero fuel weight of 8103: 10369
               ' - 8103 = 2266 and 10040 - 8103 = 1937.
               Assert.Equal({"+377", "3", "10369 lbs", "8103", "2266 lbs", "10040", "1937"},
                            {r.lblOSPAlt.Text, r.lblOSFactoredWindSpeed.Text, r.lblOSFinalWeight.Text, r.lblOSACZFW.Text, r.lblOSDISPLOAD.Text, r.lblHOGE5FinalWeight.Text, r.lblHOGE5DISPLOAD.Text})
           End Sub)
        ' A density altitude that rounds to 0 ft gives a result too.
        Ui(Sub()
               EnterPilots("G-TTST", "360")
               F.frmCGorPerfSelect.cmdPerf.PerformClick()
               EnterWeather(F.frmS76CPerfInput, "6", 25, "1049")
               Assert.True(F.frmS76CPerfResults.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub AW139WeatherGivesTheTakeOffWeightLessTheZeroFuelWeight()
        Ui(Sub()
               EnterPilots("G-TEST", "170")
               F.frmCGorPerfSelect.cmdPerf.PerformClick()
               EnterWeather(F.frmAW139PerfInput, "6", 35, "990")
               Dim r = F.frmAW139PerfResults
               Assert.True(r.Visible)
               ' 6510 - 4710 = 1800, where 4710 is G-TEST's zero fuel weight with 170 of pilots.
               Assert.Equal({"+667", "6510 Kgs", "4710", "1800 Kgs"}, {r.lblOSPAlt.Text, r.lblOSFinalWeight.Text, r.lblOSACZFW.Text, r.lblOSDISPLOAD.Text})
           End Sub)
    End Sub

    ''' <summary>
    ''' The cases cover an empty wind on each type, a QFE of 1061 on the S76C, 943 on the AW139, and
    ''' 47 degrees on the AW139. Only the first caption is compared.
    ''' </summary>
    <Theory>
    <InlineData("G-TTST", "", 15, "1013", "Wind speed missing!")>
    <InlineData("G-TTST", "20", 15, "1061", "QFE error!")>
    <InlineData("G-TEST", "", 15, "1013", "Wind speed missing!")>
    <InlineData("G-TEST", "20", 15, "943", "QFE error!")>
    <InlineData("G-TEST", "20", 47, "944", "Temperature exceedance")>
    Public Sub MissingWindOrInputOutOfRangeStaysOnTheInput(reg As String, wind As String, temp As Integer, qfe As String, caption As String)
        Ui(Sub()
               EnterPilots(reg, "170")
               F.frmCGorPerfSelect.cmdPerf.PerformClick()
               ' The cast gives both branches of If the type Form.
               Dim screen As Form = If(reg = "G-TEST", CType(F.frmAW139PerfInput, Form), F.frmS76CPerfInput)
               EnterWeather(screen, wind, temp, qfe)
               Assert.Equal(caption, Captions.First())
               Assert.True(screen.Visible)
           End Sub)
    End Sub
End Class
