' Builds a hit-and-miss table in Dgw_v from the draws in Dgw_d. S_3X_RC checks thirteen rules
' against three digits of each draw, and S_5X_RC checks twelve rules against the whole five-digit
' draw. Both scan Dgw_d from the top. For each draw, the F_JH_ or F_5x functions build every
' rule's set from the three draws before it, and the draw is marked × or √ per rule. Along the way
' both track per-rule hits, the current and longest runs, and how many draws had each miss total.
' Only the last kk filled draws and the empty row just after them are checked, and summary rows
' are appended under the draws once the scan ends.
Imports System.ComponentModel
Imports renvetia.KFun

Partial Public Class Fm_data
    Inherits Form

    ''' <summary>
    ''' Fills Dgw_v with one row per checked draw: column 0 the period, column 1 the three digits
    ''' taken from the draw, columns 2 to 14 a × or √ per rule in Str order, and column 15 the
    ''' number of × marks, followed by a block of summary rows.
    ''' </summary>
    Private Sub S_3X_RC()
        ' ks counts every looped row, rs the filled rows seen so far, js all filled rows, rq the
        ' filled rows actually shown, and gs the × count of the current row.
        Dim i, j, nn, kk As Integer, ks, js, rs, okn, qhh, rq, gs, hz, mr, hw As Integer, c1, c2, c3, c4, c5, c6 As String
        ' b2 and b4 hold each rule's current run of √ and × rows, b3 and b5 the longest such runs;
        ' b1 counts draws by miss total and bj counts √ cells per rule.
        Dim sortikind As System.ComponentModel.ListSortDirection, b1(), bj(), b2(), b3(), b4(), b5() As Integer, s1(), s2(), s3(), s4() As String, t1() As Integer
        Dim bw, sw, gw, l1, l2, l3, fs As String
        kk = 0
        rs = 0
        js = 0
        ks = 0
        okn = 0
        qhh = 0
        gs = 0
        hz = 0
        rq = 0
        mr = 0
        hw = 0

        '设置
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            ' A cell whose text is empty compares equal to Nothing, so this tests for a filled
            ' draw. qhh becomes the row after the last filled one; when the final grid row is
            ' itself filled the i + 1 test fails there, and the scan settles on the final row once
            ' the row above it is filled.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                If i + 1 <= Dgw_d.RowCount - 1 Then
                    qhh = i + 1
                    Exit For
                End If
            End If
        Next

        ' okn is where the three digits start in each draw: 1 takes characters 1 to 3, 3 takes
        ' characters 3 to 5. For a draw "12345", klot 1 yields "123" and klot 2 yields "345".
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            okn = 1
        Else
            okn = 3
        End If

        '清空
        Dgw_v.RowCount = 0
        ' Dropping every column clears the layout left by an earlier run, so the 16 columns below
        ' are built from scratch.
        Dgw_v.ColumnCount = 0

        '添加控件
        Dim column(15) As DataGridViewTextBoxColumn
        ' column(15) holds 16 columns: 0 period, 1 result, 2 to 14 the thirteen rules, 15 the miss
        ' total.
        For i = 0 To column.Length - 1
            column(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(column(i))
        Next

        '重新调整列宽
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65

        '排错重新调整列长
        Dgw_v.Columns(6).Width = 65
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).Width = 100

        '调整列颜色
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        '重新设置列名

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).HeaderText = "总错项"

        Dim Str(12) As String
        Str(0) = "通位杀" : Str(1) = "通位胆" : Str(2) = "杀和尾" : Str(3) = "杀跨度" : Str(4) = "杀中等号" : Str(5) = "杀复式" : Str(6) = "垃圾注" : Str(7) = "定位杀" : Str(8) = "定位胆" : Str(9) = "杀组合" : Str(10) = "杀形态" : Str(11) = "杀位合" : Str(12) = "杀位差"
        ' Str(i - 2) labels columns 2 to 14, so Str index k, zj(k), szj(k) and t1(k) all belong to
        ' column k + 2.
        For i = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Columns(i).HeaderText = Str(i - 2)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Red
        Next
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.BackColor = Color.LightBlue

        ' c4 is the input every rule set is built from; this fixed digit string stays in use for
        ' rows 0 to 2, which lack three earlier draws.
        c1 = "" : c2 = "" : c4 = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587" : c5 = "" : c3 = "" : c6 = ""

        '放开列排序
        For i = 0 To Dgw_v.ColumnCount - 1
            ' NotSortable on every column stops header clicks from reordering rows, whose order
            ' follows Dgw_d and whose summary block must stay at the bottom.
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        sortikind = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sortikind)

        '计算待统计总期数
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                js = js + 1
            End If
        Next

        '获取统计上期数
        If (Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----") Then
            ' kk is how many of the latest filled draws get checked: 50 when Cmb_d_q is blank or
            ' "-----", every filled draw for "全部", else the numeric value of the text, where Val
            ' reads non-numeric text as 0.
            kk = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            kk = js
        Else
            kk = Val(Cmb_d_q.Text)
        End If

        '调节进度条
        Bar.Value = 0 : Bar.Visible = True
        ' Bar advances one step per 100 rows looped, so its maximum is one more than the whole
        ' hundreds in Dgw_d; 250 rows give a maximum of 3 and the bar reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        ' b1 gets 14 slots because it is indexed by miss totals 0 to 13; b2 to b5 need one slot
        ' per rule.
        ReDim b1(13), bj(13), b4(12), b5(12), b2(12), b3(12)

        ' When F_SetYN(3) returns a positive value, S_cal_default(3) runs before the Fm_set combo
        ' boxes below are read.
        If Fm_set.F_SetYN(3) > 0 Then Fm_set.S_cal_default(3)

        ' t1 holds the thirteen numeric rule settings, indexed like zj; Val turns blank or
        ' non-numeric combo text into 0.
        ReDim t1(12)
        '读取设置参数
        t1(0) = Val(Fm_set.ComboBox8.Text) : t1(1) = Val(Fm_set.ComboBox10.Text) : t1(2) = Val(Fm_set.ComboBox17.Text) : t1(3) = Val(Fm_set.ComboBox34.Text) : t1(4) = Val(Fm_set.ComboBox19.Text) : t1(5) = Val(Fm_set.ComboBox52.Text) : t1(6) = Val(Fm_set.ComboBox50.Text) : t1(7) = Val(Fm_set.ComboBox13.Text) : t1(8) = Val(Fm_set.ComboBox15.Text) : t1(9) = Val(Fm_set.ComboBox16.Text) : t1(10) = Val(Fm_set.ComboBox18.Text) : t1(11) = Val(Fm_set.ComboBox35.Text) : t1(12) = Val(Fm_set.ComboBox48.Text)
        Dim Str1(5) As String
        ' Str1(0) and Str1(1) pick the digit for 定位杀 and 定位胆, Str1(2) the pair for 杀组合, Str1(3)
        ' the pattern for 杀形态, and Str1(4) and Str1(5) the pair for 杀位合 and 杀位差.
        Str1(0) = Fm_set.ComboBox41.Text : Str1(1) = Fm_set.ComboBox47.Text : Str1(2) = Fm_set.ComboBox40.Text : Str1(3) = Fm_set.ComboBox46.Text : Str1(4) = Fm_set.ComboBox43.Text : Str1(5) = Fm_set.ComboBox49.Text
        Dim n1(1) As Integer
        ' n1 turns the first two position choices into 0-based offsets into the three digits: "百位"
        ' gives 0, "十位" gives 1, anything else gives 2.
        For i = 0 To 1
            If Str1(i) = "百位" Then
                n1(i) = 0
            ElseIf Str1(i) = "十位" Then
                n1(i) = 1
            Else
                n1(i) = 2
            End If
        Next

        '循环计算数据
        For i = 0 To qhh
            ks = ks + 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then rs = rs + 1
            c1 = "" : c2 = ""
            gs = 0
            ' Checking starts once rs passes js - kk, that is, with the last kk filled draws.
            ' Because rs stops growing after the last draw, the empty row qhh is checked too. With
            ' js = 200 and kk = 50, checking starts at the 151st filled row.
            If rs > js - kk Then
                ' c4 joins the three digits of rows i - 1, i - 3 and i - 2 in that order, nine
                ' characters in all, so each rule set comes only from earlier draws.
                If i > 2 Then c4 = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, okn, 3) & Mid(Dgw_d.Rows(i - 3).Cells(1).Value.ToString, okn, 3) & Mid(Dgw_d.Rows(i - 2).Cells(1).Value.ToString, okn, 3)
                ' zj(k) is the set built for rule k and szj(k) its × or √ mark; both arrays are
                ' declared anew for each checked row.
                Dim zj(12), szj(12) As String

                c1 = Dgw_d.Rows(i).Cells(0).Value.ToString
                c2 = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, okn, 3)
                ' c5 and c6 are the single digits at the positions chosen by Str1(0) and Str1(1).
                c5 = Mid(c2, n1(0) + 1, 1)
                c6 = Mid(c2, n1(1) + 1, 1)

                zj(0) = F_JH_AllKill(c4, t1(0))
                ' Several rules take zj(0) as a second argument, so the 通位杀 set has to be built
                ' first.
                zj(1) = F_JH_AllDan(c4, zj(0), t1(1))
                zj(2) = F_JH_HeKua(c4, t1(2), 0)
                zj(3) = F_JH_HeKua(c4, t1(3), 1)
                zj(4) = F_JH_ModNum(c4, zj(0), t1(4))
                zj(5) = F_JH_Fushi(c4, zj(0), t1(5))
                zj(6) = F_JH_Laji(c4, zj(0), t1(6))
                zj(7) = F_JH_DWKill(c4, t1(7), Str1(0))
                zj(8) = F_JH_DWDan(c4, zj(0), t1(8), Str1(1))
                ' When 定位杀 and 定位胆 use the same position, 定位胆 is rebuilt with the 定位杀 set appended
                ' to zj(0).
                If Str1(0) = Str1(1) Then zj(8) = F_JH_DWDan(c4, zj(0) & zj(7), t1(8), Str1(1))
                zj(9) = F_JH_Kzuhe(c4, t1(9), Str1(2))
                zj(10) = F_JH_Kxt(c4, t1(10), Str1(3))
                zj(11) = F_JH_Kweihe(c4, t1(11), Str1(4))
                zj(12) = F_JH_Kweica(c4, t1(12), Str1(5))

                '垃圾选号
                l1 = "" : l2 = "" : l3 = ""
                bw = Mid(c2, 1, 1) : sw = Mid(c2, 2, 1) : gw = Mid(c2, 3, 1)
                ' zj(6) is cut into hundreds, tens and units groups with one character skipped
                ' between groups. The group sizes 3, 4, 5 or 4, 5, 6 or 5, 6, 7 multiply to t1(6).
                ' Any other t1(6) leaves the groups empty, so 垃圾注 then always shows √.
                If t1(6) = 60 Then
                    l1 = Mid(zj(6), 1, 3) : l2 = Mid(zj(6), 5, 4) : l3 = Mid(zj(6), 10, 5)
                ElseIf t1(6) = 120 Then
                    l1 = Mid(zj(6), 1, 4) : l2 = Mid(zj(6), 6, 5) : l3 = Mid(zj(6), 12, 6)
                ElseIf t1(6) = 210 Then
                    l1 = Mid(zj(6), 1, 5) : l2 = Mid(zj(6), 7, 6) : l3 = Mid(zj(6), 14, 7)
                End If

                '通位杀
                mr = 0
                ' × when any digit of the draw is in zj(0); Exit For leaves only the inner loop,
                ' but mr stays 1.
                For nn = 1 To c2.Length
                    For j = 1 To zj(0).Length
                        If Mid(c2, nn, 1) = Mid(zj(0), j, 1) Then
                            mr = 1 : Exit For
                        End If
                    Next
                Next
                If mr > 0 Then szj(0) = "×" Else szj(0) = "√"

                '通位胆
                mr = 0
                For nn = 1 To c2.Length
                    For j = 1 To zj(1).Length
                        If Mid(c2, nn, 1) = Mid(zj(1), j, 1) Then
                            mr = 1 : Exit For
                        End If
                    Next
                Next
                ' The keep rule is inverted: × only when none of the three digits is in zj(1).
                If mr = 0 Then szj(1) = "×" Else szj(1) = "√"

                '杀和尾
                mr = 0 : hz = 0
                For nn = 1 To c2.Length
                    hz = hz + Val(Mid(c2, nn, 1))
                Next
                ' Example: draw "479" sums to 20, tail 0, so it is × when zj(2) contains "0".
                hz = hz Mod 10
                For nn = 1 To zj(2).Length
                    If hz.ToString = Mid(zj(2), nn, 1) Then mr = 1 : Exit For
                Next
                If mr > 0 Then szj(2) = "×" Else szj(2) = "√"

                '杀跨度
                mr = 0 : hz = 0
                ' The value from F_Kuadu is compared as text against each single character of
                ' zj(3).
                hz = F_Kuadu(c2, 2)
                For nn = 1 To zj(3).Length
                    If hz.ToString = Mid(zj(3), nn, 1) Then mr = 1 : Exit For
                Next
                If mr > 0 Then szj(3) = "×" Else szj(3) = "√"

                '杀中等号
                mr = 0
                For nn = 1 To zj(4).Length
                    ' With no Exit For the loop runs to the end, but a single match is enough to
                    ' set ×.
                    If F_modnum(c2) = Mid(zj(4), nn, 1) Then mr = 1
                Next
                If mr > 0 Then szj(4) = "×" Else szj(4) = "√"

                '杀复式
                mr = 0
                fs = F_sortstr(c2, 2)
                For nn = 1 To fs.Length
                    For j = 1 To zj(5).Length
                        If Mid(fs, nn, 1) = Mid(zj(5), j, 1) Then mr = mr + 1
                    Next
                Next
                ' mr counts every matching pair between fs and zj(5), and × needs that count to
                ' equal fs.Length. For example, fs "257" against zj(5) "2567" gives 3 and ×, while
                ' against "2568" it gives 2 and √.
                If mr = fs.Length Then szj(5) = "×" Else szj(5) = "√"

                '垃圾注
                mr = 0
                For nn = 1 To l1.Length
                    If Mid(l1, nn, 1) = bw Then mr = 1 : Exit For
                Next

                For nn = 1 To l2.Length
                    If Mid(l2, nn, 1) = sw Then mr = mr + 1 : Exit For
                Next
                For nn = 1 To l3.Length
                    If Mid(l3, nn, 1) = gw Then mr = mr + 1 : Exit For
                Next
                ' × only when all three hit: hundreds in l1, tens in l2 and units in l3. The first
                ' match sets mr to 1 rather than adding, which is the same when starting from 0.
                If mr = 3 Then szj(6) = "×" Else szj(6) = "√"

                '定位杀
                mr = 0
                For nn = 1 To zj(7).Length
                    ' c5 found in zj(7) means the killed digit came out, hence ×.
                    If c5 = Mid(zj(7), nn, 1) Then mr = 1 : Exit For
                Next
                If mr > 0 Then szj(7) = "×" Else szj(7) = "√"

                '定位胆
                mr = 0
                For nn = 1 To zj(8).Length
                    If c6 = Mid(zj(8), nn, 1) Then mr = 1 : Exit For
                Next
                ' As with 通位胆, × when the chosen digit is absent from zj(8).
                If mr = 0 Then szj(8) = "×" Else szj(8) = "√"

                '杀组合
                mr = 0
                ReDim s1(2)
                ' Each position pair goes through F_sortstr_num, and zj(9) is read as
                ' two-character entries every three characters. For draw "479", s1 holds the
                ' results for "47", "79" and "49".
                s1(0) = F_sortstr_num(Mid(c2, 1, 2)) : s1(1) = F_sortstr_num(Mid(c2, 2, 2)) : s1(2) = F_sortstr_num(Mid(c2, 1, 1) & Mid(c2, 3, 1))
                If Str1(2) = "百/十" Then
                    For nn = 1 To zj(9).Length Step 3
                        If Mid(zj(9), nn, 2) = s1(0) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(2) = "十/个" Then
                    For nn = 1 To zj(9).Length Step 3
                        If Mid(zj(9), nn, 2) = s1(1) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(2) = "百/个" Then
                    For nn = 1 To zj(9).Length Step 3
                        If Mid(zj(9), nn, 2) = s1(2) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(2) = "百十个" Then
                    ' For "百十个" a match on any of the three pairs counts; Exit For leaves only the
                    ' j loop. A Str1(2) outside these four values leaves 杀组合 √.
                    For nn = 1 To zj(9).Length Step 3
                        For j = 0 To 2
                            If Mid(zj(9), nn, 2) = s1(j) Then mr = 1 : Exit For
                        Next
                    Next
                End If
                If mr > 0 Then szj(9) = "×" Else szj(9) = "√"

                '杀形态
                mr = 0 : ReDim s2(4)
                ' Each pattern turns the three digits into a three-character code that is compared
                ' with zj(10) entries taken every four characters. For draw "258", 奇偶 gives "010",
                ' 大小 "011", 012 "222" and 大中小 "012".
                If Str1(3) = "奇偶" Then
                    For nn = 1 To c2.Length
                        s2(0) = s2(0) & (Val(Mid(c2, nn, 1)) Mod 2).ToString
                    Next
                    For nn = 1 To zj(10).Length Step 4
                        If Mid(zj(10), nn, 3) = s2(0) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(3) = "大小" Then
                    For nn = 1 To c2.Length
                        If Val(Mid(c2, nn, 1)) > 4 Then s2(1) = s2(1) & "1" Else s2(1) = s2(1) & "0"
                    Next
                    For nn = 1 To zj(10).Length Step 4
                        If Mid(zj(10), nn, 3) = s2(1) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(3) = "质合" Then
                    For nn = 1 To c2.Length
                        s2(2) = s2(2) & F_zh_str(Mid(c2, nn, 1)).ToString
                    Next
                    For nn = 1 To zj(10).Length Step 4
                        If Mid(zj(10), nn, 3) = s2(2) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(3) = "012" Then
                    For nn = 1 To c2.Length
                        s2(3) = s2(3) & (Val(Mid(c2, nn, 1)) Mod 3).ToString
                    Next
                    For nn = 1 To zj(10).Length Step 4
                        If Mid(zj(10), nn, 3) = s2(3) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(3) = "大中小" Then
                    For nn = 1 To c2.Length
                        If Val(Mid(c2, nn, 1)) > 6 Then
                            s2(4) = s2(4) & "2"
                        ElseIf Val(Mid(c2, nn, 1)) < 3 Then
                            s2(4) = s2(4) & "0"
                        Else
                            s2(4) = s2(4) & "1"
                        End If


                    Next
                    For nn = 1 To zj(10).Length Step 4
                        If Mid(zj(10), nn, 3) = s2(4) Then mr = 1 : Exit For
                    Next
                End If
                If mr > 0 Then szj(10) = "×" Else szj(10) = "√"

                '杀位合
                mr = 0 : ReDim s3(2)
                ' Pair sums mod 10 for hundreds/tens, tens/units and hundreds/units; draw "479"
                ' gives "1", "6" and "3". A Str1(4) other than these pair names leaves 杀位合 √.
                s3(0) = ((Val(Mid(c2, 1, 1)) + Val(Mid(c2, 2, 1))) Mod 10).ToString
                s3(1) = ((Val(Mid(c2, 2, 1)) + Val(Mid(c2, 3, 1))) Mod 10).ToString
                s3(2) = ((Val(Mid(c2, 1, 1)) + Val(Mid(c2, 3, 1))) Mod 10).ToString
                If Str1(4) = "百/十" Then
                    For nn = 1 To zj(11).Length
                        If Mid(zj(11), nn, 1) = s3(0) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(4) = "十/个" Then
                    For nn = 1 To zj(11).Length
                        If Mid(zj(11), nn, 1) = s3(1) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(4) = "百/个" Then
                    For nn = 1 To zj(11).Length
                        If Mid(zj(11), nn, 1) = s3(2) Then mr = 1 : Exit For
                    Next
                End If
                If mr > 0 Then szj(11) = "×" Else szj(11) = "√"

                '杀位差
                mr = 0 : ReDim s4(2)
                ' Absolute pair differences in the same order; "479" gives "3", "2" and "5".
                s4(0) = Math.Abs(Val(Mid(c2, 1, 1)) - Val(Mid(c2, 2, 1))).ToString
                s4(1) = Math.Abs(Val(Mid(c2, 2, 1)) - Val(Mid(c2, 3, 1))).ToString
                s4(2) = Math.Abs(Val(Mid(c2, 1, 1)) - Val(Mid(c2, 3, 1))).ToString
                If Str1(5) = "百/十" Then
                    For nn = 1 To zj(12).Length
                        If Mid(zj(12), nn, 1) = s4(0) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(5) = "十/个" Then
                    For nn = 1 To zj(12).Length
                        If Mid(zj(12), nn, 1) = s4(1) Then mr = 1 : Exit For
                    Next
                ElseIf Str1(5) = "百/个" Then
                    For nn = 1 To zj(12).Length
                        If Mid(zj(12), nn, 1) = s4(2) Then mr = 1 : Exit For
                    Next
                End If
                If mr > 0 Then szj(12) = "×" Else szj(12) = "√"

                '添加和显示值
                Dgw_v.Rows.Add(c1, c2)
                ' Runs update only for filled draws. A × ends the √ run in b2, saving it to b3 if
                ' it is at least as long, and extends the × run in b4; a √ does the reverse with
                ' b4, b5 and b2.
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                For nn = 0 To zj.Length - 1
                    If szj(nn) = "×" Then
                        gs = gs + 1
                        If b2(nn) >= b3(nn) Then b3(nn) = b2(nn)
                        b2(nn) = 0 : b4(nn) = b4(nn) + 1
                    Else
                        If b4(nn) >= b5(nn) Then b5(nn) = b4(nn)
                        b4(nn) = 0 : b2(nn) = b2(nn) + 1
                    End If
                Next
                End If

                ' Filled draws get their marks, the miss total gs and a b1 tally; the empty row
                ' after the last draw shows "?" in every rule column and no total.
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                    rq = rq + 1
                    For nn = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Value = szj(nn - 2)
                    Next
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = gs
                    b1(gs) = b1(gs) + 1
                Else
                    For nn = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Value = "?"
                    Next

                End If
            End If

            ' ks counts every looped row, checked or not, so the bar follows the whole scan.
            If ks Mod 100 = 0 Then
                hw = hw + 1 : Bar.Value = hw
            End If
        Next
        ' Closes runs still open at the end of the loop, since the loop only records a run when it
        ' is broken.
        For nn = 0 To 12
            If b2(nn) > b3(nn) Then b3(nn) = b2(nn)
            If b4(nn) > b5(nn) Then b5(nn) = b4(nn)
        Next
        '调节进度条
        Bar.Value = 0 : Bar.Visible = False

        '填色
        For i = 0 To Dgw_v.RowCount - 1
            ' Rows whose miss total reads 0 get their total in red.
            If Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Value = "0" Then
                Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Style.ForeColor = Color.Red
            End If
        Next
        ' The last row written by the scan is tinted PaleGreen.
        If Dgw_v.RowCount > 0 Then
            For nn = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Style.BackColor = Color.PaleGreen
            Next
        End If

        ' Every row but the last is colored and counted: × cells turn gray, and any other cell
        ' adds one to bj for its rule, which is then shown as 正确期数.
        For i = 0 To Dgw_v.RowCount - 2
            For nn = 2 To Dgw_v.ColumnCount - 2
                If Dgw_v.Rows(i).Cells(nn).Value = "×" Then
                    Dgw_v.Rows(i).Cells(nn).Style.ForeColor = Color.Black
                    Dgw_v.Rows(i).Cells(nn).Style.BackColor = Color.LightGray
                Else
                    bj(nn - 2) = bj(nn - 2) + 1
                End If
            Next
        Next

        '添加其他信息
        Dgw_v.Rows.Add()
        ' A header row repeating the rule names from Str starts the summary block.
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = Str(kk - 2)
        Next
        For kk = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Style.BackColor = Color.Gainsboro
        Next

        ' The 长度参数 row shows t1 per rule, and the 位置参数 row puts Str1(0) to Str1(5) under columns 9
        ' to 14, the rules that read a position.
        Dgw_v.Rows.Add("预测参数", "长度参数")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = t1(kk - 2)
        Next
        Dgw_v.Rows.Add("", "位置参数")
        For kk = 9 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = Str1(kk - 9)
        Next
        ' This label heads the miss-total column, whose next six rows are filled further down.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = "错项/次数/比率"

        Dgw_v.Rows.Add("统计期数")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = rq
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = bj(kk - 2)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For kk = 2 To Dgw_v.ColumnCount - 2
            ' The hit rate is bj over rq as a whole percent, and Math.Max keeps an empty run from
            ' dividing by zero. Example: 37 hits in 50 draws gives "74%".
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = Format((bj(kk - 2) / Math.Max(rq, 1) * 100), "0").PadLeft(2) & "%"
        Next

        Dgw_v.Rows.Add()
        '加最大连错，连对
        Dgw_v.Rows.Add("", "最大连错")
        For kk = 2 To Dgw_v.ColumnCount - 2
            ' The longest × run comes from b5 and the longest √ run from b3.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = b5(kk - 2).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = b3(kk - 2).ToString.PadLeft(3)
        Next

        '加错项
        kk = 0
        ' The last six rows, from 统计期数 to 最大连对, get in the total column the count and share of
        ' draws with 0 to 5 misses; b1 entries for 6 or more misses are not shown. Example: b1(2)
        ' = 12 with rq = 50 gives "【2】  12  24%".
        For i = Dgw_v.RowCount - 6 To Dgw_v.RowCount - 1
            kk = kk + 1
            Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Value = "【" & kk - 1 & "】" & b1(kk - 1).ToString.PadLeft(4) & Space(2) & Format((b1(kk - 1) / Math.Max(rq, 1) * 100), "0").PadLeft(2) & "%"
        Next
        ' Khaki covers the eight rows after the rule-name header, leaving that header Gainsboro.
        For i = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 8 Step -1
            For nn = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(i).Cells(nn).Style.BackColor = Color.Khaki
            Next
        Next

        If Dgw_v.ColumnCount > 0 Then
            ' Making a cell in the last row current scrolls the grid down to the summary block.
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' The five-star twin of S_3X_RC: columns 2 to 13 mark the twelve 5-star rules in S_YC_5X
    ''' order as × or √, column 14 holds the miss total, and summary rows follow the draws.
    ''' </summary>
    Private Sub S_5X_RC()
        ' The variables play the same roles as in S_3X_RC: qhh is the last row looped, kk the
        ' number of draws checked, and b1 to b5 and bj the tallies.
        Dim i, j, nn, kk As Integer, ks, js, rs, qhh, rq, gs, hz, mr, hw As Integer, c1, c2, c4 As String
        Dim sortikind As System.ComponentModel.ListSortDirection, b1(), bj(), b2(), b3(), b4(), b5() As Integer
        kk = 0 : rs = 0 : js = 0 : ks = 0 : qhh = 0 : gs = 0 : hz = 0 : rq = 0 : mr = 0 : hw = 0

        '设置
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            ' qhh is found exactly as in S_3X_RC, one row past the last filled draw.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                If i + 1 <= Dgw_d.RowCount - 1 Then
                    qhh = i + 1
                    Exit For
                End If
            End If
        Next

        '清空
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' Three-digit tables have no five-star draws, as in the other five-star views.
        If klot = 0 Or klot = 3 Then Exit Sub

        '添加控件
        Dim column(14) As DataGridViewTextBoxColumn
        ' Fifteen columns in all; column 1 shows the whole draw text rather than a three-digit
        ' slice.
        For i = 0 To column.Length - 1
            column(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(column(i))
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

        ' Index k of zj, szj, bj and b2 to b5 is column k + 2, in the order of S_YC_5X.
        Dim Str() As String = {"杀首尾奇偶", "杀首尾质合", "杀首尾大小", "杀首尾012", "通位杀", "通位胆", "杀和尾", "杀跨度", "杀中3合", "杀中3跨", "杀首尾组合", "杀垃圾注"}
        For i = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Columns(i).HeaderText = Str(i - 2)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Red
        Next
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(Dgw_v.ColumnCount - 1).DefaultCellStyle.BackColor = Color.LightBlue

        ' c4 keeps this fixed digit string for rows 0 to 2, as in S_5xJH_N1234.
        c1 = "" : c2 = "" : c4 = "23484697889659743254675268421597528423458791563879113267497465"

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        sortikind = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sortikind)

        '计算待统计总期数
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                js = js + 1
            End If
        Next
        ' The draw count follows the same rule as S_3X_RC: 50 by default, every filled draw for
        ' "全部", otherwise Val of the text.
        If (Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----") Then
            kk = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            kk = js
        Else
            kk = Val(Cmb_d_q.Text)
        End If

        '调节进度条
        Bar.Value = 0 : Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        ' b1 has 13 slots for miss totals 0 to 12; the others have one slot per rule.
        ReDim b1(12), bj(11), b4(11), b5(11), b2(11), b3(11)

        '循环计算数据
        For i = 0 To qhh
            ks = ks + 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then rs = rs + 1
            c1 = "" : c2 = ""
            gs = 0
            ' Same window as S_3X_RC, but the whole cell text of each earlier row is joined
            ' instead of a three-digit slice.
            If rs > js - kk Then
                ' The input joins rows i-2, i-3 and i-1, in that order, as the other 5-star views.
                If i > 2 Then c4 = Dgw_d.Rows(i - 2).Cells(1).Value.ToString & Dgw_d.Rows(i - 3).Cells(1).Value.ToString & Dgw_d.Rows(i - 1).Cells(1).Value.ToString
                ' qh and hk are built by appending and adding, so they rely on this Dim giving
                ' fresh arrays for each row.
                Dim zj(11), szj(11), qh(3) As String
                Dim hk(3) As Integer

                c1 = Dgw_d.Rows(i).Cells(0).Value.ToString
                ' c2 is the whole draw text; the rules below read its positions 1 to 5.
                c2 = Dgw_d.Rows(i).Cells(1).Value.ToString

                For nn = 0 To 3
                    ' The four 首尾 rules use F_5XT with modes 0 to 3, and the four 和/跨 rules use
                    ' F_5xhekua with "0" to "3". zj(4) is built before 通位胆, 组合 and 垃圾注, which take
                    ' it as an argument.
                    zj(nn) = F_5XT(c4, nn)
                Next
                zj(4) = F_5xKill(c4)
                zj(5) = F_5xDan(c4, zj(4))
                For nn = 6 To 9
                    zj(nn) = F_5xhekua(c4, CStr(nn - 6))
                Next
                zj(10) = F_5xZuhe(c4, zj(4))
                zj(11) = F_5xLaji(c4, zj(4))

                '杀首尾: 首位与末位的奇偶、质合、大小、012
                For nn = 1 To 5 Step 4
                    hz = Val(Mid(c2, nn, 1))
                    qh(0) = qh(0) & (hz Mod 2).ToString
                    qh(1) = qh(1) & F_zh_int(hz).ToString
                    If hz > 4 Then qh(2) = qh(2) & "1" Else qh(2) = qh(2) & "0"
                    qh(3) = qh(3) & (hz Mod 3).ToString
                Next
                ' Here × needs the two-character code to equal the whole zj entry, not just appear
                ' in it. For draw "38156", first digit 3 and last digit 6 give 奇偶 "10", 大小 "01"
                ' and 012 "00".
                For nn = 0 To 3
                    If zj(nn) = qh(nn) Then szj(nn) = "×" Else szj(nn) = "√"
                Next

                '通位杀
                mr = 0
                ' Same any-digit test as S_3X_RC, now over all five digits; 通位胆 below is its
                ' inverse.
                For nn = 1 To c2.Length
                    For j = 1 To zj(4).Length
                        If Mid(c2, nn, 1) = Mid(zj(4), j, 1) Then mr = 1 : Exit For
                    Next
                Next
                If mr > 0 Then szj(4) = "×" Else szj(4) = "√"

                '通位胆
                mr = 0
                For nn = 1 To c2.Length
                    For j = 1 To zj(5).Length
                        If Mid(c2, nn, 1) = Mid(zj(5), j, 1) Then mr = 1 : Exit For
                    Next
                Next
                If mr = 0 Then szj(5) = "×" Else szj(5) = "√"

                '杀和尾、杀跨度、杀中3合、杀中3跨
                For nn = 1 To c2.Length
                    ' hk(0) is the tail of all five digits, hk(1) the span of all five, hk(2) the
                    ' tail of digits 2 to 4 and hk(3) their span. For "38156", the sum 23 gives 3,
                    ' and 8 + 1 + 5 = 14 gives 4.
                    hk(0) = hk(0) + Val(Mid(c2, nn, 1))
                Next
                hk(0) = hk(0) Mod 10
                hk(1) = F_Kuadu(c2, 2)
                For nn = 2 To 4
                    hk(2) = hk(2) + Val(Mid(c2, nn, 1))
                Next
                hk(2) = hk(2) Mod 10
                hk(3) = F_Kuadu(Mid(c2, 2, 3), 2)
                ' hz is reused as the index 0 to 3 that pairs hk(hz) with zj(hz + 6); each set is
                ' checked one character at a time.
                For hz = 0 To 3
                    mr = 0
                    For nn = 1 To zj(hz + 6).Length
                        If hk(hz).ToString = Mid(zj(hz + 6), nn, 1) Then mr = 1 : Exit For
                    Next
                    If mr > 0 Then szj(hz + 6) = "×" Else szj(hz + 6) = "√"
                Next

                '杀首尾组合: 首末两码的两种顺序
                mr = 0
                ' sx holds the first and last digits in both orders with a space between, so a
                ' step of 3 reads both pairs; "38156" gives "36 63".
                Dim sx As String = Mid(c2, 1, 1) & Mid(c2, 5, 1) & " " & Mid(c2, 5, 1) & Mid(c2, 1, 1)
                For nn = 1 To zj(10).Length Step 3
                    For j = 1 To sx.Length Step 3
                        ' zj(10) is read as two-character entries every three characters, and a
                        ' match in either order marks ×.
                        If Mid(zj(10), nn, 2) = Mid(sx, j, 2) Then mr = 1 : Exit For
                    Next
                Next
                If mr > 0 Then szj(10) = "×" Else szj(10) = "√"

                '杀垃圾注: 五位各落在各自的五码组中才算错
                mr = 0
                For nn = 0 To 4
                    For j = 1 To 5
                        ' Position nn is checked against characters nn * 6 + 1 to nn * 6 + 5 of
                        ' zj(11), five digits per group plus one separator. The third position (nn
                        ' = 2) reads characters 13 to 17.
                        If Mid(c2, nn + 1, 1) = Mid(zj(11), nn * 6 + j, 1) Then mr = mr + 1 : Exit For
                    Next
                Next
                If mr = 5 Then szj(11) = "×" Else szj(11) = "√"

                '添加和显示值
                Dgw_v.Rows.Add(c1, c2)
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                ' Run and total bookkeeping matches S_3X_RC, over twelve rules.
                For nn = 0 To zj.Length - 1
                    If szj(nn) = "×" Then
                        gs = gs + 1
                        If b2(nn) >= b3(nn) Then b3(nn) = b2(nn)
                        b2(nn) = 0 : b4(nn) = b4(nn) + 1
                    Else
                        If b4(nn) >= b5(nn) Then b5(nn) = b4(nn)
                        b4(nn) = 0 : b2(nn) = b2(nn) + 1
                    End If
                Next
                End If

                If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                    rq = rq + 1
                    For nn = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Value = szj(nn - 2)
                    Next
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = gs
                    b1(gs) = b1(gs) + 1
                Else
                    For nn = 2 To Dgw_v.ColumnCount - 2
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Value = "?"
                    Next
                End If
            End If

            If ks Mod 100 = 0 Then
                hw = hw + 1 : Bar.Value = hw
            End If
        Next
        ' Runs still open at the last draw are closed here as well.
        For nn = 0 To 11
            If b2(nn) > b3(nn) Then b3(nn) = b2(nn)
            If b4(nn) > b5(nn) Then b5(nn) = b4(nn)
        Next
        Bar.Value = 0 : Bar.Visible = False

        '填色
        For i = 0 To Dgw_v.RowCount - 1
            If Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Value = "0" Then
                Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Style.ForeColor = Color.Red
            End If
        Next
        If Dgw_v.RowCount > 0 Then
            For nn = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(nn).Style.BackColor = Color.PaleGreen
            Next
        End If
        ' bj counts the non-× cells of every row except the last, as in S_3X_RC.
        For i = 0 To Dgw_v.RowCount - 2
            For nn = 2 To Dgw_v.ColumnCount - 2
                If Dgw_v.Rows(i).Cells(nn).Value = "×" Then
                    Dgw_v.Rows(i).Cells(nn).Style.ForeColor = Color.Black
                    Dgw_v.Rows(i).Cells(nn).Style.BackColor = Color.LightGray
                Else
                    bj(nn - 2) = bj(nn - 2) + 1
                End If
            Next
        Next

        '添加其他信息
        Dgw_v.Rows.Add()
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = Str(kk - 2)
        Next
        ' Here the total-column label sits on the rule-name row, and no parameter rows follow it.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Dgw_v.ColumnCount - 1).Value = "错项/次数/比率"
        For kk = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Style.BackColor = Color.Gainsboro
        Next
        Dgw_v.Rows.Add("统计期数")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = rq
        Next
        Dgw_v.Rows.Add("本页统计", "正确期数")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = bj(kk - 2)
        Next
        Dgw_v.Rows.Add("", "当前胜率")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = Format((bj(kk - 2) / Math.Max(rq, 1) * 100), "0").PadLeft(2) & "%"
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = b5(kk - 2).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add("", "最大连对")
        For kk = 2 To Dgw_v.ColumnCount - 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(kk).Value = b3(kk - 2).ToString.PadLeft(3)
        Next

        '加错项: 最后六行显示错0至5项的期数
        kk = 0
        ' The last six rows, 统计期数 to 最大连对, show the count and share of draws with 0 to 5 misses.
        For i = Dgw_v.RowCount - 6 To Dgw_v.RowCount - 1
            kk = kk + 1
            Dgw_v.Rows(i).Cells(Dgw_v.ColumnCount - 1).Value = "【" & kk - 1 & "】" & b1(kk - 1).ToString.PadLeft(4) & Space(2) & Format((b1(kk - 1) / Math.Max(rq, 1) * 100), "0").PadLeft(2) & "%"
        Next
        ' Khaki covers those six rows only, so the rule-name row stays Gainsboro.
        For i = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 6 Step -1
            For nn = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(i).Cells(nn).Style.BackColor = Color.Khaki
            Next
        Next

        If Dgw_v.ColumnCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

End Class
