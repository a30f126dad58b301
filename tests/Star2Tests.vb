''' <summary>
''' The 2-star tab (Tab_ft2x) of the real main window: bets from balls, the filter run of Button46
''' (remove and count branches, total range), the 3->2 conversion and the 2-star filter plan.
''' </summary>
Public Class Star2Tests
    ''' <summary>
    ''' Call0 and the Flags it uses reach private instance members of Fm_main; with these flags
    ''' GetMethod finds no public method, so naming one makes Call0 fail on a Nothing method.
    ''' </summary>
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' Invokes a parameterless method by name and returns its result untyped; callers cast it to
    ''' the control array they expect, and a method that needs arguments would throw on the Nothing
    ''' argument list.
    ''' </summary>
    Private Shared Function Call0(ByVal m As Fm_main, ByVal name As String) As Object
        Return GetType(Fm_main).GetMethod(name, Flags).Invoke(m, Nothing)
    End Function

    Private Shared Function Bets(ByVal m As Fm_main) As String()
        Return m.D2xzi.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToArray()
    End Function

    ''' <summary>Clears every 2-star condition the way the user would untick them.</summary>
    Private Shared Sub NoConditions(ByVal m As Fm_main)
        ' Unticking through Checked rather than clearing fields lets each box's own change handler
        ' run, as a user's click would.
        For Each c As CheckBox In CType(Call0(m, "F_2xchk_a"), CheckBox())
            c.Checked = False
        Next
        ' The rule grid is emptied so a row left by an earlier test cannot take part in the next
        ' filter run.
        m.Dgw_2xcuwei.RowCount = 0
        m.CheckBox605.Checked = False
        m.CheckBox605.Enabled = False
        m.ComboBox14.Text = ""
    End Sub

    ''' <summary>All 100 百十 pairs as bets, through Button45.</summary>
    Private Shared Sub AllPairs(ByVal m As Fm_main)
        ' The 2-star tab is selected and RadioButton1 chosen before the balls are coloured, so the
        ' bets come from the positions that radio button sets.
        m.Tab_filter.SelectedTab = m.Tab_ft2x
        m.RadioButton1.Checked = True
        ' A ball counts as picked by its HotPink colour, so colouring every enabled ball picks all
        ' ten digits of both chosen positions without click handlers toggling anything.
        For Each b As Button In CType(Call0(m, "F_2xball"), Button())
            b.BackColor = If(b.Enabled, System.Drawing.Color.HotPink, System.Drawing.Color.WhiteSmoke)
        Next
        m.Button45.PerformClick()
        ' 10 digits × 10 digits = 100; the later counts (81, 18) are worked out from this full
        ' list, so the assert stops a test early if the list is wrong.
        Assert.Equal(100, m.D2xzi.Rows.Count)
    End Sub

    <Fact>
    Public Sub PickedBallsBecomePairBetsOfTheChosenPositions()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       For Each b As Button In CType(Call0(m, "F_2xball"), Button())
                           ' Every ball is cleared first so only the three clicks below are
                           ' picked.
                           b.BackColor = System.Drawing.Color.WhiteSmoke
                       Next
                       m.Tab_filter.SelectedTab = m.Tab_ft2x
                       m.RadioButton3.Checked = True '百个: rows 0-9 and 20-29
                       m.Button64.PerformClick() '0 of the first row
                       m.Button58.PerformClick() '1 of the first row
                       m.Button355.PerformClick() '0 of the third row
                       m.Button45.PerformClick()
                       ' Sorted because only the set of bets matters here: first position 0 or 1,
                       ' second position 0, giving 2 × 1 = 2 bets.
                       Assert.Equal({"0-0", "1-0"}, Bets(m).OrderBy(Function(s) s).ToArray())
                       Assert.Equal("2", m.Lb_num_2xzi.Text)
                       Assert.Equal("2", m.Lb_num_2xzu.Text) '00 and 01
                   End Sub)
    End Sub

    <Fact>
    Public Sub FilterRunRemovesRowsFailingAGroupOrTheRuleGrid()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       NoConditions(m)
                       AllPairs(m)
                       ' u is read from the checkbox text so the expected list follows whatever
                       ' digit that condition holds.
                       Dim u As String = m.CheckBox187.Text '定位 second digit
                       m.CheckBox187.Checked = True
                       m.Dgw_2xcuwei.Rows.Add(1, "1", "", "1", "D") 'first digit 1 fails
                       m.CheckBox605.Enabled = True
                       Dim expect = Bets(m).Where(Function(s) s.Split("-"c)(0) <> "1" And s.Split("-"c)(1) <> u).ToArray()
                       m.Button46.PerformClick()
                       ' 100 pairs, less 10 with first digit 1 and 10 with second digit u, plus
                       ' the pair 1-u removed twice over: 100 − 10 − 10 + 1 = 81.
                       Assert.Equal(81, m.D2xzi.Rows.Count)
                       Assert.Equal(expect, Bets(m))
                       Assert.Equal("81", m.Lb_num_2xzi.Text)
                       NoConditions(m)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RuleGridAddsANewConditionOnceEvenWhereItsDigitsJoinLikeAnother()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       NoConditions(m)
                       ' The existing condition splits its digits as 12 and 5; the one built below
                       ' splits them as 1 and 25, so both join to 125 although they differ.
                       m.Dgw_2xcuwei.Rows.Add(1, "12", "5", "1", "K")
                       Dim balls = CType(Call0(m, "F_2xcuwei"), Button())
                       For i As Integer = 0 To 19
                           ' Balls 0-9 pick digit 1 for the first group and balls 10-19 pick 2 and
                           ' 5 for the second, coloured directly as in AllPairs.
                           balls(i).BackColor = If(If(i < 10, "1", "25").Contains(balls(i).Text), System.Drawing.Color.HotPink, System.Drawing.Color.WhiteSmoke)
                       Next
                       For Each c As CheckBox In CType(Call0(m, "F_2xcuwei_selcw"), CheckBox())
                           c.Checked = c.Text = "1"
                       Next
                       m.RadioButton55.Checked = True
                       ' S_add_2xcuwei is private and takes one Integer, so it is called through
                       ' reflection with 0.
                       Dim add = Sub() GetType(Fm_main).GetMethod("S_add_2xcuwei", Flags).Invoke(m, {0})
                       ' The first add shows no dialog and raises the row count from 1 to 2, so
                       ' the joined-digit match with row 1 does not count as a duplicate.
                       Assert.Empty(Harness.Dismissing(add))
                       Assert.Equal(2, m.Dgw_2xcuwei.RowCount)
                       ' Adding the same condition again brings up exactly one dialog and leaves
                       ' the grid at 2 rows.
                       Assert.Single(Harness.Dismissing(add))
                       Assert.Equal(2, m.Dgw_2xcuwei.RowCount)
                       NoConditions(m)
                   End Sub)
    End Sub

    <Fact>
    Public Sub CountBoxesKeepRowsWhoseMissesLieInTheTotalRange()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       NoConditions(m)
                       AllPairs(m)
                       Dim u As String = m.CheckBox187.Text
                       m.CheckBox187.Checked = True
                       m.CheckBox280.Checked = True '定位 B counts
                       m.Dgw_2xcuwei.Rows.Add(1, "1", "", "1", "D")
                       m.CheckBox605.Enabled = True
                       m.CheckBox605.Checked = True 'position match counts
                       Assert.True(m.Cmb_2xtotalrcA.Enabled)
                       ' A range of 1 to 1 keeps only rows with exactly one miss: 9 pairs starting
                       ' 1 plus 9 ending u, since 1-u misses twice, giving 18.
                       m.Cmb_2xtotalrcA.Text = "1"
                       m.Cmb_2xtotalrcB.Text = "1"
                       m.Button46.PerformClick()
                       ' Exactly one miss: first digit 1 or second digit u, not both.
                       Assert.Equal(18, m.D2xzi.Rows.Count)
                       Assert.All(Bets(m), Sub(s) Assert.True(s.StartsWith("1-") Xor s.EndsWith("-" & u)))
                       Assert.All(m.D2xzi.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(0, CInt(r(1))))
                       ' With 2 to 2 only a row missing both conditions stays; the list is rebuilt
                       ' first because the previous run removed rows, and AllPairs leaves the
                       ' range boxes as set.
                       m.Cmb_2xtotalrcA.Text = "2"
                       m.Cmb_2xtotalrcB.Text = "2"
                       AllPairs(m)
                       m.Button46.PerformClick()
                       Assert.Equal({"1-" & u}, Bets(m))
                       NoConditions(m)
                       Assert.False(m.Cmb_2xtotalrcA.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ThreeDigitListConvertsToPairsOfTheChosenPositions()
        Harness.Ui(Sub()
                       Dim m = Harness.Main()
                       m.Tab_filter.SelectedTab = m.Tab_ft2x
                       ' The conversion lives on TabPage30 of the 2-star filter tabs, so that page
                       ' must be shown before Button298 is clicked.
                       m.Tab_2xfilter.SelectedTab = m.TabPage30
                       m.Dgw_cov32.RowCount = 0
                       ' Rows are (number, three-digit text); with 百个 chosen, 123 gives 1-3 and
                       ' 456 gives 4-6, in grid order.
                       m.Dgw_cov32.Rows.Add(1, "123")
                       m.Dgw_cov32.Rows.Add(2, "456")
                       m.RadioButton53.Checked = True '百个
                       m.Button298.PerformClick()
                       Assert.Equal({"1-3", "4-6"}, Bets(m))
                       Assert.Equal("2", m.Lb_num_2xzi.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub FilterPlanSavesAndReopens()
        ' A GUID in the name keeps parallel or repeated runs from sharing a file, and the Finally
        ' deletes it even when an assert fails.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "star2plan" & Guid.NewGuid().ToString("N") & ".knumo")
        Try
            Harness.Ui(Sub()
                           Dim m = Harness.Main()
                           NoConditions(m)
                           m.CheckBox187.Checked = True
                           m.CheckBox280.Checked = True
                           m.Dgw_2xcuwei.Rows.Add(1, "12", "3", "01", "K")
                           m.CheckBox605.Enabled = True
                           m.Cmb_2xtotalrcA.Text = "1"
                           m.Cmb_2xtotalrcB.Text = "2"
                           ' The path is handed to SaveF1 before the menu click so the save runs
                           ' without a user.
                           Harness.Answer(m.SaveF1, path)
                           m.cToolS_ftplan_sv2x.PerformClick()
                           Assert.True(IO.File.Exists(path))
                           ' Clearing the conditions between save and open means every later
                           ' assert can only pass if the file restored the value.
                           NoConditions(m)
                           Assert.False(m.CheckBox280.Checked)
                           Harness.Answer(m.Openf1, path)
                           m.cToolS_ftplan_op2x.PerformClick()
                           Assert.True(m.CheckBox187.Checked)
                           Assert.True(m.CheckBox280.Checked)
                           Assert.Equal(1, m.Dgw_2xcuwei.RowCount)
                           ' Cells 1 to 4 are compared; cell 0 holds the row number and is not
                           ' part of the saved rule.
                           Assert.Equal({"12", "3", "01", "K"}, Enumerable.Range(1, 4).Select(Function(i) CStr(m.Dgw_2xcuwei.Rows(0).Cells(i).Value)).ToArray())
                           ' The enabled state of CheckBox605 comes back with the plan, not only
                           ' the ticked boxes.
                           Assert.True(m.CheckBox605.Enabled)
                           Assert.Equal("1", m.Cmb_2xtotalrcA.Text)
                           Assert.Equal("2", m.Cmb_2xtotalrcB.Text)
                           NoConditions(m)
                       End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub
End Class
