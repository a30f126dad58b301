''' <summary>
''' The 3-star tab (Tab_ft3x) of the real main window: bets from balls, a filter run with a digit
''' group, a pattern group and the 重群 rule grid (remove and count branches, total range), bet
''' files, the 3-star filter plan and a history popup text.
''' </summary>
Public Class Star3Tests
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Private Shared Function Call0(ByVal m As Fm_main, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' With no extra arguments Nothing is passed so parameterless methods run; otherwise the
        ' arguments go through as given, in order.
        Return GetType(Fm_main).GetMethod(name, Flags).Invoke(m, If(args.Length = 0, Nothing, args))
    End Function

    Private Shared Function Bets(ByVal m As Fm_main) As String()
        ' Bets are sorted here, so comparisons ignore table order; the sort test reads D3xzi
        ' directly for that reason.
        Return m.D3xzi.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Picks, for each position 百 十 个, the balls whose digit is in pos(k), then Btn_3xtouzu.</summary>
    Private Shared Sub MakeBets(ByVal m As Fm_main, ByVal ParamArray pos() As String)
        Dim balls = CType(Call0(m, "F_3xball"), Button())
        For i As Integer = 0 To 29
            balls(i).BackColor = System.Drawing.Color.WhiteSmoke
            If pos(i \ 10).Contains(CStr(i Mod 10)) Then Click(balls(i))
        Next
        Click(m.Btn_3xtouzu)
    End Sub

    ''' <summary>Unticks the conditions these tests set, as the user would.</summary>
    Private Shared Sub NoConditions(ByVal m As Fm_main)
        ' F_alldan and F_xt_jr return the digit-group and pattern-group boxes; unticking through
        ' Checked runs their handlers.
        For Each c As CheckBox In CType(Call0(m, "F_alldan"), CheckBox()).Concat(CType(Call0(m, "F_xt_jr"), CheckBox()))
            c.Checked = False
        Next
        Click(m.Button207) '重群 grid and boxes
    End Sub

    <Fact>
    Public Sub PickedBallsBecomeEveryHundredsTensUnitsBet()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       ' 2 × 1 × 2 choices give the 4 bets 134, 135, 234 and 235.
                       MakeBets(m, "12", "3", "45")
                       Assert.Equal({"134", "135", "234", "235"}, Bets(m))
                       Assert.Equal("4", m.Lb_num_3xzi.Text)
                       Assert.Equal(4, m.Dgw_3xzi.RowCount)
                       Click(m.Btn_b1) '再点一次: 1 is no longer picked
                       Assert.Equal(System.Drawing.Color.WhiteSmoke, m.Btn_b1.BackColor)
                       ' Only 百 2 is still picked, so rebuilding leaves 2 × 1 × 2 / 2 = 2 bets.
                       Click(m.Btn_3xtouzu)
                       Assert.Equal({"234", "235"}, Bets(m))
                       MakeBets(m, "0123456789", "0123456789", "0123456789")
                       Assert.Equal(1000, m.D3xzi.Rows.Count)
                       Assert.Equal(15, m.Dgw_3xzi.RowCount) 'unregistered
                       ' 220 is the number of unordered digit triples from ten digits, C(12,3),
                       ' which the group label is expected to show for all 1000 bets.
                       Assert.Equal("220", m.Lb_num_3xzu.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FilterKeepsBetsByGroupsRuleGridAndTotalRange()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       NoConditions(m)
                       Dim all As String = "0123456789"
                       Dim dan As String = m.Chk_dan1_3.Text
                       Dim pat As String = m.TP_cg_jr_qj.Text
                       Dim rd As String = m.chk_cnum0.Text, rn As Integer = Val(m.Chk_go_1.Text) '重群 counts distinct digits
                       ' jo maps each digit to 奇 for odd and 偶 for even, so 123 becomes 奇偶奇 and
                       ' can be compared with the pattern text.
                       Dim jo = Function(b As String) String.Concat(b.Select(Function(c) If(Val(c) Mod 2 = 1, "奇", "偶")))
                       ' misses adds one for each failed condition: the bet lacks dan, the bet has
                       ' the pattern pat, or whether rd appears (0 or 1) equals rn. A bet that
                       ' lacks dan and has the pattern scores 2.
                       Dim misses = Function(b As String) If(b.Contains(dan), 0, 1) + If(jo(b) = pat, 1, 0) + If(If(b.Contains(rd), 1, 0) = rn, 1, 0)
                       m.Chk_dan1_3.Checked = True
                       m.TP_cg_jr_qj.Checked = True
                       m.chk_cnum0.Checked = True
                       m.Chk_go_1.Checked = True
                       ' Remove mode is chosen before the row is added, so the 重群 row deletes the
                       ' bets it hits.
                       m.Rad_num_del.Checked = True
                       Click(m.Btn_num_add)
                       Assert.Equal(1, m.Dgw_nums.RowCount)
                       MakeBets(m, all, all, all)
                       ' grid holds the full 1000 bets before filtering; both expected lists are
                       ' derived from it.
                       Dim grid = Bets(m)
                       Click(m.Btn_filter)
                       Assert.Equal(grid.Where(Function(b) misses(b) = 0).ToArray(), Bets(m))
                       ' Count boxes: the rows stay and count their misses; 1 to 1 keeps one miss.
                       m.CheckBox173.Checked = True
                       Assert.True(m.Cmb_3x_rcA.Enabled)
                       m.Chk_rc_jr.Checked = True
                       m.CheckBox599.Checked = True
                       m.Cmb_3x_rcA.Text = "1"
                       m.Cmb_3x_rcB.Text = "1"
                       ' The list is rebuilt because the first run removed rows; with every
                       ' condition counting, 1 to 1 keeps the bets with exactly one miss.
                       MakeBets(m, all, all, all)
                       Click(m.Btn_filter)
                       Assert.Equal(grid.Where(Function(b) misses(b) = 1).ToArray(), Bets(m))
                       Assert.All(m.D3xzi.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(0, CInt(r(1))))
                       NoConditions(m)
                       Assert.False(m.Cmb_3x_rcA.Enabled)
                       Assert.Equal("", m.Cmb_3x_rcA.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DadiModeKeepsBetsWhoseCountOfHitPredictionsLiesInItsRange()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       Dim ft = CType(Call0(m, "F_ycft"), CheckBox()), rc = CType(Call0(m, "F_ycrc"), CheckBox())
                       ' The current state of all 26 prediction boxes is saved so the Finally can
                       ' put it back.
                       Dim boxes = ft.Concat(rc).ToArray(), was = boxes.Select(Function(c) c.Checked).ToArray()
                       Try
                           ' The issue text is built from today's date; any dialog the change
                           ' brings up is dismissed.
                           Dismissing(Sub() m.Cmb_q.Text = Format(Now, "yyMMdd") & "05") 'fills the predictions
                           For i As Integer = 0 To 12 '容 on the pair sum (Label232) and pair distance (Label234) predictions only
                               ' Only indices 11 and 12 are ticked, in both arrays, so only the
                               ' two predictions named in the comment above take part.
                               ft(i).Checked = i >= 11
                               rc(i).Checked = i >= 11
                           Next
                           ' d reads digit k of bet b at the position named by character 2k of
                           ' pair; if pair(0) is 百 and pair(2) is 个, bet 358 gives 3 and 8.
                           Dim d = Function(b As String, pair As String, k As Integer) Val(b("百十个".IndexOf(pair(2 * k))))
                           ' hits counts 0 to 2: one if (digit + digit) Mod 10 appears in
                           ' Label232, one if their distance appears in Label234; for 3 and 8 that
                           ' is 1 and 5.
                           Dim hits = Function(b As String) If(m.Label232.Text.Contains(CStr((d(b, m.Label241.Text, 0) + d(b, m.Label241.Text, 1)) Mod 10)), 1, 0) +
                                                             If(m.Label234.Text.Contains(CStr(Math.Abs(d(b, m.Label242.Text, 0) - d(b, m.Label242.Text, 1)))), 1, 0)
                           ' The range comes from characters 2 and 4 of the mode text: 滤中0容1 keeps
                           ' 0 to 1 hits, 滤中1容2 keeps 1 to 2.
                           For Each mode As String In {"滤中0容1", "滤中1容2"}
                               MakeBets(m, "0123456789", "0123456789", "0123456789")
                               Dim grid = Bets(m)
                               Reach(m.ComboBox10)
                               ' Choosing the mode runs the filter itself, with no dialog and no
                               ' button click.
                               Assert.Empty(Dismissing(Sub() m.ComboBox10.Text = mode))
                               Assert.Equal(grid.Where(Function(b) hits(b) >= Val(mode(2)) AndAlso hits(b) <= Val(mode(4))).ToArray(), Bets(m))
                               ' The result must be neither empty nor all 1000 bets, so the test
                               ' also proves the mode removed something.
                               Assert.InRange(Bets(m).Length, 1, 999)
                           Next
                       Finally
                           For i As Integer = 0 To 25
                               boxes(i).Checked = was(i)
                           Next
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub BetFileSavesAndReopens()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "star3bets" & Guid.NewGuid().ToString("N") & ".txt")
        Try
            Harness.Ui(Sub()
                           Dim m = Harness.Main()
                           MakeBets(m, "12", "3", "45")
                           Harness.Answer(m.SaveF1, path)
                           m.cTool_3xzi_svs.PerformClick()
                           ' The file holds one bet per line; it is sorted before comparing
                           ' because only the set is checked.
                           Assert.Equal({"134", "135", "234", "235"}, IO.File.ReadAllLines(path).OrderBy(Function(s) s).ToArray())
                           ' The bets are replaced by 999 so the reopen must load the file and
                           ' replace the list rather than add to it.
                           MakeBets(m, "9", "9", "9")
                           Harness.Answer(m.Openf1, path)
                           m.cTool_3xzi_op.PerformClick()
                           Assert.Equal({"134", "135", "234", "235"}, Bets(m))
                           Assert.Equal("4", m.Lb_num_3xzi.Text)
                           ' A run of the wrong length is dropped, and the bets after it still load.
                           IO.File.WriteAllLines(path, {"134", "1234", "235"})
                           Harness.Answer(m.Openf1, path)
                           m.cTool_3xzi_op.PerformClick()
                           Assert.Equal({"134", "235"}, Bets(m))
                       End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub OmissionRuleListClickedWithNoRowChosenDoesNothing()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       m.Dgw_3xyl.RowCount = 0
                       ' Column 0, row −1 is the header row; the test passes if the handler
                       ' returns on an empty grid without an exception.
                       Call0(m, "Dgw_3xyl_CellClick", m.Dgw_3xyl, New DataGridViewCellEventArgs(0, -1))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SortKeepsEveryBetAndPutsThemInOrder()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "star3sort" & Guid.NewGuid().ToString("N") & ".txt")
        ' 100 distinct three-digit strings out of order: 919 shares no factor with 1000, so k from
        ' 0 to 99 gives different values; k = 0 gives 123, k = 1 gives 8042 Mod 1000 = 042.
        Dim file = Enumerable.Range(0, 100).Select(Function(k) ((k * 7919 + 123) Mod 1000).ToString("000")).ToArray()
        Try
            IO.File.WriteAllLines(path, file)
            Harness.Ui(Sub()
                           Dim m = Harness.Main()
                           Harness.Answer(m.Openf1, path)
                           m.cTool_3xzi_op.PerformClick()
                           Assert.Equal("100", m.Lb_num_3xzi.Text)
                           Dim groups As String = m.Lb_num_3xzu.Text
                           m.cTool_3xzi_sort.PerformClick()
                           ' Ordinal order of equal-length digit strings is the same as numeric
                           ' order.
                           Dim sorted = file.OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
                           Assert.Equal(sorted, m.D3xzi.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToArray())
                           Assert.Equal("100", m.Lb_num_3xzi.Text)
                           Assert.Equal(groups, m.Lb_num_3xzu.Text)
                           ' Only 15 rows are shown, and they must be the first 15 bets in the new
                           ' order, with the bet in cell 1.
                           Assert.Equal(sorted.Take(15).ToArray(), m.Dgw_3xzi.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value.ToString()).ToArray())
                       End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub FilterPlanSavesAndReopens()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "star3plan" & Guid.NewGuid().ToString("N") & ".knumo")
        Try
            Harness.Ui(Sub()
                           Dim m = Harness.Main()
                           NoConditions(m)
                           m.Chk_dan1_3.Checked = True
                           m.TP_cg_jr_qj.Checked = True
                           m.Chk_rc_jr.Checked = True
                           ' The range 0 to 1 is saved with the plan and must come back after
                           ' NoConditions clears it.
                           m.Cmb_3x_rcA.Text = "0"
                           m.Cmb_3x_rcB.Text = "1"
                           Harness.Answer(m.SaveF1, path)
                           m.cToolS_ftplan_sv3x.PerformClick()
                           Assert.True(IO.File.Exists(path))
                           NoConditions(m)
                           Assert.False(m.Chk_rc_jr.Checked)
                           Harness.Answer(m.Openf1, path)
                           m.cToolS_ftplan_op3x.PerformClick()
                           Assert.True(m.Chk_dan1_3.Checked)
                           Assert.True(m.TP_cg_jr_qj.Checked)
                           Assert.True(m.Chk_rc_jr.Checked)
                           Assert.Equal("0", m.Cmb_3x_rcA.Text)
                           Assert.Equal("1", m.Cmb_3x_rcB.Text)
                           NoConditions(m)
                       End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub PopupMarksEachDigitAgainstTheDrawBefore()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       ' The padding puts the three digits at the place F_bgstart()(0) gives as a
                       ' 1-based start, so with 3 the draw text is 00358.
                       Dim pad As New String("0"c, CType(Call0(m, "F_bgstart"), Integer())(0) - 1)
                       ' n0 marks where the added rows begin so the Finally removes exactly those
                       ' three.
                       Dim n0 As Integer = m.Dgw_d.RowCount
                       m.Dgw_d.Rows.Add("t1", pad & "358")
                       m.Dgw_d.Rows.Add("t2", pad & "123")
                       m.Dgw_d.Rows.Add("t3", pad & "905")
                       Try
                           ' F_wn_lgc returns a VB Collection, which is 1-based, so
                           ' lines(lines.Count) is the last line and the one before it is for t2.
                           Dim lines = CType(Call0(m, "F_wn_lgc"), Collection)
                           ' 358 drawn: 123 is 孤 邻 传; then 123 drawn: 905 is 孤 邻 孤.
                           Assert.Equal("t2" & Space(6) & "123" & Space(8) & "glc", lines(lines.Count - 1))
                           Assert.Equal("t3" & Space(6) & "905" & Space(8) & "glg", lines(lines.Count))
                           Click(m.Button284) 'shows the popup without blocking
                       Finally
                           ' Removing at n0 again and again drops the added rows until the grid is
                           ' back to its size before the test.
                           While m.Dgw_d.RowCount > n0
                               m.Dgw_d.Rows.RemoveAt(n0)
                           End While
                       End Try
                   End Sub)
    End Sub
End Class
