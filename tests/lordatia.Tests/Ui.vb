Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows on one thread with a message loop, as the program does (the
''' synchronization context posts to the thread that made it), and answers the windows that they
''' open the way a user would.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim thread As New Thread(Sub()
                                     SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                     For Each job In Work.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
    End Sub

    Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             steps()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds, for 20 seconds at the most.
    ''' </summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("The window did not get there in time.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Does the action, waits for the window of that name to show, and returns what answer reads
    ''' from it; answer also closes it.
    ''' </summary>
    Function WhenShown(ByVal name As String, ByVal action As Action, ByVal answer As Func(Of Form, String)) As String
        Dim result As String = Nothing
        Using watch As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       Dim window = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name AndAlso f.Visible)
                                       If window Is Nothing Then Return
                                       watch.Stop()
                                       result = answer(window)
                                   End Sub
            watch.Start()
            action()
            WaitFor(Function() result IsNot Nothing)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Does the action and returns the text of the message that it shows, closed with its OK button.
    ''' </summary>
    Function MessageOf(ByVal action As Action) As String
        Return WhenShown("Msg", action, Function(box)
                                            Dim text = box.Controls("Message").Text
                                            CType(box.Controls("OK"), Button).PerformClick()
                                            Return text
                                        End Function)
    End Function

    ''' <summary>
    ''' Raises one of the control's own events, such as a click, through its On... method.
    ''' </summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

End Module
