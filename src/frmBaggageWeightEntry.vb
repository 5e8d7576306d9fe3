''' <summary>
''' Runs the baggage and freight weight entry screen, where weights are typed on an on-screen keypad
''' and then sent to the next step. Each digit button adds its digit to whichever box TEXTFOCUS
''' names, and the GotFocus handlers of the two boxes set TEXTFOCUS and move the green highlight.
''' cmdNext adds the two weights into CARGO and checks the total against the hold limit for ACTYPE.
''' That check depends on whether every cabin row already has passengers. cmdNext then sets up
''' frmBaggageFreightDistribution2 and frmFuelInput, and opens one of them, using shared globals
''' such as CARGO, REDUCEDCARGO, BAGGAGEBAYWEIGHT and the PAXNO row counts.
''' </summary>
Public Class frmBaggageWeightEntry

    Private Sub cmdQuit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmIntro.Close()
    End Sub

    Private Sub cmdRestart_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' frmReset.RESET runs before the aircraft selection form is shown again, so that form
        ' opens after the reset.
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()

    End Sub

    ''' <summary>
    ''' Every digit button follows this pattern. TEXTFOCUS holds the box that last had focus, so a
    ''' button click still reaches that box. Any TEXTFOCUS value other than "BAGGAGE" sends the
    ''' digit to the freight box.
    ''' </summary>
    Private Sub cmd0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        If TEXTFOCUS = "BAGGAGE" Then
            ' At most three characters are kept, so the largest weight that can be entered is 999.
            ' Leading zeros are allowed, and Val later reads "045" as 45.
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "0"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handlers for digits 1 to 9 repeat the cmd0 logic and differ only in the character they
    ''' add.
    ''' </summary>
    Private Sub cmd1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "1"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "1"
            End If
        End If
    End Sub

    Private Sub cmd2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "2"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "2"
            End If
        End If
    End Sub

    Private Sub cmd3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "3"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "3"
            End If
        End If
    End Sub

    Private Sub cmd4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "4"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "4"
            End If
        End If
    End Sub

    Private Sub cmd5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "5"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "5"
            End If
        End If
    End Sub

    Private Sub cmd6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "6"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "6"
            End If
        End If
    End Sub

    Private Sub cmd7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "7"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "7"
            End If
        End If
    End Sub

    Private Sub cmd8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "8"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "8"
            End If
        End If
    End Sub

    Private Sub cmd9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If TEXTFOCUS = "BAGGAGE" Then
            If Len(txtBaggageWeight.Text) < 3 Then
                txtBaggageWeight.Text = txtBaggageWeight.Text & "9"
            End If
        Else
            If Len(txtFreightWeight.Text) < 3 Then
                txtFreightWeight.Text = txtFreightWeight.Text & "9"
            End If
        End If
    End Sub

    Private Sub cmdAC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        ' Both boxes are cleared together, so a partly entered pair cannot carry over into the
        ' next total.
        txtBaggageWeight.Text = ""
        txtFreightWeight.Text = ""
        ' Giving the baggage box focus raises its GotFocus handler, which makes baggage the target
        ' for keypad digits again.
        txtBaggageWeight.Focus()

    End Sub

    Private Sub txtBaggageWeight_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBaggageWeight.GotFocus
        txtBaggageWeight.BackColor = Color.LightGreen
        txtFreightWeight.BackColor = Color.White
        ' Saving the target here lets the keypad keep writing to this box after a keypad button
        ' takes focus away from it.
        TEXTFOCUS = "BAGGAGE"
    End Sub

    Private Sub txtFreightWeight_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFreightWeight.GotFocus
        txtFreightWeight.BackColor = Color.LightGreen
        txtBaggageWeight.BackColor = Color.White
        TEXTFOCUS = "FREIGHT"

    End Sub

    Private Sub frmBaggageWeightEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        txtBaggageWeight.BackColor = Color.LightGreen
        txtFreightWeight.BackColor = Color.White
        ' Starts with baggage as the keypad target, so digits entered before any box gets focus go
        ' into the baggage box.
        TEXTFOCUS = "BAGGAGE"

    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim LoadFlag As Integer
        Dim Cargoweightcheck As String
        Dim Answer As MsgBoxResult
        Dim DialogStyle As MsgBoxStyle
        Dim heading As String
        Dim FR As Integer
        Dim MR As Integer
        Dim RR As Integer
        Dim Hold As Integer

        LoadFlag = 0

        ' LoadFlag = 1 means the front, middle and rear rows all have passengers, so there is no
        ' free cabin space for cargo.
        If PAXNOFR > 0 And PAXNOMR > 0 And PAXNORR > 0 Then
            LoadFlag = 1
        End If

        ' Val returns 0 for an empty box. For example, baggage "120" and freight "45" give CARGO
        ' 165.
        CARGO = Val(txtBaggageWeight.Text) + Val(txtFreightWeight.Text)

        'accept no more than 300kgs of cargo for AW139 if there is free cabin space
        If ACTYPE = "AW139" And CARGO > 300 And LoadFlag = 0 Then
            ' With free cabin space the limit is not enforced. For example, 250 + 80 = 330 shows
            ' this prompt. Choosing Yes clears both boxes and stays on this form, while No goes on
            ' with the 330 total.
            Cargoweightcheck = "The combined baggage and freight weight is " & CARGO & "Kgs. The AW139 hold limit is 300Kgs. There is cabin space available for bags & freight. Do you want to re-enter the baggage and freight weight?"
            DialogStyle = vbYesNo + vbDefaultButton1
            heading = "Hold weight limit exceeded!"
            Answer = MsgBox(Cargoweightcheck, DialogStyle, heading)
            If Answer = vbYes Then
                txtBaggageWeight.Text = ""
                txtFreightWeight.Text = ""
                Exit Sub
            End If

        End If

        'accept no more than 600lbs of cargo for S76A+ (weight reported in lbs) if there is free cabin space
        If ACTYPE = "S76A+" And CARGO > 600 And LoadFlag = 0 Then
            ' Same prompt as the AW139 check, but against a 600 lb limit, so 500 + 150 = 650 would
            ' trigger it.
            Cargoweightcheck = "The combined baggage and freight weight is " & CARGO & "lbs. The " & ACTYPE & " hold limit is 600lbs. There is cabin space available for bags & freight. Do you want to re-enter the baggage and freight weight?"
            DialogStyle = vbYesNo + vbDefaultButton1
            heading = "Hold weight limit exceeded!"
            Answer = MsgBox(Cargoweightcheck, DialogStyle, heading)
            If Answer = vbYes Then
                txtBaggageWeight.Text = ""
                txtFreightWeight.Text = ""
                Exit Sub
            End If
        End If

        ' LoadFlag is worked out again below from the same row counts, before the checks that
        ' apply when the cabin is full.
        LoadFlag = 0
        ' Reads amounts already typed into the distribution form, which can hold values from an
        ' earlier pass through it.
        FR = Val(frmBaggageFreightDistribution2.txtFR.Text)
        MR = Val(frmBaggageFreightDistribution2.txtMR.Text)
        RR = Val(frmBaggageFreightDistribution2.txtRR.Text)
        Hold = Val(frmBaggageFreightDistribution2.txtHold.Text)
        ' The figure left to allocate is the new total minus any amounts already placed. For
        ' example, CARGO 400 with 100 in the front row and 250 in the hold leaves 50.
        REDUCEDCARGO = CARGO
        'account for any baggage/freight already on the fleet being moved
        If Val(frmBaggageFreightDistribution2.txtFR.Text) > 0 Or Val(frmBaggageFreightDistribution2.txtMR.Text) > 0 Or Val(frmBaggageFreightDistribution2.txtRR.Text) > 0 Or Val(frmBaggageFreightDistribution2.txtHold.Text) > 0 Then
            REDUCEDCARGO = REDUCEDCARGO - FR - MR - RR - Hold
        End If
        ' Shows the unallocated figure on the distribution form before that form opens, using the
        ' shared UNITOFWEIGHT for the unit.
        frmBaggageFreightDistribution2.lblTotalUnallocated.Text = REDUCEDCARGO & " " & UNITOFWEIGHT


        ' A row that has passengers cannot take cargo, so its input box and label are hidden.
        ' Cargo can then only go to empty rows or the hold.
        If PAXNOFR > 0 Then
            frmBaggageFreightDistribution2.txtFR.Visible = False
            frmBaggageFreightDistribution2.lblFrontRow.Visible = False
        End If

        If PAXNOMR > 0 Then
            frmBaggageFreightDistribution2.txtMR.Visible = False
            frmBaggageFreightDistribution2.lblMiddleRow.Visible = False
        End If

        If PAXNORR > 0 Then
            frmBaggageFreightDistribution2.txtRR.Visible = False
            frmBaggageFreightDistribution2.lblRearRow.Visible = False
        End If


        If PAXNOFR > 0 And PAXNOMR > 0 And PAXNORR > 0 Then
            LoadFlag = 1
        End If

        'accept no more than 300kgs of cargo for AW139 if no free cabin space
        If ACTYPE = "AW139" And CARGO > 300 And LoadFlag = 1 Then
            ' With every row full there is no choice to go on. An OK-only box returns OK, so this
            ' branch clears the entries and stops here.
            Cargoweightcheck = "The combined baggage & freight weight is " & CARGO & "Kgs. The AW139 hold limit is 300Kgs. There is no free cabin space to accommodate bags or freight. Please re-enter the baggage & freight weight."
            DialogStyle = vbOKOnly + vbExclamation
            heading = "Hold weight limit exceeded!"
            Answer = MsgBox(Cargoweightcheck, DialogStyle, heading)
            If Answer = vbOK Then
                txtBaggageWeight.Text = ""
                txtFreightWeight.Text = ""
                Exit Sub
            End If
        End If

        'accept no more than 600lbs of cargo for S76A+ (weight reported in lbs) if no free cabin space
        If ACTYPE = "S76A+" And CARGO > 600 And LoadFlag = 1 Then
            ' Same rule as the AW139 full-cabin check, but with the 600 lb limit and the aircraft
            ' type taken from ACTYPE.
            Cargoweightcheck = "The combined baggage & freight weight is " & CARGO & "lbs. The " & ACTYPE & " hold limit is 600lbs. There is no free cabin space to accommodate bags or freight. Please re-enter the baggage & freight weight."
            DialogStyle = vbOKOnly + vbExclamation
            heading = "Hold weight limit exceeded!"
            Answer = MsgBox(Cargoweightcheck, DialogStyle, heading)
            If Answer = vbOK Then
                txtBaggageWeight.Text = ""
                txtFreightWeight.Text = ""
                Exit Sub
            End If
        End If

        ' set aircraft weight units
        If ACTYPE = "S76C" Or ACTYPE = "S76A+" Then
            ' Only the S76C and S76A+ show weights in pounds. Every other type shows kilograms on
            ' the fuel form.
            frmFuelInput.lblWeightUnits.Text = "Lbs"

        Else
            frmFuelInput.lblWeightUnits.Text = "Kgs"

        End If

        ' When there is no cargo, or the cabin is full, the whole load goes to the baggage bay and
        ' the distribution form is skipped. For the AW139 and S76A+, a full cabin reaching this
        ' point means the total is within the hold limit, because the checks above returned
        ' earlier otherwise.
        If CARGO = 0 Or LoadFlag = 1 Then
            BAGGAGEBAYWEIGHT = CARGO
            Me.Hide()
            frmFuelInput.Show()
        Else
            Me.Hide()
            ' Otherwise the user divides the cargo between the empty rows and the hold on the
            ' distribution form prepared above.
            frmBaggageFreightDistribution2.Show()
        End If

    End Sub
End Class
