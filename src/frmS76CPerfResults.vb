''' <summary>
''' Buttons on this results screen clear stored load data and move the user to the next form.
''' cmdAnother blanks the entry fields on the passenger, baggage, fuel and S76C input forms, zeroes
''' the shared weight variables, then picks the next form from ACTYPE. cmdReEnter zeroes the same
''' nine weight variables but keeps the form entries, and reopens the performance input for the
''' aircraft type with wind, temperature and QFE copied from LBLOSWINDSPEED, LBLOSTEMP and LBLOSQFE.
''' cmdRestart calls frmReset.RESET and shows aircraft selection, while cmdQuit closes frmIntro.
''' </summary>
Public Class frmS76CPerfResults

    ''' <summary>
    ''' ACTYPE is not cleared here, so the next run keeps the same aircraft type.
    ''' </summary>
    Private Sub cmdAnother_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnother.Click
        TEXTFOCUS = "" 'initialise for next go

        frmEnterPaxWeightAW139.Activate()
        frmEnterPaxWeightS76.Activate()
        ' The integer 0 is implicitly converted to the text "0".
        frmEnterPaxWeightAW139.cmbPaxNumber.Text = 0
        frmEnterPaxWeightS76.cmbPaxNumber.Text = 0

        frmEnterPaxWeightAW139.txtWeight.Text = ""
        frmEnterPaxWeightS76.txtWeight.Text = ""

        frmEnterPaxWeightAW139.cmbPaxNumber.DisplayMember = 0
        frmEnterPaxWeightS76.cmbPaxNumber.DisplayMember = 0

        frmPaxDistributionAW139.txtFRWeight.Text = ""
        frmPaxDistributionS76.txtFRWeight.Text = ""
        frmPaxDistributionAW139.txtMRWeight.Text = ""
        frmPaxDistributionS76.txtMRWeight.Text = ""
        frmPaxDistributionAW139.txtRRWeight.Text = ""
        frmPaxDistributionS76.txtRRWeight.Text = ""
        frmPaxDistributionAW139.txtTotalNo.Text = ""
        frmPaxDistributionS76.txtTotalNo.Text = ""
        frmPaxDistributionAW139.txtTotalWeight.Text = ""
        frmPaxDistributionS76.txtTotalWeight.Text = ""

        frmBaggageWeightEntry.txtBaggageWeight.Text = ""
        frmBaggageWeightEntry.txtFreightWeight.Text = ""

        frmBaggageWeightEntry.txtBaggageWeight.BackColor = Color.White
        frmBaggageWeightEntry.txtFreightWeight.BackColor = Color.White

        frmBaggageFreightDistribution2.txtFR.Text = ""
        frmBaggageFreightDistribution2.txtFR.BackColor = Color.White

        frmBaggageFreightDistribution2.txtMR.Text = ""
        frmBaggageFreightDistribution2.txtMR.BackColor = Color.White
        frmBaggageFreightDistribution2.txtRR.Text = ""
        frmBaggageFreightDistribution2.txtRR.BackColor = Color.White
        frmBaggageFreightDistribution2.txtHold.Text = ""
        frmBaggageFreightDistribution2.txtHold.BackColor = Color.White
        frmBaggageFreightDistribution2.lblFrontRow.Visible = True
        frmBaggageFreightDistribution2.lblMiddleRow.Visible = True
        frmBaggageFreightDistribution2.lblRearRow.Visible = True
        frmBaggageFreightDistribution2.txtFR.Visible = True
        frmBaggageFreightDistribution2.txtMR.Visible = True
        frmBaggageFreightDistribution2.txtRR.Visible = True

        frmFuelInput.txtFuel.Text = ""

        frmS76CPerfInput.txtOSWindSpeed.Text = ""
        frmS76CPerfInput.txtOSQFE.Text = ""
        frmS76CPerfInput.txtOSTemp.Value = 0

        ' These shared totals are zeroed so the next calculation does not add onto the previous
        ' one.
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0
        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0


        Me.Hide()

        ' Exactly one of the three checks matches any ACTYPE value: AW139 goes to its passenger
        ' entry, S76C goes to frmCGorPerfSelect, and any other value, such as "S76A+", goes to the
        ' S76 passenger entry.
        If ACTYPE = "AW139" Then
            frmEnterPaxWeightAW139.Show()
        End If

        If ACTYPE = "S76C" Then
            frmCGorPerfSelect.Show()
        End If

        If ACTYPE <> "AW139" And ACTYPE <> "S76C" Then
            frmEnterPaxWeightS76.Show()
        End If


    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.Hide()
        frmIntro.Close()
    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click
        frmReset.RESET()
        Me.Hide()

        frmACSelect.Show()
    End Sub

    ''' <summary>
    ''' Form fields are not blanked here, so earlier entries stay in place when the user goes back.
    ''' </summary>
    Private Sub cmdReEnter_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReEnter.Click
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0
        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0
        Me.Hide()
        If ACTYPE = "AW139" Then
            ' Val reads only the leading number, so "25 kt" gives 25 and text that does not start
            ' with a number gives 0.
            frmAW139PerfInput.txtOSWindSpeed.Text = Val(LBLOSWINDSPEED.Text)
            frmAW139PerfInput.txtOSTemp.Text = Val(LBLOSTEMP.Text)
            frmAW139PerfInput.txtOSQFE.Text = Val(LBLOSQFE.Text)
            frmAW139PerfInput.Show()

        End If
        ' S76A+ goes back to passenger entry and no wind, temperature or QFE values are carried
        ' over.
        If ACTYPE = "S76A+" Then
            frmEnterPaxWeightS76.Show()
        End If
        If ACTYPE = "S76C" Then
            frmS76CPerfInput.txtOSWindSpeed.Text = Val(LBLOSWINDSPEED.Text)
            frmS76CPerfInput.txtOSTemp.Text = Val(LBLOSTEMP.Text)
            frmS76CPerfInput.txtOSQFE.Text = Val(LBLOSQFE.Text)
            frmS76CPerfInput.Show()
        End If
    End Sub
End Class
