Imports System.Threading
Imports System.Runtime.ExceptionServices

''' <summary>
''' Runs test code on one UI thread, where the program's default form instances live, and starts the
''' program there once: the splash's fill of knums.mdb, the lottery list, then the main window.
''' </summary>
Friend Module Harness
    Private uiForm As Form
    Private ReadOnly ready As New ManualResetEvent(False)
    Private started As Boolean

    Public Sub Ui(ByVal work As Action)
        SyncLock ready
            If uiForm Is Nothing Then
                Dim t As New Thread(Sub()
                                        uiForm = New Form()
                                        Dim h As IntPtr = uiForm.Handle
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
                ' Ends the UI thread before the test domain unloads, so the runner can print its summary.
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                     uiForm.Invoke(New MethodInvoker(Sub()
                                                                                                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                                                                             f.Dispose()
                                                                                                         Next
                                                                                                         Application.ExitThread()
                                                                                                     End Sub))
                                                                     t.Join(5000)
                                                                 End Sub
            End If
        End SyncLock
        Dim err As Exception = Nothing
        uiForm.Invoke(New MethodInvoker(Sub()
                                            Try
                                                work()
                                            Catch ex As Exception
                                                err = ex
                                            End Try
                                        End Sub))
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Public ReadOnly Property Forms As Global.renvetia.My.MyProject.MyForms
        Get
            Return Global.renvetia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Call inside Ui: the started main window, as the splash's timer leaves it.</summary>
    Public Function Main() As Fm_main
        If Not started Then
            started = True
            Dim st As Fm_start = Forms.Fm_start
            GetType(Fm_start).GetMethod("SetFill", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(st, Nothing)
            ' The splash's timer lists the lotteries and shows the main window, then stops.
            Do While st.TimerA.Enabled
                Application.DoEvents()
                Thread.Sleep(10)
            Loop
            ' The program's background update finds no network here and, after three tries, says so in
            ' a message box that would stop every test behind it: that one box is closed.
            Dim closer As New System.Windows.Forms.Timer With {.Interval = 500, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If f.Text = "请检查网络..." Then f.Close()
                                        Next
                                    End Sub
        End If
        Return Forms.Fm_main
    End Function
End Module
