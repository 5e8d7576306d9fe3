''' <summary>
''' Offers four ways out of the performance results display, each steered by shared module-level
''' state such as ACTYPE and the stored weight totals. Starting another calculation blanks the entry
''' fields on the passenger, distribution, baggage, fuel and S76C performance forms and zeroes the
''' stored weights, so the next pass starts from empty input. Re-entering zeroes only the weights
''' and, for the AW139 and S76C, copies the displayed onsite wind, temperature and QFE back into
''' that type's performance input form. Restart leaves resetting to frmReset.RESET before returning
''' to aircraft selection, and quit hides this form and closes frmIntro.
''' </summary>
Public Class frmAW139PerfResults

    Private Sub cmdAnother_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnother.Click

        Module1.TEXTFOCUS = ""

        ' Both the AW139 and S76 variants of each entry form are cleared whatever ACTYPE is, so
        ' neither variant keeps entries from the finished calculation.
        frmEnterPaxWeightAW139.Activate()
        frmEnterPaxWeightS76.Activate()

        'make sure pax number displays 0
        frmEnterPaxWeightAW139.cmbPaxNumber.Text = 0
        frmEnterPaxWeightS76.cmbPaxNumber.Text = 0

        'blank other forms textboxes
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

        ' Background colours go back to white along with the text, so no colour set on an earlier
        ' pass carries into the next entry.
        frmBaggageWeightEntry.txtBaggageWeight.BackColor = System.Drawing.Color.White
        frmBaggageWeightEntry.txtFreightWeight.BackColor = System.Drawing.Color.White

        frmBaggageFreightDistribution2.txtFR.Text = ""
        frmBaggageFreightDistribution2.txtFR.BackColor = System.Drawing.Color.White
        frmBaggageFreightDistribution2.txtMR.Text = ""
        frmBaggageFreightDistribution2.txtMR.BackColor = System.Drawing.Color.White
        frmBaggageFreightDistribution2.txtRR.Text = ""
        frmBaggageFreightDistribution2.txtRR.BackColor = System.Drawing.Color.White
        frmBaggageFreightDistribution2.txtHold.Text = ""
        frmBaggageFreightDistribution2.txtHold.BackColor = System.Drawing.Color.White
        ' Row labels and boxes are made visible again, undoing any hiding from an earlier pass.
        frmBaggageFreightDistribution2.lblFrontRow.Visible = True
        frmBaggageFreightDistribution2.lblMiddleRow.Visible = True
        frmBaggageFreightDistribution2.lblRearRow.Visible = True
        frmBaggageFreightDistribution2.txtFR.Visible = True
        frmBaggageFreightDistribution2.txtMR.Visible = True
        frmBaggageFreightDistribution2.txtRR.Visible = True


        'blank fuel form textbox
        frmFuelInput.txtFuel.Text = ""

        frmS76CPerfInput.txtOSWindSpeed.Text = ""
        frmS76CPerfInput.txtOSQFE.Text = ""
        frmS76CPerfInput.txtOSTemp.Value = 0

        ' Zeroing the shared weight totals along with the fields means the stored values and the
        ' visible entries both start empty.
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0

        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0

        ' Both AW139 and S76C go back to frmCGorPerfSelect; any other ACTYPE, including S76A+,
        ' goes straight to S76 passenger weight entry.
        Me.Hide()
        If ACTYPE = "AW139" Then
            frmCGorPerfSelect.Show()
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
        ' RESET VARIABLES
        frmReset.RESET()

        Me.Hide()
        frmACSelect.Show()
    End Sub

    Private Sub cmdReEnter_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReEnter.Click

        ' Only the stored weights are zeroed here; no entry form text is cleared by this method.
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

            ' Val reads the leading number of each label, so "15 kt" gives 15 and a label without
            ' leading digits gives 0; the resulting Double is written back as text.
            frmAW139PerfInput.txtOSWindSpeed.Text = Val(lblOSWindSpeed.Text)
            frmAW139PerfInput.txtOSTemp.Text = Val(lblOSTemp.Text)
            frmAW139PerfInput.txtOSQFE.Text = Val(lblOSQFE.Text)

            frmAW139PerfInput.Show()
        End If


        ' For S76A+ no weather values are copied, and the flow restarts at S76 passenger weight
        ' entry.
        If ACTYPE = "S76A+" Then
            frmEnterPaxWeightS76.Show()
        End If

        If ACTYPE = "S76C" Then

            frmS76CPerfInput.txtOSWindSpeed.Text = Val(lblOSWindSpeed.Text)
            frmS76CPerfInput.txtOSTemp.Text = Val(lblOSTemp.Text)
            frmS76CPerfInput.txtOSQFE.Text = Val(lblOSQFE.Text)

            frmS76CPerfInput.Show()
        End If

    End Sub

End Class
