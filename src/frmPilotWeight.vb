''' <summary>
''' Takes the pilots' weight and works out the aircraft's zero fuel weight, then goes on to the
''' passengers, or to the choice of C of G or offshore performance.
''' </summary>
Public Class frmPilotWeight

    Private Sub cmdDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click
        ' Each key appends its own caption while the text is shorter than three characters.
        If Len(txtWeight.Text) < 3 Then
            txtWeight.Text = txtWeight.Text & CType(sender, Button).Text
        End If
    End Sub

    Private Sub cmdAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        txtWeight.Text = ""
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        If txtWeight.Text = "" Then
            MsgBox("No pilot weight entered! Please enter the pilot(s) weight now.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Missing pilot weight!")
            Exit Sub
        End If

        ' The zero fuel weight is the aircraft and its pilots, before any passenger is entered.
        PILOTWEIGHT = Val(txtWeight.Text)
        ACZFW = APSWEIGHT + PILOTWEIGHT

        frmEnterPaxWeightAW139.lblWeightUnits.Text = UNITOFWEIGHT
        frmEnterPaxWeightAW139.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG
        frmEnterPaxWeightS76.lblWeightUnits.Text = UNITOFWEIGHT
        frmEnterPaxWeightS76.lblCurrentAircraft.Text = "Current aircraft is: " & ACREG

        ' Routed as frmResults' Another: G-TEST and the S76C may also work out performance.
        Me.Hide()
        If ACTYPE = "AW139" And ACREG <> "G-TEST" Then
            frmEnterPaxWeightAW139.Show()
        ElseIf ACTYPE = "S76C" Or ACREG = "G-TEST" Then
            frmCGorPerfSelect.Show()
        Else
            frmEnterPaxWeightS76.Show()
        End If
    End Sub
End Class
