' Builds a verification table in Dgw_v from the draw rows in Dgw_d. For each recent draw it
' computes three predictions from the preceding three draws and marks each one "×" or "√" against
' the actual 3-character result. It tracks the longest wrong and right streaks for each
' prediction. It then appends summary rows with counts, rates and streaks. The settings come from
' Fm_set combo boxes, and a progress bar tracks the pass over Dgw_d.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dgw_v is cleared and rebuilt on every call. Its rows and summary block are written in a
    ''' fixed order that the later colouring loops rely on.
    ''' </summary>
    Private Sub S_3xJH_N567()
        Dim i, k As Integer
        Dim R_no1 As String
        Dim R1 As Integer
        Dim R_Num, R_Num1, H_Num, h_pos As Integer
        Dim c_cnt As Integer
        Dim sta_row, sta_i As Integer
        Dim zs, k1 As Integer
        Dim R_no, R_f_no As String
        Dim C_no, C_no1, C_no2, C_no3 As String
        Dim R_number, R_number1, R_number2, R_number3 As String
        Dim arr_cal() As String
        Dim arr_red() As Integer
        Dim js_t As String
        Dim m As Integer
        Dim sta_row1, sta_row2, st_row1 As Integer
        Dim arr_sd() As Integer
        Dim arr_num() As Integer
        Dim arr_max() As Integer
        Dim arr_nrow() As Integer
        Dim i_czd() As Integer
        Dim R_Sum As Integer

        R_Num1 = 0
        R_Num = 0
        R_Sum = 0
        R1 = 0
        sta_i = 0
        h_pos = 0
        ' H_Num is passed to F_JH_AllKill for every processed row.
        H_Num = Val(Fm_set.ComboBox8.Text)
        m = 0
        zs = 0
        k = 0
        sta_row = 0

        ' sta_row becomes the index of the first row after the last row whose result cell is
        ' filled, which is normally the pending draw. If the last filled row is the grid's final
        ' row, the Exit For is never reached and sta_row stays 0.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            ' In VB a string compared with Nothing is compared with "", so this test means the
            ' result cell is non-empty.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                If i + 1 <= Dgw_d.RowCount - 1 Then
                    sta_row = i + 1
                    Exit For
                End If
            End If
        Next

        ' sta_i is the 1-based start for every Mid that takes the 3 characters used from a result
        ' string: position 3 for the listed klot values, otherwise position 1.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            sta_i = 3
        Else
            sta_i = 1
        End If
        '---定义数据表--
        Dgw_v.RowCount = 0
        ' Setting ColumnCount to 0 drops the old columns, so the eight columns added below always
        ' start from indexes 0 to 7.
        Dgw_v.ColumnCount = 0

        ' Dgv_diy(7) holds 8 columns: 0 is the period, 1 is the result, and 2/3, 4/5 and 6/7 are
        ' prediction/verify pairs for the three settings.
        Dim Dgv_diy(7) As DataGridViewTextBoxColumn
        For i = 0 To Dgv_diy.Length - 1
            Dgv_diy(i) = New DataGridViewTextBoxColumn
            Me.Dgw_v.Columns.Add(Dgv_diy(i))
        Next
        Dgw_v.Columns(0).Width = 70
        Dgw_v.Columns(1).Width = 70
        Dgw_v.Columns(2).Width = 150
        Dgw_v.Columns(4).Width = 150
        Dgw_v.Columns(6).Width = 180

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"

        R_no = ""
        C_no = ""
        ' This literal is the prediction input for rows with i up to 2, where three earlier rows
        ' are not available.
        R_f_no = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        R_no1 = "" : C_no1 = ""
        ' When KJHSDAKW is 0, R_no1 is the text written into column 2 of the final rows in place
        ' of predictions.
        If KJHSDAKW = 0 Then R_no1 = "[未注册]"

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        Dim mode As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), mode)

        ' R_Num1 is the total number of filled draw rows. It is used below to find where the shown
        ' window starts.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                R_Num1 = R_Num1 + 1
            End If
        Next

        ' Sets the window size: an empty or "-----" choice gives 50, "全部" gives every filled row,
        ' and anything else is read with Val.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            R_Num = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            R_Num = R_Num1
        Else
            R_Num = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 rows scanned, so RowCount/100 + 1 steps cover the whole
        ' scan.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        '取出设定值
        ReDim arr_red(2)
        ' Each array has one slot per prediction type (0 to 2). arr_max and i_czd hold the current
        ' wrong and right streaks, and arr_num and arr_nrow hold the longest ones.
        ReDim arr_max(2)
        ReDim arr_num(2)
        ReDim i_czd(2)
        ReDim arr_nrow(2)
        If Fm_set.F_SetYN(3) > 0 Then
            Call Fm_set.S_cal_default(3)        '取胜负概率
        End If
        ReDim arr_sd(2)
        ' The three values are passed to the three prediction functions. They also appear in the
        ' column headers and the parameter summary row.
        arr_sd(0) = Val(Fm_set.ComboBox19.Text)    '杀号参数
        arr_sd(1) = Val(Fm_set.ComboBox52.Text)  '杀复式
        arr_sd(2) = Val(Fm_set.ComboBox50.Text) '垃圾号
        Dim sd_cs(2) As String
        sd_cs(0) = "杀中等号" & "[" & arr_sd(0).ToString & "个]"
        sd_cs(1) = "杀复式" & "[" & arr_sd(1).ToString & "]"
        sd_cs(2) = "垃圾注" & "[" & arr_sd(2).ToString & "]"

        ' The loop visits i = 2, 4, 6, so zs runs 1 to 3 and picks the matching sd_cs header for
        ' each prediction/verify pair.
        For i = 2 To Dgw_v.ColumnCount - 2 Step 2
            zs = zs + 1
            Dgw_v.Columns(i + 1).DividerWidth = 1
            Dgw_v.Columns(i).Width = 200
            Dgw_v.Columns(i + 1).Width = 55
            Dgw_v.Columns(i).HeaderText = sd_cs(zs - 1)
            Dgw_v.Columns(i + 1).HeaderText = "验证"

            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue

            Dgw_v.Columns(i + 1).DefaultCellStyle.ForeColor = Color.Red
        Next


        zs = 0
        ' The loop runs through the pending row at sta_row, so the next draw gets predictions with
        ' "?" in its verify cells.
        For i = 0 To sta_row
            k = k + 1

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                R_Sum = R_Sum + 1
            End If

            R_no = ""
            C_no = ""
            ' Only the last R_Num filled rows and what follows them pass this test. With R_Num1 =
            ' 300 and R_Num = 50, processing starts at the 251st filled row.
            If R_Sum > R_Num1 - R_Num Then

                If i > 2 Then
                    ' The input is three 3-character slices from the previous rows, taken in the
                    ' order i-1, i-3, i-2.
                    R_f_no = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, sta_i, 3) + _
                             Mid(Dgw_d.Rows(i - 3).Cells(1).Value.ToString, sta_i, 3) + _
                             Mid(Dgw_d.Rows(i - 2).Cells(1).Value.ToString, sta_i, 3)
                End If
                ReDim arr_cal(5)
                R_no = Dgw_d.Rows(i).Cells(0).Value.ToString
                C_no = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, sta_i, 3)
                ' C_no1 is computed once and shared by all three prediction functions.
                C_no1 = F_JH_AllKill(R_f_no, H_Num)
                arr_cal(0) = F_JH_ModNum(R_f_no, C_no1, arr_sd(0))

                arr_cal(2) = F_JH_Fushi(R_f_no, C_no1, arr_sd(1))
                arr_cal(4) = F_JH_Laji(R_f_no, C_no1, arr_sd(2))
                C_no2 = "" : C_no3 = "" : R_number = ""
                ' These are the actual digits by position, compared below with the per-position
                ' groups in arr_cal(4).
                R_number1 = Mid(C_no, 1, 1) : R_number2 = Mid(C_no, 2, 1) : R_number3 = Mid(C_no, 3, 1)
                ' arr_cal(4) is cut into three digit groups separated by one character. The group
                ' sizes are 3/4/5, 4/5/6 or 5/6/7, whose products are 60, 120 and 210. For any
                ' other setting the groups stay empty, so the third check always gives "√".
                If arr_sd(2) = 60 Then
                    C_no2 = Mid(arr_cal(4), 1, 3) : C_no3 = Mid(arr_cal(4), 5, 4) : R_number = Mid(arr_cal(4), 10, 5)
                ElseIf arr_sd(2) = 120 Then
                    C_no2 = Mid(arr_cal(4), 1, 4) : C_no3 = Mid(arr_cal(4), 6, 5) : R_number = Mid(arr_cal(4), 12, 6)
                ElseIf arr_sd(2) = 210 Then
                    C_no2 = Mid(arr_cal(4), 1, 5) : C_no3 = Mid(arr_cal(4), 7, 6) : R_number = Mid(arr_cal(4), 14, 7)
                End If
                m = 0

                ' The first prediction is wrong ("×") if F_modnum of the actual result equals any
                ' single character of arr_cal(0).
                For sta_row1 = 1 To arr_cal(0).Length
                    If KFun.F_modnum(C_no) = Mid(arr_cal(0), sta_row1, 1) Then
                        m = 1
                    End If
                Next

                If m > 0 Then
                    arr_cal(1) = "×"
                Else
                    arr_cal(1) = "√"
                End If
                m = 0


                ' The second check counts character matches between the sorted result and
                ' arr_cal(2). It marks "×" only when the count equals the length of js_t.
                js_t = KFun.F_sortstr(C_no, 2)

                For st_row1 = 1 To js_t.Length
                    For sta_row2 = 1 To arr_cal(2).Length
                        If Mid(js_t, st_row1, 1) = Mid(arr_cal(2), sta_row2, 1) Then
                            m = m + 1
                        End If
                    Next

                Next


                If m = js_t.Length Then
                    arr_cal(3) = "×"
                Else
                    arr_cal(3) = "√"
                End If

                m = 0


                ' The third check adds one for each position whose digit appears in its group. It
                ' is "×" only when all three positions match, so m = 3.
                For sta_row1 = 1 To C_no2.Length
                    If Mid(C_no2, sta_row1, 1) = R_number1 Then
                        m = 1
                        Exit For
                    End If
                Next
                For sta_row1 = 1 To C_no3.Length
                    If Mid(C_no3, sta_row1, 1) = R_number2 Then
                        m = m + 1
                        Exit For
                    End If
                Next
                For sta_row1 = 1 To R_number.Length
                    If Mid(R_number, sta_row1, 1) = R_number3 Then
                        m = m + 1
                        Exit For
                    End If
                Next
                If m = 3 Then
                    arr_cal(5) = "×"
                Else
                    arr_cal(5) = "√"
                End If

                ' When KJHSDAKW is 1, every row in the window gets its predictions. Otherwise,
                ' only rows with i < sta_row - 2 get them.
                If KJHSDAKW = 1 Then

                    Dgw_v.Rows.Add(R_no, C_no)

                    ' Streaks are updated only for rows that have a result, so the pending row
                    ' cannot break or extend a streak.
                    If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                    For sta_row1 = 1 To arr_cal.Length - 1 Step 2
                        k1 = (sta_row1 + 1) / 2 - 1
                        If arr_cal(sta_row1) = "×" Then
                            ' A wrong mark ends the right streak (i_czd) and extends the wrong
                            ' streak (arr_max). A right mark does the reverse. A maximum is taken
                            ' when a streak ends, and once more after the last row.
                            If i_czd(k1) >= arr_nrow(k1) Then
                                arr_nrow(k1) = i_czd(k1)
                            End If
                            i_czd(k1) = 0
                            arr_max(k1) = arr_max(k1) + 1
                        ElseIf arr_cal(sta_row1) = "√" Then
                            If arr_max(k1) >= arr_num(k1) Then
                                arr_num(k1) = arr_max(k1)
                            End If
                            arr_max(k1) = 0
                            i_czd(k1) = i_czd(k1) + 1
                        End If
                    Next
                    End If


                    ' A filled row copies all six values into columns 2 to 7 and counts toward R1.
                    ' The pending row gets its predictions with "?" in each verify cell.
                    If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                        R1 = R1 + 1

                        For c_cnt = 2 To Dgw_v.ColumnCount - 1

                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt).Value = arr_cal(c_cnt - 2)

                        Next
                    Else
                        For c_cnt = 2 To Dgw_v.ColumnCount - 2 Step 2
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt).Value = arr_cal(c_cnt - 2)
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt + 1).Value = "?"
                        Next
                    End If
                Else
                    ' This mirrors the filled and pending handling above, including the streak
                    ' updates, for rows before the last three.
                    If i < sta_row - 2 Then
                        Dgw_v.Rows.Add(R_no, C_no)

                        For sta_row1 = 1 To arr_cal.Length - 1 Step 2
                            k1 = (sta_row1 + 1) / 2 - 1
                            If arr_cal(sta_row1) = "×" Then
                                If i_czd(k1) >= arr_nrow(k1) Then
                                    arr_nrow(k1) = i_czd(k1)
                                End If
                                i_czd(k1) = 0
                                arr_max(k1) = arr_max(k1) + 1
                            ElseIf arr_cal(sta_row1) = "√" Then
                                If arr_max(k1) >= arr_num(k1) Then
                                    arr_num(k1) = arr_max(k1)
                                End If
                                arr_max(k1) = 0
                                i_czd(k1) = i_czd(k1) + 1
                            End If
                        Next


                        If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                            R1 = R1 + 1

                            For c_cnt = 2 To Dgw_v.ColumnCount - 1

                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt).Value = arr_cal(c_cnt - 2)

                            Next
                        Else
                            For c_cnt = 2 To Dgw_v.ColumnCount - 2 Step 2
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt).Value = arr_cal(c_cnt - 2)
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt + 1).Value = "?"
                            Next
                        End If
                    Else
                        ' The last three rows get only the period, the result and the R_no1 label,
                        ' and they do not touch the streaks or R1.
                        Dgw_v.Rows.Add(R_no, C_no, R_no1)
                    End If
                End If
            End If

            ' k counts every scanned row, including those outside the window, matching the
            ' Bar.Maximum set earlier.
            If k Mod 100 = 0 Then
                zs = zs + 1
                Bar.Value = zs
            End If
        Next
        ' A streak still running at the last row is never closed inside the loop, so it is
        ' compared with the stored maximum here.
        For k1 = 0 To 2
            If arr_max(k1) > arr_num(k1) Then arr_num(k1) = arr_max(k1)
            If i_czd(k1) > arr_nrow(k1) Then arr_nrow(k1) = i_czd(k1)
        Next
        Bar.Value = 0
        Bar.Visible = False

        '--显示结值---
        If Dgw_v.RowCount > 0 Then
            ' The last data row, usually the pending draw, is highlighted before the summary rows
            ' are appended after it.
            For c_cnt = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(c_cnt).Style.BackColor = Color.PaleGreen
            Next
        End If

        ' The newest row is left out. Only a "√" verify cell counts as right.
        For sta_row1 = 0 To Dgw_v.RowCount - 2
            ' Verify cells are in columns 3, 5 and 7. Their "×" cells are greyed here.
            For c_cnt = 3 To Dgw_v.ColumnCount - 1 Step 2

                If Dgw_v.Rows(sta_row1).Cells(c_cnt).Value = "×" Then
                    Dgw_v.Rows(sta_row1).Cells(c_cnt).Style.ForeColor = Color.Black
                    Dgw_v.Rows(sta_row1).Cells(c_cnt).Style.BackColor = Color.LightGray
                ElseIf Dgw_v.Rows(sta_row1).Cells(c_cnt).Value = "√" Then
                    ' (c_cnt - 1)/2 - 1 maps columns 3, 5 and 7 to the slots 0, 1 and 2.
                    arr_red((c_cnt - 1) / 2 - 1) = arr_red((c_cnt - 1) / 2 - 1) + 1
                End If
            Next

        Next
        ' This row repeats the column headers above the summary block and is shaded Gainsboro by
        ' the next loop.
        Dgw_v.Rows.Add()
        zs = 0
        For sta_row1 = 2 To Dgw_v.ColumnCount - 2 Step 2
            zs = zs + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = sd_cs(zs - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1 + 1).Value = "验证"
        Next
        For sta_row1 = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Style.BackColor = Color.Gainsboro
        Next

        ' The parameter row shows each arr_sd value under its prediction column.
        Dgw_v.Rows.Add("预测参数", "长度参数")
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(2).Value = arr_sd(0).ToString
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(4).Value = arr_sd(1).ToString
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(6).Value = arr_sd(2).ToString

        ' R1 is the number of filled rows processed, and it is shown under each verify column.
        Dgw_v.Rows.Add("统计期数")
        For sta_row1 = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = R1
        Next

        Dgw_v.Rows.Add("本页统计", "正确期数")

        For sta_row1 = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = arr_red((sta_row1 - 1) / 2 - 1)
        Next

        Dgw_v.Rows.Add("", "当前胜率")
        For sta_row1 = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' Math.Max keeps a zero R1 from dividing by zero. For example, 37 right marks with R1
            ' = 50 shows " 74%" after the PadLeft.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = Format(arr_red((sta_row1 - 1) / 2 - 1) / Math.Max(R1, 1) * 100, "0").PadLeft(2) & "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For sta_row1 = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' These are the longest wrong and right streaks found for each prediction, including
            ' the ones closed after the loop.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = arr_num((sta_row1 - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For sta_row1 = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(sta_row1).Value = arr_nrow((sta_row1 - 1) / 2 - 1).ToString.PadLeft(3)
        Next



        ' The seven rows from the parameter row to the longest-right row are shaded Khaki. The
        ' Gainsboro header row above them keeps its colour.
        For sta_row1 = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 7 Step -1
            For k = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(sta_row1).Cells(k).Style.BackColor = Color.Khaki
            Next
        Next

        If Dgw_v.ColumnCount > 0 Then
            ' Making the last summary row the current cell scrolls the grid to the bottom.
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If

    End Sub

End Class
