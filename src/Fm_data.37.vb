' Rebuilds the verification grid Dgw_v from the draw records in Dgw_d. For each period in the
' chosen window, it builds six kinds of digit predictions from the result segments of the three
' rows before it. It then marks each prediction against that period's own three-digit segment with
' √ or ×. Finally it appends summary rows with hit counts, hit rates and the longest miss and hit
' runs. Prediction lengths and the two digit positions come from combo boxes on Fm_set, the window
' size from Cmb_d_q, and the segment offset from klot; the progress bar Bar stays visible while
' rows are processed.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "计算验证数据"
    ''获得数据记录
    Private Sub S_3xJH_N123489()
        ' Both grid dimensions are cleared first, because the fourteen columns are added again
        ' below and would otherwise pile up on each run.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim i, j, k, T, s1, H, s, w As Integer
        Dim bh, bh2, r00, abc, r01, r02, r2 As String
        Dim ii, nn As Integer
        i = 0
        j = 0
        k = 0
        T = 0
        s1 = 0
        H = 0
        s = 0
        w = 0
        ' Scans upward for the last row whose result cell is non-empty (in VB, a string compared
        ' with Nothing is compared with an empty string). nn becomes the index just after that
        ' row, but only when that index is still inside the grid. If no row qualifies, nn stays 0.
        ii = Dgw_d.RowCount - 1
        For N As Integer = ii To 0 Step -1 '确定最后一条数据在第几行，返回行号
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                If N + 1 <= Dgw_d.RowCount - 1 Then
                    nn = N + 1
                    Exit For
                End If
            End If
        Next
        ' H is the start position of the three-digit segment read from each result string: for a
        ' result "12345", H = 3 gives "345" and H = 1 gives "123".
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            H = 3
        Else
            H = 1
        End If
        ' Fourteen columns: period, result, then six pairs of prediction and verdict columns at
        ' indexes 2 to 13.
        Dim mycol(13) As DataGridViewTextBoxColumn
        For N As Integer = 0 To mycol.Length - 1
            mycol(N) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(mycol(N))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        bh = ""
        bh2 = ""
        abc = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587"
        r2 = ""
        r01 = ""
        r02 = ""

        Dim a0 As Integer
        a0 = 0
        Dim a1 As String
        a1 = ""
        If KJHSDAKW = 0 Then
            a1 = "[未注册]"
        End If
        For I2 As Integer = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I2).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim dic1 As System.ComponentModel.ListSortDirection
        dic1 = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), dic1)
        ' i counts the filled result rows; it is used with j to decide where the scored window
        ' starts.
        For N1 As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(N1).Cells(1).Value.ToString <> Nothing Then
                i = i + 1
            End If
        Next
        ' j is the window size. It is 50 when nothing or the placeholder is chosen, every filled
        ' row for "全部", and otherwise the numeric value of the selection.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            j = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            j = i
        Else
            j = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 source rows, so a 250-row grid gives a maximum of 3.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        Dim My1(5), z_lc_DD(5), z_lx_DD(5), z_lc_DL(5), z_lx_DL(5) As Integer
        ' When F_SetYN(3) returns a positive value, S_cal_default(3) is called before any
        ' parameter combo is read.
        If Fm_set.F_SetYN(3) > 0 Then
            Fm_set.S_cal_default(3)
        End If
        ' N2 holds the six prediction lengths, in the same order as mname and the column pairs.
        Dim N2(5) As Integer
        N2(0) = Val(Fm_set.ComboBox8.Text)
        N2(1) = Val(Fm_set.ComboBox10.Text)
        N2(2) = Val(Fm_set.ComboBox17.Text)
        N2(3) = Val(Fm_set.ComboBox34.Text)
        N2(4) = Val(Fm_set.ComboBox13.Text)
        N2(5) = Val(Fm_set.ComboBox15.Text)
        Dim ss0(1) As String, r(1) As Integer
        ss0(0) = Fm_set.ComboBox41.Text
        ss0(1) = Fm_set.ComboBox47.Text
        ' Maps each position name to a zero-based offset inside the three-digit segment: 百位 gives
        ' 0, 十位 gives 1, and any other text gives 2.
        For N As Integer = 0 To ss0.Length - 1
            If ss0(N) = "百位" Then
                r(N) = 0
            ElseIf ss0(N) = "十位" Then
                r(N) = 1
            Else
                r(N) = 2
            End If
        Next
        Dim mname(5) As String
        mname(0) = "通位杀"
        mname(1) = "通位胆"
        mname(2) = "杀和尾"
        mname(3) = "杀跨度"
        mname(4) = "位杀[" & Mid(ss0(0), 1, 1) & "]"
        mname(5) = "位胆[" & Mid(ss0(1), 1, 1) & "]"
        ' N takes the values 3, 5, … 13, so each prediction column N-1 gets the next name from
        ' mname and its verdict column N gets "验证".
        For N = 3 To Dgw_v.ColumnCount - 1 Step 2
            a0 = a0 + 1
            Dgw_v.Columns(N - 1).HeaderText = mname(a0 - 1)
            Dgw_v.Columns(N).HeaderText = "验证"
        Next
        ' N takes the values 1, 3, … 11, so N+1 is a prediction column and N+2 is its verdict
        ' column.
        For N = 1 To Dgw_v.ColumnCount - 2 Step 2
            Dgw_v.Columns(N).DividerWidth = 1
            Dgw_v.Columns(N + 1).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(N + 1).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(N + 1).Width = 66
            Dgw_v.Columns(N + 2).DefaultCellStyle.ForeColor = Color.Red
        Next
        a0 = 0
        Dim M As Integer = 0
        ' The loop runs one row past the last filled row, so the next, not-yet-drawn period also
        ' gets predictions.
        For N As Integer = 0 To nn
            M = M + 1
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                k = k + 1
            End If
            bh = ""
            r2 = ""
            ' Only rows from the (i-j+1)th filled row onward are processed. For example, with i =
            ' 200 and j = 50, processing starts at k = 151. Rows after the last filled row keep k
            ' = i, so they also pass.
            If k > i - j Then '计算统胆号码。
                If N > 2 Then
                    ' The prediction input is the nine digits of the segments from rows N-1, N-3
                    ' and N-2, joined in that order. For N ≤ 2 the previous value of abc is kept,
                    ' which for the first rows is its initial literal.
                    r00 = Mid(Dgw_d.Rows(N - 1).Cells(1).Value.ToString, H, 3) & Mid(Dgw_d.Rows(N - 3).Cells(1).Value.ToString, H, 3) & Mid(Dgw_d.Rows(N - 2).Cells(1).Value.ToString, H, 3) '第K期
                    abc = r00
                    w = Val(Mid(Dgw_d.Rows(N - 2).Cells(1).Value.ToString, 3, 1)) Mod 2
                End If
                Dim N0(11) As String
                bh = Dgw_d.Rows(N).Cells(0).Value.ToString
                r2 = Mid(Dgw_d.Rows(N).Cells(1).Value.ToString, H, 3)

                ' r01 and r02 are the actual digits at the two chosen positions. For example, 十位
                ' in "385" gives "8".
                r01 = Mid(r2, r(0) + 1, 1)
                r02 = Mid(r2, r(1) + 1, 1)
                N0(0) = F_JH_AllKill(abc, N2(0))
                N0(2) = F_JH_AllDan(abc, N0(0), N2(1))
                N0(4) = F_JH_HeKua(abc, N2(2), 0)
                N0(6) = F_JH_HeKua(abc, N2(3), 1)
                N0(8) = F_JH_DWKill(abc, N2(4), ss0(0))
                N0(10) = F_JH_DWDan(abc, N0(0), N2(5), ss0(1))
                ' When both positional settings name the same position, the positional favourite
                ' is built from the overall kill digits plus the positional kill digits.
                If ss0(0) = ss0(1) Then
                    N0(10) = F_JH_DWDan(abc, N0(0) & N0(8), N2(5), ss0(1))
                End If
                ' Overall kill: the verdict is × as soon as any digit of the result appears in the
                ' kill set; s1 stays set after the inner loop exits.
                s1 = 0
                For N11 As Integer = 1 To r2.Length
                    For n1 As Integer = 1 To N0(0).Length
                        If Mid(r2, N11, 1) = Mid(N0(0), n1, 1) Then
                            s1 = 1
                            Exit For
                        End If
                    Next
                Next
                If s1 > 0 Then
                    N0(1) = "×"
                Else
                    N0(1) = "√"
                End If
                ' Overall favourite: the verdict is the reverse of the kill test, √ if at least
                ' one result digit is among the favourite digits.
                s1 = 0
                For N11 As Integer = 1 To r2.Length
                    For n1 As Integer = 1 To N0(2).Length
                        If Mid(r2, N11, 1) = Mid(N0(2), n1, 1) Then
                            s1 = 1
                            Exit For
                        End If
                    Next
                Next
                If s1 = 0 Then
                    N0(3) = "×"
                Else
                    N0(3) = "√"
                End If
                ' Sum tail: the digit sum mod 10. For example, "385" gives 16, then 6; the verdict
                ' is × if 6 is among the killed tails.
                s = 0 : s1 = 0
                For N1 As Integer = 1 To r2.Length
                    s = s + Val(Mid(r2, N1, 1))
                Next
                s = s Mod 10
                For N1 As Integer = 1 To N0(4).Length
                    If s.ToString = Mid(N0(4), N1, 1) Then
                        s1 = 1
                        Exit For
                    End If
                Next
                If s1 > 0 Then
                    N0(5) = "×"
                Else
                    N0(5) = "√"
                End If
                s = 0 : s1 = 0
                ' The value from KFun.F_Kuadu is matched as text against the killed digits, and a
                ' match gives ×.
                s = KFun.F_Kuadu(r2, 2)
                For N1 As Integer = 1 To N0(6).Length
                    If s.ToString = Mid(N0(6), N1, 1) Then
                        s1 = 1
                        Exit For
                    End If
                Next
                If s1 > 0 Then
                    N0(7) = "×"
                Else
                    N0(7) = "√"
                End If
                ' Positional kill gives × if the digit at the first chosen position is among the
                ' killed digits; the positional favourite below gives √ if the digit at the second
                ' position is among the favourite digits.
                s1 = 0
                For n1 As Integer = 1 To N0(8).Length
                    If r01 = Mid(N0(8), n1, 1) Then
                        s1 = 1
                        Exit For
                    End If
                Next
                If s1 > 0 Then
                    N0(9) = "×"
                Else
                    N0(9) = "√"
                End If
                s1 = 0
                For n1 As Integer = 1 To N0(10).Length
                    If r02 = Mid(N0(10), n1, 1) Then
                        s1 = 1
                        Exit For
                    End If
                Next
                If s1 = 0 Then
                    N0(11) = "×"
                Else
                    N0(11) = "√"
                End If
                If KJHSDAKW = 1 Then
                    Dgw_v.Rows.Add(bh, r2)
                    If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                    ' n1 takes the values 1, 3, … 11, which map to run-slot indexes 0 to 5 through
                    ' a6 = (n1+1)/2 - 1. Runs are updated only for rows that have a real result.
                    For n1 As Integer = 1 To N0.Length - 1 Step 2
                        Dim a6 As Integer
                        a6 = (n1 + 1) / 2 - 1
                        ' DD holds the current and longest miss runs, DL the hit runs. A run's
                        ' length is compared with the longest when the opposite verdict ends it,
                        ' and the runs still open are compared after the last row.
                        If N0(n1) = "×" Then
                            If z_lc_DL(a6) >= z_lx_DL(a6) Then z_lx_DL(a6) = z_lc_DL(a6)
                            z_lc_DL(a6) = 0
                            z_lc_DD(a6) = z_lc_DD(a6) + 1
                        Else
                            If z_lc_DD(a6) >= z_lx_DD(a6) Then z_lx_DD(a6) = z_lc_DD(a6)
                            z_lc_DD(a6) = 0
                            z_lc_DL(a6) = z_lc_DL(a6) + 1
                        End If
                    Next
                    End If
                    ' A row with a real result counts toward T and gets all six verdicts. A row
                    ' without one shows its predictions with "?" in place of each verdict.
                    If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                        T = T + 1
                        For n1 As Integer = 2 To Dgw_v.ColumnCount - 1
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = N0(n1 - 2)
                        Next
                    Else
                        For n1 As Integer = 2 To Dgw_v.ColumnCount - 2 Step 2
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = N0(n1 - 2)
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1 + 1).Value = "?"
                        Next
                    End If
                Else
                    ' In this branch, only rows more than two before nn are scored; the rows from
                    ' nn-2 onward get just the period, the segment and the a1 label.
                    If N < nn - 2 Then
                        Dgw_v.Rows.Add(bh, r2)
                        For n1 As Integer = 1 To N0.Length - 1 Step 2
                            Dim a6 As Integer
                            a6 = (n1 + 1) / 2 - 1
                            If N0(n1) = "×" Then
                                If z_lc_DL(a6) >= z_lx_DL(a6) Then z_lx_DL(a6) = z_lc_DL(a6)
                                z_lc_DL(a6) = 0
                                z_lc_DD(a6) = z_lc_DD(a6) + 1
                            Else
                                If z_lc_DD(a6) >= z_lx_DD(a6) Then z_lx_DD(a6) = z_lc_DD(a6)
                                z_lc_DD(a6) = 0
                                z_lc_DL(a6) = z_lc_DL(a6) + 1
                            End If
                        Next
                        If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                            T = T + 1
                            For n1 As Integer = 2 To Dgw_v.ColumnCount - 1
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = N0(n1 - 2)
                            Next
                        Else
                            For n1 As Integer = 2 To Dgw_v.ColumnCount - 2 Step 2
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = N0(n1 - 2)
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1 + 1).Value = "?"
                            Next
                        End If
                    Else
                        Dgw_v.Rows.Add(bh, r2, a1)
                    End If
                End If
            End If
            ' M counts every visited source row, so the bar steps once per 100 rows, not per 100
            ' rows added to Dgw_v.
            If M Mod 100 = 0 Then
                a0 = a0 + 1
                Bar.Value = a0
            End If
        Next
        ' Closes the runs still open after the last row, so a run reaching the end of the window
        ' is still counted.
        For N1 As Integer = 0 To 5
            If z_lc_DD(N1) > z_lx_DD(N1) Then z_lx_DD(N1) = z_lc_DD(N1)
            If z_lc_DL(N1) > z_lx_DL(N1) Then z_lx_DL(N1) = z_lc_DL(N1)
        Next
        Bar.Value = 0
        Bar.Visible = False
        ' Highlights the last added row, which is usually the next period's prediction row.
        If Dgw_v.RowCount > 0 Then
            For N1 As Integer = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1).Style.BackColor = System.Drawing.Color.PaleGreen
            Next
        End If
        ' The last row is counted separately below. In every row only a √ verdict counts as a hit.
        ' Column 3 maps to index 0, column 5 to index 1, and so on.
        For N As Integer = 0 To Dgw_v.RowCount - 2
            For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(N).Cells(n1).Value = "×" Then
                    Dgw_v.Rows(N).Cells(n1).Style.ForeColor = Color.Black
                    Dgw_v.Rows(N).Cells(n1).Style.BackColor = System.Drawing.Color.LightGray
                ElseIf Dgw_v.Rows(N).Cells(n1).Value = "√" Then
                    My1((n1 - 1) / 2 - 1) = My1((n1 - 1) / 2 - 1) + 1
                End If
            Next
        Next
        If Dgw_v.RowCount > 0 Then
            For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
                ' The last row adds to the hit count only when its verdict is √, so a "?" row adds
                ' nothing.
                If Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = "√" Then
                    My1((n1 - 1) / 2 - 1) = My1((n1 - 1) / 2 - 1) + 1
                End If
            Next
        End If
        ' Adds a header row that repeats the column names above the summary block.
        a0 = 0
        Dgw_v.Rows.Add()
        For N1 As Integer = 2 To Dgw_v.ColumnCount - 2 Step 2
            a0 = a0 + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1).Value = mname(a0 - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1 + 1).Value = "验证"
        Next
        For N1 As Integer = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1).Style.BackColor = System.Drawing.Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1).Style.ForeColor = Color.Black
        Next
        Dgw_v.Rows.Add("预测参数", "长度参数")
        ' n1 takes the values 2, 4, … 12, which map to N2 indexes 0 to 5, so each length appears
        ' under its prediction column.
        For n1 As Integer = 2 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = N2(n1 / 2 - 1)
        Next
        Dgw_v.Rows.Add("统计期数")
        For N1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N1).Value = T
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = My1((n1 - 1) / 2 - 1)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' The hit rate is the hit count divided by T, rounded to whole percent. For example,
            ' 37 hits in 50 periods gives "74%". Math.Max keeps T = 0 from dividing by zero.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = Format(My1((n1 - 1) / 2 - 1) / Math.Max(T, 1) * 100, "0").PadLeft(2) & "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = (z_lx_DD((n1 - 1) / 2 - 1).ToString).PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For n1 As Integer = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n1).Value = (z_lx_DL((n1 - 1) / 2 - 1).ToString).PadLeft(3)
        Next
        ' Colours the last seven rows: the parameter, period-count, hit-count, rate, blank,
        ' longest-miss and longest-hit rows. The header row above them is left Gainsboro.
        For N As Integer = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 7 Step -1
            For n1 As Integer = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(N).Cells(n1).Style.BackColor = Color.Khaki
            Next
        Next
        ' Selecting a cell in the final row scrolls the grid down to the summary.
        If Dgw_v.ColumnCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region

End Class
