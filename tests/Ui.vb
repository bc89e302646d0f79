' Runs the program's forms on one thread of their own, as the program does: My.Forms'
' default instances belong to the thread that first asks for them.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Private host As Form
    Private ReadOnly started As New Threading.ManualResetEvent(False)

    Private Sub Ensure()
        If host IsNot Nothing Then Return
        Dim t As New Threading.Thread(
            Sub()
                host = New Form With {.ShowInTaskbar = False}
                Dim h As IntPtr = host.Handle
                started.Set()
                Application.Run()
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        started.WaitOne()
    End Sub

    ' Runs a on the UI thread and hands back its exception.
    Public Sub Run(ByVal a As Action)
        Ensure()
        Dim err As Exception = Nothing
        Dim r As IAsyncResult = host.BeginInvoke(New MethodInvoker(Sub()
                                                                     Try
                                                                         a()
                                                                     Catch ex As Exception
                                                                         err = ex
                                                                     End Try
                                                                 End Sub))
        If Not r.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the UI thread did not answer")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Public Function [Get](Of T)(ByVal f As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = f())
        Return r
    End Function

    ' Waits, with the UI thread pumping, until cond holds on it.
    Public Sub WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not [Get](cond)
            If DateTime.Now > limit Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Threading.Thread.Sleep(100)
        End While
    End Sub

    ' When a form named formName opens (a modal dialog included), runs a on it once.
    Public Sub WhenOpen(ByVal formName As String, ByVal a As Action(Of Form))
        Run(Sub()
                Dim timer As New Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           For Each f As Form In Application.OpenForms
                                               If f.GetType().Name = formName AndAlso f.Visible Then
                                                   timer.Stop()
                                                   a(f)
                                                   Exit For
                                               End If
                                           Next
                                       End Sub
                timer.Start()
            End Sub)
    End Sub
End Module
