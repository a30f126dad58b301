' Builds a verification table in Dgw_v from the draw rows in Dgw_d. For each recent draw, three
' kill-code strings (the columns headed 杀和尾, 杀跨度 and 杀组合) are computed from three earlier draws.
' Each is marked × when the draw's own value appears among the codes, or √ when it does not. An
' empty row after the last draw becomes a prediction row marked "?". The steps run in a fixed
' order: lay out the columns, pick the row window, fill and check the rows, then colour the grid
' and append summary rows. All later loops depend on the column layout set up first.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Private Sub S_2xJH_N123()
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim k%, n%, b%, c%, kk%, p%, q%
        Dim s_Data1, s_Data2, s_base, s_Col1, s_Col2, s_num1, s_num2, s_num3 As String
        Dim colums() As DataGridViewTextBoxColumn
        Dim s_title_md1() As String
        Dim strDirection As ListSortDirection
        Dim i_total%
        Dim i_currow% = 0, i_lim%, i_check%, i_setdefault%
        Dim i_right%(), j_wrong%(), jl_wrong%(), j_right%(), jl_right%()

        ' Scans upward for the last row with a result and sets c to the row just after it, which
        ' becomes the prediction row. If the last filled row is also the grid's final row, nothing
        ' is assigned and c keeps its default of 0.
        For p = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(p).Cells(1).Value.ToString <> vbNullString Then
                If p + 1 <= Dgw_d.RowCount - 1 Then
                    c = p + 1
                    Exit For
                End If
            End If
        Next
        s_Data1 = ""
        s_Data2 = ""
        ' Fixed digit string used as the base for rows 0 to 2, which have no three earlier draws
        ' to build one from.
        s_base = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        s_Col1 = "十/个"
        s_Col2 = ""
        If (klot = 2) Or (klot = 4) Or (klot = 6) Or (klot = 8) Or (klot = 10) Then
            q = 3
        Else
            q = 1
        End If
        If (klot = 1) Or (klot = 5) Or (klot = 7) Then : s_Col2 = "千/百位" : Else : s_Col2 = "十/个位" : End If
        ' ReDim colums(7) gives eight columns: 0 holds the issue number and 1 the result. The
        ' pairs (2,3), (4,5) and (6,7) each hold one method's codes and its check mark. Every
        ' later loop with Step 2 relies on this layout.
        ReDim colums(7)

        For p = 0 To colums.Length - 1
            colums(p) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(colums(p))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" & vbNewLine & s_Col2
        ReDim s_title_md1(2)
        s_title_md1(0) = "杀和尾"
        s_title_md1(1) = "杀跨度"
        s_title_md1(2) = "杀组合"

        ' The loop runs with p = 3, 5, 7 and k = 1, 2, 3, so each code column p-1 gets its title
        ' and each check column p gets "验证".
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            k = k + 1
            Dgw_v.Columns(p - 1).HeaderText = s_title_md1(k - 1)
            Dgw_v.Columns(p).HeaderText = "验证"
            Dgw_v.Columns(p).Width = 65
        Next
        For p = 2 To Dgw_v.ColumnCount - 2 Step 2
            Dgw_v.Columns(p).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(p).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(p + 1).DividerWidth = 1
            Dgw_v.Columns(p + 1).DefaultCellStyle.ForeColor = Color.Red '验证颜色
        Next
        For p = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(p).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        strDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), strDirection)

        For p = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(p).Cells(1).Value.ToString <> vbNullString Then i_total = i_total + 1
        Next
        ' Picks how many of the latest filled rows to check. A blank or "-----" selection means
        ' 50, and "全部" means all of them. Any other text goes through Val, so text that is not a
        ' number gives 0.
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            i_lim = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            i_lim = i_total
        Else
            i_lim = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True

        ' The bar steps once per 100 loop passes. Since the loop runs at most RowCount times,
        ' Int(RowCount/100)+1 stays above the highest step. For example, 250 rows give a maximum
        ' of 3 and steps reaching 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        ReDim i_right(2), j_wrong(2), jl_wrong(2), j_right(2), jl_right(2)

        If Fm_set.F_SetYN(2) > 0 Then Fm_set.S_cal_default(2) '如没执行历史膜态分析，执行它
        Dim check_num() As Integer '验证位数设置
        ReDim check_num(2)
        check_num(0) = Val(Fm_set.ComboBox6.Text)
        check_num(1) = Val(Fm_set.ComboBox7.Text)
        check_num(2) = Val(Fm_set.ComboBox5.Text)
        k = 0
        For p = 0 To c
            i_currow = i_currow + 1
            Dim s_result(5) As String
            ' i_setdefault counts the filled rows seen so far, and only counts above i_total -
            ' i_lim are processed. With 120 filled rows and a limit of 50, counts 71 to 120 pass.
            ' The trailing empty row c keeps the count at 120, so it also passes.
            If Dgw_d.Rows(p).Cells(1).Value.ToString <> vbNullString Then i_setdefault = i_setdefault + 1
            s_Data1 = ""
            s_Data2 = ""
            If i_setdefault > i_total - i_lim Then
                s_Data1 = Dgw_d.Rows(p).Cells(0).Value.ToString
                s_Data2 = Mid(Dgw_d.Rows(p).Cells(1).Value.ToString, q, 3)
                If p > 2 Then '计算基数
                    ' The base is nine digits: the three-digit slices of rows p-1, p-3 and p-2, in
                    ' that order. The guard p > 2 keeps p-3 at row 0 or later.
                    s_base = Mid(Dgw_d.Rows(p - 1).Cells(1).Value.ToString, q, 3) & Mid(Dgw_d.Rows(p - 3).Cells(1).Value.ToString, q, 3) &
                             Mid(Dgw_d.Rows(p - 2).Cells(1).Value.ToString, q, 3)
                End If

                s_result(0) = F_JH_Kweihe(s_base, check_num(0), s_Col1)   '和尾数杀码
                s_result(2) = F_JH_Kweica(s_base, check_num(1), s_Col1)   '跨度数杀码
                s_result(4) = F_JH_Kzuhe(s_base, check_num(2), s_Col1)   '组合码
                s_num1 = KFun.F_sortstr_num(Mid(s_Data2, 2, 2))
                ' Derives the checked targets from the last two of the three digits. For "385",
                ' s_num2 = (8+5) Mod 10 = 3 and s_num3 = |8-5| = 3. s_num1 is the pair "85" passed
                ' through KFun.F_sortstr_num.
                s_num2 = ((Val(Mid(s_Data2, 2, 1)) + Val(Mid(s_Data2, 3, 1))) Mod 10).ToString
                s_num3 = (Math.Abs((Val(Mid(s_Data2, 2, 1)) - Val(Mid(s_Data2, 3, 1))))).ToString
                '验证
                n = 0
                For b = 1 To s_result(0).Length
                    If Mid(s_result(0), b, 1) = s_num2 Then n = 1 : Exit For
                Next
                If n > 0 Then s_result(1) = "×" Else s_result(1) = "√"
                n = 0
                For b = 1 To s_result(2).Length
                    If Mid(s_result(2), b, 1) = s_num3 Then n = 1 : Exit For
                Next
                If n > 0 Then s_result(3) = "×" Else s_result(3) = "√"
                n = 0
                ' Combination codes are read as two-character entries that start every third
                ' character, at positions 1, 4, 7 and so on.
                For b = 1 To s_result(4).Length Step 3
                    If Mid(s_result(4), b, 2) = s_num1 Then n = 1 : Exit For
                Next
                If n > 0 Then s_result(5) = "×" Else s_result(5) = "√"
                '验证
                If Dgw_d.Rows(p).Cells(1).Value.ToString <> vbNullString Then
                For b = 1 To s_result.Length - 1 Step 2
                    ' Maps the check slots b = 1, 3, 5 to the streak indexes 0, 1, 2.
                    kk = (b + 1) / 2 - 1
                    If s_result(b) = "×" Then
                        ' The longest run is recorded as each run grows and when the opposite
                        ' result breaks the current run.
                        If j_right(kk) >= jl_right(kk) Then jl_right(kk) = j_right(kk)
                        j_right(kk) = 0
                        j_wrong(kk) = j_wrong(kk) + 1
                        If j_wrong(kk) > jl_wrong(kk) Then jl_wrong(kk) = j_wrong(kk)
                    Else
                        If j_wrong(kk) >= jl_wrong(kk) Then
                            jl_wrong(kk) = j_wrong(kk)
                        End If
                        j_wrong(kk) = 0
                        j_right(kk) = j_right(kk) + 1
                        If j_right(kk) > jl_right(kk) Then jl_right(kk) = j_right(kk)
                    End If
                Next
                End If

                If Dgw_d.Rows(p).Cells(1).Value.ToString <> "" Then
                    Dgw_v.Rows.Add(s_Data1, s_Data2)
                    i_check = i_check + 1
                    For b = 2 To Dgw_v.ColumnCount - 1
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(b).Value = s_result(b - 2)
                    Next
                Else
                    ' The empty row is added only when it is row c. Its check cells get "?"
                    ' because there is no result yet to test against.
                    If p = c Then
                        Dgw_v.Rows.Add(s_Data1, "")
                        For b = 2 To Dgw_v.ColumnCount - 2 Step 2
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(b).Value = s_result(b - 2)
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(b + 1).Value = "?"
                        Next
                    End If
                End If

            End If
            If i_currow Mod 100 = 0 Then
                k += 1
                Bar.Value = k
            End If
        Next

        Bar.Value = 0
        Bar.Visible = False

        ' Cuts the result cell down to its last two digits. For "385" this gives "85", which
        ' matches the pair the checks used.
        For p = 0 To Dgw_v.RowCount - 1
            If Dgw_v.Rows(p).Cells(1).Value.ToString <> vbNullString Then
                Dgw_v.Rows(p).Cells(1).Value = Mid(Dgw_v.Rows(p).Cells(1).Value, 2, 2)
            End If
        Next
        ' Highlights the final data row, which is the prediction row when one was added.
        If Dgw_v.RowCount > 0 Then
            For b = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(b).Style.BackColor = Color.PaleGreen
            Next
        End If
        ' Stops before the last row, so the highlighted row is left out of both the grey × styling
        ' and the √ counts. Check column b maps to i_right index (b-1)/2-1, so 3, 5, 7 become 0,
        ' 1, 2.
        For p = 0 To Dgw_v.RowCount - 2
            For b = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(p).Cells(b).Value = "×" Then
                    Dgw_v.Rows(p).Cells(b).Style.ForeColor = Color.Black
                    Dgw_v.Rows(p).Cells(b).Style.BackColor = Color.LightGray
                ElseIf Dgw_v.Rows(p).Cells(b).Value = "√" Then
                    i_right((b - 1) / 2 - 1) = i_right((b - 1) / 2 - 1) + 1
                End If
            Next
        Next
        k = 0
        Dgw_v.Rows.Add()
        For p = 2 To Dgw_v.ColumnCount - 2 Step 2
            k = k + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = s_title_md1(k - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p + 1).Value = "验证"
        Next
        For p = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows.Add("统计期数")
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = i_check
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = i_right((p - 1) / 2 - 1)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' The hit rate is the correct count over the checked count. Math.Max guards against
            ' dividing by zero. For example, 37 of 50 gives "74%".
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = Format(i_right((p - 1) / 2 - 1) / Math.Max(i_check, 1) * 100, "0").PadLeft(2) & "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = jl_wrong((p - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For p = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(p).Value = jl_right((p - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        ' Colours the last six added rows: the checked count, correct count, hit rate, spacer,
        ' longest wrong run and longest right run. The repeated title row above them keeps its
        ' Gainsboro colour.
        For p = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 6 Step -1
            For b = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(p).Cells(b).Style.BackColor = Color.Khaki
            Next
        Next
        ' Moving the current cell to the last row's first column scrolls the summary into view.
        If Dgw_v.ColumnCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)

        End If

    End Sub

End Class
