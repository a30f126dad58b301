' Builds gap tables in the Dgw_v grid from three characters cut from each draw result in Dgw_d.
' Each method tracks a different kind of value: a value from KFun.F_modnum over ten columns, one
' of five index functions chosen by s over three columns, and a pattern from KFun.F_Pbol_3D
' against the previous draw over nine columns. Each method rebuilds the grid's columns, counts the
' rows that have a result, and reads Cmb_d_q to decide how many of the latest draws to show. It
' then walks every row of Dgw_d in order, keeping per-value running gaps, hit counts and longest
' gaps. It adds a grid row only for draws inside the shown window and steps Bar every hundred
' rows, then closes with four summary rows. All three methods share the form's Dgw_d, Dgw_v,
' Cmb_d_q, Bar, klot and KW, and need KFun to return indexes within each method's array bounds.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Private Sub S_3x_zshi_modnum() '3X定位模号
        ' ka counts draws with a result and kc is how many of the latest draws to show. num
        ' numbers the draws with a result as they are read, h counts grid rows added, and ir
        ' drives the progress bar.
        Dim ib, ka, num, i, h, ir, kc, ic, aaa, i9, i3 As Integer
        Dim kd, v_Vlue As String
        ' These arrays are indexed by the value 0 to 9. tg_H is the running gap since the value
        ' last appeared and tg_T1 counts its hits among shown draws only. tg_T2 keeps its longest
        ' gap over every draw read, including draws before the shown window.
        Dim tg_H(9), tg_T1(9), tg_T2(9) As Integer
        ib = 0
        ka = 0
        kc = 0
        num = 0
        ir = 0
        h = 0
        ic = 0
        i = 0
        kd = ""
        v_Vlue = ""
        ' For klot 0, or any odd klot up to 11, the three characters start at position 1 of the
        ' result; for any other klot they start at position 3.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            i9 = 1 : i3 = 3
        Else
            i9 = 3 : i3 = 3
        End If
        With Dgw_v
            .RowCount = 0 : .ColumnCount = 0
            ' Thirteen columns: draw number, result, computed value, then columns 3 to 12 for
            ' values 0 to 9, so the cell for value v sits at index v + 3.
            Dim cols(12) As DataGridViewTextBoxColumn
            For ib = 0 To cols.Length - 1
                cols(ib) = New System.Windows.Forms.DataGridViewTextBoxColumn
                .Columns.Add(cols(ib))
            Next
            .Columns(0).Width = 65
            .Columns(1).Width = 65
            .Columns(2).Width = 55
            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(2).DividerWidth = 1

            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"
            .Columns(2).HeaderText = "中等号"
            .Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            For ib = 3 To .ColumnCount - 1
                .Columns(ib).HeaderText = (ib - 3).ToString
                .Columns(ib).DefaultCellStyle.ForeColor = Color.Gray
            Next
            For ib = 0 To .ColumnCount - 1
                .Columns(ib).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Next
            Dim xFX As System.ComponentModel.ListSortDirection
            xFX = ComponentModel.ListSortDirection.Ascending
            Dgw_v.Sort(Dgw_v.Columns(0), xFX)
        End With

        ' Only rows whose result text is non-empty count. ToString is called on each Value
        ' directly, so every row of Dgw_d needs a value in column 1.
        For ib = 0 To Dgw_d.RowCount - 1 '统计数据行
            If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then
                ka = ka + 1
            End If
        Next
        ' An empty or "-----" choice shows 50 draws and "全部" shows all of them. Any other text
        ' goes through Val, so text that does not start with a number gives 0 and no draw rows are
        ' shown.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            kc = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            kc = ka
        Else
            kc = Val(Cmb_d_q.Text)
        End If
        ' The bar steps once per hundred rows of Dgw_d, empty ones included: 250 rows give a
        ' maximum of 3 and two steps.
        Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For ib = 0 To Dgw_d.RowCount - 1 '数据行循环
            i = i + 1
            kd = ""
            v_Vlue = ""
            ic = 0
            If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then
                num = num + 1 '绘制总期
                kd = Dgw_d.Rows(ib).Cells(0).Value
                v_Vlue = Mid(CStr(Dgw_d.Rows(ib).Cells(1).Value), i9, i3)
                ' The returned value indexes tg_H, tg_T1 and tg_T2, so it has to fall in 0 to 9 or
                ' the array access throws.
                ic = KFun.F_modnum(v_Vlue)
                ' A longest gap is recorded when the value comes back, and a gap still open after
                ' the last draw is taken in before the row is shown. Example: a value hit at draws
                ' 1 and 5 reaches 3 during draws 2 to 4, and 3 is stored at draw 5.
                If tg_H(ic) >= tg_T2(ic) Then
                    tg_T2(ic) = tg_H(ic) '高遗漏
                End If
                ' Setting the hit entry to KW lets the loop below pick it out: entries equal to KW
                ' drop to 0 and the rest grow by one, so right after a hit the value reads 0.
                tg_H(ic) = KW
                For aaa = 0 To 9
                    If tg_H(aaa) <> KW Then
                        tg_H(aaa) = tg_H(aaa) + 1
                    Else
                        tg_H(aaa) = 0
                    End If
                Next
                '确定NOW值，No值。1.计算欲显示期，2.跟据KW值：输出KW值。归零，其他加一。
                If (num > (ka - kc)) Then
                    h = h + 1
                    Dgw_v.Rows.Add(kd, v_Vlue, ic)
                    '遗漏位添加
                    For aaa = 0 To 9 '依次输出遗漏值行
                        ' h - 1 addresses the row just added, one per shown draw. A gap of 0 marks
                        ' a hit and counts toward tg_T1; gaps above 358 show as "○" instead of a
                        ' number.
                        If tg_H(aaa) = 0 Then
                            tg_T1(aaa) = tg_T1(aaa) + 1 '统计次数
                            Dgw_v.Rows(h - 1).Cells(aaa + 3).Value = "●"
                            Dgw_v.Rows(h - 1).Cells(aaa + 3).Style.ForeColor = Color.Red
                        Else
                            If tg_H(aaa) > 358 Then
                                Dgw_v.Rows(h - 1).Cells(aaa + 3).Value = "○"
                            Else
                                Dgw_v.Rows(h - 1).Cells(aaa + 3).Value = tg_H(aaa)
                            End If
                        End If
                    Next
                End If
            End If
            ' i counts every row read, empty or not, so the bar keeps pace with Dgw_d.RowCount
            ' rather than with the draws.
            If i Mod 100 = 0 Then
                ir = ir + 1 : Bar.Value = ir
            End If
        Next '数据行循环
        Bar.Value = 0 : Bar.Visible = False
        With Dgw_v
            ' Each summary loop below writes to .RowCount - 1, so it has to run right after the
            ' Rows.Add it belongs to.
            .Rows.Add("开奖期", "可模拟")
            .Rows.Add("统计期", h)
            For i = 3 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            For i = 3 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Value = (i - 3).ToString
            Next
            .Rows.Add("", "次数→")
            For i = 3 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            For i = 3 To .ColumnCount - 1
                ' Hit counts cover shown draws only, while the longest gaps in the next row cover
                ' every draw read.
                .Rows(.RowCount - 1).Cells(i).Value = tg_T1(i - 3)
            Next
            .Rows.Add("最大遗漏")
            For i = 3 To .ColumnCount - 1
                ' Example: a value last hit at draw 120 of 200 ends with tg_H = 80, which replaces
                ' any smaller stored longest gap.
                If tg_H(i - 3) > tg_T2(i - 3) Then tg_T2(i - 3) = tg_H(i - 3)
                .Rows(.RowCount - 1).Cells(i).Value = tg_T2(i - 3)
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            ' Setting the current cell to the last row scrolls the grid down to the longest-gap
            ' row.
            If .RowCount > 0 Then .CurrentCell = .Rows(.RowCount - 1).Cells(0)
        End With
    End Sub
    ''' <summary>
    ''' Builds a three-column gap table for one index of the three result characters, chosen by s: 0
    ''' to 4 select F_ToHeart_3d, F_symmetry_3d, F_Polymerize_3D, F_boli_3d or F_Acss_3d. Any other
    ''' s leaves the index at 0 and the header empty.
    ''' </summary>
    Private Sub S_3x_ToHeart(ByVal s As Integer)
        With Dgw_v
            .RowCount = 0 : .ColumnCount = 0
            Dim v_lx As String = ""
            If s = 0 Then
                v_lx = "向心指数"
            ElseIf s = 1 Then
                v_lx = "对称指数"
            ElseIf s = 2 Then
                v_lx = "聚合指数"
            ElseIf s = 3 Then
                v_lx = "同位波动指数"
            ElseIf s = 4 Then
                v_lx = "综合复杂指数"
            End If
            ' Six columns: draw number, result, index, then columns 3 to 5 for index values 0 to
            ' 2. These match the three-entry arrays below, and an index outside 0 to 2 throws on
            ' array access.
            Dim cols(5) As DataGridViewTextBoxColumn
            For IK_V = 0 To cols.Length - 1
                cols(IK_V) = New System.Windows.Forms.DataGridViewTextBoxColumn
                .Columns.Add(cols(IK_V))
            Next
            .Columns(0).Width = 65
            .Columns(1).Width = 65
            .Columns(2).Width = 65
            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(0).DividerWidth = 1
            .Columns(1).DividerWidth = 1
            .Columns(2).DividerWidth = 1
            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"
            .Columns(2).DividerWidth = 1
            .Columns(2).HeaderText = v_lx
            .Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            For IK_V = 3 To .ColumnCount - 1
                .Columns(IK_V).HeaderText = (IK_V - 3).ToString
                .Columns(IK_V).DefaultCellStyle.ForeColor = Color.Gray
            Next
            Dim iks, num, old, time_i, tg_N, tg_NO, zb, i, i9 As Integer
            Dim szI, v_Vlue, v_Lot As String
            Dim tg_H(2) As Integer
            Dim tg_T1(2) As Integer
            Dim tg_T2(2) As Integer
            iks = 0 : num = 0 : tg_NO = 0 : old = 0 : time_i = 0 : zb = 0
            szI = "000" : v_Vlue = "" : v_Lot = ""
            ' Here only klot 2, 4, 6, 8 and 10 take the characters from position 3; every other
            ' klot, 0 and 12 included, starts at position 1.
            If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                i9 = 3 : i = 3
            Else
                i9 = 1 : i = 3
            End If
            For ib = 0 To Dgw_d.RowCount - 1 '统计数据行
                If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then
                    iks = iks + 1
                End If
            Next
            If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
                tg_N = 50
            ElseIf Cmb_d_q.Text = "全部" Then
                tg_N = iks
            Else
                tg_N = Val(Cmb_d_q.Text)
            End If
            Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
            For ib = 0 To Dgw_d.RowCount - 1
                zb = 0 : time_i = time_i + 1
                ' szI holds the three characters of the row directly above, or "000" for the first
                ' row; when that row has no result it is an empty string. Only the s = 3 and s = 4
                ' functions use it.
                If ib > 0 Then
                    szI = Mid(Dgw_d.Rows(ib - 1).Cells(1).Value.ToString, i9, i)
                End If
                If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then
                    num = num + 1
                    v_Vlue = CStr(Dgw_d.Rows(ib).Cells(0).Value) '得到期号
                    v_Lot = Mid(Dgw_d.Rows(ib).Cells(1).Value.ToString, i9, i) '得到号码

                    If s = 0 Then '向心指数
                        Dim my As Integer
                        my = KFun.F_ToHeart_3d(v_Lot)
                        zb = my
                    ElseIf s = 1 Then '对称指数
                        Dim my As Integer
                        my = KFun.F_symmetry_3d(v_Lot)
                        zb = my
                    ElseIf s = 2 Then '聚合指数
                        Dim my As Integer
                        my = KFun.F_Polymerize_3D(v_Lot)
                        zb = my
                    ElseIf s = 3 Then '同位波动指数
                        Dim my As Integer
                        my = KFun.F_boli_3d(v_Lot, szI)
                        zb = my
                    ElseIf s = 4 Then '综合复杂指数
                        Dim my As Integer
                        my = KFun.F_Acss_3d(v_Lot, szI)
                        zb = my
                    End If

                    ' Same gap bookkeeping as in S_3x_zshi_modnum, over three entries instead of
                    ' ten.
                    If tg_H(zb) >= tg_T2(zb) Then
                        tg_T2(zb) = tg_H(zb) '高遗漏
                    End If
                    tg_H(zb) = KW '得分归位加权1位
                    For k = 0 To tg_H.Length - 1
                        If tg_H(k) <> KW Then
                            tg_H(k) = tg_H(k) + 1
                        Else
                            tg_H(k) = 0
                        End If
                    Next
                    '确定NOW值，No值。1.计算欲显示期，2.跟据KW值：输出KW值。归零，其他加一。
                    If (num > (iks - tg_N)) Then
                        tg_NO = tg_NO + 1
                        Dgw_v.Rows.Add(v_Vlue, v_Lot, zb)
                        '遗漏位添加
                        For k = 0 To tg_H.Length - 1 '依次输出遗漏值行
                            If tg_H(k) = 0 Then
                                tg_T1(k) = tg_T1(k) + 1 '统计次数
                                Dgw_v.Rows(tg_NO - 1).Cells(k + 3).Value = "●"
                                Dgw_v.Rows(tg_NO - 1).Cells(k + 3).Style.ForeColor = Color.Red
                            Else
                                ' Here a gap of exactly 358 already shows as "○", while
                                ' S_3x_zshi_modnum still shows 358 as a number.
                                If tg_H(k) < 358 Then
                                    Dgw_v.Rows(tg_NO - 1).Cells(k + 3).Value = tg_H(k)
                                Else
                                    Dgw_v.Rows(tg_NO - 1).Cells(k + 3).Value = "○"
                                End If
                            End If
                        Next
                    End If
                End If
                If time_i Mod 100 = 0 Then
                    old = old + 1 : Bar.Value = old
                End If
            Next
            Bar.Value = 0 : Bar.Visible = False
            For i = 0 To .ColumnCount - 1
                .Columns(i).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            Dim xFX As System.ComponentModel.ListSortDirection
            xFX = ComponentModel.ListSortDirection.Ascending
            Dgw_v.Sort(Dgw_v.Columns(0), xFX)

            .Rows.Add("开奖期", "可模拟")
            .Rows.Add("统计期", tg_NO)
            For i = 3 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Value = i - 3
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            .Rows.Add("", "次数→")
            For i = 3 To .ColumnCount - 1
                ' Shows each count and its share of the shown draws. Example: 12 hits in 50 draws
                ' shows as "12   24%". With zero shown draws the share shows as 0%.
                .Rows(.RowCount - 1).Cells(i).Value = tg_T1(i - 3) & Space(3) & Format(If(tg_NO > 0, CDbl(tg_T1(i - 3)) / tg_NO * 100, 0), "0").PadLeft(2) & "%"
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            ' Open gaps are folded in as in the other tables, then any longest gap above 358 is
            ' written as 0.
            For ib = 0 To tg_T2.Length - 1
                If tg_H(ib) > tg_T2(ib) Then tg_T2(ib) = tg_H(ib)
                If tg_T2(ib) > 358 Then tg_T2(ib) = 0
            Next
            .Rows.Add("", "最大遗漏")
            For i = 3 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Value = tg_T2(i - 3)
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            If .RowCount > 0 Then .CurrentCell = .Rows(.RowCount - 1).Cells(0)
        End With
    End Sub
    ''' <summary>
    ''' Builds a nine-column gap table for the pattern KFun.F_Pbol_3D gives each draw against the
    ''' draw before it. Unlike the other two tables, the pattern index itself gets no column; only
    ''' the marks in columns 2 to 10 show it.
    ''' </summary>
    Private Sub S_3x_pbol()
        With Dgw_v
            .RowCount = 0 : .ColumnCount = 0
            Dim szi, v_Vlue, v_Lot As String
            Dim v_Lxing(8) As String
            szi = "000" : v_Vlue = "" : v_Lot = ""

            Dim cols(10) As DataGridViewTextBoxColumn
            For ib = 0 To cols.Length - 1
                cols(ib) = New System.Windows.Forms.DataGridViewTextBoxColumn
                .Columns.Add(cols(ib))
            Next
            .Columns(0).Width = 65
            .Columns(1).Width = 65
            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(0).DividerWidth = 1
            .Columns(1).DividerWidth = 1
            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"

            Dim iks, num, old, time_i, tg_N, tg_NO, i, i9 As Integer

            ' Each label gives its index as two base-3 digits: index 5 is 1 × 3 + 2, labeled "12".
            v_Lxing(0) = "00" : v_Lxing(1) = "01" : v_Lxing(2) = "02"
            v_Lxing(3) = "10" : v_Lxing(4) = "11" : v_Lxing(5) = "12"
            v_Lxing(6) = "20" : v_Lxing(7) = "21" : v_Lxing(8) = "22"
            For i = 2 To .ColumnCount - 1
                .Columns(i).HeaderText = (i - 2).ToString & " [" & v_Lxing(i - 2) & "]"
                .Columns(i).DefaultCellStyle.ForeColor = Color.Gray
            Next
            Dim ic As Integer
            ' tg_Op is the running gap per pattern, tg_op1 its longest gap over every draw read,
            ' and tg_pbol its hits among shown draws only. All hold nine entries, so ic must fall
            ' in 0 to 8.
            Dim tg_pbol(8) As Integer
            Dim tg_Op(8) As Integer
            Dim tg_op1(8) As Integer
            iks = 0 : num = 0 : tg_NO = 0 : old = 0 : time_i = 0
            ic = 0

            If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                i9 = 3 : i = 3
            Else
                i9 = 1 : i = 3
            End If
            For ib = 0 To Dgw_d.RowCount - 1
                If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then iks = iks + 1
            Next
            If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
                tg_N = 50
            ElseIf Cmb_d_q.Text = "全部" Then
                tg_N = iks
            Else
                tg_N = Val(Cmb_d_q.Text)
            End If
            Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
            For ib = 0 To Dgw_d.RowCount - 1
                ic = 0 : time_i = time_i + 1
                ' The previous row's characters are read before the current row is checked, so a
                ' draw after a row with no result is compared against an empty string; the first
                ' draw uses "000".
                If ib > 0 Then
                    szi = Mid(Dgw_d.Rows(ib - 1).Cells(1).Value.ToString, i9, i)
                End If
                If Dgw_d.Rows(ib).Cells(1).Value.ToString <> Nothing Then
                    num = num + 1 : v_Vlue = CStr(Dgw_d.Rows(ib).Cells(0).Value) '得到期号
                    v_Lot = Mid(Dgw_d.Rows(ib).Cells(1).Value.ToString, i9, i) '得到号码
                    ic = KFun.F_Pbol_3D(v_Lot, szi)
                    ' The longest gap is recorded before the KW reset, as in the other tables, when
                    ' the value comes back; the gap still open at the end is taken in below.
                    If tg_Op(ic) >= tg_op1(ic) Then tg_op1(ic) = tg_Op(ic) '高遗漏
                    tg_Op(ic) = KW
                    For k = 0 To tg_Op.Length - 1
                        If tg_Op(k) <> KW Then
                            tg_Op(k) = tg_Op(k) + 1
                        Else
                            tg_Op(k) = 0
                        End If
                    Next
                    If (num > (iks - tg_N)) Then
                        ' Cells sit at zk + 2 here because this table has no computed-value
                        ' column.
                        tg_NO = tg_NO + 1 : Dgw_v.Rows.Add(v_Vlue, v_Lot)
                        For zk = 0 To tg_Op.Length - 1
                            If tg_Op(zk) = 0 Then
                                tg_pbol(zk) = tg_pbol(zk) + 1 '统计次数
                                Dgw_v.Rows(tg_NO - 1).Cells(zk + 2).Value = "●"
                                Dgw_v.Rows(tg_NO - 1).Cells(zk + 2).Style.ForeColor = Color.Red
                            Else
                                If tg_Op(zk) < 358 Then
                                    Dgw_v.Rows(tg_NO - 1).Cells(zk + 2).Value = tg_Op(zk)
                                Else
                                    Dgw_v.Rows(tg_NO - 1).Cells(zk + 2).Value = "○"
                                End If
                            End If
                        Next
                    End If
                End If
                If time_i Mod 100 = 0 Then
                    old = old + 1 : Bar.Value = old
                End If
            Next
            Bar.Value = 0 : Bar.Visible = False
            For i = 0 To .ColumnCount - 1
                .Columns(i).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            Dim xFX As System.ComponentModel.ListSortDirection
            xFX = ComponentModel.ListSortDirection.Ascending
            Dgw_v.Sort(Dgw_v.Columns(0), xFX)
            .Rows.Add("开奖期", "可模拟")
            .Rows.Add("统计期", tg_NO)
            For i = 2 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Value = (i - 2).ToString & " [" & v_Lxing(i - 2) & "]"
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            .Rows.Add("", "次数→")
            For i = 2 To .ColumnCount - 1
                ' Plain hit counts, without the share shown in the index table.
                .Rows(.RowCount - 1).Cells(i).Value = tg_pbol(i - 2)
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            ' Example: a pattern absent from all 400 draws read ends with a gap of 400, which is
            ' above 358 and so shows as 0.
            For ib = 0 To tg_op1.Length - 1
                If tg_Op(ib) > tg_op1(ib) Then tg_op1(ib) = tg_Op(ib)
                If tg_op1(ib) > 358 Then
                    tg_op1(ib) = 0
                End If
            Next
            .Rows.Add("", "最大遗漏")
            For i = 2 To .ColumnCount - 1
                .Rows(.RowCount - 1).Cells(i).Value = tg_op1(i - 2)
                .Rows(.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
                .Rows(.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Next
            If .RowCount > 0 Then .CurrentCell = .Rows(.RowCount - 1).Cells(0)
        End With
    End Sub
End Class
