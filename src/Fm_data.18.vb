' Fills the Dgw_v grid with digit-gap tables built from the draw history in Dgw_d, using one
' routine per view. Both routines read the issue (column 0) and the result string (column 1) of
' each non-empty Dgw_d row in order. Each keeps a ten-slot count of draws since every value last
' hit, and shows only the last N counted draws, where N comes from Cmb_d_q. Each then appends
' footer rows with value labels, hit counts and longest gaps. The shared Bar progress bar is shown
' during the scan and hidden afterwards, and both routines depend on the form fields klot and KW.
Imports System.ComponentModel
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "XX"

    ''' <summary>
    ''' Builds a table of the value KFun.F_bianju returns for a three-character slice of each
    ''' result, treated as a value from 0 to 9, with the gap since each value last appeared.
    ''' </summary>
    Private Sub S_3x_bianju()
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim H_kj_sq As String = ""
        Dim H_jg As String = ""
        Dim i, m As Integer
        Dim H_col_k As Integer
        ' When klot is 2, 4, 6, 8 or 10, the slice is characters 3 to 5. For every other klot it
        ' is characters 1 to 3.
        If (klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10) Then
            H_col_k = 3
        Else
            H_col_k = 1
        End If
        ' Thirteen columns: issue, result, computed value, then one column per value 0 to 9 at
        ' columns 3 to 12.
        Dim colum(12) As DataGridViewTextBoxColumn
        Dim H_S_jl As Integer
        Dim H_bj As Integer
        Dim s As ListSortDirection
        For i = 0 To colum.Length - 1
            colum(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(colum(i))
        Next
        Dgw_v.Columns.Item(0).Width = 65
        Dgw_v.Columns.Item(1).Width = 65
        Dgw_v.Columns.Item(2).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns.Item(0).DividerWidth = 1
        Dgw_v.Columns.Item(1).DividerWidth = 1
        Dgw_v.Columns.Item(2).DividerWidth = 1
        Dgw_v.Columns.Item(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns.Item(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns.Item(0).HeaderText = "期号"
        Dgw_v.Columns.Item(1).HeaderText = "开奖结果"
        Dgw_v.Columns.Item(2).HeaderText = "边距"
        Dgw_v.Columns.Item(2).DividerWidth = 1
        Dgw_v.Columns.Item(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns.Item(2).DefaultCellStyle.ForeColor = Color.Blue
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns.Item(i).HeaderText = (i - 3).ToString
            Dgw_v.Columns.Item(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        Dim H_ds As Integer = 0
        Dim H_Jsq As Integer = 0
        Dim H_sj As Integer
        Dim H_yl As Integer = 0
        Dim H_b As Integer = 0
        H_S_jl = 0
        H_bj = 0
        ' H_ds counts rows with non-empty result text, because VB treats a string comparison with
        ' Nothing as a comparison with the empty string. Every row's column-1 value must be
        ' non-null, since ToString is called on it.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> Nothing Then H_ds = H_ds + 1
        Next
        ' H_sj is the window size: 50 when the box is blank or "-----", every counted row for
        ' "全部", and otherwise Val of the text. Text that is not a number gives 0, and then no rows
        ' are shown.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            H_sj = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            H_sj = H_ds
        Else
            H_sj = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' Bar advances once per 100 scanned rows. For example, 250 rows give a maximum of 3 and a
        ' final value of 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        Dim H_TjNum(9) As Integer       '遗漏数组
        Dim H_Tjmax(9) As Integer       '最大遗漏数组
        Dim H_TjCX(9) As Integer        '出现数组
        For i = 0 To Dgw_d.RowCount - 1
            H_bj = 0
            H_b = H_b + 1
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> Nothing Then
                H_Jsq = H_Jsq + 1
                H_kj_sq = Dgw_d.Rows.Item(i).Cells(0).Value
                H_jg = Mid(Dgw_d.Rows.Item(i).Cells(1).Value.ToString, H_col_k, 3)
                ' H_bj indexes the ten-slot arrays, so F_bianju must return a value from 0 to 9
                ' here.
                H_bj = KFun.F_bianju(H_jg)
                ' The slot still holds the gap before this hit, so the longest gap is recorded
                ' before the slot is reset. A gap still open at the end is taken in below.
                If H_TjNum(H_bj) >= H_Tjmax(H_bj) Then H_Tjmax(H_bj) = H_TjNum(H_bj)
                ' Marking the hit slot with KW lets the next loop tell it apart: every other slot
                ' grows by one and the marked slot restarts at 0. For example, slots [2,0,5] with
                ' a hit on slot 2 become [3,1,0]. Slots that are never hit count up from 0
                ' starting at the first row.
                H_TjNum(H_bj) = KW
                For m = 0 To H_TjNum.Length - 1
                    If H_TjNum(m) <> KW Then
                        H_TjNum(m) = H_TjNum(m) + 1
                    Else
                        H_TjNum(m) = 0
                    End If
                Next
                ' Only the last H_sj counted draws are shown. With H_ds=120 and H_sj=50, counted
                ' rows 71 to 120 qualify. An H_sj at or above H_ds shows every row.
                If H_Jsq > H_ds - H_sj Then
                    H_S_jl = H_S_jl + 1
                    Dgw_v.Rows.Add(H_kj_sq, H_jg, H_bj)
                    For m = 0 To H_TjNum.Length - 1
                        If H_TjNum(m) = 0 Then
                            H_TjCX(m) = H_TjCX(m) + 1
                            ' Row index H_S_jl - 1 is the row just added, because the grid was
                            ' emptied and rows are appended in scan order.
                            Dgw_v.Rows.Item(H_S_jl - 1).Cells(m + 3).Value = "●"
                            Dgw_v.Rows.Item(H_S_jl - 1).Cells(m + 3).Style.ForeColor = Color.Red
                        Else
                            ' Gaps of 358 or more are shown as "○" instead of a number.
                            If H_TjNum(m) < 358 Then
                                Dgw_v.Rows.Item(H_S_jl - 1).Cells(m + 3).Value = H_TjNum(m)
                            Else
                                Dgw_v.Rows.Item(H_S_jl - 1).Cells(m + 3).Value = "○"
                            End If
                        End If
                    Next
                End If
            End If
            ' H_b counts every scanned row, empty ones included, which matches the basis of
            ' Bar.Maximum.
            If H_b Mod 100 = 0 Then
                H_yl = H_yl + 1
                Bar.Value = H_yl
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False
        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        ' The draw rows are sorted by issue text before the footer rows are appended.
        s = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns.Item(0), s)
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' The first footer row holds the number of displayed draws and repeats the value labels 0
        ' to 9 under their columns.
        Dgw_v.Rows.Add("统计期", H_S_jl)
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = (i - 3)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        Dgw_v.Rows.Add("", "次数→") '次数
        For i = 3 To Dgw_v.ColumnCount - 1
            ' H_TjCX counts hits only within the displayed window, not across the whole history.
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = H_TjCX(i - 3)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' Gaps still open at the end are folded into the maximum. Any maximum above 358 is then
        ' shown as 0.
        For i = 0 To H_Tjmax.Length - 1
            If H_TjNum(i) > H_Tjmax(i) Then H_Tjmax(i) = H_TjNum(i)
            If H_Tjmax(i) > 358 Then H_Tjmax(i) = 0
        Next
        Dgw_v.Rows.Add("", "最大遗漏") '最大遗漏
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = H_Tjmax(i - 3)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        If Dgw_v.RowCount > 0 Then
            ' Selecting column 0 of the last footer row moves the view to the bottom of the grid.
            Dgw_v.CurrentCell = Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

#End Region
#Region "5X"


    ''' <summary>
    ''' For each draw, collects the distinct digits among the first five result characters. It
    ''' tracks the gap for each digit, the sorted digit set and its size, and how often each set
    ''' size occurs.
    ''' </summary>
    Private Sub S_5x_zshi_hyl()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim H_js_q As Integer = 0
        Dim H_js_sj As Integer = 0
        Dim H_kj_jl As Integer = 0
        Dim H_dw_i As Integer
        Dim H_Tj As Integer = 0
        Dim ds As Integer = 0
        Dim kj_ds As Integer = 0
        Dim h_hm As String = ""
        Dim H_hjg As String = ""
        Dim H_end As String = ""
        Dim H_hzh As Integer = 0
        Dim H_TJ_num(9) As Integer     '遗漏
        Dim H_Tj_max(9) As Integer      '最大遗漏
        Dim H_CX(9) As Integer          ' 出现
        ' H_N is indexed by set size from 1 to 5. Index 0 stays unused, because a non-empty result
        ' always yields at least one digit.
        Dim H_N(5) As Integer           '出现一组多个号码的次数
        ' For klot 0 and 3 the routine returns before touching the grid.
        If klot = 0 Or klot = 3 Then Exit Sub
        j = 1
        k = 5
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' Fourteen columns: issue, result, digit set, set size, then digits 0 to 9 at columns 4 to
        ' 13.
        Dim colum(13) As DataGridViewTextBoxColumn
        For i = 0 To colum.Length - 1
            colum(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(colum(i))
        Next
        Dgw_v.Columns.Item(0).Width = 65
        Dgw_v.Columns.Item(1).Width = 65
        Dgw_v.Columns.Item(2).Width = 55
        Dgw_v.Columns.Item(3).Width = 95
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns.Item(0).DividerWidth = 1
        Dgw_v.Columns.Item(1).DividerWidth = 1
        Dgw_v.Columns.Item(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns.Item(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns.Item(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns.Item(3).DefaultCellStyle.BackColor = Color.LightSkyBlue
        Dgw_v.Columns.Item(0).HeaderText = "期号"
        Dgw_v.Columns.Item(1).HeaderText = "开奖结果"
        Dgw_v.Columns.Item(2).HeaderText = "尾组"
        Dgw_v.Columns.Item(3).HeaderText = "尾组长度"
        For i = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns.Item(i).HeaderText = (i - 4).ToString
            Dgw_v.Columns.Item(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim S As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns.Item(0), S)
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> Nothing Then ds = ds + 1
        Next
        ' The window rule is the same as in S_3x_bianju: 50 by default, every row for "全部", and
        ' otherwise Val of the text.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            kj_ds = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            kj_ds = ds
        Else
            kj_ds = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For i = 0 To Dgw_d.RowCount - 1
            H_Tj = H_Tj + 1
            H_hm = ""
            H_hjg = ""
            H_hzh = 0
            H_end = ""
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> Nothing Then
                H_kj_jl = H_kj_jl + 1
                H_hm = Dgw_d.Rows.Item(i).Cells(0).Value
                H_hjg = Mid(Dgw_d.Rows.Item(i).Cells(1).Value, j, k)
                ' h is created for each row, so flags from the previous draw do not carry over,
                ' and a repeated digit just sets the same flag again. Val of a non-digit character
                ' gives 0, so such a character marks digit 0.
                Dim h(9) As Integer
                For H_dw_i = 1 To H_hjg.Length
                    H_hzh = Val(Mid(H_hjg, H_dw_i, 1))
                    h(H_hzh) = 1
                Next
                ' Digits are visited in ascending order, so H_end becomes the sorted distinct set.
                ' For example, "33071" gives "0137", with length 4.
                For H_dw_i = 0 To h.Length - 1
                    If h(H_dw_i) = 1 Then
                        If H_TJ_num(H_dw_i) >= H_Tj_max(H_dw_i) Then H_Tj_max(H_dw_i) = H_TJ_num(H_dw_i)
                        H_end = H_end & H_dw_i.ToString
                        H_TJ_num(H_dw_i) = KW
                    End If
                Next
                For H_dw_i = 0 To H_TJ_num.Length - 1
                    If H_TJ_num(H_dw_i) <> KW Then
                        H_TJ_num(H_dw_i) = H_TJ_num(H_dw_i) + 1
                    Else
                        H_TJ_num(H_dw_i) = 0
                    End If
                Next
                If H_kj_jl > ds - kj_ds Then
                    H_js_q = H_js_q + 1
                    ' The set size is tallied into H_N only for displayed draws.
                    H_N(H_end.Length) = H_N(H_end.Length) + 1
                    ' PadLeft(5) right-aligns the digit set within five characters.
                    Dgw_v.Rows.Add(H_hm, H_hjg, H_end.PadLeft(5), H_end.Length)
                    H_dw_i = 0
                    Do While H_dw_i <= 9
                        If H_TJ_num(H_dw_i) = 0 Then
                            H_CX(H_dw_i) = H_CX(H_dw_i) + 1
                            Dgw_v.Rows.Item(H_js_q - 1).Cells(H_dw_i + 4).Value = "●"
                            Dgw_v.Rows.Item(H_js_q - 1).Cells(H_dw_i + 4).Style.ForeColor = Color.Red
                        Else
                            ' Unlike S_3x_bianju, a gap of exactly 358 still shows as a number;
                            ' only larger gaps show "○".
                            If H_TJ_num(H_dw_i) > 358 Then
                                Dgw_v.Rows.Item(H_js_q - 1).Cells(H_dw_i + 4).Value = "○"
                            Else
                                Dgw_v.Rows.Item(H_js_q - 1).Cells(H_dw_i + 4).Value = H_TJ_num(H_dw_i)
                            End If
                        End If
                        H_dw_i = H_dw_i + 1
                    Loop
                End If
            End If
            If H_Tj Mod 100 = 0 Then
                H_js_sj = H_js_sj + 1
                Bar.Value = H_js_sj
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False
        H_end = ""
        ' Builds one line per set size, giving its count padded to three places and its share of
        ' displayed draws as a whole percent. For example, 18 of 50 gives "【4】 18  36%". Math.Max
        ' keeps the share at 0 when nothing was displayed, and the last line has no trailing line
        ' break.
        For i = 1 To H_N.Length - 1
            If i <> H_N.Length - 1 Then
                H_end = H_end & "【" & i.ToString & "】" & H_N(i).ToString.PadLeft(3) & Space(2) & Format((((H_N(i) / Math.Max(H_js_q, 1)) * 100)), "00") & "%" & vbCrLf
            Else
                H_end = H_end & "【" & i.ToString & "】" & H_N(i).ToString.PadLeft(3) & Space(2) & Format((((H_N(i) / Math.Max(H_js_q, 1)) * 100)), "00") & "%"
            End If

        Next
        Dgw_v.Rows.Add("开奖期", "可模拟", "", "长度/次/比率")
        Dgw_v.Rows.Add("统计期", H_js_q, "", H_end)
        ' The 80-pixel height gives the five-line set-size summary room within this row.
        Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Height = 80
        For i = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = (i - 4).ToString
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        Dgw_v.Rows.Add("", "次数→")
        For i = 4 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = H_CX(i - 4)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        Dgw_v.Rows.Add("最大遗漏")
        For i = 4 To Dgw_v.ColumnCount - 1
            ' Gaps still open at the end are folded into the maximum here, but unlike S_3x_bianju
            ' there is no 358 cap.
            If H_TJ_num(i - 4) > H_Tj_max(i - 4) Then H_Tj_max(i - 4) = H_TJ_num(i - 4)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Value = H_Tj_max(i - 4)
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows.Item(Dgw_v.RowCount - 1).Cells(0)
    End Sub
#End Region
End Class
