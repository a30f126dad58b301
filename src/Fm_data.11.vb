' Both routines walk the draw records in Dgw_d from top to bottom, cut a three-character slice
' from each result, sort it into categories, and keep per-category miss counters that drop to 0 on
' a hit and grow by 1 otherwise, along with the largest miss seen. S_3X_zshi_allhew reduces the
' slice to one digit by the formula chosen by s, then tracks that digit and its mod-3, parity,
' KFun.F_zh_int and small/big groups; S_3x_zshi_XT tracks which of eight three-position patterns
' the slice forms. Counters run over every record, but only the last K_kun non-empty records, set
' through Cmb_d_q, become rows in Dgw_v. Each routine rebuilds Dgw_v from nothing, advances Bar
' every 100 source rows, and ends with summary rows holding labels, hit counts inside the shown
' window and maximum misses.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' s picks both the per-record formula and the column-2 header from T_Str, so it must lie in
    ''' 0..11 or the header lookup fails.
    ''' </summary>
    Private Sub S_3X_zshi_allhew(ByVal s As Integer)
        Dim a, b As Integer
        Dim p_d2 As Integer = 0, cnt As Integer = 0, h As Integer
        Dim cn2, cn3, cn4, cn5 As Integer
        Dim K_d1 As String, K_d2 As String, p_w As String = "000"
        ' These five arrays tally hits only for records inside the displayed window; they fill the
        ' "次数→" summary row.
        Dim K_sut() As Integer = New Integer(9) {}
        Dim K_sut3() As Integer = New Integer(2) {}
        Dim K_sut2() As Integer = New Integer(1) {}
        Dim bsut2() As Integer = New Integer(1) {}
        Dim bsut3() As Integer = New Integer(1) {}
        '---遗漏统计数组 "当前遗漏值"   out
        Dim o_sut() As Integer = New Integer(9) {}
        Dim o_sut3() As Integer = New Integer(2) {}
        Dim o_sut2() As Integer = New Integer(1) {}
        ' b_sut2 is indexed by parity (p_d2 Mod 2) and b_sut3 by KFun.F_zh_int(p_d2); with two
        ' slots each, that call must return 0 or 1.
        Dim b_sut3() As Integer = New Integer(1) {}
        Dim b_sut2() As Integer = New Integer(1) {}
        '---遗漏统计数组 "最大遗漏值"   max
        Dim m_sut() As Integer = New Integer(9) {}
        Dim m_sut3() As Integer = New Integer(2) {}
        Dim m_sut2() As Integer = New Integer(1) {}
        ' bt_sut2 and bt_sut3 keep the largest miss for b_sut2 and b_sut3, slot for slot.
        Dim bt_sut3() As Integer = New Integer(1) {}
        Dim bt_sut2() As Integer = New Integer(1) {}
        '--------
        Dim kan_s As Integer = 0
        Dim H_h As Integer
        ' For klot 0, 1, 3, 5, 7, 9 and 11 the slice is characters 1–3 of the result; for any
        ' other klot it is characters 3–5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            a = 1 : b = 3
        Else
            a = 3 : b = 3
        End If
        '--- 输出表格设置
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0
        ' 22 columns: 0 period, 1 slice, 2 derived digit, 3–12 digits 0–9, 13–15 remainder mod 3,
        ' 16–17 parity, 18–19 the KFun.F_zh_int group, 20–21 small (0–4) and big (5–9).
        Dim DT(21) As DataGridViewTextBoxColumn
        For cn2 = 0 To DT.Length - 1
            DT(cn2) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(DT(cn2))
        Next
        Dim hl_k As String() = New String(18) {}
        With Dgw_v
            .Columns(0).Width = 65
            .Columns(1).Width = 65
            .Columns(2).Width = 55
            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"
            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(0).DividerWidth = 1
            .Columns(2).DividerWidth = 1
            ' Dividers after columns 12, 15, 17 and 19 mark the edges of the category groups.
            .Columns(12).DividerWidth = 1
            .Columns(15).DividerWidth = 1
            .Columns(17).DividerWidth = 1
            .Columns(19).DividerWidth = 1
            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            '---- 根据s值 赋予标题
            Dim T_Str As String() = New String(11) {"三星合", "百十合", "十个合", "百个合", "百十差", "十个差", "百个差", "三星跨", _
                                                    "散度", "偏度", "积尾合", "位积合"}
            .Columns(2).HeaderText = T_Str(s)
            '---- 号码赋值
            For cn2 = 0 To 9 : hl_k(cn2) = cn2.ToString : Next
            For cn2 = 10 To 12 : hl_k(cn2) = "Y" & (cn2 - 10).ToString : Next
            hl_k(13) = "偶" : hl_k(14) = "奇" : hl_k(15) = "合" : hl_k(16) = "质" : hl_k(17) = "小" : hl_k(18) = "大"
            '--- 标题赋值
            For cn2 = 3 To Dgw_v.ColumnCount - 1
                .Columns(cn2).HeaderText = hl_k(cn2 - 3)
                .Columns(cn2).DefaultCellStyle.ForeColor = Color.Gray
            Next
            For cn2 = 13 To 15
                .Columns(cn2).DefaultCellStyle.BackColor = Color.LightBlue
            Next
            For cn2 = 18 To 19
                .Columns(cn2).DefaultCellStyle.BackColor = Color.LightBlue
            Next
            '--- 禁止排序
            For cn2 = 0 To Dgw_v.ColumnCount - 1
                .Columns(cn2).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
        '------ 排序
        Dim myStyle As System.ComponentModel.ListSortDirection
        myStyle = System.ComponentModel.ListSortDirection.Ascending
        Call Dgw_v.Sort(Dgw_v.Columns(0), myStyle)
        '--- 计算记录数
        Dim L_Int As Integer
        Dim K_kun As Integer
        ' Comparing a String with Nothing in VB treats Nothing as the empty string, so L_Int
        ' counts the records whose result text is non-empty.
        For cn2 = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(cn2).Cells(1).Value.ToString <> Nothing Then
                L_Int += 1
            End If
        Next
        ' Blank or "-----" shows the last 50 records, "全部" shows all; any other text goes through
        ' Val, so non-numeric text yields 0 and no data rows are shown.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            K_kun = 50
        Else
            If Cmb_d_q.Text = "全部" Then
                K_kun = L_Int
            Else
                K_kun = Val(Cmb_d_q.Text)
            End If
        End If
        '-- 进度条
        Bar.Value = 0 : Bar.Visible = True
        ' One step per 100 source rows plus one: 250 rows give Maximum 3, and the loop raises
        ' Value to 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        '---------
        For cn2 = 0 To Dgw_d.RowCount - 1
            ' p_w starts as "00000" so the first record has a previous slice to pass to
            ' KFun.F_slant.
            kan_s += 1 : K_d1 = "" : K_d2 = "" : p_d2 = 0 : p_w = "00000"
            If Dgw_d.Rows(cn2).Cells(1).Value.ToString <> Nothing Then
                cnt += 1
                ' p_w is the previous source row's slice; if that row is empty, Mid returns an
                ' empty string.
                If cn2 > 0 Then
                    p_w = Mid(Dgw_d.Rows(cn2 - 1).Cells(1).Value.ToString, a, b)
                End If
                K_d1 = Dgw_d.Rows(cn2).Cells(0).Value
                K_d2 = Mid(Dgw_d.Rows(cn2).Cells(1).Value, a, b)
                ' Worked example with slice "538": s=0 gives 5+3+8=16, s=1 gives 8, s=4 gives
                ' |5-3|=2, s=10 gives 5*3+3*8+5*8=79.
                If s = 0 Then
                    For cn4 = 1 To K_d2.Length
                        p_d2 += Val(Mid(K_d2, cn4, 1))
                    Next
                ElseIf s = 1 Then
                    p_d2 = Val(Mid(K_d2, 1, 1)) + Val(Mid(K_d2, 2, 1))
                ElseIf s = 2 Then
                    p_d2 = Val(Mid(K_d2, 2, 1)) + Val(Mid(K_d2, 3, 1))
                ElseIf s = 3 Then
                    p_d2 = Val(Mid(K_d2, 1, 1)) + Val(Mid(K_d2, 3, 1))
                ElseIf s = 4 Then
                    p_d2 = Math.Abs(Val(Mid(K_d2, 1, 1)) - Val(Mid(K_d2, 2, 1)))
                ElseIf s = 5 Then
                    p_d2 = Math.Abs(Val(Mid(K_d2, 2, 1)) - Val(Mid(K_d2, 3, 1)))
                ElseIf s = 6 Then
                    p_d2 = Math.Abs(Val(Mid(K_d2, 1, 1)) - Val(Mid(K_d2, 3, 1)))
                ElseIf s = 7 Then
                    p_d2 = KFun.F_Kuadu(K_d2, 2)
                ElseIf s = 8 Then
                    p_d2 = KFun.F_scatter(K_d2, 2)
                ElseIf s = 9 Then
                    p_d2 = KFun.F_slant(K_d2, p_w, 2)
                ElseIf s = 10 Then
                    p_d2 = Val(Mid(K_d2, 1, 1)) * Val(Mid(K_d2, 2, 1)) + Val(Mid(K_d2, 2, 1)) * Val(Mid(K_d2, 3, 1)) + Val(Mid(K_d2, 1, 1)) * Val(Mid(K_d2, 3, 1))
                ElseIf s = 11 Then
                    p_d2 = KFun.F_WeiWeijihe(K_d2, 1, 2)
                End If
                ' Keeping the units digit turns 16 into 6 and 79 into 9; p_d2 then indexes the ten
                ' digit slots, so it must fall in 0..9.
                p_d2 = p_d2 Mod 10
                '--- 放号
                '=====================================
                If o_sut(p_d2) >= m_sut(p_d2) Then
                    m_sut(p_d2) = o_sut(p_d2)
                    o_sut(p_d2) = KW
                Else
                    o_sut(p_d2) = KW
                End If
                ' Digits 5–9 hit the big slot (1) and 0–4 the small slot (0); for 6 that is slot
                ' 1.
                If p_d2 > 4 Then
                    If o_sut2(1) >= m_sut2(1) Then
                        m_sut2(1) = o_sut2(1) : o_sut2(1) = KW
                    Else
                        o_sut2(1) = KW
                    End If
                Else
                    If o_sut2(0) >= m_sut2(0) Then
                        m_sut2(0) = o_sut2(0) : o_sut2(0) = KW
                    Else
                        o_sut2(0) = KW
                    End If
                End If
                ' Same fold-then-mark for the mod-3, parity and F_zh_int groups; for p_d2=6 the
                ' hits are o_sut3(0) and b_sut2(0). The marks are set only after all three maximum
                ' checks.
                If o_sut3(p_d2 Mod 3) >= m_sut3(p_d2 Mod 3) Then
                    m_sut3(p_d2 Mod 3) = o_sut3(p_d2 Mod 3)
                End If
                If b_sut2(p_d2 Mod 2) >= bt_sut2(p_d2 Mod 2) Then
                    bt_sut2(p_d2 Mod 2) = b_sut2(p_d2 Mod 2)
                End If
                If b_sut3(KFun.F_zh_int(p_d2)) >= bt_sut3(KFun.F_zh_int(p_d2)) Then
                    bt_sut3(KFun.F_zh_int(p_d2)) = b_sut3(KFun.F_zh_int(p_d2))
                End If
                o_sut3(p_d2 Mod 3) = KW
                b_sut2(p_d2 Mod 2) = KW
                b_sut3(KFun.F_zh_int(p_d2)) = KW
                '-------------------
                For cn4 = 0 To o_sut.Length - 1
                    If o_sut(cn4) <> KW Then
                        o_sut(cn4) += 1
                    Else
                        o_sut(cn4) = 0
                    End If
                Next
                For cn4 = 0 To o_sut3.Length - 1
                    If o_sut3(cn4) <> KW Then
                        o_sut3(cn4) += 1
                    Else
                        o_sut3(cn4) = 0
                    End If
                Next
                ' The three two-slot groups share this loop since each has slots 0 and 1.
                For cn4 = 0 To 1
                    If o_sut2(cn4) <> KW Then
                        o_sut2(cn4) += 1
                    Else
                        o_sut2(cn4) = 0
                    End If
                    If b_sut2(cn4) <> KW Then
                        b_sut2(cn4) += 1
                    Else
                        b_sut2(cn4) = 0
                    End If
                    If b_sut3(cn4) <> KW Then
                        b_sut3(cn4) += 1
                    Else
                        b_sut3(cn4) = 0
                    End If
                Next
                ' Only the last K_kun non-empty records are shown: with L_Int=200 and K_kun=50,
                ' records 151–200 get rows; a K_kun above L_Int shows all.
                If cnt > L_Int - K_kun Then
                    h += 1
                    ' The grid starts empty and only this line adds data rows, so Rows(h - 1) is
                    ' the row just added.
                    Dgw_v.Rows.Add(K_d1, K_d2, p_d2)
                    For cn4 = 0 To 9
                        ' A counter of 0 means the category hit on this record, so the cell shows
                        ' "●" and the window tally grows.
                        If o_sut(cn4) = 0 Then
                            K_sut(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = "●"
                            Dgw_v.Rows(h - 1).Cells(cn4 + 3).Style.ForeColor = Color.Red
                        Else
                            ' Misses above 358 are shown as "○" instead of the number.
                            If o_sut(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = o_sut(cn4)
                            End If
                        End If
                    Next
                    For cn4 = 0 To 2
                        If o_sut3(cn4) = 0 Then
                            K_sut3(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 13).Value = "●"
                            Dgw_v.Rows(h - 1).Cells(cn4 + 13).Style.ForeColor = Color.Green
                        Else
                            If o_sut3(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 13).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 13).Value = o_sut3(cn4)
                            End If
                        End If
                    Next
                    ' Within each pass, slot cn4 writes parity to column 16+cn4, the F_zh_int
                    ' group to 18+cn4 and small/big to 20+cn4.
                    For cn4 = 0 To 1
                        If b_sut2(cn4) = 0 Then
                            bsut2(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 16).Value = "●"
                        Else
                            If b_sut2(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 16).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 16).Value = b_sut2(cn4)
                            End If
                        End If
                        If b_sut3(cn4) = 0 Then
                            bsut3(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 18).Value = "●"
                        Else
                            If b_sut3(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 18).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 18).Value = b_sut3(cn4)
                            End If
                        End If
                        If o_sut2(cn4) = 0 Then
                            K_sut2(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 20).Value = "●"
                        Else
                            If o_sut2(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 20).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 20).Value = o_sut2(cn4)
                            End If
                        End If
                    Next

                End If
            End If
            ' kan_s counts every source row, empty ones included, so the bar tracks rows scanned
            ' rather than records used.
            If kan_s Mod 100 = 0 Then
                H_h += 1
                Bar.Value = H_h
            End If
        Next
        '-------设置颜色
        For cn2 = 0 To Dgw_v.RowCount - 1
            For cn4 = 14 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(cn2).Cells(cn4).Value.ToString = "●" Then
                    Dgw_v.Rows(cn2).Cells(cn4).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(cn2).Cells(cn4 + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(cn2).Cells(cn4 + 1).Style.ForeColor = Color.Black
                End If
            Next
        Next
        '--------------------
        Bar.Value = 0 : Bar.Visible = False

        '--- 输出统计结果
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' The label cells below are written to the last row, which is this "统计期" row holding h,
        ' the number of rows shown.
        Dgw_v.Rows.Add("统计期", h)
        For cn5 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.ForeColor = Color.Black
        Next
        ' Digit columns are labelled 0–9, and the group columns take the same hl_k labels as their
        ' headers.
        For cn5 = 3 To 12
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = (cn5 - 3).ToString
        Next
        For cn3 = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 13).Value = hl_k(cn3 + 10)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 13).Style.ForeColor = Color.Red
        Next
        For cn3 = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 16).Value = hl_k(cn3 + 13)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 18).Value = hl_k(cn3 + 15)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 20).Value = hl_k(cn3 + 17)
        Next

        '-----
        Dgw_v.Rows.Add("", "次数→")
        For cn5 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.ForeColor = Color.Black
        Next
        For cn5 = 3 To 12
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = K_sut(cn5 - 3)
        Next
        For cn3 = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 13).Value = K_sut3(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 13).Style.ForeColor = Color.Red
        Next
        For cn3 = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 16).Value = bsut2(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 18).Value = bsut3(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 20).Value = K_sut2(cn3)
        Next
        '-----
        Dgw_v.Rows.Add("最大遗漏")
        For cn5 = 3 To 12
            If o_sut(cn5 - 3) > m_sut(cn5 - 3) Then m_sut(cn5 - 3) = o_sut(cn5 - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = m_sut(cn5 - 3)
        Next
        For cn3 = 0 To 2
            If o_sut3(cn3) > m_sut3(cn3) Then m_sut3(cn3) = o_sut3(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 13).Value = m_sut3(cn3)
        Next
        For cn3 = 0 To 1
            If b_sut2(cn3) > bt_sut2(cn3) Then bt_sut2(cn3) = b_sut2(cn3)
            If b_sut3(cn3) > bt_sut3(cn3) Then bt_sut3(cn3) = b_sut3(cn3)
            If o_sut2(cn3) > m_sut2(cn3) Then m_sut2(cn3) = o_sut2(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 16).Value = bt_sut2(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 18).Value = bt_sut3(cn3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3 + 20).Value = m_sut2(cn3)
        Next
        For cn3 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn3).Style.ForeColor = Color.Black
        Next
        ' Putting the current cell on the last row scrolls the grid down to the summary.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' s picks the classifier: 0 uses F_TxtDX, 1 uses F_TxtJR, and any other value F_TxtZH; the
    ''' T_Str header lookup still needs s in 0..2.
    ''' </summary>
    Private Sub S_3x_zshi_XT(ByVal s As Integer)
        Dim a, b As Integer
        Dim cnt As Integer = 0, h As Integer, p_k As Integer
        Dim cn2, cn4, cn5 As Integer, K_d1 As String, K_d2 As String
        ' Here K_sut holds the current miss per pattern, bsut the largest miss and sut the hit
        ' tally inside the window; all are indexed by p_k, so the classifiers must return 0..7.
        Dim K_sut() As Integer = New Integer(7) {}, sut() As Integer = New Integer(7) {}, bsut() As Integer = New Integer(7) {}
        Dim kan_s As Integer = 0
        Dim H_h As Integer
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            a = 1 : b = 3
        Else
            a = 3 : b = 3
        End If
        '--- 输出表格设置
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0
        ' 11 columns: period, slice, pattern name, then one column per pattern in 3–10.
        Dim DT(10) As DataGridViewTextBoxColumn
        For cn2 = 0 To DT.Length - 1
            DT(cn2) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(DT(cn2))
        Next
        Dim hl_k As String() = New String(7) {}
        With Dgw_v
            .Columns(0).Width = 65 : .Columns(1).Width = 65 : .Columns(2).Width = 65
            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(0).DividerWidth = 1 : .Columns(1).DividerWidth = 1 : .Columns(2).DividerWidth = 1
            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque : .Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"
            '---- 根据s值 赋予标题 { "大小", "奇偶", "质合" }
            Dim T_Str As String() = New String(2) {"大小", "奇偶", "质合"}
            .Columns(2).HeaderText = T_Str(s)
            '---- 号码赋值
            If s = 0 Then
                hl_k(0) = "大大大" : hl_k(1) = "大大小" : hl_k(2) = "大小大" : hl_k(3) = "大小小"
                hl_k(4) = "小大大" : hl_k(5) = "小大小" : hl_k(6) = "小小大" : hl_k(7) = "小小小"
            ElseIf s = 1 Then
                hl_k(0) = "奇奇奇" : hl_k(1) = "奇奇偶" : hl_k(2) = "奇偶奇" : hl_k(3) = "奇偶偶"
                hl_k(4) = "偶奇奇" : hl_k(5) = "偶奇偶" : hl_k(6) = "偶偶奇" : hl_k(7) = "偶偶偶"
            Else
                hl_k(0) = "质质质" : hl_k(1) = "质质合" : hl_k(2) = "质合质" : hl_k(3) = "质合合"
                hl_k(4) = "合质质" : hl_k(5) = "合质合" : hl_k(6) = "合合质" : hl_k(7) = "合合合"
            End If
            '--- 标题赋值
            For cn2 = 3 To Dgw_v.Columns.Count - 1
                .Columns(cn2).HeaderText = hl_k(cn2 - 3)
                .Columns(cn2).DefaultCellStyle.ForeColor = Color.Gray
            Next
            '--- 禁止排序
            For cn2 = 0 To Dgw_v.ColumnCount - 1
                .Columns(cn2).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
        '------ 排序
        Dim myStyle As System.ComponentModel.ListSortDirection
        myStyle = System.ComponentModel.ListSortDirection.Ascending
        Call Dgw_v.Sort(Dgw_v.Columns(0), myStyle)
        '--- 计算记录数
        Dim L_Int As Integer
        Dim K_kun As Integer
        For cn2 = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(cn2).Cells(1).Value.ToString <> Nothing Then
                L_Int += 1
            End If
        Next
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            K_kun = 50
        Else
            If Cmb_d_q.Text = "全部" Then
                K_kun = L_Int
            Else
                K_kun = Val(Cmb_d_q.Text)
            End If
        End If
        '-- 进度条
        Bar.Value = 0 : Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        '---------
        For cn2 = 0 To Dgw_d.RowCount - 1
            ' p_k is reset so an empty source row leaves no stale pattern index.
            kan_s += 1 : K_d1 = "" : K_d2 = "" : p_k = 0
            If Dgw_d.Rows(cn2).Cells(1).Value.ToString <> Nothing Then
                cnt += 1
                K_d1 = Dgw_d.Rows(cn2).Cells(0).Value
                K_d2 = Mid(Dgw_d.Rows(cn2).Cells(1).Value, a, b)
                If s = 0 Then
                    p_k = F_TxtDX(K_d2)
                ElseIf s = 1 Then
                    p_k = F_TxtJR(K_d2)
                Else
                    p_k = F_TxtZH(K_d2)
                End If
                '--- 放号
                If K_sut(p_k) >= bsut(p_k) Then
                    bsut(p_k) = K_sut(p_k)
                    K_sut(p_k) = KW
                Else
                    K_sut(p_k) = KW
                End If
                '-------------------
                For cn4 = 0 To K_sut.Length - 1
                    If K_sut(cn4) <> KW Then
                        K_sut(cn4) += 1
                    Else
                        K_sut(cn4) = 0
                    End If
                Next
                ' Same window rule: with L_Int=120 and K_kun=50, records 71–120 get rows.
                If cnt > L_Int - K_kun Then
                    h += 1
                    Dgw_v.Rows.Add(K_d1, K_d2, hl_k(p_k))
                    For cn4 = 0 To K_sut.Length - 1
                        If K_sut(cn4) = 0 Then
                            sut(cn4) += 1
                            Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = "●"
                            Dgw_v.Rows(h - 1).Cells(cn4 + 3).Style.ForeColor = Color.Blue
                        Else
                            ' Misses above 358 show as "○" instead of the number.
                            If K_sut(cn4) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(cn4 + 3).Value = K_sut(cn4)
                            End If
                        End If
                    Next
                End If
            End If
            ' The bar moves once every 100 source rows, including empty ones.
            If kan_s Mod 100 = 0 Then
                H_h += 1
                Bar.Value = H_h
            End If
        Next
        '--------------------
        Bar.Value = 0 : Bar.Visible = False
        '--- 输出统计结果
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' This "统计期" row, holding h, also receives the eight pattern names as column labels.
        Dgw_v.Rows.Add("统计期", h)
        '-----
        For cn5 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = hl_k(cn5 - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.BackColor = Color.Gainsboro
        Next
        '-----
        Dgw_v.Rows.Add("", "次数→")
        For cn5 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = sut(cn5 - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.BackColor = Color.PaleGreen
        Next
        '-----
        Dgw_v.Rows.Add("最大遗漏")
        ' Running streaks at the last record are folded into the maximum here before display.
        For cn5 = 3 To Dgw_v.ColumnCount - 1
            If K_sut(cn5 - 3) > bsut(cn5 - 3) Then bsut(cn5 - 3) = K_sut(cn5 - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Value = bsut(cn5 - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(cn5).Style.BackColor = Color.Khaki
        Next
        ' The last row is made current so the grid scrolls to the summary.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

End Class
