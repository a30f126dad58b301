' Builds a per-draw miss chart for a two-digit section of each lottery result and fills the grid
' Dgw_v with it. Each routine reads the source grid Dgw_d top to bottom, takes two digits from
' column 1 and turns them into one value. For every possible value it keeps a miss counter that
' resets to 0 on a hit and grows by one on every other draw. Only the last numh non-empty draws
' are written as rows, and summary rows for hit counts and longest misses follow them. Both
' routines clear and rebuild Dgw_v on every call, and they share the form-level klot, KW, Bar and
' Cmb_d_q.
Imports System.Data.OleDb
Imports System.Math
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper instance; only the second routine uses it, for the s = 3 metric and to pick
    ''' the 合/质 index of a value.
    ''' </summary>
    Dim KFun As New KFUN
#Region "ku2xzxhjm()==================="
    '2星组选形态计算曲线
#Region "Sub S_2x_zshi_he()==================="
    ''' <summary>
    ''' Charts the sum of the two chosen digits, 0 to 18, as one column per sum; a cell shows ● on
    ''' the draw that hit that sum and otherwise the number of draws since its last hit.
    ''' </summary>
    Private Sub S_2x_zshi_he()
        'Dgw_data3 设置存放数组
        Dim N%, A%, B%, C%, D%
        ' Hnum is the count of non-empty draws in Dgw_d and numh is how many of the latest ones
        ' are shown.
        Dim Hnum% = 0, numh% = 0, ik% = 0

        Dim jB% = 0, at% = 0, ak% = 0
        Dim I% = 0, nI% = 0, jI% = 0
        Dim Sdq$ = "", Skj$ = "", Skjw$ = ""
        '设置截取变量
        Dim renreto% = 0
        ' Nineteen slots, one per digit sum 0 to 18: nIk is the current miss run, pIk the longest
        ' run over all draws, and pIk2 the hit count inside the shown window only.
        Dim nIk%(18), pIk%(18), pIk2%(18)
        '设置截取长度
        If klot = 0 Or klot = 1 Or klot = 3 _
        Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            ' A is the 1-based start passed to Mid, so results are read from characters 2-3 or
            ' 4-5; B is always 2.
            A = 2 : B = 2
        Else
            A = 4 : B = 2
        End If
        If klot = 0 Or klot = 3 _
        Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            Skjw = "十/个位"
        Else
            Skjw = "千/百位"
        End If
        '1.设定数组长度
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        '设置表1
        Dim D_Col1(20) As DataGridViewTextBoxColumn
        ' D_Col1(20) holds 21 columns: 0 for the draw number, 1 for the digits, and 2 to 20 for
        ' sums 0 to 18, so a sum's column is sum + 2.
        For N = 0 To D_Col1.Length - 1
            D_Col1(N) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(D_Col1(N))
        Next
        '调整宽度()
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        '设置底色()    
        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        '设定列名
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" + vbCrLf + Skjw
        For N = 2 To (Dgw_v.ColumnCount - 1) Step 1
            Dgw_v.Columns(N).HeaderText = CStr(N - 2)
            Dgw_v.Columns(N).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For N = 0 To (Dgw_v.ColumnCount) - 1 Step 1
            Dgw_v.Columns(N).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '设置排列顺序
        Dim st As ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
        ' Sorting happens while the grid is still empty, and rows are added afterwards in Dgw_d
        ' order.
        Dgw_v.Sort(Dgw_v.Columns(0), st)
        '**************计算*********************
        '1、先计算出当前排列的球号码

        For N = 0 To Dgw_d.RowCount - 1 Step 1
            ' In VB a string compared with Nothing is compared with "", so rows with a blank
            ' result are not counted.
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                Hnum = Hnum + 1
            End If
        Next
        'Dgw_v显示统计期数=========================
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            ' An empty or "-----" choice shows 50 draws, "全部" shows all of them, and any other
            ' text goes through Val, so non-numeric text gives 0 and no draw rows.
            numh = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            numh = Hnum
        Else
            numh = Val(Cmb_d_q.Text)
        End If
        'Dgw_data3=====================
        Bar.Value = 0 : Bar.Visible = True
        ' The bar moves one step per 100 source rows; with 250 rows the maximum is 3 and it
        ' reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For N = 0 To Dgw_d.RowCount - 1 Step 1
            ' nI counts every source row, blank ones included, so the bar tracks position in Dgw_d
            ' rather than draws found.
            nI = nI + 1 : Sdq = "" : Skj = "" : renreto = 0
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                I = I + 1 : Sdq = Dgw_d.Rows(N).Cells(0).Value
                Skj = Mid(Dgw_d.Rows(N).Cells(1).Value, A, B)
                ' Digits "38" give 3 + 8 = 11, which lands in column 13; a non-digit character
                ' counts as 0 through Val.
                renreto = Val(Mid(Skj, 1, 1)) + Val(Mid(Skj, 2, 1))

                ' The longest miss is taken before the counter is overwritten, so the run just
                ' ended by this hit is recorded. A run that is still open at the end is taken in
                ' before the 最大遗漏 row is shown.
                If nIk(renreto) >= pIk(renreto) Then pIk(renreto) = nIk(renreto)
                ' The hit slot is marked with KW so the loop below zeroes it while adding one to
                ' every other slot. For example, if sum 11 had missed 3 draws and this draw hits
                ' it, the run of 3 is checked against pIk(11), and then the slot reads 0 while all
                ' others rise by one.
                nIk(renreto) = KW
                For ik = 0 To nIk.Length - 1 Step 1
                    If nIk(ik) <> KW Then
                        nIk(ik) = nIk(ik) + 1
                    Else
                        nIk(ik) = 0
                    End If
                Next

                ' Only the last numh counted draws are shown: with Hnum = 300 and numh = 50, draws
                ' 251 to 300 are shown, and if numh is at least Hnum every draw is shown. Miss
                ' counters still run over all earlier draws, so the first shown row already
                ' carries real miss values.
                If I > Hnum - numh Then
                    jI = jI + 1
                    ' Dgw_v was emptied above, so the row just added is always at index jI - 1.
                    Dgw_v.Rows.Add(Sdq, Skj)
                    For ik = 0 To nIk.Length - 1 Step 1
                        ' A counter of 0 means this draw hit that sum, so the hit count pIk2 only
                        ' grows for draws inside the window.
                        If nIk(ik) = 0 Then
                            pIk2(ik) = pIk2(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 2).Value = "●"
                            Dgw_v.Rows(jI - 1).Cells(ik + 2).Style.ForeColor = Color.Blue
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 2).Value = nIk(ik)
                        End If
                    Next
                End If
            End If
            If nI Mod 100 = 0 Then
                at = at + 1 : Bar.Value = at
            End If
        Next
        Bar.Value = 0 : Bar.Visible = False

        'Dgw_v组统计组选号码========================================================================================
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' The 统计期 row carries the number of shown draws in column 1 and repeats the sum labels 0
        ' to 18 under the columns.
        Dgw_v.Rows.Add("统计期", jI)
        For N = 2 To (Dgw_v.ColumnCount - 1) Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = CStr(N - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next


        Dgw_v.Rows.Add("", "次数→")
        For N = 2 To (Dgw_v.ColumnCount - 1) Step 1
            ' These hit counts cover only the shown draws, unlike the longest misses in the next
            ' row, which cover every draw.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = pIk2(N - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.PaleGreen()
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next
        Dgw_v.Rows.Add("最大遗漏")
        For N = 2 To (Dgw_v.ColumnCount - 1) Step 1
            If nIk(N - 2) > pIk(N - 2) Then pIk(N - 2) = nIk(N - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = pIk(N - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next

        '$$$$$$$$$设置当前位置$$$$$$$$$$$$$
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub

#End Region
#Region "Sub S_2X_zshi_allhew()============="

    ''' <summary>
    ''' Same chart as S_2x_zshi_he, but the two digits are reduced to one value from 0 to 9 chosen
    ''' by s (0 sum, 1 absolute difference, 2 product, 3 KFun.F_WeiWeijihe), and the value is also
    ''' tracked by group: mod 3, odd/even, 合/质 and small/big.
    ''' </summary>
    Private Sub S_2X_zshi_allhew(ByVal s%)
        'Dgw_data3 设置存放数组
        Dim N%, A%, B%, C%, D%
        Dim Hnum% = 0, numh% = 0, ik% = 0

        Dim jB% = 0, at% = 0, ak% = 0
        Dim I% = 0, nI% = 0, jI% = 0
        Dim Sdq$ = "", Skj$ = "", Skjw$ = "00", StxT$ = ""
        '设置截取变量
        Dim renreto% = 0, renreto3% = 0, renreto2% = 0
        ' nIk follows the ten values, nIk3 the three mod-3 classes, pIk2 even/odd, pIk2a 合/质 and
        ' nIk2 small/big; all of these are current miss runs.
        Dim nIk%(9), nIk3%(2), nIk2%(1), pIk2%(1), pIk2a%(1)
        ' Longest-miss partners: pIk for nIk, pIk3 for nIk3, pIk22a for pIk2, pIk22 for pIk2a and
        ' pIk33 for nIk2.
        Dim pIk%(9), pIk3%(2), pIk33%(1), pIk22a%(1), pIk22%(1)
        ' pIk_all* count hits inside the shown window, one array per group, in the same order as
        ' the columns.
        Dim pIk_all%(9), pIk_all3%(2), pIk_all2%(1)
        Dim pIk_all22a%(1), pIk_all22%(1)
        '设置截取长度
        If klot = 0 Or klot = 1 Or klot = 3 _
        Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            A = 2 : B = 2
        Else
            A = 4 : B = 2
        End If
        If klot = 0 Or klot = 3 _
        Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            StxT = "十/个位"
        Else
            StxT = "千/百位"
        End If
        '1.设定数组长度
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        '设置表1
        Dim D_Col1(21) As DataGridViewTextBoxColumn
        ' D_Col1(21) makes 22 columns: 0 draw number, 1 digits, 2 computed value, 3-12 values 0-9,
        ' 13-15 Y0-Y2, 16-17 偶/奇, 18-19 合/质 and 20-21 小/大.
        For N = 0 To D_Col1.Length - 1
            D_Col1(N) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(D_Col1(N))
        Next
        '调整宽度()
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 55
        '设定列名
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" + vbCrLf + StxT
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1 : Dgw_v.Columns(2).DividerWidth = 1
        ' The divider lines mark the edge of each column group listed above.
        Dgw_v.Columns(12).DividerWidth = 1 : Dgw_v.Columns(15).DividerWidth = 1
        Dgw_v.Columns(17).DividerWidth = 1 : Dgw_v.Columns(19).DividerWidth = 1

        '设置底色()
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dim NameLL$() = New String() {"2星合", "2星跨度", "2星积尾合", "2星位积合"}
        ' s picks the header here, so it must be 0 to 3 or the index is out of range.
        Dgw_v.Columns(2).HeaderText = NameLL(s)
        ' Nineteen labels fill columns 3 to 21 in order, and they are reused for the label cells
        ' of the 统计期 row.
        Dim Name_lll$() = New String(18) {}
        For N = 0 To 9 Step 1
            Name_lll(N) = CStr(N)
        Next
        For N = 10 To 12 Step 1
            Name_lll(N) = "Y" + CStr(N - 10)
        Next
        Name_lll(13) = "偶" : Name_lll(14) = "奇"
        Name_lll(15) = "合" : Name_lll(16) = "质"
        Name_lll(17) = "小" : Name_lll(18) = "大"
        For N = 3 To Dgw_v.ColumnCount - 1 Step 1
            Dgw_v.Columns(N).HeaderText = Name_lll(N - 3)
            Dgw_v.Columns(N).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For N = 13 To 15 Step 1
            Dgw_v.Columns(N).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        For N = 18 To 19 Step 1
            Dgw_v.Columns(N).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        For N = 0 To (Dgw_v.ColumnCount) - 1 Step 1
            Dgw_v.Columns(N).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '设置排列顺序
        Dim st As ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), st)
        '**************计算*********************
        '1、先计算出当前排列的球号码

        For N = 0 To Dgw_d.RowCount - 1 Step 1
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                Hnum = Hnum + 1
            End If
        Next
        'Dgw_v显示统计期数=========================
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            numh = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            numh = Hnum
        Else
            numh = Val(Cmb_d_q.Text)
        End If
        'Dgw_data3=====================
        Bar.Value = 0 : Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For N = 0 To Dgw_d.RowCount - 1 Step 1
            nI = nI + 1 : Sdq = "" : Skj = "" : renreto = 0
            Skjw = "00"
            If Dgw_d.Rows(N).Cells(1).Value.ToString <> Nothing Then
                I = I + 1
                If N > 0 Then Skjw = Mid(Dgw_d.Rows(N - 1).Cells(1).Value.ToString, A, B)
                Sdq = Dgw_d.Rows(N).Cells(0).Value : Skj = Mid(Dgw_d.Rows(N).Cells(1).Value, A, B)
                ' With digits "38": s = 0 gives 11, s = 1 gives 5 and s = 2 gives 24; after the
                ' Mod 10 below these become 1, 5 and 4.
                If s = 0 Then
                    For ik = 1 To Skj.Length : renreto = renreto + Val(Mid(Skj, ik, 1)) : Next
                ElseIf s = 1 Then
                    renreto = Abs(Val(Mid(Skj, 1, 1)) - Val(Mid(Skj, 2, 1)))
                ElseIf s = 2 Then
                    renreto = Val(Mid(Skj, 1, 1)) * Val(Mid(Skj, 2, 1))
                ElseIf s = 3 Then
                    renreto = KFun.F_WeiWeijihe(Skj, 1, 2)
                End If
                ' Folding to 0-9 keeps the value inside nIk and the ten value columns; a product
                ' of 81 becomes 1.
                renreto = renreto Mod 10

                If nIk(renreto) >= pIk(renreto) Then pIk(renreto) = nIk(renreto)
                nIk(renreto) = KW

                ' Values 5 to 9 count as big (index 1, 大) and 0 to 4 as small (index 0, 小).
                If renreto > 4 Then
                    If nIk2(1) >= pIk33(1) Then pIk33(1) = nIk2(1)
                    nIk2(1) = KW
                Else
                    If nIk2(0) >= pIk33(0) Then pIk33(0) = nIk2(0)
                    nIk2(0) = KW
                End If

                ' Each group does the same as the value slots: it records the run this hit ends
                ' and then marks the slot with KW. Value 1, for example, hits Y1 (1 Mod 3), odd (1
                ' Mod 2) and small.
                If nIk3(renreto Mod 3) >= pIk3(renreto Mod 3) Then pIk3(renreto Mod 3) = nIk3(renreto Mod 3)
                If pIk2(renreto Mod 2) >= pIk22a(renreto Mod 2) Then pIk22a(renreto Mod 2) = pIk2(renreto Mod 2)
                ' The result of KFun.F_zh_int indexes two-slot arrays, so it has to be 0 or 1.
                If pIk2a(KFun.F_zh_int(renreto)) >= pIk22(KFun.F_zh_int(renreto)) Then pIk22(KFun.F_zh_int(renreto)) = pIk2a(KFun.F_zh_int(renreto))
                nIk3(renreto Mod 3) = KW : pIk2(renreto Mod 2) = KW : pIk2a(KFun.F_zh_int(renreto)) = KW
                '判断是否大于
                For ik = 0 To nIk.Length - 1 Step 1
                    If nIk(ik) <> KW Then
                        nIk(ik) = nIk(ik) + 1
                    Else
                        nIk(ik) = 0
                    End If
                Next
                For ik = 0 To nIk3.Length - 1 Step 1
                    If nIk3(ik) <> KW Then
                        nIk3(ik) = nIk3(ik) + 1
                    Else
                        nIk3(ik) = 0
                    End If
                Next
                ' The three two-slot groups advance together, just as the value and mod-3 counters
                ' do above.
                For ik = 0 To 1 Step 1
                    If nIk2(ik) <> KW Then
                        nIk2(ik) = nIk2(ik) + 1
                    Else
                        nIk2(ik) = 0
                    End If
                    If pIk2(ik) <> KW Then
                        pIk2(ik) = pIk2(ik) + 1
                    Else
                        pIk2(ik) = 0
                    End If
                    If pIk2a(ik) <> KW Then
                        pIk2a(ik) = pIk2a(ik) + 1
                    Else
                        pIk2a(ik) = 0
                    End If
                Next

                '数据累积
                If I > Hnum - numh Then
                    jI = jI + 1
                    Dgw_v.Rows.Add(Sdq, Skj, renreto)
                    For ik = 0 To 9 Step 1
                        If nIk(ik) = 0 Then
                            pIk_all(ik) = pIk_all(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 3).Value = "●"
                            Dgw_v.Rows(jI - 1).Cells(ik + 3).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 3).Value = nIk(ik)
                        End If
                    Next
                    ' The mod-3 hits start out green, but the recolour pass below turns Y1 and Y2
                    ' hits blue and black, so only Y0 stays green.
                    For ik = 0 To 2 Step 1
                        If nIk3(ik) = 0 Then
                            pIk_all3(ik) = pIk_all3(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 13).Value = "●"
                            Dgw_v.Rows(jI - 1).Cells(ik + 13).Style.ForeColor = Color.Green
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 13).Value = nIk3(ik)
                        End If
                    Next
                    ' Parity goes to columns 16-17, 合/质 to 18-19 and small/big to 20-21, each with
                    ' hit counts in its own pIk_all array.
                    For ik = 0 To 1 Step 1
                        If pIk2(ik) = 0 Then
                            pIk_all22a(ik) = pIk_all22a(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 16).Value = "●"
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 16).Value = pIk2(ik)
                        End If
                        If pIk2a(ik) = 0 Then
                            pIk_all22(ik) = pIk_all22(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 18).Value = "●"
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 18).Value = pIk2a(ik)
                        End If

                        If nIk2(ik) = 0 Then
                            pIk_all2(ik) = pIk_all2(ik) + 1
                            Dgw_v.Rows(jI - 1).Cells(ik + 20).Value = "●"
                        Else
                            Dgw_v.Rows(jI - 1).Cells(ik + 20).Value = nIk2(ik)
                        End If
                    Next
                End If
            End If


            If nI Mod 100 = 0 Then
                at = at + 1 : Bar.Value = at
            End If
        Next
        '#################################
        For N = 0 To Dgw_v.RowCount - 1 Step 1
            ' ik visits 14, 16, 18 and 20, so hits in columns 14, 16, 18 and 20 turn blue and hits
            ' in 15, 17, 19 and 21 turn black. The pass runs before any summary row is added, so
            ' it only touches draw rows, whose cells are all filled.
            For ik = 14 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(N).Cells(ik).Value.ToString = "●" Then
                    Dgw_v.Rows(N).Cells(ik).Style.ForeColor = Color.Blue
                End If
                If Dgw_v.Rows(N).Cells(ik + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(N).Cells(ik + 1).Style.ForeColor = Color.Black
                End If
            Next
        Next
        'Dgw_v组统计组选号码========================================================================================
        Bar.Value = 0 : Bar.Visible = False
        ' The 统计期 row holds the number of shown draws and labels each group column, with Y0-Y2 and
        ' 合/质 in red.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", jI)
        For N = 3 To (Dgw_v.ColumnCount - 1) Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next
        For N = 3 To 12 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = CStr(N - 3)
        Next
        For N = 0 To 2 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 13).Value = Name_lll(N + 10)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 13).Style.ForeColor = Color.Red
        Next
        For N = 0 To 1 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 16).Value = Name_lll(N + 13)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 18).Value = Name_lll(N + 15)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 20).Value = Name_lll(N + 17)
        Next

        ' The 次数→ row lists the window hit counts for the same columns in the same order as the
        ' label row.
        Dgw_v.Rows.Add("", "次数→")
        For N = 3 To (Dgw_v.ColumnCount - 1) Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.PaleGreen()
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next
        For N = 3 To 12 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = pIk_all(N - 3)
        Next
        For N = 0 To 2 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 13).Value = pIk_all3(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 13).Style.ForeColor = Color.Red
        Next
        For N = 0 To 1 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 16).Value = pIk_all22a(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 18).Value = pIk_all22(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 18).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 20).Value = pIk_all2(N)
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For N = 3 To 12 Step 1
            ' Longest misses cover all draws, the run still open at the end included.
            If nIk(N - 3) > pIk(N - 3) Then pIk(N - 3) = nIk(N - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Value = pIk(N - 3)
        Next
        For N = 0 To 2 Step 1
            If nIk3(N) > pIk3(N) Then pIk3(N) = nIk3(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 13).Value = pIk3(N)
        Next
        For N = 0 To 1 Step 1
            If pIk2(N) > pIk22a(N) Then pIk22a(N) = pIk2(N)
            If pIk2a(N) > pIk22(N) Then pIk22(N) = pIk2a(N)
            ' Small/big is put together with the other two-slot groups here, so every group
            ' includes the run still open at the end.
            If nIk2(N) > pIk33(N) Then pIk33(N) = nIk2(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 16).Value = pIk22a(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 18).Value = pIk22(N)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N + 20).Value = pIk33(N)
        Next
        ' Colouring is applied after the values so that every group column in the 最大遗漏 row gets
        ' the same khaki style.
        For N = 3 To Dgw_v.ColumnCount - 1 Step 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(N).Style.ForeColor = Color.Black
        Next

        '$$$$$$$$$设置当前位置$$$$$$$$$$$$$
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
#End Region
#End Region

End Class
