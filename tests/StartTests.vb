Imports System.Threading

Public Class StartTests
    <Fact>
    Public Sub StartShowsTheIntroWhoseNextShowsTheAircraftAndQuitEnds()
        ' Written on the program thread; they are read only after Join, which orders the reads
        ' after the writes.
        Dim introShown, selectShown As Boolean
        Dim failure As Exception = Nothing
        ' The program's own start runs on an STA thread of its own, since Application.Run blocks
        ' until the program ends.
        Dim program As New Thread(Sub()
                                      Try
                                          ' This timer ticks on the program thread once its
                                          ' message loop runs, by which time the intro is shown
                                          ' and can be pressed.
                                          Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                                          AddHandler timer.Tick, Sub()
                                                                     ' Stopped first, so the checks run once.
                                                                     timer.Stop()
                                                                     introShown = F.frmIntro.Visible
                                                                     F.frmIntro.cmdNext.PerformClick()
                                                                     selectShown = F.frmACSelect.Visible
                                                                     ' Quit must end Run; if it does not, Join gives up
                                                                     ' after 30 seconds and the test fails.
                                                                     F.frmIntro.cmdQuit.PerformClick()
                                                                 End Sub
                                          timer.Start()
                                          Offshore_CG.My.MyProject.Application.Run(New String() {})
                                      Catch ex As Exception
                                          failure = ex
                                      End Try
                                  End Sub)
        program.IsBackground = True
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Assert.True(program.Join(30000), "Quit did not end the program")
        Assert.Null(failure)
        Assert.True(introShown)
        Assert.True(selectShown)
    End Sub
End Class
