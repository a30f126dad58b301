' Builds digit groups from an input digit string and back-tests four predictions about the first
' and last digits of each draw result on a Windows Forms form. F_5xLaji pairs the input with a
' fixed digit string and sums many fixed windows of that sequence. It keeps the last digit of each
' sum and passes five five-digit groups through KFun.F_Sort_Delkr before joining them with dashes.
' S_5xJH_N1234 reads issue numbers and results from Dgw_d, gets one pattern per category from
' F_5XT, and marks each row right or wrong. It writes those rows and a block of summary statistics
' into Dgw_v and shows progress on Bar. The two methods share no fields; each works only on its
' own locals and the form's controls.
Imports System.Drawing
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "因子函数"

#End Region

#Region "杀5x结果"
    '杀5x
    Public Function F_5xLaji(ByVal str As String, ByVal skill As String)
        ' br and bs become 0 or 1 and are passed to F_Sort_Delkr, br for groups 0, 2 and 4 and bs
        ' for groups 1 and 3.
        Dim The_br As Integer, br As Integer = 0, bs As Integer = 0
        Dim bq As Integer
        Dim skills(4) As String
        skills(0) = "65"
        skills(1) = "18"
        skills(2) = "92"
        skills(3) = "34"
        skills(4) = "70"
        Dim TopInt_1(4) As Integer
        Dim TopInt_2(4) As Integer
        Dim TopInt_3(4) As Integer
        Dim TopInt_4(4) As Integer
        Dim TopInt_5(4) As Integer
        ' Topint is an untyped array that holds references to the five Integer arrays, so the sums
        ' added to TopInt_1 to TopInt_5 below are what Topint(i)(bk) reads later through late
        ' binding.
        Dim Topint(4)
        Topint(0) = TopInt_1
        Topint(1) = TopInt_2
        Topint(2) = TopInt_3
        Topint(3) = TopInt_4
        Topint(4) = TopInt_5

        Dim STR_1 As String, STR_2 As String = ""
        ' The length of STR_1 sets the length of STR_2. For input position k, each STR_1 position
        ' after k adds two characters, so a one-digit str gives 2 × (Len(STR_1) − 1) characters.
        STR_1 = "12488976689741565946216386810521345657488923596746746126598367945748945716974461972101674659865"
        Dim str_3 As String = ""
        Dim str_l(4) As String
        For The_br = 1 To str.Length
            For bq = 1 To STR_1.Length
                If bq > The_br Then
                    ' Each pair is one STR_1 digit followed by the current input digit, so odd
                    ' positions in STR_2 come from STR_1 and even positions come from str.
                    STR_2 = STR_2 + Mid(STR_1, bq, 1) + Mid(str, The_br, 1) '不重复
                End If
            Next
        Next
        For The_br = 12 To 33 Step 1
            ' Mid past the end returns "" and Val("") is 0, and Val of a non-digit is also 0, so a
            ' short STR_2 only lowers the sums and raises no error.
            br = br + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 7 To 24
            bs = bs + Val(Mid(STR_2, The_br, 1))
        Next
        ' Only the parity is kept. For example, a window sum of 37 gives br = 1.
        br = br Mod 2
        bs = bs Mod 2
        '==========================================
        For The_br = 1 To 13 Step 1
            TopInt_1(0) = TopInt_1(0) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 4 To 17 Step 1
            TopInt_1(1) = TopInt_1(1) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 12 To 28 Step 1
            TopInt_1(2) = TopInt_1(2) + Val(Mid(STR_2, The_br, 1))
        Next
        ' The descending windows start at an offset from the end of STR_2. If that start falls
        ' below the lower bound, as with a STR_2 shorter than 13 characters here, the loop does
        ' not run and the sum stays 0.
        For The_br = (STR_2.Length - 9) To 4 Step -1
            TopInt_1(3) = TopInt_1(3) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 31 To 48 Step 1
            TopInt_1(4) = TopInt_1(4) + Val(Mid(STR_2, The_br, 1))
        Next
        '==========================================
        For The_br = STR_2.Length To 31 Step -1
            TopInt_2(0) = TopInt_2(0) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 6 To 27
            TopInt_2(1) = TopInt_2(1) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 5) To 20 Step -1
            TopInt_2(2) = TopInt_2(2) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 28 To 39
            TopInt_2(3) = TopInt_2(3) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 18) To 11 Step -1
            TopInt_2(4) = TopInt_2(4) + Val(Mid(STR_2, The_br, 1))
        Next
        '==========================================
        For The_br = 3 To 18
            TopInt_3(0) = TopInt_3(0) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 23) To 5 Step -1
            TopInt_3(1) = TopInt_3(1) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 19 To 38
            TopInt_3(2) = TopInt_3(2) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 28) To 17 Step -1
            TopInt_3(3) = TopInt_3(3) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 36 To 53
            TopInt_3(4) = TopInt_3(4) + Val(Mid(STR_2, The_br, 1))
        Next
        '==========================================
        For The_br = 13 To 28
            TopInt_4(0) = TopInt_4(0) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 7) To 14 Step -1
            TopInt_4(1) = TopInt_4(1) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 1 To 38
            TopInt_4(2) = TopInt_4(2) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 3) To 33 Step -1
            TopInt_4(3) = TopInt_4(3) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 36 To 59
            TopInt_4(4) = TopInt_4(4) + Val(Mid(STR_2, The_br, 1))
        Next
        '==========================================
        For The_br = STR_2.Length - 5 To 18 Step -1
            TopInt_5(0) = TopInt_5(0) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 15 To 47
            TopInt_5(1) = TopInt_5(1) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = (STR_2.Length - 13) To 13 Step -1
            TopInt_5(2) = TopInt_5(2) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 28 To 47
            TopInt_5(3) = TopInt_5(3) + Val(Mid(STR_2, The_br, 1))
        Next
        For The_br = 35 To 63
            TopInt_5(4) = TopInt_5(4) + Val(Mid(STR_2, The_br, 1))
        Next

        '==========================================
        For The_br = 0 To 4
            For bk As Integer = 0 To 4
                ' Each group is the last decimal digit of its five sums in order. For example,
                ' sums 47, 30, 81, 9 and 112 give "70192".
                str_l(The_br) = str_l(The_br) + (Topint(The_br)(bk) Mod 10).ToString
            Next
        Next
        '==========================================
        str_l(0) = KFun.F_Sort_Delkr(str_l(0), skill, 5, br)
        str_l(1) = KFun.F_Sort_Delkr(str_l(1), skill, 5, bs)
        str_l(2) = KFun.F_Sort_Delkr(str_l(2), skill, 5, br)
        str_l(3) = KFun.F_Sort_Delkr(str_l(3), skill, 5, bs)
        str_l(4) = KFun.F_Sort_Delkr(str_l(4), skill, 5, br)
        ' The groups are joined as g0-g1-g2-g3-g4, with no dash after the last one.
        For The_br = 0 To 4 Step 1
            If The_br < 4 Then
                str_3 = str_3 + str_l(The_br) + "-"
            Else
                str_3 = str_3 + str_l(The_br)
            End If
        Next
        Return Trim(str_3)

    End Function
#End Region


    ''' <summary>
    ''' Rebuilds Dgw_v from scratch on every call, first by clearing its rows and columns.
    ''' </summary>
    Private Sub S_5xJH_N1234()
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim the_Br As Integer
        Dim bb As Integer
        Dim bk As Integer
        Dim JG As Integer = 0
        Dim JG_1 As Integer = 0
        Dim JG_2 As Integer = 0
        Dim JG_3 As Integer = 0
        Dim JG_4 As Integer = 0
        Dim JG_5 As Integer = 0
        Dim JG_6 As Integer = 0
        Dim JG_7 As Integer = 0
        Dim JG_8 As Integer = 0
        Dim JG_9 As Integer = 0
        ' Scans Dgw_d upward for the last row with a result. JG becomes the row after it. If that
        ' filled row is the grid's final row, JG is the final row itself, provided the row above
        ' is filled. JG stays 0 when no row has a result.
        For the_Br = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(the_Br).Cells(1).Value.ToString <> Nothing Then
                If (the_Br + 1) <= Dgw_d.RowCount - 1 Then
                    JG = the_Br + 1
                    Exit For
                End If
            End If
        Next
        ' For these klot values the method returns with Dgw_v left empty.
        If klot = 0 Or klot = 3 Then Exit Sub
#Region "建立列标题"
        ' Ten columns: issue number, result, and four pairs of prediction and check columns at
        ' indexes 2–3, 4–5, 6–7 and 8–9.
        Dim Column(9) As DataGridViewTextBoxColumn
        For the_Br = 0 To Column.Length - 1
            Column(the_Br) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(Column(the_Br))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dim str_b(3) As String
        str_b(0) = "杀首尾奇偶"
        str_b(1) = "杀首尾质合"
        str_b(2) = "杀首尾大小"
        str_b(3) = "杀首尾012"
        ' Odd columns 3, 5, 7 and 9 are the check columns, and each one labels the column before
        ' it with the next str_b entry.
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            JG_4 = JG_4 + 1
            Dgw_v.Columns(the_Br - 1).HeaderText = str_b(JG_4 - 1)
            Dgw_v.Columns(the_Br).HeaderText = "验证"
            Dgw_v.Columns(the_Br).Width = 55
            Dgw_v.Columns(the_Br).DefaultCellStyle.ForeColor = Color.Red
            Dgw_v.Columns(the_Br).DividerWidth = 1
        Next
        For the_Br = 2 To Dgw_v.ColumnCount - 2 Step 2
            Dgw_v.Columns(the_Br).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(the_Br).DefaultCellStyle.BackColor = Color.LightBlue
        Next
#End Region
        Dim J_qihao As String = ""
        Dim J_result As String = ""
        ' The fixed history is used only for rows 0 to 2, which have fewer than three earlier rows
        ' to build one from.
        Dim J_history As String = "23484697889659743254675268421597528423458791563879113267497465"
        For the_Br = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(the_Br).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim DSC As System.ComponentModel.ListSortDirection
        DSC = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), DSC)
        For the_Br = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(the_Br).Cells(1).Value.ToString <> Nothing Then
                JG_1 = JG_1 + 1
            End If
        Next
        ' JG_2 is how many filled rows to show: 50 by default, all of them for "全部", otherwise the
        ' number typed in the box.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            JG_2 = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            JG_2 = JG_1
        Else
            JG_2 = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' One step for each 100 rows. The main loop runs at most RowCount times, so with 250 rows
        ' the maximum is 3 and the bar reaches at most 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        ''==================================================
        Dim b_count(3) As Integer
        Dim b_count_dui(3) As Integer
        Dim b_count_cuo(3) As Integer
        Dim b_count_dui_max(3) As Integer
        Dim b_count_cuo_max(3) As Integer
        JG_4 = 0
        For the_Br = 0 To JG
            JG_6 = JG_6 + 1
            JG_3 = JG_3 + 1
            J_qihao = ""
            J_result = ""
            ' JG_3 is the 1-based row counter, so only rows past JG_1 − JG_2 are shown. For
            ' example, with 200 filled rows and JG_2 = 50, rows from index 150 up to JG are shown,
            ' assuming the filled rows come first.
            If JG_3 > JG_1 - JG_2 Then
                If Dgw_d.Rows(the_Br).Cells(1).Value.ToString <> Nothing Then
                    JG_5 = JG_5 + 1
                End If
                ' The history is built from the results of the three previous rows in the order
                ' two back, three back, one back.
                If the_Br > 2 Then J_history = Dgw_d.Rows(the_Br - 2).Cells(1).Value.ToString + Dgw_d.Rows(the_Br - 3).Cells(1).Value.ToString + Dgw_d.Rows(the_Br - 1).Cells(1).Value.ToString
                Dim JBools(7) As String
                J_qihao = Dgw_d.Rows(the_Br).Cells(0).Value.ToString
                J_result = Dgw_d.Rows(the_Br).Cells(1).Value.ToString
                ' Even slots 0, 2, 4 and 6 get the pattern from F_5XT for categories 0 to 3. The
                ' odd slot after each one will hold its check mark.
                For bb = 0 To 6 Step 2
                    JBools(bb) = F_5XT(J_history, bb / 2)
                Next
                Dim b As Integer = 0
                Dim jg_int(1) As Integer
                ' Only the first and fifth digits of the result are tested.
                jg_int(0) = Val(Mid$(J_result, 1, 1))
                jg_int(1) = Val(Mid$(J_result, 5, 1))
                b = 0
                Dim JBools_qh(3) As String
                ' Each category gives a two-character code, one character per tested digit. For
                ' example, digits 3 and 2 give "10" for parity, "00" for size (above 4 counts as
                ' 1) and "02" for mod 3.
                For bb = 0 To 1
                    JBools_qh(0) = JBools_qh(0) + (jg_int(bb) Mod 2).ToString
                    JBools_qh(1) = JBools_qh(1) + KFun.F_zh_int(jg_int(bb)).ToString
                    If jg_int(bb) > 4 Then
                        JBools_qh(2) = JBools_qh(2) + "1"
                    Else
                        JBools_qh(2) = JBools_qh(2) + "0"
                    End If
                    JBools_qh(3) = JBools_qh(3) + (jg_int(bb) Mod 3).ToString
                Next

                For bb = 0 To 6 Step 2
                    For bk = 0 To 3
                        ' The inner loop acts only when bk equals bb/2, so each category is
                        ' compared once with its own code.
                        If bb / 2 = bk Then
                            ' A predicted pattern equal to the actual code is marked "×" (wrong),
                            ' and any other pattern is marked "√".
                            If JBools(bb) = JBools_qh(bb / 2) Then
                                JBools(bb + 1) = "×"
                            Else
                                JBools(bb + 1) = "√"
                            End If
                        End If
                    Next
                Next
                Dgw_v.Rows.Add(J_qihao, J_result)
                ' JG_4 maps the check columns 1, 3, 5, 7 of JBools to counters 0 to 3. A "×" ends
                ' the correct run and extends the error run, and a "√" does the reverse. A row
                ' without a result has nothing to check, so it moves no run.
                If Dgw_d.Rows(the_Br).Cells(1).Value.ToString <> Nothing Then
                For bb = 1 To JBools.Length - 1 Step 2
                    JG_4 = ((bb + 1) / 2) - 1
                    If JBools(bb) = "×" Then
                        If b_count_dui(JG_4) > b_count_dui_max(JG_4) Then b_count_dui_max(JG_4) = b_count_dui(JG_4)
                        b_count_dui(JG_4) = 0
                        b_count_cuo(JG_4) = b_count_cuo(JG_4) + 1
                    Else
                        If b_count_cuo(JG_4) > b_count_cuo_max(JG_4) Then b_count_cuo_max(JG_4) = b_count_cuo(JG_4)
                        b_count_cuo(JG_4) = 0
                        b_count_dui(JG_4) = b_count_dui(JG_4) + 1
                    End If
                Next
                End If
                ' JG_7 counts the shown rows that have a result. Rows without one keep their
                ' prediction but get "?" in every check cell.
                If Dgw_d.Rows(the_Br).Cells(1).Value.ToString <> Nothing Then
                    JG_7 = JG_7 + 1
                    For bb = 2 To Dgw_v.ColumnCount - 1
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(bb).Value = JBools(bb - 2)
                    Next
                Else
                    For bb = 2 To Dgw_v.ColumnCount - 2 Step 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(bb).Value = JBools(bb - 2)
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(bb + 1).Value = "?"
                    Next
                End If
            End If
            If JG_6 Mod 100 = 0 Then '显示进度条
                JG_9 = JG_9 + 1
                Bar.Value = JG_9
            End If
        Next
        ' Closes the runs still open at the end of the loop so that a final streak also counts
        ' toward the maxima.
        For JG_4 = 0 To 3
            If b_count_dui(JG_4) > b_count_dui_max(JG_4) Then b_count_dui_max(JG_4) = b_count_dui(JG_4)
            If b_count_cuo(JG_4) > b_count_cuo_max(JG_4) Then b_count_cuo_max(JG_4) = b_count_cuo(JG_4)
        Next
        Bar.Value = 0
        Bar.Visible = False
        ' Highlights the newest row, which is the one just after the last result.
        If Dgw_v.RowCount > 0 Then
            For bb = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(bb).Style.BackColor = Color.PaleGreen
            Next
        End If
        ' The newest row is left out here, so its cells are neither greyed nor counted in b_count.
        ' Index (bb − 1)/2 − 1 maps columns 3, 5, 7 and 9 to counters 0 to 3.
        For the_Br = 0 To Dgw_v.RowCount - 2
            For bb = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(the_Br).Cells(bb).Value = "×" Then
                    Dgw_v.Rows(the_Br).Cells(bb).Style.ForeColor = Color.Black
                    Dgw_v.Rows(the_Br).Cells(bb).Style.BackColor = Color.LightGray
                Else
                    b_count((bb - 1) / 2 - 1) = b_count((bb - 1) / 2 - 1) + 1
                End If
            Next
        Next
        JG_4 = 0
        ' Repeats the column headings above the summary block.
        Dgw_v.Rows.Add()
        For the_Br = 2 To Dgw_v.ColumnCount - 2 Step 2
            JG_4 = JG_4 + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = str_b(JG_4 - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br + 1).Value = "验证"
        Next
        For the_Br = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows.Add("统计期数")
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = JG_7
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = b_count((the_Br - 1) / 2 - 1)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' Math.Max keeps the division off zero when no shown row has a result, which gives "
            ' 0%". For example, 30 correct out of 50 gives "60%".
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = Format((b_count((the_Br - 1) / 2 - 1) / Math.Max(JG_7, 1)) * 100, "0").PadLeft(2) + "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = b_count_cuo_max((the_Br - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For the_Br = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(the_Br).Value = b_count_dui_max((the_Br - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        ' Colours the six summary rows added after the repeated heading row, which keeps its grey.
        For the_Br = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 6 Step -1
            For bb = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(the_Br).Cells(bb).Style.BackColor = Color.Khaki
            Next
        Next
        ' Setting the current cell to the last row scrolls the grid down to the summary.
        If Dgw_v.ColumnCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)

    End Sub

End Class
