' Back-tests seven digit-picking formulas on a two-digit slice of past results. For each row of
' Dgw_d in the chosen window, it builds a nine-character input from three earlier rows and passes
' it to the F_JH_* functions, which each return a digit string. It then marks in Dgw_v whether
' that row's own digits hit (√) or miss (×) each string. Dgw_v is rebuilt from scratch: a
' period/result pair followed by seven formula/mark pairs. Parameters come from fm_set, the window
' size from Cmb_d_q, and klot chooses which result characters are read. Run counters filled during
' the loop feed the summary rows added at the end.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form


#Region "JH 两星系列公式 20位"
    '生成第2码 两星复式 20位组数
    Private Sub S_2xJH_Nsec()

        Dim fori As Integer '-----------------外层循环
        Dim forj As Integer '-----------------内层循环
        Dim fork As Integer
        Dim kcs_w, kcs_d As Integer
        Dim i, j, k As Integer
        Dim kc, l1, ge1, q9, w_s7, c1, ft_h1, fine As Integer
        Dim an_js() As String

        i = 0
        j = 0
        k = 0
        kcs_d = 0 '------------------------------手动验证统计期数
        kcs_w = 0
        Dim kudw_js As Integer
        kudw_js = 0

        Dim a0, a11, a6, a7, q3, qs, qj, qmt, qlx, q_w, q_w1, q_z As String
        Dim w_s As Integer

        ' Walks up from the bottom to find the last row with a result and sets kudw_js one past
        ' it, so the main loop also visits the first empty row after the data. For example, with
        ' 10 rows of which rows 0..7 hold results, kudw_js becomes 8. kudw_js never exceeds
        ' RowCount - 1, and it stays 0 if no row before the last one holds a result.
        For w_s = Dgw_d.RowCount - 1 To 0 Step -1 '------------------------建立数组行数 降序 除去可能存在的空白行
            If Dgw_d.Rows(w_s).Cells(1).Value.ToString <> Nothing Then
                If w_s + 1 <= Dgw_d.RowCount - 1 Then
                    kudw_js = w_s + 1
                    Exit For
                End If
            End If

        Next

        a0 = ""
        a11 = ""
        ' This is the input used for rows 0..2, which lack three earlier rows; from row 3 on it is
        ' rebuilt from the grid.
        q3 = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        a7 = ""
        qj = ""
        a6 = ""
        qs = ""
        kc = 0

        ' kc is the 1-based start of the three result characters read per row: 1 for these klot
        ' values and 3 for any other.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            kc = 1

        Else
            kc = 3

        End If

        ' This only sets the caption of column 1; qj is later reused to hold a single digit.
        If klot = 0 Or klot = 3 Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            qj = "十/个位"
        Else
            qj = "千/百位"
        End If

        ' Dgw_v is cleared and rebuilt with 16 columns: 0 is the period, 1 is the result, and
        ' pairs 2/3 through 14/15 each hold a formula output and its √/× mark.
        With Dgw_v
            .RowCount = 0
            .ColumnCount = 0

            Dim Col_v(15) As DataGridViewTextBoxColumn
            For i = 0 To Col_v.Length - 1
                Col_v(i) = New DataGridViewTextBoxColumn
                .Columns.Add(Col_v(i)) '-----动态添加列
            Next

            .Columns.Item(0).Width = 65
            .Columns.Item(1).Width = 65

            .Columns.Item(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns.Item(1).DefaultCellStyle.BackColor = Color.Bisque
            .Columns.Item(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns.Item(0).DividerWidth = 1  '------------与变量相关

            .Columns.Item(0).HeaderText = "期号" '----------与变量相关
            .Columns.Item(1).HeaderText = "开奖结果" & ControlChars.CrLf & qj
            .Columns.Item(8).Width = 100

            ' a7 is written only into the plain rows for the newest periods in the loop below, and
            ' it is non-empty only when KJHSDAKW is 0.
            If KJHSDAKW = 0 Then
                a7 = "[未注册]"
            End If
            For i = 0 To .ColumnCount - 1

                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable

            Next

            Dim sdir1 As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
            .Sort(.Columns(0), sdir1)

        End With

        '------------------------------------------计算验证区

        For i = 0 To Dgw_d.RowCount - 1 '-------------计算总行数

            ' j counts rows whose result cell is non-empty, because VB compares a String with
            ' Nothing as with the empty string.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                j = j + 1

            End If

        Next i

        ' k is the window size: only the last k rows with a result are evaluated. Empty or "-----"
        ' gives 50 and "全部" gives all j rows. Other text goes through Val, so non-numeric text
        ' gives 0, which leaves no row evaluated.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            k = 50

        ElseIf Cmb_d_q.Text = "全部" Then
            k = j
        Else
            k = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' The bar steps once per 100 rows visited, so RowCount / 100 + 1 steps is enough. For
        ' example, 250 rows give Maximum 3, and the bar ends at 2.
        Bar.Maximum = Int((Dgw_d.RowCount) / 100) + 1  '------Bar.Maximum 只能是整数，要特别留意

        ' Every array has seven slots, one per formula. o_zh counts √ marks in the summary pass,
        ' and i_canshu holds the seven length parameters.
        Dim o_qs(6), o_js(6), o_zh(6), o_dh(6), o_js2(6), i_canshu(6) As Integer
        ' This runs before the combo boxes are read, so anything it changes in them is picked up
        ' by the next lines.
        If fm_set.F_SetYN(2) > 0 Then
            fm_set.S_cal_default(2) '-----------------------------------默认参数的输出程序
        End If
        ' Val turns blank or non-numeric combo text into 0.
        i_canshu(0) = Val(fm_set.ComboBox1.Text) '----------------全部排除参数
        i_canshu(1) = Val(fm_set.ComboBox2.Text)  '-----------------全部胆码参数
        i_canshu(2) = Val(fm_set.ComboBox11.Text) '------------复式参数
        i_canshu(3) = Val(fm_set.ComboBox9.Text)  '------------垃圾参数
        i_canshu(4) = Val(fm_set.ComboBox3.Text) '------------位杀参数
        i_canshu(5) = Val(fm_set.ComboBox4.Text) '------------位胆参数
        i_canshu(6) = Val(fm_set.ComboBox12.Text) '------------形态杀码参数

        Dim st_w(2) As String '-----------定义杀形态的相关数组
        st_w(0) = fm_set.ComboBox42.Text ' '--位杀
        st_w(1) = fm_set.ComboBox39.Text ' '--位胆
        st_w(2) = fm_set.ComboBox14.Text '--形态

        Dim st_w2(6) As String
        st_w2(0) = "通位杀"
        st_w2(1) = "通位胆"
        st_w2(2) = "杀复式"
        st_w2(3) = "杀垃圾"

        ' Each caption carries the chosen position or shape in brackets. The same seven labels are
        ' reused for the header and for the repeated label row above the summary.
        st_w2(4) = "位杀" & ControlChars.CrLf & "[" & st_w(0) & "]"
        st_w2(5) = "位胆" & ControlChars.CrLf & "[" & st_w(1) & "]"
        st_w2(6) = "杀形态" & ControlChars.CrLf & "[" & st_w(2) & "]"
        ' This runs for i = 3, 5, ..., 15, seven passes. w_s7 starts at 0 as a VB local, so column
        ' 2 gets st_w2(0) and column 14 gets st_w2(6).
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2

            w_s7 = w_s7 + 1
            Dgw_v.Columns(i - 1).HeaderText = st_w2(w_s7 - 1)
            Dgw_v.Columns(i).HeaderText = "验证"
            Dgw_v.Columns(i).Width = 44
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Red

        Next

        ' Dividers go after odd columns 1..13, which separates each formula/mark pair, and the
        ' formula columns 2..14 are drawn blue.
        For i = 1 To Dgw_v.ColumnCount - 2 Step 2

            Dgw_v.Columns(i).DividerWidth = 1  '------------与变量相关
            Dgw_v.Columns(i + 1).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(i + 1).DefaultCellStyle.BackColor = Color.LightBlue

        Next

        Dim sws(1) As Integer

        ' sws holds a 0-based index into the two-digit string a6: 0 for 十位 and 1 for 个位. Any other
        ' text keeps 0, the first digit.
        For c1 = 0 To 1
            If st_w(c1) = "十位" Then
                sws(c1) = 0
            ElseIf st_w(c1) = "个位" Then
                sws(c1) = 1
            End If
        Next

        w_s7 = 0 '---------------总数
        Dim tzws_st As Integer

        Dim k_az As Integer '----------按正序统计输出结果
        ' The loop visits rows 0..kudw_js in ascending order. k_az counts every visited row,
        ' including those skipped below.
        For fori = 0 To kudw_js '---------------欲计算的总行数
            k_az = k_az + 1

            If Dgw_d.Rows(fori).Cells(1).Value.ToString <> Nothing Then
                kcs_w = kcs_w + 1 '-------------手动验证统计期数
            End If

            a0 = ""
            a11 = ""
            ' This skips rows until only the last k rows with a result remain. For example, with j
            ' = 200 and k = 50, rows whose kcs_w is 1..150 are skipped. Evaluation starts at the
            ' 151st result and includes the empty row after the data, where kcs_w stays 200.
            If kcs_w <= j - k Then
                GoTo 112
            End If


            If fori > 2 Then ' '------提高运算效率，减少运算数据
                ' The input is three characters from kc in rows fori-1, fori-3 and fori-2, in that
                ' order, for nine characters in all. l1 is the third character of row fori-2 taken
                ' mod 2, regardless of kc, and is later passed to F_Sort_Delkr.
                q3 = Mid(Dgw_d.Rows(fori - 1).Cells(1).Value.ToString, kc, 3) + Mid(Dgw_d.Rows(fori - 3).Cells(1).Value.ToString, kc, 3) + Mid(Dgw_d.Rows(fori - 2).Cells(1).Value.ToString, kc, 3)
                l1 = Val(Mid(Dgw_d.Rows(fori - 2).Cells(1).Value.ToString, 3, 1)) Mod 2 ' '常规数字分析，奇偶数
            End If

            ' ReDim gives fresh strings for every row. Even slots hold formula output, and each
            ' odd slot holds the mark for the slot before it.
            ReDim an_js(13)

            a0 = Dgw_d.Rows(fori).Cells(0).Value.ToString
            ' For example, with result "12345" and kc = 3, a11 is "345" and a6 is "45"; with kc =
            ' 1, a11 is "123" and a6 is "23".
            a11 = Mid(Dgw_d.Rows(fori).Cells(1).Value.ToString, kc, 3)
            a6 = Mid(a11, 2, 2)

            ' qs and qj are the single digits of a6 checked by position kill and position dan; qj
            ' no longer holds the caption set earlier.
            qs = Mid(a6, sws(0) + 1, 1)
            qj = Mid(a6, sws(1) + 1, 1)


            ' Every call takes q3 and a length parameter, and dan, compound, junk and position dan
            ' also receive the kill output an_js(0).
            an_js(0) = F_JH_AllKill(q3, i_canshu(0))  ' '通用杀函数

            an_js(2) = F_JH_AllDan(q3, an_js(0), i_canshu(1))  ' '通用胆函数

            an_js(4) = F_JH_Fushi_2x(q3, an_js(0), i_canshu(2))  ' '复式杀函数

            an_js(6) = F_JH_Laji_2x(q3, an_js(0), i_canshu(3)) ' '杀垃圾

            an_js(8) = F_JH_DWKill(q3, i_canshu(4), st_w(0)) ' '通位杀

            an_js(10) = F_JH_DWDan(q3, an_js(0), i_canshu(5), st_w(1))  ' '通位胆函数
            ' When both settings name the same position, the position-kill output is appended to
            ' the second argument, replacing the result of the call above.
            If st_w(0) = st_w(1) Then ' '-----如果位杀与位胆一样，就增加此条件
                an_js(10) = F_JH_DWDan(q3, an_js(0) & an_js(8), i_canshu(5), st_w(1))
            End If

            an_js(12) = F_JH_Kxt_2x(q3, i_canshu(6), st_w(2))  ' '杀形态

            If st_w(0) = st_w(1) Then  ' '-----如果位杀与位胆一样，就增加此条件
                ' F_Sort_Delkr receives the same second-argument string used above, the
                ' position-dan parameter and the parity l1.
                an_js(10) = KFun.F_Sort_Delkr(an_js(10), an_js(0) & an_js(8), i_canshu(5), l1)
            Else
                an_js(10) = KFun.F_Sort_Delkr(an_js(10), an_js(0), i_canshu(5), l1)
            End If

            '-----------------------结果 全杀
            ge1 = 0

            ' The mark is × as soon as any digit of a6 appears anywhere in the kill string. Exit
            ' For leaves only the inner loop, but ge1 is already set. For example, a6 "45" with
            ' kill "538" gives ×.
            For fork = 1 To a6.Length
                q9 = an_js(0).Length
                For forj = 1 To q9
                    If Mid(a6, fork, 1) = Mid(an_js(0), forj, 1) Then
                        ge1 = 1
                        Exit For
                    End If
                Next
            Next

            If ge1 > 0 Then
                an_js(1) = "×"
            Else
                an_js(1) = "√"
            End If


            '------------------------结果 全胆

            ge1 = 0

            ' The rule is reversed here: √ when at least one digit of a6 is in the dan string, and
            ' × when none is, so an empty dan string gives ×.
            For fork = 1 To a6.Length
                q9 = an_js(2).Length
                For forj = 1 To q9
                    If Mid(a6, fork, 1) = Mid(an_js(2), forj, 1) Then
                        ge1 = 1
                        Exit For
                    End If
                Next
            Next

            If ge1 = 0 Then
                an_js(3) = "×"
            Else
                an_js(3) = "√"
            End If

            '-----计算 复式

            q_w = ""
            q_w1 = ""

            qmt = Mid(a6, 1, 1)
            qlx = Mid(a6, 2, 1)

            ' The junk string is split into a first-digit part and a second-digit part by
            ' parameter. A value of 12 takes characters 1-3 and 5-8, and 20 takes 1-4 and 6-10.
            ' Any other value leaves both parts empty, so the junk mark is always √.
            If i_canshu(3) = 12 Then
                q_w = Mid(an_js(6), 1, 3)
                q_w1 = Mid(an_js(6), 5, 4)
            ElseIf i_canshu(3) = 20 Then
                q_w = Mid(an_js(6), 1, 4)
                q_w1 = Mid(an_js(6), 6, 5)
            End If

            ge1 = 0

            '----------------按要求排序
            q_z = KFun.F_sortstr(a6, 2)

            ' ge1 counts every matching position pair, not distinct digits, and × requires ge1 to
            ' equal the length of q_z. For example, q_z "45" against "4567" gives 2 and so ×,
            ' while against "467" it gives 1 and so √.
            For fork = 1 To q_z.Length
                q9 = an_js(4).Length
                For forj = 1 To q9
                    If Mid(q_z, fork, 1) = Mid(an_js(4), forj, 1) Then
                        ge1 = ge1 + 1
                    End If
                Next
            Next

            If ge1 = q_z.Length Then

                an_js(5) = "×"
            Else
                an_js(5) = "√"
            End If

            '-----------------垃圾 删除
            ge1 = 0

            ' The mark is × only when qmt is in the first part and qlx is in the second part. Each
            ' part adds at most 1 because of Exit For.
            q9 = q_w.Length
            For forj = 1 To q9
                If Mid(q_w, forj, 1) = qmt Then
                    ge1 = ge1 + 1
                    Exit For
                End If
            Next

            q9 = q_w1.Length
            For forj = 1 To q9
                If Mid(q_w1, forj, 1) = qlx Then
                    ge1 = ge1 + 1
                    Exit For
                End If
            Next

            If ge1 = 2 Then
                an_js(7) = "×"
            Else
                an_js(7) = "√"
            End If

            '--------------------------------------------------杀位置 ge1 = 0
            ge1 = 0

            ' The mark is × when the digit at the position chosen by sws(0) appears in the
            ' position-kill string.
            q9 = an_js(8).Length


            For forj = 1 To q9
                If qs = Mid(an_js(8), forj, 1) Then
                    ge1 = 1
                    Exit For
                End If
            Next

            If ge1 > 0 Then
                an_js(9) = "×"
            Else
                an_js(9) = "√"
            End If


            '--------------------------------------------------胆位置 ge1 = 0
            ge1 = 0

            ' The mark is √ when the digit chosen by sws(1) appears in the position-dan string.
            q9 = an_js(10).Length
            For forj = 1 To q9
                If qj = Mid(an_js(10), forj, 1) Then
                    ge1 = 1
                    Exit For
                End If
            Next

            If ge1 = 0 Then
                an_js(11) = "×"
            Else
                an_js(11) = "√"
            End If
            ge1 = 0


            ' Dim with bounds inside the loop makes a new array on each pass, so the patterns
            ' below start empty for every row.
            Dim st_h(3) As String
            '-----------------------转化
            If st_w(2) = "奇偶" Then

                ' Each shape type maps a6 to a two-character code. The shape string is read as
                ' 2-character codes at steps of 3, and any match gives ×. For example, the parity
                ' of "47" is "10", which matches the first code of "10,01". Unknown shape text
                ' leaves ge1 at 0, which gives √.
                For c1 = 1 To a6.Length
                    st_h(0) = st_h(0) + (Val(Mid(a6, c1, 1)) Mod 2).ToString
                Next
                q9 = an_js(12).Length
                For forj = 1 To q9 Step 3
                    If Mid(an_js(12), forj, 2) = st_h(0) Then
                        ge1 = 1
                        Exit For
                    End If
                Next

            ElseIf st_w(2) = "大小" Then

                For c1 = 1 To a6.Length
                    ' Digits 5-9 map to 1 and digits 0-4 map to 0.
                    If Val(Mid(a6, c1, 1)) > 4 Then
                        st_h(1) = st_h(1) + "1"
                    Else
                        st_h(1) = st_h(1) + "0"
                    End If
                Next
                q9 = an_js(12).Length
                For forj = 1 To q9 Step 3
                    If Mid(an_js(12), forj, 2) = st_h(1) Then
                        ge1 = 1
                        Exit For
                    End If
                Next
            ElseIf st_w(2) = "质合" Then

                For c1 = 1 To a6.Length
                    st_h(2) = st_h(2) + KFun.F_zh_str(Mid(a6, c1, 1)).ToString
                Next
                q9 = an_js(12).Length
                For forj = 1 To q9 Step 3
                    If Mid(an_js(12), forj, 2) = st_h(2) Then
                        ge1 = 1
                        Exit For
                    End If
                Next

            ElseIf st_w(2) = "012" Then

                For c1 = 1 To a6.Length
                    ' Each digit maps to its remainder 0, 1 or 2.
                    st_h(3) = st_h(3) + (Val(Mid(a6, c1, 1)) Mod 3).ToString
                Next
                q9 = an_js(12).Length
                For forj = 1 To q9 Step 3
                    If Mid(an_js(12), forj, 2) = st_h(3) Then
                        ge1 = 1
                        Exit For
                    End If
                Next

            End If


            '--------------------------------------------------形态杀码 ge1 = 0

            If ge1 > 0 Then
                an_js(13) = "×"
            Else
                an_js(13) = "√"
            End If


            ' When KJHSDAKW is 1, every visited row is written in full. For any other value, the
            ' rows from kudw_js - 2 on get the plain form instead.
            If KJHSDAKW = 1 Then

                Dgw_v.Rows.Add(a0, a6)
                ' Here the run counters move only for rows that have a result.
                If Dgw_d.Rows(fori).Cells(1).Value.ToString <> Nothing Then
                For c1 = 1 To an_js.Length - 1 Step 2

                    ' Maps mark index 1,3,...,13 to counter slot 0..6. o_qs and o_js are the
                    ' current and longest miss runs; o_dh and o_js2 are the current and longest
                    ' hit runs. A longest run is updated when the opposite mark ends it, and
                    ' once more after the last row. A row without a result moves no run.
                    tzws_st = (c1 + 1) / 2 - 1
                    If an_js(c1) = "×" Then
                        If o_dh(tzws_st) >= o_js2(tzws_st) Then
                            o_js2(tzws_st) = o_dh(tzws_st)
                        End If
                        o_dh(tzws_st) = 0
                        o_qs(tzws_st) = o_qs(tzws_st) + 1
                    Else
                        If o_qs(tzws_st) >= o_js(tzws_st) Then
                            o_js(tzws_st) = o_qs(tzws_st)
                        End If
                        o_qs(tzws_st) = 0
                        o_dh(tzws_st) = o_dh(tzws_st) + 1
                    End If

                Next
                End If

                ' kcs_d counts only rows written with marks. A row without a result still shows
                ' its formula outputs in columns 2..14, with "?" in each mark column.
                If Dgw_d.Rows(fori).Cells(1).Value.ToString <> Nothing Then
                    kcs_d = kcs_d + 1 '-------------手动验证统计期数

                    For c1 = 2 To Dgw_v.ColumnCount - 1

                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1).Value = an_js(c1 - 2)

                    Next
                Else

                    For c1 = 2 To Dgw_v.ColumnCount - 2 Step 2

                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1).Value = an_js(c1 - 2)

                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1 + 1).Value = "?"

                    Next

                End If

            Else

                ' For example, kudw_js = 8 gives full rows up to fori 5, while rows 6, 7 and 8 get
                ' the plain form holding all three digits a11. Unlike the branch above, the run
                ' counters here move without checking for a result.
                If fori < kudw_js - 2 Then   '----新数据生成前来先不统计
                    Dgw_v.Rows.Add(a0, a6)
                    For c1 = 1 To an_js.Length - 1 Step 2

                        tzws_st = (c1 + 1) / 2 - 1
                        If an_js(c1) = "×" Then
                            If o_dh(tzws_st) >= o_js2(tzws_st) Then
                                o_js2(tzws_st) = o_dh(tzws_st)
                            End If
                            o_dh(tzws_st) = 0 '-------------------统计连错项目
                            o_qs(tzws_st) = o_qs(tzws_st) + 1
                        Else
                            If o_qs(tzws_st) >= o_js(tzws_st) Then
                                o_js(tzws_st) = o_qs(tzws_st)
                            End If
                            o_qs(tzws_st) = 0
                            o_dh(tzws_st) = o_dh(tzws_st) + 1
                        End If

                    Next

                    If Dgw_d.Rows(fori).Cells(1).Value.ToString <> Nothing Then
                        kcs_d = kcs_d + 1 '-------------手动验证统计期数

                        For c1 = 2 To Dgw_v.ColumnCount - 1

                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1).Value = an_js(c1 - 2)

                        Next
                    Else

                        For c1 = 2 To Dgw_v.ColumnCount - 2 Step 2

                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1).Value = an_js(c1 - 2)

                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c1 + 1).Value = "?"

                        Next

                    End If
                Else
                    Dgw_v.Rows.Add(a0, a11, a7) '--------待查询
                End If

            End If
112:
            ' Because k_az includes skipped rows, the bar tracks rows visited rather than rows
            ' evaluated.
            If k_az Mod 100 = 0 Then '----------程序员编写进度条长度的公式
                w_s7 = w_s7 + 1
                Bar.Value = w_s7
            End If
        Next
        ' For example, one slot reading √ √ × √ √ √ sets o_js2 to 2 when the × arrives, and only
        ' this pass raises it to 3.
        For c1 = 0 To 6
            If o_qs(c1) > o_js(c1) Then o_js(c1) = o_qs(c1)
            If o_dh(c1) > o_js2(c1) Then o_js2(c1) = o_dh(c1)
        Next
        Bar.Value = 0
        Bar.Visible = False

        With Dgw_v

            ' The last row of Dgw_v holds the newest visited period.
            If .RowCount > 0 Then
                For fork = 0 To Dgw_v.ColumnCount - 1
                    .Rows(Dgw_v.RowCount - 1).Cells(fork).Style.BackColor = Color.PaleGreen
                Next
            End If
            ' Stops before the last data row, so it is highlighted but not counted. Only a √ mark
            ' counts as a hit; slot (forj-1)/2-1 maps columns 3..15 to 0..6.
            For fori = 0 To Dgw_v.RowCount - 2 '---------------先算正确符号的总数
                For forj = 3 To Dgw_v.ColumnCount - 1 Step 2

                    ' × cells are recolored one by one, overriding the column's red text.
                    If Dgw_v.Rows(fori).Cells(forj).Value = "×" Then

                        Dgw_v.Rows(fori).Cells(forj).Style.ForeColor = Color.Black
                        Dgw_v.Rows(fori).Cells(forj).Style.BackColor = Color.LightGray

                    ElseIf Dgw_v.Rows(fori).Cells(forj).Value = "√" Then
                        o_zh((forj - 1) / 2 - 1) = o_zh((forj - 1) / 2 - 1) + 1
                    End If

                Next
            Next

            '-------------------verification grid last 2 line
            w_s7 = 0
            ' This repeats the formula/mark labels above the summary, in columns 2..14 and 3..15
            ' as in the header.
            .Rows.Add()

            For ft_h1 = 2 To Dgw_v.ColumnCount - 2 Step 2
                w_s7 = w_s7 + 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(ft_h1).Value = st_w2(w_s7 - 1)
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(ft_h1 + 1).Value = "验证"


            Next
            .Rows(Dgw_v.RowCount - 1).Height = 35


            For fork = 0 To Dgw_v.ColumnCount - 1
                .Rows(Dgw_v.RowCount - 1).Cells(fork).Style.ForeColor = Color.Black
                .Rows(Dgw_v.RowCount - 1).Cells(fork).Style.BackColor = Color.Gainsboro
            Next

            '-----------------------analysis
            .Rows.Add("", "长度参数")

            For ft_h1 = 2 To .ColumnCount - 1 Step 2

                ' Columns 2, 4, ..., 14 map to i_canshu(0..6) through ft_h1 / 2 - 1; for example,
                ' column 6 shows i_canshu(2).
                .Rows(.RowCount - 1).Cells(ft_h1).Value = i_canshu(ft_h1 / 2 - 1)

            Next
            .Rows.Add("统计期数")
            For ft_h1 = 3 To .ColumnCount - 1 Step 2

                ' The same count of evaluated rows is shown under all seven formulas.
                .Rows(.RowCount - 1).Cells(ft_h1).Value = kcs_d

            Next
            .Rows.Add("本页统计", "正确期数")
            For ft_h1 = 3 To .ColumnCount - 1 Step 2

                .Rows(.RowCount - 1).Cells(ft_h1).Value = o_zh((ft_h1 - 1) / 2 - 1)

            Next

            .Rows.Add("", "当前胜率")
            For ft_h1 = 3 To .ColumnCount - 1 Step 2

                ' Hit rate with no decimals. For example, 37 of 50 shows " 74%". With kcs_d at 0 it
                ' shows " 0%".
                .Rows(.RowCount - 1).Cells(ft_h1).Value = Format(o_zh((ft_h1 - 1) / 2 - 1) / Math.Max(kcs_d, 1) * 100, "0").PadLeft(2) & "%" '--改成显示百分比

            Next

            .Rows.Add()
            .Rows.Add("", "最大连错")
            For ft_h1 = 3 To .ColumnCount - 1 Step 2

                .Rows(.RowCount - 1).Cells(ft_h1).Value = o_js((ft_h1 - 1) / 2 - 1).ToString.PadLeft(3)

            Next

            .Rows.Add("", "最大连对")
            For ft_h1 = 3 To .ColumnCount - 1 Step 2

                .Rows(.RowCount - 1).Cells(ft_h1).Value = o_js2((ft_h1 - 1) / 2 - 1).ToString.PadLeft(3)

            Next

            ' This colors the last seven rows, from 最大连对 back to 长度参数, and leaves the gray label
            ' row as it is.
            For fine = .RowCount - 1 To .RowCount - 7 Step -1
                For fork = 0 To .ColumnCount - 1
                    .Rows(fine).Cells(fork).Style.BackColor = Color.Khaki
                Next
            Next
            '------------------analysis
            If .ColumnCount > 0 Then
                ' Moving the current cell to the bottom row brings the summary into view. This
                ' step is skipped when the grid has no columns.
                .CurrentCell = .Rows(.RowCount - 1).Cells(0)
            End If

        End With

    End Sub

#End Region

End Class
