' Backtests a two-digit elimination filter over the results listed in Dgw_d and writes a per-issue
' report with summary statistics into Dgw_v. For each scored issue it derives three filters from
' earlier rows: the last 25 two-digit values, the result of F_JH_DWKill on the three previous
' rows' three-digit slices, and the previous value's mod-3 digit pattern. It then strips matching
' candidates from ZiTzu after S_2x_touzu runs. The actual value is put through the same tests: if
' any test would remove it, the row is a miss, otherwise a hit. klot chooses which two digits of
' the result string are used, and Cmb_d_q limits how many recent issues are scored.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Private Sub S_JH_2xOnekey()

        ' Clears the grid so each call rebuilds the report from scratch.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim aqihao As String = ""
        Dim ajianhao As String = ""
        Dim Owshu As String = "1654842146541254"
        Dim ajg As String = ""
        Dim Owshu1 As String = ""
        Dim Owshu2 As String = ""
        Dim lott As String = ""
        Dim i, j, k As Integer
        Dim m As Integer = 0
        Dim n As Integer = 0
        Dim o As Integer = 0
        Dim p, q, r, S, T, w As Integer
        Dim u As Integer = 0
        Dim v As Integer = 0
        Dim z As Integer = 0
        Dim aa As Integer = 0
        Dim bb As Integer = 0
        Dim ee As Integer = 1000
        Dim ff As Integer = 0

        ' u is the 1-based start of the three-digit slice used for Owshu, and the two scored
        ' digits start at u+1. With u = 3 they are characters 4 and 5 of the result string; with u
        ' = 1 they are characters 2 and 3.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            u = 3
        Else
            u = 1
        End If
        If klot = 0 Or klot = 3 Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            ajg = "十/个位"
        Else
            ajg = "千/百位"
        End If
        ' Five columns are created, but only the first four get widths, headers and colours.
        Dim dgw(4) As DataGridViewTextBoxColumn
        For i = 0 To dgw.Length - 1
            dgw(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(dgw(i))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 70
        Dgw_v.Columns(2).Width = 120
        Dgw_v.Columns(3).Width = 130

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(3).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(3).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" & vbCrLf & ajg
        Dgw_v.Columns(2).HeaderText = "(二星)一键中奖" & vbCrLf & "直选注数"
        Dgw_v.Columns(3).HeaderText = "(二星)一键中奖" & vbCrLf & "直选验证"

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        Dim dirction As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Ascending

        Dgw_v.Sort(Dgw_v.Columns(0), dirction)

        ' m counts rows whose result cell is filled; empty rows are issues without a result yet.
        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                m += 1
            End If
        Next
        ' j becomes the index just after the last filled row, so the main loop also reaches one
        ' pending issue. If the last filled row is the grid's final row, j stays at 0.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                If Not i + 1 > Dgw_d.RowCount - 1 Then
                    j = i + 1
                    Exit For
                End If
            End If
        Next
        ' n is how many of the most recent filled issues get scored: 50 by default, m for the
        ' option covering all of them, otherwise the number typed.
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            n = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            n = m
        Else
            n = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 processed rows, so 350 rows give a maximum of 4.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        Dim aziz As Collection
        Dim slot_100, slot_10, slot_1 As String
        ' The bound j is fixed when the loop starts, so reusing j as an inner counter below does
        ' not change how many rows are visited.
        For i = 0 To j
            q += 1
            lott = ""
            If i > 0 Then
                ' Owshu1 holds the previous issue's two scored digits and stays empty on the first
                ' row.
                Owshu1 = Mid((Dgw_d.Rows(i - 1).Cells(1).Value.ToString), u + 1, 2)
            End If
            If i > 2 Then
                ' From the fourth row on, Owshu is nine characters: the three-digit slices of the
                ' three previous rows joined oldest first. Before that, the initial literal is
                ' used.
                Owshu = Mid((Dgw_d.Rows(i - 3).Cells(1).Value.ToString), u, 3) & Mid((Dgw_d.Rows(i - 2).Cells(1).Value.ToString), u, 3) & Mid((Dgw_d.Rows(i - 1).Cells(1).Value.ToString), u, 3)
            End If

            ' lott is the mod-3 pattern of the previous value, so "47" gives "11".
            For j = 1 To Owshu1.Length
                lott = lott & (Val(Mid(Owshu1, j, 1)) Mod 3).ToString
            Next

            S = 0
            T = 0

            If i > 0 Then
                ' S is where the history scan starts, the row just before the current issue.
                S = i - 1
            End If

            ' Only the first two characters of Owshu2 are used, each compared with the digit at
            ' the same position in a value.
            Owshu2 = F_JH_DWKill(Owshu, 1, "个位")
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                o += 1
            End If
            ' o counts filled rows up to here, so only the last n filled issues pass, plus the
            ' pending row after them. With m = 200 and n = 50, scoring starts at the 151st result.
            If o > (m - n) Then
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                    r += 1
                End If
                aziz = New Collection()
                ' Collects up to 25 of the most recent filled values before this issue, walking
                ' backwards and skipping empty rows.
                For j = S To 0 Step -1
                    If Dgw_d.Rows(j).Cells(1).Value.ToString <> vbNullString Then
                        T += 1
                        If T < 26 Then
                            aziz.Add(Mid(Dgw_d.Rows(j).Cells(1).Value, u + 1, 2))
                        End If
                    End If
                Next

                ' The count reported for each issue is whatever remains in ZiTzu after this call
                ' and the pruning below.
                S_2x_touzu()
                aqihao = Dgw_d.Rows(i).Cells(0).Value
                ajianhao = Mid((Dgw_d.Rows(i).Cells(1).Value.ToString), u + 1, 2)

                slot_100 = ""
                For j = 1 To ajianhao.Length
                    slot_100 = slot_100 & (Val(Mid(ajianhao, j, 1)) Mod 3).ToString
                Next

                slot_10 = Mid(ajianhao, 1, 1)
                slot_1 = Mid(ajianhao, 2, 1)


                ' Walks ZiTzu backwards so removing a row does not shift rows still to be checked.
                For j = ZiTzu.Rows.Count - 1 To 0 Step -1

                    Dim Dm_1 As String = CStr(ZiTzu.Rows(j)(0))
                    Dim Dm_2 As String = ""
                    Dim Dm_3 As Integer = Dm_1.Length
                    Dim Dm_4, Dm_5, Dm_6 As Integer
                    For Dm_6 = 1 To Dm_3
                        Dm_2 = Dm_2 & (Val(Mid(Dm_1, Dm_6, 1)) Mod 3).ToString
                    Next

                    S = 0
                    T = 0

                    T = 0
                    Dm_4 = aziz.Count
                    For Dm_5 = 1 To Dm_4
                        Dim azt As String = CStr(aziz.Item(Dm_5))
                        If Dm_1 = azt Then
                            T = 1
                            Exit For
                        End If
                    Next
                    ' A candidate is removed if it is in the recent history, if its first digit
                    ' equals Owshu2's first character, if its second digit equals Owshu2's second
                    ' character, or if its mod-3 pattern equals lott.
                    If T > 0 Then
                    Else
                        T = 0
                        T = 0
                        If Mid(Dm_1, 1, 1) = Mid(Owshu2, 1, 1) Then
                            T = 1
                        Else
                            T = 0
                            If Mid(Dm_1, 2, 1) = Mid(Owshu2, 2, 1) Then
                                T = 1
                            Else
                                T = 0
                                If Dm_2 = lott Then
                                    T = 1
                                Else

                                End If
                            End If
                        End If
                    End If

                    If T > 0 Then
                        ZiTzu.Rows.Remove(ZiTzu.Rows(j))
                    End If
                Next
                ' z tracks the largest surviving count and ee the smallest, starting from 1000. ff
                ' sums counts over filled issues only, for the average.
                If ZiTzu.Rows.Count < z Then
                Else
                    z = ZiTzu.Rows.Count
                End If

                If ZiTzu.Rows.Count > ee Then
                Else
                    ee = ZiTzu.Rows.Count
                End If
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then ff = ff + ZiTzu.Rows.Count


                ' Each row shows the issue number, the scored two digits and the surviving
                ' candidate count.
                Dgw_v.Rows.Add(aqihao, ajianhao, ZiTzu.Rows.Count)


                ' Runs the actual value through the same four tests; T > 0 means the filter would
                ' have thrown out the real result.
                T = 0
                Dim kl_2, kl_3 As Integer
                kl_2 = aziz.Count
                For kl_3 = 1 To kl_2
                    Dim azt As String = CStr(aziz.Item(kl_3))
                    If ajianhao = azt Then
                        T = 1
                        Exit For
                    End If
                Next
                If T > 0 Then
                Else
                    T = 0
                    If Mid(ajianhao, 1, 1) = Mid(Owshu2, 1, 1) Then
                        T = 1
                    Else
                        T = 0
                        If Mid(ajianhao, 2, 1) = Mid(Owshu2, 2, 1) Then
                            T = 1
                        Else
                            T = 0
                            If slot_100 = lott Then
                                T = 1
                            Else

                            End If
                        End If
                    End If
                End If


                If Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(1).Value.ToString = vbNullString Then
                    ' A row without a result shows "?" and is neither a hit nor a miss.
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "?"
                ElseIf T > 0 Then
                    ' k counts misses. aa holds the current miss run and bb the longest; v and w
                    ' do the same for hits.
                    k += 1
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "×"
                    ' A miss ends the current hit run. The hit streak is only compared with its
                    ' maximum when a miss breaks it, so the final runs are checked again after the
                    ' loop.
                    If v < w Then
                    Else
                        w = v

                    End If
                    v = 0

                    aa += 1
                Else
                    ' A hit closes the current miss run, which is compared with the longest one
                    ' before it is reset.
                    If aa < bb Then

                    Else
                        bb = aa
                    End If
                    aa = 0

                    v = v + 1
                    Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "√"
                End If

            End If
            If q Mod 100 = 0 Then
                p += 1

                Bar.Value = p
            End If

        Next
        ' Closes the runs still open when the loop ends, since no later hit or miss will compare
        ' them.
        If v > w Then
            w = v
        End If
        If aa > bb Then
            bb = aa
        End If
        ' Shades the miss cells so they stand apart from hits.
        For i = 0 To Dgw_v.RowCount - 1
            If Dgw_v.Rows(i).Cells(3).Value = "×" Then
                Dgw_v.Rows(i).Cells(3).Style.ForeColor = Color.Black
                Dgw_v.Rows(i).Cells(3).Style.BackColor = Color.LightGray
            End If
        Next

        ' Highlights the last row written by the loop, which is the latest issue processed.
        If Dgw_v.RowCount > 0 Then
            For j = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.BackColor = Color.PaleGreen

            Next
        End If
        ' An r of zero would divide by zero in the average and win rate below, so it is forced to
        ' 1.
        If r = 0 Then
            r = 1
        End If
        Dgw_v.Rows.Add()
        ' The average is truncated, so ff = 1234 over r = 50 shows 24.
        Dgw_v.Rows.Add("统计期数", r, "平均注数:" & (Int((ff / r))), "最多:" & (z) & Space(4) & "最少:" & (ee))
        Dgw_v.Rows.Add()
        ' Correct issues are r - k, so r = 50 and k = 12 show 38 and a rate of 76%.
        Dgw_v.Rows.Add("本页统计", "正确期数:", "", (r - k).ToString.PadLeft(3))
        Dgw_v.Rows.Add("", "当前胜率:", "", (Format((r - k) / r * 100, "0")).PadLeft(2) & "%")
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错:", "", (bb).ToString.PadLeft(3))
        Dgw_v.Rows.Add("", "最大连对:", "", (w).ToString.PadLeft(3))
        ' Tints the eight rows just added (three blanks and five statistic rows) as the summary
        ' block; the count must match the Add calls above.
        For i = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 8 Step -1
            For j = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(i).Cells(j).Style.BackColor = Color.Khaki

            Next
        Next
        ' Hides the progress bar and makes the last summary row current, which scrolls the grid to
        ' it.
        Bar.Value = 0
        Bar.Visible = False
        If Dgw_v.ColumnCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If

    End Sub
End Class
