' Three statistics views that each rebuild the Dgw_v grid from the draw history in Dgw_d, where
' column 0 holds the period and column 1 the result digits, and rows with an empty result are
' skipped. S_TJ_hiscwei cuts a 2-, 3- or 5-digit slice from each result, keeps the last N periods
' picked in Cmb_d_q, and counts how often each period's slice or distinct-digit set appeared in
' earlier shown periods. S_TJ_anynum goes over every period and tallies, for each digit 0 to 9,
' occurrences, rate, deviation from 10%, gaps and streaks within a slice whose bounds come from
' F_tjcs. S_TJ_weiHe lists the sums, or their last digits, for every 2-, 3- or 4-position
' combination of a five-digit result, and marks values equal to the row above. The first and third
' share the Cmb_d_q window rule and the Bar progress bar, and each method ends by appending
' summary rows below the data.
Imports System.Math
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits Form

    '    ═══════════════════════════════════════
    ' ─ ─ ─ ─ ─ ─ ─ 走   势   重  现   图 ─ ─ ─ ─ ─ ─ ─ ─ ─ ─ ─
    ' 【type】x:N码形态；范围【2-5】
    ' 【TJ type】t=0  【二码奖号重现】
    ' 【TJ type】t=1  【二码尾组重现】
    ' 【TJ type】t=2  【三码奖号重现】
    ' 【TJ type】t=3  【三码尾组重现】
    ' 【TJ type】t=4  【五码奖号重现】
    ' 【TJ type】t=5  【五码尾组重现】
    Private Sub S_TJ_hiscwei(ByVal x As Int32, ByVal t As Int32)
        '初始化统计表
        Dgw_v.RowCount = 0
        ' Rows and columns are cleared before any exit, so the early return for five digits below
        ' leaves an empty grid rather than the previous table.
        Dgw_v.ColumnCount = 0
        ' 设置变量默认值
        Dim d As Int32
        Dim i As Int32, j As Int32
        Dim k As Int32                               '模1变量
        Dim s As Int32, m As Int32
        Dim p As Int32
        '===============================================
        Dim jh As Int32 = 0
        ' p_w_w ends up as the count of periods that have a result, and g_num as the window size;
        ' rows are shown only when their running index falls in the last g_num of those p_w_w
        ' periods.
        Dim p_w_w As Int32
        Dim g_num As Int32 = 0
        Dim qu1 As Int32
        Dim qu2 As Int32
        '初始化
        p_w_w = 0
        p = 0 : qu1 = 0 : qu2 = 0
        '获取区间
        If x = 2 Then
            ' qu1 is the Mid start and qu2 the length of the slice. For result "12345" and x=2,
            ' klot 1 gives "23" and other klot values give "45"; for x=3 the same klot split gives
            ' "123" or "345".
            If (klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11) Then
                qu1 = 2
                qu2 = 2
            Else
                qu1 = 4
                qu2 = 2
            End If
        ElseIf x = 3 Then
            If (klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11) Then
                qu1 = 1
                qu2 = 3
            Else
                qu1 = 3
                qu2 = 3
            End If
        ElseIf x = 5 Then
            ' With five digits, klot 0 or 3 returns here, after the grid has been cleared and
            ' before any column is built.
            If (klot = 0 Or klot = 3) Then
                Exit Sub
            Else
                qu1 = 1
                qu2 = 5
            End If
        End If
        '设置统计表头
        Dim c(5) As DataGridViewTextBoxColumn
        ' Six columns: period, slice, its distinct digits, how many distinct digits there are, the
        ' repeat count and the list of matching periods.
        For d = 0 To c.Length - 1
            c(d) = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Dgw_v.Columns.Add(c(d))
        Next
        '期号奖号
        Dgw_v.Columns(0).Width = 75
        Dgw_v.Columns(1).Width = 70
        Dgw_v.Columns(2).Width = 60
        Dgw_v.Columns(3).Width = 110
        Dgw_v.Columns(4).Width = 145
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(3).DividerWidth = 1
        ' With six columns, ColumnCount - 2 is column 4, the repeat-count column.
        Dgw_v.Columns(Dgw_v.ColumnCount - 2).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        '奖号对冲重现
        Dgw_v.Columns(2).HeaderText = "尾组"
        Dgw_v.Columns(3).HeaderText = "长度"
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(3).DefaultCellStyle.BackColor = Color.LightSteelBlue
        Dgw_v.Columns(3).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        '初始化提示信息
        Dim st_t() As String = {"【二码奖号重现】", "【二码尾组重现】", "【三码奖号重现】", "【三码尾组重现】", "【五码奖号重现】", "【五码尾组重现】"}
        Dim st_ty() As String = {"【二码奖号】", "【二码尾组】", "【三码奖号】", "【三码尾组】", "【五码奖号】", "【五码尾组】"}
        '检索【文件】总期数
        For d = 0 To Dgw_d.RowCount - 1
            ' This first pass only counts the periods that have a result, so the window below can
            ' be measured back from the newest of them.
            If Not Dgw_d.Rows(d).Cells(1).Value.ToString = Nothing Then
                p_w_w += 1
            End If
        Next
        '检索【文件】总期数
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            g_num = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            g_num = p_w_w
        Else
            g_num = Val(Cmb_d_q.Text)
        End If
        '---------------------------------------------------

        Dim qh As String = ""
        Dim jh1 As String = ""
        Dim weiz As String = ""
        Dim ws As String = ""
        ' qus is indexed by the number of distinct digits, 1 to x. Index 0 is never filled,
        ' because a shown slice has at least one digit.
        Dim qus(x) As Int32
        ''【1】循环所有符合范围期数，进行统计
        For d = 0 To Dgw_d.RowCount - 1
            weiz = ""
            If Not Dgw_d.Rows(d).Cells(1).Value.ToString = Nothing Then
                jh += 1
                ''** 获取开奖号码，分布计算
                '期号
                qh = Dgw_d.Rows(d).Cells(0).Value
                '奖号
                jh1 = Mid(Dgw_d.Rows(d).Cells(1).Value, qu1, qu2)
                ' w flags each digit present in the slice, so weiz lists the distinct digits in
                ' ascending order. For example, "303" gives "03" with length 2, and "553" gives
                ' "35".
                Dim w(9) As Int32
                For i = 1 To jh1.Length
                    w(Val(Mid(jh1, i, 1))) = 1
                Next
                For i = 0 To 9
                    If w(i) = 1 Then
                        weiz &= i.ToString
                    End If
                Next
                '尾组
                If jh > p_w_w - g_num Then
                    Dgw_v.Rows.Add(qh, jh1, weiz.PadLeft(x), weiz.Length)
                    qus(weiz.Length) += 1
                End If
            End If
        Next
        ''开始循环【统计】结果
        '进度栏初始化
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 20 rows, so its maximum is the row count divided by 20 plus
        ' one. For example, 50 rows give a maximum of 3, and the bar reaches 2.
        Bar.Maximum = Int(Dgw_v.RowCount / 20) + 1
        k = 0
        m = 0
        ' Each shown row is compared only with the rows above it, scanning upward. ws therefore
        ' lists the nearest earlier matches first, and the top row always gets 0 because it has
        ' nothing above it.
        For j = Dgw_v.RowCount - 1 To 0 Step -1
            k += 1
            d = 0
            ws = ""
            If j - 1 >= 0 Then
                ' Even t compares column 1, the slice in its drawn order. Odd t compares column 2,
                ' the sorted digit set, so slices "121" and "212" match because both reduce to
                ' "12".
                If t Mod 2 = 0 Then
                    For i = j - 1 To 0 Step -1
                        If Trim(Dgw_v.Rows(j).Cells(1).Value.ToString) = Trim(Dgw_v.Rows(i).Cells(1).Value.ToString) Then
                            d += 1
                            ws = ws & Dgw_v.Rows(i).Cells(0).Value & ","
                        End If
                    Next
                ElseIf t Mod 2 = 1 Then
                    For i = j - 1 To 0 Step -1
                        If Trim(Dgw_v.Rows(j).Cells(2).Value.ToString) = Trim(Dgw_v.Rows(i).Cells(2).Value.ToString) Then
                            d += 1
                            ws = ws & Dgw_v.Rows(i).Cells(0).Value & ","
                        End If
                    Next
                End If
            End If
            ' m counts the rows that repeat at least once, and gives the overall repeat rate shown
            ' in the summary.
            If d > 0 Then
                m += 1
            End If
            Dgw_v.Rows(j).Cells(4).Value = d
            Dgw_v.Rows(j).Cells(5).Value = ws
            '进度栏值设置
            If (k Mod 20) = 0 Then
                p += 1
                Bar.Value = p
            End If
        Next
        '关键数据，红色标记
        For i = 0 To Dgw_v.RowCount - 1
            ' Any row whose slice or set has occurred before gets its count shown in red.
            If Dgw_v.Rows(i).Cells(4).Value > 0 Then
                Dgw_v.Rows(i).Cells(4).Style.ForeColor = Color.Red
            End If
        Next

        For d = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(d).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(d).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' This runs after the loop that centres every column, so only the period-list column ends
        ' up left-aligned.
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' After the comparison loop, k equals the number of shown data rows, which is what the
        ' headers report as the period span.
        Dgw_v.Columns(4).HeaderText = "近[" & k & "]期内" & vbNewLine & st_t(t) & "次数"
        Dgw_v.Columns(5).HeaderText = "近[" & k & "]期内" & vbNewLine & st_t(t) & "期期号"
        Dim qus_st As String = ""
        Dim qus_bl As String = ""
        For i = 1 To qus.Length - 1
            ' Each line gives the rows with i distinct digits and their share of k. With no rows
            ' k is 0 and the shares show as 0%.
            qus_st &= "【" & i.ToString & "】:" & qus(i).ToString.PadLeft(4) & " " & Format(qus(i) / Math.Max(k, 1) * 100, "0").PadLeft(3) & "%" & vbNewLine
        Next
        ' For example, 12 repeating rows out of k=50 give "  24%". When k is 0, Max keeps the
        ' divisor at 1.
        qus_bl = Format(m / Math.Max(k, 1) * 100, "0").PadLeft(4) & "%"
        '添加特别说明
        Dgw_v.Rows.Add("开奖期")
        Dgw_v.Rows.Add("数据:", "", "", "长度/次数/比率", "重出比率", "          功能说明")
        Dgw_v.Rows.Add("统计期数: " & k, "", "", qus_st, qus_bl, "    检验当期开出的" & st_ty(t) & ",在选定的开奖历史范围内是否整体重现。")
        ' The taller last row leaves room for the multi-line qus_st text, which has one line per
        ' distinct-digit count.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Height = 70

        ' Only the last two rows, the caption row and the figures row, are shaded; the "开奖期" row
        ' above them keeps the default colours.
        For s = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 2 Step -1
            For i = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(s).Cells(i).Style.BackColor = Color.Khaki
            Next
        Next
        '恢复【进度栏】预设值
        Bar.Value = 0
        Bar.Visible = False
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ' 【s】 统计位置，[0]为所有号码
    ' 【star】支持星数10码，2星-5星
    Private Sub S_TJ_anynum(ByVal s As Int32, ByVal star As Int32)
        '-------------------------------------------------
        S_addcolu_tj(8)          '函数参数：统计列数
        '-------------------------------------------------
        Dim i As Int32, j As Int32
        Dim s_num As Int32
        Dim s_numj As Int32
        Dim qw As String

        Dim p As Int32
        Dim qw_element As String
        Dim qp_st As Int32, qp_ed As Int32

        s_num = 0

        ' Index 0 and index 1 of F_tjcs(star) are used as the Mid start and length of the slice
        ' taken from every result.
        qp_st = F_tjcs(star)(0)
        qp_ed = F_tjcs(star)(1)
        qw_element = ""
        ' The first-column caption depends on s, klot and star. Combinations with no matching
        ' branch leave it empty.
        If s = 0 Then
            qw_element = star & "星出号"
        ElseIf s = 1 Then
            If klot = 0 Or klot = 2 Or klot = 3 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                If star = 2 Then
                    qw_element = "十位出号"
                ElseIf star = 3 Then
                    qw_element = "百位出号"
                ElseIf star = 5 Then
                    qw_element = "万位出号"
                End If
            Else
                If star = 2 Then
                    qw_element = "千位出号"
                ElseIf star = 3 Then
                    qw_element = "万位出号"
                ElseIf star = 5 Then
                    qw_element = "万位出号"
                End If
            End If
        ElseIf s = 2 Then
            If klot = 0 Or klot = 2 Or klot = 3 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                If star = 2 Then
                    qw_element = "个位出号"
                ElseIf star = 3 Then
                    qw_element = "十位出号"
                ElseIf star = 5 Then
                    qw_element = "千位出号"
                End If
            Else
                If star = 2 Then
                    qw_element = "百位出号"
                ElseIf star = 3 Then
                    qw_element = "十位出号"
                ElseIf star = 5 Then
                    qw_element = "千位出号"
                End If
            End If
        ElseIf s = 3 Then
            If klot = 0 Or klot = 2 Or klot = 3 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                If star = 3 Then
                    qw_element = "个位出号"
                ElseIf star = 5 Then
                    qw_element = "百位出号"
                End If
            Else
                If star = 3 Then
                    qw_element = "千位出号"
                ElseIf star = 5 Then
                    qw_element = "百位出号"
                End If
            End If
        ElseIf s = 4 Then
            qw_element = "十位出号"
        ElseIf s = 5 Then
            qw_element = "个位出号"
        End If

        '创建表头
        Dim stotal(8) As String
        stotal(0) = qw_element
        stotal(1) = "出现次数"
        stotal(2) = "目前概率"
        stotal(3) = "理论概率"
        stotal(4) = "偏差指数"
        stotal(5) = "最大遗漏"
        stotal(6) = "当前遗漏"
        stotal(7) = "最大连出"
        stotal(8) = "当前连出"
        For i = 0 To stotal.Length - 1
            Dgw_v.Columns(i).HeaderText = stotal(i)
            Dgw_v.Columns(i).DividerWidth = 1
        Next
        '创建统计变量

        Dim a(9) As Int32                                   '出现次数
        Dim b(9) As Int32                                   '遗漏期数
        Dim c(9) As Int32                                   '最大遗漏
        Dim k(9) As Int32                                   '连出期数
        Dim z(9) As Int32                                   '最大连出
        For j = 0 To Dgw_d.RowCount - 1
            qw = ""
            If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                s_num += 1
                qw = Mid(Dgw_d.Rows(j).Cells(1).Value.ToString, qp_st, qp_ed)
                '统计前的初始化
                Dim re(9) As Int32
                ' With s = 0, every digit in the slice adds to a, so a repeated digit counts
                ' twice, while re marks it only once. Otherwise only the digit at position s
                ' inside the slice is taken.
                If s = 0 Then
                    For i = 1 To qw.Length
                        Dim qw_element_st As Int32 = Val(Mid(qw, i, 1))
                        a(qw_element_st) += 1
                        re(qw_element_st) = 1
                    Next
                Else
                    Dim qw_element_st As Int32 = Val(Mid(qw, s, 1))
                    a(qw_element_st) += 1
                    re(qw_element_st) = 1
                End If
                '统计过程函数
                For i = 0 To 9
                    If re(i) = 1 Then
                        '最大遗漏
                        If b(i) >= c(i) Then
                            c(i) = b(i)
                        End If
                        b(i) = 0
                        '------------------
                        k(i) += 1

                    ElseIf re(i) = 0 Then
                        ' z takes streaks closed by a miss here; a streak still running is added after the loop.
                        If k(i) >= z(i) Then
                            z(i) = k(i)
                        End If
                        k(i) = 0
                        '------------------
                        b(i) += 1
                    End If
                Next
            End If
        Next
        '统计过程函数
        Dim op(7) As String
        For i = 0 To 7
            op(i) = ""
        Next
        ' s_numj keeps the real period count for the footer, while s_num is raised to 1 only so
        ' the rate divisions below cannot divide by zero.
        s_numj = s_num
        If s_num = 0 Then
            s_num = 1
        End If
        If s_num = 0 Then
            s_num = 1
        End If
        For i = 0 To 9
            op(0) = a(i).ToString                                                '出现次数
            ' For example, with s = 0, star = 3 and 100 periods, a digit seen 36 times scores 36 /
            ' 300 = 12.000%; with one position (s > 0) the divisor is just the period count.
            op(1) = Format(a(i) / (s_num * If(s = 0, star, 1)) * 100, "0.000")                 '目前概率
            op(2) = "10.000"                                                '理论概率
            If s = 0 Then
                ' Deviation is the rate minus the 10% expected for ten digits. The 12% above gives
                ' 2.000, and a negative value means the digit appeared less often than expected.
                op(3) = Format(((a(i) / (s_num * star)) - 0.1) * 100, "0.000")    '偏差指数
            Else
                op(3) = Format(((a(i) / s_num) - 0.1) * 100, "0.000")    '偏差指数
            End If
            ' Gaps and streaks still open at the newest period are folded into the maxima here,
            ' since the loop only records them when they close.
            If b(i) > c(i) Then
                c(i) = b(i)
            End If
            If k(i) > z(i) Then
                z(i) = k(i)
            End If
            op(4) = c(i).ToString                                                '最大遗漏
            op(5) = b(i).ToString                                                '当前遗漏
            ' Both streak figures are reduced by one, so they count repeats after the first hit. A
            ' digit seen in the last three periods has k = 3 and shows 2, and a single hit shows
            ' 0.
            If z(i) > 0 Then
                z(i) = z(i) - 1
            End If
            op(6) = z(i).ToString                                                '最大连出
            If k(i) > 0 Then
                k(i) = k(i) - 1
            End If
            op(7) = k(i).ToString                                                '当前连出
            Dgw_v.Rows.Add(i, _
                           op(0), _
                           op(1) & "%", _
                           op(2) & "%", _
                           op(3), _
                           op(4), _
                           op(5), _
                           op(6), op(7))

        Next
        '显示负数偏差
        For p = 0 To 9
            If Mid(Dgw_v.Rows(p).Cells(4).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows(p).Cells(4).Style.BackColor = Color.Green
            End If
        Next
        '特别说明
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计期数", "最近:" & s_numj & "期", "", "", "-为次数偏少")


    End Sub

    '  【wh】 尾数和位置偏移 
    ' 【w】 个数选择
    ' 【w】=2发生2位尾数和
    ' 【hw】行尾值设置
    ' hw=0  和值
    '*hw=1  和尾数
    '--------------------------------------------------------------
    Private Sub S_TJ_weiHe(ByVal w As Int32, ByVal hw As Int32)
        '初始化统计表
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' 设置变量默认值
        Dim i As Int32, j As Int32, d As Int32, g As Int32, k As Int32, f As Int32
        Dim w_i As Int32, w_s As Int32, w_b As Int32, w_q As Int32     '循环所用指针
        Dim g_num As Int32 = 0
        Dim weihzs As Int32, p_w_w As Int32, r_h As Int32             '开奖期数，重出期数
        Dim u As Int32, v As Int32, y As Int32, x As Int32
        r_h = 0 : f = 0
        '选择规则
        If w = 2 Or w = 3 Then
            g = 10
        ElseIf w = 4 Then
            g = 5
        End If
        '设置统计表头
        Dim c(g + 2) As DataGridViewTextBoxColumn
        For i = 0 To c.Length - 1
            c(i) = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Dgw_v.Columns.Add(c(i))
        Next
        '期号奖号
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(1).DividerWidth = 1

        '统计表填充
        Dim st(g) As String
        ' Labels use 1-based positions in ascending nested order: for w = 2 that is "1+2", "1+3"
        ' through "4+5". The fill loops below follow the same order, so each value lands under its
        ' label.
        If w = 2 Then
            ' type=31 二码和值 十位+个位
            For i = 1 To 5
                For j = 1 To 5
                    If j > i Then
                        f += 1
                        st(f - 1) = i.ToString & "+" & j.ToString
                    End If
                Next
            Next
        ElseIf w = 3 Then
            For i = 1 To 5
                For j = 1 To 5
                    For y = 1 To 5
                        If j > i And y > j Then
                            f += 1
                            st(f - 1) = i.ToString & "+" & j.ToString & "+" & y.ToString
                        End If
                    Next
                Next
            Next
        ElseIf w = 4 Then
            For i = 1 To 5
                For j = 1 To 5
                    For y = 1 To 5
                        For d = 1 To 5
                            If j > i And y > j And d > y Then
                                f += 1
                                st(f - 1) = i.ToString & "+" & j.ToString & "+" & y.ToString & "+" & d.ToString
                            End If
                        Next
                    Next
                Next
            Next
        End If
        '统计表头赋值
        For j = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Columns(j).HeaderText = st(j - 2)
        Next
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).HeaderText = "重出"
        Dgw_v.Columns(Dgw_v.ColumnCount - 2).DividerWidth = 1
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.ForeColor = Color.Blue

        '初始化变量
        g_num = 0 : weihzs = 0
        '检索《文件》总期数
        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = Nothing Then
                g_num += 1
            End If
        Next
        '检索【文件】总期数
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            p_w_w = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            p_w_w = g_num
        Else
            p_w_w = Val(Cmb_d_q.Text)
        End If
        '-------------------------------------------------------------------------------
        '进度初始化
        Bar.Value = 0 : Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        '######查找每期可能的尾数和 ###################################################
        Dim qh As String = "", jh As String = ""
        r_h = 0
        For i = 0 To Dgw_d.RowCount - 1
            qh = ""
            jh = ""
            '进度栏
            x += 1
            '----------------------------------------------------------------
            ''循环寻找统计期对照
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = Nothing Then
                weihzs += 1
                qh = Dgw_d.Rows(i).Cells(0).Value
                jh = Dgw_d.Rows(i).Cells(1).Value
                ' jh_w holds the result digits by position, with character u stored at index u -
                ' 1. A result shorter than five digits leaves the rest at 0.
                Dim jh_w(4) As Int32
                Dim w1 As Int32 = 0
                Dim w2 As Int32 = 0
                For u = 1 To jh.Length
                    v = Val(Mid(jh, u, 1))
                    w1 += 1
                    jh_w(w1 - 1) = v
                Next
                w1 = 0
                ' Only the last p_w_w periods that have a result are shown. r_h is the index of
                ' the row just added, so cell writes use r_h - 1.
                If weihzs > g_num - p_w_w Then
                    r_h += 1
                    Dgw_v.Rows.Add(qh, jh)
                    w2 = 0
                    w1 = 0
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    '类型1：  2位尾数和
                    If w = 2 Then
                        For w_s = 0 To 4
                            w2 = 0
                            For w_i = 0 To 4
                                If w_i > w_s Then
                                    w1 += 1
                                    w2 = jh_w(w_s) + jh_w(w_i)
                                    ' 尾数运算
                                    If hw = 1 Then
                                        w2 = w2 Mod 10
                                    End If
                                    Dgw_v.Rows(r_h - 1).Cells(w1 + 1).Value = w2

                                End If
                            Next
                        Next
                    ElseIf w = 3 Then
                        For w_s = 0 To 4
                            w2 = 0
                            For w_i = 0 To 4
                                For w_b = 0 To 4
                                    If w_i > w_s And w_b > w_i Then
                                        w1 += 1
                                        ' For example, positions 1+2+3 of 3,8,5,0,9 sum to 16,
                                        ' which hw = 1 reduces to 6.
                                        w2 = jh_w(w_s) + jh_w(w_i) + jh_w(w_b)
                                        ' 尾数运算
                                        If hw = 1 Then
                                            w2 = w2 Mod 10
                                        End If
                                        Dgw_v.Rows(r_h - 1).Cells(w1 + 1).Value = w2
                                    End If
                                Next
                            Next
                        Next
                    End If
                    If w = 4 Then
                        For w_s = 0 To 4
                            w2 = 0
                            For w_i = 0 To 4
                                For w_b = 0 To 4
                                    For w_q = 0 To 4
                                        If w_i > w_s And w_b > w_i And w_q > w_b Then
                                            w1 += 1
                                            w2 = jh_w(w_s) + jh_w(w_i) + jh_w(w_b) + jh_w(w_q)
                                            ' 尾数运算
                                            If hw = 1 Then
                                                w2 = w2 Mod 10
                                            End If
                                            Dgw_v.Rows(r_h - 1).Cells(w1 + 1).Value = w2
                                        End If
                                    Next
                                Next
                            Next
                        Next
                    End If
                End If
            End If
            '进度栏
            If (x Mod 100) = 0 Then
                k += 1
                Bar.Value = k
            End If
        Next
        '最后检测和红色显示
        If Dgw_v.RowCount > 0 Then
            ' Each row from the second one down is compared with the row directly above, one
            ' combination column at a time; f counts the equal values. The top row gets no repeat
            ' count.
            For i = 1 To Dgw_v.RowCount - 1
                f = 0
                For j = 2 To Dgw_v.ColumnCount - 2
                    If Dgw_v.Rows(i).Cells(j).Value = Dgw_v.Rows(i - 1).Cells(j).Value Then
                        f += 1
                        Dgw_v.Rows(i).Cells(j).Style.ForeColor = Color.Red
                    End If
                Next
                Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Value = f
                '特殊显示最后一创重现的组
                If f > 0 Then

                    Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Style.ForeColor = Color.Red
                    Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Style.Font = New Font("宋体", 9, FontStyle.Bold)
                End If
            Next
        End If
        '---------------------------------------------------
        For d = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(d).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(d).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' Sorting by period happens after the marking, so the red marks and counts refer to the
        ' order the rows had in Dgw_d.
        Dim sortDirection As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sortDirection)
        ''添加最后说明
        Dgw_v.Rows.Add()
        For i = 2 To Dgw_v.ColumnCount - 1
            If i < (Dgw_v.ColumnCount - 1) Then
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = st(i - 2)
            End If
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = "重出"
        '恢复【进度栏】预设值
        Bar.Value = 0 : Bar.Visible = False
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

End Class
