' Builds statistics in the result grid Dgw_v from the draw list in Dgw_d, where column 0 of each
' row holds the period and column 1 holds the digit string of the result. S_TJ_weiylHe writes one
' row per recent draw. Each row adds up, over every set of two, three or four of the five
' positions, how long each drawn digit had been absent from its position, and then marks values
' that repeat the row above. S_TJ_zuxian and S_TJ_he instead tally a slice of every result into
' one row per class or sum, giving count, share, theoretical share, deviation, miss and streak
' figures. All three skip rows whose result cell is empty. The two tally routines call
' S_addcolu_tj(8) and F_tjcs before writing their headers and rows.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    '''   汇编数据
    ''' </summary>
    ''' <param name="w"></param>
    ''' <param name="hw"></param>
    ''' <remarks></remarks>
    Private Sub S_TJ_weiylHe(ByVal w As Integer, ByVal hw As Integer)
        ' Clearing both counts lets the columns be rebuilt from scratch for the requested width on
        ' every call.
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0
        Dim i, j, k, h, m, kj, cnt, bv As Integer : m = 0 : kj = 0

        ' m is the number of position sets: choosing 2 or 3 of the 5 positions gives 10, and
        ' choosing 4 gives 5. Any other w leaves m at 0.
        If w = 2 Or w = 3 Then : m = 10
        ElseIf w = 4 Then : m = 5
        End If

        ' The grid gets m + 3 columns: period, result, one column per position set, and a final
        ' repeat-count column. For w = 2 that is 13 columns.
        Dim col(m + 2) As DataGridViewTextBoxColumn
        For i = 0 To col.Length - 1
            col(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(col(i))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red : Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"

        Dim mc(m + 1 - 1) As String
        ' The names are built in the same ascending order as the sums in the main loop, so header
        ' j (mc(j - 2)) labels the cell written at kz + 1. Positions are 1-based here, while ck is
        ' 0-based. For w = 2 the order is 1+2, 1+3, …, 4+5.
        If w = 2 Then '二位
            For j = 1 To 5 '小区
                For k = 1 To 5
                    If k > j Then : kj += 1 : mc(kj - 1) = CStr(j) + "+" + CStr(k)
                    End If
                Next
            Next
        ElseIf w = 3 Then '三位
            For i = 1 To 5
                For j = 1 To 5
                    For k = 1 To 5
                        If j > i And k > j Then : kj += 1 : mc(kj - 1) = CStr(i) + "+" + CStr(j) + "+" + CStr(k)
                        End If
                    Next
                Next
            Next
        ElseIf w = 4 Then '四位
            For i = 1 To 5
                For j = 1 To 5
                    For k = 1 To 5
                        For h = 1 To 5
                            If j > i And k > j And h > k Then : kj += 1 : mc(kj - 1) = CStr(i) + "+" + CStr(j) + "+" + CStr(k) + "+" + CStr(h)
                            End If
                        Next
                    Next
                Next
            Next
        End If

        For j = 2 To Dgw_v.ColumnCount - 2 : Dgw_v.Columns(j).HeaderText = mc(j - 2) : Next '设立列表头
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).HeaderText = "重出"
        Dgw_v.Columns(Dgw_v.ColumnCount - 2).DividerWidth = 1 : Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.ForeColor = Color.Blue
        '*****************************************************************************************
        Dim hz, num, cps As Integer, p1(), p2(), p3(), p4(), p5() As Integer : hz = 0 : num = 0 : h = 0

        ' hz is the number of draws with a non-empty result. Together with cps it decides which
        ' draws get a row.
        For i = 0 To Dgw_d.RowCount - 1 : If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then : hz += 1
            End If : Next

        ' cps is the number of most recent draws to show: 50 when nothing or the placeholder is
        ' chosen, all of them for "全部", and otherwise the numeric value of the text.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then : cps = 50
        ElseIf Cmb_d_q.Text = "全部" Then : cps = hz
        Else : cps = Val(Cmb_d_q.Text)
        End If

        ' The bar steps once per 100 rows of Dgw_d, and the extra step lets the maximum cover a
        ' partial final hundred.
        Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        Dim qh, hm As String, a1, a2, a3, a4, a5 As Integer : qh = "" : hm = ""
        ' There is one counter array per digit position, indexed by digit 0–9, holding the number
        ' of draws since that digit last appeared at that position. The counters start at zero and
        ' run over every draw, including draws that will not get a row.
        ReDim p1(9) : ReDim p2(9) : ReDim p3(9) : ReDim p4(9) : ReDim p5(9) : h = 0
        For i = 0 To Dgw_d.RowCount - 1 : qh = "" : hm = ""

            cnt += 1 '开始
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then : num += 1
                qh = Dgw_d.Rows(i).Cells(0).Value : hm = Dgw_d.Rows(i).Cells(1).Value
                ' Each result character is read by position; a missing or non-digit character
                ' gives 0 through Val.
                Dim ck(4) As Integer : a1 = Val(Mid(hm, 1, 1)) : a2 = Val(Mid(hm, 2, 1)) : a3 = Val(Mid(hm, 3, 1)) : a4 = Val(Mid(hm, 4, 1)) : a5 = Val(Mid(hm, 5, 1))

                ' At each position, the drawn digit's counter is copied into ck before it is
                ' reset, and every other digit's counter grows by one. For example, if 7 last
                ' appeared in position 1 three draws ago, p1(7) is 3, so ck(0) becomes 3 and p1(7)
                ' becomes 0.
                For k = 0 To 9 : If k = a1 Then : ck(0) = p1(a1) : p1(a1) = 0 : Else : p1(k) = p1(k) + 1 : End If '清0四位
                    If k = a2 Then : ck(1) = p2(a2) : p2(a2) = 0 : Else : p2(k) = p2(k) + 1 : End If
                    If k = a3 Then : ck(2) = p3(a3) : p3(a3) = 0 : Else : p3(k) = p3(k) + 1 : End If
                    If k = a4 Then : ck(3) = p4(a4) : p4(a4) = 0 : Else : p4(k) = p4(k) + 1 : End If
                    If k = a5 Then : ck(4) = p5(a5) : p5(a5) = 0 : Else : p5(k) = p5(k) + 1 : End If '统计一到四位置数字遗漏
                Next

                ' Only the last cps draws are written. With hz = 120 and cps = 50, rows are added
                ' for num 71 to 120. h indexes the row just added.
                If num > hz - cps Then : h += 1 : Dgw_v.Rows.Add(qh, hm) '期号，号码
                    Dim v, kz As Integer : v = 0 : kz = 0

                    If w = 2 Then '二位
                        For j = 0 To 4 : v = 0 '主
                            ' kz advances in the same order used to build mc, so the first sum
                            ' lands in column 2. With hw = 1 only the units digit is kept: 8 + 7 =
                            ' 15 gives 5.
                            For k = 0 To 4 : If k > j Then : kz += 1 : v = ck(j) + ck(k) : If hw = 1 Then : v = v Mod 10
                                    End If : Dgw_v.Rows(h - 1).Cells(kz + 1).Value = v
                                End If
                            Next
                        Next
                    ElseIf w = 3 Then '三位
                        ' Three positions are taken in strictly rising order j < k < p.
                        For j = 0 To 4 : v = 0 '主
                            For k = 0 To 4
                                For p = 0 To 4 : If k > j And p > k Then : kz += 1 : v = ck(j) + ck(k) + ck(p) : If hw = 1 Then : v = v Mod 10
                                        End If : Dgw_v.Rows(h - 1).Cells(kz + 1).Value = v
                                    End If
                                Next
                            Next
                        Next
                    End If

                    ' Four rising positions give five sums, filling columns 2 to 6.
                    If w = 4 Then '四位
                        For j = 0 To 4 : v = 0 '主
                            For k = 0 To 4
                                For p = 0 To 4
                                    For q = 0 To 4 : If k > j And p > k And q > p Then : kz += 1 : v = ck(j) + ck(k) + ck(p) + ck(q) : If hw = 1 Then : v = v Mod 10
                                            End If : Dgw_v.Rows(h - 1).Cells(kz + 1).Value = v
                                        End If
                                    Next
                                Next
                            Next
                        Next
                    End If
                End If
            End If

            ' cnt counts every row, including those with an empty result, which keeps the bar in
            ' step with Bar.Maximum.
            If cnt Mod 100 = 0 Then : bv += 1 : Bar.Value = bv
            End If

        Next

        '*****************************************************************************************
        '*****************************************************************************************
        If Dgw_v.RowCount > 0 Then
            ' The repeat count starts at the second row, because row 0 has nothing above it and
            ' its repeat cell stays empty. Rows are compared in the order they were added, before
            ' the sort below.
            For j = 1 To Dgw_v.RowCount - 1 : h = 0 '本行统计重出
                For k = 2 To Dgw_v.ColumnCount - 2
                    ' A sum equal to the one directly above is shown in red and counted for this
                    ' row.
                    If Dgw_v.Rows(j).Cells(k).Value = Dgw_v.Rows(j - 1).Cells(k).Value Then : h += 1 : Dgw_v.Rows(j).Cells(k).Style.ForeColor = Color.Red
                    End If
                Next
                Dgw_v.Rows(j).Cells(Dgw_v.ColumnCount - 1).Value = h
                If h > 0 Then : Dgw_v.Rows(j).Cells(Dgw_v.ColumnCount - 1).Style.ForeColor = Color.Red : Dgw_v.Rows(j).Cells(Dgw_v.ColumnCount - 1).Style.Font = New System.Drawing.Font("宋体", 9, FontStyle.Bold)
                End If
            Next
        End If
        '*****************************************************************************************

        For i = 0 To Dgw_v.ColumnCount - 1
            ' Header clicks cannot re-sort the grid, which would otherwise move the footer row and
            ' break the row-above comparisons.
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim direction As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
        ' The period column is sorted ascending.
        Dgw_v.Sort(Dgw_v.Columns(0), direction)

        ' A grey footer row is added after the sort, so it stays last; it repeats the column names
        ' beneath the data.
        Dgw_v.Rows.Add()
        For i = 2 To Dgw_v.ColumnCount - 1
            If i < Dgw_v.ColumnCount - 1 Then : Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = mc(i - 2)
            End If
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = "重出"

        Bar.Value = 0 : Bar.Visible = False
        ' Selecting the footer's first cell scrolls the grid to its bottom.
        If Dgw_v.RowCount > 0 Then : Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    '''   组选统计
    ''' </summary>
    ''' <param name="star"></param>
    ''' <remarks></remarks>
    Private Sub S_TJ_zuxian(ByVal star As Integer)
        ' The header loop below writes columns 0 to 8, so the columns set up here must number at
        ' least nine.
        Call S_addcolu_tj(8)
        Dim i, j, num, numj As Integer : num = 0
        ' wz is the start position and th the length that Mid uses to cut the slice from each
        ' result.
        Dim wz As Integer = CType(F_tjcs(star)(0), Integer) '提取数字位
        Dim th As Integer = CType(F_tjcs(star)(1), Integer) '提取几星
        Dim cy As String() = New String(9 - 1) {"组选情况", "出现次数", "目前概率", "理论概率", "偏差指数", "最大遗漏", "当前遗漏", "最大连出", "当前连出"}
        For i = 0 To cy.Length - 1
            Dgw_v.Columns(i).HeaderText = cy(i) : Dgw_v.Columns(i).DividerWidth = 1
        Next

        ' Each array is indexed by the class from KFun.F_zx36. dz counts hits, nz is the current
        ' miss run, dq the longest miss, zz the current hit streak and zd the longest streak.
        ' Index 0 is tallied but not shown, since the output loop runs 1 to 3.
        Dim dz(3) As Integer, nz(3) As Integer, dq(3) As Integer, zz(3) As Integer, zd(3) As Integer
        Dim s As String, k As Integer
        For i = 0 To Dgw_d.RowCount - 1 '统计
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                num += 1 : s = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, wz, th) : k = CType(KFun.F_zx36(s), Integer)
                ' t marks only this draw's class; every other class counts as missed for this
                ' draw.
                Dim t(3) As Integer : dz(k) += 1 : t(k) = 1
                ' A hit records the finished miss run as the longest miss and extends the hit
                ' streak. A miss records the finished streak and extends the miss run. A run still
                ' open at the last draw is taken into the maxima before they are shown.
                For j = 0 To 3
                    If t(j) = 1 Then : If nz(j) >= dq(j) Then : dq(j) = nz(j) : End If
                        nz(j) = 0 : zz(j) += 1
                    ElseIf t(j) = 0 Then : If zz(j) >= zd(j) Then : zd(j) = zz(j) : End If
                        zz(j) = 0 : nz(j) += 1
                    End If
                Next
            End If
        Next

        numj = num
        Dim t1(8 - 1) As String : t1(0) = "" : t1(1) = "" : t1(2) = "" : t1(3) = "" : t1(4) = "" : t1(5) = "" : t1(6) = "" : t1(7) = "" : If num = 0 Then : num = 1
        End If
        ' The theoretical shares match 10, 270 and 720 of the 1000 three-digit outcomes: all
        ' digits equal, exactly one pair, or all digits different.
        Dim ll(3 - 1) As String : ll(0) = "1.000" : ll(1) = "27.000" : ll(2) = "72.000"
        Dim ll1(3 - 1) As Double : ll1(0) = 0.01 : ll1(1) = 0.27 : ll1(2) = 0.72
        Dim mc(3 - 1) As String : mc(0) = "豹  子" : mc(1) = "组选三" : mc(2) = "组选六"

        For i = 1 To 3
            If nz(i) > dq(i) Then dq(i) = nz(i)
            If zz(i) > zd(i) Then zd(i) = zz(i)
            ' The deviation is the observed share minus the theoretical share, in percentage
            ' points. For example, 70 hits of 组选六 in 100 draws gives 70.000% and −2.000.
            t1(0) = dz(i) : t1(1) = Format((dz(i) / num * 100), "0.000") : t1(2) = ll(i - 1) : t1(3) = Format(((dz(i) / num - ll1(i - 1)) * 100), "0.000") : t1(4) = dq(i).ToString
            ' Streak lengths are cut by one, so they count repeats after the first hit. A class
            ' seen in three straight draws shows 2, and a single hit shows 0.
            t1(5) = nz(i).ToString : If zd(i) > 0 Then : zd(i) = zd(i) - 1
            End If : t1(6) = zd(i).ToString : If zz(i) > 0 Then : zz(i) = zz(i) - 1
            End If : t1(7) = zz(i).ToString

            Dgw_v.Rows.Add(mc(i - 1).ToString, t1(0), t1(1) + "%", t1(2) + "%", t1(3), t1(4), t1(5), t1(6), t1(7))
        Next
        For i = 0 To 2
            ' A deviation whose text starts with "-" (fewer hits than theory) gets a green cell;
            ' rows 0–2 are the three class rows.
            If Mid(Dgw_v.Rows(i).Cells(4).Value.ToString, 1, 1) = "-" Then : Dgw_v.Rows(i).Cells(4).Style.BackColor = Color.Green
            End If
        Next
        ' The blank row separates the class rows from the summary row.
        Dgw_v.Rows.Add()

        ' numj is the count taken before that guard, so it shows 0 when no draws were counted.
        Dgw_v.Rows.Add("统计期数", "最近:" & numj & "期", "", "", "-为次数偏少")
    End Sub

    ''' <summary>
    '''   和值
    ''' </summary>
    ''' <param name="s">    0,和值/1,和大小/2,和奇偶</param>
    ''' <param name="star"></param>
    ''' <remarks></remarks>
    Private Sub S_TJ_he(ByVal s As Integer, ByVal star As Integer)
        Call S_addcolu_tj(8)
        Dim num, i, j, k, l, numj As Integer : num = 0
        Dim whl As Integer '提取是否连位
        ' whl only chooses which position names appear in the header for the pair modes.
        If klot = 0 Or klot = 2 Or klot = 3 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then : whl = 1
        Else : whl = 0
        End If
        Dim hjs As Integer
        ' hjs is the highest value that can be counted. For a plain sum it is 9 per digit (18, 27,
        ' 45); the other modes keep only a units digit (0–9). The counting arrays hold hjs + 1
        ' slots.
        If s = 0 Then '和值
            If star = 2 Then : hjs = 18
            ElseIf star = 3 Then : hjs = 27
            ElseIf star = 5 Then : hjs = 45
            End If
        Else : hjs = 9 '和大小/和奇偶
        End If

        Dim wz As Integer = CType(F_tjcs(star)(0), Integer) '提取数字位
        Dim th As Integer = CType(F_tjcs(star)(1), Integer) '提取几星
        ' For modes 1 to 3, a label is set only when star = 3; otherwise the first header stays
        ' empty.
        Dim hez As String = "" : If s = 0 Then : hez = star & "星和"
        ElseIf s = 4 Then : hez = star & "星合"
        ElseIf s = 1 Then : If whl = 1 Then : If star = 3 Then : hez = "百/十合"
                End If
            Else : If star = 3 Then : hez = "万/千合"
                End If
            End If
        ElseIf s = 2 Then : If whl = 1 Then : If star = 3 Then : hez = "十/个合"
                End If
            Else : If star = 3 Then : hez = "千/百合"
                End If
            End If
        ElseIf s = 3 Then : If whl = 1 Then : If star = 3 Then : hez = "百/个合"
                End If
            Else : If star = 3 Then : hez = "万/百合"
                End If
            End If
        End If

        Dim ncy() As String = {hez, "出现次数", "目前概率", "理论概率", "偏差指数", "最大遗漏", "当前遗漏", "最大连出", "当前连出"}
        For i = 0 To ncy.Length - 1
            Dgw_v.Columns(i).HeaderText = ncy(i) : Dgw_v.Columns(i).DividerWidth = 1
        Next
        Dim cs(hjs), lw(hjs), dq(hjs), lc(hjs), zz(hjs) As Integer, sn, s1 As String
        For i = 0 To Dgw_d.RowCount - 1 '统计
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                num += 1 : sn = Mid(CType(Dgw_d.Rows(i).Cells(1).Value, String), wz, th) : s1 = "" : k = 0
                ' Modes 0 and 4 use every digit of the slice, 1 the first two, 2 the second and
                ' third, and 3 the first and third.
                If s = 0 Or s = 4 Then : s1 = sn
                ElseIf s = 1 Then : s1 = Mid(sn, 1, 2)
                ElseIf s = 2 Then : s1 = Mid(sn, 2, 2)
                ElseIf s = 3 Then : s1 = Mid(sn, 1, 1) & Mid(sn, 3, 1)
                End If

                For l = 1 To s1.Length : k += Val(Mid(s1, l, 1))
                Next
                ' For every mode except the plain sum, only the units digit is kept. For example,
                ' "789" in mode 4 sums to 24, which gives 4.
                If s > 0 Then : k -= Int(k / 10) * 10
                End If '不等于和值时，求个位值

                ' The run tracking is the same as in the group statistics: a hit closes the miss
                ' run and extends the streak, and a miss does the reverse.
                Dim t(hjs) As Integer : cs(k) += 1 : t(k) = 1
                For l = 0 To t.Length - 1
                    If t(l) = 1 Then : If lw(l) >= dq(l) Then : dq(l) = lw(l)
                            End If : lw(l) = 0 : lc(l) += 1
                    ElseIf t(l) = 0 Then : If lc(l) >= zz(l) Then : zz(l) = lc(l)
                            End If : lc(l) = 0 : lw(l) += 1
                    End If
                Next
            End If
        Next

        Dim sw(8 - 1) As String : sw(0) = "" : sw(1) = "" : sw(2) = "" : sw(3) = "" : sw(4) = "" : sw(5) = "" : sw(6) = "" : sw(7) = "" '数据数组
        ' Hz gives, for each two-digit sum 0–18, the number of ways to reach it divided by 100.
        ' Sum 9 has 10 ways, so its share is 0.1.
        Dim Hz() As Double = {0.01, 0.02, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08, 0.09, 0.1, 0.09, 0.08, 0.07, 0.06, 0.05, 0.04, 0.03, 0.02, 0.01}
        ' Hd is the same for three-digit sums 0–27 over 1000, rounded to three decimals. Sum 1
        ' comes from 001, 010 and 100, so its share is 0.003.
        Dim Hd(28 - 1) As Double : Hd(0) = 0.001 : Hd(1) = 0.003 : Hd(2) = 0.006 : Hd(3) = 0.01 : Hd(4) = 0.015 : Hd(5) = 0.021 : Hd(6) = 0.028 : Hd(7) = 0.036 : Hd(8) = 0.045 : Hd(9) = 0.055 : Hd(10) = 0.063 : Hd(11) = 0.069 : Hd(12) = 0.073 : Hd(13) = 0.075 : Hd(14) = 0.075
        Hd(15) = 0.073 : Hd(16) = 0.069 : Hd(17) = 0.063 : Hd(18) = 0.055 : Hd(19) = 0.045 : Hd(20) = 0.036 : Hd(21) = 0.028 : Hd(22) = 0.021 : Hd(23) = 0.015 : Hd(24) = 0.01 : Hd(25) = 0.006 : Hd(26) = 0.003 : Hd(27) = 0.001
        ' Ws covers five-digit sums 0–45 over 100000, which is why the five-digit rows print four
        ' decimals.
        Dim Ws(46 - 1) As Double : Ws(0) = 0.00001 : Ws(1) = 0.00005 : Ws(2) = 0.00015 : Ws(3) = 0.00035 : Ws(4) = 0.0007 : Ws(5) = 0.00126 : Ws(6) = 0.0021 : Ws(7) = 0.0033 : Ws(8) = 0.00495 : Ws(9) = 0.00715 : Ws(10) = 0.00996 : Ws(11) = 0.0134 : Ws(12) = 0.01745 : Ws(13) = 0.02205 : Ws(14) = 0.0271
        Ws(15) = 0.03246 : Ws(16) = 0.03795 : Ws(17) = 0.04335 : Ws(18) = 0.0484 : Ws(19) = 0.0528 : Ws(20) = 0.05631 : Ws(21) = 0.05875 : Ws(22) = 0.06 : Ws(23) = 0.06 : Ws(24) = 0.05875 : Ws(25) = 0.05631 : Ws(26) = 0.0528 : Ws(27) = 0.0484 : Ws(28) = 0.04335 : Ws(29) = 0.03795 : Ws(30) = 0.03246
        Ws(31) = 0.0271 : Ws(32) = 0.02205 : Ws(33) = 0.01745 : Ws(34) = 0.0134 : Ws(35) = 0.00996 : Ws(36) = 0.00715 : Ws(37) = 0.00495 : Ws(38) = 0.0033 : Ws(39) = 0.0021 : Ws(40) = 0.00126 : Ws(41) = 0.0007 : Ws(42) = 0.00035 : Ws(43) = 0.00015 : Ws(44) = 0.00005 : Ws(45) = 0.00001

        numj = num
        ' Setting num to 1 avoids division by zero when no draw was counted, while numj keeps the
        ' true count for the summary.
        If num = 0 Then : num = 1
        End If
        For i = 0 To hjs
            sw(0) = cs(i).ToString : If star = 2 Then : sw(1) = Format((cs(i) / num * 100), "0.000")
            ElseIf star = 3 Then : sw(1) = Format((cs(i) / num * 100), "0.000")
            ElseIf star = 5 Then : sw(1) = Format((cs(i) / num * 100), "0.0000")
            End If

            ' Outside the plain-sum mode, every units digit has a theoretical share of 10%.
            If star = 2 Then
                If s = 0 Then : sw(2) = Format((Hz(i) * 100), "0.000")
                Else : sw(2) = "10.0000"
                End If
            ElseIf star = 3 Then
                If s = 0 Then : sw(2) = Format((Hd(i) * 100), "0.000")
                Else : sw(2) = "10.000"
                End If
            ElseIf star = 5 Then
                If s = 0 Then : sw(2) = Format((Ws(i) * 100), "0.0000")
                Else : sw(2) = "10.0000"
                End If
            End If

            If star = 2 Then
                ' The deviation is in percentage points. For example, 16 draws with three-digit
                ' sum 13 out of 200 gives 8% against 7.5%, so the value is 0.500.
                If s = 0 Then : sw(3) = Format(((cs(i) / num - Hz(i)) * 100), "0.000")
                Else : sw(3) = Format(((cs(i) / num * 100) - 10), "0.000")
                End If
            ElseIf star = 3 Then
                If s = 0 Then : sw(3) = Format(((cs(i) / num - Hd(i)) * 100), "0.000")
                Else : sw(3) = Format(((cs(i) / num * 100) - 10), "0.000")
                End If
            ElseIf star = 5 Then
                If s = 0 Then : sw(3) = Format(((cs(i) / num - Ws(i)) * 100), "0.0000")
                Else : sw(3) = Format(((cs(i) / num * 100) - 10), "0.0000")
                End If
            End If

            ' Runs still open at the last draw are folded into the maxima, and streaks are then
            ' cut by one as in the group statistics.
            If lw(i) > dq(i) Then dq(i) = lw(i)
            If lc(i) > zz(i) Then zz(i) = lc(i)
            sw(4) = dq(i).ToString : sw(5) = lw(i).ToString : If zz(i) > 0 Then : zz(i) = zz(i) - 1
            End If : sw(6) = zz(i).ToString : If lc(i) > 0 Then : lc(i) = lc(i) - 1
            End If : sw(7) = lc(i).ToString
            ' The first cell holds the value i itself, which is a sum or a units digit.
            Dgw_v.Rows.Add(i, sw(0), sw(1) + "%", sw(2) + "%", sw(3), sw(4), sw(5), sw(6), sw(7))
        Next

        For i = 0 To hjs
            ' Rows 0 to hjs are the value rows; any with a negative deviation are marked green.
            If Mid(Dgw_v.Rows(i).Cells(4).Value.ToString, 1, 1) = "-" Then : Dgw_v.Rows(i).Cells(4).Style.BackColor = Color.Green
            End If
        Next
        Dgw_v.Rows.Add()
        ' The summary row shows numj, the uncorrected number of counted draws.
        Dgw_v.Rows.Add("统计期数", "最近:" & numj & "期", "", "", "-为次数偏低")
    End Sub

End Class
