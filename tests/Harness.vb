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
            ' The program's background update finds no network here and, after three tries, says so in a
            ' message box; choosing a period may warn that the draws before it are incomplete. Either box
            ' would stop every test behind it, so those two are answered whenever they show.
            Dim closer As New System.Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If f.Text = "请检查网络..." OrElse BoxText(f).Contains("最近三期开奖数据不完整") Then f.Close()
                                        Next
                                    End Sub
            ' The splash's timer lists the lotteries and shows the main window, then stops.
            Do While st.TimerA.Enabled
                Application.DoEvents()
                Thread.Sleep(10)
            Loop
        End If
        Return Forms.Fm_main
    End Function

    ''' <summary>Answers the next showing of a file dialog (Mono's) with path, as a user typing it, from a timer in its modal loop.</summary>
    Public Sub Answer(ByVal dlg As FileDialog, ByVal path As String)
        Dim fld = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlg)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As Form = fld("form")
                               If f Is Nothing OrElse Not f.Visible Then Exit Sub
                               t.Dispose()
                               CType(fld("fileNameComboBox"), ComboBox).Text = path
                               CType(fld("openSaveButton"), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Runs work, closing any message box it opens; returns "caption|text" of each box.</summary>
    Public Function Dismissing(ByVal work As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.GetType().Name = "MessageBoxForm" Then
                                       seen.Add(f.Text & "|" & BoxText(f))
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            work()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The text of a message box (Mono's MessageBoxForm); empty for other forms.</summary>
    Private Function BoxText(ByVal f As Form) As String
        If f.GetType().Name <> "MessageBoxForm" Then Return ""
        Return f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Selects every tab page above c, so that c can be clicked (Mono clicks no hidden button).</summary>
    Public Sub Reach(ByVal c As Control)
        Dim p As Control = c
        While p IsNot Nothing
            If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
    End Sub

    Public Sub Click(ByVal b As Button)
        Reach(b)
        b.PerformClick()
    End Sub
End Module
