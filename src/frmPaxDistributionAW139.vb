''' <summary>
''' Splits the stored total passenger weight PAXWEIGHT across the front, middle and rear rows by the
''' seat counts chosen in cmbFRNo, cmbMRNo and cmbRRNo, and shows the row and total figures. cmdNext
''' and cmdUpdate run the same split and the same check of the seated count against PAXNUMBER; on a
''' mismatch the user can go back to frmEnterPaxWeightAW139 or accept the new count. Both then save
''' the row counts to PAXNOFR, PAXNOMR and PAXNORR and take any positive total typed in
''' txtTotalWeight as PAXWEIGHT. Only cmdNext also writes FRONTROWWEIGHT, MIDDLEROWWEIGHT and
''' REARROWWEIGHT, sets which row fields frmBaggageFreightDistribution2 shows, and opens
''' frmBaggageWeightEntry.
''' </summary>
Public Class frmPaxDistributionAW139

    ''' <summary>
    ''' Returns to the weight entry form and stores nothing from this screen.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Me.Hide()
        frmEnterPaxWeightAW139.Show()
    End Sub

    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim PAXWEIGHTPERSEAT As Integer
        Dim PAXWEIGHTMODULUS As Single
        Dim FRWEIGHT As Single
        Dim MRWEIGHT As Single
        Dim RRWEIGHT As Single
        Dim NUMBERSEATED As Integer
        Dim SEATEDWEIGHT As Single
        Dim TEXT As String


        ' Val turns an empty or non-numeric combo box into 0, so such a row counts as unoccupied
        ' here and in every row test below.
        NUMBERSEATED = Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text)

        ' These shared totals are zeroed before the count check, so if the user answers Yes and
        ' leaves early they stay at 0 until the next pass through this handler.
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0

        ' With no seats chosen, the per-seat share and remainder stay 0, no case below matches,
        ' and all three rows end at 0.
        If NUMBERSEATED > 0 Then
            ' Int drops the fraction: for PAXWEIGHT 503 and 4 seats, 503 / 4 = 125.75 gives 125
            ' per seat and a remainder of 503 - 500 = 3.
            PAXWEIGHTPERSEAT = Int(PAXWEIGHT / NUMBERSEATED)
            PAXWEIGHTMODULUS = PAXWEIGHT - PAXWEIGHTPERSEAT * NUMBERSEATED
        End If

        ' When only one row is occupied, that row takes the whole PAXWEIGHT, so no per-seat
        ' rounding applies.
        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            RRWEIGHT = PAXWEIGHT
        End If

        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
            MRWEIGHT = PAXWEIGHT
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
            FRWEIGHT = PAXWEIGHT
        End If

        ' When two or more rows are occupied, each row gets the whole-number share times its seats
        ' and the remainder goes to the frontmost occupied row. With FR 2, MR 1, RR 1 and
        ' PAXWEIGHT 503 that gives 253, 125 and 125, which add back to 503.
        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text)
            RRWEIGHT = 0
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = 0
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = 0
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text) + PAXWEIGHTMODULUS
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = 0
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text)
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If


        ' Sum of the three rows; it equals PAXWEIGHT whenever at least one seat is chosen.
        SEATEDWEIGHT = FRWEIGHT + MRWEIGHT + RRWEIGHT

        ' PAXNUMBER is the stored passenger count, so this fires only when the seats chosen here
        ' differ from it.
        If Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text) <> PAXNUMBER Then

            TEXT = "You have changed the number of passengers from " & PAXNUMBER & " to " & NUMBERSEATED & ". Do you want to re-enter the total passenger weight?"
            ' No is the default button. Yes goes back to weight entry before anything on this
            ' screen or the row totals is stored.
            If MsgBox(TEXT, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "PAX number change!") = MsgBoxResult.Yes Then
                Me.Hide()
                frmEnterPaxWeightAW139.Show()
                Exit Sub
            Else
                ' Accepting keeps the old PAXWEIGHT, which the split above has already spread over
                ' the new seat count.
                PAXNUMBER = NUMBERSEATED
            End If

        End If

        ' This reads the box before it is overwritten below, and the rows were already split using
        ' the previous PAXWEIGHT, so a newly typed total only affects the next split.
        If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)
        PAXNOFR = Val(cmbFRNo.Text)
        PAXNOMR = Val(cmbMRNo.Text)
        PAXNORR = Val(cmbRRNo.Text)

        txtFRWeight.Text = FRWEIGHT
        txtMRWeight.Text = MRWEIGHT
        txtRRWeight.Text = RRWEIGHT


        ' These start at 0 (set above), so after this step each one holds exactly this pass's row
        ' weight.
        FRONTROWWEIGHT = FRONTROWWEIGHT + FRWEIGHT
        MIDDLEROWWEIGHT = MIDDLEROWWEIGHT + MRWEIGHT
        REARROWWEIGHT = REARROWWEIGHT + RRWEIGHT
        txtTotalNo.Text = NUMBERSEATED
        txtTotalWeight.Text = SEATEDWEIGHT

        ' On frmBaggageFreightDistribution2 the field and label for a row are shown only when that
        ' row has no passengers, and hidden otherwise.
        If Val(cmbFRNo.Text) = 0 Then
            txtFRWeight.Text = "0"
            frmBaggageFreightDistribution2.txtFR.Visible = True
            frmBaggageFreightDistribution2.lblFrontRow.Visible = True
        Else
            frmBaggageFreightDistribution2.txtFR.Visible = False
            frmBaggageFreightDistribution2.lblFrontRow.Visible = False
        End If
        If Val(cmbMRNo.Text) = 0 Then
            txtMRWeight.Text = "0"
            frmBaggageFreightDistribution2.txtMR.Visible = True
            frmBaggageFreightDistribution2.lblMiddleRow.Visible = True
        Else
            frmBaggageFreightDistribution2.txtMR.Visible = False
            frmBaggageFreightDistribution2.lblMiddleRow.Visible = False
        End If
        If Val(cmbRRNo.Text) = 0 Then
            txtRRWeight.Text = "0"
            frmBaggageFreightDistribution2.txtRR.Visible = True
            frmBaggageFreightDistribution2.lblRearRow.Visible = True
        Else
            frmBaggageFreightDistribution2.txtRR.Visible = False
            frmBaggageFreightDistribution2.lblRearRow.Visible = False
        End If

        Me.Hide()
        ' Both unit labels are set before the form is shown, so they match UNITOFWEIGHT as soon as
        ' it appears.
        frmBaggageWeightEntry.lblWeightUnits.Text = UNITOFWEIGHT
        frmBaggageWeightEntry.lblWeightUnits2.Text = UNITOFWEIGHT

        frmBaggageWeightEntry.Show()
        ' Focus comes after Show because a control on a hidden form cannot take focus.
        frmBaggageWeightEntry.txtBaggageWeight.Focus()

    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim PAXWEIGHTPERSEAT As Integer
        Dim PAXWEIGHTMODULUS As Single
        Dim FRWEIGHT As Single
        Dim MRWEIGHT As Single
        Dim RRWEIGHT As Single
        Dim NUMBERSEATED As Integer
        Dim SEATEDWEIGHT As Single
        Dim TEXT As String


        ' Same split and count check as cmdNext, but the results stay on this form: no row
        ' globals, baggage fields or navigation change.
        NUMBERSEATED = Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text)

        If NUMBERSEATED > 0 Then
            PAXWEIGHTPERSEAT = Int(PAXWEIGHT / NUMBERSEATED)
            PAXWEIGHTMODULUS = PAXWEIGHT - PAXWEIGHTPERSEAT * NUMBERSEATED
        End If

        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            RRWEIGHT = PAXWEIGHT
        End If

        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
            MRWEIGHT = PAXWEIGHT
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
            FRWEIGHT = PAXWEIGHT
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text)
            RRWEIGHT = 0
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = 0
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = 0
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text) + PAXWEIGHTMODULUS
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = 0
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If

        If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
            FRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbFRNo.Text) + PAXWEIGHTMODULUS
            MRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbMRNo.Text)
            RRWEIGHT = PAXWEIGHTPERSEAT * Val(cmbRRNo.Text)
        End If


        SEATEDWEIGHT = FRWEIGHT + MRWEIGHT + RRWEIGHT

        If Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text) <> PAXNUMBER Then

            TEXT = "You have changed the number of passengers from " & PAXNUMBER & " to " & NUMBERSEATED & ". Do you want to re-enter the total passenger weight?"
            If MsgBox(TEXT, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "PAX number change!") = MsgBoxResult.Yes Then
                Me.Hide()
                frmEnterPaxWeightAW139.Show()
                Exit Sub
            Else
                PAXNUMBER = NUMBERSEATED
                ' Accepting the new count saves the weight and row counts at once; the
                ' unconditional assignments below then store the same values again.
                If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)
                PAXNOFR = Val(cmbFRNo.Text)
                PAXNOMR = Val(cmbMRNo.Text)
                PAXNORR = Val(cmbRRNo.Text)
            End If

        End If

        ' As in cmdNext, the total is read before it is replaced by SEATEDWEIGHT, so clicking
        ' Update a second time splits a total typed between clicks.
        If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)

        PAXNOFR = Val(cmbFRNo.Text)
        PAXNOMR = Val(cmbMRNo.Text)
        PAXNORR = Val(cmbRRNo.Text)

        txtFRWeight.Text = FRWEIGHT
        txtMRWeight.Text = MRWEIGHT
        txtRRWeight.Text = RRWEIGHT
        ' Writing SEATEDWEIGHT back into txtTotalWeight means a further click re-reads that sum as
        ' PAXWEIGHT.
        txtTotalNo.Text = NUMBERSEATED
        txtTotalWeight.Text = SEATEDWEIGHT

    End Sub
    Private Sub frmPaxDistributionAW139_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clears the entered data through frmReset.RESET before returning to aircraft selection.
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()
    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closing frmIntro as well as this form is what ends the session here.
        Me.Close()
        frmIntro.Close()
    End Sub

End Class
