' Builds a verification table in Dgw_v from the draw history in Dgw_d: for each period in a chosen
' window, predictions are derived from earlier results and checked against that period's result.
' The predictions come from F_5xKill, F_5xDan and F_5xhekua, and each row gets "√" or "×" marks.
' The table has six prediction and check column pairs and also tracks the longest wrong and right
' streaks. Summary rows (count, correct, rate, streaks) are appended below the data. The work runs
' on the form's shared state: both grids, the Cmb_d_q window selector, the Bar progress control,
' klot, and the KJHSDAKW field.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by S_5xJH_N510: 1 fills predictions and checks on every row in the window, 0 puts the
    ''' H_Text marker in the trailing rows instead, and any other value leaves those rows with only
    ''' period and result.
    ''' </summary>
    Dim KJHSDAKW As Integer

    ''' <summary>
    ''' Rebuilds Dgw_v from scratch on each call, so the grid is emptied first even if the klot
    ''' check below leaves it blank.
    ''' </summary>
    Private Sub S_5xJH_N510()
        '五星[杀和尾、杀号、跨度]
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim M_X, i, n, x, k, nx, ny, ns As Integer   'M_X 循环
        ' H_color ends up as the index of the row just after the last filled result in Dgw_d,
        ' which is the pending period. It stays 0 if that filled row is the grid's final row.
        Dim m, AA_Count, m1, m2, m_col, H_color, x_count As Integer
        Dim a_result() As String
        Dim RTitle As String, RResul As String
        Dim lotye As String
        Dim H_Text As String

        ' Scans upward so the first non-empty result found is the latest drawn period.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                If i + 1 <= Dgw_d.RowCount - 1 Then
                    H_color = i + 1
                    Exit For
                End If
            End If
        Next
        ' Returns after clearing the grid, so for these klot values Dgw_v stays empty.
        If klot = 0 Or klot = 3 Then Exit Sub

        ' The layout is column 0 period, column 1 result, then six pairs (prediction at even index
        ' 2..12, check at the following odd index 3..13).
        Dim Column(13) As DataGridViewTextBoxColumn                            '建立列结构 14列
        For M_X = 0 To Column.Length - 1
            Column(M_X) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(Column(M_X))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1        '分隔线
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dim a_text() As String = {"通位杀", "通位胆", "杀和尾", "杀跨度", "杀中3合", "杀中3跨"}              '标题

        For M_X = 3 To Dgw_v.ColumnCount - 1 Step 2       '标题显示
            Dgw_v.Columns(M_X).HeaderText = "验证"        '标题显示
            Dgw_v.Columns(M_X).Width = 55
            Dgw_v.Columns(M_X).DefaultCellStyle.ForeColor = Color.Red
            Dgw_v.Columns(M_X).DividerWidth = 1        '分隔线
        Next
        For M_X = 2 To Dgw_v.ColumnCount - 2 Step 2       '标题显示
            ' M_X of 2,4,…,12 gives heading index 0…5, so column 2 takes a_text(0) and column 12
            ' takes a_text(5).
            Dgw_v.Columns(M_X).HeaderText = a_text((M_X / 2) - 1)        '标题显示
            Dgw_v.Columns(M_X).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(M_X).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        RTitle = ""
        RResul = ""
        ' Seed input for the predictors, used only for the first rows (M_X up to 2), which lack
        ' three earlier results.
        lotye = "23484697889659743254675268421597528423458791563879113267497465"
        H_Text = ""
        If KJHSDAKW = 0 Then
            H_Text = "[未注册]"
        End If

        For M_X = 0 To Dgw_v.ColumnCount - 1        '所有可排列的列排列方式为:不可排序!自定种是排列
            Dgw_v.Columns(M_X).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim dirc As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), dirc)                                     '0升序 1降序 按彩票期号排列

        ' x_count is the number of filled results, and the window size k is measured against it.
        For M_X = 0 To Dgw_d.RowCount - 1        '统计开奖结果剩余列数
            If Dgw_d.Rows(M_X).Cells(1).Value.ToString <> Nothing Then
                x_count = x_count + 1
            End If
        Next
        ' k is the number of latest filled periods to show: 50 by default, every filled period for
        ' "全部", otherwise the number typed in the box.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            k = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            k = x_count
        Else
            k = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' The bar moves one step per 100 processed rows. For example, 250 rows give Int(2.5)+1 = 3
        ' steps.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        Dim c_ref(6) As Integer
        Dim x_1(5) As Integer, x_x(5) As Integer, y_1(5) As Integer, y_y(5) As Integer
        ' The loop runs through H_color inclusive, so the pending period is included. x counts
        ' filled rows seen so far.
        For M_X = 0 To H_color        '统计成功开奖结果
            AA_Count = AA_Count + 1
            If Dgw_d.Rows(M_X).Cells(1).Value.ToString <> Nothing Then
                x = x + 1
            End If
            RTitle = ""
            RResul = ""

            ' Keeps only the last k filled periods plus the pending row. For example, with x_count
            ' 120 and k 50, rows are shown from the 71st filled result on.
            If x > x_count - k Then

                If M_X > 2 Then
                    ' The predictor input joins the results of rows M_X-2, M_X-3 and M_X-1 in that
                    ' order. For example, "67890"+"12345"+"11111" when those rows hold "12345",
                    ' "67890" and "11111" from oldest to newest.
                    lotye = Dgw_d.Rows(M_X - 2).Cells(1).Value.ToString + _
                            Dgw_d.Rows(M_X - 3).Cells(1).Value.ToString + _
                            Dgw_d.Rows(M_X - 1).Cells(1).Value.ToString
                End If

                ' Even slots hold predictions and odd slots their checks, matching grid columns
                ' 2..13 through the n-2 offset used when filling cells.
                ReDim a_result(11)

                RTitle = Dgw_d.Rows(M_X).Cells(0).Value.ToString        '计算中奖
                RResul = Dgw_d.Rows(M_X).Cells(1).Value.ToString

                a_result(0) = CStr(F_5xKill(lotye))               '通位杀
                '================================================================================================================
                a_result(2) = CStr(F_5xDan(lotye, a_result(0)))       '通位胆

                For i = 4 To 10 Step 2
                    ' i of 4, 6, 8, 10 passes modes 0, 1, 2, 3 to F_5xhekua, filling the sum-tail,
                    ' span, middle-three-sum and middle-three-span kill sets.
                    a_result(i) = CStr(F_5xhekua(lotye, (i / 2) - 2))     '杀和尾
                Next
                '===============================================================================================================
                '================================开始计算通位杀==================================
                m = 0
                ' The kill check fails as soon as any result digit is among the killed digits. For
                ' example, result "38150" with kill "27" shares nothing, so it gets "√". Exit For
                ' leaves only the inner loop, and the outer loop continues without changing m.
                For n = 1 To RResul.Length
                    For i = 1 To a_result(0).Length
                        If Mid(RResul, n, 1) = Mid(a_result(0), i, 1) Then    '通位杀
                            m = 1
                            Exit For
                        End If
                    Next
                Next
                If m > 0 Then '验证
                    a_result(1) = "×"
                Else
                    a_result(1) = "√"
                End If
                '================================开始计算通位胆==================================
                m = 0
                ' The reverse rule applies here: this check passes if at least one result digit is
                ' among the chosen digits.
                For n = 1 To RResul.Length
                    For i = 1 To a_result(2).Length
                        If Mid(RResul, n, 1) = Mid(a_result(2), i, 1) Then    '通位胆
                            m = 1
                            Exit For
                        End If
                    Next
                Next
                If m = 0 Then
                    a_result(3) = "×"
                Else
                    a_result(3) = "√"
                End If
                '================================开始计算杀和尾==================================
                m = 0
                m_col = 0
                For n = 1 To RResul.Length
                    ' For "38150", the sum is 3+8+1+5+0 = 17, and mod 10 gives 7. The mark is "×"
                    ' if the kill set contains "7".
                    m_col = m_col + Val(Mid(RResul, n, 1))
                Next
                m_col = m_col Mod 10
                For n = 1 To a_result(4).Length
                    If m_col.ToString = Mid(a_result(4), n, 1) Then    '杀和尾
                        m = 1
                        Exit For
                    End If
                Next
                If m > 0 Then
                    a_result(5) = "×"
                Else
                    a_result(5) = "√"
                End If
                '================================开始计算杀跨度==================================
                m = 0
                m_col = 0
                ' The comparison is done one character at a time, so only a single-digit span can
                ' ever match a killed digit.
                m_col = KFun.F_Kuadu(RResul, 2)
                For n = 1 To a_result(6).Length
                    If m_col.ToString = Mid(a_result(6), n, 1) Then    '杀跨度
                        m = 1
                        Exit For
                    End If
                Next
                If m > 0 Then
                    a_result(7) = "×"
                Else
                    a_result(7) = "√"
                End If
                '================================开始计算杀中3合==================================
                m = 0
                m_col = 0
                ' Uses digits 2 to 4 only. For "38150", that is 8+1+5 = 14, giving a tail of 4.
                For n = 2 To 4
                    m_col = m_col + Val(Mid(RResul, n, 1))
                Next
                m_col = m_col Mod 10
                For n = 1 To a_result(8).Length
                    If m_col.ToString = Mid(a_result(8), n, 1) Then    '杀中3合
                        m = 1
                        Exit For
                    End If
                Next
                If m > 0 Then
                    a_result(9) = "×"
                Else
                    a_result(9) = "√"
                End If
                '================================开始计算杀中3跨==================================
                m = 0
                m_col = 0
                m_col = KFun.F_Kuadu(Mid(RResul, 2, 3), 2)
                For n = 1 To a_result(10).Length
                    If m_col.ToString = Mid(a_result(10), n, 1) Then    '杀中3跨
                        m = 1
                        Exit For
                    End If
                Next
                If m > 0 Then
                    a_result(11) = "×"
                Else
                    a_result(11) = "√"
                End If
                ' With the flag at 1, every windowed row, including the pending one, gets
                ' predictions. Only filled rows move the streak counters.
                If KJHSDAKW = 1 Then
                    Dgw_v.Rows.Add(RTitle, RResul)
                    ' n = 1,3,…,11 maps to ns 0…5. x_1 and y_1 are the current wrong and right
                    ' runs; x_x and y_y are the longest. A run is folded into its maximum when
                    ' the opposite mark arrives, and once more after the last row. The pending
                    ' row has no check, so it moves no run.
                    If Dgw_d.Rows(M_X).Cells(1).Value.ToString <> Nothing Then
                    For n = 1 To a_result.Length - 1 Step 2    '遗漏统计
                        ns = (n + 1) / 2 - 1
                        If a_result(n) = "×" Then
                            If y_1(ns) >= y_y(ns) Then
                                y_y(ns) = y_1(ns)
                            End If
                            y_1(ns) = 0
                            x_1(ns) = x_1(ns) + 1
                        Else
                            If x_1(ns) >= x_x(ns) Then
                                x_x(ns) = x_1(ns)
                            End If
                            x_1(ns) = 0
                            y_1(ns) = y_1(ns) + 1
                        End If
                    Next
                    End If
                    ' m1 counts evaluated periods. The pending row shows its predictions with "?"
                    ' in place of checks.
                    If Dgw_d.Rows(M_X).Cells(1).Value.ToString <> Nothing Then
                        m1 = m1 + 1
                        For n = 2 To Dgw_v.ColumnCount - 1
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = a_result(n - 2)
                        Next
                    Else
                        For n = 2 To Dgw_v.ColumnCount - 2 Step 2
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = a_result(n - 2)
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 1).Value = "?"
                        Next
                    End If
                Else
                    ' In this branch, full rows stop three rows before the pending period. The
                    ' last three rows (H_color-2 to H_color) show only period, result and H_Text.
                    If M_X < H_color - 2 Then
                        Dgw_v.Rows.Add(RTitle, RResul)
                        For n = 1 To a_result.Length - 1 Step 2
                            ns = (n + 1) / 2 - 1
                            If a_result(n) = "×" Then
                                If y_1(ns) >= y_y(ns) Then
                                    y_y(ns) = y_1(ns)
                                End If
                                y_1(ns) = 0
                                x_1(ns) = x_1(ns) + 1
                            Else
                                If x_1(ns) >= x_x(ns) Then
                                    x_x(ns) = x_1(ns)
                                End If
                                x_1(ns) = 0
                                y_1(ns) = y_1(ns) + 1
                            End If
                        Next
                        If Dgw_d.Rows(M_X).Cells(1).Value.ToString <> Nothing Then
                            m1 = m1 + 1
                            For n = 2 To Dgw_v.ColumnCount - 1
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = a_result(n - 2)
                            Next
                        Else
                            For n = 2 To Dgw_v.ColumnCount - 2 Step 2
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = a_result(n - 2)
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 1).Value = "?"
                            Next
                        End If
                    Else
                        Dgw_v.Rows.Add(RTitle, RResul, H_Text)
                    End If
                End If
            End If
            If AA_Count Mod 100 = 0 Then
                m2 = m2 + 1
                Bar.Value = m2
            End If
        Next
        For ns = 0 To 5
            If x_1(ns) > x_x(ns) Then x_x(ns) = x_1(ns)
            If y_1(ns) > y_y(ns) Then y_y(ns) = y_1(ns)
        Next
        Bar.Value = 0
        Bar.Visible = False
        ' Highlights the last data row, which is normally the pending period.
        If Dgw_v.RowCount > 0 Then
            For n = 0 To Dgw_v.ColumnCount - 1        '设置列色
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Style.BackColor = Color.PaleGreen
            Next
        End If
        ' The last row is excluded, so its "?" is never counted as correct. Only a "√" check counts
        ' as correct.
        For i = 0 To Dgw_v.RowCount - 2
            ' Check columns 3..13 map to counter index (n-1)/2-1, so column 3 maps to 0 and column
            ' 13 maps to 5. Wrong marks are greyed out.
            For n = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(i).Cells(n).Value = "×" Then
                    Dgw_v.Rows(i).Cells(n).Style.ForeColor = Color.Black
                    Dgw_v.Rows(i).Cells(n).Style.BackColor = Color.LightGray
                ElseIf Dgw_v.Rows(i).Cells(n).Value = "√" Then
                    c_ref((n - 1) / 2 - 1) = c_ref((n - 1) / 2 - 1) + 1
                End If
            Next
        Next

        m2 = 0
        ' A repeated header row is added above the summary, so the figures sit under readable
        ' titles.
        Dgw_v.Rows.Add()
        For n = 2 To Dgw_v.ColumnCount - 2 Step 2
            m2 = m2 + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = a_text(m2 - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 1).Value = "验证"
        Next
        For n = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Style.BackColor = Color.Gainsboro
        Next

        ' Every check column gets the same evaluated-period count m1.
        Dgw_v.Rows.Add("统计期数")
        For n = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = m1
        Next

        Dgw_v.Rows.Add("本页统计", "正确期数")
        For n = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = c_ref((n - 1) / 2 - 1)
        Next

        Dgw_v.Rows.Add("", "当前胜率")
        For n = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' The rate is correct divided by evaluated, rounded to a whole percent. For example,
            ' 37 of 50 gives "74%". Math.Max makes zero periods show 0% instead of dividing by
            ' zero.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = Format((c_ref((n - 1) / 2 - 1) / Math.Max(m1, 1)) * 100, "0").PadLeft(2) + "%"
        Next

        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For n = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = x_x((n - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For n = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n).Value = y_y((n - 1) / 2 - 1).ToString.PadLeft(3)
        Next

        ' Colours exactly the six rows added from the count row onward. These are the count,
        ' correct, rate, blank, longest-wrong and longest-right rows, so the repeated header keeps
        ' its own colour.
        For x = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 6 Step -1
            For n = 0 To Dgw_v.ColumnCount - 1                                    '本行色
                Dgw_v.Rows(x).Cells(n).Style.BackColor = Color.Khaki
            Next
        Next
        If Dgw_v.ColumnCount > 0 Then
            ' Moving the current cell to the last row scrolls the view to the summary.
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)        '当前光标放置于列表最后一行
        End If

    End Sub

End Class
