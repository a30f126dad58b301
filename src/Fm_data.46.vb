' A Windows form works on lottery draw history. Dgw_d holds the draws, with the period in column 0
' and the drawn digits in column 1, and results are written to the grid Dgw_v. S_JH_3xOnekey
' backtests a three-digit candidate filter. It does this period by period: S_3x_touzu fills the
' shared ZiTzu table, and rows are then removed that repeat recent draws or fail the KFun and
' F_JH_DWKill rules. The kept count and hit mark go into Dgw_v, followed by summary rows.
' S_JH_3Test runs F_KeyDan over draws that are already in Dgw_v column 1. S_TEST prints a
' histogram of KFun.F_slant values to the console. The progress bar Bar steps once per 100 rows in
' both backtests.
Imports System.Data.OleDb
Imports System.IO.Directory
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    '-----精确检查有效码----
    Private Sub S_RCCln()
        '-----删除出现多于1次的组态----
        If ZiTzu.Rows.Count > 0 Then
            Dim kj As Integer
            ' Walks backward so that Remove does not shift rows not yet visited. Item(1) is
            ' treated as a count: rows with 0 or 1 stay, and a row with 2 is dropped.
            For kj = ZiTzu.Rows.Count - 1 To 0 Step -1
                If Val(ZiTzu.Rows(kj).Item(1)) > 1 Then
                    ZiTzu.Rows.Remove(ZiTzu.Rows(kj))
                End If
            Next
            '-----清零遍历组态出现次数-----
            For kj = 0 To ZiTzu.Rows.Count - 1
                ' Surviving rows get their count reset to 0, so a later counting pass starts
                ' fresh.
                ZiTzu.Rows(kj).Item(1) = 0
            Next
        End If
    End Sub

    '----键盘2码 排列三----
    Private Sub S_JH_3xOnekey()
        ' For each recent period, this backtest rebuilds the candidate list from earlier draws
        ' only and checks whether that period's draw is among the candidates.
        Dim i As Integer = 0
        Dim rowcc As Integer = 0 '-----有效期数-----
        Dim i_tz As Integer = 0
        Dim c_zs As Integer = 0 '-----累计注数-----
        Dim t1 As Integer = 0
        Dim rowc As Integer = 0 '-----上期行号----
        Dim c As Integer = 0
        Dim x As String = ""
        Dim d_c As Integer = 0 '-----错误期数-----
        Dim c_zx As Integer = 0 '---测试期数----
        Dim c1 As Integer = 0
        Dim i_err As Integer = 0
        Dim X1 As String = ""
        Dim X2 As String = ""

        Dim c_zxmax As Integer = 1000
        Dim c_zxmin As Integer = 0

        Dim rowcc1 As Integer = 0
        Dim j As Integer = 0
        ' Finds the row after the last non-blank draw. When the draws fill the grid to its last
        ' row, the row after the second-to-last draw gives rowcc1 = last index, so rowcc1 never
        ' exceeds RowCount - 1.
        For j = Dgw_d.RowCount - 1 To 0 Step -1
            If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                If Not j + 1 > Dgw_d.RowCount - 1 Then
                    rowcc1 = j + 1
                    Exit For
                End If
            End If
        Next
        Dim ixl As Integer = 0
        ' For these klot values, the three digits used start at character 3 of the draw string;
        ' for other klot values they start at character 1.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then '----排列三/排列五----
            ixl = 3
        Else
            ixl = 1
        End If
        ' Clearing rows and columns first lets repeated runs rebuild the grid from scratch.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        ' Five columns are created, and only the first four get widths and headers.
        Dim column(0 To 4) As DataGridViewTextBoxColumn
        Dim ii As Integer = 0
        For ii = 0 To column.Length - 1
            column(ii) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(column(ii))
        Next

        With Dgw_v
            .Columns(0).Width = 65
            .Columns(1).Width = 70
            .Columns(2).Width = 120
            .Columns(3).Width = 130

            .Columns(0).DividerWidth = 1
            .Columns(3).DividerWidth = 1

            .Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
            .Columns(1).DefaultCellStyle.BackColor = Color.Bisque

            .Columns(1).DefaultCellStyle.ForeColor = Color.Red
            .Columns(2).DefaultCellStyle.ForeColor = Color.Blue
            .Columns(3).DefaultCellStyle.ForeColor = Color.Red

            .Columns(0).HeaderText = "期号"
            .Columns(1).HeaderText = "开奖结果"
            .Columns(2).HeaderText = "(三星)一键中奖" + Chr(13) + Chr(10) + "直选注数"
            .Columns(3).HeaderText = "(三星)一键中奖" + Chr(13) + Chr(10) + "直选验证"
        End With

        Dim q As String = "" '---期号----
        Dim stz As String = ""
        ' While j <= 2 there are not three earlier draws to combine, so y keeps this fixed digit
        ' string as the history given to the F_JH_ functions.
        Dim y As String = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587" '---全部开奖号码----
        Dim c_db As Integer = 0
        Dim c_ch As Integer = 0

        ' The columns are made not sortable so that clicking a header cannot reorder the rows
        ' while periods are appended in order.
        For j = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(j).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dgw_v.Sort(Dgw_v.Columns(0), ListSortDirection.Ascending)

        '-----统计有效期数-----
        For j = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                rowcc += 1
            End If
        Next
        '-----测试期数-----
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            c_zx = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            c_zx = rowcc
        Else
            c_zx = CInt(Val(Cmb_d_q.Text))
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' Bar counts hundreds of rows: for example, 250 rows give a Maximum of 3, and the value
        ' steps at rows 100 and 200.
        Bar.Maximum = CInt(Int(Dgw_d.RowCount / 100) + 1)

        Dim c_err As Integer = 0 '----当前连错----
        ' The maximum streaks start at -1, are updated when a streak breaks, and take in the last streak after the loop.
        Dim c_cid As Integer = -1 '----最大连错----
        Dim b_s As Integer = 0 '----当前连对----
        Dim c_s As Integer = -1 '----最大连对----

        ' When F_SetYN(3) is positive, the settings form is reset to its defaults before its combo
        ' boxes are read below.
        If Fm_set.F_SetYN(3) > 0 Then
            Fm_set.S_cal_default(3)
        End If

        Dim bi(0 To 12) As Integer '-----杀/胆码位置索引----- 0杀 1胆 2值和 3值尾 4质合 5大小 6奇偶 7定位杀 8定位胆 9跨值和 10跨小同 11跨尾和 12跨尾差
        bi(0) = Val(Fm_set.ComboBox8.Text)
        bi(1) = Val(Fm_set.ComboBox10.Text)
        bi(2) = Val(Fm_set.ComboBox17.Text)
        bi(3) = Val(Fm_set.ComboBox34.Text)
        bi(4) = Val(Fm_set.ComboBox19.Text)
        bi(5) = Val(Fm_set.ComboBox52.Text)
        bi(6) = Val(Fm_set.ComboBox50.Text)
        bi(7) = Val(Fm_set.ComboBox13.Text)
        bi(8) = Val(Fm_set.ComboBox15.Text)
        bi(9) = Val(Fm_set.ComboBox16.Text)
        bi(10) = Val(Fm_set.ComboBox18.Text)
        bi(11) = Val(Fm_set.ComboBox35.Text)
        bi(12) = Val(Fm_set.ComboBox48.Text)

        Dim t_wz(0 To 5) As String
        t_wz(0) = Fm_set.ComboBox41.Text '----定位杀-----
        t_wz(1) = Fm_set.ComboBox47.Text '----定位胆-----------
        t_wz(2) = Fm_set.ComboBox40.Text '----跨值和-----
        t_wz(3) = Fm_set.ComboBox46.Text '-----跨小同-----
        t_wz(4) = Fm_set.ComboBox43.Text '----跨尾和-----
        t_wz(5) = Fm_set.ComboBox49.Text '-----跨尾差-----
        Dim tw(0 To 1) As Integer
        ' Only the kill and dan positions become digit offsets: 百位 gives 0, 十位 gives 1, and any
        ' other text gives 2.
        For i = 0 To 1
            If t_wz(i) = "百位" Then
                tw(i) = 0
            ElseIf t_wz(i) = "十位" Then
                tw(i) = 1
            Else
                tw(i) = 2
            End If
        Next

        ' The range runs through rowcc1 inclusive, so the period after the last draw also gets a
        ' candidate count; its draw is blank.
        For j = 0 To rowcc1 '-----统计全部数据-----
            c_db += 1
            If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                c1 += 1
            End If

            q = "" '----期号----
            stz = ""
            t1 = 0
            i_tz = 0
            rowc = 0

            If j > 0 Then
                x = Mid(Dgw_d.Rows(j - 1).Cells(1).Value.ToString, ixl, 3) '-----本期期前数据-----
                rowc = j - 1
            End If
            ' y joins three draws in the order j-1, j-3, j-2, which gives nine digits.
            If Not j <= 2 Then
                y = Mid(Dgw_d.Rows(j - 1).Cells(1).Value.ToString, ixl, 3) + Mid(Dgw_d.Rows(j - 3).Cells(1).Value.ToString, ixl, 3) + Mid(Dgw_d.Rows(j - 2).Cells(1).Value.ToString, ixl, 3)
            End If
            ' c1 counts non-blank rows so far, so only the last c_zx draws qualify. For example,
            ' with rowcc = 200 and c_zx = 50, rows qualify from the 151st draw on. Trailing blank
            ' rows also pass, because c1 stays at rowcc.
            If c1 > rowcc - c_zx Then
                '----统计有效号码----
                If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                    c += 1
                End If
                Dim drt(0 To 13) As String
                q = Dgw_d.Rows(j).Cells(0).Value.ToString '-----期号----
                stz = Mid(Dgw_d.Rows(j).Cells(1).Value.ToString, ixl, 3) '------开奖号码----
                X1 = Mid(stz, tw(0) + 1, 1)
                X2 = Mid(stz, tw(1) + 1, 1)

                ' Every F_JH_ call here sees only y, the earlier draws, and never the draw being
                ' tested.
                drt(1) = F_JH_AllKill(y, bi(0))  '----杀码-----
                drt(2) = F_JH_AllDan(y, drt(1), bi(1)) '-----胆码-----
                drt(3) = F_JH_HeKua(y, bi(2), 0) '-----直选和跨-----
                drt(4) = F_JH_HeKua(y, bi(3), 1) '-----直选0跨-----
                drt(5) = F_JH_ModNum(y, drt(1), bi(4)) '-----除3余数-----
                drt(6) = F_JH_Fushi(y, drt(1), bi(5)) '-----复式和值-----
                drt(7) = F_JH_Laji(y, drt(1), bi(6)) '----垃圾码----
                drt(8) = F_JH_DWKill(y, bi(7), t_wz(0)) '-----定位杀-----
                drt(9) = F_JH_DWDan(y, drt(1), bi(8), t_wz(1)) '----定位胆-----
                ' When the kill and dan positions match, the dan is recomputed with the kill
                ' digits appended to drt(1), since + joins the two strings.
                If t_wz(0) = t_wz(1) Then
                    drt(9) = F_JH_DWDan(y, drt(1) + drt(8), bi(8), t_wz(1))
                End If
                drt(10) = F_JH_Kzuhe(y, bi(9), t_wz(2)) '----跨值组合----
                drt(11) = F_JH_Kxt(y, bi(10), t_wz(3)) '----跨小同----
                drt(12) = F_JH_Kweihe(y, bi(11), t_wz(4)) '-----跨尾和----
                drt(13) = F_JH_Kweica(y, bi(12), t_wz(5)) '----跨尾差----
                Dim cz As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection() '-----限制码组-------
                ' i_tz < 31 keeps at most 30 earlier draws, walking back from the previous row, as
                ' Fm_main's 一键中奖 does. Candidates equal to any of them are removed below.
                For i = rowc To 0 Step -1
                    i_tz += 1
                    If i_tz < 31 Then
                        cz.Add(Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, ixl, 3)) '----限制组-----
                    End If
                Next
                ' After this call, ZiTzu column 0 holds the candidate three-digit codes that the
                ' loops below prune.
                S_3x_touzu() '----当期遗漏综合-----投注码组------
                ' cz is a VB Collection, so its items are indexed from 1. Each candidate is
                ' removed at its first match with a recent draw.
                For i = ZiTzu.Rows.Count - 1 To 0 Step -1
                    Dim iczx As Integer = cz.Count
                    For j1 As Integer = 1 To iczx
                        If ZiTzu.Rows(i).Item(0) = cz(j1) Then
                            ZiTzu.Rows.Remove(ZiTzu.Rows(i))
                            Exit For
                        End If
                    Next
                Next
                ' djg is the single hundreds-position kill digit from the same history y.
                Dim djg As String = F_JH_DWKill(y, 1, "百位")
                For i = ZiTzu.Rows.Count - 1 To 0 Step -1
                    t1 = 0
                    i_err = 0
                    Dim iz As String = ZiTzu.Rows(i).Item(0) '----当期计划组----
                    t1 = 0
                    i_err = 0

                    ' The rule of Fm_main's 一键中奖: a candidate whose hundreds digit is the 定位杀
                    ' digit goes, and only F_Polymerize_3D value 1 survives.
                    t1 = KFun.F_Polymerize_3D(iz)
                    If t1 <> 1 Or Mid(iz, 1, 1) = djg Then
                        i_err = 1
                    Else
                    End If
                    If i_err > 0 Then
                        ZiTzu.Rows.Remove(ZiTzu.Rows(i))
                    End If
                Next
                ' As written, c_zxmin ends as the largest kept count and c_zxmax as the smallest,
                ' which matches the 最多 and 最少 labels in the summary. c_zxmax stays 1000 if every
                ' count is above 1000.
                If Not ZiTzu.Rows.Count < c_zxmin Then
                    c_zxmin = ZiTzu.Rows.Count
                End If
                If Not ZiTzu.Rows.Count > c_zxmax Then
                    c_zxmax = ZiTzu.Rows.Count
                End If
                ' Only periods with a real draw add to the total behind the average; the trailing
                ' prediction row does not.
                If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then c_zs = c_zs + ZiTzu.Rows.Count
                ' The row shows the period, the three drawn digits and the number of surviving
                ' candidates. Column 3 is filled below.
                Dgw_v.Rows.Add(q, stz, ZiTzu.Rows.Count)
                Dim cf As Integer = 0
                ' A hit means that the drawn three digits equal one of the remaining candidate
                ' codes exactly.
                For j1 As Integer = 0 To ZiTzu.Rows.Count - 1
                    If stz = ZiTzu.Rows(j1).Item(0) Then
                        cf = 1
                        Exit For
                    End If
                Next
                '-----设置正确错误值-----
                If cf = 0 Then
                    ' A blank draw row shows "?" and is counted neither in d_c nor in the streaks.
                    If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "×"
                        d_c += 1
                        ' A miss ends the current hit streak. The streak is folded into the
                        ' maximum before it is reset.
                        If Not b_s < c_s Then c_s = b_s
                        b_s = 0
                        c_err += 1
                    Else
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "?"
                    End If
                Else
                    '----对----
                    If Not c_err < c_cid Then
                        c_cid = c_err
                    End If
                    c_err = 0
                    b_s += 1
                    If Not Dgw_d.Rows(j).Cells(1).Value.ToString = Nothing Then
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "√"
                    Else
                        Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(3).Value = "?"
                    End If
                End If
            End If
            '-----设置进度-----
            If c_db Mod 100 = 0 Then
                c_ch += 1
                Bar.Value = c_ch
            End If
        Next
        '-----设置背景-----
        For ii = 0 To Dgw_v.RowCount - 1
            If Dgw_v.Rows(ii).Cells(3).Value = "×" Then
                Dgw_v.Rows(ii).Cells(3).Style.ForeColor = Color.Black
                Dgw_v.Rows(ii).Cells(3).Style.BackColor = Color.LightGray
            End If
        Next
        Dim j2 As Integer = 0
        ' The last data row added is the period after the last draw, and it is highlighted as the
        ' current prediction.
        If Dgw_v.RowCount > 0 Then
            For j2 = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j2).Style.BackColor = Color.PaleGreen
            Next
        End If

        ' Streaks still running at the end have not been folded in yet, so they are compared here.
        If Not b_s < c_s Then c_s = b_s
        If Not c_err < c_cid Then c_cid = c_err
        ' c counts the tested draws. Forcing it to 1 keeps the divisions below from dividing by
        ' zero when nothing was tested.
        If c = 0 Then
            c = 1
        End If
        Dgw_v.Rows.Add()
        ' The average is truncated, so c_zs = 1510 and c = 50 give 30.
        Dgw_v.Rows.Add("统计期数", c, "平均注数:" + CStr(Int(c_zs / c)), "最多:" + CStr(c_zxmin) + Space(4) + "最少" + CStr(c_zxmax))
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("当前:", "正确期数:", "", (c - d_c).ToString.PadLeft(3))
        ' For example, c = 50 and d_c = 20 give 30 / 50 * 100 = 60%.
        Dgw_v.Rows.Add("", "当前胜率:", "", (Format((c - d_c) / c * 100, "0")).PadLeft(2) + "%")
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错:", "", c_cid.ToString.PadLeft(3))
        Dgw_v.Rows.Add("", "最大连对:", "", c_s.ToString.PadLeft(3))

        '-----颜色----
        For i = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 8 Step -1
            For j = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(i).Cells(j).Style.BackColor = Color.Khaki
            Next
        Next
        Bar.Value = 0
        Bar.Visible = False
        ' Moving the current cell to the last row scrolls the grid to the summary.
        If Dgw_v.ColumnCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    '----检查整体和尾条件----
    Private Sub S_JH_3Test()
        ' This check expects Dgw_v to already hold draw digits in column 1, and it does not read
        ' Dgw_d.
        S_addcolu_jh(11, 3)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim c_zx As Integer = 0 '---统计期数----
        ' These are Integers without initializers, so they start at 0, unlike the -1 starting
        ' values in S_JH_3xOnekey.
        Dim c_ok, c_err, c_cid, b_s, c_s, c_d As Integer

        '-----设置列颜色----
        For i = 2 To Dgw_v.ColumnCount - 2 Step 2
            ' Columns alternate in pairs from column 2: a value column, then its check column.
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(i + 1).DefaultCellStyle.ForeColor = Color.Red
        Next
        Dim q As String = "" '---开奖号码----
        Dim stz As String = "000"
        ' Until row 3, y keeps this fixed digit string; after that it joins rows j-1, j-3 and j-2,
        ' as S_JH_3xOnekey does.
        Dim y As String = "4589726749545768236348978525971659716322456897525678159678842346784297865128912451587" '---全部开奖号码----

        Dim c_db As Integer = 0
        Dim c_ch As Integer = 0

        Bar.Value = 0
        Bar.Visible = True
        ' Like the other backtest, Bar advances once per 100 rows.
        Bar.Maximum = Int(Dgw_v.RowCount / 100) + 1
        For j = 0 To Dgw_v.RowCount - 1 '-----统计全部数据-----
            c_db += 1
            c_d = 0
            ' Rows whose column 1 is empty or "?" still get a prediction in column 2 but are
            ' skipped for statistics.
            q = Dgw_v.Rows(j).Cells(1).Value
            If j > 2 Then
                y = Dgw_v.Rows(j - 1).Cells(1).Value & Dgw_v.Rows(j - 3).Cells(1).Value & Dgw_v.Rows(j - 2).Cells(1).Value
            End If

            ' F_KeyDan's result is compared only by its first character below.
            stz = F_KeyDan(y)
            Dgw_v.Rows(j).Cells(2).Value = stz
            If Not q = Nothing And Not q = "?" Then
                '----统计有效号码----
                c_zx += 1
                c_d = 0
                ' The first digit of stz is a digit to kill: the period counts as correct when the
                ' draw's first digit differs from it, and wrong when they match.
                If Mid(q, 1, 1) = Mid(stz, 1, 1) Then
                    c_d = 1
                End If
                If c_d = 0 Then
                    '-----正确显示√-----
                    Dgw_v.Rows(j).Cells(3).Value = "√"
                    c_ok += 1 '----正确期数----
                    If Not c_err < c_cid Then c_cid = c_err
                    c_err = 0
                    b_s += 1
                Else
                    Dgw_v.Rows(j).Cells(3).Value = "×"
                    If Not b_s < c_s Then
                        c_s = b_s
                    End If
                    b_s = 0
                    c_err += 1 '----当前连错----
                End If
            End If
            '-----设置进度-----
            If c_db Mod 100 = 0 Then
                c_ch += 1
                Bar.Value = c_ch
            End If
        Next
        '-----设置背景-----
        For j = 0 To Dgw_v.RowCount - 1
            ' Check columns are the odd ones from 3, so only their "×" cells are greyed.
            For i = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(j).Cells(i).Value = "×" Then
                    Dgw_v.Rows(j).Cells(i).Style.ForeColor = Color.Black
                    Dgw_v.Rows(j).Cells(i).Style.BackColor = Color.LightGray
                End If
            Next
        Next

        Bar.Value = 0
        Bar.Visible = False
        '----总统计----
        Dim ic_q As Integer = 0
        If c_zx < 2 Then
            ic_q = 1
        Else
            ' The win rate divides by the number of periods counted. For example, c_zx = 50
            ' and c_ok = 30 give 30 / 50 = 60%. The minimum divisor is 1.
            ic_q = c_zx
        End If

        Dgw_v.Rows.Add()
        ' The legend row and the rows after it write the same totals into check columns 3, 5, 7
        ' and 9.
        Dgw_v.Rows.Add("字符含义:", "", "0:偶 1:奇", "", "0:合 1:质", "", "0:小 1:大", "", "除3余数012")
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计单期:", "开奖期数")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_zx
        Next
        Dgw_v.Rows.Add("", "统计期数")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_zx
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "实中单期")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_ok
        Next
        Dgw_v.Rows.Add("", "单期胜率")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = (Format(c_ok / ic_q * 100, "00") + "%")
        Next

        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连错")
        For j = 3 To 9 Step 2
            ' A streak still open at the end was never folded into c_cid, so the larger of the two
            ' is shown. Maximum hits are shown the same way below.
            If c_err > c_cid Then
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_err
            Else
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_cid
            End If
        Next
        Dgw_v.Rows.Add("", "当前连错")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_err
        Next

        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("", "最大连对")
        For j = 3 To 9 Step 2
            If b_s > c_s Then
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = b_s
            Else
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = c_s
            End If
        Next
        Dgw_v.Rows.Add("", "当前连对")
        For j = 3 To 9 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(j).Value = b_s
        Next

        ' The summary above added exactly 14 rows, and this loop colours them.
        For i = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 14 Step -1
            For j = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(i).Cells(j).Style.BackColor = Color.Khaki
            Next
        Next

        '-----设置标题----
        Dgw_v.Columns(2).HeaderText = "杀首尾奇偶"
        ' Headers are set after the data so that they label the pairs filled by S_addcolu_jh's
        ' layout.
        Dgw_v.Columns(4).HeaderText = "杀首尾质合"
        Dgw_v.Columns(6).HeaderText = "杀首尾大小"
        Dgw_v.Columns(8).HeaderText = "杀首尾012"
        For j = 3 To 9 Step 2
            Dgw_v.Columns(j).HeaderText = "验证"
        Next

        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub

    '-----组态查找表-----
    Private Sub S_TEST()
        ' This builds a console table: for each of the 1000 three-digit strings it computes
        ' F_slant against "612" with argument 2 and counts how often each result occurs.
        Dim ic As Integer = 0
        Dim c As String = "" '-----顺号码-----
        Dim ts As Integer = 0
        Dim ij(0 To 200) As Integer
        Dim b As String = "612"
        For i As Integer = 0 To 9
            For j As Integer = 0 To 9
                For x As Integer = 0 To 9
                    c = i.ToString + j.ToString + x.ToString
                    ' ts indexes ij directly, so F_slant must return a value from 0 to 200 or the
                    ' array access fails.
                    ts = KFun.F_slant(b, c, 2)
                    ij(ts) = ij(ts) + 1
                Next
            Next
        Next
        Dim str As String = ""
        ' Only the results that occurred are printed, one "value: count" line each.
        For i As Integer = 0 To ij.Length - 1
            If ij(i) <> 0 Then
                Console.WriteLine(i.ToString + ": " + ij(i).ToString)
            End If
        Next
    End Sub

End Class
