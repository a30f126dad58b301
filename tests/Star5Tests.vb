''' <summary>
''' The 5-star tab (Tab_ft5x) of the real main window, reached as another edition's user would:
''' a 5-digit lottery from the full list of Fm_start.S_lotcmb(0), with the 5-star page enabled
''' (this edition disables it, Fm_main.vb). Each test puts the edition's own lottery back.
''' </summary>
Public Class Star5Tests
    ''' <summary>
    ''' Private instance members only; Call0 uses these flags to get the ball and combo arrays.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Call0(ByVal m As Fm_main, ByVal name As String) As Object
        Return GetType(Fm_main).GetMethod(name, Flags).Invoke(m, Nothing)
    End Function

    Private Shared Function Open5x() As Fm_main
        Dim m = Harness.Main()
        ' The full lottery list is loaded so a 5-digit lottery can be chosen, and the 5-star tab
        ' is enabled by hand.
        Harness.Forms.Fm_start.S_lotcmb(0)
        m.Cmb_lot.Text = "重庆时时彩后3位"
        m.Tab_ft5x.Enabled = True
        Return m
    End Function

    Private Shared Sub Restore()
        ' Reloads the list for Softn; every test calls this in its Finally so a failing assert
        ' still leaves the edition's own lottery.
        Harness.Forms.Fm_start.S_lotcmb(Harness.Forms.Fm_start.Softn)
    End Sub

    ''' <summary>Picks the balls whose digit is in pos(k) for position k (万 to 个), then Btn_touzhu.</summary>
    Private Shared Sub MakeBets(ByVal m As Fm_main, ByVal ParamArray pos() As String)
        Dim balls = CType(Call0(m, "F_5xball"), Button())
        For i As Integer = 0 To 49
            ' Picking is done by colour from each ball's own text; ball i is in position i \ 10,
            ' so ball 37 is picked if its text is in pos(3).
            balls(i).BackColor = If(pos(i \ 10).Contains(balls(i).Text), System.Drawing.Color.HotPink, System.Drawing.Color.WhiteSmoke)
        Next
        Click(m.Btn_touzhu)
    End Sub

    Private Shared Function Bets(ByVal m As Fm_main) As String()
        ' Sorted, so tests compare sets of bets rather than table order.
        Return m.D5x.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub PickedBallsBecomeEveryFiveDigitBet()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           For Each b As Button In CType(Call0(m, "F_5xball"), Button())
                               b.BackColor = System.Drawing.Color.WhiteSmoke
                           Next
                           For Each b As Button In New Button() {m.Btn_w1, m.Btn_w2, m.Btn_q3}
                               Click(b)
                           Next
                           Dim balls = CType(Call0(m, "F_5xball"), Button())
                           For Each d In {24, 35, 46, 47} '百 4, 十 5, 个 6 and 7
                               Click(balls(d))
                           Next
                           ' Ball 24 showing 4 confirms the index-to-digit mapping the clicks
                           ' above rely on.
                           Assert.Equal("4", balls(24).Text)
                           Click(m.Btn_touzhu)
                           ' 2 × 1 × 1 × 1 × 2 = 4 bets.
                           Assert.Equal({"13456", "13457", "23456", "23457"}, Bets(m))
                           Assert.Equal("4", m.Lb_num_5x.Text)
                           Assert.Equal(4, m.Dgw_5x.RowCount)
                       Finally
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PagesMoveBy500BetsAndStayWithinThePageCount()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           ' 10 × 10 × 10 × 1 × 1 = 1000 bets, two pages of 500.
                           MakeBets(m, "0123456789", "0123456789", "0123456789", "1", "2")
                           Assert.Equal(1000, m.D5x.Rows.Count)
                           Assert.Equal("2", m.Lb_5x_page.Text)
                           Assert.Equal(15, m.Dgw_5x.RowCount) 'unregistered: cut to 15 rows
                           Click(m.Btn_jump_dn)
                           Assert.Equal("2", m.Tx_CurPage.Text)
                           Assert.Equal(15, m.Dgw_5x.RowCount)
                           ' Row numbers run across pages, so the first row of page 2 is 501 and
                           ' holds D5x row 500 (0-based).
                           Assert.Equal("501", m.Dgw_5x.Rows(0).Cells(0).Value.ToString())
                           Assert.Equal(m.D5x.Rows(500)(0), m.Dgw_5x.Rows(0).Cells(1).Value)
                           ' A second step down stays on page 2 because there are only two pages.
                           Click(m.Btn_jump_dn)
                           Assert.Equal("2", m.Tx_CurPage.Text)
                           Click(m.Btn_jump_up)
                           Assert.Equal("1", m.Tx_CurPage.Text)
                           Assert.Equal(m.D5x.Rows(0)(0), m.Dgw_5x.Rows(0).Cells(1).Value)
                       Finally
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PositionMatchRuleRemovesOrCountsTheBetsItHits()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           Click(m.But_dwp_clnall)
                           Click(m.Btn_pw_1) : Click(m.Btn_pw_2) : Click(m.Btn_pq_3)
                           Assert.True(m.Chk_p2.Enabled)
                           ' With two positions picked, only Chk_p2 is offered as a match count.
                           Assert.False(m.Chk_p3.Enabled) 'two positions picked
                           m.Chk_p2.Checked = True
                           m.Rad_dwp_del.Checked = True
                           Click(m.Btn_dwp_add)
                           Dim row = m.Dgw_5x_duangw.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value.ToString())
                           ' The rule row reads: number 1, 万 digits 12, 千 digit 3, three wildcard
                           ' positions, match count 2, remove mode D.
                           Assert.Equal({"1", "12", "3", "*", "*", "*", "2", "D"}, row.ToArray())
                           Assert.True(m.CheckBox607.Enabled)

                           MakeBets(m, "0123456789", "0123456789", "1", "2", "3")
                           Click(m.Button167)
                           ' Of 100 bets only 13123 and 23123 match 万 and 千 both, so 98 remain.
                           Assert.Equal(98, m.D5x.Rows.Count)
                           Assert.DoesNotContain("13123", Bets(m))
                           Assert.DoesNotContain("23123", Bets(m))

                           ' Rebuilt because the last run removed two bets; now the rule counts,
                           ' and 1 to 1 keeps only the two bets it hits.
                           MakeBets(m, "0123456789", "0123456789", "1", "2", "3")
                           m.CheckBox607.Checked = True
                           m.ComboBox5.Text = "1" : m.ComboBox4.Text = "1"
                           Click(m.Button167)
                           Assert.Equal({"13123", "23123"}, Bets(m))
                       Finally
                           Click(m.But_dwp_clnall)
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub PatternRuleKeepsBetsOfTheChosenShape()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           Reach(m.Cmb_weixt)
                           m.Cmb_weixt.Text = "奇偶"
                           ' kinds(1) to kinds(5) set the five positions; 奇 for 万 and * for the
                           ' rest.
                           Dim kinds = CType(Call0(m, "F_5x_xt_kind"), ComboBox())
                           kinds(1).Text = "奇"
                           For i As Integer = 2 To 5
                               kinds(i).Text = "*"
                           Next
                           m.Chk_xt_c1.Checked = True
                           m.RadioButton49.Checked = True 'K: a bet not matching one position is removed
                           Click(m.btn_add_weixt)
                           ' The grid stores the rule with 奇 as 1 and each wildcard as *.
                           Assert.Equal("1****", m.Dgw_5x_xt.Rows(0).Cells(2).Value)
                           MakeBets(m, "0123456789", "0123456789", "1", "2", "3")
                           Click(m.Button167)
                           ' 100 bets with an odd 万 digit for half of them: 5 of 10 digits give
                           ' 50.
                           Assert.Equal(50, m.D5x.Rows.Count)
                           Assert.True(Bets(m).All(Function(s) "13579".Contains(s(0))))
                       Finally
                           Click(m.Button195)
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub SpecialItemRuleUsesThePositionOmissionOfEachDigit()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           ' Two draws before the chosen issue: per position, the digit of 67890 has
                           ' been out 0 draws, that of 12345 1 draw, every other digit 2.
                           m.Dgw_d.Rows(0).Cells(1).Value = "12345"
                           m.Dgw_d.Rows(1).Cells(1).Value = "67890"
                           ' The chosen issue is that of row 2, so rows 0 and 1 are the two draws
                           ' before it.
                           m.Cmb_q.Text = m.Dgw_d.Rows(2).Cells(0).Value.ToString()
                           Reach(m.ComboBox3)
                           m.ComboBox3.Text = "位遗总值"
                           m.ComboBox2.Text = "0" : m.ComboBox1.Text = "1"
                           m.RadioButton14.Checked = True 'D: a total within 0-1 is removed
                           ' Button157 adds the 位遗总值 rule with the range and mode set above.
                           Click(m.Button157)
                           ' Each position offers one digit of 12345 and one of 67890, so 2^5 = 32
                           ' bets.
                           MakeBets(m, "16", "27", "38", "49", "50")
                           Click(m.Button167)
                           ' The total is how many digits a bet shares with 12345 in place.
                           Assert.Equal(26, m.D5x.Rows.Count)
                           Assert.DoesNotContain("67890", Bets(m))
                           Assert.DoesNotContain("17890", Bets(m))
                           Assert.Contains("12890", Bets(m))
                       Finally
                           Click(m.Button201)
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub OmissionCountBoxKeepsHitBetsWithinTheTotalRange()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           MakeBets(m, "12", "3", "4", "5", "6")
                           m.Dgw_yl.Rows.Add(1, "H", "1", "0", "99", "D") 'every bet's 万 omission lies in 0-99
                           ' The row was added straight into Dgw_yl, so the count box is enabled
                           ' by hand.
                           m.CheckBox705.Enabled = True
                           m.CheckBox705.Checked = True
                           m.ComboBox5.Text = "1" : m.ComboBox4.Text = "1"
                           Assert.Empty(Dismissing(Sub() Click(m.Button167)))
                           ' Each bet hits the one rule once, a total of 1 within 1 to 1, so both
                           ' stay and no dialog appears.
                           Assert.Equal({"13456", "23456"}, Bets(m))
                       Finally
                           m.Dgw_yl.RowCount = 0
                           m.CheckBox705.Checked = False : m.CheckBox705.Enabled = False
                           Restore()
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub SplitIntoThirdsAndMergeBackGiveTheSameBets()
        Harness.Ui(Sub()
                       Dim m = Open5x()
                       Try
                           ' 1 × 2 × 1 × 1 × 2 = 4 bets: 12457, 12467, 13457 and 13467.
                           MakeBets(m, "1", "23", "4", "5", "67")
                           Dim before = Bets(m)
                           Dim titles = Dismissing(Sub() m.cTool_5x_c3.PerformClick())
                           Assert.Equal({"功能受限..."}, titles.Select(Function(x) x.Split("|"c)(0)).ToArray()) 'unregistered: first 30 of each shown
                           ' The split moves the filter tabs to page 14 where the split grids are
                           ' shown.
                           Assert.Equal(14, m.Tab_5xfilter.SelectedIndex)
                           ' 2 matches the two distinct first-three parts, 124 and 134, and the
                           ' two last-three parts, 457 and 467.
                           Assert.Equal("2", m.Label172.Text)
                           Assert.Equal("2", m.Label173.Text)
                           Assert.Equal("124", m.dgw_qian.Rows(0).Cells(1).Value)
                           Assert.Equal("457", m.Dgw_hou.Rows(1).Cells(1).Value)
                           ' Button170 merges the parts back; the sorted bets must equal those
                           ' saved before the split.
                           Click(m.Button170)
                           Assert.Equal(before, Bets(m))
                       Finally
                           ' All three split grids are emptied so later tests start without parts
                           ' left over.
                           m.dgw_qian.RowCount = 0 : m.Dgw_hou.RowCount = 0 : m.Dgw_zhong.RowCount = 0
                           Restore()
                       End Try
                   End Sub)
    End Sub
End Class
