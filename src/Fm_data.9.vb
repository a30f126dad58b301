' Builds two trend tables in the Dgw_v grid from the draw history in Dgw_d, and each routine
' starts by clearing Dgw_v and rebuilding its columns. Both take a three-character slice of each
' result, chosen by klot, and walk every draw in order. The first routine counts six digit
' properties; the second classifies the slice with Fm_main.F_cal_link. Each keeps a running gap
' per outcome, a hit count and a longest gap. Only the last k_d non-empty draws become grid rows,
' but the gaps run over every draw, and four summary rows are added at the end.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Private Sub S_3x_zshi_nums()
        Dim i As Integer, m As Integer, n As Integer
        Dim d_rows As Integer = 0, k_d As Integer = 0, k_num As Integer = 0
        Dim j As Integer
        Dim bar_add As Integer = 0, k_bar As Integer = 0
        Dim k_rows As Integer = 0, k_k As Integer = 0
        Dim issue_z As String = "", issue_d As String = ""
        Dim T_bai As String = "000"

        ' Index 0-3 is how many of the three digits have a property, and the six letter suffixes
        ' are the six properties. l_ holds current gaps, lw_ the longest gap over every draw, and
        ' ly_ the hits among displayed rows only.
        Dim l_c(3) As Integer, l_i(3) As Integer, l_z(3) As Integer, l_h(3) As Integer, l_y(3) As Integer, l_s(3) As Integer
        Dim lw_c(3) As Integer, lw_i(3) As Integer, lw_z(3) As Integer, lw_h(3) As Integer, lw_y(3) As Integer, lw_s(3) As Integer
        Dim ly_c(3) As Integer, ly_i(3) As Integer, ly_z(3) As Integer, ly_h(3) As Integer, ly_y(3) As Integer, ly_s(3) As Integer

        ' Both branches take three characters: for the listed klot values the slice starts at
        ' character 1, and for all others it starts at character 3.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            m = 1
            n = 3
        Else
            m = 3
            n = 3
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' The array has 26 columns: 0 is the issue, 1 is the result, then six groups of four (2-5,
        ' 6-9, … 22-25), one column per count 0-3.
        Dim txtCols(25) As DataGridViewTextBoxColumn
        For i = 0 To txtCols.Length - 1
            txtCols(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(txtCols(i))
        Next i

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise : Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"

        ' Sets dividers on columns 1, 5, 9 … 25, which are the last column of the result and of
        ' each group.
        For i = 1 To Dgw_v.Columns.Count - 1 Step 4
            Dgw_v.Columns(i).DividerWidth = 1
        Next i

        ' Labels each group 0-3 from i Mod 4. For example, i=2 gives 0 and i=3 gives 1 through the
        ' first branch, and i=4 gives 2 and i=5 gives 3 through the second.
        For i = 2 To Dgw_v.Columns.Count - 1
            If i Mod 4 > 1 Then
                Dgw_v.Columns(i).HeaderText = (i Mod 4 - 2).ToString
            ElseIf i Mod 4 < 2 Then
                Dgw_v.Columns(i).HeaderText = (i Mod 4 + 2).ToString
            End If
        Next i

        ' These are the first columns of the six groups, in the same order as k_ysum indices 0-5.
        Dgw_v.Columns(2).HeaderText = "奇" + Dgw_v.Columns(2).HeaderText
        Dgw_v.Columns(6).HeaderText = "质" + Dgw_v.Columns(6).HeaderText
        Dgw_v.Columns(10).HeaderText = "大" + Dgw_v.Columns(10).HeaderText
        Dgw_v.Columns(14).HeaderText = "传" + Dgw_v.Columns(14).HeaderText
        Dgw_v.Columns(18).HeaderText = "阳" + Dgw_v.Columns(18).HeaderText
        Dgw_v.Columns(22).HeaderText = "余" + Dgw_v.Columns(22).HeaderText

        For i = 2 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' j+8 and j+16 shade the second, fourth and sixth groups, so neighbouring groups alternate
        ' in colour.
        For j = 6 To 9
            Dgw_v.Columns(j).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(j + 8).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(j + 16).DefaultCellStyle.BackColor = Color.LightBlue
        Next j

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next i

        Dim Sortorder As ComponentModel.ListSortDirection
        Sortorder = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), Sortorder)

        ' Draws with an empty result are skipped here and in the main loop, so d_rows and k_num
        ' count the same rows.
        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                d_rows += 1
            End If
        Next
        ' k_d is the number of newest draws to show: 50 by default, d_rows for the all option, or
        ' the typed number. Val returns 0 for text that is not a number, and then no rows are
        ' shown.
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            k_d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            k_d = d_rows
        Else
            k_d = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' One bar step is taken per 100 source rows. For example, 250 rows give Maximum 3, and the
        ' bar reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For i = 0 To Dgw_d.RowCount - 1
            k_bar += 1 : issue_z = "" : issue_d = "" : k_k = 0
            ' T_bai holds the previous non-empty draw's slice, because an empty previous row
            ' leaves it unchanged. Before the first draw it is "000".
            If i > 0 Then
                If Not Dgw_d.Rows(i - 1).Cells(1).Value.ToString = vbNullString Then T_bai = Mid(Dgw_d.Rows(i - 1).Cells(1).Value, m, n)
            End If
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                k_num += 1 : issue_z = Dgw_d.Rows(i).Cells(0).Value : issue_d = Mid(Dgw_d.Rows(i).Cells(1).Value, m, n)
                Dim k_ysum(5) As Integer
                ' Each count ranges from 0 to the slice length, at most 3. A non-digit character
                ' has Val 0, so it counts as even, as not above 4 and as divisible by 3.
                For j = 1 To issue_d.Length
                    Dim Val_j As Integer = Val(Mid(issue_d, j, 1))
                    If Val_j Mod 2 = 1 Then k_ysum(0) += 1
                    If KFun.F_zh_int(Val_j) = 1 Then k_ysum(1) += 1
                    If Val_j > 4 Then k_ysum(2) += 1
                    If Val_j = 1 Or Val_j = 2 Or Val_j = 5 Or Val_j = 8 Or Val_j = 9 Then k_ysum(4) += 1
                    If Val_j Mod 3 = 0 Then k_ysum(5) += 1
                Next j
                ' F_TSame compares this draw with the previous one. Its result indexes four-slot
                ' arrays, so it must lie between 0 and 3.
                k_ysum(3) = F_TSame(T_bai, issue_d)
                ' The longest absence is taken before the gap is overwritten, so it holds the run
                ' the current hit just ended. Example: a count hit at draws 1 and 5 has gaps 1, 2,
                ' 3 in draws 2-4, and draw 5 records 3. A gap still open after the last draw is
                ' taken into these maxima before they are shown.
                If l_c(k_ysum(0)) >= lw_c(k_ysum(0)) Then lw_c(k_ysum(0)) = l_c(k_ysum(0))
                If l_i(k_ysum(1)) >= lw_i(k_ysum(1)) Then lw_i(k_ysum(1)) = l_i(k_ysum(1))
                If l_z(k_ysum(2)) >= lw_z(k_ysum(2)) Then lw_z(k_ysum(2)) = l_z(k_ysum(2))
                If l_h(k_ysum(3)) >= lw_h(k_ysum(3)) Then lw_h(k_ysum(3)) = l_h(k_ysum(3))
                If l_y(k_ysum(4)) >= lw_y(k_ysum(4)) Then lw_y(k_ysum(4)) = l_y(k_ysum(4))
                If l_s(k_ysum(5)) >= lw_s(k_ysum(5)) Then lw_s(k_ysum(5)) = l_s(k_ysum(5))
                ' Each hit slot is marked with KW so that the loop below can tell it apart. That
                ' loop resets marked slots to 0 and adds 1 to every other slot. For example, "357"
                ' has three odd digits, so l_c(3) becomes 0 and l_c(0) to l_c(2) each grow by one.
                l_c(k_ysum(0)) = KW : l_i(k_ysum(1)) = KW : l_z(k_ysum(2)) = KW : l_h(k_ysum(3)) = KW
                l_y(k_ysum(4)) = KW : l_s(k_ysum(5)) = KW

                For j = 0 To 3
                    If l_c(j) <> KW Then
                        l_c(j) = l_c(j) + 1
                    Else
                        l_c(j) = 0
                    End If
                    If l_i(j) <> KW Then
                        l_i(j) = l_i(j) + 1
                    Else
                        l_i(j) = 0
                    End If
                    If l_z(j) <> KW Then
                        l_z(j) = l_z(j) + 1
                    Else
                        l_z(j) = 0
                    End If
                    If l_h(j) <> KW Then
                        l_h(j) = l_h(j) + 1
                    Else
                        l_h(j) = 0
                    End If
                    If l_y(j) <> KW Then
                        l_y(j) = l_y(j) + 1
                    Else
                        l_y(j) = 0
                    End If
                    If l_s(j) <> KW Then
                        l_s(j) = l_s(j) + 1
                    Else
                        l_s(j) = 0
                    End If
                Next j

                ' The row is shown only if it is one of the last k_d counted draws. For example,
                ' with d_rows=120 and k_d=50, draws 71-120 are shown. If k_d is at least d_rows,
                ' every draw is shown.
                If k_num > (d_rows - k_d) Then
                    k_rows += 1 : Dgw_v.Rows.Add(New Object() {issue_z, issue_d})
                    For j = 0 To 3
                        ' A zero gap means the current draw hit this count. Such a cell shows "●"
                        ' in its group colour and adds to ly_. Any other cell shows the gap in the
                        ' column's gray.
                        If l_c(j) = 0 Then ly_c(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 2).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 2).Style.ForeColor = Color.SeaGreen Else Dgw_v.Rows(k_rows - 1).Cells(j + 2).Value = l_c(j)
                        If l_i(j) = 0 Then ly_i(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 6).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 6).Style.ForeColor = Color.Blue Else Dgw_v.Rows(k_rows - 1).Cells(j + 6).Value = l_i(j)
                        If l_z(j) = 0 Then ly_z(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 10).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 10).Style.ForeColor = Color.Red Else Dgw_v.Rows(k_rows - 1).Cells(j + 10).Value = l_z(j)
                        If l_h(j) = 0 Then ly_h(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 14).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 14).Style.ForeColor = Color.Black Else Dgw_v.Rows(k_rows - 1).Cells(j + 14).Value = l_h(j)
                        If l_y(j) = 0 Then ly_y(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 18).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 18).Style.ForeColor = Color.LightSeaGreen Else Dgw_v.Rows(k_rows - 1).Cells(j + 18).Value = l_y(j)
                        If l_s(j) = 0 Then ly_s(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 22).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 22).Style.ForeColor = Color.BlueViolet Else Dgw_v.Rows(k_rows - 1).Cells(j + 22).Value = l_s(j)
                    Next j
                End If
            End If

            ' k_bar counts every source row, including those with empty results, to match the
            ' Maximum set above.
            If k_bar Mod 100 = 0 Then bar_add += 1 : Bar.Value = bar_add
        Next i
        Bar.Value = 0 : Bar.Visible = False

        ' The first of these two rows keeps the column defaults. The styling below applies only to
        ' the second row, whose column 1 holds the number of displayed rows.
        Dgw_v.Rows.Add(New Object() {"开奖期", "可模拟"}) : Dgw_v.Rows.Add(New Object() {"统计期", k_rows})
        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        For j = 6 To 9
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 8).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 16).Style.ForeColor = Color.Red
        Next j
        For j = 0 To 3
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 2).Value = j.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 6).Value = j.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 10).Value = j.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 14).Value = j.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 18).Value = j.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 22).Value = j.ToString
        Next j

        ' Hit totals cover displayed rows only, while the longest-gap row below covers every draw
        ' processed.
        Dgw_v.Rows.Add(New Object() {"", "次数→"})
        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next
        For j = 6 To 9
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 8).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 16).Style.ForeColor = Color.Red
        Next j
        For j = 0 To 3
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 2).Value = ly_c(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 6).Value = ly_i(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 10).Value = ly_z(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 14).Value = ly_h(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 18).Value = ly_y(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 22).Value = ly_s(j)
        Next j

        Dgw_v.Rows.Add(New Object() {"最大遗漏"})
        For j = 0 To 3
            If l_c(j) > lw_c(j) Then lw_c(j) = l_c(j)
            If l_i(j) > lw_i(j) Then lw_i(j) = l_i(j)
            If l_z(j) > lw_z(j) Then lw_z(j) = l_z(j)
            If l_h(j) > lw_h(j) Then lw_h(j) = l_h(j)
            If l_y(j) > lw_y(j) Then lw_y(j) = l_y(j)
            If l_s(j) > lw_s(j) Then lw_s(j) = l_s(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 2).Value = lw_c(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 6).Value = lw_i(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 10).Value = lw_z(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 14).Value = lw_h(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 18).Value = lw_y(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 22).Value = lw_s(j)
        Next j
        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next
        ' Four rows were just added, so RowCount is above zero here. Selecting the last row
        ' scrolls the grid to the summary.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub

    ''' <summary>
    ''' Uses the same window, gap and summary scheme as S_3x_zshi_nums, but tracks one outcome per
    ''' draw, the F_cal_link type, instead of six counts.
    ''' </summary>
    Private Sub S_3x_zshi_link()
        Dim i As Integer, m As Integer, n As Integer
        Dim d_rows As Integer = 0, k_d As Integer = 0, k_num As Integer = 0
        Dim j As Integer
        Dim bar_add As Integer = 0, k_bar As Integer = 0
        Dim k_rows As Integer = 0, k_k As Integer = 0
        Dim issue_z As String = "", issue_d As String = ""

        ' Six slots, one per type in T_: ln holds current gaps, lw the longest gap over every
        ' draw, and ly the hits among displayed rows.
        Dim ln(5) As Integer, lw(5) As Integer, ly(5) As Integer
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            m = 1
            n = 3
        Else
            m = 3
            n = 3
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' The grid has nine columns: issue, result, the draw's type name, then one gap column for
        ' each of the six types in T_ order.
        Dim txtCols(8) As DataGridViewTextBoxColumn
        For i = 0 To txtCols.Length - 1
            txtCols(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(txtCols(i))
        Next i

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(1).DividerWidth = 1 : Dgw_v.Columns(2).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise : Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque : Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果" : Dgw_v.Columns(2).HeaderText = "连号类型"

        ' The same labels serve as column headers, as the type text in column 2 of each row, and
        ' in the summary row. Their order must therefore match the indices F_cal_link returns.
        Dim T_(5) As String
        T_(0) = "不  连" : T_(1) = "组三连" : T_(2) = "百十连" : T_(3) = "十个连" : T_(4) = "百个连" : T_(5) = "三  连"
        For i = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).HeaderText = T_(i - 3)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next i

        Dim Sortorder As ComponentModel.ListSortDirection
        Sortorder = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), Sortorder)

        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                d_rows += 1
            End If
        Next
        If Cmb_d_q.Text = vbNullString Or Cmb_d_q.Text = "-----" Then
            k_d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            k_d = d_rows
        Else
            k_d = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For i = 0 To Dgw_d.RowCount - 1
            k_bar += 1 : issue_z = "" : issue_d = "" : k_k = 0
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then
                k_num += 1 : issue_z = Dgw_d.Rows(i).Cells(0).Value : issue_d = Mid(Dgw_d.Rows(i).Cells(1).Value, m, n)
                ' k_k indexes T_, ln, lw and ly, so F_cal_link must return a value from 0 to 5.
                k_k = Fm_main.F_cal_link(issue_d)
                ' The longest gap is recorded before the slot is overwritten, in the same way as
                ' the six-count routine.
                If ln(k_k) >= lw(k_k) Then lw(k_k) = ln(k_k)
                ln(k_k) = KW
                ' Only one slot is hit per draw. After this loop that slot is 0, and every other
                ' slot has grown by one.
                For j = 0 To ln.Length - 1
                    If ln(j) <> KW Then
                        ln(j) = ln(j) + 1
                    Else
                        ln(j) = 0
                    End If
                Next j

                If k_num > (d_rows - k_d) Then
                    k_rows += 1 : Dgw_v.Rows.Add(New Object() {issue_z, issue_d, T_(k_k)})
                    For j = 0 To ln.Length - 1
                        If ln(j) = 0 Then
                            ly(j) += 1 : Dgw_v.Rows(k_rows - 1).Cells(j + 3).Value = "●" : Dgw_v.Rows(k_rows - 1).Cells(j + 3).Style.ForeColor = Color.Blue
                        Else
                            ' Gaps above 358 are shown as "○" instead of a number. ln and lw still
                            ' keep the full count, so the longest-gap row reports the real value.
                            If ln(j) > 358 Then
                                Dgw_v.Rows(k_rows - 1).Cells(j + 3).Value = "○"
                            Else
                                Dgw_v.Rows(k_rows - 1).Cells(j + 3).Value = ln(j)
                            End If
                        End If
                    Next
                End If
            End If

            If k_bar Mod 100 = 0 Then bar_add += 1 : Bar.Value = bar_add
        Next i
        Bar.Value = 0 : Bar.Visible = False

        ' Column 1 of the second row gets the number of displayed draws, and the type columns
        ' repeat the T_ labels.
        Dgw_v.Rows.Add(New Object() {"开奖期", "可模拟"}) : Dgw_v.Rows.Add(New Object() {"统计期", k_rows})
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = T_(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next

        Dgw_v.Rows.Add(New Object() {"", "次数→"})
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = ly(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next

        ' A gap still open after the last draw can exceed every gap closed earlier, so it is
        ' folded into lw before display.
        Dgw_v.Rows.Add(New Object() {"最大遗漏"})
        For i = 3 To Dgw_v.ColumnCount - 1
            If ln(i - 3) > lw(i - 3) Then lw(i - 3) = ln(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = lw(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next
        ' RowCount is always above zero after the summary rows, so the last row is always
        ' selected.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
End Class
