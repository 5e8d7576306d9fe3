''' <summary>
''' Collects a fuel weight through an on-screen keypad whose digit buttons append to txtFuel, capped
''' at four characters, plus a clear button. Next copies the entered value into the shared
''' FUELWEIGHT, has frmResults compute its figures, then swaps this form for frmResults. Max fuel
''' instead searches fuel weights downward, setting FUELWEIGHT on each try and calling
''' frmResults.CALCULATE, whose empty result marks an accepted load. The constructor attaches these
''' two handlers with AddHandler, while the digit and clear buttons use Handles clauses.
''' </summary>
Public Class frmFuelInput

    Public Sub New()
        InitializeComponent()
        AddHandler cmdNext.Click, AddressOf cmdNext_Click
        AddHandler cmdMaxFuel.Click, AddressOf cmdMaxFuel_Click
    End Sub

    Private Sub cmd0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        ' Four characters caps the entry at 9999; further presses are ignored rather than
        ' replacing digits.
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "0"
        End If
    End Sub

    Private Sub cmd1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "1"
        End If
    End Sub

    Private Sub cmd2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "2"
        End If
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "3"
        End If
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "4"
        End If
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "5"
        End If
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "6"
        End If
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "7"
        End If
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "8"
        End If
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        If Len(txtFuel.Text) < 4 Then
            txtFuel.Text = txtFuel.Text & "9"
        End If
    End Sub

    Private Sub cmdAC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAC.Click
        txtFuel.Text = ""
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty box is refused, so Val never turns a blank entry into a zero fuel weight.
        If txtFuel.Text = "" Then
            MsgBox("No fuel weight entered! Please enter the fuel weight now.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Missing fuel weight!")
            Exit Sub
        End If
        ' The box only ever holds keypad digits, so Val yields a whole number from 0 to 9999.
        FUELWEIGHT = Val(txtFuel.Text)
        ' Results are computed before the form is shown, so it opens with figures for the new
        ' weight.
        frmResults.SHOWRESULTS()
        Me.Hide()
        frmResults.Show()
    End Sub

    ''' <summary>
    ''' Tries each whole fuel weight down from the most that MAXWEIGHT leaves room for, and puts the
    ''' first that keeps the weight and C of G within limits into the fuel box.
    ''' </summary>
    Private Sub cmdMaxFuel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FUEL As Integer
        ' Fuel is zeroed and CALCULATE run once before the loop, whose starting bound reads
        ' TOTALWEIGHT.
        FUELWEIGHT = 0
        frmResults.CALCULATE()
        ' For example, MAXWEIGHT 2300 and TOTALWEIGHT 1800 gives tries at 500, 499 and so on down
        ' to 0; if the difference is negative the loop never runs and the message below appears.
        For FUEL = MAXWEIGHT - TOTALWEIGHT To 0 Step -1
            FUELWEIGHT = FUEL
            If frmResults.CALCULATE() = "" Then
                ' The integer is converted to text implicitly, and FUELWEIGHT is left holding this
                ' accepted value.
                txtFuel.Text = FUEL
                Exit Sub
            End If
        Next
        MsgBox("No fuel weight keeps this load within the weight and C of G limits.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "No fuel possible!")
    End Sub

    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        frmIntro.Close()
    End Sub

    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The reset runs before the aircraft selection form reappears.
        frmReset.RESET()
        Me.Hide()
        frmACSelect.Show()
    End Sub

End Class
