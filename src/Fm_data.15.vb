' Builds a per-draw statistics table in Dgw_v from the draws listed in Dgw_d. Each of three
' analysed digits is classed by how it relates to the previous draw's digits: repeated (传), one
' away (邻) or neither (孤). For each digit position and class it keeps a running count of draws
' since that class last appeared, showing a dot on a hit and the count otherwise. The counters run
' over every draw, but only the last draws chosen in Cmb_d_q become rows, so gaps are already
' correct on the first shown row. Footer rows then add hit totals and the largest gaps, while Bar
' reports progress.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    'parta
    Private Sub S_3x_zshi_weiclg()
        Dim i, hang1, hang2 As Integer
        Dim j As Integer = 0
        Dim cntb As Integer = 0
        Dim cntout As Integer = 0
        Dim k As Integer
        Dim hao As Integer = 0
        Dim cntbar As Integer = 0
        Dim cntrow As Integer = 0
        Dim KJ_Result(2), KJ_JB(2), KJ_JS(2) As Integer
        Dim Max_KJ_Result(2), Max_KJ_JS(2), Max_KJ_JG(2) As Integer
        Dim Cnt_KJ_Result(2), Cnt_KJ_JB(2), Cnt_KJ_JS(2) As Integer

        Dim qishu As String = ""
        Dim kj_data As String = ""
        Dim kj_data0 As String = ""
        Dim first As Integer

        Dim kjdata_() As Integer
        Dim kjdata_y() As String

        ' A klot of 0, or odd up to 11, analyses the result's characters 1 to 3; any other value
        ' analyses characters 3 to 5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            hang1 = 1
            hang2 = 3
        Else
            hang1 = 3
            hang2 = 3
        End If

        ' Clearing both counts empties the grid, so the twelve columns below are rebuilt on each
        ' call.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        '新增表格
        Dim K_col(11) As DataGridViewTextBoxColumn
        For i = 0 To K_col.Length - 1
            K_col(i) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(K_col(i))
        Next i
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 55
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        Dgw_v.Columns(5).DividerWidth = 2
        Dgw_v.Columns(8).DividerWidth = 2

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "传邻孤"

        ' kjs_col lists all 27 class combinations in 传, 邻, 孤 order, so the index F_TxtCLG returns
        ' has to lie between 0 and 26.
        Dim kjs_col() As String = {"传传传", "传传邻", "传传孤", "传邻传", "传邻邻", "传邻孤", "传孤传", "传孤邻", "传孤孤", "邻传传", "邻传邻", "邻传孤", "邻邻传", "邻邻邻", "邻邻孤", "邻孤传", "邻孤邻", "邻孤孤", "孤传传", "孤传邻", "孤传孤", "孤邻传", "孤邻邻", "孤邻孤", "孤孤传", "孤孤邻", "孤孤孤"}
        Dim kjs_col1() As String = {"总体", "b传", "b邻", "b孤", "s传", "s邻", "s孤", "g传", "g邻", "g孤"}
        ' Columns 3 to 11 take labels 1 to 9 of kjs_col1, leaving "总体" at index 0 unused here.
        ' Columns 3–5, 6–8 and 9–11 hold the three classes for the first, second and third
        ' analysed digit.
        For i = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).HeaderText = kjs_col1(i - 2)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next i

        For i = 6 To 8
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim direction As System.ComponentModel.ListSortDirection
        '设置排序的方 
        direction = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direction)

        ' cntb counts draws after row 0 with a non-empty result, and the display window below is
        ' measured against it.
        For i = 1 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                cntb = cntb + 1
            End If
        Next i

        ' No choice or the placeholder defaults to the last 50 draws, and "全部" shows all of them.
        ' Other text goes through Val, so text it reads as 0 shows no draws.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            cntout = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            cntout = cntb
        Else
            cntout = Val(Cmb_d_q.Text)
        End If


        Bar.Value = 0
        Bar.Visible = True
        ' The bar moves one step per 100 source rows: with 250 rows the maximum is 3 and the bar
        ' reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For i = 0 To Dgw_d.RowCount - 1
            hao = hao + 1
            qishu = ""
            kj_data = ""
            first = 0

            ' Both arrays are recreated for each row, so no marks carry over. kjdata_ holds 0 for
            ' unmarked digits, 1 for digits of the previous draw and 2 for their neighbours.
            ReDim kjdata_(9)
            ReDim kjdata_y(2)
            If i > 0 Then
                If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                    j = j + 1
                    qishu = Dgw_d.Rows(i).Cells(0).Value
                    kj_data = Mid(Dgw_d.Rows(i).Cells(1).Value, hang1, hang2)
                    ' The previous draw is read through the same Mid, so only its analysed
                    ' digits count as repeats.
                    kj_data0 = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, hang1, hang2)

                    For k = 1 To kj_data0.Length
                        kjdata_(Val(Mid(kj_data0, k, 1))) = 1
                    Next

                    ' Only digits marked 1 spread to a neighbour, and a 1 is never overwritten, so
                    ' a 2 set here does not spread further. The k ≤ 8 bound keeps k+1 within the
                    ' ten slots; the downward pass below does the same with k ≥ 1.
                    For k = 0 To 9
                        If kjdata_(k) = 1 Then
                            If k >= 0 And k <= 8 Then
                                If kjdata_(k + 1) = 0 Then
                                    kjdata_(k + 1) = 2
                                End If
                            End If
                        End If

                    Next

                    For k = 9 To 0 Step -1
                        If kjdata_(k) = 1 Then
                            If k <= 9 And k >= 1 Then
                                If kjdata_(k - 1) = 0 Then
                                    kjdata_(k - 1) = 2
                                End If
                            End If
                        End If
                    Next

                    ' Example: previous digits 358 mark 3, 5 and 8 as 1, and 2, 4, 6, 7 and 9 as
                    ' 2. Current digits 406 then give classes 1, 2, 1, that is 邻, 孤, 邻. The code
                    ' 0, 1 or 2 is both the class and the index into the gap arrays.
                    For k = 1 To kj_data.Length
                        If kjdata_(Val(Mid(kj_data, k, 1))) = 1 Then
                            kjdata_y(k - 1) = 0 '传
                        ElseIf kjdata_(Val(Mid(kj_data, k, 1))) = 2 Then
                            kjdata_y(k - 1) = 1 '邻
                        Else
                            kjdata_y(k - 1) = 2 '孤
                        End If
                    Next

                    ' The maximum takes the gap just before it is reset. A gap still open at the
                    ' last draw is taken in before the maxima are shown.
                    If KJ_Result(kjdata_y(0)) >= Max_KJ_Result(kjdata_y(0)) Then Max_KJ_Result(kjdata_y(0)) = KJ_Result(kjdata_y(0))
                    If KJ_JB(kjdata_y(1)) >= Max_KJ_JS(kjdata_y(1)) Then Max_KJ_JS(kjdata_y(1)) = KJ_JB(kjdata_y(1))
                    If KJ_JS(kjdata_y(2)) >= Max_KJ_JG(kjdata_y(2)) Then Max_KJ_JG(kjdata_y(2)) = KJ_JS(kjdata_y(2))

                    ' The hit class of each position is tagged with KW, so the loop below resets
                    ' it to 0 while every other class of that position grows by one.
                    KJ_Result(kjdata_y(0)) = KW
                    KJ_JB(kjdata_y(1)) = KW
                    KJ_JS(kjdata_y(2)) = KW

                    ' Example for the first digit: counters {0,0,0} with a 传 hit become {0,1,1}. A
                    ' following 孤 hit gives {1,2,0}, and before that reset the largest 孤 gap
                    ' becomes 1.
                    For k = 0 To 2
                        If KJ_Result(k) <> KW Then
                            KJ_Result(k) = KJ_Result(k) + 1
                        Else
                            KJ_Result(k) = 0
                        End If

                        If KJ_JB(k) <> KW Then
                            KJ_JB(k) = KJ_JB(k) + 1
                        Else
                            KJ_JB(k) = 0
                        End If

                        If KJ_JS(k) <> KW Then
                            KJ_JS(k) = KJ_JS(k) + 1
                        Else
                            KJ_JS(k) = 0
                        End If
                    Next

                    ' j counts the same draws as cntb, so this keeps the last cntout of them. With
                    ' cntb 120 and cntout 50, draws 71 to 120 become rows. When cntout exceeds
                    ' cntb, every draw is shown.
                    If j > cntb - cntout Then
                        cntrow = cntrow + 1
                        Dim ccc As Integer
                        ccc = F_TxtCLG(qishu, kj_data)
                        ' cntrow - 1 is the index of the row just added. This holds because the
                        ' grid contains only these rows until the loop ends.
                        Dgw_v.Rows.Add(qishu, kj_data, kjs_col(ccc))
                        For k = 0 To 2
                            ' Hit totals count only displayed draws, whereas the maximum gaps
                            ' cover every draw from the start.
                            If KJ_Result(k) = 0 Then
                                Cnt_KJ_Result(k) = Cnt_KJ_Result(k) + 1
                                Dgw_v.Rows(cntrow - 1).Cells(k + 3).Value = "●"
                                Dgw_v.Rows(cntrow - 1).Cells(k + 3).Style.ForeColor = Color.Red
                            Else
                                ' Gaps above 358 show as a hollow circle instead of their number;
                                ' the counters themselves keep growing.
                                If KJ_Result(k) > 358 Then
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 3).Value = "○"
                                Else
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 3).Value = KJ_Result(k)
                                End If
                            End If
                            If KJ_JB(k) = 0 Then
                                Cnt_KJ_JB(k) = Cnt_KJ_JB(k) + 1
                                Dgw_v.Rows(cntrow - 1).Cells(k + 6).Value = "●"
                                Dgw_v.Rows(cntrow - 1).Cells(k + 6).Style.ForeColor = Color.Blue
                            Else
                                If KJ_JB(k) > 358 Then
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 6).Value = "○"
                                Else
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 6).Value = KJ_JB(k)
                                End If
                            End If
                            If KJ_JS(k) = 0 Then
                                Cnt_KJ_JS(k) = Cnt_KJ_JS(k) + 1
                                Dgw_v.Rows(cntrow - 1).Cells(k + 9).Value = "●"
                                Dgw_v.Rows(cntrow - 1).Cells(k + 9).Style.ForeColor = Color.Black
                            Else
                                If KJ_JS(k) > 358 Then
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 9).Value = "○"
                                Else
                                    Dgw_v.Rows(cntrow - 1).Cells(k + 9).Value = KJ_JS(k)
                                End If
                            End If
                        Next k
                    End If

                End If
            End If
            ' hao counts every source row, including row 0 and skipped rows, matching the bar's
            ' steps of 100 rows.
            If hao Mod 100 = 0 Then
                cntbar = cntbar + 1
                Bar.Value = cntbar
            End If
        Next i

        ' k runs 3, 6, 9. This pass recolours dots by column within each group of three, red for
        ' 传, blue for 邻 and black for 孤, which replaces the per-digit colours set above. Every
        ' data row has all nine cells filled, so ToString finds a value.
        For i = 0 To Dgw_v.RowCount - 1
            For k = 3 To Dgw_v.ColumnCount - 3 Step 3
                If Dgw_v.Rows(i).Cells(k).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(k).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(i).Cells(k + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(k + 1).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(i).Cells(k + 2).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(k + 2).Style.ForeColor = Color.Black
                End If
            Next
        Next

        Bar.Value = 0
        Bar.Visible = False

        ' Footer rows follow the data: a label row, a row repeating the class labels beside the
        ' displayed draw count, the hit totals and the maximum gaps. Each is styled through
        ' RowCount - 1, the row last added.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", cntrow)

        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next

        ' The middle group of this footer row is drawn in red to set off the second digit.
        For i = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
        Next

        For i = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = kjs_col1(i + 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 6).Value = kjs_col1(i + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = kjs_col1(i + 7)
        Next i

        Dgw_v.Rows.Add("", "次数→")

        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next

        For i = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
        Next

        For i = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = Cnt_KJ_Result(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 6).Value = Cnt_KJ_JB(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = Cnt_KJ_JS(i)
        Next i

        Dgw_v.Rows.Add("最大遗漏")
        For i = 0 To 2
            ' This folds in gaps still open after the last draw, since the in-loop update records
            ' a gap only when its class hits again.
            If KJ_Result(i) > Max_KJ_Result(i) Then Max_KJ_Result(i) = KJ_Result(i)
            If KJ_JB(i) > Max_KJ_JS(i) Then Max_KJ_JS(i) = KJ_JB(i)
            If KJ_JS(i) > Max_KJ_JG(i) Then Max_KJ_JG(i) = KJ_JS(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = Max_KJ_Result(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 6).Value = Max_KJ_JS(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = Max_KJ_JG(i)
        Next i

        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next

        ' Selecting the first cell of the last footer row scrolls the grid to the maximum-gap row.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
    'end


End Class
