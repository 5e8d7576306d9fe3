Public Class frmBaggageFreightDistribution


    Private Sub cmdBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Me.Hide()
        frmBaggageWeightEntry.Show()
    End Sub

    ''' <summary>
    ''' Load runs when the form is first shown, so row availability follows the pax counts at that
    ''' point.
    ''' </summary>
    Private Sub frmBaggageFreightDistribution_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shows current aircraft at top of page
        '
        lblCurrentAircraft.Text = "Current aircraft is: " & ACREG

        ' First signal that each row is available for charging
        '
        chkFR.Enabled = True
        chkMR.Enabled = True
        chkRR.Enabled = True

        ' Now interigate PAXNOFR, PAXNOMR and PAXNORR to see if any pax
        ' are assigned to a row. Disable the selection of that row
        ' if any pax are present
        '
        If PAXNOFR > 0 Then chkFR.Enabled = False
        If PAXNOMR > 0 Then chkMR.Enabled = False
        If PAXNORR > 0 Then chkRR.Enabled = False

    End Sub

    Private Sub cmdNext_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Me.Hide()

        ' Pop current amount of cargo for the aircraft into label for unallocated cargo
        '
        frmBaggageFreightDistribution2.lblTotalUnallocated.Text = CStr(CARGO)

        ' Only the row boxes decide the next screen; with just the cargo hold ticked, or nothing
        ' ticked, freight is not spread over rows and fuel entry follows.
        If chkFR.Checked Or chkMR.Checked Or chkRR.Checked _
            Then frmBaggageFreightDistribution2.Show() _
            Else frmFuelInput.Show()


    End Sub
End Class
