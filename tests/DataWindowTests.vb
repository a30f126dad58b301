''' <summary>
''' The analysis window Fm_data, opened from the main window's toolbar over forty known draws of the
''' edition's lottery (时时乐, three digits): trend, statistics and prediction nodes of its tree.
''' </summary>
Public Class DataWindowTests
    ''' <summary>
    ''' Forty fixed three-digit strings, zero-padded. For example, k=0 gives 123 Mod 1000 = "123",
    ''' and k=1 gives 8042 Mod 1000 = "042". Each test's expected value is worked out from this same
    ''' array that Open writes into the table.
    ''' </summary>
    Private Shared ReadOnly Draws As String() = Enumerable.Range(0, 40).Select(Function(k) ((k * 7919 + 123) Mod 1000).ToString("000")).ToArray()

    ''' <summary>
    ''' For example, k=0 gives "00010101" and k=39 gives "00010140". The shared prefix lets Remove
    ''' find these rows again, and the strings sort in draw order.
    ''' </summary>
    Private Shared Function Period(ByVal k As Integer) As String
        Return "000101" & (k + 1).ToString("00")
    End Function

    ''' <summary>Draws since the last draw (up to n) that meets hit, or n + 1 if none did; 0 is a hit.</summary>
    Private Shared Function Gap(ByVal n As Integer, ByVal hit As Func(Of String, Boolean)) As Integer
        ' Walks back from draw n toward draw 0. For example, a hit at draw n itself gives 0, and a
        ' last hit at draw n-3 gives 3.
        For p As Integer = n To 0 Step -1
            If hit(Draws(p)) Then Return n - p
        Next
        Return n + 1
    End Function

    Private Shared Function Table() As DataTable
        ' The data set table of the lottery selected in the main window. Setup and cleanup both
        ' act on it, so the main window's selection must not change between Open and Remove.
        Return Harness.Forms.Fm_start.F_dbTb()(KFUN.F_reDataCode(Harness.Main().Cmb_lot.Text))
    End Function

    ''' <summary>
    ''' Holds the blanked rows with their old s1 values until Remove restores them. This shared
    ''' state is one reason the assembly turns off test parallelization.
    ''' </summary>
    Private Shared ReadOnly Aside As New Dictionary(Of DataRow, Object)

    ''' <summary>
    ''' Sets other tests' results aside, adds the draws, opens the window from the toolbar and refreshes it
    ''' as an update does.
    ''' </summary>
    Private Shared Function Open() As Fm_data
        Dim m = Harness.Main()
        Dim t = Table()
        ' Other rows keep their periods and only lose their results. That is why the tests skip
        ' rows with an empty s1, and why the grid's row count equals the table's whole row count.
        For Each r As DataRow In t.Select("s1 <> ''")
            Aside(r) = r("s1")
            r("s1") = DBNull.Value
        Next
        For k As Integer = 0 To Draws.Length - 1
            t.Rows.Add(Period(k), Draws(k))
        Next
        ' The window is opened from the toolbar, as a user would open it. Then S_DataSource is
        ' called so the grid reads the forty draws just added.
        m.cTools_datas.PerformClick()
        Dim d = Harness.Forms.Fm_data
        d.S_DataSource()
        Return d
    End Function

    ''' <summary>Runs body on the UI thread with the window open over the draws, then puts back the period count and the draws.</summary>
    Private Shared Sub InWindow(ByVal body As Action(Of Fm_data))
        ' The Finally block runs even when an assertion throws. The next test therefore starts
        ' with all periods shown and without these draws.
        Harness.Ui(Sub()
                       Try
                           body(Open())
                       Finally
                           Harness.Forms.Fm_data.Cmb_d_q.Text = "-----"
                           Remove()
                       End Try
                   End Sub)
    End Sub

    Private Shared Sub Remove()
        ' The prefix selects only the forty test periods. Rows that were added and never accepted
        ' are dropped outright by Delete.
        For Each r As DataRow In Table().Select("s0 LIKE '000101%'")
            r.Delete()
        Next
        ' The results are put back before S_mdbup runs, so that call and the later refresh work on
        ' the table as it was before Open.
        For Each r In Aside.Keys
            r("s1") = Aside(r)
        Next
        Aside.Clear()
        Harness.Forms.Fm_start.S_mdbup()
        Harness.Forms.Fm_data.S_DataSource()
    End Sub

    ''' <summary>
    ''' A depth-first search that returns the first node whose text matches. It returns Nothing when
    ''' no node matches, and the first test uses that to show a node is absent.
    ''' </summary>
    Private Shared Function Find(ByVal nodes As TreeNodeCollection, ByVal text As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.Text = text Then Return n
            Dim c = Find(n.Nodes, text)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>Selects the tree node as a click would.</summary>
    Private Shared Sub Choose(ByVal d As Fm_data, ByVal text As String)
        Dim n = Find(d.TVW.Nodes, text)
        ' Setting SelectedNode to the node already selected does not raise the tree's select
        ' events. The selection therefore moves to the parent first, so the view is rebuilt each
        ' time.
        If d.TVW.SelectedNode Is n Then d.TVW.SelectedNode = n.Parent
        d.TVW.SelectedNode = n
        Assert.Equal("当前显示:" & text, d.lb_wning.Text)
    End Sub

    Private Shared Function Cell(ByVal d As Fm_data, ByVal r As Integer, ByVal c As Integer) As String
        ' Convert.ToString turns Nothing and DBNull into "", so empty cells compare as "".
        Return Convert.ToString(d.Dgw_v.Rows(r).Cells(c).Value)
    End Function

    Private Shared Function Shown(ByVal g As Integer) As String
        ' A gap of 0 is written as "●", as the grid marks a hit, and any other gap is written as
        ' its number. For example, 3 gives "3".
        Return If(g = 0, "●", g.ToString())
    End Function

    <Fact>
    Public Sub OpeningTheWindowListsTheLotteryAndItsDrawsByPeriod()
        InWindow(Sub(d)
                     Assert.True(d.Visible)
                     Assert.Equal("时时乐", d.Cmb_data_lot.Text)
                     Assert.Equal({"走势", "统计", "预测"}, d.TVW.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                     Assert.Null(Find(d.TVW.Nodes, "五星走势")) 'a three-digit table
                     ' Rows blanked by Open still appear with an empty result, so they are
                     ' filtered out here.
                     Dim shown = d.Dgw_d.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells(1).Value.ToString() <> "").ToArray()
                     Assert.Equal(Enumerable.Range(0, 40).Select(AddressOf Period).ToArray(), shown.Select(Function(r) r.Cells(0).Value.ToString()).ToArray())
                     Assert.Equal(Draws, shown.Select(Function(r) r.Cells(1).Value.ToString()).ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub DataSourceOfAWindowNeverShownReadsTheSharedTable()
        Harness.Ui(Sub()
                       Try
                           ' This test has its own Try and Finally instead of InWindow, because
                           ' InWindow would reset Cmb_d_q on a window that is already closed.
                           Open().Close()
                           Dim d = Harness.Forms.Fm_data 'a new instance, as after Fm_main closes it
                           Assert.False(d.Visible)
                           d.S_DataSource()
                           Assert.Equal(Table().Rows.Count, d.Dgw_d.RowCount)
                           Assert.Equal(Draws(39), d.Dgw_d.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value.ToString() = Period(39)).Cells(1).Value)
                       Finally
                           Remove()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PositionOmissionViewShowsEachDigitsGapAndFollowsThePeriodCount()
        InWindow(Sub(d)
                     d.Cmb_d_q.Text = "-----"
                     Choose(d, "三星位遗")
                     Assert.Equal(Period(39), Cell(d, 39, 0))
                     For pos As Integer = 0 To 2
                         For digit As Integer = 0 To 9
                             Dim p = pos, g = digit.ToString()
                             ' The omission columns are laid out as 2 + position*10 + digit. For
                             ' example, the units digit 7 sits in column 2 + 20 + 7 = 29.
                             Assert.Equal(Shown(Gap(39, Function(s) s.Substring(p, 1) = g)), Cell(d, 39, 2 + pos * 10 + digit))
                             Assert.Equal(Shown(Gap(20, Function(s) s.Substring(p, 1) = g)), Cell(d, 20, 2 + pos * 10 + digit))
                         Next
                     Next
                     d.Cmb_d_q.Text = "10" 'the last ten draws only
                     ' With "10", grid rows 0 to 9 hold draws 30 to 39.
                     Assert.Equal(Period(30), Cell(d, 0, 0))
                     Assert.Equal(Period(39), Cell(d, 9, 0))
                     ' The gap is still counted over all forty draws, not just the ten rows shown.
                     Assert.Equal(Shown(Gap(39, Function(s) s.Substring(2, 1) = "7")), Cell(d, 9, 29))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TwoStarSumViewShowsEachSumsGap()
        InWindow(Sub(d)
                     Choose(d, "二星和")
                     ' Val gives each digit's value, so the sums run from 0 to 18. That gives 19
                     ' columns from column 2 on, while column 1 shows the last two digits.
                     Dim sum = Function(s As String) Val(s.Substring(1, 1)) + Val(s.Substring(2, 1)) '十/个位
                     Assert.Equal(Draws(39).Substring(1), Cell(d, 39, 1))
                     For v As Integer = 0 To 18
                         Dim w = v
                         Assert.Equal(Shown(Gap(39, Function(s) sum(s) = w)), Cell(d, 39, 2 + v))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheSimulationRowOfATrendTogglesAMark()
        InWindow(Sub(d)
                     Choose(d, "二星和")
                     ' The simulation row "开奖期" is the fourth row from the bottom.
                     Dim r = d.Dgw_v.RowCount - 4
                     Assert.Equal("开奖期", Cell(d, r, 0))
                     Dim click = Sub()
                                     d.Dgw_v.Rows(r).Cells(5).Selected = True
                                     ' The protected OnCellClick is called through reflection, so
                                     ' the CellClick event is raised as a mouse click would raise
                                     ' it.
                                     GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.Dgw_v, {New DataGridViewCellEventArgs(5, r)})
                                 End Sub
                     click()
                     Assert.Equal("●", Cell(d, r, 5))
                     click()
                     Assert.Equal("", Cell(d, r, 5))
                     ' Another lottery empties the grid and leaves the label; a click on its header then does nothing.
                     d.Dgw_v.RowCount = 0
                     ' Row index -1 is a header click. An exception thrown inside the handler
                     ' would reach the test wrapped by Invoke, so the test only passes if the
                     ' handler returns quietly.
                     GetType(Fm_data).GetMethod("Dgw_v_CellCliCLK", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {d.Dgw_v, New DataGridViewCellEventArgs(0, -1)})
                 End Sub)
    End Sub

    <Fact>
    Public Sub ThreeStarSumStatisticsCountsEachSumAndItsCurrentGap()
        InWindow(Sub(d)
                     Choose(d, "3星和")
                     ' Three digit values give sums from 0 to 27, so the view has 28 rows. Column
                     ' 1 holds each sum's count, and column 6 holds its current gap as a plain
                     ' number.
                     Dim sum = Function(s As String) s.Sum(Function(ch) Val(ch))
                     For v As Integer = 0 To 27
                         Dim w = v
                         Assert.Equal(v.ToString(), Cell(d, v, 0))
                         Assert.Equal(Draws.Count(Function(s) sum(s) = w).ToString(), Cell(d, v, 1))
                         Assert.Equal(Gap(39, Function(s) sum(s) = w).ToString(), Cell(d, v, 6))
                     Next
                     Assert.Equal("最近:40期", Cell(d, d.Dgw_v.RowCount - 1, 1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ThreeStarOneKeyBackTestCountsTheCandidatesOfMainsOneKeyRule()
        InWindow(Sub(d)
                     Choose(d, "3星一键中奖")
                     ' Fm_main's 一键中奖 for draw 39: all 000-999 but the 30 draws before it, the
                     ' hundreds digit its 定位杀 names, and any whose polymerize value is not 1.
                     Dim y = Draws(38) & Draws(36) & Draws(37)
                     Dim kill As String = d.F_JH_DWKill(y, 1, "百位")
                     ' Draws 9 to 38 are the thirty draws before draw 39.
                     Dim recent = Enumerable.Range(9, 30).Select(Function(k) Draws(k)).ToList()
                     Dim poly = Function(s As String)
                                    Dim a = Val(s(0)), b = Val(s(1)), c = Val(s(2))
                                    Dim v = Math.Abs(a - 5) + Math.Abs(b - 5) + Math.Abs(c - 5) + Math.Abs(a - c) + Math.Abs(b - 5)
                                    Return v >= 10 And v <= 19
                                End Function
                     Dim keep = Enumerable.Range(0, 1000).Select(Function(k) k.ToString("000")).Where(Function(s) Not recent.Contains(s) And s.Substring(0, 1) <> kill And poly(s)).ToList()
                     Assert.Equal(Period(39), Cell(d, 39, 0))
                     Assert.Equal(keep.Count.ToString(), Cell(d, 39, 2))
                     Assert.Equal(If(keep.Contains(Draws(39)), "√", "×"), Cell(d, 39, 3))
                     ' Row 40 is the period still to come, with no result to check.
                     Assert.Equal("?", Cell(d, 40, 3)) 'the period still to come
                 End Sub)
    End Sub

    <Fact>
    Public Sub OneKeyBackTestsAverageTheDrawnPeriodsCounts()
        InWindow(Sub(d)
                     d.Cmb_d_q.Text = "10"
                     For Each node In {"3星一键中奖", "2星一键中奖"}
                         Choose(d, node)
                         ' Rows above "统计期数" are the data rows. Rows with an empty column 1 are
                         ' the period to come, so with "10" exactly ten counts remain.
                         Dim s = Enumerable.Range(0, d.Dgw_v.RowCount).First(Function(r) Cell(d, r, 0) = "统计期数")
                         ' The period still to come has no result and stays out of the average.
                         Dim counts = Enumerable.Range(0, s).Where(Function(r) Cell(d, r, 1) <> "").Select(Function(r) CInt(Cell(d, r, 2))).ToArray()
                         Assert.Equal(10, counts.Length)
                         Assert.Equal("10", Cell(d, s, 1))
                         ' Int truncates the average. For example, counts that sum to 1234 show as
                         ' 123.
                         Assert.Equal("平均注数:" & Int(counts.Sum() / 10), Cell(d, s, 2))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClassTrendsCountTheChosenPeriods()
        InWindow(Sub(d)
                     d.Cmb_d_q.Text = "10"
                     Dim shown As New List(Of String)
                     For Each node In {"冷温热", "传邻孤", "复隔中", "定位冷温热", "定位传邻孤", "定位复隔中"}
                         Choose(d, node)
                         ' Each class view reports its period count in the cell to the right of
                         ' its "统计期" label.
                         shown.Add(Cell(d, Enumerable.Range(0, d.Dgw_v.RowCount).First(Function(r) Cell(d, r, 0) = "统计期"), 1))
                     Next
                     Assert.Equal(Enumerable.Repeat("10", 6), shown)
                 End Sub)
    End Sub

    <Fact>
    Public Sub HundredsStatisticsShowEachDigitsShareAndTheGapStillOpen()
        InWindow(Sub(d)
                     Choose(d, "三星百位")
                     For digit As Integer = 0 To 9
                         Dim g = digit.ToString()
                         ' The share is the count over forty. For example, 4 hits give 4/40*100,
                         ' shown as "10.000%".
                         Assert.Equal(Format(Draws.Count(Function(s) s.Substring(0, 1) = g) / 40 * 100, "0.000") & "%", Cell(d, digit, 2))
                     Next
                     ' Without the last three draws, digit 1's longest gap is the one still open: 12 draws after draw 24.
                     For k As Integer = 37 To 39
                         Dim p = Period(k)
                         ' The results are blanked in Dgw_d itself, and the node is chosen again,
                         ' so the view is rebuilt over draws 0 to 36 only.
                         d.Dgw_d.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells(0).Value.ToString() = p).Cells(1).Value = ""
                     Next
                     Choose(d, "三星百位")
                     Assert.Equal(Gap(36, Function(s) s.Substring(0, 1) = "1").ToString(), Cell(d, 1, 5))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TwoStarPositionOmissionViewShowsEachDigitsGap()
        InWindow(Sub(d)
                     d.Cmb_d_q.Text = "-----"
                     Choose(d, "二星位遗")
                     Assert.Equal(Period(39), Cell(d, 39, 0))
                     For pos As Integer = 0 To 1
                         For digit As Integer = 0 To 9
                             ' The two-star view uses only the tens and units digits, so the
                             ' substring starts one place later than the position index.
                             Dim p = pos + 1, g = digit.ToString() '十/个位
                             Assert.Equal(Shown(Gap(39, Function(s) s.Substring(p, 1) = g)), Cell(d, 39, 2 + pos * 10 + digit))
                         Next
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrendsLongestGapTakesInTheGapStillOpen()
        InWindow(Sub(d)
                     ' A view's node, the columns of its row label and of value 0, its number of values, and
                     ' whether a draw's digits have value v.
                     Dim check = Sub(node As String, label As Integer, first As Integer, count As Integer, hit As Func(Of Integer(), Integer, Boolean))
                                     Choose(d, node)
                                     Dim r = d.Dgw_v.RowCount - 1
                                     Assert.Equal("最大遗漏", Cell(d, r, label))
                                     For v As Integer = 0 To count - 1
                                         Dim w = v
                                         ' The longest run of draws without v, the one still open after draw 39 included.
                                         Dim longest = Enumerable.Range(0, 40).Max(Function(n) Gap(n, Function(s) hit(s.Select(Function(ch) CInt(Val(ch))).ToArray(), w)))
                                         Assert.Equal(node & " " & v & ": " & longest, node & " " & v & ": " & Cell(d, r, first + v))
                                     Next
                                 End Sub
                     ' 边距 keeps its label in column 1 and its values from column 3 on. For
                     ' example, "123" gives 9 - 3 + 1 = 7.
                     check("边距", 1, 3, 10, Function(x, v) 9 - x.Max() + x.Min() = v)
                     check("二星和", 0, 2, 19, Function(x, v) x(1) + x(2) = v)
                     check("三星和值", 0, 3, 28, Function(x, v) x.Sum() = v)
                     ' The three remainders are read as a base-3 number. For example, "123" gives
                     ' 1*9 + 2*3 + 0 = 15, and there are 27 values in all.
                     check("余数", 0, 3, 27, Function(x, v) (x(0) Mod 3) * 9 + (x(1) Mod 3) * 3 + x(2) Mod 3 = v)
                     check("三星跨度", 0, 3, 10, Function(x, v) x.Max() - x.Min() = v) 'its digit columns
                 End Sub)
    End Sub

    ''' <summary>The first row of Dgw_v whose cell c reads text.</summary>
    Private Shared Function RowOf(ByVal d As Fm_data, ByVal c As Integer, ByVal text As String) As Integer
        ' First throws when no row matches, so a missing label fails the test.
        Return Enumerable.Range(0, d.Dgw_v.RowCount).First(Function(r) Cell(d, r, c) = text)
    End Function

    ''' <summary>The rows of a back-test view above its summary, each naming a period.</summary>
    Private Shared Function DataRows(ByVal d As Fm_data) As Integer()
        ' The data rows end at the first row with an empty column 0. The summary rows below carry
        ' their labels in column 1.
        Return Enumerable.Range(0, d.Dgw_v.RowCount).TakeWhile(Function(r) Cell(d, r, 0) <> "").ToArray()
    End Function

    ''' <summary>The check columns of a back-test view: those where its summary row r shows a number.</summary>
    Private Shared Function Checks(ByVal d As Fm_data, ByVal r As Integer) As Integer()
        ' Only the columns with a number in the summary row are compared. Label cells and empty
        ' cells are left out.
        Return Enumerable.Range(2, d.Dgw_v.ColumnCount - 2).Where(Function(c) IsNumeric(Cell(d, r, c))).ToArray()
    End Function

    ''' <summary>The longest run of mark in column c of the data rows; cells without a check neither end nor extend it.</summary>
    Private Shared Function Run(ByVal d As Fm_data, ByVal c As Integer, ByVal mark As String) As Integer
        Dim n = 0, most = 0
        For Each r In DataRows(d)
            Dim v = Cell(d, r, c)
            ' Cells other than "√" and "×", such as "?", leave the count as it is. For example, √
            ' ? √ × √ √ counted for "√" gives 2.
            If v = mark Then n += 1 Else If v = "√" Or v = "×" Then n = 0
            most = Math.Max(most, n)
        Next
        Return most
    End Function

    <Fact>
    Public Sub BackTestsCountOnlyCheckedHitsAsCorrect()
        InWindow(Sub(d)
                     For Each q In {"-----", "3"}
                         d.Cmb_d_q.Text = q
                         For Each node In {"3星第123489项", "3星第5-7项", "2星第4-10项"}
                             Choose(d, node)
                             ' The last two drawn periods show "[未注册]" and have no checks to count.
                             Dim ok = RowOf(d, 1, "正确期数"), all = RowOf(d, 0, "统计期数")
                             For Each c In Checks(d, ok)
                                 Dim k = c
                                 Assert.Equal(DataRows(d).Count(Function(r) Cell(d, r, k) = "√"), CInt(Cell(d, ok, c)))
                                 Assert.InRange(CInt(Cell(d, ok, c)), 0, CInt(Cell(d, all, c)))
                             Next
                         Next
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub BackTestsLongestRunsIncludeTheLastRun()
        InWindow(Sub(d)
                     ' Period counts of 1 and 3 check runs that have only a few rows to span.
                     For Each q In {"-----", "1", "3"}
                         d.Cmb_d_q.Text = q
                         For Each node In {"3星第123489项", "3星第5-7项", "3星第10-13项", "3星预测总容错", "2星第1-3项", "2星第4-10项", "2星预测总容错"}
                             Choose(d, node)
                             Dim miss = RowOf(d, 1, "最大连错"), hit = RowOf(d, 1, "最大连对")
                             For Each c In Checks(d, miss)
                                 Assert.Equal(Run(d, c, "×"), CInt(Cell(d, miss, c)))
                                 Assert.Equal(Run(d, c, "√"), CInt(Cell(d, hit, c)))
                             Next
                         Next
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub BackTestsOpenWithoutRowsForAPeriodCountThatIsNoNumber()
        InWindow(Sub(d)
                     Choose(d, "3星第123489项")
                     d.Cmb_d_q.Text = "x" 'reads as 0 periods
                     For Each node In {"3星第123489项", "3星第5-7项", "3星第10-13项", "3星预测总容错", "3星一键中奖", "2星第1-3项", "2星第4-10项", "2星预测总容错", "2星一键中奖"}
                         Choose(d, node)
                         Assert.Empty(DataRows(d))
                         ' With zero periods, an average would otherwise have nothing to divide
                         ' by.
                         Assert.DoesNotContain("NaN", String.Concat(d.Dgw_v.Rows.Cast(Of DataGridViewRow)().SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Convert.ToString(c.Value)))))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub OneKeyBackTestsLeaveThePeriodToComeOutOfTheirCounts()
        InWindow(Sub(d)
                     d.Cmb_d_q.Text = "3"
                     For Each node In {"3星一键中奖", "2星一键中奖"}
                         Choose(d, node)
                         Assert.Equal("?", Cell(d, DataRows(d).Last(), 3)) 'the period to come, no miss
                         ' The one-key views label their summary rows with a colon, such as
                         ' "最大连错:", and keep the count in column 3.
                         Assert.Equal(Run(d, 3, "×"), CInt(Cell(d, RowOf(d, 1, "最大连错:"), 3)))
                         Assert.Equal(DataRows(d).Count(Function(r) Cell(d, r, 3) = "√"), CInt(Cell(d, RowOf(d, 1, "正确期数:"), 3)))
                     Next
                 End Sub)
    End Sub
End Class
