' Builds a remainder-by-3 miss table in Dgw_v from the draw rows in Dgw_d. S_5x_zshi_012 first
' lays out 18 columns, then walks every Dgw_d row in order. For each of the first five digits of a
' result, it takes the digit mod 3 and keeps a running miss count, a longest-miss record and a hit
' tally for each position and remainder. Only the last N drawn rows, with N taken from Cmb_d_q,
' become grid rows, but misses build up over every earlier row as well. After the loop it colors
' the hit marks and appends rows for labels, hit counts and longest misses, while Bar shows
' progress.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when klot is 0 or 3. Otherwise it clears and rebuilds Dgw_v completely, so
    ''' calling it again gives the same table.
    ''' </summary>
    Private Sub S_5x_zshi_012()
        Dim m, n, iX As Integer
        Dim a_t, ii, iDate, b_zhong, b_yi_1, b_yi_2 As Integer
        Dim sd4 As String
        Dim XH() As Integer
        ' The _lw arrays hold the current miss count for remainder 0, 1 or 2 at each position. The
        ' _Y1 arrays hold the longest miss seen so far, and the _Y2 arrays count hits inside the
        ' shown window only.
        Dim s5_w_lw(2), s5_q_lw(2), s5_b_lw(2), s5_s_lw(2), s5_g_lw(2) As Integer
        Dim s5_w_lw_Y1(2), s5_q_lw_Y1(2), s5_b_lw_Y1(2), s5_s_lw_Y1(2), s5_g_lw_Y1(2) As Integer
        Dim s5_w_lw_Y2(2), s5_q_lw_Y2(2), s5_b_lw_Y2(2), s5_s_lw_Y2(2), s5_g_lw_Y2(2) As Integer
        Dim c1, c2, c3 As Integer
        Dim b_q, b_c As String
        If klot = 0 Or klot = 3 Then Exit Sub
        b_zhong = 1
        c1 = 5

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim txt(17) As DataGridViewTextBoxColumn
        For m = 0 To txt.Length - 1
            txt(m) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(txt(m))
        Next m
        Dgw_v.Columns(0).Width = 65 ' 第1列的宽度 
        Dgw_v.Columns(1).Width = 65 ' 第2列的宽度 
        Dgw_v.Columns(2).Width = 70 ' 第3列的宽度 
        '-------------------------------------------------  
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red '第2列文字颜色 
        '------------------------
        '定义列间分割线
        Dgw_v.Columns(0).DividerWidth = 1
        ' Dividers sit after columns 2, 5, 8, 11, 14 and 17, so each position's three remainder
        ' columns form a boxed group.
        For m = 2 To Dgw_v.ColumnCount - 1 Step 3
            Dgw_v.Columns(m).DividerWidth = 1
        Next
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise '整列的背景色 
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque  '整列的背景色 
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue '整列的背景色 
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue '第3列文字颜色 
        '-------------------------------------------------
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "五星余数"
        Dim sx() As String = _
         {"[万]Y0", "余1", "余2", _
          "[千]Y0", "余1", "余2", _
          "[百]Y0", "余1", "余2", _
          "[十]Y0", "余1", "余2", _
          "[个]Y0", "余1", "余2"}
        ' The sx labels are indexed from 0 while the grid columns start at 3. Column 3 + 3p + r
        ' holds position p (万 = 0 … 个 = 4) and remainder r.
        For m = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(m).HeaderText = sx(m - 3)
            Dgw_v.Columns(m).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' Only the 千 (6 to 8) and 十 (12 to 14) groups are tinted, which makes the groups alternate
        ' in color.
        For m = 6 To 8
            Dgw_v.Columns(m).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(m + 6).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        '------------------------
        '不允许自动排序 
        For m = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(m).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim sd As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sd)

        ' c2 counts the rows that have a result. b_yi_1 counts the same rows in the main loop, so
        ' it reaches c2 on the last drawn row.
        For m = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(m).Cells(1).Value.ToString <> vbNullString Then c2 += 1
        Next

        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            c3 = 50  '如开奖区为空,则为旧版,默认统中奖数50
        ElseIf Cmb_d_q.Text = "全部" Then
            c3 = c2
        Else
            ' Text that Val cannot read yields 0. Then c3 = 0, no draw row passes the window test,
            ' and only the summary rows appear.
            c3 = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' With 250 rows, Maximum = Int(2.5) + 1 = 3. The bar steps at rows 100 and 200 to values 1
        ' and 2, so it never goes past Maximum.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For m = 0 To Dgw_d.RowCount - 1
            iDate += 1

            b_q = "" : b_c = "" : sd4 = ""
            a_t = 0
            If Dgw_d.Rows(m).Cells(1).Value.ToString <> vbNullString Then
                b_yi_1 += 1
                b_q = Dgw_d.Rows(m).Cells(0).Value
                ' Only the first five characters of the result are used, starting at b_zhong = 1
                ' with length c1 = 5.
                b_c = Mid(Dgw_d.Rows(m).Cells(1).Value, b_zhong, c1)
                ' The ReDim resets all five slots to 0 for each row. A result shorter than five
                ' digits therefore counts its missing positions as remainder 0.
                ReDim XH(4)
                iX = b_c.Length
                For n = 1 To iX
                    a_t = Val(Mid(b_c, n, 1))
                    ' Example: "38205" gives remainders 0, 2, 2, 0, 2 for 万 through 个.
                    XH(n - 1) = a_t Mod 3
                Next

                ' The longest gap for a residue is recorded when that residue hits again, and a
                ' miss streak still running at the last draw is taken in before the 最大遗漏 row
                ' is shown.
                If s5_w_lw(XH(0)) >= s5_w_lw_Y1(XH(0)) Then s5_w_lw_Y1(XH(0)) = s5_w_lw(XH(0))
                If s5_q_lw(XH(1)) >= s5_q_lw_Y1(XH(1)) Then s5_q_lw_Y1(XH(1)) = s5_q_lw(XH(1))
                If s5_b_lw(XH(2)) >= s5_b_lw_Y1(XH(2)) Then s5_b_lw_Y1(XH(2)) = s5_b_lw(XH(2))
                If s5_s_lw(XH(3)) >= s5_s_lw_Y1(XH(3)) Then s5_s_lw_Y1(XH(3)) = s5_s_lw(XH(3))
                If s5_g_lw(XH(4)) >= s5_g_lw_Y1(XH(4)) Then s5_g_lw_Y1(XH(4)) = s5_g_lw(XH(4))
                ' The hit slot is set to KW. In the loop below, any slot equal to KW becomes 0 and
                ' every other slot goes up by 1. Before the first hit, a remainder therefore
                ' counts draws from the start.
                s5_w_lw(XH(0)) = KW
                s5_q_lw(XH(1)) = KW
                s5_b_lw(XH(2)) = KW
                s5_s_lw(XH(3)) = KW
                s5_g_lw(XH(4)) = KW
                For n = 0 To 2
                    If s5_w_lw(n) <> KW Then
                        s5_w_lw(n) += 1
                    Else
                        s5_w_lw(n) = 0
                    End If
                    If s5_q_lw(n) <> KW Then
                        s5_q_lw(n) += 1
                    Else
                        s5_q_lw(n) = 0
                    End If
                    If s5_b_lw(n) <> KW Then
                        s5_b_lw(n) += 1
                    Else
                        s5_b_lw(n) = 0
                    End If
                    If s5_s_lw(n) <> KW Then
                        s5_s_lw(n) += 1
                    Else
                        s5_s_lw(n) = 0
                    End If
                    If s5_g_lw(n) <> KW Then
                        s5_g_lw(n) += 1
                    Else
                        s5_g_lw(n) = 0
                    End If
                Next n

                ' This keeps only the last c3 drawn rows. For example, c2 = 120 and c3 = 50 shows
                ' rows 71 to 120, and when c3 ≥ c2 every row is shown. The counters above still
                ' run for the hidden earlier rows.
                If b_yi_1 > c2 - c3 Then  '输出 3 个参数

                    ' ii counts the rows added to Dgw_v, and Rows(ii - 1) below is the row just
                    ' added, because the grid was emptied at the start.
                    ii += 1
                    a_t = b_c.Length
                    For n = 1 To a_t
                        ' The string is rebuilt from the same digits as XH, for example "02202"
                        ' for "38205".
                        sd4 += (Val(Mid(b_c, n, 1)) Mod 3).ToString
                    Next
                    Dgw_v.Rows.Add(b_q, b_c, sd4)


                    ' A count of 0 marks this draw's hit and shows as ●. Counts above 358 show ○
                    ' in place of the number.
                    For n = 0 To 2
                        If s5_w_lw(n) <> 0 Then
                            If s5_w_lw(n) > 358 Then
                                Dgw_v.Rows(ii - 1).Cells(n + 3).Value = "○"
                            Else
                                Dgw_v.Rows(ii - 1).Cells(n + 3).Value = s5_w_lw(n)
                            End If
                        Else
                            ' Hits are tallied only inside the shown window, while Y1 keeps the
                            ' longest miss across all drawn rows.
                            s5_w_lw_Y2(n) += 1
                            Dgw_v.Rows(ii - 1).Cells(n + 3).Value = "●"
                        End If
                        If s5_q_lw(n) <> 0 Then
                            If s5_q_lw(n) > 358 Then
                                Dgw_v.Rows(ii - 1).Cells(n + 6).Value = "○"
                            Else
                                Dgw_v.Rows(ii - 1).Cells(n + 6).Value = s5_q_lw(n)
                            End If
                        Else
                            s5_q_lw_Y2(n) += 1
                            Dgw_v.Rows(ii - 1).Cells(n + 6).Value = "●"
                        End If
                        If s5_b_lw(n) <> 0 Then
                            If s5_b_lw(n) > 358 Then
                                Dgw_v.Rows(ii - 1).Cells(n + 9).Value = "○"
                            Else
                                Dgw_v.Rows(ii - 1).Cells(n + 9).Value = s5_b_lw(n)
                            End If
                        Else
                            s5_b_lw_Y2(n) += 1
                            Dgw_v.Rows(ii - 1).Cells(n + 9).Value = "●"
                        End If
                        If s5_s_lw(n) <> 0 Then
                            If s5_s_lw(n) > 358 Then
                                Dgw_v.Rows(ii - 1).Cells(n + 12).Value = "○"
                            Else
                                Dgw_v.Rows(ii - 1).Cells(n + 12).Value = s5_s_lw(n)
                            End If
                        Else
                            s5_s_lw_Y2(n) += 1
                            Dgw_v.Rows(ii - 1).Cells(n + 12).Value = "●"
                        End If
                        If s5_g_lw(n) <> 0 Then
                            If s5_g_lw(n) > 358 Then
                                Dgw_v.Rows(ii - 1).Cells(n + 15).Value = "○"
                            Else
                                Dgw_v.Rows(ii - 1).Cells(n + 15).Value = s5_g_lw(n)
                            End If
                        Else
                            s5_g_lw_Y2(n) += 1
                            Dgw_v.Rows(ii - 1).Cells(n + 15).Value = "●"
                        End If
                    Next n
                End If
            End If
            ' iDate counts every Dgw_d row, including rows without a result, matching the row
            ' count used for Bar.Maximum.
            If iDate Mod 100 = 0 Then
                b_yi_2 += 1
                Bar.Value = b_yi_2
            End If
        Next m
        '\\\\\\\\\\\\\\\
        For m = 0 To Dgw_v.RowCount - 1 '必出设置
            ' n takes the values 3, 6, 9, 12 and 15, the first column of each position. Hits for
            ' remainders 0, 1 and 2 are colored red, blue and black.
            For n = 3 To Dgw_v.ColumnCount - 3 Step 3
                If Dgw_v.Rows(m).Cells(n).Value.ToString = "●" Then Dgw_v.Rows(m).Cells(n).Style.ForeColor = Color.Red
                If Dgw_v.Rows(m).Cells(n + 1).Value.ToString = "●" Then Dgw_v.Rows(m).Cells(n + 1).Style.ForeColor = Color.Blue
                If Dgw_v.Rows(m).Cells(n + 2).Value.ToString = "●" Then Dgw_v.Rows(m).Cells(n + 2).Style.ForeColor = Color.Black
            Next
        Next
        Bar.Value = 0
        Bar.Visible = False

        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' The 统计期 row shows how many draw rows were listed. Its remainder cells then receive the
        ' sx labels as a footer header.
        Dgw_v.Rows.Add("统计期", ii)
        '--------------
        For m = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.BackColor = Color.Gainsboro
        Next m
        ' The red text on the 千 and 十 groups matches the tinting of those groups in the header
        ' rows.
        For m = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m + 6).Style.ForeColor = Color.Red
        Next m
        For n = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 3).Value = sx(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 6).Value = sx(n + 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 9).Value = sx(n + 6)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 12).Value = sx(n + 9)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 15).Value = sx(n + 12)
        Next
        ' This row shows the _Y2 hit tallies, in the same column layout as the draw rows.
        Dgw_v.Rows.Add("", "次数→")
        For m = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.BackColor = Color.PaleGreen
        Next m
        For m = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m + 6).Style.ForeColor = Color.Red
        Next m

        For n = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 3).Value = s5_w_lw_Y2(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 6).Value = s5_q_lw_Y2(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 9).Value = s5_b_lw_Y2(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 12).Value = s5_s_lw_Y2(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 15).Value = s5_g_lw_Y2(n)
        Next
        Dgw_v.Rows.Add("最大遗漏")
        For n = 0 To 2
            If s5_w_lw(n) > s5_w_lw_Y1(n) Then s5_w_lw_Y1(n) = s5_w_lw(n)
            If s5_q_lw(n) > s5_q_lw_Y1(n) Then s5_q_lw_Y1(n) = s5_q_lw(n)
            If s5_b_lw(n) > s5_b_lw_Y1(n) Then s5_b_lw_Y1(n) = s5_b_lw(n)
            If s5_s_lw(n) > s5_s_lw_Y1(n) Then s5_s_lw_Y1(n) = s5_s_lw(n)
            If s5_g_lw(n) > s5_g_lw_Y1(n) Then s5_g_lw_Y1(n) = s5_g_lw(n)
            ' The row lists the longest miss for each position and remainder over every drawn row,
            ' not only the shown window.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 3).Value = s5_w_lw_Y1(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 6).Value = s5_q_lw_Y1(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 9).Value = s5_b_lw_Y1(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 12).Value = s5_s_lw_Y1(n)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(n + 15).Value = s5_g_lw_Y1(n)
        Next
        '-------------------------------
        For m = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(m).Style.BackColor = Color.Khaki
        Next m
        ' Selecting the first cell of the last row scrolls the grid to the summary rows.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
End Class
