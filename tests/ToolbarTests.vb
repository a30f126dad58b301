''' <summary>
''' The toolbar windows of the real program: settings (Fm_set) saved and imported through the main
''' window's file dialogs, prize check (Fm_award), about, registration and the calculator (Fm_xcal).
''' Modal boxes are answered by a timer on the UI thread, so no test waits on a user.
''' </summary>
Public Class ToolbarTests
    ''' <summary>
    ''' Flags for the private instance methods of `Fm_main` that the tests call by reflection.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Runs act while a timer closes the first message box it raises; returns that box's caption.</summary>
    Private Shared Function BoxOf(ByVal act As Action) As String
        ' Keeps the text before the first "|" of the first recorded box; Nothing when no box was
        ' raised.
        Return Harness.Dismissing(act).Select(Function(x) x.Split("|"c)(0)).FirstOrDefault()
    End Function

    <Fact>
    Public Sub SettingsSavedClearedAndImportedComeBackTheSame()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "toolbar_set_" & Guid.NewGuid().ToString("N") & ".txt")
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim s = Harness.Forms.Fm_set
                       s.Show()
                       Try
                           Dim cmb As ComboBox() = s.F_set_cmb()
                           ' Starting from defaults makes `want` independent of what earlier tests
                           ' left in the combos.
                           s.Button3.PerformClick()
                           ' A blank last combo checks that an empty value survives both saving
                           ' and importing.
                           cmb(0).Text = "3" : cmb(14).Text = "个位" : cmb(31).Text = ""
                           Dim want = cmb.Select(Function(c) c.Text).ToArray()
                           ' The answer is queued before the click that opens the save dialog, so
                           ' the dialog returns `path` without waiting.
                           Harness.Answer(m.SaveF1, path)
                           s.Button2.PerformClick()
                           ' One line per combo: 32 combos give 32 lines.
                           Assert.Equal(32, IO.File.ReadAllLines(path).Length)
                           s.Button4.PerformClick()
                           Assert.Equal(19, s.F_SetYN(3))
                           Assert.Equal(13, s.F_SetYN(2))
                           ' Defaults first, so a blank saved as something no item matches would keep "大小".
                           s.Button3.PerformClick()
                           ' Queued before `Button1` shows the open dialog, as with saving.
                           Harness.Answer(m.Openf1, path)
                           s.Button1.PerformClick()
                           ' All 32 texts must match in order, the blank included.
                           Assert.Equal(want, cmb.Select(Function(c) c.Text).ToArray())
                       Finally
                           s.Hide()
                           IO.File.Delete(path)
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrizeCheckPaysGroupThreeAndGroupSixDraws()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       m.Tab_filter.SelectedIndex = 0
                       ' "112" repeats a digit and "123" has three distinct digits, giving one
                       ' group-three and one group-six draw.
                       m.Dgw_d.Rows.Add("990101001", "112")
                       m.Dgw_d.Rows.Add("990101002", "123")
                       ' The private clear methods empty both tables before the test adds its own
                       ' entries.
                       GetType(Fm_main).GetMethod("S_Cln_D3xzi", Flags).Invoke(m, Nothing)
                       GetType(Fm_main).GetMethod("S_Cln_D3xzu", Flags).Invoke(m, Nothing)
                       m.D3xzi.Rows.Add("112", 0) : m.D3xzi.Rows.Add("123", 0)
                       m.D3xzu.Rows.Add("112") : m.D3xzu.Rows.Add("123") : m.D3xzu.Rows.Add("124")
                       Dim f = Harness.Forms.Fm_award
                       f.Show()
                       Try
                           ' Turns row i of the prize grid into its cell values as strings for
                           ' whole-row comparison.
                           Dim row = Function(i As Integer) f.Dgw_award.Rows(i).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)).ToArray()
                           f.Cmb_award_qnum.SelectedItem = "990101001"
                           Assert.Equal("112", f.Tbx_award.Text)
                           f.Btn_yn_award.PerformClick()
                           ' Net is prize minus cost: 1000 − 4 = 996; the costs 4 and 6 match two
                           ' entries in `D3xzi` and three in `D3xzu`.
                           Assert.Equal({"三星直选", "1", "1000", "1000", "4", "996"}, row(0))
                           Assert.Equal({"三星组三", "1", "320", "320", "6", "314"}, row(1))
                           ' The total row sums the rows above: 1000 + 320 = 1320, 4 + 6 = 10,
                           ' 1320 − 10 = 1310.
                           Assert.Equal({"", "", "总计:", "1320", "10", "1310"}, row(f.Dgw_award.RowCount - 1))
                           f.Cmb_award_qnum.SelectedItem = "990101002"
                           f.Btn_yn_award.PerformClick()
                           ' For "123" the second row switches to group six: 160 − 6 = 154.
                           Assert.Equal({"三星组六", "1", "160", "160", "6", "154"}, row(1))
                       Finally
                           f.Close()
                           ' Removes the two added periods (eight fixed digits plus any one
                           ' digit); ToList copies the matches first so the grid is not changed
                           ' while it is being enumerated.
                           For Each r In m.Dgw_d.Rows.Cast(Of DataGridViewRow)().Where(Function(x) CStr(x.Cells(0).Value) Like "99010100#").ToList()
                               m.Dgw_d.Rows.Remove(r)
                           Next
                           m.D3xzi.Clear() : m.D3xzu.Clear()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameVersionLogoAndUnregistered()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim st = Harness.Forms.Fm_start
                       ' The title is saved so the finally block can restore it after being
                       ' overwritten below.
                       Dim title = m.Text
                       ' The title S_upSoft gives (S_upSoft also asks the web for updates, so it isn't run here).
                       m.Text = st.SoftName & Space(1) & "v" & st.Softversion
                       Dim f = Harness.Forms.Fm_about
                       f.Show()
                       Try
                           ' The name label carries a trailing space.
                           Assert.Equal(st.SoftName & " ", f.Lb_softname.Text)
                           Assert.Equal("v" & st.Softversion, f.lb_vesion.Text)
                           Assert.Equal("授权状态:未注册.", f.L_reg.Text)
                           Assert.NotNull(f.Pbox_about.BackgroundImage)
                           ' Every icon that `F_softIco` returns must be non-null.
                           Assert.All(CType(KFUN.F_softIco(), System.Drawing.Icon()), Sub(i) Assert.NotNull(i))
                       Finally
                           f.Close()
                           m.Text = title
                       End Try
                   End Sub)
    End Sub

    ''' <summary>Runs open, which shows dlg with ShowDialog as the toolbar does, and work on dlg from a timer once it shows.</summary>
    Private Shared Sub WhileShown(ByVal dlg As Form, ByVal open As Action, ByVal work As Action)
        ' An exception thrown in a timer tick would not come out of `ShowDialog`, so it is stored,
        ' the dialog is closed to end the modal loop, and it is rethrown afterwards with its
        ' original stack trace.
        Dim err As Exception = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Ticks before the dialog is visible do nothing; the timer is
                               ' disposed on the first visible tick, so `work` runs only once.
                               If Not dlg.Visible Then Exit Sub
                               t.Dispose()
                               Try
                                   work()
                               Catch ex As Exception
                                   err = ex
                                   dlg.Close()
                               End Try
                           End Sub
        t.Start()
        ' Blocks until the dialog closes, whether `work` closed it or an error did.
        open()
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    <Fact>
    Public Sub SettingsClosedFromTheToolbarKeepTheChangeAndGiveTheMainWindowBack()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim s = Harness.Forms.Fm_set
                       Dim cmb As ComboBox() = s.F_set_cmb()
                       Dim old = cmb(0).Text
                       Try
                           WhileShown(s, Sub() m.ToolS_set.PerformClick(), Sub()
                                                                                cmb(0).Text = "3"
                                                                                s.Close()
                                                                            End Sub)
                           Assert.True(m.Enabled)
                           ' `strset` holds each combo's text followed by a null character, so
                           ' texts "3" and "" would give "3", NUL, NUL.
                           Assert.Equal(String.Concat(cmb.Select(Function(c) c.Text & vbNullChar)), m.strset)
                           ' Reopening shows whether the value set before closing was kept.
                           WhileShown(s, Sub() m.ToolS_set.PerformClick(), Sub()
                                                                                Assert.Equal("3", cmb(0).Text)
                                                                                s.Close()
                                                                            End Sub)
                           Assert.True(m.Enabled)
                       Finally
                           cmb(0).Text = old
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationRefusesASerialAndTrialGoesOn()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim f = Harness.Forms.fm_zhregs
                       WhileShown(f, Sub() m.Tools_key.PerformClick(), Sub()
                                                                           ' The displayed code is kept to check that a refused
                                                                           ' serial leaves it unchanged.
                                                                           Dim code = f.T_rg1.Text
                                                                           f.T_rg2.Text = "ABCD" : f.T_rg3.Text = "1234" : f.T_rg4.Text = "EFGH" : f.T_rg5.Text = "5678"
                                                                           ' The button is enabled once all four serial fields
                                                                           ' hold text.
                                                                           Assert.True(f.Btn_rg1.Enabled)
                                                                           Assert.Equal("抱歉...", BoxOf(Sub() f.Btn_rg1.PerformClick()))
                                                                           Assert.Equal(code, f.T_rg1.Text)
                                                                           ' `Btn_rg2` closes the dialog, which ends the modal
                                                                           ' call and lets the test check `Visible` and
                                                                           ' `Enabled`.
                                                                           f.Btn_rg2.PerformClick()
                                                                       End Sub)
                       Assert.False(f.Visible)
                       Assert.True(m.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CalculatorFromTheToolbarSumsAndRefusesAWrongExpression()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       ' The calculator opens without blocking, unlike the dialogs driven through
                       ' `WhileShown`.
                       m.ToolS_xcal.PerformClick()
                       Dim f = Harness.Forms.Fm_xcal
                       Try
                           Assert.True(f.Visible)
                           f.Tbx_xcal.Text = "12+30*(4-2)"
                           f.Btn_xcal.PerformClick()
                           ' Precedence and parentheses: 12 + 30 × (4 − 2) = 12 + 60 = 72.
                           Assert.Equal("72", f.Tbx_xcal_rc.Text)
                           f.Tbx_xcal.Text = "1+*2"
                           ' A malformed expression raises a message box and clears the result
                           ' field instead of keeping the previous 72.
                           Assert.Equal("谨慎操作...", BoxOf(Sub() f.Btn_xcal.PerformClick()))
                           Assert.Equal("", f.Tbx_xcal_rc.Text)
                       Finally
                           f.Close()
                       End Try
                   End Sub)
    End Sub
End Class
