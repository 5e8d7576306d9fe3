''' <summary>
''' Checks aircraft selection through the screens as a user drives them. Each case runs through Ui
''' on the screen thread, which first resets every form and shared value. Selection is judged by the
''' shared values and frmACSelect's labels. The manual weight path is judged by each message box
''' caption and by which form stays visible.
''' </summary>
Public Class AircraftTests
    <Fact>
    Public Sub SelectingARegistrationSetsItsTypeWeightArmAndUnits()
        Ui(Sub()
               SelectAircraft("G-TTST")
               Dim s = F.frmACSelect
               Assert.Equal({"S76C", "Lbs", "inches"}, {ACTYPE, UNITOFWEIGHT, ARMUNITS})
               ' The ! suffix makes these Single literals, so the two arrays are compared as
               ' Single values.
               Assert.Equal({7743.0!, 208.56!}, {APSWEIGHT, APSARM})
               Assert.Equal({"7743", "208.56", "S76C", "Lbs", "inches"}, {s.txtAPS.Text, s.txtArm.Text, s.lblACType.Text, s.lblUnitOfWeight.Text, s.lblArmUnits.Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub NextWithNothingSelectedAsksForAnAircraft()
        Ui(Sub()
               F.frmIntro.Show()
               F.frmIntro.cmdNext.PerformClick()
               F.frmACSelect.cmdNext.PerformClick()
               Assert.Equal({"No aircraft selected!"}, Captions)
               Assert.True(F.frmACSelect.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ManualWeightAndArmAreCheckedByTypeThenReplaceTheSelected()
        Ui(Sub()
               SelectAircraft("G-TTST")
               F.frmACSelect.cmdChange.PerformClick()
               Dim m = F.frmACManualWeight
               m.cmdAC.PerformClick()
               Keys(m, "5999")
               m.cmdNext.PerformClick()
               Assert.Equal({"Aircraft weight error!"}, Captions)
               ' The final APSWEIGHT of 7500 shows that the refused 5999 does not stay in the
               ' weight box once 7500 is keyed.
               Keys(m, "7500")
               m.cmdNext.PerformClick()
               ' Captions is cleared only by Ui and Answer, so it now holds two captions and Last
               ' picks the newer one.
               Assert.Equal("Missing aircraft arm!", Captions.Last())
               Keys(m, "210.5")
               m.cmdNext.PerformClick()
               Assert.True(F.frmPilotWeight.Visible)
               Assert.Equal({7500.0!, 210.5!}, {APSWEIGHT, APSARM})
           End Sub)
        Ui(Sub()
               SelectAircraft("G-TEST")
               F.frmACSelect.cmdChange.PerformClick()
               Dim m = F.frmACManualWeight
               m.cmdAC.PerformClick()
               Keys(m, "4500")
               Tap(m.txtArm)
               Keys(m, "6.1")
               m.cmdNext.PerformClick()
               ' For G-TEST the weight 4500 raises no box, so the one refusal is for the arm 6.1;
               ' the arm box is emptied and the screen stays.
               Assert.Equal({"Aircraft arm error!"}, Captions)
               Assert.Equal("", m.txtArm.Text)
               Assert.True(m.Visible)
           End Sub)
    End Sub
End Class
