''' <summary>
''' Splits the total passenger weight in PAXWEIGHT across the front, middle and rear seat rows,
''' using the passenger counts picked in three combo boxes, with a rule that depends on whether
''' ACTYPE is "S76A+" or "S76C". cmdUpdate and cmdNext run the same split. Update only refreshes the
''' figures on this form and the shared row counts. Next also stores the row weights in
''' FRONTROWWEIGHT, MIDDLEROWWEIGHT and REARROWWEIGHT, sets up frmBaggageFreightDistribution2 and
''' opens frmBaggageWeightEntry. Both compare the seated count with PAXNUMBER and, on a mismatch,
''' either go back to frmEnterPaxWeightS76 or adopt the new count. The split uses whatever PAXWEIGHT
''' holds when the button is pressed.
''' </summary>
Public Class frmPaxDistributionS76
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Me.Hide()
        frmEnterPaxWeightS76.Show()
    End Sub

    ''' <summary>
    ''' Moves forward to baggage entry after fixing the per-row passenger weights. The split is
    ''' worked out before the count check, so it always uses the PAXWEIGHT held on entry, even if
    ''' the user then accepts a new passenger count.
    ''' </summary>
    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim AVWT As Integer
        Dim EXTRAWT As Single
        Dim FRWT As Single
        Dim MRWT As Single
        Dim RRWT As Single
        Dim TotalNo As Integer
        Dim message As String
        ' Val turns a blank or non-numeric combo entry into 0, so such a row counts as empty. With
        ' TotalNo 0, AVWT and EXTRAWT stay 0 and every row weight stays 0.
        TotalNo = Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text)
        ' The shared row weights are cleared before being added to further down, so pressing Next
        ' again does not add onto values left from an earlier press.
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        ' For this type, the rounding remainder goes to the front-most occupied row: front if it
        ' has passengers, otherwise middle. If ACTYPE matches neither type, no branch runs and all
        ' three row weights stay 0.
        If ACTYPE = "S76A+" Then
            If TotalNo > 0 Then
                ' Int floors the per-passenger share to a whole number. For example, PAXWEIGHT 500
                ' over 3 passengers gives AVWT 166.
                AVWT = Int(PAXWEIGHT / TotalNo)
                ' This is the leftover from flooring, so the row totals add back to PAXWEIGHT: 500
                ' - 166*3 = 2.
                EXTRAWT = PAXWEIGHT - AVWT * TotalNo
            End If
            'allocate extra weight to single rows
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                ' With only one row occupied, that row takes the whole weight, which is the same
                ' as AVWT*count + EXTRAWT.
                RRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                MRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = PAXWEIGHT
            End If
            'If 2 rows occupied
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                ' For example, FR 2, MR 1 and 500 total gives FRWT 332+2 = 334 and MRWT 166.
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = 0
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = 0
                MRWT = AVWT * Val(cmbMRNo.Text) + EXTRAWT
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If

        End If
        ' Same split, but the remainder goes to the rearmost occupied row: rear if it has
        ' passengers, otherwise middle.
        If ACTYPE = "S76C" Then
            If TotalNo > 0 Then
                AVWT = Int(PAXWEIGHT / TotalNo)
                EXTRAWT = PAXWEIGHT - AVWT * TotalNo
            End If
            'allocate extra weight to single rows
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                RRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                MRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = PAXWEIGHT
            End If
            'If 2 rows occupied
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                ' For example, FR 2, MR 1 and 500 total gives FRWT 332 and MRWT 166+2 = 168.
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = AVWT * Val(cmbMRNo.Text) + EXTRAWT
                RRWT = 0
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = 0
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If

        End If
        ' When at least one row is occupied and ACTYPE matches, this sum equals the PAXWEIGHT that
        ' was split. Otherwise it is 0.
        Dim SeatedWeight As Single
        SeatedWeight = FRWT + MRWT + RRWT
        ' A seated count that differs from PAXNUMBER means the total weight was entered for a
        ' different number of people.
        If Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text) = PAXNUMBER Then

        Else
            Dim response As MsgBoxResult
            Dim style As MsgBoxStyle
            Dim title As String
            'Display message.
            message = "You have changed the number of passengers from " & PAXNUMBER & " to " & TotalNo & ". Do you want to re-enter the total passenger weight?"

            ' DefaultButton2 makes No the default, so pressing Enter keeps the new count and the
            ' current total weight.
            style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            title = "PAX number change!"
            response = MsgBox(message, style, title)
            If response = MsgBoxResult.Yes Then
                Me.Hide()
                frmEnterPaxWeightS76.Show()
                Exit Sub
            Else
                ' The new count is adopted. The weights already split still total the old
                ' PAXWEIGHT, now spread over TotalNo passengers.
                PAXNUMBER = TotalNo
            End If
        End If
        ' This reads the total shown by the last Update or earlier visit, before it is replaced
        ' with SeatedWeight further down. The 0 shown after an Update with every row empty is not
        ' read, so the entered weight is kept.
        If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)

        ' The row counts are stored globally so later steps can see which rows are occupied.
        PAXNOFR = Val(cmbFRNo.Text)
        PAXNOMR = Val(cmbMRNo.Text)
        PAXNORR = Val(cmbRRNo.Text)

        txtFRWeight.Text = FRWT
        txtMRWeight.Text = MRWT
        txtRRWeight.Text = RRWT
        ' Because of the reset at the start, each global simply ends up equal to this press's row
        ' weight.
        FRONTROWWEIGHT = FRONTROWWEIGHT + FRWT
        MIDDLEROWWEIGHT = MIDDLEROWWEIGHT + MRWT
        REARROWWEIGHT = REARROWWEIGHT + RRWT
        ' The seated total written here is what the total-weight check above reads on the next
        ' press.
        txtTotalNo.Text = TotalNo
        txtTotalWeight.Text = SeatedWeight

        ' Each row with no passengers gets its field and label shown on
        ' frmBaggageFreightDistribution2, and each occupied row has them hidden.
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
        ' The unit labels are filled before the form is shown. Focus is set after Show, so the
        ' cursor starts in the baggage weight box.
        Me.Hide()
        frmBaggageWeightEntry.lblWeightUnits.Text = UNITOFWEIGHT
        frmBaggageWeightEntry.lblWeightUnits2.Text = UNITOFWEIGHT
        frmBaggageWeightEntry.Show()
        frmBaggageWeightEntry.txtBaggageWeight.Focus()

    End Sub

    ''' <summary>
    ''' Recomputes and shows the split for the current combo counts without leaving the form. Unlike
    ''' Next, it leaves FRONTROWWEIGHT, MIDDLEROWWEIGHT and REARROWWEIGHT and the baggage form
    ''' untouched, but it does store the row counts and may update PAXNUMBER and PAXWEIGHT.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim AVWT As Integer
        Dim EXTRAWT As Single
        Dim FRWT As Single
        Dim MRWT As Single
        Dim RRWT As Single
        Dim TotalNo As Integer
        Dim message As String
        TotalNo = Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text)
        ' Same remainder rule as in Next: the front-most occupied row takes the leftover for this
        ' type.
        If ACTYPE = "S76A+" Then
            If TotalNo > 0 Then
                AVWT = Int(PAXWEIGHT / TotalNo)
                EXTRAWT = PAXWEIGHT - AVWT * TotalNo
            End If
            'allocate extra weight to single rows
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                RRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                MRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = PAXWEIGHT
            End If
            'If 2 rows occupied
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = 0
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = 0
                MRWT = AVWT * Val(cmbMRNo.Text) + EXTRAWT
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text) + EXTRAWT
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text)
            End If

        End If
        ' Same remainder rule as in Next: the rearmost occupied row takes the leftover for this
        ' type.
        If ACTYPE = "S76C" Then
            If TotalNo > 0 Then
                AVWT = Int(PAXWEIGHT / TotalNo)
                EXTRAWT = PAXWEIGHT - AVWT * TotalNo
            End If
            'allocate extra weight to single rows
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                RRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                MRWT = PAXWEIGHT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = PAXWEIGHT
            End If
            'If 2 rows occupied
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) = 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = AVWT * Val(cmbMRNo.Text) + EXTRAWT
                RRWT = 0
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) = 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = 0
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) = 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = 0
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If
            If Val(cmbFRNo.Text) > 0 And Val(cmbMRNo.Text) > 0 And Val(cmbRRNo.Text) > 0 Then
                FRWT = AVWT * Val(cmbFRNo.Text)
                MRWT = AVWT * Val(cmbMRNo.Text)
                RRWT = AVWT * Val(cmbRRNo.Text) + EXTRAWT
            End If

        End If
        Dim SeatedWeight As Single
        SeatedWeight = FRWT + MRWT + RRWT
        ' Answering Yes goes back to weight entry without changing any shown figure. Answering No
        ' takes TotalNo as the new PAXNUMBER.
        If Val(cmbFRNo.Text) + Val(cmbMRNo.Text) + Val(cmbRRNo.Text) = PAXNUMBER Then

        Else
            Dim response As MsgBoxResult
            Dim style As MsgBoxStyle
            Dim title As String
            'Display message.
            message = "You have changed the number of passengers from " & PAXNUMBER & " to " & TotalNo & ". Do you want to re-enter the total passenger weight?"

            style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            title = "PAX number change!"
            response = MsgBox(message, style, title)
            If response = MsgBoxResult.Yes Then
                Me.Hide()
                frmEnterPaxWeightS76.Show()
                Exit Sub
            Else
                PAXNUMBER = TotalNo
                If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)
                PAXNOFR = Val(cmbFRNo.Text)
                PAXNOMR = Val(cmbMRNo.Text)
                PAXNORR = Val(cmbRRNo.Text)
            End If
        End If
        ' The split above already used the old PAXWEIGHT, so a value read here only affects the
        ' next press of Update or Next.
        If Val(txtTotalWeight.Text) > 0 Then PAXWEIGHT = Val(txtTotalWeight.Text)

        PAXNOFR = Val(cmbFRNo.Text)
        PAXNOMR = Val(cmbMRNo.Text)
        PAXNORR = Val(cmbRRNo.Text)

        ' Assigning a Single to Text converts it to a string, so a fractional remainder shows its
        ' decimals.
        txtFRWeight.Text = FRWT
        txtMRWeight.Text = MRWT
        txtRRWeight.Text = RRWT
        txtTotalNo.Text = TotalNo
        txtTotalWeight.Text = SeatedWeight
    End Sub

    Private Sub frmPaxDistributionS76_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Calls frmReset.RESET and then returns to frmACSelect, hiding this form instead of closing
    ''' it.
    ''' </summary>
    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()
    End Sub

    ''' <summary>
    ''' Closes this form and frmIntro.
    ''' </summary>
    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        frmIntro.Close()
    End Sub
End Class
