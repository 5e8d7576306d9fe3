''' <summary>
''' Collects a passenger count and a total passenger weight for the AW139 and splits that weight
''' across the front, middle and rear rows. Ten digit buttons and a clear button build the weight in
''' txtWeight. cmdNext_Click validates the entry and writes the row counts and weights into shared
''' PAX variables and into frmPaxDistributionAW139's controls. It then hides this form and shows
''' either that distribution form or, when nobody is carried, frmBaggageWeightEntry.
''' </summary>
Public Class frmEnterPaxWeightAW139
    ''' <summary>
    ''' This handler does nothing, so txtWeight and cmbPaxNumber keep whatever they held when the
    ''' form was last hidden.
    ''' </summary>
    Private Sub frmEnterPaxWeightAW139_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    Private Sub cmdQuit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmIntro.Close()
    End Sub

    ''' <summary>
    ''' Shared state is reset before the aircraft selection form appears, so a new run does not
    ''' inherit the previous passenger and weight values.
    ''' </summary>
    Private Sub cmdRestart_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()
    End Sub



    ''' <summary>
    ''' Each digit handler appends its digit only while the text is shorter than four characters.
    ''' Entry therefore tops out at 9999, and txtWeight only ever holds digits for Val to read in
    ''' cmdNext_Click.
    ''' </summary>
    Private Sub cmd0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "0"
        End If
    End Sub

    Private Sub cmd1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "1"
        End If
    End Sub

    Private Sub cmd2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "2"
        End If
    End Sub

    Private Sub cmd3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "3"
        End If
    End Sub

    Private Sub cmd4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "4"
        End If
    End Sub

    Private Sub cmd5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "5"
        End If
    End Sub

    Private Sub cmd6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "6"
        End If
    End Sub

    Private Sub cmd7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "7"
        End If
    End Sub

    Private Sub cmd8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "8"
        End If
    End Sub

    Private Sub cmd9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & "9"
        End If
    End Sub

    ''' <summary>
    ''' Empties the weight, which cmdNext_Click then treats as a weight of zero.
    ''' </summary>
    Private Sub cmdAC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        txtWeight.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the inputs, rejects impossible combinations with a message box and an early exit,
    ''' distributes the weight by row, then moves on to the next form.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim PAXCHECK As String
        Dim PAXCHECKID As String
        Dim PAXSTYLE As MsgBoxStyle
        Dim PAXRESPONSE As MsgBoxResult
        Dim PAXWEIGHTMODULUS As Single
        Dim PAXWEIGHTUNIFORM As Integer

        ' Val reads only a leading number, so combo text that is empty or not numeric leaves
        ' PAXNUMBER at zero.
        If cmbPaxNumber.Text <> "" Then
            PAXNUMBER = Val(cmbPaxNumber.Text)
        Else
            PAXNUMBER = 0
        End If
        If txtWeight.Text <> "" Then
            PAXWEIGHT = Val(txtWeight.Text)
        Else
            PAXWEIGHT = 0
        End If


        ' The box is OkOnly, so Ok is the only possible result and the sub always exits here. For
        ' example, 0 passengers with 300 entered stops here, while 0 passengers with an empty
        ' weight passes on.
        If PAXNUMBER = 0 And PAXWEIGHT > 0 Then
            PAXCHECK = "You have entered a passenger weight with zero passengers selected in the drop-down box. Please try again"
            PAXSTYLE = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1
            PAXCHECKID = "No PAX entered with weight above zero!"

            PAXRESPONSE = MsgBox(PAXCHECK, PAXSTYLE, PAXCHECKID)

            'If PAXRESPONSE is OK then exit sub
            If PAXRESPONSE = MsgBoxResult.Ok Then
                Exit Sub
            End If

        End If

        If ACTYPE = "AW139" Then

            ' The rows hold four seats each, so 12 is the most that can be placed.
            If PAXNUMBER > 12 Then
                PAXCHECK = "There are only 12 passenger seats. Please select the number of passengers again."
                PAXSTYLE = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1
                PAXCHECKID = "PAX number error!"
                PAXRESPONSE = MsgBox(PAXCHECK, PAXSTYLE, PAXCHECKID)
                Exit Sub
            End If

            ' The range is checked only when passengers are aboard, and 40 to 2000 inclusive is
            ' accepted. For example, 3 passengers totalling 30 is rejected, and so is 2 passengers
            ' totalling 2500.
            If PAXNUMBER > 0 AndAlso (PAXWEIGHT < 40 Or PAXWEIGHT > 2000) Then
                PAXCHECK = "The total passenger weight seems wrong. Please enter the total passenger weight again."
                PAXSTYLE = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1
                PAXCHECKID = "PAX weight error!"
                PAXRESPONSE = MsgBox(PAXCHECK, PAXSTYLE, PAXCHECKID)

                'If PAXRESPONSE is OK then exit sub
                If PAXRESPONSE = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            End If
            If PAXNUMBER > 0 Then
                ' Int truncates the per-person share and the modulus keeps what was cut off, so
                ' the row weights still add back to PAXWEIGHT. For example, 250 over 3 gives a
                ' share of 83 and a modulus of 250 - 249 = 1.
                PAXWEIGHTUNIFORM = Int(PAXWEIGHT / PAXNUMBER)
                PAXWEIGHTMODULUS = PAXWEIGHT - PAXWEIGHTUNIFORM * PAXNUMBER
            End If
            ' Rows fill front first, up to four seats each, then middle, then rear.
            If PAXNUMBER = 0 Then
                ' With nobody aboard, every row count and weight is zero, which sends control to
                ' the baggage form at the end of this sub.
                PAXNOFR = 0
                PAXWEIGHTFR = 0
                PAXNOMR = 0
                PAXWEIGHTMR = 0
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
                frmPaxDistributionAW139.cmbFRNo.DisplayMember = "0"
                frmPaxDistributionAW139.cmbMRNo.DisplayMember = "0"
                frmPaxDistributionAW139.cmbRRNo.DisplayMember = "0"
            End If
            If PAXNUMBER = 1 Then
                ' One passenger takes the entered weight directly with no split, so no truncated
                ' share is involved.
                PAXNOFR = 1
                PAXWEIGHTFR = PAXWEIGHT
                PAXNOMR = 0
                PAXWEIGHTMR = 0
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 2 Then
                PAXNOFR = 2
                ' The whole remainder goes to the front row. For example, 250 over 2 gives a share
                ' of 125 and a modulus of 0, so the front row holds 250.
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 2 + PAXWEIGHTMODULUS
                PAXNOMR = 0
                PAXWEIGHTMR = 0
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 3 Then
                PAXNOFR = 3
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 3 + PAXWEIGHTMODULUS
                PAXNOMR = 0
                PAXWEIGHTMR = 0
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 4 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 0
                PAXWEIGHTMR = 0
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            ' From five passengers on, the front row stays at four and the extra passengers go to
            ' the middle row at the share each. For example, 5 passengers totalling 403 gives a
            ' share of 80 and a modulus of 3, so the front holds 323, the middle holds 80, and the
            ' total is 403.
            If PAXNUMBER = 5 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 1
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 1
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 6 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 2
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 2
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 7 Then
                PAXNOFR = 4
                ' For example, 7 passengers totalling 500 gives a share of 71 and a modulus of 3,
                ' so the front holds 287, the middle holds 213, and the total is 500.
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 3
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 3
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 8 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 4
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 4
                PAXNORR = 0
                PAXWEIGHTRR = 0
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 9 Then
                ' From nine passengers on, both forward rows hold four and the rest go to the rear
                ' row.
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 4
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 4
                PAXNORR = 1
                PAXWEIGHTRR = PAXWEIGHTUNIFORM * 1
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 10 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 4
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 4
                PAXNORR = 2
                PAXWEIGHTRR = PAXWEIGHTUNIFORM * 2
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 11 Then
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 4
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 4
                PAXNORR = 3
                PAXWEIGHTRR = PAXWEIGHTUNIFORM * 3
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            If PAXNUMBER = 12 Then
                ' With a full cabin, 12 passengers totalling 1000 gives a share of 83 and a
                ' modulus of 4, so the front holds 336 and the middle and rear hold 332 each, a
                ' total of 1000.
                PAXNOFR = 4
                PAXWEIGHTFR = PAXWEIGHTUNIFORM * 4 + PAXWEIGHTMODULUS
                PAXNOMR = 4
                PAXWEIGHTMR = PAXWEIGHTUNIFORM * 4
                PAXNORR = 4
                PAXWEIGHTRR = PAXWEIGHTUNIFORM * 4
                PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
                PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR
            End If
            ' The numeric results are converted to text when they are assigned to these controls.
            ' The distribution form therefore opens already filled with the row split, which the
            ' user can see before continuing.
            frmPaxDistributionAW139.cmbFRNo.Text = PAXNOFR
            frmPaxDistributionAW139.cmbMRNo.Text = PAXNOMR
            frmPaxDistributionAW139.cmbRRNo.Text = PAXNORR
            frmPaxDistributionAW139.txtFRWeight.Text = PAXWEIGHTFR
            frmPaxDistributionAW139.txtMRWeight.Text = PAXWEIGHTMR
            frmPaxDistributionAW139.txtRRWeight.Text = PAXWEIGHTRR
            frmPaxDistributionAW139.txtTotalNo.Text = PAXNOTOTAL
            frmPaxDistributionAW139.txtTotalWeight.Text = PAXWEIGHTTOTAL
        End If
        ' The aircraft labels are set whatever ACTYPE is, and the registration is shown on both
        ' forms that can come next.
        frmPaxDistributionAW139.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        frmBaggageWeightEntry.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        Me.Hide()
        ' Both unit labels on the baggage form take the same unit string, so the baggage figures
        ' read in the same unit as the passenger weight.
        frmBaggageWeightEntry.lblWeightUnits.Text = UNITOFWEIGHT
        frmBaggageWeightEntry.lblWeightUnits2.Text = UNITOFWEIGHT
        ' Zero for both totals means nobody is aboard, so the distribution step is skipped and the
        ' cursor is placed ready for baggage entry. When ACTYPE is not AW139, the totals are not
        ' recalculated above and keep their earlier values, and those values decide which form
        ' shows.
        If PAXWEIGHTTOTAL = 0 And PAXNOTOTAL = 0 Then
            frmBaggageWeightEntry.Show()
            frmBaggageWeightEntry.txtBaggageWeight.Focus()
        Else
            frmPaxDistributionAW139.Show()
        End If
    End Sub
End Class
