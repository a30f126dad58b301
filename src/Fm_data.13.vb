' Builds two statistics views of draw history in the grid Dgw_v from the rows of Dgw_d. One view
' splits a three-character slice of each draw result into per-digit remainders mod 3. The other
' maps the slice to one of 27 three-symbol patterns through a helper chosen by a kind argument.
' Both rebuild the grid's columns, then scan every source row in order so the gap counters cover
' the whole history, but add grid rows only for the last d periods picked in Cmb_d_q. They finish
' with summary rows of labels, hit counts and longest gaps, share the fields klot and KW, and
' drive the progress bar Bar during the scan.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    '---***------****----***ADD.14.01***----****-------****----

    Private Sub S_3x_zshi_W012()

        Dim i As Integer
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim m As Integer = 0
        Dim d As Integer = 0
        Dim t_q As Integer = 0
        Dim xh As Integer = 0
        Dim w As Integer = 0
        Dim X As Integer = 0
        Dim t_qh1 As String = ""
        Dim t_qh2 As String = ""
        ' qz_a, qz_a1 and qz_a2 hold the longest gap seen for remainders 0 to 2 at the first,
        ' second and third digit. nnn, nnn1 and nnn2 hold the running gaps for the same slots,
        ' meaning periods since the last hit. qz_b, qz_b1 and qz_b2 count hits, but only within
        ' the displayed periods.
        Dim qz_a(2) As Integer
        Dim qz_b(2) As Integer
        Dim nnn(2) As Integer
        Dim qz_a1(2) As Integer
        Dim qz_a2(2) As Integer
        Dim nnn1(2) As Integer
        Dim nnn2(2) As Integer
        Dim qz_b1(2) As Integer
        Dim qz_b2(2) As Integer

        ' Both branches read three characters and differ only in the start. For a result "12345",
        ' b = 1 reads "123" and b = 3 reads "345".
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            b = 1 : c = 3 '200610用于FRX3的参数
            '200610第1位或第3位是组三注数段
        Else
            b = 3 : c = 3 '200610用于FRX3的参数
            '200610第2位是组三注数段
        End If

        Me.Dgw_v.RowCount = 0
        Me.Dgw_v.ColumnCount = 0
        ' The twelve columns are period, result, remainder label, then three groups of three for
        ' the hundreds, tens and units remainders 0, 1 and 2. The wider dividers after columns 5
        ' and 8 separate the groups.
        Dim Col(11) As DataGridViewTextBoxColumn '200714dvV
        For a = 0 To Col.Length - 1
            Col(a) = New DataGridViewTextBoxColumn
            Me.Dgw_v.Columns.Add(Col(a))
        Next
        Me.Dgw_v.Columns(0).Width = 65
        Me.Dgw_v.Columns(1).Width = 70
        Me.Dgw_v.Columns(2).Width = 65
        Me.Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Me.Dgw_v.Columns(0).DividerWidth = 1 : Me.Dgw_v.Columns(2).DividerWidth = 1
        Me.Dgw_v.Columns(5).DividerWidth = 2 : Me.Dgw_v.Columns(8).DividerWidth = 2
        Me.Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Me.Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Me.Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Me.Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Me.Dgw_v.Columns(0).HeaderText = "期号"
        Me.Dgw_v.Columns(1).HeaderText = "开奖结果"
        Me.Dgw_v.Columns(2).HeaderText = "定位余数"
        Dim xh_name() As String
        Dim sd() As String
        ' xh_name(n) is n written as three base-3 digits, so n = 5 gives "012". It labels the
        ' value F_TxtYS returns for the slice, which must therefore lie in 0 to 26.
        ReDim xh_name(26)
        xh_name(0) = "000" : xh_name(1) = "001" : xh_name(2) = "002"
        xh_name(3) = "010" : xh_name(4) = "011" : xh_name(5) = "012"
        xh_name(6) = "020" : xh_name(7) = "021" : xh_name(8) = "022"
        xh_name(9) = "100" : xh_name(10) = "101" : xh_name(11) = "102"
        xh_name(12) = "110" : xh_name(13) = "111" : xh_name(14) = "112"
        xh_name(15) = "120" : xh_name(16) = "121" : xh_name(17) = "122"
        xh_name(18) = "200" : xh_name(19) = "201" : xh_name(20) = "202"
        xh_name(21) = "210" : xh_name(22) = "211" : xh_name(23) = "212"
        xh_name(24) = "220" : xh_name(25) = "221" : xh_name(26) = "222"
        ReDim sd(8)
        sd(0) = "[百]余0" : sd(1) = "余1" : sd(2) = "余2"
        sd(3) = "[十]余0" : sd(4) = "余1" : sd(5) = "余2"
        sd(6) = "[个]余0" : sd(7) = "余1" : sd(8) = "余2"
        ' The nine remainder headers sd(0) to sd(8) land on columns 3 to 11 in order.
        For a = 3 To Me.Dgw_v.Columns.Count - 1
            Me.Dgw_v.Columns(a).HeaderText = sd(a - 3)
            Me.Dgw_v.Columns(a).DefaultCellStyle.ForeColor = Color.Gray
        Next
        For a = 6 To 8
            Me.Dgw_v.Columns(a).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For a = 0 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Columns(a).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim Li As System.ComponentModel.ListSortDirection
        Li = System.ComponentModel.ListSortDirection.Ascending
        Me.Dgw_v.Sort(Me.Dgw_v.Columns(0), Li)
        '---***------****----***ADD.14.01***----****-------****----

        '----------------统计Dgw_d的数据期数
        For a = 0 To Dgw_d.RowCount - 1
            ' m counts source rows that have a result. It is the total that the display window is
            ' measured against.
            If Dgw_d.Rows(a).Cells(1).Value.ToString <> Nothing Then
                m = m + 1
            End If
        Next '统计Dgw_d的数据期数
        '----------------取显示行
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            ' d is how many final periods to show: 50 by default, all m for "全部", otherwise the
            ' chosen number. Val turns non-numeric text into 0, and then no period rows are shown.
            d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            d = m
        Else : d = Val(Cmb_d_q.Text)
        End If
        '----------------取显示行
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 source rows. For example, 250 rows give Maximum 3, and the
        ' bar reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For a = 0 To Dgw_d.RowCount - 1
            i = i + 1

            ' i counts every source row, including rows with an empty result, so the progress bar
            ' follows the raw row count.
            t_qh1 = "" : t_qh2 = "" : xh = 0
            If Dgw_d.Rows(a).Cells(1).Value.ToString <> Nothing Then
                t_q = t_q + 1
                t_qh1 = CStr(Dgw_d.Rows(a).Cells(0).Value)
                t_qh2 = Mid(CStr(Dgw_d.Rows(a).Cells(1).Value), b, c)

                ' A fresh zeroed array is made for each period. A slice shorter than three
                ' characters therefore leaves the missing positions at remainder 0, and a
                ' non-digit character also gives 0 through Val.
                Dim Qz_m(2) As Integer
                For X = 1 To t_qh2.Length
                    ' Each digit is reduced mod 3, so "578" gives remainders 2, 1, 2.
                    If Val(Mid(t_qh2, X, 1)) Mod 3 = 0 Then
                        Qz_m(X - 1) = 0
                    ElseIf Val(Mid(t_qh2, X, 1)) Mod 3 = 1 Then
                        Qz_m(X - 1) = 1
                    Else
                        Qz_m(X - 1) = 2
                    End If
                Next
                '----------------取遗漏----------
                If nnn(Qz_m(0)) < qz_a(Qz_m(0)) Then
                Else
                    ' The gap that a hit ends is compared with the longest so far before the
                    ' counter is reset. The If/Else keeps the larger one, and running it after the
                    ' reset would only ever see 0.
                    qz_a(Qz_m(0)) = nnn(Qz_m(0))
                End If
                '----------------取遗漏----------
                If nnn1(Qz_m(1)) < qz_a1(Qz_m(1)) Then
                Else
                    qz_a1(Qz_m(1)) = nnn1(Qz_m(1))
                End If
                '----------------取遗漏----------
                If nnn2(Qz_m(2)) < qz_a2(Qz_m(2)) Then
                Else
                    qz_a2(Qz_m(2)) = nnn2(Qz_m(2))
                End If

                ' Hit slots are marked with KW so the next loop can tell them apart: marked slots
                ' become 0 and every other slot grows by one. For example, with nnn = {2,0,5} and
                ' digit 3 (remainder 0), qz_a(0) is raised to at least 2 and nnn becomes {0,1,6}.
                nnn(Qz_m(0)) = KW : nnn1(Qz_m(1)) = KW : nnn2(Qz_m(2)) = KW
                '----------------值+1	
                For w = 0 To 2
                    If nnn(w) <> KW Then
                        nnn(w) = nnn(w) + 1
                    Else : nnn(w) = 0
                    End If
                    If nnn1(w) <> KW Then
                        nnn1(w) = nnn1(w) + 1
                    Else : nnn1(w) = 0
                    End If
                    If nnn2(w) <> KW Then
                        nnn2(w) = nnn2(w) + 1
                    Else : nnn2(w) = 0
                    End If
                Next
                '----------------开始输入记录
                If t_q > m - d Then
                    ' t_q > m - d keeps only the last d counted periods: with m = 200 and d = 50,
                    ' periods 151 to 200 are shown, and with d ≥ m every period is shown. The
                    ' counters keep running for the earlier periods, so the gaps on the first
                    ' shown row reflect the whole history.
                    k = k + 1

                    xh = F_TxtYS(t_qh2)

                    ' The grid was emptied at the start, so the row just added is row k - 1, which
                    ' the cell writes below address.
                    Me.Dgw_v.Rows.Add(t_qh1, t_qh2, xh_name(xh))
                    '----------------Dgv输出对应的注数
                    For w = 0 To 2
                        ' A gap of 0 means a hit this period, shown as ● and counted. Gaps above
                        ' 358 show as ○ instead of a number.
                        If nnn(w) = 0 Then
                            qz_b(w) = qz_b(w) + 1
                            Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = "●"
                        ElseIf nnn(w) > 358 Then
                            Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = "○"
                        Else : Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = nnn(w)
                        End If

                        If nnn1(w) = 0 Then
                            qz_b1(w) = qz_b1(w) + 1
                            Me.Dgw_v.Rows(k - 1).Cells(w + 6).Value = "●"
                        ElseIf nnn1(w) > 358 Then
                            Me.Dgw_v.Rows(k - 1).Cells(w + 6).Value = "○"
                        Else : Me.Dgw_v.Rows(k - 1).Cells(w + 6).Value = nnn1(w)
                        End If

                        If nnn2(w) = 0 Then
                            qz_b2(w) = qz_b2(w) + 1
                            Me.Dgw_v.Rows(k - 1).Cells(w + 9).Value = "●"
                        ElseIf nnn2(w) > 358 Then
                            Me.Dgw_v.Rows(k - 1).Cells(w + 9).Value = "○"
                        Else : Me.Dgw_v.Rows(k - 1).Cells(w + 9).Value = nnn2(w)
                        End If
                    Next
                End If
            End If
            If i Mod 100 = 0 Then
                j = j + 1
                Bar.Value = j
            End If
        Next
        ' This pass colours hit marks by remainder. With 12 columns, w runs 3, 6, 9, one per digit
        ' position, and cells w, w+1 and w+2 are remainders 0, 1 and 2, coloured red, blue and
        ' black. It runs before the summary rows exist, so only period rows are read, and each of
        ' them has all nine cells filled.
        For a = 0 To Me.Dgw_v.RowCount - 1
            For w = 3 To Me.Dgw_v.ColumnCount - 3 Step 3
                If Me.Dgw_v.Rows(a).Cells(w).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(a).Cells(w).Style.ForeColor = Color.Red
                End If
                If Me.Dgw_v.Rows(a).Cells(w + 1).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(a).Cells(w + 1).Style.ForeColor = Color.Blue
                End If
                If Me.Dgw_v.Rows(a).Cells(w + 2).Value.ToString = "●" Then
                    Me.Dgw_v.Rows(a).Cells(w + 2).Style.ForeColor = Color.Black
                End If
            Next
        Next
        Bar.Value = 0
        Bar.Visible = False
        ' Summary rows follow the period rows in this order: a label row, a row with the
        ' shown-period count k and the column labels, the hit counts, and the longest gaps.
        Me.Dgw_v.Rows.Add("开奖期", "可模拟")
        Me.Dgw_v.Rows.Add("统计期", k)
        '----------------统计显示
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.Gainsboro
        Next
        For a = 6 To 8
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Red
        Next
        For a = 0 To 2
            '----------------统计显示
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 3).Value = sd(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 6).Value = sd(a + 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 9).Value = sd(a + 6)
        Next
        Me.Dgw_v.Rows.Add("", "次数→")
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.PaleGreen
        Next
        For a = 6 To 8
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Red
        Next
        For a = 0 To 2
            ' These hit counts cover only the displayed periods, while the longest gaps below
            ' cover the whole scan.
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 3).Value = qz_b(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 6).Value = qz_b1(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 9).Value = qz_b2(a)
        Next
        Me.Dgw_v.Rows.Add("最大遗漏")
        For a = 0 To 2
            ' A gap still open after the last period has not been compared yet, so it is folded in
            ' here before display.
            If nnn(a) > qz_a(a) Then qz_a(a) = nnn(a)
            If nnn1(a) > qz_a1(a) Then qz_a1(a) = nnn1(a)
            If nnn2(a) > qz_a2(a) Then qz_a2(a) = nnn2(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 3).Value = qz_a(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 6).Value = qz_a1(a)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a + 9).Value = qz_a2(a)
        Next
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.Khaki
        Next
        If Me.Dgw_v.RowCount > 0 Then
            ' Making the first cell of the last row current scrolls the grid down to the summary.
            Me.Dgw_v.CurrentCell = Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' s picks the pattern kind: 0 大中小, 1 冷温热, 2 传邻孤, 3 复隔中. It chooses the helper that maps a
    ''' result slice to a pattern index, the column-2 header, the 27 labels, and how many leading
    ''' source rows are ignored.
    ''' </summary>
    Private Sub S_3x_zshi_Kind(ByVal s As Integer)

        Dim i As Integer
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim m As Integer = 0
        Dim d As Integer = 0
        Dim t_q As Integer = 0
        Dim w As Integer = 0
        Dim kkn As Integer = 0
        Dim Drc As Integer
        ' Rows with index ≤ Drc are ignored: none for s = 0, rows 0–6 for s = 1, rows 0–1 for s =
        ' 2 and rows 0–2 for s = 3. Any other s leaves Drc at 0, so row 0 is ignored.
        If s = 0 Then
            Drc = -1
        ElseIf s = 1 Then
            Drc = 6
        ElseIf s = 2 Then
            Drc = 1
        ElseIf s = 3 Then
            Drc = 2
        End If
        Dim t_qh1 As String = ""
        Dim t_qh2 As String = ""
        ' Each array is indexed by pattern 0 to 26. qz_n is the running gap, qz_c the longest gap,
        ' and qz_d the number of hits within the displayed periods.
        Dim qz_n(26) As Integer
        Dim qz_c(26) As Integer
        Dim qz_d(26) As Integer '200718W012

        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            b = 1 : c = 3 '200610用于FRX3的参数
            '200610第1位或第3位是组三注数段
        Else
            b = 3 : c = 3 '200610用于FRX3的参数
            '200610第2位是组三注数段
        End If

        Me.Dgw_v.RowCount = 0
        Me.Dgw_v.ColumnCount = 0
        ' There are 30 columns: three information columns, then one per pattern at column index
        ' pattern + 3. The dividers after columns 11 and 20 fall after patterns 8 and 17, where
        ' the first symbol of the labels changes.
        Dim Col(29) As DataGridViewTextBoxColumn '200714dvV
        For a = 0 To Col.Length - 1
            Col(a) = New DataGridViewTextBoxColumn
            Me.Dgw_v.Columns.Add(Col(a))
        Next
        Me.Dgw_v.Columns(0).Width = 65
        Me.Dgw_v.Columns(1).Width = 65
        Me.Dgw_v.Columns(2).Width = 55
        Me.Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Me.Dgw_v.Columns(0).DividerWidth = 1 : Me.Dgw_v.Columns(2).DividerWidth = 1
        Me.Dgw_v.Columns(11).DividerWidth = 1 : Me.Dgw_v.Columns(20).DividerWidth = 1
        Me.Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Me.Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Me.Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Me.Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Me.Dgw_v.Columns(0).HeaderText = "期号"
        Me.Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dim Arr_hdtxt(3), xh_name() As String
        '------***------***ADD.11.01***-------***-----
        Arr_hdtxt(0) = "大中小"
        Arr_hdtxt(1) = "冷温热"
        Arr_hdtxt(2) = "传邻孤"
        Arr_hdtxt(3) = "复隔中"
        Me.Dgw_v.Columns(2).HeaderText = Arr_hdtxt(s)
        '------***------***ADD.11.01***-------***-----

        ReDim xh_name(26)
        ' Each table lists the combinations in base-3 order with the first symbol most
        ' significant. For s = 0, label 5 is digits 0, 1, 2, which gives "小中大". Any s other than 0
        ' to 2 uses the 复隔中 table.
        If s = 0 Then
            xh_name(0) = "小小小" : xh_name(1) = "小小中" : xh_name(2) = "小小大"
            xh_name(3) = "小中小" : xh_name(4) = "小中中" : xh_name(5) = "小中大"
            xh_name(6) = "小大小" : xh_name(7) = "小大中" : xh_name(8) = "小大大"
            xh_name(9) = "中小小" : xh_name(10) = "中小中" : xh_name(11) = "中小大"
            xh_name(12) = "中中小" : xh_name(13) = "中中中" : xh_name(14) = "中中大"
            xh_name(15) = "中大小" : xh_name(16) = "中大中" : xh_name(17) = "中大大"
            xh_name(18) = "大小小" : xh_name(19) = "大小中" : xh_name(20) = "大小大"
            xh_name(21) = "大中小" : xh_name(22) = "大中中" : xh_name(23) = "大中大"
            xh_name(24) = "大大小" : xh_name(25) = "大大中" : xh_name(26) = "大大大"
        ElseIf s = 1 Then
            xh_name(0) = "冷冷冷" : xh_name(1) = "冷冷温" : xh_name(2) = "冷冷热"
            xh_name(3) = "冷温冷" : xh_name(4) = "冷温温" : xh_name(5) = "冷温热"
            xh_name(6) = "冷热冷" : xh_name(7) = "冷热温" : xh_name(8) = "冷热热"
            xh_name(9) = "温冷冷" : xh_name(10) = "温冷温" : xh_name(11) = "温冷热"
            xh_name(12) = "温温冷" : xh_name(13) = "温温温" : xh_name(14) = "温温热"
            xh_name(15) = "温热冷" : xh_name(16) = "温热温" : xh_name(17) = "温热热"
            xh_name(18) = "热冷冷" : xh_name(19) = "热冷温" : xh_name(20) = "热冷热"
            xh_name(21) = "热温冷" : xh_name(22) = "热温温" : xh_name(23) = "热温热"
            xh_name(24) = "热热冷" : xh_name(25) = "热热温" : xh_name(26) = "热热热"
        ElseIf s = 2 Then
            xh_name(0) = "传传传" : xh_name(1) = "传传邻" : xh_name(2) = "传传孤"
            xh_name(3) = "传邻传" : xh_name(4) = "传邻邻" : xh_name(5) = "传邻孤"
            xh_name(6) = "传孤传" : xh_name(7) = "传孤邻" : xh_name(8) = "传孤孤"
            xh_name(9) = "邻传传" : xh_name(10) = "邻传邻" : xh_name(11) = "邻传孤"
            xh_name(12) = "邻邻传" : xh_name(13) = "邻邻邻" : xh_name(14) = "邻邻孤"
            xh_name(15) = "邻孤传" : xh_name(16) = "邻孤邻" : xh_name(17) = "邻孤孤"
            xh_name(18) = "孤传传" : xh_name(19) = "孤传邻" : xh_name(20) = "孤传孤"
            xh_name(21) = "孤邻传" : xh_name(22) = "孤邻邻" : xh_name(23) = "孤邻孤"
            xh_name(24) = "孤孤传" : xh_name(25) = "孤孤邻" : xh_name(26) = "孤孤孤"
        Else
            xh_name(0) = "复复复" : xh_name(1) = "复复隔" : xh_name(2) = "复复中"
            xh_name(3) = "复隔复" : xh_name(4) = "复隔隔" : xh_name(5) = "复隔中"
            xh_name(6) = "复中复" : xh_name(7) = "复中隔" : xh_name(8) = "复中中"
            xh_name(9) = "隔复复" : xh_name(10) = "隔复隔" : xh_name(11) = "隔复中"
            xh_name(12) = "隔隔复" : xh_name(13) = "隔隔隔" : xh_name(14) = "隔隔中"
            xh_name(15) = "隔中复" : xh_name(16) = "隔中隔" : xh_name(17) = "隔中中"
            xh_name(18) = "中复复" : xh_name(19) = "中复隔" : xh_name(20) = "中复中"
            xh_name(21) = "中隔复" : xh_name(22) = "中隔隔" : xh_name(23) = "中隔中"
            xh_name(24) = "中中复" : xh_name(25) = "中中隔" : xh_name(26) = "中中中"
        End If

        For a = 3 To Me.Dgw_v.Columns.Count - 1
            Me.Dgw_v.Columns(a).HeaderText = xh_name(a - 3)
            Me.Dgw_v.Columns(a).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For a = 0 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Columns(a).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim Li As System.ComponentModel.ListSortDirection
        Li = System.ComponentModel.ListSortDirection.Ascending
        Me.Dgw_v.Sort(Me.Dgw_v.Columns(0), Li)
        '-------------统计Dgw_d的数据期数
        For a = 0 To Dgw_d.RowCount - 1
            ' The Drc test keeps m on the same rows that t_q counts below, so the window t_q > m -
            ' d still ends at the last period.
            If a > (Drc) AndAlso Dgw_d.Rows(a).Cells(1).Value.ToString <> Nothing Then
                m = m + 1
            End If
        Next '统计Dgw_d的数据期数
        '-------------取显示行
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            ' Same window rule as the remainder view: 50 by default, all for "全部", otherwise the
            ' chosen number.
            d = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            d = m
        Else : d = Val(Cmb_d_q.Text)
        End If
        '-------------根据分布模型不同统计开始输入
        Bar.Value = 0
        Bar.Visible = True
        ' The bar advances once per 100 source rows, counted in j, with i as the bar position.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For a = 0 To Dgw_d.RowCount - 1
            j = j + 1
            t_qh1 = "" : t_qh2 = "" : kkn = 0
            ' Skipped rows are counted in neither t_q nor m.
            If a > (Drc) Then
                If Dgw_d.Rows(a).Cells(1).Value.ToString <> Nothing Then
                    t_q = t_q + 1
                    t_qh1 = CStr(Dgw_d.Rows(a).Cells(0).Value)
                    t_qh2 = Mid(CStr(Dgw_d.Rows(a).Cells(1).Value), b, c)
                    '------------根据分布模型不同取数
                    If s = 0 Then
                        ' The helper's result is used directly as an index into the 27-entry
                        ' arrays, so it must lie in 0 to 26.
                        kkn = F_TxtDZX(t_qh2)
                    ElseIf s = 1 Then
                        kkn = F_TxtCWH(t_qh1, t_qh2)
                    ElseIf s = 2 Then
                        kkn = F_TxtCLG(t_qh1, t_qh2)
                    Else : kkn = F_TxtFGZ(t_qh1, t_qh2)
                    End If

                    ' Same rule as the remainder view: the longest absence is updated when the
                    ' pattern hits again, before its counter is reset, and for the absence still
                    ' open at the end before it is shown.
                    If qz_n(kkn) < qz_c(kkn) Then
                    Else
                        qz_c(kkn) = qz_n(kkn)
                    End If
                    ' Only one pattern hits per period, so one counter drops to 0 and the other 26
                    ' grow by one. For example, qz_n(4) = 3 and kkn = 4 raise qz_c(4) to at least
                    ' 3 and set qz_n(4) to 0.
                    qz_n(kkn) = KW
                    '-----------值+1
                    For w = 0 To qz_n.Length - 1
                        If qz_n(w) <> KW Then
                            qz_n(w) = qz_n(w) + 1
                        Else : qz_n(w) = 0
                        End If
                    Next
                    '----------开始输入记录
                    If t_q > m - d Then
                        ' k is the grid row just added, row k - 1, because the grid was emptied at
                        ' the start.
                        k = k + 1
                        Me.Dgw_v.Rows.Add(t_qh1, t_qh2, xh_name(kkn))
                        '-----------Dgv输出对应的注数
                        For w = 0 To qz_n.Length - 1
                            If qz_n(w) = 0 Then
                                qz_d(w) = qz_d(w) + 1 '200718W012 
                                ' Hits are coloured blue as the row is written, so this view needs
                                ' no separate colouring pass.
                                Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = "●"
                                Me.Dgw_v.Rows(k - 1).Cells(w + 3).Style.ForeColor = Color.Blue
                            Else
                                ' Gaps above 358 show as ○ rather than a number, as in the
                                ' remainder view.
                                If qz_n(w) > 358 Then
                                    Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = "○"
                                Else : Me.Dgw_v.Rows(k - 1).Cells(w + 3).Value = qz_n(w)
                                End If
                            End If
                        Next
                    End If
                End If
            End If
            If j Mod 100 = 0 Then
                i = i + 1
                Bar.Value = i
            End If
        Next
        '------------统计显示
        Bar.Value = 0
        Bar.Visible = False
        Me.Dgw_v.Rows.Add("开奖期", "可模拟")
        Me.Dgw_v.Rows.Add("统计期", k)
        ' The label row that receives the 27 three-character pattern names is made 45 pixels high.
        Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Height = 45
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Value = xh_name(a - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.Gainsboro
        Next
        Me.Dgw_v.Rows.Add("", "次数→")
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            ' Hit counts cover only the displayed periods, while the longest gaps in the next row
            ' cover the whole scan.
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Value = qz_d(a - 3) '200718W012
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.PaleGreen
        Next
        Me.Dgw_v.Rows.Add("最大遗漏")
        For a = 3 To Me.Dgw_v.ColumnCount - 1
            If qz_n(a - 3) > qz_c(a - 3) Then qz_c(a - 3) = qz_n(a - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Value = qz_c(a - 3)
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.ForeColor = Color.Black
            Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(a).Style.BackColor = Color.Khaki
        Next

        If Me.Dgw_v.RowCount > 0 Then
            ' Making the first cell of the last row current scrolls the grid down to the summary.
            Me.Dgw_v.CurrentCell = Me.Dgw_v.Rows(Me.Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

End Class
