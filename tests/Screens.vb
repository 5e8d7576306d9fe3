Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's screens on one thread that runs a message loop, as the program does.
''' </summary>
Friend Module Screens
    Private ReadOnly Pump As Control = StartPump()

    ''' <summary>The captions of the message boxes answered during the last Answer.</summary>
    Friend ReadOnly Captions As New List(Of String)

    Private Function StartPump() As Control
        Dim made As Control = Nothing
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                made = New Control()
                                made.CreateControl()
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
        For Each p In GetType(Offshore_CG.My.MyProject.MyForms).GetProperties()
            If p.CanWrite Then p.SetValue(F, Nothing)
        Next
        For Each field In GetType(Module1).GetFields()
            field.SetValue(Nothing, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing))
        Next
    End Sub

    ''' <summary>Presses each key whose caption is a character of keys, on form.</summary>
    Friend Sub Keys(form As Form, keys As String)
        For Each c In keys
            CType(form.Controls("cmd" & c), Button).PerformClick()
        Next
    End Sub

    ''' <summary>Runs action, answering each message box it shows with result.</summary>
    Friend Sub Answer(result As DialogResult, action As Action)
        Captions.Clear()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       Captions.Add(box.Text)
                                       box.DialogResult = result
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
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
End Module
