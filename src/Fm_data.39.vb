' Builds a back-test table in Dgw_v that checks four number-killing methods against the draw
' history held in Dgw_d. S_3xJH_Nreg reads each method's length and mode from combo boxes on
' Fm_set, then walks Dgw_d row by row. For each of the latest N drawn rows, and the row after them
' when one exists, it builds an input string from three earlier draws and asks F_JH_Kzuhe,
' F_JH_Kxt, F_JH_Kweihe and F_JH_Kweica for the values to kill. It marks × when the actual three
' digits produce a killed value and √ otherwise, keeping per-method hit counts and current and
' longest streaks. It finally appends summary rows with counts, rates and streak maxima; Dgw_v is
' cleared and rebuilt on every call, and Bar shows progress during the scan.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "语句过关统计-------------------------------------------------------------------------------"
    ''' <summary>
    ''' Expects Dgw_d to hold one draw per row with the period in cell 0 and the draw text in cell
    ''' 1. A row counts as drawn when that text is non-empty, since VB treats a string as equal to
    ''' Nothing exactly when it is empty.
    ''' </summary>
    Private Sub S_3xJH_Nreg() '对已知结果进行验证统计
        Dim k, jinqi_num, kzuhe, k_tdnum, hang_st, Hang_end, k_jqi As Integer
        Dim i, j, N_c3, k_name, N_times As Integer
        Dim dgvText As System.Windows.Forms.DataGridViewTextBoxColumn()
        Dim str1, strq, str_dtime As String            'd_time跟踪时间
        Dim order As System.ComponentModel.ListSortDirection

        Dim p_c_num As Integer          '假设CMM文本框内容对应的数据

        jinqi_num = 0
        k_tdnum = 0
        kzuhe = 0
        k_jqi = 0
        hang_st = 0
        k_name = 0
        p_c_num = 0
        j = 0
        N_times = 0
        Hang_end = 0
        ' Hang_end becomes the index just after the last drawn row, so the main loop also visits
        ' one undrawn row to show a prediction. Example: 100 rows with data through row 95 gives
        ' 96; if rows 98 and 99 are both drawn there is no later row, the search moves up, and
        ' Hang_end ends as 99.
        For k = Dgw_d.RowCount - 1 To 0 Step -1                           '查找最后一期号码的下一行
            If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                If k + 1 <= Dgw_d.RowCount - 1 Then
                    Hang_end = k + 1
                    Exit For
                End If
            End If
        Next

        ' hang_st is the 1-based start position of the three digits that Mid takes from each draw
        ' string: position 3 when klot is 2, 4, 6, 8 or 10, otherwise position 1.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            hang_st = 3
        Else
            hang_st = 1
        End If
        '参数设置----------------------------------------------------------------------------------------------------------------------------------------------------------------
        Dgw_v.RowCount = 0              'DGW的行数清零
        Dgw_v.ColumnCount = 0
        ' Ten columns: period, draw, then one prediction/verification pair per method at columns
        ' 2–3, 4–5, 6–7 and 8–9; every later loop over the grid relies on this layout.
        ReDim dgvText(9)                 '需要使用的TextBox列数

        For i = 0 To dgvText.Length - 1 '动态添加新的TextBoxColumn列
            dgvText(i) = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(dgvText(i))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        str1 = ""
        str_dtime = ""
        ' Starting input for the predictors, used only while k is 2 or less, before three earlier
        ' rows exist to build it from.
        strq = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        ' Users cannot re-sort the columns by clicking headers; the Sort on column 0 runs while
        ' the grid has no rows yet.
        For i = 0 To Dgw_v.ColumnCount - 1     '设置排序方式
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        order = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), order)
        ' jinqi_num counts drawn rows anywhere in Dgw_d, not only up to Hang_end.
        For k = 0 To Dgw_d.RowCount - 1                                     '计算已存在几期号码？
            If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                jinqi_num = jinqi_num + 1
            End If
        Next
        '-------------------------------------
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then          '总共统计的期数
            k_tdnum = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            k_tdnum = jinqi_num
        Else
            k_tdnum = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances one step per 100 visited rows, so 250 rows in Dgw_d give a maximum of
        ' 3.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        ' Index 0–3 in each of these arrays is one method, in the order 组合, 形态, 位合, 位差, matching
        ' verification columns 3, 5, 7 and 9.
        Dim i_cishu(3) As Integer          '每组正确期数
        Dim Short_len(3) As Integer        '当前连错
        Dim Max_lian_cuo(3) As Integer     '最大连错
        Dim Long_len(3) As Integer         '当前连对
        Dim Max_lian_dui(3) As Integer     '最大连对
        '----------------------------------------------------------------------------
        If Fm_set.F_SetYN(3) > 0 Then Call Fm_set.S_cal_default(3)   '首先判断设置窗口中的<N 百位组选六号码>文本框的内容是否对应SEt的内容，从而决定是否进行初始化
        Dim k_r_len(3) As Integer
        ' k_r_len holds each method's length parameter; Val turns an empty or non-numeric combo
        ' text into 0. The values go to the predictors and are echoed in the 长度参数 summary row.
        k_r_len(0) = Val(Fm_set.ComboBox16.Text)                                                         '读取百位杀码<组合>对应参数
        k_r_len(1) = Val(Fm_set.ComboBox18.Text)
        k_r_len(2) = Val(Fm_set.ComboBox35.Text)                                                                     '读取百位杀码<位合>对应参数
        k_r_len(3) = Val(Fm_set.ComboBox48.Text)                                                             '读取百位杀码<位差>对应参数
        '-----------------------------------------------------------------------------交叉过关下---------------------------------------
        Dim Kxuhai(3) As String    '序号0：<组合杀码> 序号1：<形态杀码> 序号2：<位合杀码> 序号3：<位差杀码>
        ' Kxuhai holds each method's mode text and picks which comparison branch runs below; a
        ' text matching none of the branches leaves that method marked √ on every row.
        Kxuhai(0) = Fm_set.ComboBox40.Text                          ' 序号0：定义<组合杀码>中-杀码的数量
        Kxuhai(1) = Fm_set.ComboBox46.Text                          ' 序号1：定义<形态杀码>中-杀码的数量
        Kxuhai(2) = Fm_set.ComboBox43.Text                          ' 序号2：定义<位合杀码>中-杀码的数量
        Kxuhai(3) = Fm_set.ComboBox49.Text                          ' 序号3：定义<位差杀码>中-杀码的数量
        Dim Kxuhai_biao(3) As String
        Kxuhai_biao(0) = "杀组合[" & Kxuhai(0) & "位]"
        Kxuhai_biao(1) = "杀形态[" & Kxuhai(1) & "]"
        Kxuhai_biao(2) = "杀位合[" & Kxuhai(2) & "位]"
        Kxuhai_biao(3) = "杀位差[" & Kxuhai(3) & "位]"
        ' j runs 1 to 4 as i steps 2, 4, 6, 8, giving each method's label to its prediction column
        ' and 验证 to the column after it.
        For i = 2 To Dgw_v.ColumnCount - 2 Step 2           '显示过关情况
            j = j + 1
            Dgw_v.Columns(i + 1).DividerWidth = 1               '设置分割线
            Dgw_v.Columns(i).Width = 150
            Dgw_v.Columns(i + 1).Width = 55
            Dgw_v.Columns(i).HeaderText = Kxuhai_biao(j - 1)
            Dgw_v.Columns(i + 1).HeaderText = "验证"                  '显示<过关情况>
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(i + 1).DefaultCellStyle.ForeColor = Color.Red
        Next
        j = 0                                                                    '最开始的期数
        ' kzuhe counts drawn rows seen so far, and a row is tested once kzuhe passes jinqi_num -
        ' k_tdnum. Example: 120 drawn rows and k_tdnum 50 tests the rows where kzuhe is 71 to 120,
        ' plus the undrawn row at Hang_end, where kzuhe stays at 120.
        For k = 0 To Hang_end
            N_times = N_times + 1
            If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                kzuhe = kzuhe + 1
            End If
            str1 = ""
            str_dtime = ""
            If kzuhe > jinqi_num - k_tdnum Then                              '最后若干期验证
                ' Predictor input is nine characters: the three digits of rows k-1, k-3 and k-2,
                ' in that order. For k of 2 or less strq keeps its previous value.
                If k > 2 Then strq = Mid(Dgw_d.Rows(k - 1).Cells(1).Value.ToString, hang_st, 3) & Mid(Dgw_d.Rows(k - 3).Cells(1).Value.ToString, hang_st, 3) & Mid(Dgw_d.Rows(k - 2).Cells(1).Value.ToString, hang_st, 3)
                Dim kylot(7) As String
                str1 = Dgw_d.Rows(k).Cells(0).Value.ToString
                ' str_dtime is this row's three actual digits. On the undrawn row it is empty, Val
                ' reads each missing digit as 0, and the ×/√ results computed from it are replaced
                ' by ? further down.
                str_dtime = Mid(Dgw_d.Rows(k).Cells(1).Value.ToString, hang_st, 3)
                kylot(0) = F_JH_Kzuhe(strq, k_r_len(0), Kxuhai(0))                            '第一组验证<组合杀码>:得到预测号码
                kylot(2) = F_JH_Kxt(strq, k_r_len(1), Kxuhai(1))                      '第二组验证<形态杀码>
                kylot(4) = F_JH_Kweihe(strq, k_r_len(2), Kxuhai(2))                            '第三组验证<位合杀码>
                kylot(6) = F_JH_Kweica(strq, k_r_len(3), Kxuhai(3))                            '第四组验证<位差杀码>
                k_name = 0
                Dim dkzhxwh(2) As String                                                                 '临时保存数字排列 
                ' The digit pairs hundreds-tens, tens-units and hundreds-units, each passed
                ' through KFun.F_sortstr_num before being compared with the two-character entries
                ' of kylot(0).
                dkzhxwh(0) = KFun.F_sortstr_num(Mid(str_dtime, 1, 2))
                dkzhxwh(1) = KFun.F_sortstr_num(Mid(str_dtime, 2, 2))
                dkzhxwh(2) = KFun.F_sortstr_num(Mid(str_dtime, 1, 1) & Mid(str_dtime, 3, 1))
                If Kxuhai(0) = "百/十" Then
                    ' kylot(0) is read as two-character entries starting every third character;
                    ' finding the chosen pair sets k_name, meaning the actual draw produced a
                    ' killed value.
                    For i = 1 To kylot(0).Length Step 3
                        If Mid(kylot(0), i, 2) = dkzhxwh(0) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(0) = "十/个" Then
                    For i = 1 To kylot(0).Length Step 3
                        If Mid(kylot(0), i, 2) = dkzhxwh(1) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(0) = "百/个" Then
                    For i = 1 To kylot(0).Length Step 3
                        If Mid(kylot(0), i, 2) = dkzhxwh(2) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(0) = "百十个" Then
                    ' 百十个 checks all three pairs. Exit For leaves only the N_c3 loop, but k_name
                    ' stays 1 once set, so the row still counts as a hit.
                    For i = 1 To kylot(0).Length Step 3
                        For N_c3 = 0 To 2
                            If Mid(kylot(0), i, 2) = dkzhxwh(N_c3) Then
                                k_name = 1
                                Exit For
                            End If
                        Next
                    Next
                End If
                ' × means the killed set contained the actual value, so the kill failed; √ means
                ' the kill held.
                If k_name > 0 Then
                    kylot(1) = "×"
                Else
                    kylot(1) = "√"
                End If
                k_name = 0
                Dim dkzhx(4) As String
                ' Each 形态 mode turns the three digits into a three-character pattern in dkzhx and
                ' looks for it among kylot(2)'s three-character entries, which start every fourth
                ' character. dkzhx starts as Nothing, which concatenates as empty. Example draw
                ' 583: 奇偶 gives 101, 大小 gives 110, 012 gives 220, 大中小 gives 121.
                If Kxuhai(1) = "奇偶" Then
                    For i = 1 To str_dtime.Length
                        dkzhx(0) = dkzhx(0) + (Val(Mid(str_dtime, i, 1)) Mod 2).ToString
                    Next
                    For i = 1 To kylot(2).Length Step 4
                        If Mid(kylot(2), i, 3) = dkzhx(0) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(1) = "大小" Then
                    For i = 1 To str_dtime.Length
                        If Val(Mid(str_dtime, i, 1)) > 4 Then
                            dkzhx(1) = dkzhx(1) & "1"
                        Else
                            dkzhx(1) = dkzhx(1) & "0"
                        End If
                    Next
                    For i = 1 To kylot(2).Length Step 4
                        If Mid(kylot(2), i, 3) = dkzhx(1) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(1) = "质合" Then
                    ' Each digit's character comes from KFun.F_zh_str.
                    For i = 1 To str_dtime.Length
                        dkzhx(2) = dkzhx(2) & KFun.F_zh_str(Mid(str_dtime, i, 1)).ToString
                    Next
                    For i = 1 To kylot(2).Length Step 4
                        If Mid(kylot(2), i, 3) = dkzhx(2) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(1) = "012" Then
                    For i = 1 To str_dtime.Length
                        dkzhx(3) = dkzhx(3) & (Val(Mid(str_dtime, i, 1)) Mod 3).ToString
                    Next
                    For i = 1 To kylot(2).Length Step 4
                        If Mid(kylot(2), i, 3) = dkzhx(3) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(1) = "大中小" Then
                    For i = 1 To str_dtime.Length
                        ' Digits 7–9 map to 2, 0–2 to 0 and 3–6 to 1.
                        If Val(Mid(str_dtime, i, 1)) > 6 Then                    '只有00、01、02三个数 
                            dkzhx(4) = dkzhx(4) & "2"
                        ElseIf Val(Mid(str_dtime, i, 1)) < 3 Then
                            dkzhx(4) = dkzhx(4) & "0"
                        Else
                            dkzhx(4) = dkzhx(4) & "1"
                        End If
                    Next
                    For i = 1 To kylot(2).Length Step 4
                        If Mid(kylot(2), i, 3) = dkzhx(4) Then
                            k_name = 1
                            Exit For
                        End If
                    Next
                End If
                If k_name > 0 Then
                    kylot(3) = "×"
                Else
                    kylot(3) = "√"
                End If
                '----------------------------------------
                k_name = 0
                Dim weihe(2) As String     '计算位合的临时变量定义
                ' Sums of digit pairs mod 10, kept as single characters: for 583 they are 3 (5+8),
                ' 1 (8+3) and 8 (5+3). kylot(4) is scanned one character at a time for the value
                ' chosen by Kxuhai(2).
                weihe(0) = ((Val(Mid(str_dtime, 1, 1)) + Val(Mid(str_dtime, 2, 1))) Mod 10).ToString
                weihe(1) = ((Val(Mid(str_dtime, 2, 1)) + Val(Mid(str_dtime, 3, 1))) Mod 10).ToString
                weihe(2) = ((Val(Mid(str_dtime, 1, 1)) + Val(Mid(str_dtime, 3, 1))) Mod 10).ToString
                If Kxuhai(2) = "百/十" Then                                      'str_dtime最后获取的杀码号码，通过转换在 Kxuhai条件下得到！！2017年7月9日21:37:11
                    For i = 1 To kylot(4).Length
                        If Mid(kylot(4), i, 1) = weihe(0) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(2) = "十/个" Then
                    For i = 1 To kylot(4).Length
                        If Mid(kylot(4), i, 1) = weihe(1) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(2) = "百/个" Then
                    For i = 1 To kylot(4).Length
                        If Mid(kylot(4), i, 1) = weihe(2) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                End If
                If k_name > 0 Then
                    kylot(5) = "×"
                Else
                    kylot(5) = "√"
                End If
                '----------------------------------------
                k_name = 0
                Dim weica(2) As String     '计算位差的临时变量定义
                ' Absolute differences of digit pairs: for 583 they are 3, 5 and 2. Each is a
                ' single digit, so a one-character scan of kylot(6) can match it.
                weica(0) = Math.Abs(Val(Mid(str_dtime, 1, 1)) - Val(Mid(str_dtime, 2, 1))).ToString
                weica(1) = Math.Abs(Val(Mid(str_dtime, 2, 1)) - Val(Mid(str_dtime, 3, 1))).ToString
                weica(2) = Math.Abs(Val(Mid(str_dtime, 1, 1)) - Val(Mid(str_dtime, 3, 1))).ToString
                If Kxuhai(3) = "百/十" Then                                      'str_dtime最后获取的杀码号码，通过转换在 Kxuhai条件下得到！！2017年7月9日21:37:11
                    For i = 1 To kylot(6).Length
                        If Mid(kylot(6), i, 1) = weica(0) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(3) = "十/个" Then
                    For i = 1 To kylot(6).Length
                        If Mid(kylot(6), i, 1) = weica(1) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                ElseIf Kxuhai(3) = "百/个" Then
                    For i = 1 To kylot(6).Length
                        If Mid(kylot(6), i, 1) = weica(2) Then                                       '列代码一致性-->列验证1
                            k_name = 1
                            Exit For
                        End If
                    Next
                End If
                If k_name > 0 Then
                    kylot(7) = "×"
                Else
                    kylot(7) = "√"
                End If
                ' Every tested row, drawn or not, adds one output row; the cells after column 1
                ' are filled below.
                Dgw_v.Rows.Add(str1, str_dtime)                            '每组初始值正确
                '把过关情况填入，并计算每组的最长连错和连对
                If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                ' Only drawn rows feed the streaks. Odd kylot indices 1, 3, 5, 7 map to B_num 0–3.
                ' A × ends the current correct run, storing it in Max_lian_dui if it is the
                ' longest so far, and extends the wrong run; √ does the reverse. Runs still open
                ' at the end are handled by Math.Max in the summary rows.
                For i = 1 To kylot.Length - 1 Step 2
                    Dim B_num As Integer                                        '显示过关情况
                    B_num = (i + 1) / 2 - 1                                    '数组个数一定要减1！！！！！！！2017年6月30日顶已经减了 
                    If kylot(i) = "×" Then
                        If Long_len(B_num) >= Max_lian_dui(B_num) Then Max_lian_dui(B_num) = Long_len(B_num)
                        Long_len(B_num) = 0
                        Short_len(B_num) = Short_len(B_num) + 1
                    Else
                        If Short_len(B_num) >= Max_lian_cuo(B_num) Then Max_lian_cuo(B_num) = Short_len(B_num)
                        Short_len(B_num) = 0
                        Long_len(B_num) = Long_len(B_num) + 1
                    End If
                Next        '保证最大连错，连对数据正确
                End If
                ' Drawn rows copy kylot(0..7) into columns 2–9 and add to k_jqi, the tested-period
                ' count. The undrawn row shows the predictions with ? in each 验证 column.
                If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then        '直接比较字符串是可行的
                    k_jqi = k_jqi + 1
                    For i = 2 To Dgw_v.ColumnCount - 1
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = kylot(i - 2)   '给最新一行赋初值
                    Next
                Else                        'Else给最新一行赋初值
                    For i = 2 To Dgw_v.ColumnCount - 2 Step 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = kylot(i - 2)
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 1).Value = "?"     '未知结果？？
                    Next
                End If
            End If                                                          '预测结束行代码
            ' N_times counts every visited row, so the bar moves once per 100 rows, matching
            ' Bar.Maximum.
            If N_times Mod 100 = 0 Then
                j = j + 1
                Bar.Value = j
            End If
        Next                                                               'For k = 0..结束行代码
        Bar.Value = 0
        Bar.Visible = False
        '--------------------------------------------------------------验证完全部期数
        If Dgw_v.RowCount > 0 Then
            ' The last added row, normally the undrawn prediction row, is highlighted.
            For i = 0 To Dgw_v.ColumnCount - 1    '验证完成后，最后的一行单独设置颜色
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = System.Drawing.Color.PaleGreen
            Next
        End If
        ' Skips the last row. In verification columns 3, 5, 7 and 9, a × is greyed and any other
        ' value counts as correct in i_cishu at (i - 1) / 2 - 1, which gives 0–3.
        For k = 0 To Dgw_v.RowCount - 2
            For i = 3 To Dgw_v.ColumnCount - 1 Step 2                 '计算统计次数
                If Dgw_v.Rows(k).Cells(i).Value = "×" Then
                    Dgw_v.Rows(k).Cells(i).Style.ForeColor = Color.Black
                    Dgw_v.Rows(k).Cells(i).Style.BackColor = Color.LightGray
                Else
                    i_cishu((i - 1) / 2 - 1) = i_cishu((i - 1) / 2 - 1) + 1
                End If
            Next
        Next
        ' Summary block, appended in this order: a repeated header row, then parameter, count,
        ' hit, rate, blank and streak rows.
        Dgw_v.Rows.Add()
        j = 0
        For i = 2 To Dgw_v.ColumnCount - 2 Step 2           '显示过关情况
            j = j + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Kxuhai_biao(j - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 1).Value = "验证"          '显示<过关情况>
        Next
        For i = 0 To Dgw_v.ColumnCount - 1                         '设置底色色
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = System.Drawing.Color.Gainsboro
        Next
        Dgw_v.Rows.Add("预测参数", "长度参数")
        For i = 2 To Dgw_v.ColumnCount - 1 Step 2                       '下方长度参数显示
            ' Columns 2, 4, 6, 8 map to k_r_len 0–3 through i / 2 - 1.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = k_r_len(i / 2 - 1)
        Next
        Dgw_v.Rows.Add("统计期数")
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2                                   '下方长度参数显示
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value() = k_jqi
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2                                   '下方长度参数显示
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value() = i_cishu((i - 1) / 2 - 1)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2                                   '下方长度参数显示
            ' Hits divided by tested periods, shown as a whole percent; Math.Max keeps the divisor
            ' at least 1 when nothing was tested. Example: 37 of 50 gives 74%.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value() = Format(i_cishu((i - 1) / 2 - 1) / Math.Max(k_jqi, 1) * 100, "0").PadLeft(2) & "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' The longest run is the larger of the recorded maximum and the run still open at the
            ' end, because a run is written to Max_lian_cuo or Max_lian_dui only when it is
            ' broken.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Math.Max(Max_lian_cuo((i - 1) / 2 - 1), Short_len((i - 1) / 2 - 1)).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For i = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Math.Max(Max_lian_dui((i - 1) / 2 - 1), Long_len((i - 1) / 2 - 1)).ToString.PadLeft(3)
        Next
        ' Colours the seven rows from 预测参数 down to 最大连对; the repeated header row above them stays
        ' Gainsboro.
        For k = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 7 Step -1
            For i = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(k).Cells(i).Style.BackColor = Color.Khaki
            Next
        Next
        If Dgw_v.ColumnCount > 0 Then
            ' Making the bottom cell current scrolls the grid down to the summary.
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region

End Class
