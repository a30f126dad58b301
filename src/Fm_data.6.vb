' Builds two miss-statistics tables in the Dgw_v grid from the draw history in Dgw_d. Each routine
' takes a two-character slice of every draw string, at a position chosen by klot, and sorts it
' into pattern columns. For each column it tracks the running gap since the last hit, the longest
' gap and a hit count. Gaps are carried across the whole history, but only the last n_d non-empty
' rows, as chosen in Cmb_d_q, are shown. Footer rows of labels, hit counts and longest gaps follow
' the data, and Bar advances once per 100 source rows.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "两位遗漏统计"

    ''' <summary>
    ''' Fills Dgw_v with 23 columns: issue, the digit pair, nine mod-3 pair columns (2-10), four
    ''' big/small columns (11-14), four odd/even columns (15-18) and four columns built from
    ''' KFun.F_zh_int (19-22). A single draw can hit one column in each of the four groups.
    ''' </summary>
    Private Sub S_2x_zshi_xt()

        Dim I As Integer, J As Integer, Mz As Integer
        Dim qi_d As Integer = 0
        Dim n As Integer = 0       '总共有多少期
        Dim n_d As Integer = 0       '需要统计的期数
        Dim K As Integer
        Dim G As Integer
        Dim KK_g As Integer = 0     '刷新进度条
        Dim KK_n As Integer = 0     '刷新进度条
        Dim n_h As Integer = 0      '已显示的期数
        Dim Qihao As String = ""  '期号
        Dim Kjhm As String = ""   '开奖号码
        Dim Kj_nw As String

        Dim MQW(8) As Integer '两位遗漏数组
        Dim MQ00(3) As Integer '大小遗漏
        Dim MQ01(3) As Integer '奇偶遗漏
        Dim MQ02(3) As Integer '质合遗漏
        Dim mMqw(8) As Integer '两位最大遗漏数组
        Dim mMq00(3) As Integer
        Dim mMq01(3) As Integer
        Dim mMq02(3) As Integer

        Dim cMqw(8) As Integer '两位出现次数
        Dim cMq00(3) As Integer
        Dim cMq01(3) As Integer
        Dim cMq02(3) As Integer

        ' K is the 1-based start of the slice and G its length. For the draw "12345", K=2 gives
        ' "23" and K=4 gives "45".
        Select Case klot '奖号对应位
            Case 0, 1, 3, 5, 7, 9, 11
                K = 2
                G = 2
            Case Else
                K = 4
                G = 2
        End Select
        ' The header label is chosen by its own case list, separate from the one that sets K, so
        ' changing one list does not change the other.
        Select Case klot '奖号对应位
            Case 0, 3, 2, 4, 6, 8, 10
                Kj_nw = "十/个位"
            Case Else
                Kj_nw = "千/百位"
        End Select

        ' Clears every row and column, so each run rebuilds the grid from scratch.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim KVC(22) As DataGridViewTextBoxColumn
        For I = 0 To KVC.Length - 1
            KVC(I) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(KVC(I))
        Next
        Dgw_v.Columns(0).Width = 65 '期号柱宽度
        Dgw_v.Columns(1).Width = 65 '开奖号码柱宽度
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        ' These dividers fall on the last column of the mod-3, big/small and odd/even groups,
        ' visually separating the four groups.
        Dgw_v.Columns(10).DividerWidth = 1 '两位与大小分开距离
        Dgw_v.Columns(14).DividerWidth = 1 '大小与奇偶分开距离
        Dgw_v.Columns(18).DividerWidth = 1 '奇偶与质合分开距离
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" & vbCrLf & Kj_nw

        Dim STS(22) As String
        STS(0) = "期号"
        STS(1) = "开奖结果" & vbCrLf & Kj_nw
        STS(2) = "00"
        STS(3) = "01"
        STS(4) = "02"
        STS(5) = "10"
        STS(6) = "11"
        STS(7) = "12"
        STS(8) = "20"
        STS(9) = "21"
        STS(10) = "22"
        STS(11) = "小小"
        STS(12) = "小大"
        STS(13) = "大小"
        STS(14) = "大大"
        STS(15) = "奇奇"
        STS(16) = "奇偶"
        STS(17) = "偶奇"
        STS(18) = "偶偶"
        STS(19) = "质质"
        STS(20) = "质合"
        STS(21) = "合质"
        STS(22) = "合合"
        For I = 0 To STS.Length - 1
            Dgw_v.Columns(I).HeaderText = STS(I)
        Next

        For I = 2 To STS.Length - 1
            Dgw_v.Columns(I).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For I = 11 To 14
            Dgw_v.Columns(I).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(I + 8).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        ' Each array's order is the column order of its group. STS02 and STS03 begin with "11", so
        ' a digit coded 1 pairs with the first character of the header (奇 for odd, since Mz Mod 2
        ' = 1 means odd).
        Dim STS00(8) As String
        Dim STS01(3) As String
        Dim STS02(3) As String
        Dim STS03(3) As String

        STS00(0) = "00"
        STS00(1) = "01"
        STS00(2) = "02"
        STS00(3) = "10"
        STS00(4) = "11"
        STS00(5) = "12"
        STS00(6) = "20"
        STS00(7) = "21"
        STS00(8) = "22"

        STS01(0) = "00"
        STS01(1) = "01"
        STS01(2) = "10"
        STS01(3) = "11"

        STS02(0) = "11"
        STS02(1) = "10"
        STS02(2) = "01"
        STS02(3) = "00"

        STS03(0) = "11"
        STS03(1) = "10"
        STS03(2) = "01"
        STS03(3) = "00"

        For I = 0 To Dgw_v.ColumnCount - 1 '禁止标题排序功能, 开关用的.NotSortable
            Dgw_v.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim SortDirection As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), SortDirection)

        '计算完成，在进行统计数据
        For I = 0 To Dgw_d.RowCount - 1
            ' qi_d counts rows whose draw text is non-empty. VB's string comparison treats Nothing
            ' as "", so blank draws are skipped here and in the main loop alike.
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                qi_d = (qi_d + 1)
            End If
        Next
        ' A blank combo or "-----" shows 50 rows, and "全部" shows all of them. Any other text goes
        ' through Val, so non-numeric text gives 0 and no data rows appear.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            n_d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            n_d = qi_d
        Else
            n_d = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' One bar step per 100 rows. For example, 250 rows give Maximum 3, and KK_g reaches 2 at
        ' rows 100 and 200, staying within range.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For I = 0 To Dgw_d.RowCount - 1
            KK_n = (KK_n + 1) '用于进度消息
            Qihao = "" : Kjhm = "" : Mz = 0

            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                n = (n + 1)
                Qihao = Dgw_d.Rows(I).Cells(0).Value
                ' Mid returns a shorter string, or "", when the draw text ends before K+1. A pair
                ' like that matches no pattern, so every gap just grows.
                Kjhm = Mid(Dgw_d.Rows(I).Cells(1).Value, K, G)
                Dim C_Jyzs As String = ""
                Dim C_Jyzh As String = ""
                Dim C_Jybh As String = ""
                Dim C_Jyz As String = ""
                Dim SJK As Integer = Kjhm.Length

                ' Each of the two digits adds one character to each code. For "23": mod 3 gives
                ' "20", size gives "00", mod 2 gives "01", so this draw hits columns 8, 11 and 17.
                For J = 1 To SJK
                    Mz = Val(Mid(Kjhm, J, 1))
                    C_Jyzs = C_Jyzs & (Mz Mod 3).ToString '走势码
                    C_Jybh = C_Jybh & (Mz Mod 2).ToString

                    C_Jyz = C_Jyz & KFun.F_zh_int(Mz).ToString '走质
                    ' Digits 0-4 count as small ("0") and 5-9 as big ("1").
                    If Mz > 4 Then
                        C_Jyzh = C_Jyzh & "1" '走大小
                    Else
                        C_Jyzh = C_Jyzh & "0" '走大小
                    End If
                Next

                ' A hit first folds the closed gap into the maximum, then marks the counter with
                ' KW. The loop below turns that mark into 0. The running gap since the last hit is
                ' folded in before the longest-gap row is shown.
                For J = 0 To STS00.Length - 1
                    If C_Jyzs = STS00(J) Then
                        If MQW(J) >= mMqw(J) Then mMqw(J) = MQW(J) '遗漏次数最大
                        MQW(J) = KW '命中后遗漏归O
                    End If
                Next
                For J = 0 To STS01.Length - 1
                    If C_Jyzh = STS01(J) Then
                        If MQ00(J) >= mMq00(J) Then mMq00(J) = MQ00(J) '遗漏次数最大
                        MQ00(J) = KW '命中后遗漏归O
                    End If
                Next
                For J = 0 To STS02.Length - 1
                    If C_Jybh = STS02(J) Then
                        If MQ01(J) >= mMq01(J) Then mMq01(J) = MQ01(J) '遗漏次数最大
                        MQ01(J) = KW '命中后遗漏归O
                    End If
                Next
                For J = 0 To STS03.Length - 1
                    If C_Jyz = STS03(J) Then
                        If MQ02(J) >= mMq02(J) Then mMq02(J) = MQ02(J) '遗漏次数最大
                        MQ02(J) = KW '命中后遗漏归O
                    End If
                Next

                ' Runs after the hit loops, so a hit column shows 0 on its own row and a missed
                ' column shows its gap counted to include this row. A column missed three times
                ' and then hit reads 1, 2, 3, then 0, and its maximum becomes 3.
                For J = 0 To MQW.Length - 1 '两位遗漏值累加...
                    If MQW(J) <> KW Then
                        MQW(J) = (MQW(J) + 1)
                    Else
                        MQW(J) = 0
                    End If
                Next
                For J = 0 To 3 '两位遗漏值累加...
                    If MQ00(J) <> KW Then
                        MQ00(J) = (MQ00(J) + 1)
                    Else
                        MQ00(J) = 0
                    End If
                    If MQ01(J) <> KW Then
                        MQ01(J) = (MQ01(J) + 1)
                    Else
                        MQ01(J) = 0
                    End If
                    If MQ02(J) <> KW Then
                        MQ02(J) = (MQ02(J) + 1)
                    Else
                        MQ02(J) = 0
                    End If
                Next

                ' Gaps were updated for every row above, but only the last n_d non-empty rows are
                ' written. With qi_d=120 and n_d=50, rows n=71..120 are shown, and if n_d exceeds
                ' qi_d, all rows are shown.
                If n > (qi_d - n_d) Then
                    n_h = (n_h + 1)
                    Dgw_v.Rows.Add(QiHao, Kjhm)
                    ' A gap of 0 marks a hit on this row. It is drawn as ● and counted in cMqw, so
                    ' the counts cover only the displayed window.
                    For J = 0 To 8
                        If MQW(J) = 0 Then
                            cMqw(J) = (cMqw(J) + 1)
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Value = "●"
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Value = MQW(J)
                        End If
                    Next
                    For J = 0 To 3
                        If MQ00(J) = 0 Then '遗漏对柱
                            cMq00(J) = (cMq00(J) + 1)
                            Dgw_v.Rows(n_h - 1).Cells(J + 11).Value = "●"
                            Dgw_v.Rows(n_h - 1).Cells(J + 11).Style.ForeColor = Color.Black
                        Else
                            Dgw_v.Rows(n_h - 1).Cells(J + 11).Value = MQ00(J)
                        End If
                        If MQ01(J) = 0 Then
                            cMq01(J) = (cMq01(J) + 1)
                            Dgw_v.Rows(n_h - 1).Cells(J + 15).Value = "●"
                            Dgw_v.Rows(n_h - 1).Cells(J + 15).Style.ForeColor = Color.SeaGreen
                        Else
                            Dgw_v.Rows(n_h - 1).Cells(J + 15).Value = MQ01(J)
                        End If
                        If MQ02(J) = 0 Then
                            cMq02(J) = (cMq02(J) + 1)
                            Dgw_v.Rows(n_h - 1).Cells(J + 19).Value = "●"
                            Dgw_v.Rows(n_h - 1).Cells(J + 19).Style.ForeColor = Color.Blue
                        Else
                            Dgw_v.Rows(n_h - 1).Cells(J + 19).Value = MQ02(J)
                        End If
                    Next
                End If
            End If
            If KK_n Mod 100 = 0 Then
                KK_g = (KK_g + 1)
                Bar.Value = KK_g
            End If
        Next

        ' Recolours hit marks pairwise in groups 11-22: J=11,13,...,21 turns the odd column's ●
        ' blue and the following column's ● black, overriding the colours set while filling. Only
        ' data rows exist at this point, so every cell has a value.
        For I = 0 To Dgw_v.RowCount - 1 '显示走0
            For J = 11 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(I).Cells(J).Value.ToString = "●" Then
                    Dgw_v.Rows(I).Cells(J).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(I).Cells(J + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(I).Cells(J + 1).Style.ForeColor = Color.Black
                End If
            Next
        Next
        Bar.Value = 0
        Bar.Visible = False

        ' The first footer row is a fixed caption. The second holds n_h, the number of displayed
        ' rows, and receives the column labels below, because RowCount-1 now points at it.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", n_h)

        For J = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next

        For J = 2 To 10
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Value = STS(J)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next

        For j = 0 To 3
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = STS(j + 11)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 15).Value = STS(j + 15)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Value = STS(j + 19)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Style.ForeColor = Color.Red
        Next

        ' Hit-count row: each column's cMq* total over the displayed rows.
        Dgw_v.Rows.Add("", "次数→")
        For J = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next

        For j = 2 To 10
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = cMqw(j - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Black
        Next
        For j = 0 To 3
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = cMq00(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 15).Value = cMq01(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Value = cMq02(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Style.ForeColor = Color.Red
        Next

        ' The longest-gap row covers the whole history, not just the displayed window.
        Dgw_v.Rows.Add("最大遗漏")

        For j = 2 To 10
            ' The trailing gap since the last hit is never closed by a hit, so it is folded in
            ' here. A column last hit 7 rows from the end with an earlier maximum of 5 reports 7.
            If MQW(j - 2) > mMqw(j - 2) Then mMqw(j - 2) = MQW(j - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = mMqw(j - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Style.ForeColor = Color.Black
        Next
        For j = 0 To 3
            If MQ00(j) > mMq00(j) Then mMq00(j) = MQ00(j)
            If MQ01(j) > mMq01(j) Then mMq01(j) = MQ01(j)
            If MQ02(j) > mMq02(j) Then mMq02(j) = MQ02(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Value = mMq00(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 11).Style.BackColor = Color.Khaki

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 15).Value = mMq01(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 15).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 15).Style.BackColor = Color.Khaki

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Value = mMq02(j)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j + 19).Style.BackColor = Color.Khaki
        Next
        ' Moves the current cell to the last footer row, which scrolls the grid to the bottom.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Same scan, window and footer layout as S_2x_zshi_xt, but with one group of six columns (2-7)
    ''' filled from the category F_Tlink returns for the pair. Exactly one column is hit per
    ''' non-empty draw.
    ''' </summary>
    Private Sub S_2x_zshi_link()
        Dim I As Integer, J As Integer, K As Integer
        Dim G As Integer
        Dim qi_d As Integer = 0
        Dim n As Integer = 0       '总共有多少期
        Dim n_d As Integer = 0       '需要统计的期数
        Dim KK_g As Integer = 0     '刷新进度条
        Dim KK_n As Integer = 0     '刷新进度条
        Dim n_h As Integer = 0      '已显示的期数
        Dim Qihao As String = ""  '期号
        Dim Kjhm As String = ""   '开奖号码
        Dim Kj_nw As String

        ' Six slots, one per pattern column. Index j is shown in grid column j+2 under header
        ' STS(j+2).
        Dim MQW(5) As Integer '两位遗漏数组
        Dim mMqw(5) As Integer '两位最大遗漏数组
        Dim cMqw(5) As Integer '两位出现次数

        Dim Jyz As Integer

        Select Case klot '奖号对应位
            Case 0, 1, 3, 5, 7, 9, 11
                K = 2
                G = 2
            Case Else
                K = 4
                G = 2
        End Select
        Select Case klot '奖号对应位
            Case 0, 3, 2, 4, 6, 8, 10
                Kj_nw = "十/个位"
            Case Else
                Kj_nw = "千/百位"
        End Select

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim KVC(7) As DataGridViewTextBoxColumn
        For I = 0 To KVC.Length - 1
            KVC(I) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(KVC(I))
        Next
        Dgw_v.Columns(0).Width = 65 '期号柱宽度
        Dgw_v.Columns(1).Width = 65 '开奖号码柱宽度
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        ' Header order fixes the meaning of each F_Tlink result: 0 is 对子 through 5 is 不连.
        Dim STS() As String = {"期号", "开奖结果" & vbCrLf & Kj_nw, "对子", "升连", "降连", "升跳", "降跳", "不连"}
        For I = 0 To STS.Length - 1
            Dgw_v.Columns(I).HeaderText = STS(I)
        Next
        For I = 2 To STS.Length - 1
            Dgw_v.Columns(I).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For I = 0 To Dgw_v.ColumnCount - 1 '禁止标题排序功能, 开关用的.NotSortable
            Dgw_v.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim SortDirection As ListSortDirection = ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), SortDirection)

        '计算完成，在进行统计数据
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                qi_d = (qi_d + 1)
            End If
        Next
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            n_d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            n_d = qi_d
        Else
            n_d = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For I = 0 To Dgw_d.RowCount - 1
            KK_n = (KK_n + 1) '用于进度消息
            Qihao = "" : Kjhm = "" : Jyz = 0

            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                n = (n + 1)
                Qihao = Dgw_d.Rows(I).Cells(0).Value

                Kjhm = Mid(Dgw_d.Rows(I).Cells(1).Value, K, G)
                ' Jyz is used directly as an array index, so F_Tlink must return 0 to 5 for every
                ' slice, including a short or empty one.
                Jyz = F_Tlink(Kjhm)

                ' Closes the hit column's gap into its maximum and marks it with KW. The loop
                ' below resets it to 0, as in S_2x_zshi_xt.
                If MQW(Jyz) >= mMqw(Jyz) Then mMqw(Jyz) = MQW(Jyz) '遗漏次数最大
                MQW(Jyz) = KW '命中后遗漏归O

                For J = 0 To MQW.Length - 1 '两位遗漏值累加...
                    If MQW(J) <> KW Then
                        MQW(J) = (MQW(J) + 1)
                    Else
                        MQW(J) = 0
                    End If
                Next

                ' Same window rule as the other routine: only non-empty rows numbered above qi_d -
                ' n_d are written, and cMqw counts hits only among them.
                If n > (qi_d - n_d) Then
                    n_h = (n_h + 1)
                    Dgw_v.Rows.Add(QiHao, Kjhm)
                    For J = 0 To MQW.Length - 1
                        If MQW(J) = 0 Then
                            cMqw(J) = (cMqw(J) + 1)
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Value = "●"
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Style.ForeColor = Color.Blue
                        Else
                            Dgw_v.Rows(n_h - 1).Cells(J + 2).Value = MQW(J)
                        End If
                    Next
                End If
            End If
            If KK_n Mod 100 = 0 Then
                KK_g = (KK_g + 1)
                Bar.Value = KK_g
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False

        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", n_h)

        ' Labels and counts can share a loop here because every column from 2 on belongs to the
        ' one group, unlike the four-group table.
        For J = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Value = STS(J)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数→")
        For J = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Value = cMqw(J - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For J = 2 To Dgw_v.ColumnCount - 1
            ' Folds each column's still-open trailing gap into its maximum before display, so a
            ' pattern never hit reports the full count of non-empty rows.
            If MQW(J - 2) > mMqw(J - 2) Then mMqw(J - 2) = MQW(J - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Value = mMqw(J - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(J).Style.ForeColor = Color.Black
        Next
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

#End Region

End Class
