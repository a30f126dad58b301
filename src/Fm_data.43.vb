' Backtests ten two-digit prediction methods against the draw history in Dgw_d and writes the
' results into Dgw_v. For each recent period, S_2X_RC takes two digits of the draw and passes a
' nine-character history from earlier rows to the F_JH_ functions, which return kill or keep sets.
' It then marks each method × or √ and counts errors and streaks per method. Settings are read
' from Fm_set combo boxes and the Cmb_d_q window size. The method finishes by appending summary
' rows with win rates, longest streaks and an error-count distribution, while Bar shows progress.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper instance; this method uses its F_sortstr_num and F_zh_str to derive the group
    ''' key and the 质合 pattern.
    ''' </summary>
    Private KFunc As New KFUN
#Region "----- BEGIN: internal function -----"
    '--- 2D Frequencies
    Private Sub S_2X_RC()
        Dim x As Integer, i As Integer, j As Integer, s1 As Integer
        Dim rt As Integer
        Dim count_no As Integer
        Dim all_succ As Integer
        Dim err_no As Integer
        Dim kill_no_yn As Integer
        Dim filter_yn As Integer
        Dim row_no As Integer
        Dim prog_i As Integer
        Dim bar_row_i As Integer
        ' Column layout: 0 is the period, 1 is the two-digit result, 2 through 11 are the ten
        ' methods in kstr order, and 12 is the per-row error total.
        Dim table_cols As Integer = 13
        Dim cols(table_cols - 1) As DataGridViewTextBoxColumn
        Dim kstr() As String = {"杀和尾", "杀跨度", "杀组合", "通位杀", "通位胆", "杀复式", "杀垃圾", "定位杀", "定位胆", "杀形态"}
        ' hist_yn is the input to every F_JH_ call, and the kill_* and *_yn strings are the actual
        ' values each method's prediction is tested against.
        Dim qn, data_yn, kill_hew_yn, hist_yn, pos_single_yn, pos_all_yn As String
        Dim kill_group_yn, kill_expand_yn, kill_span_yn, single_yn, second_yn, laji2x_myn1, laji2x_myn2 As String
        Dim direct As System.ComponentModel.ListSortDirection
        Dim pos_param() As Integer
        Dim pos_values() As String
        Dim pos_index() As Integer

        '--- Define data of rows index
        rt = 0
        ' Scans upward for the last row with draw text. A filled row above the bottom sets rt to
        ' its index plus one, so the slide also processes the row after the last draw. The bottom
        ' row never sets rt, which keeps rt a valid row index. rt stays 0 if no such row is found.
        For x = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(x).Cells(1).Value.ToString <> Nothing Then
                If x + 1 > Dgw_d.RowCount - 1 Then
                Else
                    rt = x + 1
                    Exit For
                End If
            End If
        Next

        '--- Define start position of the digits
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            ' Start column of the three characters read from each draw string: 1 for the listed
            ' klot values, 3 otherwise.
            s1 = 1
        Else
            s1 = 3
        End If

        '--- Define color of table cell value
        Dgw_v.RowCount = 0
        ' Clearing the rows and then the columns removes any previous layout before the fixed 13
        ' columns are added.
        Dgw_v.ColumnCount = 0
        For x = 0 To cols.Length - 1
            cols(x) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(cols(x))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).Width = 100
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).HeaderText = "总错项"
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Columns(x).HeaderText = kstr(x - 2)
            Dgw_v.Columns(x).DefaultCellStyle.ForeColor = Color.Red
        Next
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.BackColor = Color.LightBlue

        '--- Define value
        qn = "" : data_yn = "" : kill_hew_yn = ""
        ' Fixed history string used for the first rows, where fewer than three earlier draws
        ' exist.
        hist_yn = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        pos_single_yn = "" : pos_all_yn = ""

        '--- sort column before filter order
        For x = 0 To Dgw_v.ColumnCount - 1
            ' Disables header-click sorting so the row order stays fixed; the summary code below
            ' addresses rows by position from the end.
            Dgw_v.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        direct = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direct)

        '--- slide window db
        For x = 0 To Dgw_d.RowCount - 1
            ' kill_no_yn counts filled draw rows. It starts at the Integer default of 0 and is the
            ' total that the window filter subtracts from.
            If Dgw_d.Rows(x).Cells(1).Value.ToString <> Nothing Then
                kill_no_yn += 1
            End If
        Next
        ' Window size: empty or "-----" means 50 periods, "全部" means every filled row, and
        ' anything else uses its numeric value via Val.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            filter_yn = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            filter_yn = kill_no_yn
        Else
            filter_yn = Val(Cmb_d_q.Text)
        End If

        '--- Define Progress Bar
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 processed rows, so its maximum is the row count divided by
        ' 100 plus one; 250 rows give Int(2.5)+1 = 3.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        '--- fill table
        Dim all_opt(10), all_succ1(10), lianxu_no(9), mis_before(9), lianxu_ok(9), mis_last(9) As Integer
        ' Runs before any combo box is read, so whatever S_cal_default sets on Fm_set is reflected
        ' in the parameters below.
        If Fm_set.F_SetYN(2) > 0 Then '--- Default position data
            Fm_set.S_cal_default(2)
        End If
        '--- All params
        pos_param = New Integer(9) {}
        ' Val turns empty or non-numeric text into 0; each index lines up with a kstr column and
        ' an all_yn slot.
        pos_param(0) = Val(Fm_set.ComboBox6.Text)   '--- 0 Kill heWei
        pos_param(1) = Val(Fm_set.ComboBox7.Text)   '--- 1 Kill span
        pos_param(2) = Val(Fm_set.ComboBox5.Text)   '--- 2 Kill group
        pos_param(3) = Val(Fm_set.ComboBox1.Text)   '--- 3 AllKill
        pos_param(4) = Val(Fm_set.ComboBox2.Text)   '--- 4 AllDan
        pos_param(5) = Val(Fm_set.ComboBox11.Text)  '--- 5 Fushi-2x
        pos_param(6) = Val(Fm_set.ComboBox9.Text)   '--- 6 Laji-2x
        pos_param(7) = Val(Fm_set.ComboBox3.Text)   '--- 7 DWKill
        pos_param(8) = Val(Fm_set.ComboBox4.Text)   '--- 8 DWDan
        pos_param(9) = Val(Fm_set.ComboBox12.Text)  '--- 9 Kxt-2x
        pos_values = New String(2) {Fm_set.ComboBox42.Text, Fm_set.ComboBox39.Text, Fm_set.ComboBox14.Text} '--- position data
        pos_index = (New Integer(1) {})
        ' Only the first two position choices map to digit indices: "十位" selects the first of the
        ' two digits (0), and anything else selects the second (1).
        For x = 0 To 1
            If pos_values(x) = "十位" Then
                pos_index(x) = 0
            Else
                pos_index(x) = 1
            End If
        Next

        '--- slide start
        For row_i As Integer = 0 To rt
            '--- progress bar percent
            prog_i += 1
            If Dgw_d.Rows(row_i).Cells(1).Value.ToString <> Nothing Then
                ' row_no is the running count of filled rows, and row_no > kill_no_yn - filter_yn
                ' keeps only the last filter_yn filled rows. With 300 filled and a window of 50,
                ' rows with row_no 251 to 300 are processed, plus the empty row after them.
                row_no += 1
            End If
            qn = "" : data_yn = "" : err_no = 0
            If row_no > kill_no_yn - filter_yn Then
                '--- history of the previous draws
                If row_i > 2 Then
                    ' Builds a nine-character history from three-character slices of rows row_i-1,
                    ' row_i-3 and row_i-2, in that order. When row_i is 2 or less, hist_yn keeps
                    ' its previous value.
                    hist_yn = Mid(Dgw_d.Rows(row_i - 1).Cells(1).Value.ToString, s1, 3) + _
                              Mid(Dgw_d.Rows(row_i - 3).Cells(1).Value.ToString, s1, 3) + _
                              Mid(Dgw_d.Rows(row_i - 2).Cells(1).Value.ToString, s1, 3)
                End If
                '--- define all_hit and all_yn array value
                Dim all_yn(9), all_hit(9) As String
                qn = Dgw_d.Rows(row_i).Cells(0).Value.ToString '--- Qnum and data_yn
                ' data_yn is three characters from s1, and kill_hew_yn is its last two, the pair
                ' every method is tested on.
                data_yn = Mid(Dgw_d.Rows(row_i).Cells(1).Value.ToString, s1, 3)
                kill_hew_yn = Mid(data_yn, 2, 2)
                kill_group_yn = KFunc.F_sortstr_num(kill_hew_yn)
                ' Derived keys for the digits "38": sum tail (3+8) Mod 10 = "1" and span |3-8| =
                ' "5".
                kill_expand_yn = ((Val(Mid(kill_hew_yn, 1, 1)) + Val(Mid(kill_hew_yn, 2, 1))) Mod 10).ToString
                kill_span_yn = (Math.Abs(Val(Mid(kill_hew_yn, 1, 1)) - Val(Mid(kill_hew_yn, 2, 1)))).ToString
                laji2x_myn1 = "" : laji2x_myn2 = ""
                single_yn = Mid(kill_hew_yn, 1, 1) : second_yn = Mid(kill_hew_yn, 2, 1)
                ' pos_index picks which digit is checked against the positional kill (7) and
                ' positional keep (8) results.
                pos_single_yn = Mid(kill_hew_yn, pos_index(0) + 1, 1) : pos_all_yn = Mid(kill_hew_yn, pos_index(1) + 1, 1)

                ' All ten predictions come from the same history. all_yn(3) must be computed
                ' before slots 4, 5, 6 and 8, which take it as an input.
                all_yn(0) = F_JH_Kweihe(hist_yn, pos_param(0), "十/个")
                all_yn(1) = F_JH_Kweica(hist_yn, pos_param(1), "十/个")
                all_yn(2) = F_JH_Kzuhe(hist_yn, pos_param(2), "十/个")
                all_yn(3) = F_JH_AllKill(hist_yn, pos_param(3))
                all_yn(4) = F_JH_AllDan(hist_yn, all_yn(3), pos_param(4))
                all_yn(5) = F_JH_Fushi_2x(hist_yn, all_yn(3), pos_param(5))
                all_yn(6) = F_JH_Laji_2x(hist_yn, all_yn(3), pos_param(6))
                all_yn(7) = F_JH_DWKill(hist_yn, pos_param(7), pos_values(0))
                all_yn(8) = F_JH_DWDan(hist_yn, all_yn(3), pos_param(8), pos_values(1))
                all_yn(9) = F_JH_Kxt_2x(hist_yn, pos_param(9), pos_values(2))

                ' When both positional choices are the same, the keep set is recomputed with the
                ' all-kill and positional-kill strings concatenated as its second argument.
                If pos_values(0) = pos_values(1) Then
                    all_yn(8) = F_JH_DWDan(hist_yn, all_yn(3) + all_yn(7), pos_param(8), pos_values(1))
                End If
                ' Splits the 杀垃圾 result into a first-digit set and a second-digit set by fixed
                ' offsets for lengths 12 and 20. Any other length leaves both empty, so that
                ' method always scores √.
                If pos_param(6) = 12 Then
                    laji2x_myn1 = Mid(all_yn(6), 1, 3)
                    laji2x_myn2 = Mid(all_yn(6), 5, 4)
                ElseIf pos_param(6) = 20 Then
                    laji2x_myn1 = Mid(all_yn(6), 1, 4)
                    laji2x_myn2 = Mid(all_yn(6), 6, 5)
                End If

                '--- define all_hit array value
                all_succ = 0
                ' Kill-type rule: × when the actual value appears in the returned set, meaning the
                ' method killed the real result.
                For i = 1 To all_yn(0).Length '--- Hew Tail
                    If Mid(all_yn(0), i, 1) = kill_expand_yn Then
                        all_succ = 1
                        Exit For
                    End If
                Next
                If all_succ > 0 Then
                    all_hit(0) = "×"
                Else
                    all_hit(0) = "√"
                End If
                all_succ = 0
                For i = 1 To all_yn(1).Length '--- kill span
                    If Mid(all_yn(1), i, 1) = kill_span_yn Then
                        all_succ = 1
                        Exit For
                    End If
                Next
                If all_succ > 0 Then
                    all_hit(1) = "×"
                Else
                    all_hit(1) = "√"
                End If
                all_succ = 0
                ' Group entries are two characters every three positions (a separator between
                ' them) and are compared with the F_sortstr_num form of the pair.
                For i = 1 To all_yn(2).Length Step 3 '--- kill group
                    If Mid(all_yn(2), i, 2) = kill_group_yn Then
                        all_succ = 1
                        Exit For
                    End If
                Next
                If all_succ > 0 Then
                    all_hit(2) = "×"
                Else
                    all_hit(2) = "√"
                End If
                all_succ = 0
                For i = 1 To kill_hew_yn.Length  '--- hew
                    ' × if either digit of the pair is in the all-kill set. Exit For leaves only
                    ' the inner loop, but all_succ just stays 1.
                    For j = 1 To all_yn(3).Length  '--- All Kill
                        If Mid(kill_hew_yn, i, 1) = Mid(all_yn(3), j, 1) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                Next
                If all_succ > 0 Then
                    all_hit(3) = "×"
                Else
                    all_hit(3) = "√"
                End If
                ' Keep-type rule is the reverse: × only when neither digit appears in the 通位胆 set.
                all_succ = 0
                For i = 1 To kill_hew_yn.Length  '--- hew
                    For j = 1 To all_yn(4).Length  '--- AllDan
                        If Mid(kill_hew_yn, i, 1) = Mid(all_yn(4), j, 1) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                Next
                If all_succ = 0 Then
                    all_hit(4) = "×"
                Else
                    all_hit(4) = "√"
                End If
                all_succ = 0
                ' Counts digit-to-character matches and gives × when the count equals the pair
                ' length. With group "37" and set "0357", two matches make ×.
                For i = 1 To kill_group_yn.Length  '--- group
                    For j = 1 To all_yn(5).Length  '--- Fushi
                        If Mid(kill_group_yn, i, 1) = Mid(all_yn(5), j, 1) Then
                            all_succ += 1
                        End If
                    Next
                Next
                If all_succ = kill_group_yn.Length Then
                    all_hit(5) = "×"
                Else
                    all_hit(5) = "√"
                End If
                all_succ = 0
                ' × only when the first digit is in the first set and the second digit is in the
                ' second set, so all_succ reaches 2.
                For i = 1 To laji2x_myn1.Length
                    If Mid(laji2x_myn1, i, 1) = single_yn Then
                        all_succ += 1
                        Exit For
                    End If
                Next
                For i = 1 To laji2x_myn2.Length
                    If Mid(laji2x_myn2, i, 1) = second_yn Then
                        all_succ += 1
                        Exit For
                    End If
                Next
                If all_succ = 2 Then
                    all_hit(6) = "×"
                Else
                    all_hit(6) = "√"
                End If
                all_succ = 0
                For i = 1 To all_yn(7).Length
                    If pos_single_yn = Mid(all_yn(7), i, 1) Then
                        all_succ = 1
                        Exit For
                    End If
                Next
                If all_succ > 0 Then
                    all_hit(7) = "×"
                Else
                    all_hit(7) = "√"
                End If
                all_succ = 0
                ' Positional keep: × when the chosen digit is absent from all_yn(8).
                For i = 1 To all_yn(8).Length
                    If pos_all_yn = Mid(all_yn(8), i, 1) Then
                        all_succ = 1
                        Exit For
                    End If
                Next
                If all_succ = 0 Then
                    all_hit(8) = "×"
                Else
                    all_hit(8) = "√"
                End If

                all_succ = 0
                Dim kxt2x_value(3) As String
                ' Encodes the pair as a two-character pattern for the chosen form, and the 杀形态
                ' result lists excluded patterns every three characters. For "38", 奇偶 gives "10",
                ' 大小 gives "01" (only digits above 4 are "1"), and 012 gives "02".
                If pos_values(2) = "奇偶" Then
                    For i = 1 To kill_hew_yn.Length
                        kxt2x_value(0) = kxt2x_value(0) + (Val(Mid(kill_hew_yn, i, 1)) Mod 2).ToString
                    Next
                    For i = 1 To all_yn(9).Length Step 3
                        If Mid(all_yn(9), i, 2) = kxt2x_value(0) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                ElseIf pos_values(2) = "大小" Then
                    For i = 1 To kill_hew_yn.Length
                        If Val(Mid(kill_hew_yn, i, 1)) > 4 Then
                            kxt2x_value(1) = kxt2x_value(1) & "1"
                        Else
                            kxt2x_value(1) = kxt2x_value(1) & "0"
                        End If
                    Next
                    For i = 1 To all_yn(9).Length Step 3
                        If Mid(all_yn(9), i, 2) = kxt2x_value(1) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                ElseIf pos_values(2) = "质合" Then
                    For i = 1 To kill_hew_yn.Length
                        kxt2x_value(2) = kxt2x_value(2) + KFunc.F_zh_str(Mid(kill_hew_yn, i, 1)).ToString
                    Next
                    For i = 1 To all_yn(9).Length Step 3
                        If Mid(all_yn(9), i, 2) = kxt2x_value(2) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                ElseIf pos_values(2) = "012" Then
                    For i = 1 To kill_hew_yn.Length
                        kxt2x_value(3) = kxt2x_value(3) + (Val(Mid(kill_hew_yn, i, 1)) Mod 3).ToString
                    Next
                    For i = 1 To all_yn(9).Length Step 3
                        If Mid(all_yn(9), i, 2) = kxt2x_value(3) Then
                            all_succ = 1
                            Exit For
                        End If
                    Next
                End If
                If all_succ > 0 Then
                    all_hit(9) = "×"
                Else
                    all_hit(9) = "√"
                End If

                '--- add row value
                Dgw_v.Rows.Add(qn, kill_hew_yn)
                ' Streaks are updated only for rows with draw text. Each × closes the current
                ' right run into mis_last, and each √ closes the current wrong run into
                ' mis_before.
                If Dgw_d.Rows(row_i).Cells(1).Value.ToString <> Nothing Then
                For i = 0 To all_yn.Length - 1
                    If all_hit(i) = "×" Then
                        err_no += 1 '--- Error count
                        '--- calulate lianxu
                        If lianxu_ok(i) >= mis_last(i) Then mis_last(i) = lianxu_ok(i)
                        lianxu_ok(i) = 0
                        lianxu_no(i) += 1
                    Else
                        If lianxu_no(i) >= mis_before(i) Then mis_before(i) = lianxu_no(i)
                        lianxu_no(i) = 0
                        lianxu_ok(i) += 1
                    End If
                Next
                End If
                If Dgw_d.Rows(row_i).Cells(1).Value.ToString <> Nothing Then
                    count_no += 1
                    For i = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = all_hit(i - 2)
                    Next
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = err_no
                    ' Tallies how many rows had exactly err_no errors, for the distribution shown
                    ' in the last column.
                    all_opt(err_no) += 1
                Else
                    ' A row without draw text (the pending period) gets "?" in every method
                    ' column, has no error total, and is not counted in count_no.
                    For i = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = "?"
                    Next
                End If
            End If
            If prog_i Mod 100 = 0 Then
                bar_row_i += 1
                Bar.Value = bar_row_i
            End If
        Next
        For i = 0 To 9
            ' Flushes runs still open after the last row, so a streak that reaches the end is
            ' included in the maxima.
            If lianxu_no(i) > mis_before(i) Then mis_before(i) = lianxu_no(i)
            If lianxu_ok(i) > mis_last(i) Then mis_last(i) = lianxu_ok(i)
        Next

        '--- for display all number hit
        Bar.Value = 0
        Bar.Visible = False
        For x = 0 To Dgw_v.RowCount - 1
            ' Rows where every method scored √ get a red total.
            If Dgw_v.Rows(x).Cells(Dgw_v.ColumnCount - 1).Value = "0" Then
                Dgw_v.Rows(x).Cells(Dgw_v.ColumnCount - 1).Style.ForeColor = Color.Red
            End If
        Next

        '--- set row qn to calulate hit value
        If Dgw_v.RowCount > 0 Then
            ' Highlights the final data row, which is the next period after the last draw when rt
            ' points past it.
            For i = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Next
        End If
        ' Stops before the last row, so the highlighted row is neither greyed nor counted in
        ' all_succ1, while it is still counted in count_no when it has draw text.
        For x = 0 To Dgw_v.RowCount - 2
            For i = 2 To Dgw_v.ColumnCount - 2
                If Dgw_v.Rows(x).Cells(i).Value = "×" Then
                    Dgw_v.Rows(x).Cells(i).Style.ForeColor = Color.Black
                    Dgw_v.Rows(x).Cells(i).Style.BackColor = Color.LightGray
                Else
                    all_succ1(i - 2) += 1
                End If
            Next
        Next

        '--- count params
        Dgw_v.Rows.Add()
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = kstr(x - 2)
        Next
        For x = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows.Add("预测参数", "长度参数")
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = pos_param(x - 2)
        Next
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = "错项/次数/比率"
        Dgw_v.Rows.Add("", "位置参数")
        ' Columns 9 to 11 (定位杀, 定位胆, 杀形态) show the three position choices from pos_values.
        For x = 9 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = pos_values(x - 9)
        Next
        Dgw_v.Rows.Add("统计期数") '--- all count_no
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = count_no
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数") '--- all_succ1
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = all_succ1(x - 2)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For x = 2 To Dgw_v.ColumnCount - 2
            ' Win rate is the √ count over the period count. Math.Max avoids division by zero, and
            ' 40 of 50 shows "80%".
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = Format(all_succ1(x - 2) / Math.Max(count_no, 1) * 100, "0").PadLeft(2) + "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = mis_before(x - 2).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For x = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(x).Value = mis_last(x - 2).ToString.PadLeft(3)
        Next

        '--- count all opt, display
        all_succ = 0
        ' Fills the last column of the final seven summary rows with error counts 0 to 6, their
        ' counts and shares. With all_opt(0)=12 and count_no=50, the entry reads "【0】  12  24%";
        ' counts 7 to 10 are not shown.
        For x = Dgw_v.RowCount - 7 To Dgw_v.RowCount - 1
            all_succ += 1
            Dgw_v.Rows(x).Cells(Dgw_v.ColumnCount - 1).Value = "【" + CStr(all_succ - 1) + "】" _
                + all_opt(all_succ - 1).ToString.PadLeft(4) + Space(2) _
                + Format(all_opt(all_succ - 1) / Math.Max(count_no, 1) * 100, "0").PadLeft(2) + "%"
        Next
        ' Colours the last eight rows, from the parameter row down, leaving the method-name header
        ' row Gainsboro.
        For x = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 8 Step -1
            For i = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(x).Cells(i).Style.BackColor = Color.Khaki
            Next
        Next
        If Dgw_v.ColumnCount > 0 Then
            ' Setting the current cell to the final row scrolls the grid to the bottom; the column
            ' check avoids indexing an empty grid.
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region
    '--- END: internal function

End Class
