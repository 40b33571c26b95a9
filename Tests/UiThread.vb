Imports System.Collections.Concurrent
Imports System.Runtime.CompilerServices
Imports System.Threading

''' <summary>Runs every test's windows on one long-lived STA thread, as a host program's UI thread.</summary>
Friend Module UiThread
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Private ReadOnly Waiting As New List(Of Windows.Forms.Timer)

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

    ''' <summary>
    ''' On the UI thread: once a window of type T shows, hands it to inspect, then closes it if inspect
    ''' left it open. What inspect throws is kept in failure.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(inspect As Action(Of T), failure As StrongBox(Of Exception), Optional match As Func(Of T, Boolean) = Nothing)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        Waiting.Add(timer)
        AddHandler timer.Tick, Sub()
                                   Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (match Is Nothing OrElse match(f)))
                                   If frm Is Nothing Then Return
                                   timer.Dispose()
                                   Try
                                       inspect(frm)
                                   Catch ex As Exception
                                       failure.Value = ex
                                   Finally
                                       If frm.Visible Then frm.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Makes the window-showing call on the UI thread and hands the first visible window of type T to inspect; then stops waiting for any window.</summary>
    Public Function ShowAndInspect(Of T As Form, R)(show As Func(Of R), inspect As Action(Of T)) As R
        Dim result As R
        Dim failure As New StrongBox(Of Exception)
        Run(Sub()
                WhenShown(inspect, failure)
                Try
                    result = show()
                Finally
                    Waiting.ForEach(Sub(waiter) waiter.Dispose())
                    Waiting.Clear()
                End Try
            End Sub)
        If failure.Value IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure.Value).Throw()
        Return result
    End Function
End Module
