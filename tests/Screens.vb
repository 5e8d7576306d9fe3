Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's screens on one thread that runs a message loop, as the program does.
''' </summary>
Friend Module Screens
    ''' <summary>The captions of the message boxes answered since the last Ui or Answer.</summary>
    Friend ReadOnly Captions As New List(Of String)
    Private Reply As DialogResult = DialogResult.OK
    Private ReadOnly Pump As Control = StartPump()

    ''' <summary>
    ''' Starts the screen thread. Its timer answers every message box with Reply, so that no test
    ''' waits on one, and keeps the box's caption.
    ''' </summary>
    Private Function StartPump() As Control
        Dim made As Control = Nothing
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                made = New Control()
                                made.CreateControl()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, Sub()
                                                           For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                                               Captions.Add(box.Text)
                                                               box.DialogResult = Reply
                                                           Next
                                                       End Sub
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Return made
    End Function

    ''' <summary>The program's default form instances on the screen thread.</summary>
    Friend ReadOnly Property F As Offshore_CG.My.MyProject.MyForms
        Get
            Return Offshore_CG.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs body on the screen thread, after a reset of every screen and shared value.</summary>
    Friend Sub Ui(body As Action)
        Dim failure As Exception = Nothing
        Pump.Invoke(New MethodInvoker(Sub()
                                          Try
                                              Fresh()
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Fresh()
        Captions.Clear()
        For Each p In GetType(Offshore_CG.My.MyProject.MyForms).GetProperties()
            If p.CanWrite Then p.SetValue(F, Nothing)
        Next
        For Each field In GetType(Module1).GetFields()
            field.SetValue(Nothing, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing))
        Next
    End Sub

    ''' <summary>Runs action, answering each message box it shows with result.</summary>
    Friend Sub Answer(result As DialogResult, action As Action)
        Captions.Clear()
        Reply = result
        Try
            action()
        Finally
            Reply = DialogResult.OK
        End Try
    End Sub

    ''' <summary>Presses the key of each character of keys (cmdPoint for "."), on form.</summary>
    Friend Sub Keys(form As Form, keys As String)
        For Each c In keys
            CType(form.Controls.Find("cmd" & If(c = "."c, "Point", c.ToString()), True)(0), Button).PerformClick()
        Next
    End Sub

    ''' <summary>Gives a control the focus, as a tap on it does.</summary>
    Friend Sub Tap(box As Control)
        box.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>Selects reg on frmACSelect, reached from the intro's Next.</summary>
    Friend Sub SelectAircraft(reg As String)
        F.frmIntro.Show()
        F.frmIntro.cmdNext.PerformClick()
        F.frmACSelect.cmbACSelect.SelectedItem = reg
    End Sub

    ''' <summary>Selects reg, then enters the pilots' weight.</summary>
    Friend Sub EnterPilots(reg As String, weight As String)
        SelectAircraft(reg)
        F.frmACSelect.cmdNext.PerformClick()
        Keys(F.frmPilotWeight, weight)
        F.frmPilotWeight.cmdNext.PerformClick()
    End Sub

    ''' <summary>Enters the pilots' weight, then chooses the C of G on the choice screen.</summary>
    Friend Sub ChooseCG(reg As String, pilots As String)
        EnterPilots(reg, pilots)
        F.frmCGorPerfSelect.cmdCG.PerformClick()
    End Sub

    ''' <summary>On a passenger screen, enters the count and the total weight, then Next.</summary>
    Friend Sub EnterPax(screen As Form, count As String, weight As String)
        CType(screen.Controls("cmbPaxNumber"), ComboBox).Text = count
        Keys(screen, weight)
        CType(screen.Controls("cmdNext"), Button).PerformClick()
    End Sub

    ''' <summary>With no baggage, enters the fuel and shows the results.</summary>
    Friend Sub EnterFuel(fuel As String)
        F.frmBaggageWeightEntry.cmdNext.PerformClick()
        Keys(F.frmFuelInput, fuel)
        F.frmFuelInput.cmdNext.PerformClick()
    End Sub
End Module
