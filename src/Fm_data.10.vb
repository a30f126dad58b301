' Draws two charts into the Dgw_v grid from the draw history already loaded in Dgw_d. One chart
' groups each three-digit result by up/down shape and the other by numeric zone. Both methods take
' the same path: rebuild the grid's columns, count the drawn rows in Dgw_d, take the window size
' from Cmb_d_q, then walk every Dgw_d row in order. During that walk they track per-category gaps
' (iloutp) and longest gaps (ijs) over the whole history, but add grid rows only for the last
' window of draws. Each then appends footer rows for names, hit counts and longest gaps, and
' scrolls to the end. They share the form's klot, KW, Bar and Cmb_d_q with the classifiers on
' Fm_main.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    '   开奖数据图
#Region "3D直选-试机号-升/降图"
    ''' <summary>
    ''' Builds the six-category up/down chart. Fm_main.F_cal_updn turns each result into an index
    ''' 0–5. That index selects the label in sty_fm and the gap column at index + 3, so any other
    ''' return value would fall outside iloutp.
    ''' </summary>
    Private Sub S_3x_zshi_updn()
        Dim kcol As Integer, k_type As Integer, k_icol As Integer      '列、类型、数字转换后的行
        Dim k_rowct As Integer = 0 '统计已用行数
        Dim k_qs As Integer = 0    '期数
        Dim k_qs_ct As Integer = 0 '有效期数，去胆码后的期数
        Dim krows As Integer = 0, kq_no As String = "", kq_code As String = "", klast As Integer    '统计行数,期号，开奖号码
        Dim bar_ct As Integer = 0  '控条循环次数统计
        Dim bar_v As Integer = 0   '进度条值
        Dim k_dm(5) As Integer     '统计除胆码数
        Dim iloutp(5) As Integer   '遗漏数及统计输出
        Dim ijs(5) As Integer      '最大遗漏统计
        ' klot decides where the three digits start in the result text: position 1 for 0 and the
        ' listed odd values, position 3 otherwise. The length is 3 either way, so Mid reads
        ' characters 1–3 or 3–5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then         'D3、P3，不连续
            k_type = 1          '开奖结果起始位
            klast = 3           '开奖结果长度
        Else                    'D3,P3，连续
            k_type = 3
            klast = 3
        End If
        ' The grid is rebuilt from empty on each call. Later code relies on this, because the
        ' krows-th row added must sit at index krows - 1.
        Dgw_v.RowCount = 0      '控件行数初始化
        Dgw_v.ColumnCount = 0   '控件列数初始化
        ' Nine columns: issue, result, category label, then six gap columns whose positions 3–8
        ' match sty_fm indices 0–5.
        Dim dgwTb = New DataGridViewTextBoxColumn(8) {} '1开奖期、1开奖结果、7结果
        For kcol = 0 To dgwTb.Length - 1
            dgwTb(kcol) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(dgwTb(kcol))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "凹凸类型"
        Dim sty_fm = New String(5) {}             '升降
        sty_fm(0) = "平" : sty_fm(1) = "升" : sty_fm(2) = "降" : sty_fm(3) = "凹" : sty_fm(4) = "凸" : sty_fm(5) = "偏"
        For kcol = 3 To Dgw_v.Columns.Count - 1   '标题
            Dgw_v.Columns(kcol).HeaderText = sty_fm(kcol - 3)
            Dgw_v.Columns(kcol).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' Sorting is turned off on every column so a header click cannot reorder rows. Reordering
        ' would break the krows - 1 indexing and the footer order.
        For kcol = 0 To Dgw_v.ColumnCount - 1           '关闭各列排序
            Dgw_v.Columns(kcol).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim S_direction As System.ComponentModel.ListSortDirection      '排序方向
        S_direction = System.ComponentModel.ListSortDirection.Ascending '升序
        Dgw_v.Sort(Dgw_v.Columns(0), S_direction)       '按第0列/期数排序/升序
        For kcol = 0 To Dgw_d.RowCount - 1              '读取有效期数
            ' In VB a String compared to Nothing is compared as an empty string, so this counts
            ' rows whose result cell has text. k_qs is the count of drawn issues used to place the
            ' window.
            If (Dgw_d.Rows(kcol).Cells(1).Value.ToString <> Nothing) Then
                k_qs += 1
            End If
        Next
        ' Window size is 50 when nothing or the dash placeholder is chosen and every drawn issue
        ' for the all entry. Otherwise it is the number Val reads; text Val cannot read gives 0,
        ' which leaves no draw rows in the chart.
        If (Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----") Then
            k_qs_ct = 50
        ElseIf (Cmb_d_q.Text = "全部") Then
            k_qs_ct = k_qs '遍历所有期数
        Else
            k_qs_ct = Val(Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        ' The bar moves one step per 100 scanned rows. For 250 rows, Maximum is Int(2.5) + 1 = 3
        ' and the bar reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For crow = 0 To Dgw_d.RowCount - 1  'crow = 0 模拟从第一期开始算起，库的开号数不足 KW 期
            bar_ct += 1                     '控条循环次数统计
            kq_no = ""                      '期号
            kq_code = ""                    '开奖号码
            k_icol = 0                      '数字化列
            ' Rows with an empty result are skipped entirely. They neither advance any gap nor
            ' count toward the window.
            If (Dgw_d.Rows(crow).Cells(1).Value.ToString <> Nothing) Then     '有开就开始统计
                k_rowct += 1                                                  '统计期数加1，即时，1起始，2//
                kq_no = Dgw_d.Rows(crow).Cells(0).Value
                kq_code = Mid(Dgw_d.Rows(crow).Cells(1).Value, k_type, klast) '1起始，2//
                '数字化开号
                k_icol = Fm_main.F_cal_updn(kq_code)
                ' The gap is read before the hit resets it, so ijs keeps the longest run that
                ' ended in a hit. A run still open at the last draw is taken in before ijs is
                ' shown, and draws before the shown window still count.
                If Not (iloutp(k_icol) < ijs(k_icol)) Then
                    ijs(k_icol) = iloutp(k_icol)    '最大
                End If
                '添加新统计，每期
                iloutp(k_icol) = KW
                '遗漏置零或加1
                For krow = 0 To iloutp.Length - 1   '遗漏累加
                    ' The hit column, marked with KW just above, drops to 0 while every other gap
                    ' grows by 1. For example, gaps 3, 0, 5 with a hit at index 2 become 4, 1, 0.
                    If iloutp(krow) <> KW Then
                        iloutp(krow) = iloutp(krow) + 1
                    Else
                        iloutp(krow) = 0 '置[KW]的为0
                    End If
                Next
                '开始输出
                If k_rowct > k_qs - k_qs_ct Then '开始统计
                    krows += 1           '行从1开始计算
                    ' The row is appended with issue, the three extracted digits and the category
                    ' label; its gap cells are then filled by position.
                    Dgw_v.Rows.Add(kq_no, kq_code, sty_fm(k_icol))
                    For krow = 0 To iloutp.Length - 1
                        ' A gap of 0 means this category hit on this draw. The cell gets a dot,
                        ' and k_dm counts hits inside the window only.
                        If iloutp(krow) = 0 Then
                            k_dm(krow) = k_dm(krow) + 1                                 '除胆码加1
                            Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = "●"            '打点
                            Dgw_v.Rows(krows - 1).Cells(krow + 3).Style.ForeColor = Color.Blue
                        Else
                            ' Gaps above 358 show a hollow circle in place of the number.
                            If iloutp(krow) > 358 Then
                                Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = "○"        '空心表示遗漏大于 358
                            Else
                                Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = iloutp(krow)
                            End If
                        End If
                    Next
                End If
            End If
            If bar_ct Mod 100 = 0 Then
                bar_v += 1
                Bar.Value = bar_v
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False       '隐藏进度条
        '添加新统计，最后
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", krows)
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '升降
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = sty_fm(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next
        Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '升降
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = k_dm(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '升降
            If iloutp(i - 3) > ijs(i - 3) Then ijs(i - 3) = iloutp(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = ijs(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next

        ' Setting CurrentCell on the last footer row scrolls the grid so the summaries are in
        ' view.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0) '滚动到最后一行
        End If
    End Sub
    ''' <summary>
    ''' Runs the same pass with five zone columns. Fm_main.F_cal_quduang must return 0–4, which
    ''' picks the zone letter in sty_fm3 and the column at index + 3. k_kdq adds a per-zone tally
    ''' used for the ratio text.
    ''' </summary>
    Private Sub S_3x_zshi_quduang()
        Dim kcol As Integer, k_type As Integer, k_icol As Integer      '列、类型、数字转换后的行
        Dim k_rowct As Integer = 0 '统计已用行数
        Dim k_qs As Integer = 0    '期数
        Dim k_qs_ct As Integer = 0 '有效期数，去胆码后的期数
        Dim krows As Integer = 0, kq_no As String = "", kq_code As String = "", klast As Integer     '统计行数,期号，开奖号码
        Dim bar_ct As Integer = 0  '控条循环次数统计
        Dim bar_v As Integer = 0   '进度条值
        Dim k_dm(4) As Integer     '统计除胆码数
        Dim iloutp(4) As Integer   '遗漏数及统计输出
        Dim ijs(4) As Integer      '最大遗漏统计
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then         'D3、P3，不连续
            k_type = 1          '开奖结果起始位
            klast = 3           '开奖结果长度
        Else                    'D3,P3，连续
            k_type = 3
            klast = 3
        End If
        Dgw_v.RowCount = 0      '控件行数初始化
        Dgw_v.ColumnCount = 0   '控件列数初始化
        ' Eight columns: issue, result, zone letter, then five zone gap columns.
        Dim dgwTb = New DataGridViewTextBoxColumn(7) {} '1开奖期、1开奖结果、5结果
        For kcol = 0 To dgwTb.Length - 1
            dgwTb(kcol) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(dgwTb(kcol))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        ' Column 2 is wider than in the up/down chart because its footer cell holds the multi-line
        ' ratio text.
        Dgw_v.Columns(2).Width = 90
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "号码区段"
        Dim sty_fm = New String(4) {}             '区段标题
        ' Each zone header has a line break, so the header shows the letter above its number
        ' range.
        sty_fm(0) = "A区" + vbCrLf + "【000-199】"
        sty_fm(1) = "B区" + vbCrLf + "【200-399】"
        sty_fm(2) = "C区" + vbCrLf + "【400-599】"
        sty_fm(3) = "D区" + vbCrLf + "【600-799】"
        sty_fm(4) = "E区" + vbCrLf + "【800-1000】"
        Dim sty_fm2 = New String(4) {}             '块号显示
        sty_fm2(0) = "A区" : sty_fm2(1) = "B区" : sty_fm2(2) = "C区" : sty_fm2(3) = "D区" : sty_fm2(4) = "E区"
        Dim sty_fm3 = New String(4) {}             '输出投注码，除胆码
        sty_fm3(0) = "A" : sty_fm3(1) = "B" : sty_fm3(2) = "C" : sty_fm3(3) = "D" : sty_fm3(4) = "E"
        For kcol = 3 To Dgw_v.Columns.Count - 1   '标题
            Dgw_v.Columns(kcol).HeaderText = sty_fm(kcol - 3)
            Dgw_v.Columns(kcol).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For kcol = 0 To Dgw_v.ColumnCount - 1           '关闭各列排序，防止未知点下列头
            Dgw_v.Columns(kcol).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim S_direction As System.ComponentModel.ListSortDirection      '排序方向
        S_direction = System.ComponentModel.ListSortDirection.Ascending '升序
        Dgw_v.Sort(Dgw_v.Columns(0), S_direction)       '按第0列/期数排序/升序
        For kcol = 0 To Dgw_d.RowCount - 1              '读取有效期数
            If (Dgw_d.Rows(kcol).Cells(1).Value.ToString <> Nothing) Then
                k_qs += 1
            End If
        Next
        If (Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----") Then
            k_qs_ct = 50
        ElseIf (Cmb_d_q.Text = "全部") Then
            k_qs_ct = k_qs '遍历所有期数
        Else
            k_qs_ct = Val(Cmb_d_q.Text)
        End If
        ' k_kdq counts hits per zone inside the window, the same rows that feed the footer. It is
        ' read only to build kpres.
        Dim k_kdq(4) As Integer '#全局可以建在Private
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For crow = 0 To Dgw_d.RowCount - 1  'crow = 0 模拟从第一期开始算起，库的开号数不足 KW 期
            bar_ct += 1                     '控条循环次数统计
            kq_no = ""                      '期号
            kq_code = ""                    '开奖号码
            k_icol = 0                      '数字化列
            If (Dgw_d.Rows(crow).Cells(1).Value.ToString <> Nothing) Then     '有开就开始统计
                k_rowct += 1                                                  '统计期数加1，即时，1起始，2//
                kq_no = Dgw_d.Rows(crow).Cells(0).Value
                kq_code = Mid(Dgw_d.Rows(crow).Cells(1).Value, k_type, klast) '1起始，2//
                '数字化开号
                k_icol = Fm_main.F_cal_quduang(kq_code)
                If Not (iloutp(k_icol) < ijs(k_icol)) Then
                    ijs(k_icol) = iloutp(k_icol)    '最大
                End If
                '添加新统计，每期
                iloutp(k_icol) = KW
                '遗漏置零或加1
                For krow = 0 To iloutp.Length - 1   '遗漏累加
                    If iloutp(krow) <> KW Then
                        iloutp(krow) = iloutp(krow) + 1
                    Else
                        iloutp(krow) = 0 '置[KW]的为0
                    End If
                Next
                '开始输出
                If k_rowct > k_qs - k_qs_ct Then '开始统计
                    krows += 1           '行从1开始计算
                    k_kdq(k_icol) = k_kdq(k_icol) + 1 '命中区段加 1
                    ' Column 2 gets the bare zone letter, while the footer uses the longer names
                    ' in sty_fm2.
                    Dgw_v.Rows.Add(kq_no, kq_code, sty_fm3(k_icol)) '#33290
                    For krow = 0 To iloutp.Length - 1
                        If iloutp(krow) = 0 Then
                            k_dm(krow) = k_dm(krow) + 1                                 '除胆码加1
                            Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = "●"            '打点
                            Dgw_v.Rows(krows - 1).Cells(krow + 3).Style.ForeColor = Color.Blue
                        Else
                            If iloutp(krow) > 358 Then
                                Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = "○"        '空心表示遗漏大于 358
                            Else
                                Dgw_v.Rows(krows - 1).Cells(krow + 3).Value = iloutp(krow)
                            End If
                        End If
                    Next
                End If
            End If
            If bar_ct Mod 100 = 0 Then
                bar_v += 1
                Bar.Value = bar_v
            End If
        Next
        Dim kpres As String = ""
        For k = 0 To k_kdq.Length - 1 '命中分布比率
            ' Every line but the last ends with vbCrLf, so the cell text has no trailing empty
            ' line.
            If k <> k_kdq.Length - 1 Then
                ' Each line shows the bracketed letter, the count padded to three characters, two
                ' spaces, and the percent of krows formatted "00". For example, 12 hits in 50 rows
                ' gives "【A】 12  24%". Math.Max keeps the divisor at least 1, so an empty window
                ' gives 00%.
                kpres = kpres + "【" + sty_fm3(k) + "】" + k_kdq(k).ToString.PadLeft(3) + Space(2) + Format((k_kdq(k) / Math.Max(krows, 1) * 100), "00") + "%" + vbCrLf
            Else
                kpres = kpres + "【" + sty_fm3(k) + "】" + k_kdq(k).ToString.PadLeft(3) + Space(2) + Format((k_kdq(k) / Math.Max(krows, 1) * 100), "00") + "%"
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False       '隐藏进度条
        '添加新统计，最后
        Dgw_v.Rows.Add("开奖期", "可模拟", "区段/次/比率")
        ' kpres goes in column 2 of the same footer row whose columns 3 onward get the zone names
        ' in the loop below.
        Dgw_v.Rows.Add("统计期", krows, kpres)  '#33289关键
        ' A height of 80 gives room for the five lines of kpres in this row.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Height = 80 '每行加大
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '区段
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = sty_fm2(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next
        ' This row holds k_dm, the count of window rows with a 0 gap in each zone.
        Dgw_v.Rows.Add("", "次数")
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '升降
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = k_dm(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next
        ' Longest gaps count draws across the full history, not only the window, and include the
        ' run still open after the last draw.
        Dgw_v.Rows.Add("最大遗漏")
        For i = 3 To Dgw_v.ColumnCount - 1 '标题 '升降
            If iloutp(i - 3) > ijs(i - 3) Then ijs(i - 3) = iloutp(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = ijs(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki '需要在最后一行特殊设色，要放循环外否则会冲掉下序数字
        Next
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0) '滚动到最后一行
        End If
    End Sub
#End Region
End Class
