' Builds two draw-statistics tables in the grid Dgw_v from the draw rows in Dgw_d, rebuilding the
' grid's columns and rows from scratch each time. S_3x_zshi_dwei tracks, for each of three digit
' positions separately, how many draws each digit 0-9 has gone unseen. S_3x_zshi_hyl treats the
' three digits of a draw as one set, tracks the same per-digit gaps for that set, and tallies how
' many distinct digits each draw had. Both walk every non-empty draw in row order so that the
' counters cover the whole history, but they only add grid rows for the last N draws chosen in
' Cmb_d_q. Both then append the same style of summary rows, and both step the progress bar Bar
' every 100 rows; klot decides which three characters of the result are read.
Partial Public Class Fm_data

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills Dgw_v with one row per displayed draw: 32 columns, where column 0 is the issue, column
    ''' 1 is the three-digit slice, and columns 2-11, 12-21 and 22-31 hold the per-digit gaps for
    ''' positions 1, 2 and 3. It then adds summary rows.
    ''' </summary>
    Private Sub S_3x_zshi_dwei()

        Dim i, i1, i2, i3, i4, i5 As Integer
        Dim H_qishu As Integer = 0
        Dim K_qishu As Integer = 0
        Dim i7 As Integer = 0
        Dim i8 As Integer '刷新进动条
        Dim i0 As Integer = 0

        Dim i12 As Integer = 0
        Dim K_v_result As String = ""
        Dim K_v_1 As String = ""
        Dim K_1 As Integer = 0
        Dim K_2 As Integer = 0
        Dim K_3 As Integer = 0

        ' lot_0/lot_1/lot_2 hold the current gap per digit for each position, lot_00/lot_11/lot_22
        ' count hits inside the displayed window, and lot_a/lot_b/lot_c keep the largest gap seen.
        Dim lot_0(9) As Integer
        Dim lot_1(9) As Integer
        Dim lot_2(9) As Integer
        Dim lot_00(9) As Integer
        Dim lot_11(9) As Integer
        Dim lot_22(9) As Integer

        Dim lot_a(9) As Integer
        Dim lot_b(9) As Integer
        Dim lot_c(9) As Integer

        ' Picks the slice of the result string that Mid reads: characters 1-3 for these klot
        ' values, otherwise characters 3-5. For example, "12345" gives "123" or "345".
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            i1 = 1
            i2 = 3
        Else
            i1 = 3
            i2 = 3
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        ' Columns are created in a fixed layout, so every later index (i5 + 2, + 10, + 20) depends
        ' on exactly 32 columns in this order.
        Dim column(31) As DataGridViewTextBoxColumn
        For i = 0 To column.Length - 1
            column(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(column(i))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1

        ' Divider lines after columns 11 and 21 visually separate the three position groups.
        Dgw_v.Columns(11).DividerWidth = 1
        Dgw_v.Columns(21).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        For i = 2 To 2 + 9
            Dgw_v.Columns(i).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray

            Dgw_v.Columns(i + 10).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i + 10).DefaultCellStyle.ForeColor = Color.Gray
            Dgw_v.Columns(i + 10).DefaultCellStyle.BackColor = Color.LightBlue

            Dgw_v.Columns(i + 20).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i + 20).DefaultCellStyle.ForeColor = Color.Gray
        Next

        ' Sorting stays disabled so that the data rows keep draw order and the summary rows stay
        ' at the bottom.
        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim sortColumnDirection As System.ComponentModel.ListSortDirection
        sortColumnDirection = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sortColumnDirection)

        '1.------获取dgv_数据的实际期数
        For i = 0 To Dgw_d.RowCount - 1
            ' H_qishu counts only rows with a result, so the window test further down is measured
            ' in real draws rather than grid rows.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                H_qishu += 1
            End If
        Next

        '2------获取下拉菜单框里的期数
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            K_qishu = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            K_qishu = H_qishu
        Else
            K_qishu = Val(Cmb_d_q.Text)
        End If

        '3.-------设置进动条
        Bar.Value = 0
        Bar.Visible = True
        ' Bar advances by one per 100 rows. For example, 250 rows gives a maximum of Int(2.5)+1 =
        ' 3, while the loop only reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        ' Every row is processed even when it will not be displayed, so the gaps at the start of
        ' the window already reflect earlier history.
        For i = 0 To Dgw_d.RowCount - 1
            i7 = i7 + 1
            K_v_result = ""
            K_v_1 = ""
            K_1 = 0
            K_2 = 0
            K_3 = 0
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                i12 = i12 + 1
                K_v_result = Dgw_d.Rows(i).Cells(0).Value
                K_v_1 = Mid(Dgw_d.Rows(i).Cells(1).Value, i1, i2)
                ' Val of a single character gives 0-9, which is used directly as an index into the
                ' ten-slot arrays.
                K_1 = Val(Mid(K_v_1, 1, 1))
                K_2 = Val(Mid(K_v_1, 2, 1))
                K_3 = Val(Mid(K_v_1, 3, 1))

                '在开奖期里 比较 大 小码的距离值
                If lot_0(K_1) < lot_a(K_1) Then
                Else
                    lot_a(K_1) = lot_0(K_1)
                End If
                If lot_1(K_2) < lot_b(K_2) Then
                Else
                    lot_b(K_2) = lot_1(K_2)
                End If
                If lot_2(K_3) < lot_c(K_3) Then
                Else
                    lot_c(K_3) = lot_2(K_3)
                End If

                ' Hit digits are tagged with KW so that the loop below can tell them apart: tagged
                ' slots become 0, and every other slot grows by one.
                lot_0(K_1) = KW
                lot_1(K_2) = KW
                lot_2(K_3) = KW

                ' Example: digit 5 hits at draw 1 (value 0), misses draws 2 and 3 (1, then 2), and
                ' hits at draw 4. At that point the value 2 is compared with lot_a before the
                ' reset.
                For i4 = 0 To lot_0.Length - 1
                    If lot_0(i4) <> KW Then
                        lot_0(i4) = lot_0(i4) + 1
                    Else
                        lot_0(i4) = 0
                    End If
                    If lot_1(i4) <> KW Then
                        lot_1(i4) = lot_1(i4) + 1
                    Else
                        lot_1(i4) = 0
                    End If
                    If lot_2(i4) <> KW Then
                        lot_2(i4) = lot_2(i4) + 1
                    Else
                        lot_2(i4) = 0
                    End If
                Next

                ' Shows only the last K_qishu non-empty draws. For example, H_qishu 120 and
                ' K_qishu 50 display draws 71-120. If K_qishu exceeds H_qishu, the threshold is
                ' negative and every draw is shown.
                If i12 > H_qishu - K_qishu Then
                    i0 = i0 + 1
                    ' Data rows are appended to an emptied grid in order, so the row just added is
                    ' at index i0 - 1.
                    Dgw_v.Rows.Add(K_v_result, K_v_1)
                    For i5 = 0 To 9
                        ' A 0 means the digit appeared in this draw. That draw shows a dot and
                        ' counts toward the hit totals, and any other value shows the running gap.
                        If lot_0(i5) = 0 Then
                            lot_00(i5) = lot_00(i5) + 1

                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2).Value = "●"
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2).Style.ForeColor = Color.Blue
                        Else
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2).Value = lot_0(i5)
                        End If

                        If lot_1(i5) = 0 Then
                            lot_11(i5) = lot_11(i5) + 1

                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 10).Value = "●"
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 10).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 10).Value = lot_1(i5)
                        End If

                        If lot_2(i5) = 0 Then
                            lot_22(i5) = lot_22(i5) + 1

                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 20).Value = "●"
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 20).Style.ForeColor = Color.Black
                        Else
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 2 + 20).Value = lot_2(i5)
                        End If
                    Next

                End If

            End If

            ' i7 counts every row, empty ones included, so the bar tracks rows scanned rather than
            ' draws used.
            If (i7 Mod 100) = 0 Then
                i8 = i8 + 1
                Bar.Value = i8
            End If
        Next

        Bar.Value = 0
        Bar.Visible = False

        ' Three summary rows follow the data. The first repeats the digit labels in grey, the
        ' second (green) holds hit counts within the window, and the third (khaki) holds the
        ' largest gaps.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", i0)
        For i3 = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next
        For i3 = 2 To 2 + 9
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = (i3 - 2).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 10).Value = (i3 - 2).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 10).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 20).Value = (i3 - 2).ToString
        Next


        Dgw_v.Rows.Add("", "次数→")
        For i3 = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next
        For i3 = 2 To 2 + 9
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = lot_00(i3 - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 10).Value = lot_11(i3 - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 10).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 20).Value = lot_22(i3 - 2)

        Next

        Dgw_v.Rows.Add("最大遗漏")
        For i3 = 2 To 2 + 9
            ' lot_a only updates on a hit, so the gap still running at the last draw is folded in
            ' here. Otherwise a digit absent since long ago would show too small a maximum.
            If lot_0(i3 - 2) > lot_a(i3 - 2) Then lot_a(i3 - 2) = lot_0(i3 - 2)
            If lot_1(i3 - 2) > lot_b(i3 - 2) Then lot_b(i3 - 2) = lot_1(i3 - 2)
            If lot_2(i3 - 2) > lot_c(i3 - 2) Then lot_c(i3 - 2) = lot_2(i3 - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = lot_a(i3 - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 10).Value = lot_b(i3 - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3 + 20).Value = lot_c(i3 - 2)
        Next
        For i3 = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next
        ' Moving the current cell to the last row brings the summary rows into view.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If

    End Sub
    ''' <summary>
    ''' Same scan as the per-position version, but the three digits are pooled. Column 2 shows the
    ''' distinct digits drawn, column 3 shows how many there are, and columns 4-13 show each digit's
    ''' gap since it last appeared anywhere in the slice.
    ''' </summary>
    Private Sub S_3x_zshi_hyl()

        Dim i, i1, i2, i3, i4, i5 As Integer
        Dim H_qishu As Integer = 0
        Dim K_qishu As Integer = 0
        Dim i7 As Integer = 0
        Dim i8 As Integer     '刷新进动条
        Dim i0 As Integer = 0
        ' i9 plays the role of i12 above: it counts non-empty draws for the window test.
        Dim i9 As Integer = 0  '出尾组长度的期数
        Dim K_v_result As String = ""
        Dim K_v_1 As String = ""
        Dim K_v_0 As String = ""
        Dim lot_aa(9) As Integer
        Dim lot_bb(9) As Integer
        Dim lot_cc(9) As Integer

        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            i1 = 1
            i2 = 3
        Else
            i1 = 3
            i2 = 3
        End If


        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' The 14 columns are issue, slice, distinct digits, their count, and then digits 0-9
        ' starting at column 4.
        Dim column(13) As DataGridViewTextBoxColumn
        For i = 0 To column.Length - 1
            column(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(column(i))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 55
        Dgw_v.Columns(3).Width = 95

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(3).DividerWidth = 1


        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(3).DefaultCellStyle.BackColor = Color.LightSkyBlue

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "尾组"
        Dgw_v.Columns(3).HeaderText = "尾组长度"

        For i = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).HeaderText = (i - 4).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim sortColumnDirection As System.ComponentModel.ListSortDirection
        sortColumnDirection = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sortColumnDirection)

        '1.------获取dgv_数据的实际期数
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                H_qishu += 1
            End If
        Next


        '2------获取下拉菜单框里的期数
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            K_qishu = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            K_qishu = H_qishu
        Else
            K_qishu = Val(Cmb_d_q.Text)
        End If


        For i = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).HeaderText = (i - 4).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        '3.-------设置进动条
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        Dim K_v_lot As Integer = 0
        ' K_v_null is indexed by the number of distinct digits (1 to 3 for a three-character
        ' slice) and counts displayed draws of each length.
        Dim K_v_null(3) As Integer    '尾组长度的统计

        For i = 0 To Dgw_d.RowCount - 1
            i7 = i7 + 1
            K_v_result = ""
            K_v_1 = ""
            K_v_lot = 0
            K_v_0 = ""
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> vbNullString Then
                i9 = i9 + 1
                K_v_result = Dgw_d.Rows(i).Cells(0).Value
                K_v_1 = Mid(Dgw_d.Rows(i).Cells(1).Value, i1, i2)

                ' The array is recreated for each draw, so it marks only this draw's digits.
                ' Repeats collapse: "373" marks only 3 and 7.
                Dim lot_v_null(9) As Integer
                For i4 = 1 To K_v_1.Length
                    K_v_lot = Val(Mid(K_v_1, i4, 1))
                    lot_v_null(K_v_lot) = 1
                Next
                ' Scanning from 0 upward builds K_v_0 with the digits in ascending order. For
                ' example, "373" becomes "37" with length 2.
                For i4 = 0 To lot_v_null.Length - 1
                    If lot_v_null(i4) = 1 Then
                        ' The gap that just ended is kept in lot_bb, as with lot_a in the
                        ' per-position version.
                        If lot_aa(i4) < lot_bb(i4) Then
                        Else
                            lot_bb(i4) = lot_aa(i4)
                        End If
                        K_v_0 = K_v_0 & i4.ToString
                        lot_aa(i4) = KW
                    End If
                Next

                ' The KW tag is used again: digits drawn this time return to 0, and every other
                ' digit's gap grows by one.
                For i4 = 0 To lot_aa.Length - 1
                    If lot_aa(i4) <> KW Then
                        lot_aa(i4) = lot_aa(i4) + 1
                    Else
                        lot_aa(i4) = 0
                    End If
                Next

                If i9 > H_qishu - K_qishu Then
                    i0 = i0 + 1

                    ' Length counts are tallied only for displayed draws, so the percentages below
                    ' refer to the same window.
                    K_v_null(K_v_0.Length) = K_v_null(K_v_0.Length) + 1
                    ' PadLeft(3) right-aligns the digit set so that sets of different lengths line
                    ' up.
                    Dgw_v.Rows.Add(K_v_result, K_v_1, K_v_0.PadLeft(3), K_v_0.Length)
                    For i5 = 0 To 9
                        If lot_aa(i5) = 0 Then
                            lot_cc(i5) = lot_cc(i5) + 1

                            Dgw_v.Rows(i0 - 1).Cells(i5 + 4).Value = "●"
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 4).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(i0 - 1).Cells(i5 + 4).Value = lot_aa(i5)
                        End If
                    Next

                End If
            End If

            If (i7 Mod 100) = 0 Then
                i8 = i8 + 1
                Bar.Value = i8
            End If
        Next

        Bar.Value = 0
        Bar.Visible = False

        K_v_0 = ""
        ' Builds one line per length 1-3, where each line holds the count and its share of i0;
        ' Math.Max keeps the division defined when nothing was shown. For example, 20 of 50 gives
        ' "40%", and the last line has no line break.
        For i = 1 To K_v_null.Length - 1
            If i <> K_v_null.Length - 1 Then
                K_v_0 = K_v_0 & "【" & i.ToString & "】" & K_v_null(i).ToString.PadLeft(3) & _
                        Space(2) & Format(K_v_null(i) / Math.Max(i0, 1) * 100, "00") & "%" & vbCrLf
            Else
                K_v_0 = K_v_0 & "【" & i.ToString & "】" & K_v_null(i).ToString.PadLeft(3) & _
                        Space(2) & Format(K_v_null(i) / Math.Max(i0, 1) * 100, "00") & "%"
            End If
        Next

        Dgw_v.Rows.Add("开奖期", "可模拟", "", "长度/次/比率")
        Dgw_v.Rows.Add("统计期", i0, "", K_v_0)

        ' The taller row makes room for the three-line length breakdown in column 3.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Height = 45
        For i3 = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = (i3 - 4).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数", "")
        For i3 = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = lot_cc(i3 - 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For i3 = 4 To Dgw_v.ColumnCount - 1
            ' The still-running gap at the last draw is merged into the maximum, as in the
            ' per-position version.
            If lot_aa(i3 - 4) > lot_bb(i3 - 4) Then lot_bb(i3 - 4) = lot_aa(i3 - 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Value = lot_bb(i3 - 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i3).Style.ForeColor = Color.Black
        Next
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If

    End Sub

End Class
