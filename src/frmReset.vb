''' <summary>
''' Returns the entry forms and the shared module-level totals to a blank starting state in one
''' pass. The method writes straight into controls on other forms, emptying text boxes, restoring
''' white backgrounds and showing hidden row labels and fields again. It then zeroes the shared
''' weight and selection variables. Each pair of forms with matching controls is cleared side by
''' side, so both variants stay in step.
''' </summary>
Public Class frmReset
    ''' <summary>
    ''' Callers use this for its side effects alone, since the body only clears fields and never
    ''' computes or assigns a result.
    ''' </summary>
    Public Function RESET() As VariantType

        TEXTFOCUS = ""
        frmPilotWeight.txtWeight.Text = ""
        ' Both passenger forms are activated and refreshed before their controls are cleared, and
        ' the later call leaves the second form the active one.
        frmEnterPaxWeightAW139.Activate()
        frmEnterPaxWeightS76.Activate()
        frmEnterPaxWeightAW139.Refresh()
        frmEnterPaxWeightS76.Refresh()
        frmEnterPaxWeightAW139.cmbPaxNumber.Text = 0
        frmEnterPaxWeightS76.cmbPaxNumber.Text = 0
        frmEnterPaxWeightAW139.cmbPaxNumber.DisplayMember = 0
        frmEnterPaxWeightS76.cmbPaxNumber.DisplayMember = 0
        frmEnterPaxWeightAW139.txtWeight.Text = ""
        frmEnterPaxWeightS76.txtWeight.Text = ""
        frmEnterPaxWeightAW139.cmbPaxNumber.ValueMember = ""
        frmEnterPaxWeightS76.cmbPaxNumber.ValueMember = ""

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
        ' The backgrounds go back to white so that no colour set earlier carries into the next
        ' entry.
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

        ' The row labels and boxes are shown again, so all three rows and the hold field appear
        ' after a reset.
        frmBaggageFreightDistribution2.lblFrontRow.Visible = True
        frmBaggageFreightDistribution2.lblMiddleRow.Visible = True
        frmBaggageFreightDistribution2.lblRearRow.Visible = True
        frmBaggageFreightDistribution2.txtFR.Visible = True
        frmBaggageFreightDistribution2.txtMR.Visible = True
        frmBaggageFreightDistribution2.txtRR.Visible = True

        frmFuelInput.txtFuel.Text = ""
        ' The combo box is set back to its prompt text rather than left empty.
        frmACSelect.cmbACSelect.Text = "_Select_"

        frmACManualWeight.txtWeight.Text = ""
        frmACManualWeight.txtWeight.BackColor = Color.White
        frmACManualWeight.txtArm.Text = ""
        frmACManualWeight.txtArm.BackColor = Color.White
        frmACManualWeight.lblWeight.Text = ""
        frmACManualWeight.lblArm.Text = ""
        frmACSelect.txtAPS.Text = ""
        frmACSelect.txtAPS.BackColor = Color.White
        frmACSelect.txtArm.Text = ""
        frmACSelect.txtArm.BackColor = Color.White

        ' The shared numeric totals are zeroed after the forms, so no earlier weight or selection
        ' survives alongside the blank fields above.
        PILOTWEIGHT = 0
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0
        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0
        ACSELECTED = 0
        ACZFW = 0

    End Function
End Class
