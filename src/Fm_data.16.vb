' Builds two omission tables in the grid Dgw_v from the draw history in Dgw_d: one sorts each
' digit by whether it repeats the last two draws, the other uses the sum of the three digits. Both
' procedures follow the same steps. Each rebuilds Dgw_v's columns, counts the filled history rows
' and reads the window size from Cmb_d_q. Each then walks every Dgw_d row in order, updating gap
' counters, and adds display rows only for the last window of draws. Finally each appends summary
' rows for labels and draw count, hit counts and longest gaps, and shows Bar only during the walk.
Imports System.Data.OleDb

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "   ========================数据列表 Sub 过程↓↓↓"
#Region "   ========================重庆组选三的 组选和 Sub 过程↓↓↓"
    ''' <summary>
    ''' Sorts each digit of a draw into one of three classes: 0 if the digit is in the previous
    ''' draw, 1 if it is only in the draw before that, 2 otherwise. It keeps a gap per class for
    ''' each of the three positions and shows the gaps for the last window of draws.
    ''' </summary>
    Private Sub S_3x_zshi_weifgz()
#Region "   ========================变量定义↓↓↓"
        ' Qishu_L is the number of filled history rows and Qiu_beisu is the window size. QQK
        ' counts the rows added to Dgw_v, so row QQK - 1 is always the row just added.
        Dim i, n, Qishu_L, Qiu_beisu, QQK As Integer
        Dim wz_js As Integer ' js:数据库的起始值
        Qishu_L = 0
        Qiu_beisu = 0
        QQK = 0
        wz_js = 1

        ' BZZi, SZZi and ZZZi hold the current gap of classes 0..2 at positions 1, 2 and 3. The
        ' _max arrays hold the longest gap seen so far. The eLJG arrays count hits, but only
        ' inside the shown window.
        Dim BZZi(2), SZZi(2), ZZZi(2), BZZi_max(2), SZZi_max(2), ZZZi_max(2) As Integer
        Dim kj_data1 As String
        Dim kj_data2 As String
        Dim eLJGzhi(2), eLJGhou(2), eLJGqian(2) As Integer
#End Region
        ' For the even klot values 2 to 10, the three digits are taken from character 3 of the
        ' result instead of character 1.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then wz_js = 3
        Me.Dgw_v.RowCount = 0
        Me.Dgw_v.ColumnCount = 0
        Dim DGV_n() As DataGridViewTextBoxColumn
        ' Bound 11 gives 12 columns: issue, result, pattern label, then three positions times
        ' three classes.
        DGV_n = New DataGridViewTextBoxColumn(11) {}
        For n = 0 To DGV_n.Length - 1
            DGV_n(n) = New DataGridViewTextBoxColumn()
            Me.Dgw_v.Columns.Add(DGV_n(n))
        Next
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
        ' Lists the 27 three-letter class combinations in base-3 order (复=0, 隔=1, 中=2). F_TxtFGZ's
        ' result indexes this table, so it must fall in 0..26.
        Dim GX(&H1A) As String
        GX(0) = "复复复"
        GX(1) = "复复隔"
        GX(2) = "复复中"
        GX(3) = "复隔复"
        GX(4) = "复隔隔"
        GX(5) = "复隔中"
        GX(6) = "复中复"
        GX(7) = "复中隔"
        GX(8) = "复中中"
        GX(9) = "隔复复"
        GX(10) = "隔复隔"
        GX(11) = "隔复中"
        GX(12) = "隔隔复"
        GX(13) = "隔隔隔"
        GX(14) = "隔隔中"
        GX(15) = "隔中复"
        GX(16) = "隔中隔"
        GX(17) = "隔中中"
        GX(&H12) = "中复复"
        GX(&H13) = "中复隔"
        GX(20) = "中复中"
        GX(&H15) = "中隔复"
        GX(&H16) = "中隔隔"
        GX(&H17) = "中隔中"
        GX(&H18) = "中中复"
        GX(&H19) = "中中隔"
        GX(&H1A) = "中中中"
        Dim a_zhu(9) As String
        a_zhu(0) = "总体"
        a_zhu(1) = "b复"
        a_zhu(2) = "b隔"
        a_zhu(3) = "b中"
        a_zhu(4) = "s复"
        a_zhu(5) = "s隔"
        a_zhu(6) = "s中"
        a_zhu(7) = "g复"
        a_zhu(8) = "g隔"
        a_zhu(9) = "g中"
        ' Columns 3..11 take labels a_zhu(1..9). a_zhu(0) is never used for a header.
        For n = 3 To Dgw_v.Columns.Count - 1
            Me.Dgw_v.Columns(n).HeaderText = a_zhu(n - 2)
            Me.Dgw_v.Columns(n).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' The middle group, position 2 in columns 6-8, gets its own background so the three
        ' position groups stand apart.
        For n = 6 To 8
            Me.Dgw_v.Columns(n).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        For n = 0 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Columns(n).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim SortOrder As System.ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
        Me.Dgw_v.Sort(Dgw_v.Columns(0), SortOrder)
#Region "   ← ↓ 追加 仅3个（历史记录的最上面）有值"
        ' Counting starts at row 3 because the walk below only scores rows that have two earlier
        ' rows, so Qishu_L matches the final Q_count. A String compared with Nothing in VB is
        ' compared with "", so empty result cells are skipped.
        For n = 3 To Me.Dgw_d.RowCount - 1
            If Me.Dgw_d.Rows(n).Cells(1).Value.ToString <> Nothing Then
                Qishu_L = Qishu_L + 1
            End If
        Next
        ' Empty text or "-----" means 50 draws, "全部" means every draw, and any other text goes
        ' through Val. Text that is not numeric gives 0, which shows no rows.
        If Me.Cmb_d_q.Text = Nothing Or Me.Cmb_d_q.Text = "-----" Then
            Qiu_beisu = 50
        Else
            If Me.Cmb_d_q.Text = "全部" Then
                Qiu_beisu = Qishu_L
            Else
                Qiu_beisu = Val(Me.Cmb_d_q.Text)
            End If
        End If
#End Region
#Region "   ← ↓ 数据与数据表比对，比较两者数据表数据的大小，只将Txt表大的数据拿到Dat表中"
        Bar.Value = 0
        Bar.Visible = True
        ' The bar moves one step per 100 history rows. Example: 250 rows gives Maximum = Int(2.5)
        ' + 1 = 3, and the value reaches 2.
        Bar.Maximum = Int(Me.Dgw_d.RowCount / 100) + 1
        Dim Q_l_sum, Q_count, ZJ_QQK, BK_count As Integer
        Dim kq_no, kq_code As String
        For n = 0 To Me.Dgw_d.RowCount - 1
            Q_l_sum = Q_l_sum + 1
            kq_no = ""
            kq_code = ""
            ZJ_QQK = 0
            ' These arrays are declared with bounds inside the loop, so each row gets new zeroed
            ' arrays. Marks from one draw never leak into the next.
            Dim FGZeS_ci(9) As Integer
            Dim FGZbi_huan(2) As String
            ' Rows 0-2 are not scored, but rows 1 and 2 still serve as the earlier draws for rows
            ' 3 and 4.
            If n > 2 Then
                If Me.Dgw_d.Rows(n).Cells(1).Value.ToString <> Nothing Then
                    Q_count = Q_count + 1
                    kq_no = Me.Dgw_d.Rows(n).Cells(0).Value
                    kq_code = Mid(Me.Dgw_d.Rows(n).Cells(1).Value.ToString, wz_js, 3)
                    kj_data2 = Mid(Me.Dgw_d.Rows(n - 2).Cells(1).Value.ToString, wz_js, 3)
                    kj_data1 = Mid(Me.Dgw_d.Rows(n - 1).Cells(1).Value.ToString, wz_js, 3)
                    ' Draws two back are marked first and the previous draw second, so a digit in
                    ' both ends up as 1 (previous draw wins). Example: two back "127", previous
                    ' "358", current "381" gives classes (0, 0, 1).
                    If kj_data2 <> Nothing Then
                        For i = 1 To kj_data2.Length
                            FGZeS_ci(Val(Mid(kj_data2, i, 1))) = 2
                        Next
                    End If
                    If kj_data1 <> Nothing Then
                        For i = 1 To kj_data1.Length
                            FGZeS_ci(Val(Mid(kj_data1, i, 1))) = 1
                        Next
                    End If
                    ' FGZbi_huan is a String array. The integer classes are stored as text and
                    ' converted back when they are used as indexes below.
                    For i = 1 To kq_code.Length
                        Dim FGZeS_dr As Integer
                        FGZeS_dr = Val(Mid(kq_code, i, 1))
                        If FGZeS_ci(FGZeS_dr) = 1 Then
                            FGZbi_huan(i - 1) = 0
                        Else
                            If FGZeS_ci(FGZeS_dr) = 2 Then
                                FGZbi_huan(i - 1) = 1
                            Else
                                FGZbi_huan(i - 1) = 2
                            End If
                        End If
                    Next

#Region "   ← ↓ 未遗漏值"
                    ' The longest gap is taken from the gap that is ending, before it is reset. A
                    ' gap still open after the last draw is taken in before the maxima are shown.
                    ' Example: class 2 at gap 4 with max 3 becomes max 4 and gap 0.
                    If BZZi(FGZbi_huan(0)) < BZZi_max(FGZbi_huan(0)) Then
                    Else
                        BZZi_max(FGZbi_huan(0)) = BZZi(FGZbi_huan(0))
                    End If
                    If SZZi(FGZbi_huan(1)) < SZZi_max(FGZbi_huan(1)) Then
                    Else
                        SZZi_max(FGZbi_huan(1)) = SZZi(FGZbi_huan(1))
                    End If
                    If ZZZi(FGZbi_huan(2)) < ZZZi_max(FGZbi_huan(2)) Then
                    Else
                        ZZZi_max(FGZbi_huan(2)) = ZZZi(FGZbi_huan(2))
                    End If
                    ' Marking the class that just hit with the KW sentinel lets the loop below
                    ' tell it apart. That class resets to 0 while every other class grows by 1, so
                    ' a gap of 0 always means the class occurred in this draw.
                    BZZi(FGZbi_huan(0)) = KW    ' 赋值，要不没有0
                    SZZi(FGZbi_huan(1)) = KW
                    ZZZi(FGZbi_huan(2)) = KW
                    For i = 0 To 2
                        If BZZi(i) <> KW Then
                            BZZi(i) = BZZi(i) + 1
                        Else
                            BZZi(i) = 0   '  0 表示有数，否则就没开，没有的数才加 1
                        End If
                        If SZZi(i) <> KW Then
                            SZZi(i) = SZZi(i) + 1
                        Else
                            SZZi(i) = 0
                        End If
                        If ZZZi(i) <> KW Then
                            ZZZi(i) = ZZZi(i) + 1
                        Else
                            ZZZi(i) = 0
                        End If
                    Next
#End Region
                    ' Q_count runs 1..Qishu_L, so this keeps only the last Qiu_beisu draws.
                    ' Example: 120 draws with a window of 50 shows Q_count 71..120. Gaps are still
                    ' updated for the earlier draws, so the values shown already count from the
                    ' start of the history.
                    If Q_count > Qishu_L - Qiu_beisu Then
                        QQK = QQK + 1
                        ZJ_QQK = F_TxtFGZ(kq_no, kq_code)
                        Me.Dgw_v.Rows.Add(kq_no, kq_code, GX(ZJ_QQK))
#Region "   ← ↓ 遗漏值"
                        ' Position 1 fills columns 3-5, position 2 fills 6-8 and position 3 fills
                        ' 9-11. The class index i selects the column within each group, and a hit
                        ' adds to that position's count.
                        For i = 0 To 2
                            If BZZi(i) = 0 Then     ' 这组有没有数
                                eLJGqian(i) = eLJGqian(i) + 1
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = "●"
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Style.ForeColor = Color.Red
                            Else
                                ' Gaps above 358 are shown as "○" instead of a number.
                                If BZZi(i) > 358 Then
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = "○"
                                Else
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = BZZi(i)
                                End If
                            End If
                            If SZZi(i) = 0 Then
                                eLJGhou(i) = eLJGhou(i) + 1
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 6).Value = "●"
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 6).Style.ForeColor = Color.Blue
                            Else
                                If SZZi(i) > 358 Then
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 6).Value = "○"
                                Else
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 6).Value = SZZi(i)
                                End If
                            End If
                            If ZZZi(i) = 0 Then
                                eLJGzhi(i) = eLJGzhi(i) + 1
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 9).Value = "●"
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 9).Style.ForeColor = Color.Black
                            Else
                                If ZZZi(i) > 358 Then
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 9).Value = "○"
                                Else
                                    Me.Dgw_v.Rows(QQK - 1).Cells(i + 9).Value = ZZZi(i)
                                End If
                            End If
                        Next
#End Region
                    End If
                End If
            End If
            ' Q_l_sum counts every row, including skipped and empty ones, so the bar follows the
            ' whole history.
            If Q_l_sum Mod 100 = 0 Then
                BK_count = BK_count + 1
                Bar.Value = BK_count
            Else
            End If

        Next

        ' Checks columns 3, 6 and 9 with their two neighbours, so cells 3..11 of every data row.
        ' This pass runs after the colours set above. Each hit is recoloured by class: red for 复,
        ' blue for 隔, black for 中, whatever its position.
        For n = 0 To Me.Dgw_v.RowCount - 1
            For i = 3 To Me.Dgw_v.ColumnCount - 3 Step 3
                If Me.Dgw_v.Rows(n).Cells(i).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(n).Cells(i).Style.ForeColor = Color.Red
                End If
                If Me.Dgw_v.Rows(n).Cells(i + 1).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(n).Cells(i + 1).Style.ForeColor = Color.Blue
                End If
                If Me.Dgw_v.Rows(n).Cells(i + 2).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(n).Cells(i + 2).Style.ForeColor = Color.Black
                End If
            Next
        Next
        Bar.Value = 0
        Bar.Visible = False
#End Region

#Region "   ← ↓ 开奖期可模拟 与 遗漏值 追加"
        ' The footer is added after the data rows, so data row indexes (QQK - 1) are not
        ' disturbed. The second row carries the number of shown draws.
        Me.Dgw_v.Rows.Add("开奖期", "可模拟")
        Me.Dgw_v.Rows.Add("统计期", QQK)
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        For i = 6 To 8
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
        Next
        ' Repeats the class labels under each position group so the count and maximum rows below
        ' can be read without scrolling to the header.
        For n = 0 To 2
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 3).Value = a_zhu(n + 1)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 6).Value = a_zhu(n + 4)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 9).Value = a_zhu(n + 7)
        Next
        Me.Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next
        For i = 6 To 8
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
        Next
        ' The hit counts cover only the shown window, not the whole history.
        For n = 0 To 2
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 3).Value = eLJGqian(n)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 6).Value = eLJGhou(n)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 9).Value = eLJGzhi(n)
        Next
        Me.Dgw_v.Rows.Add("最大遗漏")
        For n = 0 To 2
            ' A gap still running after the last draw never passed through the reset step, so it
            ' is folded into the maximum here before showing.
            If BZZi(n) > BZZi_max(n) Then BZZi_max(n) = BZZi(n)
            If SZZi(n) > SZZi_max(n) Then SZZi_max(n) = SZZi(n)
            If ZZZi(n) > ZZZi_max(n) Then ZZZi_max(n) = ZZZi(n)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 3).Value = BZZi_max(n)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 6).Value = SZZi_max(n)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(n + 9).Value = ZZZi_max(n)
        Next
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next
        ' Selecting the first cell of the last row scrolls the grid to the summary rows.
        If Me.Dgw_v.RowCount > 0 Then
            Me.Dgw_v.CurrentCell = Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(0)
        End If
#End Region
    End Sub
#End Region
#Region "   ========================重庆组选三 组选三和 Sub 过程↓↓↓"
    ''' <summary>
    ''' Tracks, for each sum of the three digits from 0 to 27, how many draws have passed since that
    ''' sum last appeared. The gap rules are the same as in the class table, with one column per
    ''' possible sum.
    ''' </summary>
    Private Sub S_3x_zshi_he()
#Region "   ← ↓ 变量定义"
        Dim n, i, Qishu_L, Qiu_beisu, QQK As Integer
        Dim wz_js As Integer ' js:数据库的起始值
        Qishu_L = 0
        Qiu_beisu = 0
        QQK = 0
        wz_js = 1
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then wz_js = 3
        ' Bound 27 gives 28 slots, one for each sum 0 to 27. LmNum_ok_s_ci holds the current gaps,
        ' LmNum_v_zzhi_max the longest gaps and LmNum_v_zzhi the hit counts in the window.
        Dim LmNum_ok_s_ci(27), LmNum_v_zzhi_max(27), LmNum_v_zzhi(27) As Integer
#End Region
        Me.Dgw_v.RowCount = 0
        Me.Dgw_v.ColumnCount = 0
        Dim DGV_n() As DataGridViewTextBoxColumn
        ' Bound 30 gives 31 columns: issue, result, sum, then one column for each sum from 0 to
        ' 27, with sum s in column s + 3.
        DGV_n = New DataGridViewTextBoxColumn(30) {}
        For n = 0 To DGV_n.Length - 1
            DGV_n(n) = New DataGridViewTextBoxColumn()
            Me.Dgw_v.Columns.Add(DGV_n(n))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 55
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "三星和"

        For n = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Columns(n).HeaderText = (n - 3).ToString
            Me.Dgw_v.Columns(n).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For n = 0 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Columns(n).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim SortOrder As System.ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
        Me.Dgw_v.Sort(Dgw_v.Columns(0), SortOrder)

        ' Unlike the class table, counting starts at row 0 because each draw here is scored on its
        ' own, without earlier rows.
        For n = 0 To Me.Dgw_d.RowCount - 1
            If Me.Dgw_d.Rows(n).Cells(1).Value.ToString <> Nothing Then
                Qishu_L = Qishu_L + 1
            End If
        Next
        If Me.Cmb_d_q.Text = Nothing Or Me.Cmb_d_q.Text = "-----" Then
            Qiu_beisu = 50
        Else
            If Me.Cmb_d_q.Text = "全部" Then
                Qiu_beisu = Qishu_L
            Else
                Qiu_beisu = Val(Me.Cmb_d_q.Text)
            End If
        End If
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Me.Dgw_d.RowCount / 100) + 1
        Dim Q_l_sum, Q_count, ZJ_QQK, BK_count As Integer
        Dim kq_no, kq_code As String
        For n = 0 To Me.Dgw_d.RowCount - 1
            Q_l_sum = Q_l_sum + 1
            kq_no = ""
            kq_code = ""
            ZJ_QQK = 0
            ' Every filled row is scored, including the first three, because a sum needs no
            ' earlier draws.
            If Me.Dgw_d.Rows(n).Cells(1).Value.ToString <> Nothing Then
                Q_count = Q_count + 1
                kq_no = Me.Dgw_d.Rows(n).Cells(0).Value
                kq_code = Mid(Me.Dgw_d.Rows(n).Cells(1).Value, wz_js, 3)
                ' Val of a missing or non-digit character is 0, so a short code still gives a sum
                ' in 0..27. Example: "381" gives 3 + 8 + 1 = 12.
                ZJ_QQK = Val(Mid(kq_code, 1, 1)) + Val(Mid(kq_code, 2, 1)) + Val(Mid(kq_code, 3, 1))

                ' The gap that is ending updates the maximum before KW marks the hit, in the same
                ' order as the class table.
                If LmNum_ok_s_ci(ZJ_QQK) < LmNum_v_zzhi_max(ZJ_QQK) Then
                Else
                    LmNum_v_zzhi_max(ZJ_QQK) = LmNum_ok_s_ci(ZJ_QQK)
                End If
                LmNum_ok_s_ci(ZJ_QQK) = KW
                For i = 0 To LmNum_ok_s_ci.Length - 1
                    If LmNum_ok_s_ci(i) <> KW Then
                        LmNum_ok_s_ci(i) = LmNum_ok_s_ci(i) + 1
                    Else
                        LmNum_ok_s_ci(i) = 0
                    End If
                Next
                ' Same window rule as the class table: only the last Qiu_beisu filled draws become
                ' rows.
                If Q_count > Qishu_L - Qiu_beisu Then
                    QQK = QQK + 1
                    ' The sum is padded to two characters so one- and two-digit sums line up in
                    ' column 2.
                    Me.Dgw_v.Rows.Add(kq_no, kq_code, ZJ_QQK.ToString.PadLeft(2))
                    For i = 0 To LmNum_ok_s_ci.Length - 1
                        If LmNum_ok_s_ci(i) = 0 Then
                            LmNum_v_zzhi(i) = LmNum_v_zzhi(i) + 1
                            Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = "●"
                            Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Style.ForeColor = Color.Blue
                        Else
                            ' Gaps above 358 are shown as "○", the same cap used in the class
                            ' table.
                            If LmNum_ok_s_ci(i) > 358 Then
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = "○"
                            Else
                                Me.Dgw_v.Rows(QQK - 1).Cells(i + 3).Value = LmNum_ok_s_ci(i)
                            End If
                        End If
                    Next
                End If
            End If
            If Q_l_sum Mod 100 = 0 Then
                BK_count = BK_count + 1
                Bar.Value = BK_count
            Else
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False
        Me.Dgw_v.Rows.Add("开奖期", "可模拟")
        Me.Dgw_v.Rows.Add("统计期", QQK)
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            ' The label row repeats the sum values 0..27 over their columns.
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Value = (i - 3).ToString
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        Me.Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Value = LmNum_v_zzhi(i - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' Gaps still running after the last draw are folded in before each longest gap is written,
        ' so sums not seen lately show their current gap.
        Me.Dgw_v.Rows.Add("最大遗漏")
        For i = 3 To Me.Dgw_v.ColumnCount - 1
            If LmNum_ok_s_ci(i - 3) > LmNum_v_zzhi_max(i - 3) Then LmNum_v_zzhi_max(i - 3) = LmNum_ok_s_ci(i - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Value = LmNum_v_zzhi_max(i - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next
        ' Moves the selection to the summary rows, as the class table does.
        If Me.Dgw_v.RowCount > 0 Then
            Me.Dgw_v.CurrentCell = Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region
#End Region
End Class
