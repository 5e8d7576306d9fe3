' Collects an aircraft's basic weight and arm through an on-screen keypad, checks them against
' per-type ranges, then resets per-flight totals and hands over to the pilot weight form. The
' digit and point buttons append to whichever text box the shared TEXTFOCUS variable names. The
' focus events and the reset button keep that variable and the green highlight in step.
' cmdNext_Click validates in a fixed order (missing weight, weight range, arm range, missing arm)
' and stops at the first failure after a message box, highlighting the field to re-enter. On
' success it stores both values in APSWEIGHT and APSARM, clears shared load totals, labels the
' downstream forms with UNITOFWEIGHT and ACREG, and hides itself.
Option Strict Off
Option Explicit On
Public Class frmACManualWeight

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        frmIntro.Close()

    End Sub

    ''' <summary>
    ''' Clears both entries and points TEXTFOCUS back at the weight box, so the next keypad taps
    ''' start a fresh weight rather than extending the old text.
    ''' </summary>
    Private Sub cmdAC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        TEXTFOCUS = "WEIGHT"
        txtWeight.Text = ""
        txtWeight.BackColor = Color.LightGreen
        txtArm.Text = ""
        txtArm.BackColor = Color.White
    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim strMessageStringWGT As String
        Dim strMessageStringWGT2 As String
        Dim ResponseWGT As MsgBoxResult
        Dim ResponseWGT2 As MsgBoxResult
        Dim StyleWGT As MsgBoxStyle
        Dim StyleWGT2 As MsgBoxStyle
        Dim strTitleWGT As String
        Dim strTitleWGT2 As String


        Dim strMessageStringARM As String
        Dim strMessageStringARM2 As String
        Dim ResponseARM As MsgBoxResult
        Dim ResponseARM2 As MsgBoxResult
        Dim StyleARM As MsgBoxStyle
        Dim StyleARM2 As MsgBoxStyle
        Dim strTitleARM As String
        Dim strTitleARM2 As String

        ' The empty-weight check comes first because Val of an empty box gives 0. For S76 and
        ' AW139 types that 0 would otherwise trip the range check with a misleading "seems wrong"
        ' message.
        If txtWeight.Text = "" Then

            strMessageStringWGT = "No aircraft weight entered! Please enter the aircraft weight now."
            StyleWGT = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleWGT = "Missing aircraft weight!"
            ResponseWGT = MsgBox(strMessageStringWGT, StyleWGT, strTitleWGT)
            ' With OkOnly the user can only answer OK, so this branch always runs. Exit Sub then
            ' ends validation at the first failure.
            If ResponseWGT = vbOK Then
                TEXTFOCUS = "WEIGHT"
                txtWeight.Text = ""
                txtWeight.BackColor = Color.LightGreen
                txtArm.BackColor = Color.White
                Exit Sub
            End If

        End If


        ' The bounds are inclusive, so 6000 and 9000 pass while 5999 is rejected. An ACTYPE other
        ' than the three listed skips every range check and only has to pass the empty-box checks.
        If ((ACTYPE = "S76A+" Or ACTYPE = "S76C") AndAlso (Val(txtWeight.Text) < 6000 Or Val(txtWeight.Text) > 9000)) Then
            strMessageStringWGT2 = "The aircraft weight you have entered seems wrong for An S76! Please re-enter the aircraft weight now."
            StyleWGT2 = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleWGT2 = "Aircraft weight error!"
            ResponseWGT2 = MsgBox(strMessageStringWGT2, StyleWGT2, strTitleWGT2)
            If ResponseWGT2 = vbOK Then
                TEXTFOCUS = "WEIGHT"
                txtWeight.Text = ""
                txtWeight.BackColor = Color.LightGreen
                txtArm.BackColor = Color.White
                Exit Sub
            End If
        End If

        ' The AW139 band of 3500 to 5500 does not overlap the S76 band. A value such as 7500,
        ' which is fine for an S76, is rejected here.
        If (ACTYPE = "AW139" AndAlso (Val(txtWeight.Text) < 3500 Or Val(txtWeight.Text) > 5500)) Then
            strMessageStringWGT2 = "The aircraft weight you have entered seems wrong for an AW139! Please re-enter the aircraft weight now."
            StyleWGT2 = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleWGT2 = "Aircraft weight error!"
            ResponseWGT2 = MsgBox(strMessageStringWGT2, StyleWGT2, strTitleWGT2)
            If ResponseWGT2 = vbOK Then
                TEXTFOCUS = "WEIGHT"
                txtWeight.Text = ""
                txtWeight.BackColor = Color.LightGreen
                txtArm.BackColor = Color.White
                Exit Sub
            End If
        End If


        ' The arm ranges differ by type: 170 to 250 for the S76 types and 4 to 6 for the AW139.
        ' Numbers valid for one type fail for the other. An empty arm is left to the missing-arm
        ' check below.
        If ((ACTYPE = "S76A+" Or ACTYPE = "S76C") AndAlso txtArm.Text <> "" AndAlso (Val(txtArm.Text) < 170 Or Val(txtArm.Text) > 250)) Then
            strMessageStringARM2 = "The arm you have entered seems wrong for an S76! Please re-enter the arm now."
            StyleARM2 = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleARM2 = "Aircraft arm error!"
            ResponseARM2 = MsgBox(strMessageStringARM2, StyleARM2, strTitleARM2)
            If ResponseARM2 = vbOK Then
                TEXTFOCUS = "ARM"
                txtArm.Text = ""
                txtArm.BackColor = Color.LightGreen
                txtWeight.BackColor = Color.White
                Exit Sub
            End If
        End If

        ' Inclusive bounds again: 4, 5.25 and 6 pass, and 6.01 is rejected. A failure moves
        ' TEXTFOCUS to the arm box, so the weight already entered is kept.
        If (ACTYPE = "AW139" AndAlso txtArm.Text <> "" AndAlso (Val(txtArm.Text) < 4 Or Val(txtArm.Text) > 6)) Then
            strMessageStringARM2 = "The arm you have entered seems wrong for An AW139! Please re-enter the arm now."
            StyleARM2 = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleARM2 = "Aircraft arm error!"
            ResponseARM2 = MsgBox(strMessageStringARM2, StyleARM2, strTitleARM2)
            If ResponseARM2 = vbOK Then
                TEXTFOCUS = "ARM"
                txtArm.Text = ""
                txtArm.BackColor = Color.LightGreen
                txtWeight.BackColor = Color.White
                Exit Sub
            End If
        End If

        ' The range checks above skip an empty arm, so a blank arm always ends up here, whatever
        ' the aircraft type.
        If txtArm.Text = "" Then

            strMessageStringARM = "No ARM entered! Please enter the aircraft arm now."
            StyleARM = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            strTitleARM = "Missing aircraft arm!"

            ResponseARM = MsgBox(strMessageStringARM, StyleARM, strTitleARM)
            ' Reassigning TEXTFOCUS to "ARM" matters because the keypad handlers route input by
            ' that variable, not by which control actually holds focus.
            If ResponseARM = vbOK Then
                TEXTFOCUS = "ARM"
                txtArm.Text = ""
                txtArm.BackColor = Color.LightGreen
                txtWeight.BackColor = Color.White
                Exit Sub
            End If

        End If

        ' Under Option Strict Off the integer 0 is converted to the text "0" for the combo box.
        ' Both passenger forms are reset, whichever type is active, so neither keeps a count from
        ' the previous flight.
        frmEnterPaxWeightAW139.cmbPaxNumber.Text = 0 'clear value from previous flight
        frmEnterPaxWeightS76.cmbPaxNumber.Text = 0 'clear value from previous flight
        frmEnterPaxWeightAW139.lblWeightUnits.Text = UNITOFWEIGHT
        frmEnterPaxWeightAW139.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        frmEnterPaxWeightS76.lblWeightUnits.Text = (UNITOFWEIGHT)
        frmEnterPaxWeightS76.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG

        ' Zeroing these shared totals here means every pass through this form starts the load
        ' figures of a new calculation from nothing.
        FRONTROWWEIGHT = 0
        MIDDLEROWWEIGHT = 0
        REARROWWEIGHT = 0
        BAGGAGEBAYWEIGHT = 0
        CARGOINCABIN = 0
        TOTALWEIGHT = 0
        CARGO = 0
        REDUCEDCARGO = 0
        FUELWEIGHT = 0


        ' These values are written only after every check has passed. A rejected entry therefore
        ' never replaces the previously stored basic weight and arm. For example, "8123.5" becomes
        ' 8123.5.
        APSWEIGHT = (Val(txtWeight.Text))
        APSARM = (Val(txtArm.Text))

        ' The pilot form's labels are set before it is shown, so it opens already displaying the
        ' current unit and registration.
        frmPilotWeight.lblHeader.Text = " Enter the pilot(s) weight in " & UNITOFWEIGHT
        frmPilotWeight.lblWeightUnits.Text = (UNITOFWEIGHT)
        frmPilotWeight.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG

        ' Hide rather than Close keeps this form's instance, and the text already entered, for a
        ' later return.
        Me.Hide()
        frmPilotWeight.Show()

    End Sub

    Private Sub frmACManualWeight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Tapping a box directly fires this event, which keeps TEXTFOCUS and the highlight matching
    ''' the box the keypad will write to.
    ''' </summary>
    Private Sub txtWeight_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeight.GotFocus
        txtWeight.BackColor = Color.LightGreen
        txtArm.BackColor = Color.White
        TEXTFOCUS = "WEIGHT"
    End Sub

    ''' <summary>
    ''' This mirrors the weight handler: the arm box is highlighted and TEXTFOCUS becomes "ARM".
    ''' </summary>
    Private Sub txtArm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArm.GotFocus
        txtArm.BackColor = Color.LightGreen
        txtWeight.BackColor = Color.White
        TEXTFOCUS = "ARM"
    End Sub

    ''' <summary>
    ''' Keypad input is capped at 7 characters for weight and 6 for arm; further taps are ignored
    ''' once a box is full. Any TEXTFOCUS value other than "WEIGHT" sends the digit to the arm box.
    ''' </summary>
    Private Sub cmd0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "0"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "0"
            End If


        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "1".
    ''' </summary>
    Private Sub cmd1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "1"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "1"
            End If


        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "2".
    ''' </summary>
    Private Sub cmd2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "2"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "2"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "3".
    ''' </summary>
    Private Sub cmd3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "3"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "3"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "4".
    ''' </summary>
    Private Sub cmd4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "4"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "4"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "5".
    ''' </summary>
    Private Sub cmd5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "5"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "5"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "6".
    ''' </summary>
    Private Sub cmd6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "6"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "6"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "7".
    ''' </summary>
    Private Sub cmd7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "7"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "7"
            End If

        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "8".
    ''' </summary>
    Private Sub cmd8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "8"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "8"
            End If
        End If
    End Sub

    ''' <summary>
    ''' This follows the same routing and length caps as cmd0, appending "9".
    ''' </summary>
    Private Sub cmd9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "9"
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "9"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The point is appended even when one is already present. Val stops reading at a second point,
    ''' so "5.2.5" is evaluated as 5.2 by the range checks and when stored.
    ''' </summary>
    Private Sub cmdPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPoint.Click
        If TEXTFOCUS = "WEIGHT" Then
            If Len(txtWeight.Text) < 7 Then
                txtWeight.Text = txtWeight.Text & "."
            End If
        Else
            If Len(txtArm.Text) < 6 Then
                txtArm.Text = txtArm.Text & "."
            End If
        End If
    End Sub

End Class
