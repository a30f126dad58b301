' Builds an odd/even miss-count chart in Dgw_v from the draw results listed in Dgw_d, one column
' pair (even, odd) for each of the five digit positions. Every non-empty result in Dgw_d is
' scanned in row order so that the running counts carry the whole history. Only the last t_q_all
' results are written out as rows. Hits show as a dot, and misses show as the number of results
' since that parity last appeared. Summary rows for labels, hit counts and longest misses are
' added after the scan.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Imports System.Data.OleDb

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Private Sub S_5x_zshi_jr()

        Dim i, j, k, m As Integer
        Dim t_all, t_q_index, t_q_all, strPos1, strPos2 As Integer
        Dim bar_m, jc_q As Integer
        Dim rowx, colx, jszs As Integer
        Dim t_qh, t_kjjg, t_ou As String

        ' Running miss counters, one array per position; index 0 is even and index 1 is odd.
        Dim yl_zs1(1) As Integer
        Dim yl_zs2(1) As Integer
        Dim yl_zs3(1) As Integer
        Dim yl_zs4(1) As Integer
        Dim yl_zs5(1) As Integer

        ' Longest miss seen per position and parity, taken over the whole history and not only the
        ' displayed rows.
        Dim max_yl_zs1(1) As Integer
        Dim max_yl_zs2(1) As Integer
        Dim max_yl_zs3(1) As Integer
        Dim max_yl_zs4(1) As Integer
        Dim max_yl_zs5(1) As Integer

        ' Hit counts per position and parity, counted only on displayed rows.
        Dim yl_zs_cs1(1) As Integer
        Dim yl_zs_cs2(1) As Integer
        Dim yl_zs_cs3(1) As Integer
        Dim yl_zs_cs4(1) As Integer
        Dim yl_zs_cs5(1) As Integer

        ' Returns without touching the grid when klot is 0 or 3.
        If klot = 0 Or klot = 3 Then Exit Sub
        strPos1 = 1
        strPos2 = 5

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        ' Thirteen columns: period, result, five-digit parity string, then five even/odd pairs in
        ' columns 3 to 12.
        Dim TextboxColumnCurr(12) As DataGridViewTextBoxColumn
        For i = 0 To TextboxColumnCurr.Length - 1
            TextboxColumnCurr(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(TextboxColumnCurr(i))
        Next i

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 70
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        ' Puts a divider after columns 0, 2, 4, 6, 8, 10 and 12, so each position's even/odd pair
        ' is set apart.
        For i = 2 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Columns(i).DividerWidth = 1
        Next i

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "五星奇偶"

        ' Labels come in pairs; the even label carries the position name and the odd label follows
        ' it, and both are reused for the summary row.
        Dim zs_name(9) As String
        zs_name(0) = "[万]偶"
        zs_name(1) = "奇"
        zs_name(2) = "[千]偶"
        zs_name(3) = "奇"
        zs_name(4) = "[百]偶"
        zs_name(5) = "奇"
        zs_name(6) = "[十]偶"
        zs_name(7) = "奇"
        zs_name(8) = "[个]偶"
        zs_name(9) = "奇"

        For i = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).HeaderText = zs_name(i - 3)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next i

        ' Shades columns 5, 6, 9 and 10, the second and fourth positions, to alternate the pairs
        ' visually.
        For i = 5 To 6
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(i + 4).DefaultCellStyle.BackColor = Color.LightBlue
        Next i

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next i

        Dim order As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), order)

        ' t_all counts only rows whose result cell is non-empty; in VB, comparing a string to
        ' Nothing treats Nothing as an empty string.
        t_all = 0
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                t_all = t_all + 1
            End If
        Next i

        ' Picks how many recent results to show: 50 by default, all of them, or the number in the
        ' combo; text that Val reads as 0 shows no data rows.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            t_q_all = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            t_q_all = t_all
        Else
            t_q_all = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        bar_m = 0
        ' One bar step per 100 source rows; for example, 250 rows gives a maximum of Int(2.5)+1 =
        ' 3, and the bar reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        k = 0
        For i = 0 To Dgw_d.RowCount - 1
            ' m counts every source row, including empty ones, and drives only the progress bar.
            m = m + 1
            t_qh = "" : t_kjjg = "" : t_ou = "" : colx = 0

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                k = k + 1
                t_qh = Dgw_d.Rows(i).Cells(0).Value
                ' Keeps just the first five characters of the result.
                t_kjjg = Mid(Dgw_d.Rows(i).Cells(1).Value, strPos1, strPos2)

                ' Declared inside the loop, so the array is new and all zeros for each result; a
                ' digit missing from a shorter result counts as even, as does any character that
                ' Val reads as 0.
                Dim nm_zs(4) As Integer
                jszs = t_kjjg.Length
                For rowx = 1 To jszs
                    jc_q = Val(Mid(t_kjjg, rowx, 1))
                    If jc_q Mod 2 = 0 Then '偶
                        nm_zs(rowx - 1) = 0
                    Else
                        nm_zs(rowx - 1) = 1
                    End If
                Next rowx

                '奇偶------------------------start
                If yl_zs1(nm_zs(0)) >= max_yl_zs1(nm_zs(0)) Then
                    ' Records the miss count that is about to be broken before the slot resets;
                    ' for a position running even, odd, odd, the second result stores 1 as the odd
                    ' maximum.
                    max_yl_zs1(nm_zs(0)) = yl_zs1(nm_zs(0))
                End If

                If yl_zs2(nm_zs(1)) >= max_yl_zs2(nm_zs(1)) Then
                    max_yl_zs2(nm_zs(1)) = yl_zs2(nm_zs(1))
                End If

                If yl_zs3(nm_zs(2)) >= max_yl_zs3(nm_zs(2)) Then
                    max_yl_zs3(nm_zs(2)) = yl_zs3(nm_zs(2))
                End If

                If yl_zs4(nm_zs(3)) >= max_yl_zs4(nm_zs(3)) Then
                    max_yl_zs4(nm_zs(3)) = yl_zs4(nm_zs(3))
                End If

                If yl_zs5(nm_zs(4)) >= max_yl_zs5(nm_zs(4)) Then
                    max_yl_zs5(nm_zs(4)) = yl_zs5(nm_zs(4))
                End If

                ' Marks the hit slot with KW so the loop below can tell it apart from the slot
                ' that missed.
                yl_zs1(nm_zs(0)) = KW
                yl_zs2(nm_zs(1)) = KW
                yl_zs3(nm_zs(2)) = KW
                yl_zs4(nm_zs(3)) = KW
                yl_zs5(nm_zs(4)) = KW

                ' The marked slot drops to 0 and the other slot grows by one, so after each result
                ' exactly one slot per position is 0.
                For j = 0 To 1
                    If yl_zs1(j) <> KW Then : yl_zs1(j) += 1 : Else : yl_zs1(j) = 0 : End If
                    If yl_zs2(j) <> KW Then : yl_zs2(j) += 1 : Else : yl_zs2(j) = 0 : End If
                    If yl_zs3(j) <> KW Then : yl_zs3(j) += 1 : Else : yl_zs3(j) = 0 : End If
                    If yl_zs4(j) <> KW Then : yl_zs4(j) += 1 : Else : yl_zs4(j) = 0 : End If
                    If yl_zs5(j) <> KW Then : yl_zs5(j) += 1 : Else : yl_zs5(j) = 0 : End If
                Next j

                ' k runs 1 to t_all over the non-empty results, so with t_all = 120 and t_q_all =
                ' 50, results 71 to 120 are shown; earlier results still feed the counters.
                If k > t_all - t_q_all Then
                    t_q_index = t_q_index + 1
                    For j = 1 To t_kjjg.Length
                        ' Builds a 0/1 digit per position, so "38516" gives "10110".
                        t_ou = t_ou + (Val(Mid(t_kjjg, j, 1)) Mod 2).ToString
                    Next j
                    ' t_q_index tracks the grid row just added, because empty source rows make it
                    ' differ from i.
                    Dgw_v.Rows.Add(t_qh, t_kjjg, t_ou)

                    For j = 0 To 1
                        ' Position 1 fills columns 3 and 4, and each later position moves two
                        ' columns to the right.
                        If yl_zs1(j) = 0 Then
                            yl_zs_cs1(j) += 1
                            Dgw_v.Rows(t_q_index - 1).Cells(j + 3).Value = "●"
                        Else
                            ' Misses above 358 show as a hollow circle instead of the number.
                            If yl_zs1(j) > 358 Then
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 3).Value = "○"
                            Else
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 3).Value = yl_zs1(j)
                            End If
                        End If
                        If yl_zs2(j) = 0 Then
                            yl_zs_cs2(j) += 1
                            Dgw_v.Rows(t_q_index - 1).Cells(j + 5).Value = "●"
                        Else
                            If yl_zs2(j) > 358 Then
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 5).Value = "○"
                            Else
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 5).Value = yl_zs2(j)
                            End If
                        End If
                        If yl_zs3(j) = 0 Then
                            yl_zs_cs3(j) += 1
                            Dgw_v.Rows(t_q_index - 1).Cells(j + 7).Value = "●"
                        Else
                            If yl_zs3(j) > 358 Then
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 7).Value = "○"
                            Else
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 7).Value = yl_zs3(j)
                            End If
                        End If
                        If yl_zs4(j) = 0 Then
                            yl_zs_cs4(j) += 1
                            Dgw_v.Rows(t_q_index - 1).Cells(j + 9).Value = "●"
                        Else
                            If yl_zs4(j) > 358 Then
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 9).Value = "○"
                            Else
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 9).Value = yl_zs4(j)
                            End If
                        End If
                        If yl_zs5(j) = 0 Then
                            yl_zs_cs5(j) += 1
                            Dgw_v.Rows(t_q_index - 1).Cells(j + 11).Value = "●"
                        Else
                            If yl_zs5(j) > 358 Then
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 11).Value = "○"
                            Else
                                Dgw_v.Rows(t_q_index - 1).Cells(j + 11).Value = yl_zs5(j)
                            End If
                        End If
                    Next j
                End If
            End If

            ' Uses the colon form of a single-line If, so bar_m and Bar.Value change only on every
            ' hundredth source row.
            If m Mod 100 = 0 Then bar_m = bar_m + 1 : Bar.Value = bar_m
        Next i

        ' Runs before the summary rows are added, so only data rows are recoloured: even hits red,
        ' odd hits blue.
        For i = 0 To Dgw_v.RowCount - 1
            For j = 3 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(i).Cells(j).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(j).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(i).Cells(j + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(j + 1).Style.ForeColor = Color.Blue
                End If
            Next j
        Next i

        Bar.Value = 0 : Bar.Visible = False

        ' The following summary rows go after all data rows, so their index is always RowCount -
        ' 1.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' Shows how many data rows were written.
        Dgw_v.Rows.Add("统计期", t_q_index)
        For j = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.BackColor = Color.Gainsboro
        Next j
        ' Matches the shading of positions 2 and 4 with red text.
        For k = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k + 4).Style.ForeColor = Color.Red
        Next k

        ' Repeats the column labels inside the period-count row.
        For j = 0 To 1

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 3).Value = zs_name(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 5).Value = zs_name(j + 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 7).Value = zs_name(j + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 9).Value = zs_name(j + 6)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = zs_name(j + 8)

        Next j

        ' Row of hit counts, which cover only the displayed period.
        Dgw_v.Rows.Add("", "次数→")
        For j = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.BackColor = Color.PaleGreen
        Next j
        For k = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k + 4).Style.ForeColor = Color.Red
        Next k
        For j = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 3).Value = yl_zs_cs1(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 5).Value = yl_zs_cs2(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 7).Value = yl_zs_cs3(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 9).Value = yl_zs_cs4(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = yl_zs_cs5(j)
        Next j

        ' The final counters still hold streaks that have not ended; folding them in here lets an
        ' open streak also count as a maximum.
        Dgw_v.Rows.Add("最大遗漏")
        For j = 0 To 1
            If yl_zs1(j) > max_yl_zs1(j) Then max_yl_zs1(j) = yl_zs1(j)
            If yl_zs2(j) > max_yl_zs2(j) Then max_yl_zs2(j) = yl_zs2(j)
            If yl_zs3(j) > max_yl_zs3(j) Then max_yl_zs3(j) = yl_zs3(j)
            If yl_zs4(j) > max_yl_zs4(j) Then max_yl_zs4(j) = yl_zs4(j)
            If yl_zs5(j) > max_yl_zs5(j) Then max_yl_zs5(j) = yl_zs5(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 3).Value = max_yl_zs1(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 5).Value = max_yl_zs2(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 7).Value = max_yl_zs3(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 9).Value = max_yl_zs4(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = max_yl_zs5(j)
        Next j
        For j = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.BackColor = Color.Khaki
        Next j

        ' Moves the current cell to the last summary row.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)

    End Sub

End Class
