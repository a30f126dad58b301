' Builds statistics tables for drawn numbers. Each method reads the number string from column 1 of
' every filled row of Dgw_d and cuts out a segment with Mid, using the start and length from
' F_tjcs. It then classifies each draw and writes one row per class to Dgw_v: count, observed
' share, theoretical share, deviation, longest and current gap, and longest and current streak.
' Gaps and streaks come from a one-hot walk over all classes for each draw. Negative deviations
' are then shaded green and a footer row gives the number of draws counted. S_TJ_ca and S_TJ_xt
' call S_addcolu_tj(8) before writing headers to columns 0 to 8, while S_TJ_fs clears Dgw_v and
' builds its own ten columns.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tallies one value from 0 to 9 per draw. For s = 0 this is the result of KFun.F_Kuadu on the
    ''' whole segment; for s = 1 to 3 it is the absolute difference of digits 1/2, 2/3 or 1/3 of the
    ''' segment. The value is used directly as an array index, so it must stay within 0 to 9.
    ''' </summary>
    Private Sub S_TJ_ca(ByVal s As Integer, ByVal star As Integer) '号码特殊跨度统计，百/十,十/个,百/个,万/千,千/百,万/百等
        ' Headers are written to columns 0 to 8 below, so this call must leave at least nine
        ' columns in Dgw_v.
        S_addcolu_tj(8)
        Dim i, ii As Integer
        Dim hjsqi, hjsqj, tmpk As Integer
        hjsqi = 0
        ' klot only picks the position names shown in the header, and the counting below does not
        ' read it. tmpk = 1 gives hundreds/tens/units labels; any other klot gives
        ' ten-thousands/thousands/hundreds labels.
        If klot = 0 Or klot = 2 Or klot = 3 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            tmpk = 1
        Else
            tmpk = 0
        End If

        ' F_tjcs(star) gives the 1-based start (element 0) and the length (element 1) passed to
        ' Mid, so the same draw string yields a different digit segment for each star count.
        Dim qi As Integer = F_tjcs(star)(0)
        Dim hjcd As Integer = F_tjcs(star)(1)
        Dim s_tpc As String = ""

        ' For s = 1 to 3 a label is set only when star = 3; with any other star the first header
        ' stays empty.
        If s = 0 Then
            s_tpc = star & "星跨"
        ElseIf s = 1 Then
            If tmpk = 1 Then
                If star = 3 Then
                    s_tpc = "百/十差"
                End If
            Else
                If star = 3 Then
                    s_tpc = "万/千差"
                End If
            End If
        ElseIf s = 2 Then
            If tmpk = 1 Then
                If star = 3 Then
                    s_tpc = "十/个差"
                End If
            Else
                If star = 3 Then
                    s_tpc = "千/百差"
                End If
            End If
        ElseIf s = 3 Then
            If tmpk = 1 Then
                If star = 3 Then
                    s_tpc = "百/个差"
                End If
            Else
                If star = 3 Then
                    s_tpc = "万/百差"
                End If
            End If
        End If

        Dim arrcol() As String = {s_tpc, "出现次数", "目前概率", "理论概率", "偏差指数", "最大遗漏", "当前遗漏", "最大连出", "当前连出"}

        For i = 0 To 8
            Dgw_v.Columns(i).HeaderText = arrcol(i)
            Dgw_v.Columns(i).DividerWidth = 1
        Next

        ' Per value 0 to 9: Count is hits, YC the running gap, ZDYL the longest gap, LC the
        ' running streak, ZDLC the longest streak.
        Dim Count(9) As Integer
        Dim YC(9) As Integer
        Dim ZDYL(9) As Integer
        Dim LC(9) As Integer
        Dim ZDLC(9) As Integer

        Dim rowvl() As String
        Dim jvl1(), jvl2(), jvl3() As Double

        ' Rows whose number cell is empty are skipped and not counted in hjsqi, so gaps and
        ' streaks run over filled rows only.
        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = Nothing Then
                hjsqi += 1
                Dim nhmstr As String = Mid(Dgw_d.Rows(i).Cells(1).Value, qi, hjcd)
                Dim tmpstr As String = ""
                Dim tmpknum As Integer = 0
                ' Segment 358 gives 2 for s = 1, 3 for s = 2 and 5 for s = 3. A position past the
                ' end of a short segment yields an empty string, which Val reads as 0.
                If s = 0 Then
                    tmpknum = KFun.F_Kuadu(nhmstr, 2)
                ElseIf s = 1 Then
                    tmpknum = Math.Abs(Val(Mid(nhmstr, 1, 1)) - Val(Mid(nhmstr, 2, 1)))
                ElseIf s = 2 Then
                    tmpknum = Math.Abs(Val(Mid(nhmstr, 2, 1)) - Val(Mid(nhmstr, 3, 1)))
                ElseIf s = 3 Then
                    tmpknum = Math.Abs(Val(Mid(nhmstr, 1, 1)) - Val(Mid(nhmstr, 3, 1)))
                End If

                ' tmpvl marks only this draw's value, so in the loop below one class is a hit and
                ' the other nine are misses.
                Dim tmpvl(9) As Integer
                Count(tmpknum) += 1
                tmpvl(tmpknum) = 1

                ' One-hot step over all ten values per draw. A hit closes the running gap and
                ' extends the streak; a miss closes the streak and extends the gap. A gap or
                ' streak still open at the end is folded into its maximum before the rows are
                ' shown.
                For ii = 0 To tmpvl.Length - 1
                    If tmpvl(ii) = 1 Then
                        If YC(ii) >= ZDYL(ii) Then
                            ZDYL(ii) = YC(ii)
                        End If
                        YC(ii) = 0
                        LC(ii) += 1
                    ElseIf tmpvl(ii) = 0 Then
                        If LC(ii) >= ZDLC(ii) Then
                            ZDLC(ii) = LC(ii)
                        End If
                        LC(ii) = 0
                        YC(ii) += 1
                    End If
                Next
            End If
        Next

        rowvl = {"", "", "", "", "", "", "", ""}

        ' Theoretical shares for uniform independent digits. jvl1 is the distribution of the
        ' absolute difference of two digits: difference 0 covers 10 of 100 ordered pairs, and
        ' difference d above 0 covers 2 × (10 − d), so d = 1 gives 0.18. It is used for every s
        ' above 0, and for s = 0 with star = 2.
        jvl1 = {0.1, 0.18, 0.16, 0.14, 0.12, 0.1, 0.08, 0.06, 0.04, 0.02}
        ' jvl2 matches the range (largest minus smallest) of three digits. Range 0 needs all three
        ' equal, 10/1000 = 0.01; range 1 has 9 adjacent pairs times 2³ − 2 mixed triples, 54/1000
        ' = 0.054. Used only for s = 0 with star = 3.
        jvl2 = {0.01, 0.054, 0.096, 0.126, 0.144, 0.15, 0.144, 0.126, 0.096, 0.054}
        ' jvl3 is the same for five digits: range 0 is 10/100000 = 0.0001 and range 1 is 9 × (2⁵ −
        ' 2) = 270/100000 = 0.0027. Used only for s = 0 with star = 5.
        jvl3 = {0.0001, 0.0027, 0.0144, 0.0399, 0.0792, 0.1275, 0.1752, 0.2079, 0.2064, 0.1467}


        ' hjsqj keeps the real number of counted draws for the footer. hjsqi is forced to 1 only
        ' to keep the divisions below from dividing by zero, which makes every observed share 0
        ' when no row was counted.
        hjsqj = hjsqi
        If hjsqi = 0 Then hjsqi = 1

        For i = 0 To 9
            rowvl(0) = Count(i).ToString
            If star = 2 Then
                rowvl(1) = Format(Count(i) / hjsqi * 100, "0.000")
            ElseIf star = 3 Then
                rowvl(1) = Format(Count(i) / hjsqi * 100, "0.000")
            ElseIf star = 5 Then
                rowvl(1) = Format(Count(i) / hjsqi * 100, "0.000")
            End If
            If s = 0 Then
                If star = 2 Then
                    rowvl(2) = Format(jvl1(i) * 100, "0.000")
                ElseIf star = 3 Then
                    rowvl(2) = Format(jvl2(i) * 100, "0.000")
                ElseIf star = 5 Then
                    rowvl(2) = Format(jvl3(i) * 100, "0.000")
                End If
            Else
                rowvl(2) = Format(jvl1(i) * 100, "0.000")
            End If
            ' Deviation is observed minus theoretical share in percentage points, written without
            ' a % sign, so a negative value starts with "-" for the shading loop below. Example:
            ' 20 hits in 100 draws against 0.18 gives 2.000.
            If s = 0 Then
                If star = 2 Then
                    rowvl(3) = Format(((Count(i) / hjsqi) - jvl1(i)) * 100, "0.000")
                ElseIf star = 3 Then
                    rowvl(3) = Format(((Count(i) / hjsqi) - jvl2(i)) * 100, "0.000")
                ElseIf star = 5 Then
                    rowvl(3) = Format(((Count(i) / hjsqi) - jvl3(i)) * 100, "0.000")
                End If
            Else
                rowvl(3) = Format(((Count(i) / hjsqi) - jvl1(i)) * 100, "0.000")
            End If
            If YC(i) > ZDYL(i) Then ZDYL(i) = YC(i)
            If LC(i) > ZDLC(i) Then ZDLC(i) = LC(i)
            rowvl(4) = ZDYL(i).ToString
            rowvl(5) = YC(i).ToString
            ' Both streak figures are shown one lower than counted, so they report repeats after
            ' the first hit: three hits in a row display as 2 and a single hit as 0. The decrement
            ' comes after the maximum was taken, so both columns use the same scale.
            If ZDLC(i) > 0 Then ZDLC(i) -= 1
            rowvl(6) = ZDLC(i).ToString
            If LC(i) > 0 Then LC(i) -= 1
            rowvl(7) = LC(i).ToString
            ' Column 0 holds the value itself; the two share columns get a % sign and the
            ' deviation column does not.
            Dgw_v.Rows.Add(i, rowvl(0), rowvl(1) & "%", rowvl(2) & "%", rowvl(3), rowvl(4), rowvl(5), rowvl(6), rowvl(7))
        Next


        ' Cells(4) is the deviation column. Rows are addressed as 0 to 9, which relies on Dgw_v
        ' holding no rows before the ten added above.
        For i = 0 To 9
            If Mid(Dgw_v.Rows(i).Cells(4).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows(i).Cells(4).Style.BackColor = Color.Green
            End If
        Next

        ' An empty spacer row, then a footer with the real draw count and a note that a leading
        ' minus means fewer hits than expected.
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计期数", "最近:" & hjsqj & "期", "", "", "-为次数偏少")
    End Sub

    ''' <summary>
    ''' Turns each digit of the segment into a class symbol and joins the symbols into a pattern
    ''' string: parity for s = 0, big/small with 5 to 9 as big (1) for s = 1, the result of
    ''' KFun.F_zh_int for s = 2, and remainder mod 3 for s = 3. It then tallies how often each
    ''' pattern occurs. Pattern lists exist only for star = 2 and star = 3.
    ''' </summary>
    Private Sub S_TJ_xt(ByVal s As Integer, ByVal star As Integer) '号码形态统计，奇偶，大小，质合，012路
        S_addcolu_tj(8)
        Dim i, ii As Integer
        Dim hjsqi, hjsqj, tmpk As Integer
        hjsqi = 0
        hjsqj = 0

        Dim qi As Integer = F_tjcs(star)(0)
        Dim hjcd As Integer = F_tjcs(star)(1)
        Dim tjsz As Integer = 0

        ' tjsz is the highest pattern index. Two classes per digit give 2² = 4 patterns (index 3)
        ' or 2³ = 8 (index 7); three remainders give 3² = 9 (index 8) or 3³ = 27 (index 26). Any
        ' other star leaves tjsz at 0.
        If star = 2 Then
            If s < 3 Then
                tjsz = 3
            Else
                tjsz = 8
            End If
        ElseIf star = 3 Then
            If s < 3 Then
                tjsz = 7
            Else
                tjsz = 26
            End If
        End If

        Dim s_tpc As String = ""
        If s = 0 Then
            s_tpc = "奇偶"
        ElseIf s = 1 Then
            s_tpc = "大小"
        ElseIf s = 2 Then
            s_tpc = "质合"
        ElseIf s = 3 Then
            s_tpc = "012"
        End If

        s_tpc = star & "星" & s_tpc

        Dim arrcol() As String = {s_tpc, "出现次数", "目前概率", "理论概率", "偏差指数", "最大遗漏", "当前遗漏", "最大连出", "当前连出"}

        For i = 0 To 8
            Dgw_v.Columns(i).HeaderText = arrcol(i)
            Dgw_v.Columns(i).DividerWidth = 1
        Next

        Dim Count(tjsz) As Integer
        Dim YC(tjsz) As Integer 'yc当前遗漏
        Dim ZDYL(tjsz) As Integer '最大遗漏
        Dim LC(tjsz) As Integer '当前连
        Dim ZDLC(tjsz) As Integer '最大连
        Dim rownum(tjsz) As String

        ' rownum lists the patterns in counting order with the rightmost digit changing fastest,
        ' so an index equals its pattern read as a base-2 or base-3 number: "011" is 3 and "102"
        ' is 11.
        If star = 2 Then
            If s < 3 Then
                rownum(0) = "00"
                rownum(1) = "01"
                rownum(2) = "10"
                rownum(3) = "11"
            Else
                rownum(0) = "00"
                rownum(1) = "01"
                rownum(2) = "02"
                rownum(3) = "10"
                rownum(4) = "11"
                rownum(5) = "12"
                rownum(6) = "20"
                rownum(7) = "21"
                rownum(8) = "22"
            End If
        ElseIf star = 3 Then
            If s < 3 Then
                rownum(0) = "000"
                rownum(1) = "001"
                rownum(2) = "010"
                rownum(3) = "011"
                rownum(4) = "100"
                rownum(5) = "101"
                rownum(6) = "110"
                rownum(7) = "111"
            Else
                rownum(0) = "000"
                rownum(1) = "001"
                rownum(2) = "002"
                rownum(3) = "010"
                rownum(4) = "011"
                rownum(5) = "012"
                rownum(6) = "020"
                rownum(7) = "021"
                rownum(8) = "022"
                rownum(9) = "100"
                rownum(10) = "101"
                rownum(11) = "102"
                rownum(12) = "110"
                rownum(13) = "111"
                rownum(14) = "112"
                rownum(15) = "120"
                rownum(16) = "121"
                rownum(17) = "122"
                rownum(18) = "200"
                rownum(19) = "201"
                rownum(20) = "202"
                rownum(21) = "210"
                rownum(22) = "211"
                rownum(23) = "212"
                rownum(24) = "220"
                rownum(25) = "221"
                rownum(26) = "222"
            End If
        End If

        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = Nothing Then
                hjsqi += 1
                Dim nhmstr As String = Mid(Dgw_d.Rows(i).Cells(1).Value, qi, hjcd)
                Dim tmpstr As String = ""
                ' Each character of the segment adds one symbol, so the pattern can match a row of
                ' rownum only when the segment length equals the pattern length.
                For ii = 1 To nhmstr.Length
                    Dim tmpnum As Integer = Val(Mid(nhmstr, ii, 1))
                    If s = 0 Then '奇偶
                        tmpstr &= (tmpnum Mod 2).ToString
                    ElseIf s = 1 Then '大小
                        If tmpnum > 4 Then
                            tmpstr &= "1"
                        Else
                            tmpstr &= "0"
                        End If
                    ElseIf s = 2 Then '质合
                        tmpstr &= (KFun.F_zh_int(tmpnum)).ToString
                    ElseIf s = 3 Then '012
                        tmpstr &= (tmpnum Mod 3).ToString
                    End If
                Next

                ' Linear search for the pattern's row. A string that matches no row leaves tmpj at
                ' 0, so such a draw is counted under the first pattern.
                Dim tmpj As Integer = 0
                For ii = 0 To tjsz
                    If tmpstr = rownum(ii) Then
                        tmpj = ii
                        Exit For
                    End If
                Next

                Dim tmpvl(tjsz) As Integer
                Count(tmpj) += 1
                tmpvl(tmpj) = 1

                ' The same one-hot gap and streak walk as in S_TJ_ca, over tjsz + 1 classes.
                For ii = 0 To tmpvl.Length - 1
                    If tmpvl(ii) = 1 Then
                        If YC(ii) >= ZDYL(ii) Then
                            ZDYL(ii) = YC(ii)
                        End If
                        YC(ii) = 0
                        LC(ii) += 1
                    ElseIf tmpvl(ii) = 0 Then
                        If LC(ii) >= ZDLC(ii) Then
                            ZDLC(ii) = LC(ii)
                        End If
                        LC(ii) = 0
                        YC(ii) += 1
                    End If
                Next
            End If
        Next

        Dim rowvl() As String
        Dim jvl1() As Double
        Dim jvl2() As Double

        rowvl = {"", "", "", "", "", "", "", ""}
        ' Theoretical shares for the mod-3 patterns. Among digits 0 to 9, remainder 0 has four
        ' digits (0, 3, 6, 9) and remainders 1 and 2 have three each, giving 0.4, 0.3 and 0.3.
        ' jvl1 holds the pair products, for example "00" = 0.16 and "12" = 0.09.
        jvl1 = {0.16, 0.12, 0.12, 0.12, 0.09, 0.09, 0.12, 0.09, 0.09}

        ' jvl2 holds the triple products in rownum order, for example "000" = 0.064 and "012" =
        ' 0.4 × 0.3 × 0.3 = 0.036.
        jvl2 = {0.064, 0.048, 0.048, 0.048, 0.036, 0.036, 0.048, 0.036, 0.036, 0.048, 0.036, 0.036, 0.036, 0.027, 0.027, 0.036, 0.027, 0.027, 0.048, 0.036, 0.036, 0.036, 0.027, 0.027, 0.036, 0.027, 0.027}


        hjsqj = hjsqi
        If hjsqi = 0 Then hjsqi = 1

        ' Relabelling happens only here, after all matching against the 0/1/2 strings is done;
        ' doing it earlier would make every draw miss and fall into row 0. Symbol 0 becomes 偶, 小
        ' or 合 and any other symbol becomes 奇, 大 or 质. For s = 3 the digit string is kept.
        For i = 0 To tjsz
            Dim nhmstr As String = rownum(i)
            Dim tmpstr As String = ""
            For ii = 1 To nhmstr.Length
                Dim tmpnum As String = Mid(nhmstr, ii, 1)
                If s = 0 Then
                    If tmpnum = "0" Then
                        tmpstr &= "偶"
                    Else
                        tmpstr &= "奇"
                    End If
                ElseIf s = 1 Then
                    If tmpnum = "0" Then
                        tmpstr &= "小"
                    Else
                        tmpstr &= "大"
                    End If
                ElseIf s = 2 Then
                    If tmpnum = "0" Then
                        tmpstr &= "合"
                    Else
                        tmpstr &= "质"
                    End If
                Else
                    tmpstr = nhmstr
                End If
            Next
            rownum(i) = tmpstr
        Next

        For i = 0 To tjsz
            rowvl(0) = Count(i).ToString
            rowvl(1) = Format(Count(i) / hjsqi * 100, "0.000")
            If star = 2 Then
                If s < 3 Then
                    ' Two-class patterns get a flat share, 1/4 for two digits and 1/8 for three;
                    ' only the mod-3 patterns use the product tables.
                    rowvl(2) = "25.000"
                Else
                    rowvl(2) = Format(jvl1(i) * 100, "0.000")
                End If
            ElseIf star = 3 Then
                If s < 3 Then
                    rowvl(2) = "12.500"
                Else
                    rowvl(2) = Format(jvl2(i) * 100, "0.000")
                End If
            End If
            If star = 2 Then
                If s < 3 Then
                    ' Deviation in percentage points: 30 hits in 100 draws against a flat 0.25
                    ' gives 5.000.
                    rowvl(3) = Format(((Count(i) / hjsqi) - 0.25) * 100, "0.000")
                Else
                    rowvl(3) = Format(((Count(i) / hjsqi) - jvl1(i)) * 100, "0.000")
                End If
            ElseIf star = 3 Then
                If s < 3 Then
                    rowvl(3) = Format(((Count(i) / hjsqi) - 0.125) * 100, "0.000")
                Else
                    rowvl(3) = Format(((Count(i) / hjsqi) - jvl2(i)) * 100, "0.000")
                End If
            End If
            ' As in S_TJ_ca, open gaps and streaks are folded in and streaks are shown one lower
            ' than counted.
            If YC(i) > ZDYL(i) Then ZDYL(i) = YC(i)
            If LC(i) > ZDLC(i) Then ZDLC(i) = LC(i)
            rowvl(4) = ZDYL(i).ToString
            rowvl(5) = YC(i).ToString
            If ZDLC(i) > 0 Then ZDLC(i) -= 1
            rowvl(6) = ZDLC(i).ToString
            If LC(i) > 0 Then LC(i) -= 1
            rowvl(7) = LC(i).ToString
            Dgw_v.Rows.Add(rownum(i), rowvl(0), rowvl(1) & "%", rowvl(2) & "%", rowvl(3), rowvl(4), rowvl(5), rowvl(6), rowvl(7))
        Next

        ' Rows 0 to tjsz are the pattern rows just added, assuming Dgw_v started empty; Cells(4)
        ' is the deviation column.
        For i = 0 To tjsz
            If Mid(Dgw_v.Rows(i).Cells(4).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows(i).Cells(4).Style.BackColor = Color.Green
            End If
        Next

        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计期数", "最近:" & hjsqj & "期", "", "", "-为次数偏少")
    End Sub

    ''' <summary>
    ''' For each set of s distinct digits, with s from 4 to 8, counts the draws whose two-digit
    ''' segment from F_tjcs(2) uses only digits in the set, and reports gap and streak figures per
    ''' set. It rebuilds Dgw_v from scratch with an extra leading row-number column.
    ''' </summary>
    Private Sub S_TJ_fs(ByVal s As Integer) '号码复式遗漏统计,二星四码至八码
        ' Setting both counts to 0 drops every row and column left by an earlier table.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        Dim i, ii, iii, iiii, iiiii As Integer
        Dim i2, i3, i4 As Integer
        Dim hjsqi, hjsqi2, hjsqj As Integer

        hjsqi = 0
        hjsqi2 = 0

        Dim qi As Integer = F_tjcs(2)(0)
        Dim hjcd As Integer = F_tjcs(2)(1)

        Dim tmpzsu As Integer
        If s = 4 Or s = 6 Then
            tmpzsu = 209
        ElseIf s = 5 Then
            tmpzsu = 251
        ElseIf s = 7 Then
            tmpzsu = 119
        ElseIf s = 8 Then
            tmpzsu = 44
        End If

        Dim ALColumn(9) As DataGridViewTextBoxColumn

        For i = 0 To ALColumn.Length - 1
            ALColumn(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(ALColumn(i))
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            ' Sorting is off, so the row order stays the set numbering.
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Dgw_v.Columns(0).Width = 40
        Dgw_v.Columns(1).Width = 70

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.LightBlue

        ' Ten headers for the ten columns: row number, the digit set, then the same eight
        ' statistics as the other tables, one column further right.
        Dim arrcol() As String = {"编号", "", "出现次数", "目前概率", "理论概率", "偏差指数", "最大遗漏", "当前遗漏", "最大连出", "当前连出"}

        If s = 4 Then
            arrcol(1) = "二星四码"
        ElseIf s = 5 Then
            arrcol(1) = "二星五码"
        ElseIf s = 6 Then
            arrcol(1) = "二星六码"
        ElseIf s = 7 Then
            arrcol(1) = "二星七码"
        ElseIf s = 8 Then
            arrcol(1) = "二星八码"
        End If

        For i = 0 To arrcol.Length - 1
            Dgw_v.Columns(i).HeaderText = arrcol(i)
            Dgw_v.Columns(i).DividerWidth = 1
        Next

        Dim tmpstr As String

        ' Each branch keeps only strictly increasing tuples, so each set appears once in ascending
        ' order: 210 sets for s = 4, 252 for 5, 210 for 6, 120 for 7 and 45 for 8. The loops still
        ' visit all 10^s tuples. Any s outside 4 to 8 adds no rows, so only the footer appears.
        If s = 4 Then
            tmpstr = ""
            Dim tmpnum As Integer = 0
            For i = 0 To 9
                For i2 = 0 To 9
                    For i3 = 0 To 9
                        For i4 = 0 To 9
                            If i < i2 And i2 < i3 And i3 < i4 Then
                                tmpnum = tmpnum + 1
                                tmpstr = i.ToString & i2.ToString & i3.ToString & i4.ToString
                                Dgw_v.Rows.Add(tmpnum, tmpstr)
                            End If
                        Next
                    Next
                Next
            Next
        ElseIf s = 5 Then
            tmpstr = ""
            Dim tmpnum As Integer = 0
            For i = 0 To 9
                For i2 = 0 To 9
                    For i3 = 0 To 9
                        For i4 = 0 To 9
                            For i5 = 0 To 9
                                If i < i2 And i2 < i3 And i3 < i4 And i4 < i5 Then
                                    tmpnum = tmpnum + 1
                                    tmpstr = i.ToString & i2.ToString & i3.ToString & i4.ToString & i5.ToString
                                    Dgw_v.Rows.Add(tmpnum, tmpstr)
                                End If
                            Next
                        Next
                    Next
                Next
            Next
        ElseIf s = 6 Then
            tmpstr = ""
            Dim tmpnum As Integer = 0
            For i = 0 To 9
                For i2 = 0 To 9
                    For i3 = 0 To 9
                        For i4 = 0 To 9
                            For i5 = 0 To 9
                                For i6 = 0 To 9
                                    If i < i2 And i2 < i3 And i3 < i4 And i4 < i5 And i5 < i6 Then
                                        tmpnum = tmpnum + 1
                                        tmpstr = i.ToString & i2.ToString & i3.ToString & i4.ToString & i5.ToString & i6.ToString
                                        Dgw_v.Rows.Add(tmpnum, tmpstr)
                                    End If
                                Next
                            Next
                        Next
                    Next
                Next
            Next
        ElseIf s = 7 Then
            tmpstr = ""
            Dim tmpnum As Integer = 0
            For i = 0 To 9
                For i2 = 0 To 9
                    For i3 = 0 To 9
                        For i4 = 0 To 9
                            For i5 = 0 To 9
                                For i6 = 0 To 9
                                    For i7 = 0 To 9
                                        If i < i2 And i2 < i3 And i3 < i4 And i4 < i5 And i5 < i6 And i6 < i7 Then
                                            tmpnum = tmpnum + 1
                                            tmpstr = i.ToString & i2.ToString & i3.ToString & i4.ToString & i5.ToString & i6.ToString & i7.ToString
                                            Dgw_v.Rows.Add(tmpnum, tmpstr)
                                        End If
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next
        ElseIf s = 8 Then
            tmpstr = ""
            Dim tmpnum As Integer = 0
            For i = 0 To 9
                For i2 = 0 To 9
                    For i3 = 0 To 9
                        For i4 = 0 To 9
                            For i5 = 0 To 9
                                For i6 = 0 To 9
                                    For i7 = 0 To 9
                                        For i8 = 0 To 9
                                            If i < i2 And i2 < i3 And i3 < i4 And i4 < i5 And i5 < i6 And i6 < i7 And i7 < i8 Then
                                                tmpnum = tmpnum + 1
                                                tmpstr = i.ToString & i2.ToString & i3.ToString & i4.ToString & i5.ToString & i6.ToString & i7.ToString & i8.ToString
                                                Dgw_v.Rows.Add(tmpnum, tmpstr)
                                            End If
                                        Next
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next
        End If

        ' The set string is read back from its grid cell, and the whole draw list is scanned again
        ' for each set.
        For i = 0 To Dgw_v.RowCount - 1
            Dim tmpstr2 As String = Dgw_v.Rows(i).Cells(1).Value.ToString
            Dim tmpnum1 As Integer = 0
            Dim tmpnum2 As Integer = 0
            Dim tmpnum3 As Integer = 0
            Dim tmpnum4 As Integer = 0

            ' Counters are reset for each set: hjsqi counts filled draw rows and hjsqi2 counts
            ' hits; tmpnum1 is the running gap, tmpnum2 the longest gap, tmpnum3 the running
            ' streak and tmpnum4 the longest streak.
            hjsqi = 0
            hjsqi2 = 0

            For ii = 0 To Dgw_d.RowCount - 1
                If Not Dgw_d.Rows(ii).Cells(1).Value.ToString = Nothing Then
                    hjsqi += 1
                    Dim nhmstr As String = Mid(Dgw_d.Rows(ii).Cells(1).Value, qi, hjcd)

                    Dim Siji As Integer = 0

                    ' Siji counts every equal pair of (set digit, segment digit). Set digits are
                    ' distinct, so this equals the number of segment positions whose digit is in
                    ' the set. With set 0123, segment 13 gives 2, 33 also gives 2 and 14 gives 1.
                    For iii = 1 To tmpstr2.Length
                        For iiii = 1 To nhmstr.Length
                            If Mid(tmpstr2, iii, 1) = Mid(nhmstr, iiii, 1) Then '里面有代号就是中
                                Siji += 1
                            End If
                        Next
                    Next
                    Dim yl As Integer = 0
                    ' A hit needs exactly two matches, so both digits of a two-character segment
                    ' must be in the set.
                    If Siji = 2 Then
                        hjsqi2 += 1
                        yl = 1
                    Else
                        yl = 0
                    End If

                    If yl = 1 Then '中
                        If tmpnum1 >= tmpnum2 Then
                            tmpnum2 = tmpnum1
                        End If
                        tmpnum1 = 0
                        tmpnum3 += 1
                    ElseIf yl = 0 Then '不中
                        If tmpnum3 >= tmpnum4 Then
                            tmpnum4 = tmpnum3
                        End If
                        tmpnum3 = 0
                        tmpnum1 = tmpnum1 + 1
                    End If
                End If
            Next
            Dim arrvl() As String
            arrvl = {"", "", "", "", "", "", "", ""}

            hjsqj = hjsqi
            If hjsqi = 0 Then hjsqi = 1
            arrvl(0) = hjsqi2.ToString
            arrvl(1) = Format(hjsqi2 / hjsqi * 100, "0.000") & "%"
            ' Theoretical share: each of two independent uniform digits lies in the set with
            ' chance s/10, so both do with chance s²/100; s = 4 gives 16.000%.
            arrvl(2) = Format((s * s) / 100 * 100, "0.000") & "%"
            ' This deviation is a plain fraction rather than percentage points: 20 hits in 100
            ' draws with s = 4 gives 0.200 − 0.160 = 0.040.
            arrvl(3) = Format((hjsqi2 / hjsqi) - (s * s) / 100, "0.000")
            If tmpnum1 > tmpnum2 Then tmpnum2 = tmpnum1
            If tmpnum3 > tmpnum4 Then tmpnum4 = tmpnum3
            arrvl(4) = tmpnum2.ToString
            arrvl(5) = tmpnum1.ToString
            ' Streak figures are reduced by one when positive, as in the other tables; the Val and
            ' ToString round trip leaves the Integer one lower.
            If Val(tmpnum4) > 0 Then tmpnum4 = (Val(tmpnum4) - 1).ToString
            arrvl(6) = tmpnum4.ToString
            If Val(tmpnum3) > 0 Then tmpnum3 = (Val(tmpnum3) - 1).ToString
            arrvl(7) = tmpnum3.ToString

            ' Copies arrvl(0) to arrvl(7) into cells 2 to 9; ii − iii = 2 holds for exactly one
            ' iii per cell.
            For ii = 2 To 9
                For iii = 0 To 7
                    If (ii - iii) = 2 Then
                        Dgw_v.Rows(i).Cells(ii).Value = arrvl(iii)
                    End If
                Next
            Next

        Next

        ' Cells(5) is the deviation column here because of the extra leading column; every row
        ' checked at this point is a set row.
        For i = 0 To Dgw_v.RowCount - 1
            If Mid(Dgw_v.Rows(i).Cells(5).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows(i).Cells(5).Style.BackColor = Color.Green
            End If
        Next

        ' The footer cells sit one column further right than in the other tables, matching the
        ' extra number column.
        Dgw_v.Rows.Add()
        ' hjsqj comes from the last set's pass. Every pass counts the same draws.
        Dgw_v.Rows.Add("", "统计期数", "最近:" & hjsqj & "期", "", "", "-为次数偏少")

    End Sub
End Class
