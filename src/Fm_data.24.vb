' Fills the result grid Dgw_v with a miss chart built from the draw history in Dgw_d: one row per
' recent draw, then summary rows. Each method scans the rows of Dgw_d in order and skips rows with
' an empty result. For each draw it derives one value and keeps a running miss counter for every
' group that value can fall in. Only the last N draws are written to the grid, where N comes from
' Cmb_d_q. S_5x_zshi_allhew cuts a digit-sum, span or KFun metric to its last digit and tracks it
' by digit, remainder mod 3, parity, the F_zh_int split and small or big; S_5x_ToHeart tracks a
' KFun index taking the values 0 to 2. Both share the KW marker and the Bar progress bar, and both
' end with hit-count and longest-gap rows.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 5星直选-各数和
    ''' </summary>
    ''' <param name="s">0=五星和；1=前三和；2=中三合；3=后三合；4=首尾合；
    ''' 5=五星跨；6=前三跨；7=中三跨；8=后三跨；9=间距合；10=同位积合；
    ''' 11=五星散度；12=五星偏度 ；13=五星AC</param>
    Private Sub S_5x_zshi_allhew(ByVal s As Integer)
        Dim i, ii, iii As Integer
        ' G1 counts drawn rows in Dgw_d, G2 is the window size and G3 is the running index of the
        ' current drawn row; a row is written only when G3 > G1 - G2.
        Dim G1, G2, G3, S1, S2 As Integer
        Dim N1, N2 As Integer
        Dim S_lots0, S_lots1 As String
        Dim S_num As String

        S_lots0 = "" : S_lots1 = ""
        S_num = "00000"

        ' Each group family has three arrays: a running gap (Ar_max0, Ar_max1, Ar_z1, Ar_z3,
        ' Ar_lz0), a longest gap (Ar_max, Ar_max2, Ar_z2, Ar_z4, Ar_lz) and a hit count inside the
        ' window (Ar_max4, Ar_max3, Ar_z04, Ar_z03, Ar_lz4); sizes 10, 3 and 2 match digits,
        ' remainders mod 3 and the two-way splits.
        Dim Ar_max0(9), Ar_max1(2), Ar_lz0(1), Ar_z1(1), Ar_z3(1) As Integer
        Dim Ar_max(9), Ar_max2(2), Ar_lz(1), Ar_z2(1), Ar_z4(1) As Integer
        Dim Ar_max4(9), Ar_max3(2), Ar_lz4(1), Ar_z04(1), Ar_z03(1) As Integer

        Dim Ar_z12 As Integer

        ' When klot is 0 or 3 the method returns before Dgw_v is cleared, so the grid keeps
        ' whatever it showed before.
        If klot = 0 Or klot = 3 Then Exit Sub
        ' Mid with start 1 and length 5 keeps the first five characters of each result, so a
        ' longer result is charted on its first five digits only.
        N1 = 1 : N2 = 5

        '====================================
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0
        ' Twenty-two columns: 0 issue, 1 result, 2 charted value, 3 to 12 digits 0 to 9, 13 to 15
        ' remainders Y0 to Y2, 16 and 17 even and odd, 18 and 19 the F_zh_int split, 20 and 21
        ' small and big; the later loops address cells by these fixed offsets.
        Dim col_v(21) As DataGridViewTextBoxColumn
        For i = 0 To col_v.Length - 1
            col_v(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(col_v(i))
        Next

        Dgw_v.Columns(0).Width = 65 : Dgw_v.Columns(1).Width = 65 : Dgw_v.Columns(2).Width = 55
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(2).DividerWidth = 1
        Dgw_v.Columns(12).DividerWidth = 1 : Dgw_v.Columns(15).DividerWidth = 1
        Dgw_v.Columns(17).DividerWidth = 1 : Dgw_v.Columns(19).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dim arr_nm(13) As String
        arr_nm(0) = "五星合" : arr_nm(1) = "前三合" : arr_nm(2) = "中三合"
        arr_nm(3) = "后三合" : arr_nm(4) = "首尾合" : arr_nm(5) = "五星跨"
        arr_nm(6) = "前三跨" : arr_nm(7) = "中三跨" : arr_nm(8) = "后三跨"
        arr_nm(9) = "间距合" : arr_nm(10) = "位积合" : arr_nm(11) = "5星散度"
        arr_nm(12) = "5星偏度" : arr_nm(13) = "5星AC"
        Dgw_v.Columns(2).HeaderText = arr_nm(s)

        Dim Arr_Z(18) As String
        For i = 0 To 9
            Arr_Z(i) = i.ToString
        Next
        For i = 10 To 12
            Arr_Z(i) = "Y" & (i - 10).ToString
        Next : Arr_Z(13) = "偶" : Arr_Z(14) = "奇" : Arr_Z(15) = "合" : Arr_Z(16) = "质" : Arr_Z(17) = "小" : Arr_Z(18) = "大"
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).HeaderText = Arr_Z(i - 3)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For i = 13 To 15
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
        Next : For i = 18 To 19
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim X As System.ComponentModel.ListSortDirection
        X = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), X)    '升序排列
        '=========================================
        For i = 0 To Dgw_d.RowCount - 1
            ' Value.ToString is called on cell 1 of every Dgw_d row, so each row is expected to
            ' hold a value there, even if it is an empty string.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then G1 = G1 + 1
        Next

        ' A blank entry or "-----" means 50 draws, and "全部" means all drawn rows; anything else
        ' goes through Val, so "30" gives 30, while non-numeric text gives 0 and no data rows are
        ' written.
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then G2 = 50 _
    Else If Cmb_d_q.Text = "全部" Then G2 = G1 _
    Else G2 = Val(Cmb_d_q.Text)

        Bar.Value = 0 : Bar.Visible = True
        ' The bar advances once per 100 Dgw_d rows, undrawn rows included; with 250 rows Maximum
        ' is 3 and the bar stops at 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For i = 0 To Dgw_d.RowCount - 1
            S1 = S1 + 1
            S_lots0 = "" : S_lots1 = ""
            Ar_z12 = 0 : S_num = "00000"

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                G3 = G3 + 1
                ' S_num is the previous row's first five characters, or "00000" on the first row,
                ' and only F_slant in mode 12 reads it.
                If i > 0 Then S_num = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, N1, N2)
                S_lots0 = Dgw_d.Rows(i).Cells(0).Value
                S_lots1 = Mid(Dgw_d.Rows(i).Cells(1).Value, N1, N2)

                '============================
                If s = 0 Then
                    ' Summing up to S_lots1.Length uses only the characters present, so a short
                    ' result sums fewer digits.
                    For ii = 1 To S_lots1.Length
                        Ar_z12 = Ar_z12 + Val(Mid(S_lots1, ii, 1))
                    Next

                ElseIf s = 1 Then
                    ' Modes 1 to 3 sum a three-digit window at positions 1-3, 2-4 or 3-5; Val of a
                    ' character past the end is 0.
                    For ii = 1 To 3 : Ar_z12 = Ar_z12 + Val(Mid(S_lots1, ii, 1)) : Next
                ElseIf s = 2 Then
                    For ii = 2 To 4
                        Ar_z12 = Ar_z12 + Val(Mid(S_lots1, ii, 1))
                    Next
                ElseIf s = 3 Then
                    For ii = 3 To 5
                        Ar_z12 = Ar_z12 + Val(Mid(S_lots1, ii, 1))
                    Next
                ElseIf s = 4 Then
                    Ar_z12 = Val(Mid(S_lots1, 1, 1)) + Val(Mid(S_lots1, 5, 1))
                ElseIf s = 5 Then
                    ' Modes 5 to 13 hand the draw to KFun; the result is cut to its last digit
                    ' below, and any s outside 0 to 13 leaves the value at 0.
                    Ar_z12 = KFun.F_Kuadu(S_lots1, 2)
                ElseIf s = 6 Then
                    Ar_z12 = KFun.F_Kuadu(Mid(S_lots1, 1, 3), 2)
                ElseIf s = 7 Then
                    Ar_z12 = KFun.F_Kuadu(Mid(S_lots1, 2, 3), 2)
                ElseIf s = 8 Then
                    Ar_z12 = KFun.F_Kuadu(Mid(S_lots1, 3, 3), 2)
                ElseIf s = 9 Then
                    Ar_z12 = KFun.F_jianqu(S_lots1, 1, 2)
                ElseIf s = 10 Then
                    Ar_z12 = KFun.F_WeiWeijihe(S_lots1, 1, 2)
                ElseIf s = 11 Then
                    Ar_z12 = KFun.F_scatter(S_lots1, 2)
                ElseIf s = 12 Then
                    Ar_z12 = KFun.F_slant(S_lots1, S_num, 2)
                ElseIf s = 13 Then
                    Ar_z12 = KFun.F_AC_5x(S_lots1)
                End If
                '============================
                Ar_z12 = Ar_z12 Mod 10
                ' A group's longest gap is recorded when it is hit again, so the running gap
                ' must be compared here, before it is overwritten with the KW marker.
                If Ar_max0(Ar_z12) >= Ar_max(Ar_z12) Then Ar_max(Ar_z12) = Ar_max0(Ar_z12)
                ' KW marks the group hit on this draw, and the advance loop below turns it into 0.
                ' Because the value was reduced mod 10 just above, draw 12345 in mode 0 (sum 15)
                ' lands in digit group 5, and column 2 shows 5 rather than 15.
                Ar_max0(Ar_z12) = KW

                ' Values 5 to 9 use slot 1 (大) and 0 to 4 use slot 0 (小), matching columns 21 and
                ' 20.
                If Ar_z12 > 4 Then
                    If Ar_lz0(1) >= Ar_lz(1) Then Ar_lz(1) = Ar_lz0(1)
                    Ar_lz0(1) = KW
                Else
                    If Ar_lz0(0) >= Ar_lz(0) Then Ar_lz(0) = Ar_lz0(0)
                    Ar_lz0(0) = KW
                End If

                ' The same record-then-mark step applies to remainder mod 3, parity (slot 0 is
                ' even) and the F_zh_int split; these compares must run before the KW assignments
                ' that follow. F_zh_int has to return 0 or 1, since Ar_z3 and Ar_z4 have two
                ' slots.
                If Ar_max1(Ar_z12 Mod 3) >= Ar_max2(Ar_z12 Mod 3) Then Ar_max2(Ar_z12 Mod 3) = Ar_max1(Ar_z12 Mod 3)
                If Ar_z1(Ar_z12 Mod 2) >= Ar_z2(Ar_z12 Mod 2) Then Ar_z2(Ar_z12 Mod 2) = Ar_z1(Ar_z12 Mod 2)

                If Ar_z3(KFun.F_zh_int(Ar_z12)) >= Ar_z4(KFun.F_zh_int(Ar_z12)) Then Ar_z4(KFun.F_zh_int(Ar_z12)) = Ar_z3(KFun.F_zh_int(Ar_z12))
                Ar_max1(Ar_z12 Mod 3) = KW : Ar_z1(Ar_z12 Mod 2) = KW : Ar_z3(KFun.F_zh_int(Ar_z12)) = KW

                ' Every gap advances: groups not hit grow by one and the group marked KW restarts
                ' at 0. For digit 7 hit on draws 1 and 5, the counter reads 0, 1, 2, 3, and on
                ' draw 5 the gap 3 is checked against the longest gap before it resets.
                For ii = 0 To Ar_max0.Length - 1
                    If Ar_max0(ii) <> KW Then Ar_max0(ii) += 1 Else Ar_max0(ii) = 0
                Next
                For ii = 0 To Ar_max1.Length - 1
                    If Ar_max1(ii) <> KW Then Ar_max1(ii) += 1 Else Ar_max1(ii) = 0
                Next

                For ii = 0 To 1
                    If Ar_lz0(ii) <> KW Then Ar_lz0(ii) += 1 Else Ar_lz0(ii) = 0
                    If Ar_z1(ii) <> KW Then Ar_z1(ii) += 1 Else Ar_z1(ii) = 0
                    If Ar_z3(ii) <> KW Then Ar_z3(ii) += 1 Else Ar_z3(ii) = 0
                Next

                ' Only the last G2 drawn rows are written, so with G1 = 300 and G2 = 50 that is
                ' draws 251 to 300. Counters have still advanced through every earlier draw, so
                ' the first written row already carries real gaps.
                If G3 > G1 - G2 Then
                    '=======================
                    iii = iii + 1
                    ' iii counts written rows, so row iii - 1 is the one just added; this holds
                    ' only while Dgw_v contains no other rows during the scan.
                    Dgw_v.Rows.Add({S_lots0, S_lots1, Ar_z12})
                    For ii = 0 To 9
                        ' A gap of 0 means this draw hit the group. It is drawn as ● and counted,
                        ' so hit counts cover only the written window. A gap above 358 is printed
                        ' as ○ instead of a number.
                        If Ar_max0(ii) = 0 Then
                            Ar_max4(ii) += 1
                            Dgw_v.Rows(iii - 1).Cells(ii + 3).Value() = "●"
                            Dgw_v.Rows(iii - 1).Cells(ii + 3).Style.ForeColor = Color.Red

                        Else
                            If Ar_max0(ii) > 358 Then Dgw_v.Rows(iii - 1).Cells(ii + 3).Value() = "○" Else Dgw_v.Rows(iii - 1).Cells(ii + 3).Value() = Ar_max0(ii)
                        End If
                    Next
                    For ii = 0 To 2
                        If Ar_max1(ii) = 0 Then
                            Ar_max3(ii) += 1
                            Dgw_v.Rows(iii - 1).Cells(ii + 13).Value() = "●"
                            Dgw_v.Rows(iii - 1).Cells(ii + 13).Style.ForeColor = Color.Green

                        Else
                            If Ar_max1(ii) > 358 Then Dgw_v.Rows(iii - 1).Cells(ii + 13).Value() = "○" Else Dgw_v.Rows(iii - 1).Cells(ii + 13).Value() = Ar_max1(ii)
                        End If
                    Next
                    ' Columns 16 and 17 carry parity (16 is even), 18 and 19 the F_zh_int split,
                    ' and 20 and 21 small then big.
                    For ii = 0 To 1  '奇，偶；大，小 
                        If Ar_z1(ii) = 0 Then
                            Ar_z04(ii) += 1
                            Dgw_v.Rows(iii - 1).Cells(ii + 16).Value() = "●"
                        Else
                            If Ar_z1(ii) > 358 Then Dgw_v.Rows(iii - 1).Cells(ii + 16).Value() = "○" Else Dgw_v.Rows(iii - 1).Cells(ii + 16).Value() = Ar_z1(ii)
                        End If
                        If Ar_z3(ii) = 0 Then
                            Ar_z03(ii) += 1
                            Dgw_v.Rows(iii - 1).Cells(ii + 18).Value() = "●"

                        Else
                            If Ar_z3(ii) > 358 Then Dgw_v.Rows(iii - 1).Cells(ii + 18).Value() = "○" Else Dgw_v.Rows(iii - 1).Cells(ii + 18).Value() = Ar_z3(ii)
                        End If
                        If Ar_lz0(ii) = 0 Then
                            Ar_lz4(ii) += 1
                            Dgw_v.Rows(iii - 1).Cells(ii + 20).Value() = "●"

                        Else
                            If Ar_lz0(ii) > 358 Then Dgw_v.Rows(iii - 1).Cells(ii + 20).Value() = "○" Else Dgw_v.Rows(iii - 1).Cells(ii + 20).Value() = Ar_lz0(ii)
                        End If
                    Next
                End If
            End If
            If S1 Mod 100 = 0 Then S2 += 1 : Bar.Value = S2
        Next
        '-------------------------------------------
        For i = 0 To Dgw_v.RowCount - 1
            ' With 22 columns, ii takes 14, 16, 18 and 20. A ● turns blue in those columns and
            ' black in 15, 17, 19 and 21, replacing the green set earlier on 14 and 15. Every data
            ' row holds values in these cells, and the summary rows are added only after this
            ' pass.
            For ii = 14 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(i).Cells(ii).Value.ToString = "●" Then Dgw_v.Rows(i).Cells(ii).Style.ForeColor = Color.Blue
                If Dgw_v.Rows(i).Cells(ii + 1).Value.ToString = "●" Then Dgw_v.Rows(i).Cells(ii + 1).Style.ForeColor = Color.Black
            Next
        Next
        Bar.Value = 0 : Bar.Visible = False

        ' Four summary rows follow: a label row, 统计期 with the number of written draws plus the
        ' column legend, 次数→ with hit counts inside the window, and 最大遗漏 with longest gaps.
        Dgw_v.Rows.Add({"开奖期", "可模拟"})
        Dgw_v.Rows.Add({"统计期", iii})
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        ' The legend puts digits 0 to 9 over columns 3 to 12, then Y0 to Y2, then the labels from
        ' Arr_Z in the same order as the headers.
        For i = 3 To 12 : Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = (i - 3).ToString : Next
        For i = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Value = Arr_Z(i + 10)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Style.ForeColor = Color.Red
        Next
        For i = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 16).Value = Arr_Z(i + 13)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Value = Arr_Z(i + 15)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = Arr_Z(i + 17)
        Next

        Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        For i = 3 To 12 : Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Ar_max4(i - 3) : Next
        For i = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Value = Ar_max3(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Style.ForeColor = Color.Red
        Next
        For i = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 16).Value = Ar_z04(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Value = Ar_z03(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = Ar_lz4(i)
        Next

        ' The longest gap includes the gaps that ended in a hit and the run still open at the
        ' last draw.
        Dgw_v.Rows.Add("最大遗漏")
        ' Longest gaps cover every drawn row scanned, not only the written window, because the
        ' counters ran from the first draw onward.
        For i = 0 To 9 : Ar_max(i) = Math.Max(Ar_max(i), Ar_max0(i)) : Next
        For i = 3 To 12 : Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Ar_max(i - 3) : Next
        For i = 0 To 2
            If Ar_max1(i) > Ar_max2(i) Then Ar_max2(i) = Ar_max1(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Value = Ar_max2(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 13).Style.ForeColor = Color.Red
        Next
        For i = 0 To 1
            If Ar_z1(i) > Ar_z2(i) Then Ar_z2(i) = Ar_z1(i)
            If Ar_z3(i) > Ar_z4(i) Then Ar_z4(i) = Ar_z3(i)
            If Ar_lz0(i) > Ar_lz(i) Then Ar_lz(i) = Ar_lz0(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 16).Value = Ar_z2(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Value = Ar_z4(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = Ar_lz(i)
        Next

        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' Selecting the first cell of the last row scrolls the grid down to the summary rows.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
    '==============================================================
    Private Sub S_5x_ToHeart(ByVal s As Integer)
        ' There is no klot check here, and the grid is cleared at once. For s outside 0 to 4 the
        ' title stays empty and every draw counts as value 0.
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0
        Dim S_title As String = ""
        If s = 0 Then
            S_title = "向心指数"
        ElseIf s = 1 Then
            S_title = "对称指数"
        ElseIf s = 2 Then
            S_title = "聚合指数"
        ElseIf s = 3 Then
            S_title = "同位波动指数"
        ElseIf s = 4 Then
            S_title = "综合复杂指数"
        End If

        Dim S_num As String = "00000" : Dim S_lots0, S_lots1 As String
        S_lots0 = "" : S_lots1 = ""

        ' Six columns: issue, result, index value, and one miss column each for index values 0, 1
        ' and 2.
        Dim col_v(5) As DataGridViewTextBoxColumn
        Dim i, ii, iii As Integer
        Dim G1, G2, S1, S2 As Integer
        Dim Hz, ls As Integer

        For i = 0 To col_v.Length - 1
            col_v(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(col_v(i))
        Next

        Dgw_v.Columns(0).Width = 65 : Dgw_v.Columns(1).Width = 65 : Dgw_v.Columns(2).Width = 65

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(1).DividerWidth = 1 : Dgw_v.Columns(2).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"

        Dgw_v.Columns(2).DividerWidth = 1 : Dgw_v.Columns(2).HeaderText = S_title : Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue

        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).HeaderText = (i - 3).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        '===================================================================
        Hz = 0 : S1 = 0 : G1 = 0 : iii = 0 : G2 = 0 : ls = 0
        ' The roles of the names differ from the other method. Here S1 counts drawn rows, S2 is
        ' the window size, G1 indexes the current drawn row, G2 counts written rows and Hz counts
        ' all rows for the progress bar.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then S1 = S1 + 1
        Next

        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then S2 = 50 _
    Else If Cmb_d_q.Text = "全部" Then S2 = S1 _
    Else S2 = Val(Cmb_d_q.Text)

        Bar.Value = 0 : Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        ' A_lots holds running gaps, A_lots0 longest gaps and A_lots1 hit counts inside the
        ' window, one slot per index value, so every KFun function used here must return 0, 1 or
        ' 2.
        Dim A_lots() As Integer : ReDim A_lots(2) : Dim A_lots0() As Integer : ReDim A_lots0(2)
        Dim A_lots1() As Integer : ReDim A_lots1(2)
        For i = 0 To Dgw_d.RowCount - 1
            ls = 0
            Hz = Hz + 1
            ' S_num is the previous row's full result, read even when that row is undrawn, and
            ' only F_boli and F_Acss use it; results in this method are not cut to five
            ' characters.
            If i > 0 Then S_num = Dgw_d.Rows(i - 1).Cells(1).Value.ToString
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                G1 = G1 + 1 : S_lots0 = Dgw_d.Rows(i).Cells(0).Value : S_lots1 = Dgw_d.Rows(i).Cells(1).Value

                If s = 0 Then
                    ls = KFun.F_ToHeart(S_lots1)      '向心度
                ElseIf s = 1 Then
                    ls = KFun.F_symmetry(S_lots1)     '对称度
                ElseIf s = 2 Then
                    ls = KFun.F_Polymerize(S_lots1)   '聚合度
                ElseIf s = 3 Then
                    ls = KFun.F_boli(S_lots1, S_num)  '波力指数
                ElseIf s = 4 Then
                    ls = KFun.F_Acss(S_lots1, S_num)  '综合复杂度
                End If
                ' The gap that ends at this hit is compared with the longest gap before it is
                ' replaced by KW, and the loop below resets the KW slot to 0 while the others grow
                ' by one.
                If A_lots(ls) >= A_lots0(ls) Then A_lots0(ls) = A_lots(ls)
                A_lots(ls) = KW
                For ii = 0 To A_lots.Length - 1
                    If A_lots(ii) <> KW Then A_lots(ii) += 1 Else A_lots(ii) = 0
                Next
                ' The window test matches the other method: with S1 = 300 and S2 = 50, only draws
                ' 251 to 300 are written, but all earlier draws have already advanced the
                ' counters.
                If G1 > S1 - S2 Then
                    G2 = G2 + 1
                    Dgw_v.Rows.Add({S_lots0, S_lots1, ls})
                    For ii = 0 To A_lots.Length - 1
                        If A_lots(ii) = 0 Then
                            A_lots1(ii) += 1
                            Dgw_v.Rows(G2 - 1).Cells(ii + 3).Value = "●"
                            Dgw_v.Rows(G2 - 1).Cells(ii + 3).Style.ForeColor = Color.Red
                        Else
                            ' Here a gap of exactly 358 already prints ○, whereas S_5x_zshi_allhew
                            ' still prints 358 as a number.
                            If A_lots(ii) < 358 Then
                                Dgw_v.Rows(G2 - 1).Cells(ii + 3).Value() = A_lots(ii)
                            Else
                                Dgw_v.Rows(G2 - 1).Cells(ii + 3).Value() = "○"
                            End If
                        End If
                    Next
                End If
            End If
            If Hz Mod 100 = 0 Then iii += 1 : Bar.Value = iii
        Next

        Bar.Value = 0 : Bar.Visible = False

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Dim X As System.ComponentModel.ListSortDirection
        X = System.ComponentModel.ListSortDirection.Ascending
        ' Sorting by issue number runs before the summary rows are added, so those rows stay at
        ' the bottom. Column 0 holds strings, so the order follows string comparison.
        Dgw_v.Sort(Dgw_v.Columns(0), X)    '升序排列
        Dgw_v.Rows.Add({"开奖期", "可模拟"})
        Dgw_v.Rows.Add({"统计期", G2})
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = (i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Dgw_v.ColumnCount - 1
            ' Each count is shown with its share of the written draws, rounded to a whole percent;
            ' 12 hits out of G2 = 50 gives "12   24%", and with no written rows the share is 0.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = A_lots1(i - 3) & Space(3) & Format(If(G2 > 0, A_lots1(i - 3) / G2 * 100, 0), "0").PadLeft(2) & "%"
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' The run still open at the last draw is merged into the longest gap, and any longest gap
        ' above 358 is reported as 0.
        For i = 0 To A_lots0.Length - 1
            If A_lots(i) > A_lots0(i) Then A_lots0(i) = A_lots(i)
            If A_lots0(i) > 358 Then A_lots0(i) = 0
        Next
        Dgw_v.Rows.Add("", "最大遗漏")
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = A_lots0(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' Moving the current cell to the last row scrolls the grid to the longest-gap row.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
End Class
