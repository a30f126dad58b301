' Two routines rebuild the result grid Dgw_v from the draw rows in Dgw_d. Each takes three digits
' of every draw and puts each digit into one of three categories, then tracks for every digit
' position and category how many draws have passed since it last appeared. The first method groups
' a digit by its size; the second counts how many of the seven preceding rows contained that
' digit. Both walk every row of Dgw_d once and update the gap counters for each non-empty draw,
' but add a grid row only for the latest Qishu draws chosen in Cmb_d_q. Afterwards they recolour
' hit markers and append summary rows with category labels, hit counts and longest gaps, working
' only through form members such as klot, KW, Cmb_d_q, Bar and the two grids.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every three-element array is indexed by category 0, 1 or 2, and there is one set per digit
    ''' position. A_zsh_* holds the running gap, A_zsh_*_max the longest gap so far, and S_ci_* the
    ''' hits among the shown draws.
    ''' </summary>
    Private Sub S_3x_zshi_weidzx()
        Dim A, D_diwz, D_Row, Rq As Integer
        Dim Cishu, Qishu As Integer
        ' N_qi counts the non-empty draws seen so far. N_qi_jl counts the draws already shown,
        ' which while the loop runs is also the number of rows in Dgw_v.
        Dim H, N, N_qi, N_qi_jl, N_bar As Integer
        Dim Kj_qh, Kj_hm As String
        Dim A_zsh_b(2) As Integer
        Dim A_zsh_s(2) As Integer
        Dim A_zsh_g(2) As Integer
        Dim A_zsh_b_max(2) As Integer
        Dim A_zsh_s_max(2) As Integer
        Dim A_zsh_g_max(2) As Integer
        Dim S_ci_b(2) As Integer
        Dim S_ci_s(2) As Integer
        Dim S_ci_g(2) As Integer
        ' Sets the start of the three-character slice taken from each result. klot 2, 4, 6, 8 or
        ' 10 reads from character 3 and any other value from character 1; for example, result
        ' "12345" gives "345" or "123".
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            D_diwz = 3   '第3位
        Else
            D_diwz = 1   '第1位
        End If

        ' The grid must start empty, because the fill loop addresses the newest row as N_qi_jl -
        ' 1, and that holds only if each shown draw appends exactly one row to an empty grid.
        Dgw_v.RowCount = 0     'Dgw_v 为查询结果的网格
        Dgw_v.ColumnCount = 0

        ' Builds twelve columns: draw number, slice, pattern text, then three groups of three
        ' (columns 3–5, 6–8 and 9–11), one group per digit position with one column per category.
        Dim Column1(11) As DataGridViewTextBoxColumn
        For A = 0 To Column1.Length - 1
            Column1(A) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(Column1(A))
        Next A     'Dgw_v 为查询结果的网格
        Dgw_v.Columns(0).Width = 65             '期号
        Dgw_v.Columns(1).Width = 65            '开奖结果
        Dgw_v.Columns(2).Width = 55             '012
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        ' The wider dividers after columns 5 and 8 mark where one position group ends and the next
        ' begins.
        Dgw_v.Columns(5).DividerWidth = 2
        Dgw_v.Columns(8).DividerWidth = 2
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "大中小"
        ' The pattern names are ordered as a base-3 number with the first character most
        ' significant, where 小=0, 中=1 and 大=2; for example, 中大小 sits at 9·1 + 3·2 + 0 = 15.
        Dim Zsh(26) As String
        Zsh(0) = "小小小"
        Zsh(1) = "小小中"
        Zsh(2) = "小小大"
        Zsh(3) = "小中小"
        Zsh(4) = "小中中"
        Zsh(5) = "小中大"
        Zsh(6) = "小大小"
        Zsh(7) = "小大中"
        Zsh(8) = "小大大"
        Zsh(9) = "中小小"
        Zsh(10) = "中小中"
        Zsh(11) = "中小大"
        Zsh(12) = "中中小"
        Zsh(13) = "中中中"
        Zsh(14) = "中中大"
        Zsh(15) = "中大小"
        Zsh(16) = "中大中"
        Zsh(17) = "中大大"
        Zsh(18) = "大小小"
        Zsh(19) = "大小中"
        Zsh(20) = "大小大"
        Zsh(21) = "大中小"
        Zsh(22) = "大中中"
        Zsh(23) = "大中大"
        Zsh(24) = "大大小"
        Zsh(25) = "大大中"
        Zsh(26) = "大大大"
        Dim Dx_x(9) As String    '定位序列
        Dx_x(0) = "总体"
        Dx_x(1) = "b小"
        Dx_x(2) = "b中"
        Dx_x(3) = "b大"
        Dx_x(4) = "s小"
        Dx_x(5) = "s中"
        Dx_x(6) = "s大"
        Dx_x(7) = "g小"
        Dx_x(8) = "g中"
        Dx_x(9) = "g大"
        ' Columns 3 to 11 take headers Dx_x(1) to Dx_x(9). The grey default colour is what the
        ' plain gap numbers appear in.
        For A = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(A).HeaderText = Dx_x(A - 2)
            Dgw_v.Columns(A).DefaultCellStyle.ForeColor = Color.Gray
        Next A

        For A = 6 To 8
            Dgw_v.Columns(A).DefaultCellStyle.BackColor = Color.LightBlue
        Next A

        For A = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(A).SortMode = DataGridViewColumnSortMode.NotSortable
        Next A
        Dim direction As System.ComponentModel.ListSortDirection
        direction = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direction)

        ' Cishu counts rows whose result cell is non-empty. Visual Basic treats Nothing as an
        ' empty string in this comparison, so only blank results are skipped.
        For A = 0 To Dgw_d.RowCount - 1   '' 计算开奖期数
            If Dgw_d.Rows(A).Cells(1).Value.ToString <> Nothing Then
                Cishu = Cishu + 1
            End If
        Next A

        ' Qishu is how many of the latest draws get a grid row. It is 50 for a blank box or the
        ' dash placeholder, all draws for 全部, and otherwise the leading number Val reads from the
        ' text, so text with no leading number shows no rows.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            Qishu = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Qishu = Cishu
        Else
            Qishu = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' The bar moves one step per 100 rows of Dgw_d, so its maximum is the number of whole
        ' hundreds plus one; for example, 250 rows give maximum 3, with value 1 at row 100 and 2
        ' at row 200.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For A = 0 To Dgw_d.RowCount - 1  '临时统计期
            ' H counts every row, blank or not, and only drives the progress bar, while N_qi
            ' counts non-empty draws for the Qishu cut-off.
            H = H + 1
            Kj_qh = ""
            Kj_hm = ""
            N = 0
            If Dgw_d.Rows(A).Cells(1).Value.ToString <> Nothing Then     ''趋势统计的期数循环
                N_qi = N_qi + 1
                Kj_qh = Dgw_d.Rows(A).Cells(0).Value
                ' A result that ends before the slice does yields a shorter or empty Kj_hm, and
                ' any Bzhong slot it does not reach stays 0, which counts as category 0.
                Kj_hm = Mid(Dgw_d.Rows(A).Cells(1).Value, D_diwz, 3)
                Dim Bzhong(2) As Integer  '大中小
                Dim a1, i1 As Integer

                ' A digit below 3 maps to category 0, one above 6 to 2, and anything else to 1;
                ' for example, "295" gives 0, 2, 1. Val returns 0 for a non-digit character, so
                ' such a character lands in category 0.
                a1 = Kj_hm.Length   ' 取大中小序列
                For i1 = 1 To a1
                    Select Case CInt(Val(Mid(Kj_hm, i1, 1)))
                        Case Is < 3
                            Bzhong(i1 - 1) = 0
                        Case Is > 6
                            Bzhong(i1 - 1) = 2
                        Case Else
                            Bzhong(i1 - 1) = 1
                    End Select
                Next i1
                ' The hit category's running gap is compared with its longest before the reset
                ' below; reversing these steps would lose the gap that just ended. Gaps still open
                ' after the last draw are taken in before the longest-gap row is shown.
                If Not A_zsh_b(Bzhong(0)) < A_zsh_b_max(Bzhong(0)) Then
                    A_zsh_b_max(Bzhong(0)) = A_zsh_b(Bzhong(0))
                End If
                If Not A_zsh_s(Bzhong(1)) < A_zsh_s_max(Bzhong(1)) Then
                    A_zsh_s_max(Bzhong(1)) = A_zsh_s(Bzhong(1))
                End If
                If Not A_zsh_g(Bzhong(2)) < A_zsh_g_max(Bzhong(2)) Then
                    A_zsh_g_max(Bzhong(2)) = A_zsh_g(Bzhong(2))
                End If
                ' The hit category of each position is set to KW so the loop below can tell it
                ' apart: slots equal to KW restart at 0 and every other slot grows by one. For
                ' example, if category 0 hits at draws 1 and 4, its counter reads 0, 1, 2, 0, and
                ' its longest gap becomes 2 at draw 4.
                A_zsh_b(Bzhong(0)) = KW
                A_zsh_s(Bzhong(1)) = KW
                A_zsh_g(Bzhong(2)) = KW
                For Rq = 0 To 2    ' 把没有中的序列加1
                    If Not A_zsh_b(Rq) = KW Then
                        A_zsh_b(Rq) = A_zsh_b(Rq) + 1
                    Else
                        A_zsh_b(Rq) = 0
                    End If
                    If Not A_zsh_s(Rq) = KW Then
                        A_zsh_s(Rq) = A_zsh_s(Rq) + 1
                    Else
                        A_zsh_s(Rq) = 0
                    End If
                    If Not A_zsh_g(Rq) = KW Then
                        A_zsh_g(Rq) = A_zsh_g(Rq) + 1
                    Else
                        A_zsh_g(Rq) = 0
                    End If
                Next Rq

                ' Only the last Qishu non-empty draws are shown; for example, Cishu 200 and Qishu
                ' 50 show draws 151 to 200. The gap counters above still include every earlier
                ' draw.
                If N_qi > Cishu - Qishu Then    ''可模拟的次数开始
                    N_qi_jl = N_qi_jl + 1
                    ' The F_TxtDZX result is used directly as an index into Zsh, so it has to be
                    ' between 0 and 26.
                    N = F_TxtDZX(Kj_hm)   ' 转数换为序列
                    With Dgw_v
                        .Rows.Add(Kj_qh, Kj_hm, Zsh(N))
                        For Rq = 0 To 2
                            ' A gap of 0 means the category hit in this draw; it is shown as ● and
                            ' counted in S_ci. A gap above 358 is shown as ○ instead of a number,
                            ' and any other gap is written as the number of draws since the last
                            ' hit.
                            If A_zsh_b(Rq) = 0 Then
                                S_ci_b(Rq) = S_ci_b(Rq) + 1
                                .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = "●"
                                .Rows(N_qi_jl - 1).Cells(Rq + 3).Style.ForeColor = Color.Red
                            ElseIf A_zsh_b(Rq) > 358 Then
                                .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = "○"
                            Else
                                .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = A_zsh_b(Rq)
                            End If
                        Next
                        For Rq = 0 To 2
                            If A_zsh_s(Rq) = 0 Then
                                S_ci_s(Rq) = S_ci_s(Rq) + 1
                                .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = "●"
                                .Rows(N_qi_jl - 1).Cells(Rq + 6).Style.ForeColor = Color.Blue
                            ElseIf A_zsh_s(Rq) > 358 Then
                                .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = "○"
                            Else
                                .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = A_zsh_s(Rq)
                            End If
                        Next
                        For Rq = 0 To 2 ' 定位序列
                            If A_zsh_g(Rq) = 0 Then
                                S_ci_g(Rq) = S_ci_g(Rq) + 1
                                .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = "●"
                                .Rows(N_qi_jl - 1).Cells(Rq + 9).Style.ForeColor = Color.Black
                            ElseIf A_zsh_g(Rq) > 358 Then
                                .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = "○"
                            Else
                                .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = A_zsh_g(Rq)
                            End If
                        Next Rq
                    End With
                End If
            End If   '' 趋势统计的期数循环
            ' The bar steps on every hundredth row, blank rows included, since H counts them all.
            If H Mod 100 = 0 Then
                N_bar = N_bar + 1
                Bar.Value = N_bar
            End If
        Next A

        ' Recolours hits by category instead of by position: in each group the first column's ●
        ' turns red, the second blue and the third black, replacing the per-position colours set
        ' during the fill. This must run before the summary rows are added, because their empty
        ' cells hold Nothing and ToString would fail on them.
        For A = 0 To Dgw_v.RowCount - 1
            ' D_Row takes the values 3, 6 and 9, the first column of each position group.
            For D_Row = 3 To Dgw_v.ColumnCount - 3 Step 3
                If Dgw_v.Rows(A).Cells(D_Row).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(A).Cells(D_Row + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row + 1).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(A).Cells(D_Row + 2).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row + 2).Style.ForeColor = Color.Black
                End If
            Next D_Row
        Next A
        Bar.Value = 0
        Bar.Visible = False

        ' Four rows follow the draws: a caption row, a row holding N_qi_jl and the category
        ' labels, a hit-count row and a longest-gap row. Each later row is styled through RowCount
        ' - 1 right after it is added.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", N_qi_jl)
        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.Gainsboro
        Next A

        ' Text in the middle group's columns is red in the label and count rows.
        For A = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Red
        Next A


        For A = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = Dx_x(A + 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = Dx_x(A + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = Dx_x(A + 7)
        Next A

        Dgw_v.Rows.Add("", "次数→")
        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.PaleGreen
        Next A

        For A = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Red
        Next A


        For A = 0 To 2
            ' S_ci grows only inside the Qishu window, so these totals cover the shown draws, not
            ' the whole history.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = S_ci_b(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = S_ci_s(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = S_ci_g(A)
        Next A

        ' Unlike the hit counts, these maxima cover every processed draw, because gap tracking
        ' starts from the first row.
        Dgw_v.Rows.Add("最大遗漏")
        For A = 0 To 2
            If A_zsh_b(A) > A_zsh_b_max(A) Then A_zsh_b_max(A) = A_zsh_b(A)
            If A_zsh_s(A) > A_zsh_s_max(A) Then A_zsh_s_max(A) = A_zsh_s(A)
            If A_zsh_g(A) > A_zsh_g_max(A) Then A_zsh_g_max(A) = A_zsh_g(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = A_zsh_b_max(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = A_zsh_s_max(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = A_zsh_g_max(A)
        Next A

        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.Khaki
        Next A

        ' Making the first cell of the last row current brings the longest-gap row into view.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Builds the same layout, gap tracking, display rules and summary rows as S_3x_zshi_weidzx. It
    ''' differs in how a digit's category is chosen and in treating the first seven rows of Dgw_d
    ''' only as history.
    ''' </summary>
    Private Sub S_3x_zshi_weicwh()
        Dim A, D_diwz, D_weis, D_Row, Rq As Integer
        Dim Cishu, Qishu As Integer
        Dim H, N, N_qi, N_qi_jl, N_bar As Integer
        Dim Kj_qh, Kj_hm As String
        Dim A_zsh_b(2) As Integer
        Dim A_zsh_s(2) As Integer
        Dim A_zsh_g(2) As Integer
        Dim A_zsh_b_max(2) As Integer
        Dim A_zsh_s_max(2) As Integer
        Dim A_zsh_g_max(2) As Integer
        Dim S_ci_b(2) As Integer
        Dim S_ci_s(2) As Integer
        Dim S_ci_g(2) As Integer

        ' klot 0, 1, 3, 5, 7, 9 or 11 reads the slice from character 1 and any other value from
        ' character 3. Both branches read three characters.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            D_diwz = 1   '第1位
            D_weis = 3   '3位
        Else
            D_diwz = 3   '第3位
            D_weis = 3   '3位
        End If

        Dgw_v.RowCount = 0     'Dgw_v 为查询结果的网格
        Dgw_v.ColumnCount = 0

        Dim Column1(11) As DataGridViewTextBoxColumn
        For A = 0 To Column1.Length - 1
            Column1(A) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(Column1(A))
        Next A     'Dgw_v 为查询结果的网格
        Dgw_v.Columns(0).Width = 65             '期号
        Dgw_v.Columns(1).Width = 65            '开奖结果
        Dgw_v.Columns(2).Width = 55             '012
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
        ' These names use the same base-3 order as the size table, with 冷=0, 温=1 and 热=2; for
        ' example, 热冷温 is at 18 + 0 + 1 = 19.
        Dgw_v.Columns(2).HeaderText = "冷温热"
        Dim Zsh(26) As String
        Zsh(0) = "冷冷冷"
        Zsh(1) = "冷冷温"
        Zsh(2) = "冷冷热"
        Zsh(3) = "冷温冷"
        Zsh(4) = "冷温温"
        Zsh(5) = "冷温热"
        Zsh(6) = "冷热冷"
        Zsh(7) = "冷热温"
        Zsh(8) = "冷热热"
        Zsh(9) = "温冷冷"
        Zsh(10) = "温冷温"
        Zsh(11) = "温冷热"
        Zsh(12) = "温温冷"
        Zsh(13) = "温温温"
        Zsh(14) = "温温热"
        Zsh(15) = "温热冷"
        Zsh(16) = "温热温"
        Zsh(17) = "温热热"
        Zsh(18) = "热冷冷"
        Zsh(19) = "热冷温"
        Zsh(20) = "热冷热"
        Zsh(21) = "热温冷"
        Zsh(22) = "热温温"
        Zsh(23) = "热温热"
        Zsh(24) = "热热冷"
        Zsh(25) = "热热温"
        Zsh(26) = "热热热"
        Dim Dx_x(9) As String    '定位序列
        Dx_x(0) = "总体"
        Dx_x(1) = "b冷"
        Dx_x(2) = "b温"
        Dx_x(3) = "b热"
        Dx_x(4) = "s冷"
        Dx_x(5) = "s温"
        Dx_x(6) = "s热"
        Dx_x(7) = "g冷"
        Dx_x(8) = "g温"
        Dx_x(9) = "g热"
        For A = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(A).HeaderText = Dx_x(A - 2)
            Dgw_v.Columns(A).DefaultCellStyle.ForeColor = Color.Gray
        Next A

        For A = 6 To 8
            Dgw_v.Columns(A).DefaultCellStyle.BackColor = Color.LightBlue
        Next A

        For A = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(A).SortMode = DataGridViewColumnSortMode.NotSortable
        Next A
        Dim direction As System.ComponentModel.ListSortDirection
        direction = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direction)

        ' Counting starts at row 7 because the main loop processes only rows after the first
        ' seven. Cishu and N_qi therefore count the same rows, and the Qishu cut-off lines up.
        For A = 7 To Dgw_d.RowCount - 1   '' 计算开奖期数
            If Dgw_d.Rows(A).Cells(1).Value.ToString <> Nothing Then
                Cishu = Cishu + 1
            End If
        Next A

        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            Qishu = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Qishu = Cishu
        Else
            Qishu = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For A = 0 To Dgw_d.RowCount - 1  '临时统计期
            H = H + 1
            Kj_qh = ""
            Kj_hm = ""
            N = 0
            ' A2 and tempx are declared with bounds inside the loop, so each row starts with
            ' zeroed categories and digit counts.
            Dim A2(2) As Integer
            Dim tempx(9) As Integer
            ' Rows 0 to 6 have fewer than seven predecessors, so they only advance the progress
            ' bar.
            If A > 6 Then
                If Dgw_d.Rows(A).Cells(1).Value.ToString <> Nothing Then     ''趋势统计的期数循环
                    N_qi = N_qi + 1
                    Kj_qh = Dgw_d.Rows(A).Cells(0).Value
                    Kj_hm = Mid(Dgw_d.Rows(A).Cells(1).Value, D_diwz, D_weis)

                    Dim a1, i1 As Integer
                    ' tempx(K) becomes the number of the seven preceding rows whose slice contains
                    ' digit K. S2 flags presence only, so slice "121" adds one to digits 1 and 2
                    ' once each, and a blank earlier row adds nothing.
                    For i1 = A - 7 To A - 1
                        Dim strTep As String
                        strTep = Mid(Dgw_d.Rows(i1).Cells(1).Value.ToString, D_diwz, D_weis)
                        Dim S2(9) As Integer
                        For K1 As Integer = 1 To strTep.Length
                            ' Each character of those earlier slices is converted with CInt and
                            ' used as an index into S2, so it must be a digit.
                            S2(CInt(Mid(strTep, K1, 1))) = 1
                        Next K1
                        For K As Integer = 0 To 9
                            tempx(K) = tempx(K) + S2(K)
                        Next K
                    Next i1

                    a1 = Kj_hm.Length   ' 取序列
                    For i1 = 1 To a1
                        Dim t1 As Integer
                        t1 = Val(Mid(Kj_hm, i1, 1))
                        ' A digit seen in three or more of the seven previous rows is category 2,
                        ' in exactly two it is 1, and in one or none it is 0. For example, a digit
                        ' found in rows A-7, A-3 and A-1 is category 2.
                        If tempx(t1) > 2 Then
                            A2(i1 - 1) = 2
                        ElseIf tempx(t1) = 2 Then
                            A2(i1 - 1) = 1
                        ElseIf tempx(t1) < 2 Then
                            A2(i1 - 1) = 0
                        End If
                    Next i1
                    If Not A_zsh_b(A2(0)) < A_zsh_b_max(A2(0)) Then
                        A_zsh_b_max(A2(0)) = A_zsh_b(A2(0))
                    End If
                    If Not A_zsh_s(A2(1)) < A_zsh_s_max(A2(1)) Then
                        A_zsh_s_max(A2(1)) = A_zsh_s(A2(1))
                    End If
                    If Not A_zsh_g(A2(2)) < A_zsh_g_max(A2(2)) Then
                        A_zsh_g_max(A2(2)) = A_zsh_g(A2(2))
                    End If
                    ' Gaps are updated in the same order as the size view: longest gap checked,
                    ' hit slot set to KW, then the other slots incremented.
                    A_zsh_b(A2(0)) = KW
                    A_zsh_s(A2(1)) = KW
                    A_zsh_g(A2(2)) = KW
                    For Rq = 0 To 2    ' 把没有中的序列加1
                        If Not A_zsh_b(Rq) = KW Then
                            A_zsh_b(Rq) = A_zsh_b(Rq) + 1
                        Else
                            A_zsh_b(Rq) = 0
                        End If
                        If Not A_zsh_s(Rq) = KW Then
                            A_zsh_s(Rq) = A_zsh_s(Rq) + 1
                        Else
                            A_zsh_s(Rq) = 0
                        End If
                        If Not A_zsh_g(Rq) = KW Then
                            A_zsh_g(Rq) = A_zsh_g(Rq) + 1
                        Else
                            A_zsh_g(Rq) = 0
                        End If
                    Next Rq

                    If N_qi > Cishu - Qishu Then    ''可模拟的次数开始
                        N_qi_jl = N_qi_jl + 1
                        ' F_TxtCWH receives both the draw number and the slice, and its result
                        ' must be between 0 and 26 to index Zsh.
                        N = F_TxtCWH(Kj_qh, Kj_hm)

                        With Dgw_v
                            .Rows.Add(Kj_qh, Kj_hm, Zsh(N))
                            For Rq = 0 To 2
                                If A_zsh_b(Rq) = 0 Then
                                    S_ci_b(Rq) = S_ci_b(Rq) + 1
                                    .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = "●"
                                    .Rows(N_qi_jl - 1).Cells(Rq + 3).Style.ForeColor = Color.Red
                                ElseIf A_zsh_b(Rq) > 358 Then
                                    .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = "○"
                                Else
                                    .Rows(N_qi_jl - 1).Cells(Rq + 3).Value = A_zsh_b(Rq)
                                End If
                            Next
                            For Rq = 0 To 2
                                If A_zsh_s(Rq) = 0 Then
                                    S_ci_s(Rq) = S_ci_s(Rq) + 1
                                    .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = "●"
                                    .Rows(N_qi_jl - 1).Cells(Rq + 6).Style.ForeColor = Color.Blue
                                ElseIf A_zsh_s(Rq) > 358 Then
                                    .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = "○"
                                Else
                                    .Rows(N_qi_jl - 1).Cells(Rq + 6).Value = A_zsh_s(Rq)
                                End If
                            Next
                            For Rq = 0 To 2 ' 定位序列
                                If A_zsh_g(Rq) = 0 Then
                                    S_ci_g(Rq) = S_ci_g(Rq) + 1
                                    .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = "●"
                                    .Rows(N_qi_jl - 1).Cells(Rq + 9).Style.ForeColor = Color.Black
                                ElseIf A_zsh_g(Rq) > 358 Then
                                    .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = "○"
                                Else
                                    .Rows(N_qi_jl - 1).Cells(Rq + 9).Value = A_zsh_g(Rq)
                                End If
                            Next Rq
                        End With
                    End If
                End If   '' 趋势统计的期数循环
            End If
            If H Mod 100 = 0 Then
                N_bar = N_bar + 1
                Bar.Value = N_bar
            End If
        Next A

        ' Uses the same category-based recolouring as the size view. It must also run before the
        ' summary rows, whose empty cells would break ToString.
        For A = 0 To Dgw_v.RowCount - 1
            For D_Row = 3 To Dgw_v.ColumnCount - 3 Step 3
                If Dgw_v.Rows(A).Cells(D_Row).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(A).Cells(D_Row + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row + 1).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(A).Cells(D_Row + 2).Value.ToString = "●" Then
                    Dgw_v.Rows(A).Cells(D_Row + 2).Style.ForeColor = Color.Black
                End If
            Next D_Row
        Next A
        Bar.Value = 0
        Bar.Visible = False

        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", N_qi_jl)
        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.Gainsboro
        Next A

        For A = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Red
        Next A


        For A = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = Dx_x(A + 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = Dx_x(A + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = Dx_x(A + 7)
        Next A

        Dgw_v.Rows.Add("", "次数→")
        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.PaleGreen
        Next A

        For A = 6 To 8
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Red
        Next A


        For A = 0 To 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = S_ci_b(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = S_ci_s(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = S_ci_g(A)
        Next A

        ' The longest gaps here cover every row from the eighth onward, with open gaps folded in
        ' before they are written.
        Dgw_v.Rows.Add("最大遗漏")
        For A = 0 To 2
            If A_zsh_b(A) > A_zsh_b_max(A) Then A_zsh_b_max(A) = A_zsh_b(A)
            If A_zsh_s(A) > A_zsh_s_max(A) Then A_zsh_s_max(A) = A_zsh_s(A)
            If A_zsh_g(A) > A_zsh_g_max(A) Then A_zsh_g_max(A) = A_zsh_g(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 3).Value = A_zsh_b_max(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 6).Value = A_zsh_s_max(A)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A + 9).Value = A_zsh_g_max(A)
        Next A

        For A = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(A).Style.BackColor = Color.Khaki
        Next A

        ' Making the last row's first cell current scrolls the summary into view.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
End Class
