Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's body on one thread, the forms' UI thread, one body after another, and answers
''' the modal boxes that a body opens.
''' </summary>
Module UiThread
    Private ReadOnly bodies As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private worker As Thread

    Sub Run(ByVal body As Action)
        If worker Is Nothing Then
            worker = New Thread(Sub()
                                    For Each queued In bodies.GetConsumingEnumerable()
                                        queued()
                                    Next
                                End Sub)
            worker.SetApartmentState(ApartmentState.STA)
            worker.IsBackground = True
            worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim()
        bodies.Add(Sub()
                       Try
                           body()
                       Catch ex As Exception
                           failure = ex
                       Finally
                           finished.Set()
                       End Try
                   End Sub)
        If Not finished.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish the test.")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Hands the next modal box that opens to answer, which must close it.</summary>
    Sub Answer(ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal Then
                                           timer.Dispose()
                                           answer(open)
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>A Form1 opened as the program opens it, closed after the body.</summary>
    Sub WithForm(ByVal body As Action(Of Form1))
        Run(Sub()
                Dim form As New Form1()
                Try
                    form.Show()
                    Application.DoEvents()
                    body(form)
                Finally
                    form.Dispose()
                End Try
            End Sub)
    End Sub
End Module
