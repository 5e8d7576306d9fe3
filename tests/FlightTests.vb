''' <summary>
''' Follows a flight from the pilots' weight through passengers and baggage. It checks the routing
''' by registration, the shared weights, the row splits and the message captions. Each Ui block
''' starts from fresh forms and values, so the cases within one test share no state. The Screens
''' helpers press keys and Next in the order a user would.
''' </summary>
Public Class FlightTests
    <Fact>
    Public Sub PilotWeightSetsTheZeroFuelWeightAndRoutesByAircraft()
        Ui(Sub()
               EnterPilots("G-TTST", "360")
               Assert.True(F.frmCGorPerfSelect.Visible)
               ' 8103 is G-TTST's APSWEIGHT of 7743 plus the 360 entered for the pilots.
               Assert.Equal({360, 8103}, {PILOTWEIGHT, ACZFW})
           End Sub)
        Ui(Sub()
               ' G-TSTT reaches the S76 passenger screen: frmPilotWeight's last branch, for a
               ' registration that is not G-TEST and whose type is neither AW139 nor S76C.
               EnterPilots("G-TSTT", "360")
               Assert.True(F.frmEnterPaxWeightS76.Visible)
               Assert.Equal("Lbs", F.frmEnterPaxWeightS76.lblWeightUnits.Text)
           End Sub)
        Ui(Sub()
               ' G-TEST goes to the choice screen through the ACREG test in the ElseIf, whatever
               ' its type.
               EnterPilots("G-TEST", "170")
               Assert.True(F.frmCGorPerfSelect.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub EmptyPilotWeightStays()
        Ui(Sub()
               SelectAircraft("G-TTST")
               F.frmACSelect.cmdNext.PerformClick()
               ' No digits are keyed, so txtWeight is empty and Next stops at the message.
               F.frmPilotWeight.cmdNext.PerformClick()
               Assert.Equal({"Missing pilot weight!"}, Captions)
               Assert.True(F.frmPilotWeight.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub S76PassengersFillTheRowsFrontFirst()
        Ui(Sub()
               EnterPilots("G-TSTT", "360")
               EnterPax(F.frmEnterPaxWeightS76, "7", "1000")
               Dim d = F.frmPaxDistributionS76
               Assert.True(d.Visible)
               ' The expected strings are the Integer row values written into the text boxes; 432,
               ' 426 and 142 add back to the 1000 entered.
               Assert.Equal({"3", "3", "1", "432", "426", "142", "1000"}, {d.cmbFRNo.Text, d.cmbMRNo.Text, d.cmbRRNo.Text, d.txtFRWeight.Text, d.txtMRWeight.Text, d.txtRRWeight.Text, d.txtTotalWeight.Text})
           End Sub)
    End Sub

    ''' <summary>
    ''' 0 with 500 fails the zero-passenger check, 10 with 4401 fails the 4400 lbs ceiling, and 11
    ''' fails the ten-seat limit. Each shows exactly one box and keeps the form.
    ''' </summary>
    <Theory>
    <InlineData("0", "500")>
    <InlineData("10", "4401")>
    <InlineData("11", "1100")>
    Public Sub S76PassengerWeightIsRefusedWithNoPassengersOrOutOfRange(count As String, weight As String)
        Ui(Sub()
               EnterPilots("G-TSTT", "360")
               EnterPax(F.frmEnterPaxWeightS76, count, weight)
               Assert.Equal(1, Captions.Count)
               Assert.True(F.frmEnterPaxWeightS76.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub NoS76PassengersGoesToBaggage()
        Ui(Sub()
               EnterPilots("G-TSTT", "360")
               ' Zero passengers and no weight leave PAXNOTOTAL and PAXWEIGHTTOTAL at 0, the case
               ' that frmEnterPaxWeightS76 sends to baggage entry.
               EnterPax(F.frmEnterPaxWeightS76, "0", "")
               Assert.True(F.frmBaggageWeightEntry.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub AW139PassengersSuggestRowsAndAChangedCountAsks()
        Ui(Sub()
               ' ChooseCG is needed because frmPilotWeight sends G-TEST to the choice screen, not
               ' straight to passengers.
               ChooseCG("G-TEST", "170")
               EnterPax(F.frmEnterPaxWeightAW139, "7", "500")
               Dim d = F.frmPaxDistributionAW139
               ' The expected values match 71 a seat (500 over 7, rounded down), with the 3 left
               ' over in the front row: front 4 x 71 + 3 = 287, middle 3 x 71 = 213.
               Assert.Equal({"4", "3", "0", "287", "213"}, {d.cmbFRNo.Text, d.cmbMRNo.Text, d.cmbRRNo.Text, d.txtFRWeight.Text, d.txtMRWeight.Text})
               ' One passenger in the rear makes the rows hold 8 against the 7 entered; answering
               ' Yes to that box returns to passenger entry.
               d.cmbRRNo.Text = "1"
               Answer(DialogResult.Yes, Sub() d.cmdNext.PerformClick())
               Assert.Equal({"PAX number change!"}, Captions)
               Assert.True(F.frmEnterPaxWeightAW139.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub AW139PassengersOverTheTwelveSeatsAreRefused()
        Ui(Sub()
               ChooseCG("G-TEST", "170")
               ' 13 is one more than the twelve seats, so only the count error appears and the
               ' form stays.
               EnterPax(F.frmEnterPaxWeightAW139, "13", "1000")
               Assert.Equal({"PAX number error!"}, Captions)
               Assert.True(F.frmEnterPaxWeightAW139.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ChangedRowsKeepTheCentreRowCountAndItsFreeSpace()
        Ui(Sub()
               ChooseCG("G-TEST", "170")
               EnterPax(F.frmEnterPaxWeightAW139, "6", "540")
               Dim d = F.frmPaxDistributionAW139
               ' Moving the middle row's passengers to the rear is expected to keep the total at
               ' 6. After Next, the shared counts follow the boxes, and baggage reaches the
               ' distribution screen with its middle-row box visible.
               d.cmbMRNo.Text = "0"
               d.cmbRRNo.Text = "2"
               d.cmdNext.PerformClick()
               Assert.Equal({0, 2}, {PAXNOMR, PAXNORR})
               Keys(F.frmBaggageWeightEntry, "100")
               F.frmBaggageWeightEntry.cmdNext.PerformClick()
               Assert.True(F.frmBaggageFreightDistribution2.Visible)
               Assert.True(F.frmBaggageFreightDistribution2.txtMR.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub S76RowsUpdateKeepsTheCentreRowCount()
        Ui(Sub()
               EnterPilots("G-TSTT", "360")
               EnterPax(F.frmEnterPaxWeightS76, "5", "900")
               Dim d = F.frmPaxDistributionS76
               d.cmbMRNo.Text = "0"
               d.cmbRRNo.Text = "2"
               d.cmdUpdate.PerformClick()
               ' 900 over 5 is 180 a seat, so 3 and 2 seats give 540 and 360, with nothing in the
               ' middle row.
               Assert.Equal({3, 0, 2}, {PAXNOFR, PAXNOMR, PAXNORR})
               Assert.Equal({"540", "0", "360"}, {d.txtFRWeight.Text, d.txtMRWeight.Text, d.txtRRWeight.Text})
               ' Emptying every row and then seating them again keeps the entered weight.
               d.cmbFRNo.Text = "0"
               d.cmbRRNo.Text = "0"
               ' Answer replies No, instead of the default OK, to any box that Update raises.
               Answer(DialogResult.No, Sub() d.cmdUpdate.PerformClick())
               d.cmbFRNo.Text = "3"
               d.cmbRRNo.Text = "2"
               Answer(DialogResult.No, Sub() d.cmdUpdate.PerformClick())
               d.cmdNext.PerformClick()
               Assert.Equal({540, 360}, {FRONTROWWEIGHT, REARROWWEIGHT})
           End Sub)
    End Sub

    <Fact>
    Public Sub FullCabinRefusesAW139CargoOverTheHoldLimitAndPutsTheRestInTheHold()
        Ui(Sub()
               ChooseCG("G-TEST", "170")
               ' With all twelve seats taken, the hold limit lies between 250 and 300: 301 is
               ' refused and clears the box, while 250 passes straight to fuel input.
               EnterPax(F.frmEnterPaxWeightAW139, "12", "1080")
               F.frmPaxDistributionAW139.cmdNext.PerformClick()
               Dim b = F.frmBaggageWeightEntry
               Keys(b, "301")
               b.cmdNext.PerformClick()
               Assert.Equal({"Hold weight limit exceeded!"}, Captions)
               Assert.Equal("", b.txtBaggageWeight.Text)
               Keys(b, "250")
               b.cmdNext.PerformClick()
               Assert.True(F.frmFuelInput.Visible)
               Assert.Equal(250, BAGGAGEBAYWEIGHT)
           End Sub)
    End Sub

    <Fact>
    Public Sub FreightRowsMustAllocateAllWithinTheHoldLimit()
        Ui(Sub()
               ChooseCG("G-TEST", "170")
               EnterPax(F.frmEnterPaxWeightAW139, "0", "")
               Keys(F.frmBaggageWeightEntry, "400")
               ' Answering No to the box raised by Next leads to the row distribution screen, not
               ' to fuel input.
               Answer(DialogResult.No, Sub() F.frmBaggageWeightEntry.cmdNext.PerformClick())
               Dim d = F.frmBaggageFreightDistribution2
               Assert.Equal("400 Kgs", d.lblTotalUnallocated.Text)
               Tap(d.txtHold)
               Keys(d, "100")
               ' 100 in the hold leaves 300 of the 400 unallocated, so Next refuses.
               d.cmdNext.PerformClick()
               Assert.Equal("Unallocated bags/frt.", Captions.Last())
               Assert.Equal("400", d.lblTotalUnallocated.Text)
               Tap(d.txtHold)
               Keys(d, "301")
               d.cmdNext.PerformClick()
               Assert.Equal("Hold weight limit exceeded!", Captions.Last())
               Assert.Equal("", d.txtHold.Text)
               ' A box tapped again goes on from its own digits.
               Tap(d.txtFR)
               Keys(d, "20")
               Tap(d.txtHold)
               Keys(d, "200")
               Tap(d.txtFR)
               ' Keying 0 turns the front box's 20 into 200, so 200 in front and 200 in the hold
               ' account for all 400.
               Keys(d, "0")
               Assert.Equal("0 Kgs", d.lblTotalUnallocated.Text)
               d.cmdNext.PerformClick()
               Assert.True(F.frmFuelInput.Visible)
               ' The front-row freight is counted both as FRONTROWWEIGHT and as CARGOINCABIN.
               Assert.Equal({200, 200, 200}, {FRONTROWWEIGHT, CARGOINCABIN, BAGGAGEBAYWEIGHT})
           End Sub)
    End Sub
End Class
