Public Class frmIntro

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        'closes the software
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both fields are emptied before Show, and this screen stays open behind the selection screen.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        'Clear the text boxes
        frmACSelect.txtAPS.Text = ""
        frmACSelect.txtArm.Text = ""

        'Show the aircraft selection screen
        frmACSelect.Show()
    End Sub
End Class
