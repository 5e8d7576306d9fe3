''' <summary>
''' Collects the passenger count and total weight. For an S76A+ or S76C it splits them over the
''' front, middle and rear rows (3, 3 and 4 seats), fills frmPaxDistributionS76, then moves to that
''' form, or to baggage entry when there are no passengers.
''' </summary>
Public Class frmEnterPaxWeightS76

    Private Sub cmdDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        ' Each key appends its own caption while the text is shorter than four characters.
        If Len(txtWeight.Text) < 4 Then
            txtWeight.Text = txtWeight.Text & CType(sender, Button).Text
        End If
    End Sub

    Private Sub cmdAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        ' Clears the weight only; the passenger count is left as selected.
        txtWeight.Text = ""
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim PAXWEIGHTUNIFORM As Integer

        PAXNUMBER = Val(cmbPaxNumber.Text)
        PAXWEIGHT = Val(txtWeight.Text)

        ' A weight with zero passengers is refused. Zero passengers with zero weight passes and
        ' leads to baggage entry.
        If PAXNUMBER = 0 And PAXWEIGHT > 0 Then
            MsgBox("You have entered a passenger weight with zero passengers selected in the drop-down box. Please try again", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "No PAX entered with weight above zero!")
            Exit Sub
        End If

        If ACTYPE = "S76A+" Or ACTYPE = "S76C" Then

            ' The rows hold 3, 3 and 4 seats, so 10 is the most that can be placed.
            If PAXNUMBER > 10 Then
                MsgBox("There are only 10 passenger seats. Please select the number of passengers again.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "PAX number error!")
                Exit Sub
            End If

            ' The weight range 90 to 4400 lbs is checked only when there are passengers.
            If PAXNUMBER > 0 AndAlso (PAXWEIGHT < 90 Or PAXWEIGHT > 4400) Then
                MsgBox("The total passenger weight seems wrong. Please enter the total passenger weight again.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "PAX weight error!")
                Exit Sub
            End If

            ' Rows fill front first, up to three seats, then middle up to three, then rear up to
            ' four. Each passenger gets the weight rounded down, and the leftover goes to the
            ' front row: 1000 over 7 gives 3 x 142 + 6 = 432, 3 x 142 = 426 and 142.
            PAXNOFR = Math.Min(PAXNUMBER, 3)
            PAXNOMR = Math.Min(PAXNUMBER - PAXNOFR, 3)
            PAXNORR = Math.Min(PAXNUMBER - PAXNOFR - PAXNOMR, 4)
            If PAXNUMBER > 0 Then
                PAXWEIGHTUNIFORM = Int(PAXWEIGHT / PAXNUMBER)
            End If
            PAXWEIGHTFR = PAXWEIGHTUNIFORM * PAXNOFR + (PAXWEIGHT - PAXWEIGHTUNIFORM * PAXNUMBER)
            PAXWEIGHTMR = PAXWEIGHTUNIFORM * PAXNOMR
            PAXWEIGHTRR = PAXWEIGHTUNIFORM * PAXNORR
            PAXNOTOTAL = PAXNOFR + PAXNOMR + PAXNORR
            PAXWEIGHTTOTAL = PAXWEIGHTFR + PAXWEIGHTMR + PAXWEIGHTRR

            frmPaxDistributionS76.cmbFRNo.Text = PAXNOFR
            frmPaxDistributionS76.cmbMRNo.Text = PAXNOMR
            frmPaxDistributionS76.cmbRRNo.Text = PAXNORR
            frmPaxDistributionS76.txtFRWeight.Text = PAXWEIGHTFR
            frmPaxDistributionS76.txtMRWeight.Text = PAXWEIGHTMR
            frmPaxDistributionS76.txtRRWeight.Text = PAXWEIGHTRR
            frmPaxDistributionS76.txtTotalNo.Text = PAXNOTOTAL
            frmPaxDistributionS76.txtTotalWeight.Text = PAXWEIGHTTOTAL
        End If
        frmPaxDistributionS76.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        frmBaggageWeightEntry.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        Me.Hide()
        frmBaggageWeightEntry.lblWeightUnits.Text = UNITOFWEIGHT
        frmBaggageWeightEntry.lblWeightUnits2.Text = UNITOFWEIGHT
        If PAXWEIGHTTOTAL = 0 And PAXNOTOTAL = 0 Then
            frmBaggageWeightEntry.Show()
            frmBaggageWeightEntry.txtBaggageWeight.Focus()
        Else
            frmPaxDistributionS76.Show()
        End If
    End Sub
End Class
