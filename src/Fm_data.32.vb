' Fills the Dgw_v grid with a back-test of two five-digit prediction methods over the draws in
' Dgw_d. It also holds three helpers that reduce a digit string to a short set of digits.
' S_5xJH_N1112 rebuilds Dgw_v on every call. It reads the draw window chosen in Cmb_d_q, builds
' each row's input from the three previous results and scores it with F_5xKill, F_5xZuhe and
' F_5xLaji. It then adds summary rows with hit counts, win rate and run lengths, and the klot and
' KJHSDAKW fields decide whether output is made and whether the last rows are verified. The three
' F_JH_ functions share one pattern: interleave a fixed digit string with the input, sum digit
' windows, and reduce each sum with Mod into a lookup table chosen by ge.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "自定义子程类"

#Region "玩法验证子程类"

    ''' <summary>
    ''' Produces six columns: period, result, then an output and verify pair for each of the two
    ''' methods named in cds. A verify cell is "×" when the draw is caught by that method's check
    ''' below and "√" otherwise. Rows with no result yet show "?" instead.
    ''' </summary>
    Private Sub S_5xJH_N1112()

        ' Columns are rebuilt on every call, so the grid is emptied first; when klot is 0 or 3 the
        ' method returns with the grid left empty.
        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0 '清空 
        Dim i As Integer = 0, t As Integer = 0
        Dim k As Integer = 0, k1 As Integer = 0, zt As Integer = 0, zqs As Integer = 0, ept As Integer = 0, kye As Integer = 0, nt As Integer = 0
        Dim strnm As Integer = 0, strnk As Integer = 0, strb As String = ""
        ' Searches upward for the last row whose result cell is not empty; i becomes the index of
        ' the row after it, the first period not yet drawn. If that filled row is also the grid's
        ' final row, or no row is filled, i stays 0 and the main loop reads row 0 only.
        For k = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then '开奖号码列不为空时 
                If (k + 1) <= Dgw_d.RowCount - 1 Then i = k + 1 : Exit For
            End If
        Next

        If klot = 0 Or klot = 3 Then Exit Sub

        ' Column layout: 0 period, 1 result, 2 and 4 the methods' outputs, 3 and 5 their verify
        ' marks; the header loops below rely on this even/odd layout.
        Dim dgwchid(5) As DataGridViewTextBoxColumn '定义 
        For k = 0 To dgwchid.Length - 1
            dgwchid(k) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(dgwchid(k))
        Next
        Dgw_v.Columns(0).Width = 65 '列宽 
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise '背景色 
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        '------------[注意存入的内容] 
        Dim cds() As String = New String() {"杀首尾出号组合 [二码组合]", "杀垃圾注 [5*5*5*5*5]"}
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Columns(k).HeaderText = "验证"
            Dgw_v.Columns(k).Width = 60
            Dgw_v.Columns(k).DefaultCellStyle.ForeColor = Color.Red
            Dgw_v.Columns(k).DividerWidth = 1
        Next
        For k = 2 To Dgw_v.ColumnCount - 2 Step 2
            ' k / 2 - 1 maps column 2 to cds(0) and column 4 to cds(1).
            Dgw_v.Columns(k).HeaderText = cds(k / 2 - 1) '标头 
            Dgw_v.Columns(k).DefaultCellStyle.ForeColor = Color.Blue
            Dgw_v.Columns(k).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        ' jsh starts as a fixed input that is used for window rows with k of 2 or less, before
        ' enough earlier results exist to build it.
        Dim str As String = "", str_x As String = "", jsh As String = "23484697889659743254675268421597528423458791563879113267497465"
        Dim scs1 As String = "", kj As String = ""
        scs1 = ""
        ' scs1 is written into the unverified last rows when KJHSDAKW is 0.
        If KJHSDAKW = 0 Then scs1 = "[未注册]"

        '禁止排序 
        For k = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(k).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim dm As DataGridViewColumn
        Dim sort As ListSortDirection
        dm = Dgw_v.Columns(0)
        sort = ListSortDirection.Ascending
        Dgw_v.Sort(dm, sort)
        '排序 

        '统计总期数 
        For k = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                t = t + 1 '总期数 
            End If
        Next

        Dim h As Integer = 0
        ' h is the window size: 50 when nothing or the placeholder is chosen, t for 全部, otherwise
        ' the number typed; Val turns non-numeric text into 0.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            h = 50 '选择 
        ElseIf Cmb_d_q.Text = "全部" Then
            h = t '全部 
        Else
            h = Val(Cmb_d_q.Text)
        End If

        ' One bar step per 100 rows of Dgw_d, and the +1 keeps Maximum above the last step
        ' reached; e.g. 250 rows give Maximum 3 and the bar reaches 2.
        Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        ' zcs counts "√" marks per method; the other arrays hold run lengths and are indexed 0 and
        ' 1 by method.
        Dim zcs(2) As Integer, zhs0(1) As Integer, zlx0(1) As Integer, zdx0(1) As Integer, zhs(1) As Integer
        '基本验证 

        For k = 0 To i '明细表的行数 
            strnk = strnk + 1
            zt = zt + 1
            str = "" : strb = ""

            ' zt counts every row, filled or not, while t counts only filled ones, so the window
            ' starts after position t - h. Example: t = 200 and h = 50 handle rows with k >= 150.
            If zt > t - h Then

                If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                    kye = kye + 1
                End If

                ' From the fourth row on, the input is the results of rows k-2, k-3 and k-1 joined
                ' in that order, the three draws before row k.
                If k > 2 Then
                    jsh = Dgw_d.Rows(k - 2).Cells(1).Value.ToString + _
                          Dgw_d.Rows(k - 3).Cells(1).Value.ToString + _
                          Dgw_d.Rows(k - 1).Cells(1).Value.ToString
                End If

                ' kj feeds both scoring functions, so both methods share one kill step per row.
                kj = F_5xKill(jsh)

                Dim jgs(3) As String '验证结果 
                str = Dgw_d.Rows(k).Cells(0).Value.ToString
                strb = Dgw_d.Rows(k).Cells(1).Value.ToString

                jgs(0) = F_5xZuhe(jsh, kj) : jgs(2) = F_5xLaji(jsh, kj)
                ept = 0
                ' str_x holds the draw's first and fifth digits in both orders, e.g. "38512" gives
                ' "32 23".
                str_x = Mid(strb, 1, 1) + Mid(strb, 5, 1) + " " + Mid(strb, 5, 1) + Mid(strb, 1, 1)
                Dim n As Integer = 0
                ' Reads jgs(0) as two-character items spaced three apart and sets ept if any item
                ' equals either pair in str_x. Exit For ends only the inner loop, but ept stays 1
                ' once set. Example: jgs(0) = "32 15" with draw "38512" matches "32", so the mark
                ' is "×".
                For n = 1 To jgs(0).Length Step 3

                    For k1 = 1 To str_x.Length Step 3
                        If Mid(jgs(0), n, 2) = Mid(str_x, k1, 2) Then
                            ept = 1
                            Exit For
                        End If
                    Next
                Next
                If ept > 0 Then jgs(1) = "×" Else jgs(1) = "√"

                ept = 0
                ' jgs(2) is read as five groups at characters 1-5, 7-11, 13-17, 19-23 and 25-29,
                ' one group per digit position. ept counts the positions whose digit is in its
                ' group. Only when all five are found is the mark "×", so four hits give "√".
                For k1 = 1 To 5
                    If Mid(strb, 1, 1) = Mid(jgs(2), k1, 1) Then ept = ept + 1 : Exit For
                Next
                For k1 = 7 To 11
                    If Mid(strb, 2, 1) = Mid(jgs(2), k1, 1) Then ept = ept + 1 : Exit For
                Next
                For k1 = 13 To 17
                    If Mid(strb, 3, 1) = Mid(jgs(2), k1, 1) Then ept = ept + 1 : Exit For
                Next
                For k1 = 19 To 23
                    If Mid(strb, 4, 1) = Mid(jgs(2), k1, 1) Then ept = ept + 1 : Exit For
                Next
                For k1 = 25 To 29
                    If Mid(strb, 5, 1) = Mid(jgs(2), k1, 1) Then ept = ept + 1 : Exit For
                Next
                If ept = 5 Then jgs(3) = "×" Else jgs(3) = "√"

                ' With KJHSDAKW = 1 every window row up to i is verified. Rows without a result
                ' show the outputs and "?" in the verify cells.
                If KJHSDAKW = 1 Then
                    Dgw_v.Rows.Add(New Object() {str, strb})
                    If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                    ' k1 = 1 and 3 select the verify marks jgs(1) and jgs(3); (k1 + 1) / 2 - 1
                    ' turns them into method index 0 and 1.
                    For k1 = 1 To jgs.Length - 1 Step 2
                        nt = (k1 + 1) / 2 - 1
                        If jgs(k1) = "×" Then
                            ' nt is 0 for the first verify column and 1 for the second. zhs0 is
                            ' the current miss run and zlx0 the longest miss run. zdx0 is the
                            ' current hit run and zhs the longest hit run. A run is compared with
                            ' its maximum when the opposite outcome ends it, and once more after
                            ' the last row. A row without a result moves no run.
                            If zdx0(nt) < zhs(nt) Then
                            Else
                                zhs(nt) = zdx0(nt)
                            End If
                            zdx0(nt) = 0
                            zhs0(nt) = zhs0(nt) + 1
                        Else
                            If zhs0(nt) < zlx0(nt) Then
                            Else
                                zlx0(nt) = zhs0(nt)
                            End If
                            zhs0(nt) = 0
                            zdx0(nt) = zdx0(nt) + 1
                        End If
                    Next
                    End If
                    ' zqs counts verified rows and is the divisor of the win rate below; cells 2
                    ' to 5 take jgs(0) to jgs(3) in order.
                    If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                        zqs = zqs + 1
                        For k1 = 2 To Dgw_v.ColumnCount - 1
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Value = jgs(k1 - 2)
                        Next
                    Else
                        For k1 = 2 To Dgw_v.ColumnCount - 2 Step 2
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Value = jgs(k1 - 2)
                            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 1).Value = "?"
                        Next
                    End If
                Else
                    ' Without registration the last three window rows, k = i-2 to i, are not
                    ' verified and show only period, result and scs1. Here the run counters are
                    ' updated for each earlier row whether or not it has a result.
                    If k < i - 2 Then   '使用预测最后两期不验证!!!!!!
                        Dgw_v.Rows.Add(New Object() {str, strb})
                        For k1 = 1 To jgs.Length - 1 Step 2
                            nt = (k1 + 1) / 2 - 1
                            If jgs(k1) = "×" Then
                                If zdx0(nt) < zhs(nt) Then
                                Else
                                    zhs(nt) = zdx0(nt)
                                End If
                                zdx0(nt) = 0
                                zhs0(nt) = zhs0(nt) + 1
                            Else
                                If zhs0(nt) < zlx0(nt) Then
                                Else
                                    zlx0(nt) = zhs0(nt)
                                End If
                                zhs0(nt) = 0
                                zdx0(nt) = zdx0(nt) + 1
                            End If
                        Next
                        If Dgw_d.Rows(k).Cells(1).Value.ToString <> Nothing Then
                            zqs = zqs + 1
                            For k1 = 2 To Dgw_v.ColumnCount - 1
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Value = jgs(k1 - 2)
                            Next
                        Else
                            For k1 = 2 To Dgw_v.ColumnCount - 2 Step 2
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Value = jgs(k1 - 2)
                                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 1).Value = "?"
                            Next
                        End If
                    Else
                        Dgw_v.Rows.Add(New Object() {str, strb, scs1})
                    End If
                End If
            End If

            ' strnk counts every loop pass, inside the window or not, so the bar tracks rows read
            ' rather than rows shown.
            If strnk Mod 100 = 0 Then
                strnm = strnm + 1 : Bar.Value = strnm
            End If '显示进度条 
        Next
        For nt = 0 To 1
            If zhs0(nt) > zlx0(nt) Then zlx0(nt) = zhs0(nt)
            If zdx0(nt) > zhs(nt) Then zhs(nt) = zdx0(nt)
        Next
        Bar.Value = 0 : Bar.Visible = False '影藏 
        '----------------------------

        If Dgw_v.RowCount > 0 Then
            ' The last row added is normally the row at i, the period after the last draw, so it
            ' is highlighted as the current prediction.
            For k = 0 To Dgw_v.ColumnCount - 1 '最后一行的颜色 
                Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Style.BackColor = Color.PaleGreen
            Next
        End If

        ' The loop stops before the last row, so the prediction row is not counted. Only a "√"
        ' verify cell counts as correct. (k1-1)/2-1 maps column 3 to 0 and column 5 to 1.
        For k = 0 To Dgw_v.RowCount - 2 '统计正确 
            For k1 = 3 To Dgw_v.ColumnCount - 1 Step 2
                If Dgw_v.Rows(k).Cells(k1).Value = "×" Then
                    Dgw_v.Rows(k).Cells(k1).Style.ForeColor = Color.Black
                    Dgw_v.Rows(k).Cells(k1).Style.BackColor = Color.LightGray
                ElseIf Dgw_v.Rows(k).Cells(k1).Value = "√" Then
                    zcs((k1 - 1) / 2 - 1) = zcs((k1 - 1) / 2 - 1) + 1
                End If
            Next
        Next

        Dim nm As Integer = 0, nk As Integer = 0
        ' Summary block: a header row naming each method, then eight rows of figures that the
        ' Khaki loop at the end colours.
        Dgw_v.Rows.Add() '空行 
        For k = 2 To Dgw_v.ColumnCount - 2 Step 2
            nm = nm + 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = cds(nm - 1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k + 1).Value = "验证"
        Next

        For k = 0 To Dgw_v.ColumnCount - 1 '空行颜色 
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Style.BackColor = Color.Gainsboro
        Next

        '统计总体数据 
        Dgw_v.Rows.Add(New Object() {"总体:", "有效期数"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = kye
        Next
        Dgw_v.Rows.Add(New Object() {"", "统计期数"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = zqs
        Next
        Dgw_v.Rows.Add() '空行 
        '统计当前数据 
        Dgw_v.Rows.Add(New Object() {"当前:", "正确期数"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = zcs((k - 1) / 2 - 1)
        Next
        Dgw_v.Rows.Add(New Object() {"", "当前胜率"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            ' The rate is zcs / zqs as a whole percent, e.g. 37 of 50 gives "74%". Math.Max keeps
            ' the divisor at least 1 when no row was verified.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = Format(zcs((k - 1) / 2 - 1) / Math.Max(zqs, 1) * 100, "0").PadLeft(2) + "%"
        Next
        Dgw_v.Rows.Add() '空行 
        Dgw_v.Rows.Add(New Object() {"", "最大连错"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = zlx0((k - 1) / 2 - 1).ToString.PadLeft(3)
        Next
        Dgw_v.Rows.Add(New Object() {"", "最大连对"})
        For k = 3 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k).Value = zhs((k - 1) / 2 - 1).ToString.PadLeft(3)
        Next

        ' Colours exactly the eight figure rows added after the header row, which keeps its
        ' Gainsboro colour.
        For k = Dgw_v.RowCount - 1 To Dgw_v.RowCount - 8 Step -1 '最后的颜色 
            For k1 = 0 To Dgw_v.ColumnCount - 1
                Dgw_v.Rows(k).Cells(k1).Style.BackColor = Color.Khaki
            Next
        Next
        ' Setting CurrentCell to the last row brings the summary into view.
        If Dgw_v.ColumnCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)

    End Sub

#End Region

#Region "杀注验证子程类"

    ''' <summary>
    ''' For each position k of xty and each later position k1 of str, appends xty's k-th character
    ''' and then str's k1-th. While str is no longer than xty, a str of length L gives L(L-1)/2
    ''' pairs: 5 characters give 20 and 15 give 210. ge then reduces three windowed digit sums to 1,
    ''' 2 or 3 digits, and any other ge gives an empty string. The result is returned after
    ''' KFun.F_sortstr and Trim, typed Object because no return type is declared.
    ''' </summary>
    Function F_JH_AllKill(ByVal str As String, ByVal ge As Integer)
        Dim k As Integer = 0, k1 As Integer = 0, str_k As String = ""
        Dim xty As String
        Dim cds(1) As String : cds(0) = "02468" : cds(1) = "13579"
        Dim cdsz(2) As String : cdsz(0) = "0369" : cdsz(1) = "147" : cdsz(2) = "258"
        Dim nzhs(2) As Integer

        '$1.号码和 
        xty = "246765974167487903234169742782764524657457401879"
        For k = 1 To xty.Length
            For k1 = 1 To str.Length
                If k1 > k Then str_k = str_k + Mid(xty, k, 1) + Mid(str, k1, 1)
            Next
        Next

        ' Mid past the end of str_k returns an empty string and Val of it is 0, so missing
        ' positions add nothing; with 20 characters the range 11 to 37 sums only 11 to 20.
        For k = 6 To 20
            nzhs(0) = nzhs(0) + Val(Mid(str_k, k, 1))
        Next
        For k = 8 To 19
            nzhs(1) = nzhs(1) + Val(Mid(str_k, k, 1))
        Next
        For k = 11 To 37
            nzhs(2) = nzhs(2) + Val(Mid(str_k, k, 1))
        Next

        str = ""

        '$2.首尾 
        If ge = 1 Then
            nzhs(0) = nzhs(0) Mod 10
            str = (nzhs(0) Mod 10).ToString


        ElseIf ge = 2 Then
            For k = 0 To 1
                nzhs(k) = nzhs(k) Mod 5
            Next
            ' Yields one even and one odd digit. Example: sums 23 and 41 give indices 3 and 1, so
            ' "6" from cds(0) and "3" from cds(1), giving "63".
            str = Mid(cds(0), nzhs(0) + 1, 1) + Mid(cds(1), nzhs(1) + 1, 1)


        ElseIf ge = 3 Then
            ' Mod 4 and Mod 3 match the sizes of the groups 0369, 147 and 258, so each index stays
            ' in range and one digit comes from each group.
            nzhs(0) = nzhs(0) Mod 4
            For k = 1 To 2
                nzhs(k) = nzhs(k) Mod 3
            Next
            For k = 0 To 2
                str = str + Mid(cdsz(k), nzhs(k) + 1, 1)
            Next
        End If

        str = KFun.F_sortstr(str, 2)

        Return Trim(str)

    End Function

#End Region

#Region "杀胆验证子程类"

    ''' <summary>
    ''' Uses the same interleaving as F_JH_AllKill with its own xty. zhs is the parity of the digits
    ''' at positions 23-29 and goes to KFun.F_Sort_Delkr with skill and ge. ge 1 to 5 pick that many
    ''' digits, one per group, and the groups in each table share no digit, so the picks are
    ''' distinct. Any other ge passes an empty string.
    ''' </summary>
    Function F_JH_AllDan(ByVal str As String, ByVal skill As String, ByVal ge As Integer)
        Dim k As Integer = 0, k1 As Integer = 0, str_k As String = ""
        Dim xty As String
        Dim cds(1) As String : cds(0) = "26840" : cds(1) = "71539"
        Dim cdsz(2) As String : cdsz(0) = "9063" : cdsz(1) = "174" : cdsz(2) = "528"
        Dim cdsg(3) As String : cdsg(0) = "408" : cdsg(1) = "951" : cdsg(2) = "62" : cdsg(3) = "37"
        Dim cdslh(4) As String : cdslh(0) = "05" : cdslh(1) = "61" : cdslh(2) = "27" : cdslh(3) = "83" : cdslh(4) = "49"
        Dim nzhs(4) As Integer, zhs As Integer = 0

        xty = "16467897324659673721234987646436796742787151210096497126"

        For k = 1 To xty.Length
            For k1 = 1 To str.Length
                If k1 > k Then str_k = str_k + Mid(xty, k, 1) + Mid(str, k1, 1)
            Next
        Next
        For k = 23 To 29
            zhs = zhs + Val(Mid(str_k, k, 1))
        Next

        zhs = zhs Mod 2

        For k = 3 To 9
            nzhs(0) = nzhs(0) + Val(Mid(str_k, k, 1))
        Next
        For k = 5 To 23
            nzhs(1) = nzhs(1) + Val(Mid(str_k, k, 1))
        Next
        For k = 8 To 25
            nzhs(2) = nzhs(2) + Val(Mid(str_k, k, 1))
        Next
        For k = 7 To 19
            nzhs(3) = nzhs(3) + Val(Mid(str_k, k, 1))
        Next
        For k = 11 To 27
            nzhs(4) = nzhs(4) + Val(Mid(str_k, k, 1))
        Next

        str_k = ""

        '$2.首尾 
        If ge = 1 Then
            nzhs(0) = nzhs(0) Mod 10
            str_k = (nzhs(0) Mod 10).ToString


        ElseIf ge = 2 Then
            For k = 0 To 1
                nzhs(k) = nzhs(k) Mod 5
            Next
            str_k = Mid(cds(0), nzhs(0) + 1, 1) + Mid(cds(1), nzhs(1) + 1, 1)


        ElseIf ge = 3 Then
            nzhs(0) = nzhs(0) Mod 4
            For k = 1 To 2
                nzhs(k) = nzhs(k) Mod 3
            Next
            For k = 0 To 2
                str_k = str_k + Mid(cdsz(k), nzhs(k) + 1, 1)
            Next

        ElseIf ge = 4 Then
            ' Mod 3 matches the three-digit groups cdsg(0) and cdsg(1), and Mod 2 the two-digit
            ' groups cdsg(2) and cdsg(3).
            For k = 0 To 1
                nzhs(k) = nzhs(k) Mod 3
            Next
            For k = 2 To 3
                nzhs(k) = nzhs(k) Mod 2
            Next
            For k = 0 To 3
                str_k = str_k + Mid(cdsg(k), nzhs(k) + 1, 1)
            Next

        ElseIf ge = 5 Then
            ' Each cdslh pair is chosen between its two digits by the parity of one sum; e.g. sums
            ' 7, 10, 3, 4, 9 pick "5", "6", "7", "8", "9".
            For k = 0 To 4
                nzhs(k) = nzhs(k) Mod 2
                str_k = str_k + Mid(cdslh(k), nzhs(k) + 1, 1)
            Next
        End If

        str = KFun.F_Sort_Delkr(str_k, skill, ge, zhs)


        Return Trim(str)

    End Function

#End Region

#Region "杀号验证子程类"

    ''' <summary>
    ''' Uses the same scheme with a third xty, and only ge 1 to 3 give digits. cds_zs is the parity
    ''' of the digits at positions 2 to 19. The skill argument is not read: the literal "9" is
    ''' passed to KFun.F_Sort_Delkr in its place.
    ''' </summary>
    Function F_JH_ModNum(ByVal str As String, ByVal skill As String, ByVal ge As Integer)
        Dim k As Integer = 0, k1 As Integer = 0, str_k As String = ""
        Dim xty As String
        Dim cds(1) As String : cds(0) = "83054" : cds(1) = "16729"
        Dim cdsz(2) As String : cdsz(0) = "3627" : cdsz(1) = "194" : cdsz(2) = "850"

        Dim cds_zs As Integer = 0

        Dim nzhs(2) As Integer
        xty = "2459755596786235968748153568973568399635689745597419675598754954978226884"

        For k = 1 To xty.Length
            For k1 = 1 To str.Length
                If k1 > k Then str_k = str_k + Mid(xty, k, 1) + Mid(str, k1, 1)
            Next
        Next
        For k = 2 To 19
            cds_zs = cds_zs + Val(Mid(str_k, k, 1))
        Next

        cds_zs = cds_zs Mod 2


        ' Two of these windows depend on str_k's length: nzhs(0) sums 2 to length-4 and nzhs(2)
        ' sums from length-1 down to 7. With 20 characters these are 2-16 and 19-7, and for a very
        ' short str_k the loops run zero times and the sums stay 0.
        For k = 2 To str_k.Length - 4
            nzhs(0) = nzhs(0) + Val(Mid(str_k, k, 1))
        Next
        For k = 5 To 49
            nzhs(1) = nzhs(1) + Val(Mid(str_k, k, 1))
        Next
        For k = str_k.Length - 1 To 7 Step -1
            nzhs(2) = nzhs(2) + Val(Mid(str_k, k, 1))
        Next

        str_k = ""

        '$2.首尾 
        If ge = 1 Then
            ' Mod 9 yields 0 to 8, so ge = 1 never produces the digit 9; nzhs(0) itself is left
            ' unreduced.
            str_k = (nzhs(0) Mod 9).ToString


        ElseIf ge = 2 Then
            For k = 0 To 1
                nzhs(k) = nzhs(k) Mod 5
            Next
            str_k = Mid(cds(0), nzhs(0) + 1, 1) + Mid(cds(1), nzhs(1) + 1, 1)


        ElseIf ge = 3 Then
            nzhs(0) = nzhs(0) Mod 4
            For k = 1 To 2
                nzhs(k) = nzhs(k) Mod 3
            Next
            For k = 0 To 2
                str_k = str_k + Mid(cdsz(k), nzhs(k) + 1, 1)
            Next
        End If

        str = KFun.F_Sort_Delkr(str_k, "9", ge, cds_zs)

        Return Trim(str)

    End Function

#End Region

#End Region



End Class
