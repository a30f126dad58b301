' Lets the user build a list of numeric filter conditions in the Dgw_zhonghe grid and apply them
' to the candidate rows of D3xzi. Each condition row holds a metric name in column 1, an inclusive
' lower and upper bound in columns 2 and 3, and a mode in column 4: "D" counts a hit when the
' value is inside the range, "K" when it is outside. S_add_zhonghe validates the combo-box inputs
' and appends or overwrites a condition. S_cal_zhonghe evaluates every condition for each
' candidate, counts the hits, then deletes the candidate or increments its column 1 counter,
' reading history rows from Dgw_d located through the period text in Cmb_q. The add, replace and
' delete handlers enable CheckBox604 while conditions exist and disable and uncheck it otherwise.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' s = 0 appends a new condition and s = 1 overwrites the first selected row; any other value
    ''' only validates and refreshes CheckBox604. Every check below exits early after showing a
    ''' message, so no partial row is ever written.
    ''' </summary>
    Private Sub S_add_zhonghe(ByVal s As Integer)
        If Cmb_speche_item.Text = Nothing Or Cmb_speche_item.Text = "---------" Then
            KFun.S_MsgA("请先选择一个‘和/合项目’!")
            Cmb_speche_item.Select()
            Exit Sub
        End If
        If Cmb_speche_min.Text = Nothing Then
            KFun.S_MsgA("‘滤除值’的起始值不能为空!")
            Cmb_speche_min.Select()
            Exit Sub
        End If
        If Cmb_speche_max.Text = Nothing Then
            KFun.S_MsgA("‘滤除值’的终止值不能为空!")
            Cmb_speche_max.Select()
            Exit Sub
        End If
        ' Bounds are compared through Val, so non-numeric text counts as 0; "12" and "9" compare
        ' as 12 > 9, not as strings.
        If Val(Cmb_speche_min.Text) > Val(Cmb_speche_max.Text) Then
            KFun.S_MsgA("‘滤除值’的起始值不能大于终止值!")
            Cmb_speche_max.Select()
            Exit Sub
        End If
        If Rad_spec_kinda.Checked = False And Rad_spec_kindb.Checked = False Then
            KFun.S_MsgA("必须指定一种过滤方式!")
            Exit Sub
        End If
        Dim setmscode, setminptext, setmaxptext As String
        setmscode = Trim(Cmb_speche_item.Text)
        setminptext = Trim(Cmb_speche_min.Text)
        setmaxptext = Trim(Cmb_speche_max.Text)
        Dim DK As String = ""
        ' Radio A maps to mode "D" (keep-in-range hit) and radio B to "K" (out-of-range hit); the
        ' check above guarantees one of them is set.
        If Rad_spec_kinda.Checked Then
            DK = "D"
        ElseIf Rad_spec_kindb.Checked Then
            DK = "K"
        End If
        If s = 0 Then
            Dim strcompa As String = ""
            If Dgw_zhonghe.RowCount > 0 Then
                ' Duplicate detection concatenates the cells of each existing row from column 1
                ' onward and compares the result with the concatenated new values, e.g. "投注和",
                ' "10", "15", "D" gives "投注和1015D".
                For iii = Dgw_zhonghe.RowCount - 1 To 0 Step -1
                    strcompa = ""
                    For jjj = 1 To Dgw_zhonghe.ColumnCount - 1
                        strcompa = strcompa & Dgw_zhonghe.Rows(iii).Cells(jjj).Value
                    Next
                    If strcompa = setmscode & setminptext & setmaxptext & DK Then
                        KFun.S_MsgA("已有相同条件,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            ' Column 0 receives a running number one higher than the current row count.
            Dgw_zhonghe.Rows.Add(Dgw_zhonghe.Rows.Count + 1, setmscode, setminptext, setmaxptext, DK)
        ElseIf s = 1 Then
            If Dgw_zhonghe.RowCount = 0 Then
                KFun.S_MsgA("没有可以替换的行! " & vbCrLf & "请先使用添加方法!")
                Exit Sub
            End If
            ' Only the first selected row, scanning from the top, is replaced; mm stays -1 when
            ' nothing is selected.
            Dim mm As Integer = -1
            For iii = 0 To Dgw_zhonghe.RowCount - 1
                If Dgw_zhonghe.Rows(iii).Selected = True Then mm = iii : Exit For
            Next
            If mm = -1 Then KFun.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            Dgw_zhonghe.Rows(mm).Cells(1).Value = setmscode
            Dgw_zhonghe.Rows(mm).Cells(2).Value = setminptext
            Dgw_zhonghe.Rows(mm).Cells(3).Value = setmaxptext
            Dgw_zhonghe.Rows(mm).Cells(4).Value = DK
        End If
        ' Runs after both add and replace, so a replacement that duplicates another row is passed
        ' to the same grid helper.
        KFun.S_Delrepeat_dgw(Dgw_zhonghe)
        If Dgw_zhonghe.RowCount > 0 Then
            CheckBox604.Enabled = True
        Else
            CheckBox604.Enabled = False
            CheckBox604.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Does nothing when no conditions exist. For each candidate, countnum is the number of
    ''' conditions that hit; what happens next depends on whether any F_zhongherc control is
    ''' checked.
    ''' </summary>
    Private Sub S_cal_zhonghe()
        If Dgw_zhonghe.RowCount = 0 Then Exit Sub
        Dim s As Integer = 0             '临时变量
        Dim sze(9) As Integer            ' 临时变量 
        Dim szeobj(2)() As Integer
        Dim chkgroup_num As String = "" ' 选中的基码
        ' Default comparison digits used by the wave, complexity, slant and cluster metrics when
        ' no earlier period is found.
        Dim b_start As String = "000"
        Dim tostr As String = ""
        For i As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                If i > 0 Then

                    ' The slice is taken from the row before the matching period, using the start
                    ' and length returned by F_bgstart; a match on row 0 leaves the default.
                    b_start = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, F_bgstart()(0), F_bgstart()(1))

                    Exit For
                End If
            End If
        Next

        ' Collects the text of every checked control into one string, e.g. checked "0" and "2"
        ' give "02"; each character is later compared with the hit count.
        For i As Integer = 0 To F_zhongherc.length - 1
            If F_zhongherc(i).checked = True Then
                chkgroup_num = chkgroup_num & F_zhongherc(i).text
            End If
        Next
        ' The two omission tables are computed once, before the candidate loop, and only when a
        ' condition actually needs them.
        For i As Integer = 0 To Dgw_zhonghe.RowCount - 1
            If Dgw_zhonghe.Rows(i).Cells(1).Value = "号遗总值" Then
                sze = F_3x_cal_totalylou(Cmb_q.Text)
            End If
            If Dgw_zhonghe.Rows(i).Cells(1).Value = "位遗总值" Then
                szeobj = F_3x_cal_weiylou(Cmb_q.Text)
            End If
        Next
        ' Walks backwards so that removing row i does not shift rows still to be visited.
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            tostr = D3xzi.Rows(i).Item(0)
            Dim countnum As Integer = 0
            s = 0
            For Iii = 0 To Dgw_zhonghe.RowCount - 1
                Dim tempnums As Integer = 0
                Dim xx As Integer
                Dim zx As Integer
                ' Val returns a Double, narrowed into the Integer bounds; blank cells become 0.
                xx = Val(Dgw_zhonghe.Rows(Iii).Cells(2).Value)
                zx = Val(Dgw_zhonghe.Rows(Iii).Cells(3).Value)
                Dim tempmscode As String = Dgw_zhonghe.Rows(Iii).Cells(1).Value
                Dim tempdk As String = Dgw_zhonghe.Rows(Iii).Cells(4).Value
                ' Sums the totalylou counters for each digit of the string returned by
                ' KFun.F_sortstr, so the result depends on that helper's output rather than on
                ' tostr directly.
                If tempmscode = "号遗总值" Then
                    Dim strsort As String = KFun.F_sortstr(tostr, 2)
                    For ii = 1 To strsort.Length
                        tempnums = tempnums + sze(Val(Mid(strsort, ii, 1)))
                    Next
                End If
                If tempmscode = "位遗总值" Then
                    tempnums = 0
                    For iiz = 0 To 2
                        ' Looks up position iiz's table with the digit at that position of the
                        ' candidate.
                        tempnums = tempnums + szeobj(iiz)(Val(Mid(tostr, iiz + 1, 1)))
                    Next
                End If
                ' Pairs ending in 和 give the plain sum and those ending in 合 give the same sum Mod
                ' 10; for "385" the digit sum is 16 and the 合 value 6.
                If tempmscode = "投注和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        tempnums = tempnums + Val(Mid(tostr, ii, 1))
                    Next
                End If
                If tempmscode = "投注合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        tempnums = tempnums + Val(Mid(tostr, ii, 1))
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "大码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        ' Digits 5 to 9 count as large and 0 to 4 as small; for "385" the large
                        ' sum is 8 + 5 = 13 and the small sum 3.
                        If Val(Mid(tostr, ii, 1)) > 4 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "大码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) > 4 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "小码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) < 5 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "小码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) < 5 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "奇码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        ' For "385" the odd sum is 3 + 5 = 8 and the even sum 8.
                        If Val(Mid(tostr, ii, 1)) Mod 2 = 1 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "奇码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) Mod 2 = 1 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "偶码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) Mod 2 = 0 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "偶码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If Val(Mid(tostr, ii, 1)) Mod 2 = 0 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "质码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        ' Only digits for which KFun.F_zh_str returns 1 are summed here; the pair
                        ' below sums those for which it returns 0.
                        If KFun.F_zh_str(Mid(tostr, ii, 1)) = 1 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "质码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If KFun.F_zh_str(Mid(tostr, ii, 1)) = 1 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "合码和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If KFun.F_zh_str(Mid(tostr, ii, 1)) = 0 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                End If
                If tempmscode = "合码合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        If KFun.F_zh_str(Mid(tostr, ii, 1)) = 0 Then
                            tempnums = tempnums + Val(Mid(tostr, ii, 1))
                        End If
                    Next
                    tempnums = tempnums Mod 10
                End If

                If tempmscode = "跨度值" Then
                    tempnums = KFun.F_Kuadu(tostr, 2)

                End If
                If tempmscode = "码距值" Then
                    tempnums = F_maju(tostr)
                End If
                If tempmscode = "超级和" Then
                    tempnums = F_powerhe(tostr)

                End If
                If tempmscode = "超级合" Then
                    tempnums = F_powerhe(tostr)
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "超级差" Then
                    tempnums = F_powerca(tostr)

                End If
                If tempmscode = "积尾合" Then
                    ' Sums the three pairwise digit products and keeps the last digit: "385" gives
                    ' 24 + 40 + 15 = 79, so 9.
                    tempnums = Val(Mid(tostr, 1, 1)) * Val(Mid(tostr, 2, 1)) + Val(Mid(tostr, 2, 1)) * Val(Mid(tostr, 3, 1)) + Val(Mid(tostr, 1, 1)) * Val(Mid(tostr, 3, 1))
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "位积和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        ' Weights digits by position 1, 2, 3: "385" gives 3 + 16 + 15 = 34.
                        tempnums = tempnums + ii * Val(Mid(tostr, ii, 1))
                    Next
                End If
                If tempmscode = "位积合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        tempnums = tempnums + ii * Val(Mid(tostr, ii, 1))
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "反位积和" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        ' Weights digits 3, 2, 1 instead: "385" gives 9 + 16 + 5 = 30; the fixed 4
                        ' assumes a three-digit candidate.
                        tempnums = tempnums + (4 - ii) * Val(Mid(tostr, ii, 1))
                    Next
                End If
                If tempmscode = "反位积合" Then
                    tempnums = 0
                    For ii = 1 To tostr.Length
                        tempnums = tempnums + (4 - ii) * Val(Mid(tostr, ii, 1))
                    Next
                    tempnums = tempnums Mod 10
                End If
                If tempmscode = "向心指数" Then
                    tempnums = KFun.F_ToHeart_3d(tostr)
                End If
                If tempmscode = "对称指数" Then
                    tempnums = KFun.F_symmetry_3d(tostr)
                End If
                If tempmscode = "聚合指数" Then
                    tempnums = KFun.F_Polymerize_3D(tostr)
                End If
                If tempmscode = "同位波动指数" Then
                    tempnums = KFun.F_boli_3d(tostr, b_start)
                End If
                If tempmscode = "综合复杂指数" Then
                    tempnums = KFun.F_Acss_3d(tostr, b_start)
                End If
                If tempmscode = "散度" Then
                    tempnums = KFun.F_scatter(tostr, 2)
                End If
                If tempmscode = "偏度" Then
                    tempnums = KFun.F_slant(tostr, b_start, 2)
                End If
                If tempmscode = "边距" Then
                    tempnums = KFun.F_bianju(tostr)
                End If
                If tempmscode = "聚波组合" Then
                    tempnums = KFun.F_Pbol_3D(tostr, b_start)
                End If
                ' A metric name matching none of the branches leaves tempnums at 0, and a mode
                ' other than D or K never counts.
                If tempdk = "D" Then
                    If tempnums >= xx And tempnums <= zx Then
                        countnum = countnum + 1
                    End If
                ElseIf tempdk = "K" Then
                    If tempnums < xx Or tempnums > zx Then
                        countnum = countnum + 1
                    End If
                End If

            Next
            ' With no checked controls any single hit acts; e.g. countnum 1 removes the row, or
            ' adds 1 to column 1 when CheckBox604 is checked.
            If chkgroup_num = Nothing Then
                If countnum > 0 Then
                    If CheckBox604.Checked Then
                        D3xzi.Rows(i).Item(1) = D3xzi.Rows(i).Item(1) + 1

                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If
                End If
            Else
                ' With checked controls the candidate survives only when its hit count appears
                ' among them: for "02" a count of 0 or 2 keeps it and 1 or 3 acts on it. The count
                ' is compared as text with single characters, so a count of 10 or more never
                ' matches.
                For ii = 1 To chkgroup_num.Length
                    If countnum.ToString = Mid(chkgroup_num, ii, 1) Then
                        s = 1
                    End If
                Next
                If s = 0 Then
                    If CheckBox604.Checked Then
                        D3xzi.Rows(i).Item(1) = D3xzi.Rows(i).Item(1) + 1


                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Toggles all F_zhongherc controls on or off, with the button caption showing the next action.
    ''' </summary>
    Private Sub Button171_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button171.Click
        If Button171.Text = "全" Then
            KFun.S_ComSet_Chk(F_zhongherc, 1, 1000, 1000)
            Button171.Text = "清"
        ElseIf Button171.Text = "清" Then
            KFun.S_ComSet_Chk(F_zhongherc, 0, 1000, 1000)
            Button171.Text = "全"
        End If

    End Sub
    Private Sub Btn_speche_cln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_speche_cln.Click
        S_cln_zhonghe()
    End Sub

    ''' <summary>
    ''' Full reset: input fields, the checked group, every condition row and the CheckBox604 state.
    ''' </summary>
    Private Sub Button172_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button172.Click
        S_cln_zhonghe()
        KFun.S_ComSet_Chk(F_zhongherc, 0, 1000, 1000)
        Dgw_zhonghe.RowCount = 0
        CheckBox604.Enabled = False
        CheckBox604.Checked = False
    End Sub
    ''' <summary>
    ''' After deleting through S_result_del_dgw the CheckBox604 state is recalculated from the
    ''' remaining rows.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        S_result_del_dgw(1, Dgw_zhonghe)
        If Dgw_zhonghe.RowCount > 0 Then
            CheckBox604.Enabled = True
        Else
            CheckBox604.Enabled = False
            CheckBox604.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Maps the chosen metric to a category code passed to S_additem_zhonghe; names matching none
    ''' of the tests keep the default 0.
    ''' </summary>
    Private Sub Cmb_speche_item_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_speche_item.SelectedIndexChanged
        Dim ss As Integer
        Dim itemtext As String = Cmb_speche_item.Text
        If itemtext = "" Then
            ss = 0
        ElseIf itemtext = "号遗总值" Or itemtext = "位遗总值" Then
            ss = 3
        ElseIf Mid(itemtext, itemtext.Length, 1) = "合" Or Mid(itemtext, itemtext.Length, 1) = "度" Or Mid(itemtext, itemtext.Length, 1) = "距" Then
            ss = 1
        ElseIf Mid(itemtext, itemtext.Length, 1) = "和" Or Mid(itemtext, itemtext.Length, 1) = "值" Or Mid(itemtext, itemtext.Length, 1) = "差" Then
            ss = 2
        ElseIf itemtext = "向心指数" Or itemtext = "对称指数" Or itemtext = "聚合指数" Or itemtext = "同位波动指数" Or itemtext = "综合复杂指数" Then
            ss = 4
        End If
        S_additem_zhonghe(ss)
    End Sub
    Private Sub Btn_speche_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_speche_add.Click
        S_add_zhonghe(0)
    End Sub

    Private Sub Btn_speche_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_speche_release.Click
        S_add_zhonghe(1)
    End Sub
    ''' <summary>
    ''' Returns ten counters, one per digit, each equal to the number of consecutive rows at the end
    ''' of the scanned history that lack that digit. For slices "123", "456", "789" digit 1 gets 2,
    ''' digit 7 gets 0 and digit 0 gets 3.
    ''' </summary>
    Private Function F_3x_cal_totalylou(ByVal strq As String)
        Dim zz As Integer = 0
        Dim d1 As Integer = F_bgstart()(0)
        Dim d2 As Integer = F_bgstart()(1)
        For i As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                ' zz is the row before the matching period; when the match is row 0 or no row
                ' matches, zz stays 0 and only row 0 is scanned.
                If Not (i - 1) < 0 Then
                    zz = i - 1
                End If
                Exit For
            End If
        Next
        Dim strsze(9) As Integer
        For iii = 0 To zz
            Dim bmarr(9) As Integer
            ' A row with blank text leaves bmarr all zero, so every digit's counter grows for that
            ' row.
            If Dgw_d.Rows(iii).Cells(1).Value.ToString <> Nothing Then
                Dim bstr As String = Mid(Dgw_d.Rows(iii).Cells(1).Value, d1, d2)
                For ii = 1 To bstr.Length

                    Dim bzi As Integer = Val(Mid(bstr, ii, 1))

                    bmarr(bzi) = 1
                Next
            End If
            ' A digit present in the row resets its counter, otherwise the counter grows by one,
            ' so only the latest gap survives.
            For ii = 0 To 9
                If bmarr(ii) <> 1 Then
                    strsze(ii) = strsze(ii) + 1
                Else
                    strsze(ii) = 0

                End If
            Next
        Next
        Return strsze
    End Function


End Class
