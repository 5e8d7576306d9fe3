''' <summary>
''' Lets the user pick an aircraft registration and loads that aircraft's basic weight, arm and
''' limit values into shared variables for the later forms. Choosing an item in the combo box runs
''' the selection handler, which sets ACREG, ACSELECTED and, for a known registration, the unit
''' names, APS weight and arm, weight limits and station arms. The Next, Change and Config buttons
''' hide this form and open frmPilotWeight, frmACManualWeight or frmAW139Config. The button handlers
''' read those shared values rather than the combo box, so a selection must happen before Next or
''' Change.
''' </summary>
Public Class frmACSelect
    ''' <summary>
    ''' Only hides the form; the shared aircraft values set here stay as they are.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Me.Hide()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The list has no placeholder item, so nothing chosen leaves the text empty. vbExclamation
        ' alone shows only an OK button, so this test always ends the click without leaving the
        ' form.
        If cmbACSelect.Text = "" Then
            Dim ret As MsgBoxResult = MsgBox("No aircraft selected! Please select an aircraft now.", vbExclamation, "No aircraft selected!")
            If ret = vbOK Then
                Exit Sub
            End If
        End If
        ' The form is hidden before frmPilotWeight is filled in, and the labels take UNITOFWEIGHT
        ' and ACREG from the last selection, so for G-TSTT the header reads " Enter the pilot(s)
        ' weight in Lbs".
        Me.Hide()
        frmPilotWeight.lblHeader.Text = " Enter the pilot(s) weight in " & UNITOFWEIGHT
        frmPilotWeight.lblWeightUnits.Text = UNITOFWEIGHT
        frmPilotWeight.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        frmPilotWeight.Show()
    End Sub

    ''' <summary>
    ''' Each item change overwrites the shared aircraft values. The weight and arm fields are set
    ''' only when the text matches one of the registrations below; any other text changes ACREG and
    ''' ACSELECTED but leaves the rest as they were.
    ''' </summary>
    Private Sub cmbACSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbACSelect.SelectedIndexChanged
        ACREG = cmbACSelect.Text
        ' The placeholder only clears the two text boxes. No block below matches it, so the shared
        ' values and labels from the previous choice are kept.
        If cmbACSelect.Text = "__Select__" Then
            txtAPS.Text = ""
            txtArm.Text = ""
        End If
        ' The config button is shown only for this one registration and hidden for every other
        ' item, including the placeholder.
        If cmbACSelect.Text = "G-ELEC" Then
            cmdConfig.Visible = True
        Else
            cmdConfig.Visible = False
        End If
        ' This is set to 1 for any item, the placeholder included, so the check in cmdChange_Click
        ' passes after any change of selection.
        ACSELECTED = 1

        ' The tests are separate Ifs, not ElseIf, so every one is checked. The registrations
        ' differ, so at most one block runs for a given text.
        If ACREG = "G-TSTT" Then
            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76A+"
            APSWEIGHT = 7397
            APSARM = 211.38
            ARMUNITS = "inches"
            ' A Double is put straight into Text, so it is shown in the current culture's number
            ' format. For example, 211.38 may show with a comma as the decimal mark.
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 6100
            MAXWEIGHT = 10800
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' The S76C values differ from the S76A+ ones in APS weight and arm, minimum weight and
        ' maximum weight, which here are 7300 and 11700 against 6100 and 10800. The station arms
        ' are the same.
        If ACREG = "G-TTST" Then
            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76C"
            APSWEIGHT = 7743
            APSARM = 208.56
            ARMUNITS = "inches"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 7300
            MAXWEIGHT = 11700
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        If ACREG = "G-BMAL" Then
            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76A+"
            APSWEIGHT = 7397
            APSARM = 211.38
            ARMUNITS = "inches"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 6100
            MAXWEIGHT = 10800
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        If ACREG = "G-SSSC" Then
            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76C"
            APSWEIGHT = 7743
            APSARM = 208.56
            ARMUNITS = "inches"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 7300
            MAXWEIGHT = 11700
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' Same type and limits as G-SSSC; only the APS weight and arm differ, at 7699.5 and
        ' 209.72.
        If ACREG = "G-SSSD" Then

            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76C"
            APSWEIGHT = 7699.5
            APSARM = 209.72
            ARMUNITS = "inches"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 7300
            MAXWEIGHT = 11700
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' Another S76C with its own APS values of 7796.5 and 208.15, so each registration keeps
        ' its own block even where the type matches.
        If ACREG = "G-SSSE" Then
            UNITOFWEIGHT = "Lbs"
            ACTYPE = "S76C"
            APSWEIGHT = 7796.5
            APSARM = 208.15
            ARMUNITS = "inches"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 7300
            MAXWEIGHT = 11700
            PILOTARM = 110
            FRONTROWARM = 135.5
            MIDDLEROWARM = 166.5
            REARROWARM = 197.5
            BAGGAGEBAYARM = 235
            FUELARM = 216.7

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' The AW139 blocks use Kgs and metres.
        If ACREG = "G-CHCP" Then
            ' The AW139 arms are in metres, so a value such as PILOTARM 2.82 is on a different
            ' scale from the S76 value of 110 in inches. Any code that uses the arms has to go by
            ' ARMUNITS.
            UNITOFWEIGHT = "Kgs"
            ACTYPE = "AW139"
            APSWEIGHT = 4385.5
            APSARM = 5.46
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 4400
            MAXWEIGHT = 6400
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        If ACREG = "G-CHCT" Then
            UNITOFWEIGHT = "Kgs"
            ACTYPE = "AW139"
            APSWEIGHT = 4399
            APSARM = 5.456
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 4400
            MAXWEIGHT = 6400
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' ACTYPE is set later in this block than in the others. The order has no effect, since
        ' lblACType is only written at the end.
        If ACREG = "G-CHCV" Then
            UNITOFWEIGHT = "Kgs"
            APSWEIGHT = 4399.8
            APSARM = 5.466
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            ACTYPE = "AW139"
            MINWEIGHT = 4400
            MAXWEIGHT = 6400
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        If ACREG = "G-JEZA" Then
            UNITOFWEIGHT = "Kgs"
            ACTYPE = "AW139"
            APSWEIGHT = 4540
            APSARM = 5.326
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 4400
            MAXWEIGHT = 6400
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        If ACREG = "G-CHCW" Then
            UNITOFWEIGHT = "Kgs"
            ACTYPE = "AW139"
            APSWEIGHT = 4440
            APSARM = 5.45
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 4400
            MAXWEIGHT = 6400
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
        ' This matches G-JEZA except that MAXWEIGHT is 6800, not 6400.
        If ACREG = "G-TEST" Then
            UNITOFWEIGHT = "Kgs"
            ACTYPE = "AW139"
            APSWEIGHT = 4540
            APSARM = 5.326
            ARMUNITS = "metres"
            txtAPS.Text = APSWEIGHT
            txtArm.Text = APSARM
            MINWEIGHT = 4400
            MAXWEIGHT = 6800
            PILOTARM = 2.82
            FRONTROWARM = 3.415
            MIDDLEROWARM = 4.789
            REARROWARM = 5.6
            BAGGAGEBAYARM = 7.7
            FUELARM = 5.8

            lblACType.Text = ACTYPE
            lblUnitOfWeight.Text = UNITOFWEIGHT
            lblArmUnits.Text = ARMUNITS
        End If
    End Sub

    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        ' ACSELECTED is never reset in this class, so once any item has been chosen, this test no
        ' longer stops the click. vbExclamation gives only an OK button, so when the test does
        ' fire, the handler always exits.
        If ACSELECTED = 0 Then
            Dim ret As MsgBoxResult = MsgBox("No aircraft selected! Before you can change the weight and arm you must select an aircraft.", vbExclamation, "No aircraft selected!")
            If ret = vbOK Then
                Exit Sub
            End If
        End If
        ' The manual-entry form is labelled with the units of the current selection, so weights
        ' are entered in Lbs or Kgs and arms in inches or metres to match.
        Me.Hide()
        frmACManualWeight.lblHeader.Text = " Enter the weight and arm"
        frmACManualWeight.lblWeight.Text = UNITOFWEIGHT
        frmACManualWeight.lblArm.Text = ARMUNITS
        frmACManualWeight.Show()


    End Sub

    ''' <summary>
    ''' The config form is shown before this one is hidden. The button can only be reached while it
    ''' is visible, that is, after G-ELEC has been selected.
    ''' </summary>
    Private Sub cmdConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConfig.Click
        frmAW139Config.Show()
        Me.Hide()

    End Sub
End Class
