''' <summary>
''' Aircraft configuration screen, reached from frmACSelect. Back returns to the aircraft selection.
''' </summary>
Public Class frmAW139Config

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Me.Hide()
        frmACSelect.Show()
    End Sub
End Class
