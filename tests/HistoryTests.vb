''' <summary>
''' Draw history on the main window: choosing the lottery and the period, entering a result, deleting
''' old periods, and the update from the result sites and the vendor's version page through the web
''' stand-in (stubs/webstub, hosted in the test and given as the proxy).
''' </summary>
Public Class HistoryTests
    ''' <summary>
    ''' Six-digit yyMMdd prefix, computed once; a two-digit suffix makes the eight-digit calrofen
    ''' period codes the tests use, such as Today &amp; "05".
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Now, "yyMMdd")

    Private Shared Function Row(ByVal period As String) As DataRow
        ' Looks the period up in the shared in-memory dataset the splash filled; Single throws
        ' unless exactly one row has that code, so callers need the period to exist already.
        Return Harness.Forms.Fm_start.KnumsDataSet.calrofen.Rows.Cast(Of DataRow)().Single(Function(r) r(0).ToString() = period)
    End Function

    ''' <summary>The period's row as knums.mdb holds it, read through the program's table adapter.</summary>
    Private Shared Function Saved(ByVal period As String) As DataRow
        ' A fresh table filled by a new adapter, apart from the program's dataset, so the row
        ' reflects what was written to knums.mdb and not unsaved changes in memory.
        Dim t As New knumsDataSet.calrofenDataTable
        Call New knumsDataSetTableAdapters.calrofenTableAdapter().Fill(t)
        ' SingleOrDefault gives Nothing when the period is not stored, which the deletion tests
        ' check with Assert.Null.
        Return t.Rows.Cast(Of DataRow)().SingleOrDefault(Function(r) r(0).ToString() = period)
    End Function

    ''' <summary>
    ''' Harness.Ui with message boxes closed: choosing a period warns when the three periods before it
    ''' have no result (S_YC_all), which these tests don't arrange.
    ''' </summary>
    Private Shared Sub Ui(ByVal work As Action)
        ' Dismissing runs inside the UI-thread call, so its timer ticks in the same thread's modal
        ' loops; the captured box texts are dropped here.
        Harness.Ui(Sub() Dismissing(work))
    End Sub

    ''' <summary>The web stand-in (webstub.exe, beside the tests) on a free port, set as the proxy.</summary>
    Private Shared Function StartStub(ByVal draws As String, ByVal version As String) As Object
        ' The stub's members (Start, Port, Stop) are reached late-bound through Object, which
        ' relies on Option Strict being off.
        Dim asm = Reflection.Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "webstub.exe"))
        ' Arguments are the draws file, the version text and an empty array; the tests pass
        ' Nothing for whichever of the first two they don't use.
        Dim stub As Object = Activator.CreateInstance(asm.GetType("webstub.WebStub"), draws, version, New String() {})
        stub.Start(0)
        ' The process-wide default proxy is replaced, so the program's web requests reach the
        ' stub; callers keep the old proxy and restore it in Finally.
        WebRequest.DefaultWebProxy = New WebProxy(CStr("http://127.0.0.1:" & stub.Port))
        Return stub
    End Function

    <Fact>
    Public Sub ChoosingTheLotterySwitchesTableAndGrid()
        Ui(Sub()
                       Dim m = Harness.Main()
                       Try
                           ' No name gives code 0 (福彩3D): its table with this year's seven-digit periods.
                           Dim ds = Harness.Forms.Fm_start.KnumsDataSet
                           ' A function rather than a list, so each call re-reads the grid after
                           ' the lottery switch.
                           Dim codes = Function() m.Dgw_d.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()).ToList()
                           m.Cmb_lot.SelectedIndex = -1
                           Assert.Equal(ds.k3d.Rows.Count, m.Dgw_d.RowCount)
                           ' k3d periods are the four-digit year plus a three-digit draw number,
                           ' so the year's first draw ends in 001.
                           Assert.Contains(Format(Now, "yyyy") & "001", codes())
                           m.Cmb_lot.SelectedIndex = 0
                           Assert.Equal(ds.calrofen.Rows.Count, m.Dgw_d.RowCount)
                           ' Tomorrow's period 23 is expected, so the calrofen table holds periods
                           ' ahead of today.
                           Assert.Contains(Format(Now.AddDays(1), "yyMMdd") & "23", codes())
                           Assert.DoesNotContain(Format(Now, "yyyy") & "001", codes())
                           Assert.Equal("百位", m.Label15.Text)
                       Finally
                           ' Discards the rows the switch to k3d may have added to the shared
                           ' dataset, so later tests see it unchanged.
                           Harness.Forms.Fm_start.KnumsDataSet.k3d.RejectChanges()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAPeriodLoadsItsResult()
        Ui(Sub()
                       Dim m = Harness.Main()
                       Dim p = Today & "05"
                       ' The result goes straight into the dataset, not through the entry box;
                       ' setting Cmb_q.Text afterwards is what loads it into Tbx_DataWar.
                       Row(p)(1) = "246"
                       m.S_view()
                       m.Cmb_q.Text = p
                       Assert.Equal("246", m.Tbx_DataWar.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EnteredResultIsSavedAndWrongOnesRefused()
        ' Harness.Ui directly rather than the class's Ui, so each click's boxes can be captured
        ' separately; each period choice gets its own Dismissing.
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim p = Today & "07"
                       Dismissing(Sub() m.Cmb_q.Text = p)
                       m.Tbx_DataWar.Text = "813"
                       Dismissing(Sub() m.Btn_dataadd.PerformClick())
                       Assert.Equal("813", Row(p)(1))
                       Assert.Contains(m.Dgw_d.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(0).Value = p AndAlso r.Cells(1).Value = "813")
                       ' Each entry is "input|expected message": a non-digit, four digits and an
                       ' empty text.
                       For Each bad In {"8a3|开奖数据只能是数字字符！", "8134|时时乐开奖数据的长度只能是3位！", "|请输入有效的开奖数据！"}
                           Dismissing(Sub() m.Cmb_q.Text = p)
                           m.Tbx_DataWar.Text = bad.Split("|"c)(0)
                           Dim boxes = Dismissing(Sub() m.Btn_dataadd.PerformClick())
                           ' Single fails unless exactly one box appears, with that caption and
                           ' the fixed prefix before the message.
                           Assert.Equal("谨慎操作...|提醒:" & vbCrLf & vbCrLf & bad.Split("|"c)(1), boxes.Single())
                           ' After every refusal the earlier valid result is still in the row.
                           Assert.Equal("813", Row(p)(1))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeletingOldPeriodsRemovesThemFromTheDatabase()
        ' Three days back, with a result, so only the deletion can remove it; yesterday's period
        ' must survive.
        Dim old = Format(Now.AddDays(-3), "yyMMdd") & "01"
        Dim kept = Format(Now.AddDays(-1), "yyMMdd") & "02"
        Ui(Sub()
                       Dim m = Harness.Main()
                       Dim t = Harness.Forms.Fm_start.KnumsDataSet.calrofen
                       t.Rows.Add(old, "111")
                       ' The prune before the analysis window drops yesterday's empty periods: keep one.
                       If Not t.Rows.Cast(Of DataRow)().Any(Function(r) r(0).ToString() = kept) Then t.Rows.Add(kept)
                       ' Writes the added rows to knums.mdb first, so the later Saved checks test
                       ' the deletion in the database, not only in memory.
                       Harness.Forms.Fm_start.S_mdbup()
                       m.R_Tool_svyday.PerformClick()
                       Assert.DoesNotContain(m.Cmb_q.Items.Cast(Of Object)(), Function(o) o.ToString() = old)
                   End Sub)
        ' Checked outside Ui, through the separate adapter that reads the file.
        Assert.Null(Saved(old))
        Assert.NotNull(Saved(kept))
    End Sub

    <Fact>
    Public Sub PruneBeforeTheAnalysisWindowRemovesEmptyPastPeriodsFromTheDatabase()
        ' Both periods are on the same day; only the one without a result is expected to go.
        Dim empty = Format(Now.AddDays(-4), "yyMMdd") & "03"
        Dim full = Format(Now.AddDays(-4), "yyMMdd") & "04"
        Ui(Sub()
                       Dim m = Harness.Main()
                       Harness.Forms.Fm_start.KnumsDataSet.calrofen.Rows.Add(empty)
                       Harness.Forms.Fm_start.KnumsDataSet.calrofen.Rows.Add(full, "222")
                       Harness.Forms.Fm_start.S_mdbup()
                       m.S_view()
                       m.cTools_datas.PerformClick()
                       ' Hidden, not closed, so later tests keep the same default Fm_data
                       ' instance.
                       Harness.Forms.Fm_data.Hide()
                   End Sub)
        Assert.Null(Saved(empty))
        Assert.Equal("222", Saved(full)(1))
        Ui(Sub()
                       ' Cleanup: removes the kept row and saves, so the test row does not stay in
                       ' knums.mdb.
                       Row(full).Delete()
                       Harness.Forms.Fm_start.S_mdbup()
                   End Sub)
    End Sub

    <Fact>
    Public Sub UpdateNowFetchesTheDrawsAndPollingShowsTheNewest()
        Dim draws = IO.Path.GetTempFileName()
        ' Each line is "period result", served by the stub as draw data; Today & "11 123" is
        ' period 11 with result 123.
        IO.File.WriteAllLines(draws, {Today & "11 123", Today & "12 456"})
        Dim proxy = WebRequest.DefaultWebProxy
        Dim stub = StartStub(draws, Nothing)
        Dim m As Fm_main = Nothing, interval As Integer
        Try
            ' The fetch and the polling run on the UI thread's timers, so the wait pumps messages there
            ' (S_view's warning of incomplete periods is closed on the way).
            Ui(Sub()
                           m = Harness.Main()
                           ' Timer1 is stopped and set to 10 ms with its interval kept for
                           ' Finally; the menu click then starts the update.
                           m.Timer1.Stop()
                           interval = m.Timer1.Interval
                           m.Timer1.Interval = 10
                           m.ToolStripMenuItem1.PerformClick()
                           ' A 60-second cap, so a stub that never answers fails the assertions
                           ' instead of hanging the run.
                           Dim until = Now.AddSeconds(60)
                           Do While Not m.lb_m_wning.Text.Contains("最新开奖") AndAlso Now < until
                               Application.DoEvents()
                               Threading.Thread.Sleep(20)
                           Loop
                           Assert.Equal("时时_最新开奖:" & Today & "12 456", m.lb_m_wning.Text)
                           Assert.Equal("123", Row(Today & "11")(1))
                           Assert.Equal("456", Row(Today & "12")(1))
                           Assert.Contains(m.Dgw_d.Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells(0).Value = Today & "12" AndAlso r.Cells(1).Value = "456")
                           ' A poll still running when the lottery is switched: its result is not shown for the new
                           ' lottery, and polling waits for the new lottery's full fetch.
                           IO.File.AppendAllLines(draws, {Today & "13 789"})
                           Dim gate As New Threading.ManualResetEvent(False)
                           ' Holds the worker's DoWork for up to 10 seconds, keeping the poll busy
                           ' while the lottery changes.
                           Dim hold As ComponentModel.DoWorkEventHandler = Sub() gate.WaitOne(10000)
                           AddHandler m.BackgroundWorker1.DoWork, hold
                           m.Timer2.Interval = 10
                           ' The switch comes from a timer, as a user's click does, inside the poll's own wait.
                           Dim switcher As New System.Windows.Forms.Timer With {.Interval = 10, .Enabled = True}
                           AddHandler switcher.Tick, Sub()
                                                         ' Waits until the poll has really started, so the
                                                         ' switch falls inside it.
                                                         If Not m.BackgroundWorker1.IsBusy Then Exit Sub
                                                         switcher.Stop()
                                                         m.Cmb_lot.SelectedIndex = -1
                                                         ' Releases the worker only after the switch, so its
                                                         ' completion arrives under the new lottery.
                                                         gate.Set()
                                                     End Sub
                           ' Pumps until the switch is done and the worker has finished; ten more
                           ' short rounds let the completion handler and timers run.
                           Do While switcher.Enabled OrElse m.BackgroundWorker1.IsBusy
                               Application.DoEvents()
                           Loop
                           For i = 1 To 10
                               Application.DoEvents()
                               Threading.Thread.Sleep(10)
                           Next
                           RemoveHandler m.BackgroundWorker1.DoWork, hold
                           Assert.DoesNotContain("最新开奖", m.lb_m_wning.Text)
                           Assert.True(m.Timer1.Enabled)
                           Assert.False(m.Timer2.Enabled)
                       End Sub)
        Finally
            ' Runs on the UI thread even after a failure, putting timers, lottery choice and
            ' dataset back for later tests.
            Ui(Sub()
                           m.Timer1.Stop()
                           m.Timer2.Stop()
                           m.Timer1.Interval = interval
                           m.Timer2.Interval = 1000
                           m.Cmb_lot.SelectedIndex = 0
                           ' Stopped again because switching back to index 0 can restart it, as
                           ' the enabled Timer1 after the earlier switch shows.
                           m.Timer1.Stop()
                           Harness.Forms.Fm_start.KnumsDataSet.k3d.RejectChanges()
                       End Sub)
            WebRequest.DefaultWebProxy = proxy
            ' Stopped only after the proxy is back, then the temporary draws file is removed.
            stub.Stop()
            IO.File.Delete(draws)
        End Try
    End Sub

    <Fact>
    Public Sub VersionPageTellsOfANewerVersionAndSkipsOneThatIsNoNumber()
        Dim proxy = WebRequest.DefaultWebProxy
        ' A numeric version above the program's, and a text that is no number.
        For Each v In {"99.1", "beta"}
            Dim stub = StartStub(Nothing, v)
            Try
                Dim boxes As List(Of String) = Nothing
                ' S_upSoft is called straight on the splash, collecting every box it opens.
                Harness.Ui(Sub() boxes = Dismissing(Sub() Harness.Forms.Fm_start.S_upSoft()))
                If v = "99.1" Then
                    Assert.Equal("新版可用...", boxes.Single().Split("|"c)(0))
                    Assert.Contains("新版[v99.1]已发布", boxes.Single())
                Else
                    ' A version that is no number must open no box at all.
                    Assert.Empty(boxes)
                End If
            Finally
                WebRequest.DefaultWebProxy = proxy
                stub.Stop()
            End Try
        Next
    End Sub
End Class
