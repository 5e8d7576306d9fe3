Public Class FlightTests
    <Fact>
    Public Sub PilotWeightSetsZeroFuelWeightAndGoesToTheChoice()
        Ui(Sub()
               EnterPilots("G-TTST", "360")
               Assert.True(F.frmCGorPerfSelect.Visible)
               Assert.Equal(360, PILOTWEIGHT)
               Assert.Equal(8103, ACZFW)
           End Sub)
    End Sub

    <Fact>
    Public Sub EmptyPilotWeightStays()
        Ui(Sub()
               SelectAircraft("G-TTST")
               F.frmACSelect.cmdNext.PerformClick()
               Answer(DialogResult.OK, Sub() F.frmPilotWeight.cmdNext.PerformClick())
               Assert.Equal({"Missing pilot weight!"}, Captions)
               Assert.True(F.frmPilotWeight.Visible)
           End Sub)
    End Sub
End Class
