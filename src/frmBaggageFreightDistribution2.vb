''' <summary>
''' Lets the user split the baggage and freight weight (CARGO) among three cabin rows and a hold,
''' checks the split, and hands it on to the fuel input form. The digit buttons append to whichever
''' box TEXTFOCUS names. Each GotFocus handler sets that name and recomputes REDUCEDCARGO, the
''' amount still free for the chosen box, so lblTotalUnallocated shows REDUCEDCARGO minus that box.
''' The clear button and every refused Next press set REDUCEDCARGO back to CARGO and empty all four
''' boxes. Only a Next press that passes any hold check for its aircraft type and leaves exactly
''' zero unallocated adds the four weights to the shared totals and moves on.
''' </summary>
Public Class frmBaggageFreightDistribution2
    Private Sub cmdRestart_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()
    End Sub
    Private Sub cmdQuit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        frmIntro.Close()
    End Sub
    ''' <summary>
    ''' Every digit button works the same way. It appends its digit to the box named by TEXTFOCUS
    ''' and shows REDUCEDCARGO minus that box's new value. At most one of the four blocks can match.
    ''' If TEXTFOCUS holds none of the four names, the press does nothing.
    ''' </summary>
    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If TEXTFOCUS = "FRONTROW" Then
            ' The three-character cap limits an entry to 999. Further presses are ignored and the
            ' label is not recomputed.
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "0"
                ' The whole box value is subtracted each time, not just the new digit, so the
                ' label stays right after several presses. Continuing the example in
                ' txtFR_GotFocus, with REDUCEDCARGO 262 and the box at "12", pressing 0 gives
                ' "120" and the label shows 262 − 120 = 142, followed by the unit.
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "0"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "0"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "0"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub
    Private Sub txtFR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFR.GotFocus
        ' Val reads only the leading number, so the unit text after it is ignored. The box entered
        ' next subtracts from the amount left at this moment plus its own weight, not from CARGO,
        ' so its digits are not taken twice. For example, if the label shows "250 kg" and the
        ' box holds "12", REDUCEDCARGO becomes 262.
        REDUCEDCARGO = Val(lblTotalUnallocated.Text) + Val(txtFR.Text)
        ' The green box marks where keypad digits will go, and the other three are set back to
        ' white.
        txtFR.BackColor = Color.LightGreen
        txtMR.BackColor = Color.White
        txtRR.BackColor = Color.White
        txtHold.BackColor = Color.White
        ' TEXTFOCUS is kept after the box loses focus, so digit presses keep going into this box
        ' until another of the four boxes is entered.
        TEXTFOCUS = "FRONTROW"

    End Sub
    ''' <summary>
    ''' Same bookkeeping as the front row. Because of it, moving between boxes in any order keeps
    ''' the label equal to CARGO minus the sum of all four boxes, and REDUCEDCARGO equal to CARGO
    ''' minus the other three.
    ''' </summary>
    Private Sub txtMR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMR.GotFocus
        REDUCEDCARGO = Val(lblTotalUnallocated.Text) + Val(txtMR.Text)
        txtMR.BackColor = Color.LightGreen
        txtFR.BackColor = Color.White
        txtRR.BackColor = Color.White
        txtHold.BackColor = Color.White
        TEXTFOCUS = "MIDDLEROW"
    End Sub
    Private Sub txtRR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRR.GotFocus
        REDUCEDCARGO = Val(lblTotalUnallocated.Text) + Val(txtRR.Text)
        txtRR.BackColor = Color.LightGreen
        txtFR.BackColor = Color.White
        txtMR.BackColor = Color.White
        txtHold.BackColor = Color.White
        TEXTFOCUS = "REARROW"
    End Sub
    ''' <summary>
    ''' The hold follows the same rule. Its value is also the one cmdNext compares with the per-type
    ''' hold limits.
    ''' </summary>
    Private Sub txtHold_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHold.GotFocus
        REDUCEDCARGO = Val(lblTotalUnallocated.Text) + Val(txtHold.Text)
        txtMR.BackColor = Color.White
        txtFR.BackColor = Color.White
        txtRR.BackColor = Color.White
        txtHold.BackColor = Color.LightGreen
        TEXTFOCUS = "HOLD"
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "1"

                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "1"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "1"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "1"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears all four boxes and their highlight and gives the whole CARGO back to the unallocated
    ''' label. TEXTFOCUS is left as it was, so the next digit still goes to the last box entered,
    ''' even though it is no longer green, and is now subtracted from the full CARGO.
    ''' </summary>
    Private Sub cmdAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        txtFR.Text = ""
        txtMR.Text = ""
        txtRR.Text = ""
        txtHold.Text = ""
        txtFR.BackColor = Color.White
        txtMR.BackColor = Color.White
        txtRR.BackColor = Color.White
        txtHold.BackColor = Color.White
        REDUCEDCARGO = CARGO
        ' Later steps read this plain number with Val, the same way they read the "number unit"
        ' text the keypad writes.
        lblTotalUnallocated.Text = REDUCEDCARGO


    End Sub
    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "2"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "2"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "2"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "2"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If
    End Sub
    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "3"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "3"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "3"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "3"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "4"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "4"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "4"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "4"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "5"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "5"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "5"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "5"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "6"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "6"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "6"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "6"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "7"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "7"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "7"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "7"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "8"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "8"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "8"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "8"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If


    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If TEXTFOCUS = "FRONTROW" Then
            If Len(txtFR.Text) < 3 Then
                txtFR.Text = txtFR.Text & "9"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtFR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "MIDDLEROW" Then
            If Len(txtMR.Text) < 3 Then
                txtMR.Text = txtMR.Text & "9"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtMR.Text) & " " & UNITOFWEIGHT
            End If
        End If
        If TEXTFOCUS = "REARROW" Then
            If Len(txtRR.Text) < 3 Then
                txtRR.Text = txtRR.Text & "9"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtRR.Text) & " " & UNITOFWEIGHT
            End If
        End If

        If TEXTFOCUS = "HOLD" Then
            If Len(txtHold.Text) < 3 Then
                txtHold.Text = txtHold.Text & "9"
                lblTotalUnallocated.Text = REDUCEDCARGO - Val(txtHold.Text) & " " & UNITOFWEIGHT
            End If
        End If

    End Sub

    Private Sub frmBaggageFreightDistribution2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: the hold limit for the chosen aircraft type, then a
    ''' negative remainder, then a positive one. Any failure shows a message and clears all four
    ''' entries back to the full CARGO, so the user re-enters every box, not just the wrong one.
    ''' Only when none of the checks fires are the weights recorded and the fuel form shown.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim RESULT1 As MsgBoxResult
        Dim RESULT2 As MsgBoxResult
        Dim RESULT3 As MsgBoxResult
        Dim MSG1 As String
        Dim MSG2 As String
        Dim MSG3 As String
        Dim STYLE1 As MsgBoxStyle
        Dim Style2 As MsgBoxStyle
        Dim STYLE3 As MsgBoxStyle
        Dim TITLE1 As String
        Dim TITLE2 As String
        Dim TITLE3 As String

        ' The limit is compared with the number in the hold box alone. For example, "350" on an
        ' AW139 is over 300 and is refused even when the remainder is exactly zero, because this
        ' check runs before the balance checks. Types other than the three named in these blocks
        ' get no hold check.
        If ACTYPE = "AW139" And Val(txtHold.Text) > 300 Then
            MSG3 = "The hold weight is " & Val(txtHold.Text) & "Kgs. The AW139 hold limit is 300Kgs. Please re-enter the hold weight."
            STYLE3 = MsgBoxStyle.ApplicationModal
            TITLE3 = "Hold weight limit exceeded!"
            RESULT3 = MsgBox(MSG3, STYLE3, TITLE3)
            ' With this style the box offers only OK, so MsgBox returns Ok and the reset and Exit
            ' Sub always follow the message. Exit Sub keeps the later checks from showing a second
            ' message for the same press.
            If RESULT3 = MsgBoxResult.Ok Then
                txtFR.Text = ""
                txtMR.Text = ""
                txtRR.Text = ""
                txtHold.Text = ""
                txtFR.BackColor = Color.White
                txtMR.BackColor = Color.White
                txtRR.BackColor = Color.White
                txtHold.BackColor = Color.White
                REDUCEDCARGO = CARGO
                lblTotalUnallocated.Text = REDUCEDCARGO
                Exit Sub
            End If
        End If


        ' S76A+ and S76C each have their own block with the same 600 limit. The message takes the
        ' type name from ACTYPE.
        If ACTYPE = "S76A+" And Val(txtHold.Text) > 600 Then
            MSG3 = "The hold weight is " & Val(txtHold.Text) & "lbs. The " & ACTYPE & " hold limit is 600lbs. Please re-enter the hold weight."
            STYLE3 = MsgBoxStyle.ApplicationModal
            TITLE3 = "Hold weight limit exceeded!"
            RESULT3 = MsgBox(MSG3, STYLE3, TITLE3)
            If RESULT3 = MsgBoxResult.Ok Then
                txtFR.Text = ""
                txtMR.Text = ""
                txtRR.Text = ""
                txtHold.Text = ""
                txtFR.BackColor = Color.White
                txtMR.BackColor = Color.White
                txtRR.BackColor = Color.White
                txtHold.BackColor = Color.White
                REDUCEDCARGO = CARGO
                lblTotalUnallocated.Text = REDUCEDCARGO
                Exit Sub
            End If
        End If

        If ACTYPE = "S76C" And Val(txtHold.Text) > 600 Then
            MSG3 = "The hold weight is " & Val(txtHold.Text) & "lbs. The " & ACTYPE & " hold limit is 600lbs. Please re-enter the hold weight."
            STYLE3 = MsgBoxStyle.ApplicationModal
            TITLE3 = "Hold weight limit exceeded!"
            RESULT3 = MsgBox(MSG3, STYLE3, TITLE3)
            If RESULT3 = MsgBoxResult.Ok Then
                txtFR.Text = ""
                txtMR.Text = ""
                txtRR.Text = ""
                txtHold.Text = ""
                txtFR.BackColor = Color.White
                txtMR.BackColor = Color.White
                txtRR.BackColor = Color.White
                txtHold.BackColor = Color.White
                REDUCEDCARGO = CARGO
                lblTotalUnallocated.Text = REDUCEDCARGO
                Exit Sub
            End If
        End If

        ' A negative remainder means the boxes hold more than CARGO. For example, with CARGO 300,
        ' entering 200 in the front row gives a label of 100. Entering the middle row then sets
        ' REDUCEDCARGO to 100, and typing 150 there gives −50.
        If Val(lblTotalUnallocated.Text) < 0 Then
            MSG1 = "The unallocated baggage/freight weight is below zero. Please try again."
            STYLE1 = MsgBoxStyle.Exclamation
            TITLE1 = "Incorrect weight."
            RESULT1 = MsgBox(MSG1, STYLE1, TITLE1)
        End If

        ' RESULT1 stays 0 when no message was shown, so this reset only follows the
        ' over-allocation warning.
        If RESULT1 = MsgBoxResult.Ok Then
            txtFR.Text = ""
            txtMR.Text = ""
            txtRR.Text = ""
            txtHold.Text = ""
            txtFR.BackColor = Color.White
            txtMR.BackColor = Color.White
            txtRR.BackColor = Color.White
            txtHold.BackColor = Color.White
            REDUCEDCARGO = CARGO
            lblTotalUnallocated.Text = REDUCEDCARGO
        Else
            ' Reached only when the remainder is zero or more. A positive value, such as 20 left
            ' of 300 after entering 280, means weight is still unallocated. Zero passes both
            ' checks and goes on to recording.
            If Val(lblTotalUnallocated.Text) > 0 Then
                MSG2 = "The unallocated bag/freight weight is above zero. Please allocate ALL bag/freight weight."
                Style2 = MsgBoxStyle.Exclamation
                TITLE2 = "Unallocated bags/frt."
                RESULT2 = MsgBox(MSG2, Style2, TITLE2)
            End If

            ' As with RESULT1, RESULT2 is Ok only when the leftover warning was shown and
            ' dismissed.
            If RESULT2 = MsgBoxResult.Ok Then
                txtFR.Text = ""
                txtMR.Text = ""
                txtRR.Text = ""
                txtHold.Text = ""
                txtFR.BackColor = Color.White
                txtMR.BackColor = Color.White
                txtRR.BackColor = Color.White
                txtHold.BackColor = Color.White
                REDUCEDCARGO = CARGO
                lblTotalUnallocated.Text = REDUCEDCARGO
            Else
                ' Added only once every weight is allocated, so a refused press adds nothing. The
                ' cabin total covers the three rows only; the hold weight is kept apart in
                ' BAGGAGEBAYWEIGHT.
                CARGOINCABIN = Val(txtFR.Text) + Val(txtMR.Text) + Val(txtRR.Text)
                ' The row and hold totals are increased rather than replaced, so each ends up
                ' holding its earlier value plus this form's entry. CARGOINCABIN, by contrast, is
                ' overwritten.
                FRONTROWWEIGHT = FRONTROWWEIGHT + Val(txtFR.Text)
                MIDDLEROWWEIGHT = MIDDLEROWWEIGHT + Val(txtMR.Text)
                REARROWWEIGHT = REARROWWEIGHT + Val(txtRR.Text)
                BAGGAGEBAYWEIGHT = BAGGAGEBAYWEIGHT + Val(txtHold.Text)
                ' The unit is passed to the fuel form before it is shown, so its weight label
                ' matches the unit used on this form.
                frmFuelInput.lblWeightUnits.Text = UNITOFWEIGHT
                Me.Hide()
                frmFuelInput.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every label change, including keypad presses and resets. An over-allocation
    ''' therefore turns red as soon as the digit that causes it is pressed.
    ''' </summary>
    Private Sub lblTotalUnallocated_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotalUnallocated.TextChanged
        If Val(lblTotalUnallocated.Text) < 0 Then
            lblTotalUnallocated.ForeColor = Color.Red
        End If

    End Sub
End Class
