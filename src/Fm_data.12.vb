' Builds a gap chart in the Dgw_v grid from the three-digit draws listed in Dgw_d. S_3x_zshi_012
' sorts each draw into one of the 27 patterns "000"–"222" named in its headers, using the index
' F_TxtYS returns. S_3x_zshi_DWxt follows each digit position separately through a two-way split
' chosen by s. Both methods read every filled Dgw_d row in order, so the gap counters reflect the
' whole history, but they add grid rows only for the last Q_count draws chosen in Cmb_d_q. Each
' rebuilds Dgw_v from scratch, then appends summary rows for hit counts and longest gaps and
' scrolls to the bottom.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "三星注数012路"
    ''' <summary>
    ''' Per pattern, QU holds the draws since its last hit, QL its longest finished gap and QU_M its
    ''' hits in the displayed window.
    ''' </summary>
    Private Sub S_3x_zshi_012()
        Dim Rn, R_st, R_end As Integer
        Dim R_count, Q_count, X_Count, Kk As Integer
        Dim Y_sum, Y_row, D_row, kC As Integer
        Dim Qh, Jg As String
        Dim QU(26), QL(26), QU_M(26) As Integer
        Qh = "" : Jg = "" : kC = 0

        ' Mid(text, R_st, R_end) takes R_end characters starting at R_st: the first three
        ' characters of the result for the listed klot values, otherwise characters 3 to 5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then  '时时彩，福彩3D，排列三，天津十分彩
            R_st = 1 : R_end = 3
        Else
            R_st = 3 : R_end = 3
        End If

        ' Clearing both rows and columns drops any layout left by another chart before the 30
        ' columns for this one are added.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        Dim Dgc(29) As DataGridViewTextBoxColumn        ' 设置 DGW 表头
        For Rn = 0 To Dgc.Length - 1
            Dgc(Rn) = New DataGridViewTextBoxColumn
            Me.Dgw_v.Columns.Add(Dgc(Rn))
        Next

        Dgw_v.Columns(0).Width = 60
        Dgw_v.Columns(1).Width = 50
        Dgw_v.Columns(2).Width = 55
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        ' Dividers after columns 11 and 20 split the pattern columns into groups of nine by first
        ' digit: columns 3–11 hold 000–022, 12–20 hold 100–122 and 21–29 hold 200–222.
        Dgw_v.Columns(11).DividerWidth = 1
        Dgw_v.Columns(20).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "除3余数"

        ' Index i holds i written in base 3, so the pattern index Kk and column Kk + 3 line up;
        ' for example "102" = 1·9 + 0·3 + 2 = 11 sits in column 14.
        Dim S_3x_format(26) As String               ' 设置 DGW 表头
        S_3x_format(0) = "000" : S_3x_format(1) = "001" : S_3x_format(2) = "002"
        S_3x_format(3) = "010" : S_3x_format(4) = "011" : S_3x_format(5) = "012"
        S_3x_format(6) = "020" : S_3x_format(7) = "021" : S_3x_format(8) = "022"
        S_3x_format(9) = "100" : S_3x_format(10) = "101" : S_3x_format(11) = "102"
        S_3x_format(12) = "110" : S_3x_format(13) = "111" : S_3x_format(14) = "112"
        S_3x_format(15) = "120" : S_3x_format(16) = "121" : S_3x_format(17) = "122"
        S_3x_format(18) = "200" : S_3x_format(19) = "201" : S_3x_format(20) = "202"
        S_3x_format(21) = "210" : S_3x_format(22) = "211" : S_3x_format(23) = "212"
        S_3x_format(24) = "220" : S_3x_format(25) = "221" : S_3x_format(26) = "222"
        For Rn = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(Rn).HeaderText = S_3x_format(Rn - 3)
            Dgw_v.Columns(Rn).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For Rn = 0 To Dgw_v.ColumnCount - 1             '禁止列标头排序
            Dgw_v.Columns(Rn).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim order As System.ComponentModel.ListSortDirection        ' 把 DGW  按升序排列
        order = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), order)

        For Rn = 0 To Dgw_d.RowCount - 1
            ' A row counts as a draw when its result text is non-empty, since in VB comparing a
            ' String with Nothing is the same as comparing it with "". Y_sum is the total number
            ' of draws.
            If Dgw_d.Rows(Rn).Cells(1).Value.ToString <> Nothing Then Y_sum += 1
        Next
        ' Empty or "-----" shows 50 draws, "全部" shows all of them, and other text goes through
        ' Val; text that does not start with a number gives 0, so no draw rows are shown.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then                        '查询期数
            Q_count = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Q_count = Y_sum
        Else
            Q_count = CInt(Val(Cmb_d_q.Text))
        End If

        Bar.Value = 0                                               '初始化Bar
        ' Int floors the Double from "/": with 250 rows the maximum is Int(2.5) + 1 = 3, and the
        ' bar is stepped once per 100 rows read.
        Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For Rn = 0 To Dgw_d.RowCount - 1
            kC += 1
            Qh = "" : Jg = "" : Kk = 0
            ' This uses the same test as the counting pass, so Y_row climbs to exactly Y_sum and
            ' the display window below matches the count.
            If Dgw_d.Rows(Rn).Cells(1).Value.ToString <> Nothing Then
                Y_row += 1
                Qh = CType(Dgw_d.Rows(Rn).Cells(0).Value, String)
                Jg = Mid(CType(Dgw_d.Rows(Rn).Cells(1).Value, String), R_st, R_end)
                ' Kk indexes QU, QL, QU_M and S_3x_format, so it must fall in 0–26.
                Kk = F_TxtYS(Jg)                                    ' 计算 3 除余数,返回位置值
                '设置km[]数最后遗漏大小
                If QU(Kk) >= QL(Kk) Then QL(Kk) = QU(Kk)
                '设置qu波动数
                QU(Kk) = KW                                                 '设置波动数(余数值)
                ' Entries equal to KW, including the pattern just hit, reset to 0, and the rest
                ' grow by one. A pattern hit three draws ago therefore reads 3, and the value QL
                ' picks up at the next hit is that count.
                For X_Count = 0 To QU.Length - 1
                    If QU(X_Count) <> KW Then
                        QU(X_Count) += 1
                    Else
                        QU(X_Count) = 0
                    End If
                Next
                ' Only the last Q_count draws are shown: with Y_sum = 120 and Q_count = 50, draws
                ' 71–120 get rows, while draws 1–70 only feed the counters.
                If Y_row > (Y_sum - Q_count) Then
                    D_row += 1
                    ' D_row counts the rows added since the grid was emptied, so D_row - 1 is the
                    ' row just added.
                    Dgw_v.Rows.Add(Qh, Jg, S_3x_format(Kk))         ' 把其他数据添加到Dgw_v
                    For X_Count = 0 To QU.Length - 1
                        If QU(X_Count) = 0 Then                             ' 遗漏期数赋值
                            ' Hit counts cover only the displayed rows. Longest gaps cover every
                            ' row, the gap still open at the last draw included.
                            QU_M(X_Count) += 1
                            Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = "●"
                            Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Style.ForeColor = Color.Blue
                        Else
                            ' Gaps above 358 show as a hollow circle instead of a number.
                            If QU(X_Count) > 358 Then
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = "○"
                            Else
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = QU(X_Count)
                            End If
                        End If
                    Next
                End If
            End If
            ' kC counts every Dgw_d row, empty ones included, to match the bar maximum set above.
            If kC Mod 100 = 0 Then
                R_count += 1
                Bar.Value = R_count
            End If
        Next

        Bar.Value = 0 : Bar.Visible = False

        ' The summary rows are appended after the draw rows; "统计期" carries D_row, the number of
        ' draws shown.
        Dgw_v.Rows.Add("开奖期", "可模拟")                        ' 统计结果写入 DGW 表最后
        Dgw_v.Rows.Add("统计期", D_row)

        For Rn = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Value = S_3x_format(Rn - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.Gainsboro
        Next

        ' Each pattern column gets its QU_M total.
        Dgw_v.Rows.Add("", "次数→")                              ' 遗漏统计结果写入 DGW 表最后
        For Rn = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Value = QU_M(Rn - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.PaleGreen
        Next

        Dgw_v.Rows.Add("最大遗漏")                               ' 最大遗漏写入 DGW 表最后
        For Rn = 3 To Dgw_v.ColumnCount - 1
            ' Folding in the gap still open after the last draw means a pattern not hit since its
            ' last appearance reports its current gap as the longest.
            If QU(Rn - 3) > QL(Rn - 3) Then QL(Rn - 3) = QU(Rn - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Value = QL(Rn - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.Khaki
        Next
        ' Making a cell of the last row current scrolls the grid to the summary rows.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)     '滚到最后一行
    End Sub
#End Region
#Region "三星定位DX012"
    ''' <summary>
    ''' s picks the split (0 = size, 1 = odd/even, 2 = the KFun.F_zh_str split) and must be 0, 1 or
    ''' 2, because it indexes DW_Form.
    ''' </summary>
    Private Sub S_3x_zshi_DWxt(ByVal s As Integer)
        Dim Rn, R_st, R_end As Integer
        Dim R_count, Q_count, X_Count, Kk As Integer
        Dim Y_sum, Y_row, D_row, kC As Integer
        Dim Qh, Jg As String
        ' The array names are reused with different roles from the 27-pattern chart: QU, QL and
        ' QU_M hold the current gaps for the hundreds, tens and units digits, and the index is the
        ' state 0 or 1. Wq_U, Wq_L and Wq_M hold the longest gaps, and Dw_U, Dw_L and Dw_M hold
        ' the hit counts in the window.
        Dim QU(1), QL(1), QU_M(1), Wq_U(1), Wq_L(1), Wq_M(1) As Integer
        Dim Dw_U(1), Dw_L(1), Dw_M(1) As Integer
        Qh = "" : Jg = "" : kC = 0

        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then  '时时彩，福彩3D，排列三，天津十分彩
            R_st = 1 : R_end = 3
        Else
            R_st = 3 : R_end = 3
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        Dim Dgc(8) As DataGridViewTextBoxColumn        ' 设置 DGW 表头
        For Rn = 0 To Dgc.Length - 1
            Dgc(Rn) = New DataGridViewTextBoxColumn
            Me.Dgw_v.Columns.Add(Dgc(Rn))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        ' Columns 3–4 hold the hundreds digit, 5–6 the tens and 7–8 the units, and the dividers
        ' after columns 2, 4 and 6 separate them.
        Dgw_v.Columns(4).DividerWidth = 2
        Dgw_v.Columns(6).DividerWidth = 2
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dim DW_Form() As String = {"定位大小", "定位奇偶", "定位质合"}
        Dgw_v.Columns(2).HeaderText = DW_Form(s)
        ' The label for column 2 is chosen by the index that F_TxtDX, F_TxtJR or F_TxtZH returns
        ' when a row is displayed, not by DY.
        Dim DX_form(7) As String
        If s = 0 Then
            DX_form(0) = "大大大" : DX_form(1) = "大大小"
            DX_form(2) = "大小大" : DX_form(3) = "大小小"
            DX_form(4) = "小大大" : DX_form(5) = "小大小"
            DX_form(6) = "小小大" : DX_form(7) = "小小小"
        Else
            If s = 1 Then
                DX_form(0) = "奇奇奇" : DX_form(1) = "奇奇偶"
                DX_form(2) = "奇偶奇" : DX_form(3) = "奇偶偶"
                DX_form(4) = "偶奇奇" : DX_form(5) = "偶奇偶"
                DX_form(6) = "偶偶奇" : DX_form(7) = "偶偶偶"
            Else
                DX_form(0) = "质质质" : DX_form(1) = "质质合"
                DX_form(2) = "质合质" : DX_form(3) = "质合合"
                DX_form(4) = "合质质" : DX_form(5) = "合质合"
                DX_form(6) = "合合质" : DX_form(7) = "合合合"
            End If
        End If

        ' An even index labels state 0 and an odd index labels state 1. This matches DY: for s = 0
        ' a digit below 5 is 0 (小), and for s = 1 Mod 2 gives 1 for odd (奇).
        Dim ZH_format(5) As String
        If s = 0 Then
            ZH_format(0) = "[百]小" : ZH_format(1) = "大"
            ZH_format(2) = "[十]小" : ZH_format(3) = "大"
            ZH_format(4) = "[个]小" : ZH_format(5) = "大"
        ElseIf s = 1 Then
            ZH_format(0) = "[百]偶" : ZH_format(1) = "奇"
            ZH_format(2) = "[十]偶" : ZH_format(3) = "奇"
            ZH_format(4) = "[个]偶" : ZH_format(5) = "奇"
        Else
            ZH_format(0) = "[百]合" : ZH_format(1) = "质"
            ZH_format(2) = "[十]合" : ZH_format(3) = "质"
            ZH_format(4) = "[个]合" : ZH_format(5) = "质"
        End If

        For Rn = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(Rn).HeaderText = ZH_format(Rn - 3)
            Dgw_v.Columns(Rn).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' The tens columns are shaded so that the middle position stands out.
        For Rn = 5 To 6
            Dgw_v.Columns(Rn).DefaultCellStyle.BackColor = Color.LightBlue
        Next


        For Rn = 0 To Dgw_v.ColumnCount - 1             '禁止列标头排序
            Dgw_v.Columns(Rn).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim order As System.ComponentModel.ListSortDirection        ' 把 DGW  按升序排列
        order = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), order)

        For Rn = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(Rn).Cells(1).Value.ToString <> Nothing Then Y_sum += 1
        Next
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then                        '查询期数
            Q_count = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Q_count = Y_sum
        Else
            Q_count = CInt(Val(Cmb_d_q.Text))
        End If

        Bar.Value = 0                                               '初始化Bar
        Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For Rn = 0 To Dgw_d.RowCount - 1
            kC += 1
            Qh = "" : Jg = "" : Kk = 0
            If Dgw_d.Rows(Rn).Cells(1).Value.ToString <> Nothing Then
                Y_row += 1
                Qh = CType(Dgw_d.Rows(Rn).Cells(0).Value, String)
                Jg = Mid(CType(Dgw_d.Rows(Rn).Cells(1).Value, String), R_st, R_end)
                ' Each digit of Jg becomes 0 or 1. With s = 0, "283" gives 0, 1, 0, and with s = 1
                ' it gives 0, 0, 1. If Jg has fewer than three characters, the missing slots stay
                ' 0.
                Dim DY(2) As Integer
                If s = 0 Then
                    For X_Count = 1 To Jg.Length
                        If Val(Mid(Jg, X_Count, 1)) < 5 Then
                            DY(X_Count - 1) = 0
                        Else
                            DY(X_Count - 1) = 1
                        End If
                    Next
                ElseIf s = 1 Then
                    For X_Count = 1 To Jg.Length
                        DY(X_Count - 1) = Val(Mid(Jg, X_Count, 1)) Mod 2
                    Next
                Else
                    For X_Count = 1 To Jg.Length
                        DY(X_Count - 1) = KFun.F_zh_str(Mid(Jg, X_Count, 1))
                    Next
                End If
                ' Each position's longest gap is recorded from the state now being hit, before
                ' that state's counter is reset.
                If QU(DY(0)) >= Wq_U(DY(0)) Then Wq_U(DY(0)) = QU(DY(0))
                If QL(DY(1)) >= Wq_L(DY(1)) Then Wq_L(DY(1)) = QL(DY(1))
                If QU_M(DY(2)) >= Wq_M(DY(2)) Then Wq_M(DY(2)) = QU_M(DY(2))
                QU(DY(0)) = KW : QL(DY(1)) = KW : QU_M(DY(2)) = KW
                '设置qu波动数
                For X_Count = 0 To 1
                    ' The same reset-or-increment rule as in S_3x_zshi_012 runs for all three
                    ' positions, so after each draw the state just hit reads 0 in every position.
                    If QU(X_Count) <> KW Then
                        QU(X_Count) += 1
                    Else
                        QU(X_Count) = 0
                    End If
                    If QL(X_Count) <> KW Then
                        QL(X_Count) += 1
                    Else
                        QL(X_Count) = 0
                    End If
                    If QU_M(X_Count) <> KW Then
                        QU_M(X_Count) += 1
                    Else
                        QU_M(X_Count) = 0
                    End If
                Next
                ' The display window works the same way as in S_3x_zshi_012; earlier draws only
                ' advance the counters.
                If Y_row > (Y_sum - Q_count) Then
                    D_row += 1
                    ' Kk must fall in 0–7, because it indexes DX_form.
                    If s = 0 Then
                        Kk = F_TxtDX(Jg)
                    Else
                        If s = 1 Then
                            Kk = F_TxtJR(Jg)
                        Else
                            Kk = F_TxtZH(Jg)
                        End If
                    End If
                    Dgw_v.Rows.Add(Qh, Jg, DX_form(Kk))         ' 把其他数据添加到Dgw_v
                    For X_Count = 0 To 1
                        ' Column X + 3 is the hundreds digit in state X; the tens and units follow
                        ' at X + 5 and X + 7.
                        If QU(X_Count) = 0 Then
                            Dw_U(X_Count) += 1
                            Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = "●"
                        Else
                            If QU(X_Count) > 358 Then
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = "○"
                            Else
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 3).Value = QU(X_Count)
                            End If
                        End If
                        If QL(X_Count) = 0 Then
                            Dw_L(X_Count) += 1
                            Dgw_v.Rows(D_row - 1).Cells(X_Count + 5).Value = "●"
                        Else
                            If QL(X_Count) > 358 Then
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 5).Value = "○"
                            Else
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 5).Value = QL(X_Count)
                            End If
                        End If
                        If QU_M(X_Count) = 0 Then
                            Dw_M(X_Count) += 1
                            Dgw_v.Rows(D_row - 1).Cells(X_Count + 7).Value = "●"
                        Else
                            If QU_M(X_Count) > 358 Then
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 7).Value = "○"
                            Else
                                Dgw_v.Rows(D_row - 1).Cells(X_Count + 7).Value = QU_M(X_Count)
                            End If
                        End If
                    Next
                End If
            End If
            If kC Mod 100 = 0 Then
                R_count += 1
                Bar.Value = R_count
            End If
        Next
        ' This runs before any summary row exists, so only draw rows are coloured; every cell in
        ' columns 3–8 was filled above. X steps through 3, 5 and 7: state-0 hits turn red and
        ' state-1 hits turn blue.
        For Rn = 0 To Dgw_v.RowCount - 1
            For X_Count = 3 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(Rn).Cells(X_Count).Value.ToString = "●" Then Dgw_v.Rows(Rn).Cells(X_Count).Style.ForeColor = Color.Red
                If Dgw_v.Rows(Rn).Cells(X_Count + 1).Value.ToString = "●" Then Dgw_v.Rows(Rn).Cells(X_Count + 1).Style.ForeColor = Color.Blue
            Next
        Next
        Bar.Value = 0 : Bar.Visible = False

        ' The summary rows follow the same layout as the 27-pattern chart, but each value is
        ' placed pair by pair for the three positions.
        Dgw_v.Rows.Add("开奖期", "可模拟")                        ' 统计结果写入 DGW 表最后
        Dgw_v.Rows.Add("统计期", D_row)

        For Rn = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.Gainsboro
        Next
        ' The tens columns use red text in the summary rows, matching the shading of the columns
        ' above.
        For Rn = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Red
        Next
        For Rn = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 3).Value = ZH_format(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 5).Value = ZH_format(Rn + 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 7).Value = ZH_format(Rn + 4)
        Next

        Dgw_v.Rows.Add("", "次数→")                              ' 遗漏统计结果写入 DGW 表最后
        For Rn = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.PaleGreen
        Next
        For Rn = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Red
        Next
        For Rn = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 3).Value = Dw_U(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 5).Value = Dw_L(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 7).Value = Dw_M(Rn)
        Next

        Dgw_v.Rows.Add("最大遗漏")                               ' 最大遗漏写入 DGW 表最后
        For Rn = 0 To 1
            ' The gap still open after the last draw counts toward each state's longest gap, as in
            ' S_3x_zshi_012.
            If QU(Rn) > Wq_U(Rn) Then Wq_U(Rn) = QU(Rn)
            If QL(Rn) > Wq_L(Rn) Then Wq_L(Rn) = QL(Rn)
            If QU_M(Rn) > Wq_M(Rn) Then Wq_M(Rn) = QU_M(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 3).Value = Wq_U(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 5).Value = Wq_L(Rn)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn + 7).Value = Wq_M(Rn)
        Next
        For Rn = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(Rn).Style.BackColor = Color.Khaki
        Next
        ' Making a cell of the last row current scrolls the grid to the summary rows.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)     '滚到最后一行
    End Sub
#End Region

End Class
