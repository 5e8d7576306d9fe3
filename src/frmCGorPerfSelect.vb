Public Class frmCGorPerfSelect

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.Hide()
        frmIntro.Close()
    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click
        ' The reset runs before the aircraft select form is shown again.
        frmReset.RESET()
        Me.Hide()
        'display the aircraft select form
        frmACSelect.Show()
    End Sub

    Private Sub cmdCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCG.Click

        ' This form is hidden before the type is tested, so an ACTYPE other than "S76C" or "AW139"
        ' leaves no form on screen.
        Me.Hide()
        'test aircraft type
        'select between s76c++ and AW139 forms
        If ACTYPE = "S76C" Then
            frmEnterPaxWeightS76.Show()
        End If

        If ACTYPE = "AW139" Then
            frmEnterPaxWeightAW139.Show()
        End If

    End Sub

    ''' <summary>
    ''' If ACTYPE matches neither branch, nothing is changed and this menu stays showing.
    ''' </summary>
    Private Sub cmdPerf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPerf.Click

        'depending on aircraft type, clear and show various forms
        If ACTYPE = "S76C" Then
            'resets the textboxes
            frmS76CPerfInput.txtOSWindSpeed.Text = ""
            frmS76CPerfInput.txtOSQFE.Text = ""

            'highlight the wind speed text box
            frmS76CPerfInput.txtOSWindSpeed.BackColor = Color.LightGreen
            ' The temperature text is kept from the last entry; only its highlight is cleared
            ' here.
            frmS76CPerfInput.txtOSTemp.BackColor = Color.White
            frmS76CPerfInput.txtOSQFE.BackColor = Color.White


            'controls the initial focus to the WindSpeed text box
            TEXTFOCUS = "WINDSPEED"

            'exit forms
            Me.Hide()
            frmS76CPerfInput.Show()

        ElseIf ACTYPE = "AW139" Then
            'resets the textboxes
            frmAW139PerfInput.txtOSWindSpeed.Text = ""
            frmAW139PerfInput.txtOSQFE.Text = ""

            'highlight the wind speed text box
            frmAW139PerfInput.txtOSWindSpeed.BackColor = Color.LightGreen
            frmAW139PerfInput.txtOSTemp.BackColor = Color.White
            frmAW139PerfInput.txtOSQFE.BackColor = Color.White


            'controls the initial focus to the WindSpeed text box
            TEXTFOCUS = "WINDSPEED"

            'exit forms
            Me.Hide()
            frmAW139PerfInput.Show()

        End If

    End Sub
End Class
