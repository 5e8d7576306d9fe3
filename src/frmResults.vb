Partial Public Class frmResults

    Public Sub New()
        InitializeComponent()
        AddHandler cmbBallast.SelectedIndexChanged, AddressOf cmbBallast_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Forward and aft C of G limits of the selected type, and the C of G, set by CALCULATE.
    ''' </summary>
    Private FWDLIMIT As Single
    Private AFTLIMIT As Single
    Private CG As Single

    ''' <summary>
    ''' Works out every moment, TOTALWEIGHT, TOTALMOMENT and the C of G from the loads held in
    ''' Module1. Returns the limit that the load breaks, or "" when it is within limits.
    ''' </summary>
    Public Function CALCULATE() As String
        If ACTYPE = "AW139" Then
            FWDLIMIT = 5.05
            AFTLIMIT = 5.55
        Else
            FWDLIMIT = 195.0
            AFTLIMIT = 208.0
        End If

        ' Ballast sits on the pilot row.
        APSMOMENT = APSWEIGHT * APSARM
        PILOTMOMENT = (PILOTWEIGHT + BALLAST) * PILOTARM
        FRONTROWMOMENT = FRONTROWWEIGHT * FRONTROWARM
        MIDDLEROWMOMENT = MIDDLEROWWEIGHT * MIDDLEROWARM
        REARROWMOMENT = REARROWWEIGHT * REARROWARM
        BAGGAGEBAYMOMENT = BAGGAGEBAYWEIGHT * BAGGAGEBAYARM
        FUELMOMENT = FUELWEIGHT * FUELARM

        TOTALWEIGHT = APSWEIGHT + PILOTWEIGHT + BALLAST + FRONTROWWEIGHT + MIDDLEROWWEIGHT + REARROWWEIGHT + BAGGAGEBAYWEIGHT + FUELWEIGHT
        TOTALMOMENT = APSMOMENT + PILOTMOMENT + FRONTROWMOMENT + MIDDLEROWMOMENT + REARROWMOMENT + BAGGAGEBAYMOMENT + FUELMOMENT
        CG = TOTALMOMENT / TOTALWEIGHT

        If TOTALWEIGHT > MAXWEIGHT Then Return "Over max weight"
        If TOTALWEIGHT < MINWEIGHT Then Return "Below min weight"
        If CG < FWDLIMIT Then Return "Forward of limit"
        If CG > AFTLIMIT Then Return "Aft of limit"
        Return ""
    End Function

    ''' <summary>
    ''' Works out the load with CALCULATE and shows it, green within limits and red otherwise.
    ''' </summary>
    Public Sub SHOWRESULTS()
        Dim BROKEN As String = CALCULATE()

        lblPilots.Text = PILOTWEIGHT + BALLAST
        lblPAX.Text = FRONTROWWEIGHT + MIDDLEROWWEIGHT + REARROWWEIGHT - CARGOINCABIN
        lblCabinBagsFreight.Text = CARGOINCABIN
        lblCargoHold.Text = BAGGAGEBAYWEIGHT
        lblFuel.Text = FUELWEIGHT
        lblTotalWeight.Text = TOTALWEIGHT
        lblUnitOfWeight.Text = UNITOFWEIGHT
        lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        lblFwdLimit.Text = FWDLIMIT
        lblAftLimit.Text = AFTLIMIT
        lblCG.Text = Format(CG, "0.00") & " " & ARMUNITS

        If BROKEN = "" Then
            lblLimitsNotice.Text = "Within limits"
            pnlResults.BackColor = Color.Lime
        Else
            lblLimitsNotice.Text = BROKEN
            pnlResults.BackColor = Color.Red
        End If
        lblLimitsNotice.BackColor = pnlResults.BackColor
        lblCG.BackColor = pnlResults.BackColor

        ' The bar runs from the forward limit (0) to the aft limit (100).
        prgBar.Value = Math.Max(0, Math.Min(100, (CG - FWDLIMIT) / (AFTLIMIT - FWDLIMIT) * 100))
    End Sub

    Private Sub cmbBallast_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BALLAST = Val(cmbBallast.Text)
        SHOWRESULTS()
    End Sub

    Private Sub cmdQuit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.Hide()
        frmIntro.Close()
    End Sub
    Private Sub cmdAnother_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnother.Click

        'reset textfocus
        TEXTFOCUS = ""

        'reset cmbPaxNumber to zero...

        frmEnterPaxWeightAW139.Activate()
        frmEnterPaxWeightS76.Activate()

        ' Both aircraft forms are reset whatever ACTYPE is, since either may be shown next.
        frmEnterPaxWeightAW139.cmbPaxNumber.Text = 0
        frmEnterPaxWeightS76.cmbPaxNumber.Text = 0

        frmEnterPaxWeightAW139.txtWeight.Text = ""
        frmEnterPaxWeightS76.txtWeight.Text = ""

        frmEnterPaxWeightAW139.cmbPaxNumber.DisplayMember = 0
        frmEnterPaxWeightS76.cmbPaxNumber.DisplayMember = 0

        'zero (clear) all weight entry variables...

        ' Clear all awaiting entry screen weight entry boxes.
        ' Clear pax.
        ' Start with AW139.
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

        ' nulls cabin baggage and freight
        frmBaggageWeightEntry.txtBaggageWeight.Text = ""
        frmBaggageWeightEntry.txtFreightWeight.Text = ""

        'set default colours on controls
        frmBaggageWeightEntry.txtBaggageWeight.BackColor = Color.White
        frmBaggageWeightEntry.txtFreightWeight.BackColor = Color.White

        'clear full version form
        frmBaggageFreightDistribution2.txtFR.Text = ""
        frmBaggageFreightDistribution2.txtFR.BackColor = Color.White

        frmBaggageFreightDistribution2.txtMR.Text = ""
        frmBaggageFreightDistribution2.txtMR.BackColor = Color.White
        frmBaggageFreightDistribution2.txtRR.Text = ""
        frmBaggageFreightDistribution2.txtRR.BackColor = Color.White
        frmBaggageFreightDistribution2.txtHold.Text = ""
        frmBaggageFreightDistribution2.txtHold.BackColor = Color.White

        ' All three rows are made visible again so the next load starts with every row shown,
        ' whatever the last load left them as.
        frmBaggageFreightDistribution2.lblFrontRow.Visible = True
        frmBaggageFreightDistribution2.lblMiddleRow.Visible = True
        frmBaggageFreightDistribution2.lblRearRow.Visible = True
        frmBaggageFreightDistribution2.txtFR.Visible = True
        frmBaggageFreightDistribution2.txtMR.Visible = True
        frmBaggageFreightDistribution2.txtRR.Visible = True

        ' clear fuel box
        frmFuelInput.txtFuel.Text = ""


        ' zero weights
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0
        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0


        ' Hide this form before the next entry screen is shown.
        Me.Hide()

        ' The three checks are separate If blocks, not ElseIf. An AW139 registered G-TEST skips
        ' this one and goes to frmCGorPerfSelect, the same as an S76C.
        If ACTYPE = "AW139" And ACREG <> "G-TEST" Then

            frmEnterPaxWeightAW139.Show()

        End If

        If ACTYPE = "S76C" Or ACREG = "G-TEST" Then

            frmCGorPerfSelect.Show()

        End If

        ' Any type other than AW139 or S76C uses the S76 weight screen.
        If ACTYPE <> "AW139" And ACTYPE <> "S76C" Then

            frmEnterPaxWeightS76.Show()

        End If

    End Sub
    Private Sub cmdRestart_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click

        frmReset.RESET()
        Me.Hide()

        frmACSelect.Show()

    End Sub

    Private Sub cmdReEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReEnter.Click

        ' Re-initiate variables which have all been reset to zero.

        ' Zero weights.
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

        ' Unlike Another, this ignores ACREG, so every type but AW139, S76C included, goes to the
        ' S76 weight screen.
        If ACTYPE = "AW139" Then

            frmEnterPaxWeightAW139.Show()

        ElseIf ACTYPE <> "AW139" Then

            frmEnterPaxWeightS76.Show()

        End If

    End Sub

End Class
