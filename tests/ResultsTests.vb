''' <summary>
''' Checks the results screen reached after fuel entry: total weight, C of G, the limits notice with
''' its panel colour, ballast, maximum fuel, and the three ways back. ToResults takes G-TTST with no
''' passengers or baggage. ToResultsWithFrontRowFreight puts freight in a row box, so the clearing
''' of that box can be checked.
''' </summary>
Public Class ResultsTests
    ''' <summary>G-TTST with pilots and fuel and no passengers or baggage, to the results.</summary>
    Private Shared Sub ToResults(pilots As String, fuel As String)
        ChooseCG("G-TTST", pilots)
        EnterPax(F.frmEnterPaxWeightS76, "0", "")
        EnterFuel(fuel)
    End Sub

    ''' <summary>G-TTST with three passengers in the centre row and freight in the front row, to the results.</summary>
    Private Shared Sub ToResultsWithFrontRowFreight()
        ChooseCG("G-TTST", "360")
        EnterPax(F.frmEnterPaxWeightS76, "3", "540")
        F.frmPaxDistributionS76.cmbFRNo.Text = "0"
        F.frmPaxDistributionS76.cmbMRNo.Text = "3"
        F.frmPaxDistributionS76.cmdNext.PerformClick()
        Keys(F.frmBaggageWeightEntry, "100")
        F.frmBaggageWeightEntry.cmdNext.PerformClick()
        ' Tapping txtFR sends all 100 of the baggage to the front row.
        Tap(F.frmBaggageFreightDistribution2.txtFR)
        Keys(F.frmBaggageFreightDistribution2, "100")
        F.frmBaggageFreightDistribution2.cmdNext.PerformClick()
        Keys(F.frmFuelInput, "1000")
        F.frmFuelInput.cmdNext.PerformClick()
    End Sub

    <Fact>
    Public Sub FuelGivesTheWeightAndCentreOfGravityWithinLimits()
        Ui(Sub()
               ToResults("360", "1000")
               Dim r = F.frmResults
               Assert.True(r.Visible)
               ' 9103 is the zero fuel weight of 8103 plus 1000 of fuel.
               Assert.Equal({"360", "1000", "9103", "205.56 inches", "Within limits"}, {r.lblPilots.Text, r.lblFuel.Text, r.lblTotalWeight.Text, r.lblCG.Text, r.lblLimitsNotice.Text})
               Assert.Equal(Color.Lime, r.pnlResults.BackColor)
           End Sub)
    End Sub

    <Fact>
    Public Sub AftOfLimitIsRedUntilPilotRowBallastBringsItWithin()
        Ui(Sub()
               ' 180 of pilots with 1800 of fuel puts the C of G at 208.24 inches, aft of limit,
               ' with the bar full.
               ToResults("180", "1800")
               Dim r = F.frmResults
               Assert.Equal({"208.24 inches", "Aft of limit"}, {r.lblCG.Text, r.lblLimitsNotice.Text})
               Assert.Equal(Color.Red, r.pnlResults.BackColor)
               Assert.Equal(100, r.prgBar.Value)
               ' 25 of ballast raises the pilots' figure from 180 to 205 and brings the C of G to
               ' 207.99 inches, so the aft limit lies from 207.99 to below 208.24.
               r.cmbBallast.SelectedItem = "25"
               Assert.Equal({"205", "207.99 inches", "Within limits"}, {r.lblPilots.Text, r.lblCG.Text, r.lblLimitsNotice.Text})
               Assert.Equal(Color.Lime, r.pnlResults.BackColor)
           End Sub)
    End Sub

    <Fact>
    Public Sub AW139PassengersAndFuelGiveTheirWeightAndCentreOfGravity()
        Ui(Sub()
               ChooseCG("G-TEST", "170")
               EnterPax(F.frmEnterPaxWeightAW139, "12", "1080")
               F.frmPaxDistributionAW139.cmdNext.PerformClick()
               EnterFuel("500")
               Dim r = F.frmResults
               ' 6290 is G-TEST's 4710 zero fuel weight plus 1080 of passengers and 500 of fuel.
               Assert.Equal({"1080", "6290", "5.17 metres", "Within limits"}, {r.lblPAX.Text, r.lblTotalWeight.Text, r.lblCG.Text, r.lblLimitsNotice.Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFuelStaysAndMaximumFuelStopsAtTheAftLimit()
        Ui(Sub()
               ChooseCG("G-TTST", "360")
               EnterPax(F.frmEnterPaxWeightS76, "0", "")
               F.frmBaggageWeightEntry.cmdNext.PerformClick()
               ' No fuel is keyed, so Next stays with its message.
               F.frmFuelInput.cmdNext.PerformClick()
               Assert.Equal({"Missing fuel weight!"}, Captions)
               Assert.True(F.frmFuelInput.Visible)
               F.frmFuelInput.cmdMaxFuel.PerformClick()
               ' 3556 is the fuel Max Fuel offers for 8103 of zero fuel weight with nothing else
               ' aboard.
               Assert.Equal("3556", F.frmFuelInput.txtFuel.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub OverMaximumWeightWithNoFuelLeavesNoMaximumFuel()
        Ui(Sub()
               ' 999 of pilots and 2000 of passengers are meant to exceed the maximum weight
               ' before any fuel, so the box is left empty.
               ChooseCG("G-TEST", "999")
               EnterPax(F.frmEnterPaxWeightAW139, "12", "2000")
               F.frmPaxDistributionAW139.cmdNext.PerformClick()
               F.frmBaggageWeightEntry.cmdNext.PerformClick()
               F.frmFuelInput.cmdMaxFuel.PerformClick()
               Assert.Equal({"No fuel possible!"}, Captions)
               Assert.Equal("", F.frmFuelInput.txtFuel.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub AnotherReEnterAndResetRouteAndClear()
        Ui(Sub()
               ToResultsWithFrontRowFreight()
               F.frmResults.cmdAnother.PerformClick()
               Assert.True(F.frmCGorPerfSelect.Visible)
               ' Another clears the fuel and the freight box and returns to the choice screen.
               Assert.Equal(0, FUELWEIGHT)
               Assert.Equal({"", ""}, {F.frmFuelInput.txtFuel.Text, F.frmBaggageFreightDistribution2.txtFR.Text})
           End Sub)
        Ui(Sub()
               ToResults("360", "1000")
               F.frmResults.cmdReEnter.PerformClick()
               Assert.True(F.frmEnterPaxWeightS76.Visible)
               ' Re-enter returns to S76 passenger entry with TOTALWEIGHT back at 0.
               Assert.Equal(0, TOTALWEIGHT)
           End Sub)
        Ui(Sub()
               ToResultsWithFrontRowFreight()
               F.frmResults.cmdRestart.PerformClick()
               Assert.True(F.frmACSelect.Visible)
               ' Restart returns to aircraft selection with PILOTWEIGHT, ACZFW and ACSELECTED at
               ' 0, the pilot and freight boxes empty, and the passenger count at "0".
               Assert.Equal({0, 0, 0}, {PILOTWEIGHT, ACZFW, ACSELECTED})
               Assert.Equal({"", "", "0"}, {F.frmPilotWeight.txtWeight.Text, F.frmBaggageFreightDistribution2.txtFR.Text, F.frmEnterPaxWeightS76.cmbPaxNumber.Text})
           End Sub)
    End Sub
End Class
