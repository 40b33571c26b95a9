Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>Runs every test's windows on one long-lived STA thread, as a host program's UI thread.</summary>
Friend Module UiThread
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs work on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Run(work As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            UiThread.Work.Add(Sub()
                                  Try
                                      work()
                                  Catch ex As Exception
                                      failure = ex
                                  End Try
                                  done.Set()
                              End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Starts the window-showing call and hands the first visible window of type T to inspect.</summary>
    Public Function ShowAndInspect(Of T As Form, R)(show As Func(Of R), inspect As Action(Of T)) As R
        Dim result As R
        Dim failure As Exception = Nothing
        Run(Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                           If frm Is Nothing Then Return
                                           timer.Stop()
                                           Try
                                               inspect(frm)
                                           Catch ex As Exception
                                               failure = ex
                                           Finally
                                               If frm.Visible Then frm.Close()
                                           End Try
                                       End Sub
                timer.Start()
                Try
                    result = show()
                Finally
                    timer.Dispose()
                End Try
            End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return result
    End Function
End Module
