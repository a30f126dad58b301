' Lets the user build a list of range conditions on five-digit strings and uses it to filter the
' table D5x. Each condition is a row in Dgw_5x_spec: item name in cell 1, minimum in cell 2,
' maximum in cell 3, and mode "D" (value inside the range) or "K" (value outside it) in cell 4.
' S_add_5x_spec checks the input boxes and either adds a row or overwrites the selected one.
' S_cal_5x_spec scores each D5x row against every condition and then removes the row or bumps its
' column-1 counter. The five count checkboxes from F_5x_specrc decide which match counts let a row
' stay.
Imports System.Data.OleDb
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "设置"
    ''' <summary>
    ''' Builds a new five-element array on every call, in a fixed order, so callers can index the
    ''' count checkboxes by position 0 to 4.
    ''' </summary>
    Public Function F_5x_specrc()
        Dim chklist(4) As CheckBox
        chklist(0) = Chk_spwr0
        chklist(1) = Chk_spwr1
        chklist(2) = Chk_spwr2
        chklist(3) = Chk_spwr3
        chklist(4) = Chk_spwr4
        Return chklist
    End Function

    ''' <summary>
    ''' s = 0 appends the condition and s = 1 overwrites the first selected row. Checks run in
    ''' order: item, minimum, maximum, minimum not above maximum, then mode. The first failing check
    ''' shows a message, focuses the offending box where one applies, and ends the call without
    ''' touching the grid.
    ''' </summary>
    Private Sub S_add_5x_spec(ByVal s As Integer)
        If ComboBox3.Text = Nothing Then KFun.S_MsgA("请先选择一个‘和/合项目’!") : ComboBox3.Select() : Return
        If ComboBox2.Text = Nothing Then KFun.S_MsgA("范围的最小值不能为空!") : ComboBox2.Select() : Return
        If ComboBox1.Text = Nothing Then KFun.S_MsgA("范围的最大值不能为空!") : ComboBox1.Select() : Return
        ' Val compares the bounds as numbers, so a minimum of "3" with a maximum of "12" passes
        ' even though "3" sorts after "12" as text.
        If Val(ComboBox2.Text) > Val(ComboBox1.Text) Then KFun.S_MsgA("范围的最小值不能大于范围的最大值!") : ComboBox2.Select() : Return
        If RadioButton14.Checked = False And RadioButton15.Checked = False Then
            KFun.S_MsgA("必须指定一种过滤方式!")
            Return
        End If
        Dim a, b, c As Integer
        Dim ec1, ec2, ec3, ec4, ec5 As String
        ec1 = Trim(ComboBox3.Text) : ec2 = Trim(ComboBox2.Text) : ec3 = Trim(ComboBox1.Text)
        ec4 = ""
        If RadioButton14.Checked = True Then
            ec4 = "D"
        ElseIf RadioButton15.Checked = True Then
            ec4 = "K"
        End If

        If s = 0 Then
            Dim i As Integer
            Dim strp As String = ""
            If Dgw_5x_spec.RowCount > 0 Then
                ' A row counts as a duplicate when its cells from index 1 onward, joined, equal
                ' the joined new values. The sequence number in cell 0 is left out of the
                ' comparison.
                For c = Dgw_5x_spec.RowCount - 1 To 0 Step -1
                    strp = ""
                    For i = 1 To Dgw_5x_spec.ColumnCount - 1
                        strp = strp & Dgw_5x_spec.Rows(c).Cells(i).Value
                    Next
                    If strp = ec1 & ec2 & ec3 & ec4 Then KFun.S_MsgA("已有相同设置,无需重复添加!") : Return
                Next
            End If
            ' Cell 0 gets a running sequence number: the current row count plus one.
            Dgw_5x_spec.Rows.Add(Dgw_5x_spec.Rows.Count + 1, ec1, ec2, ec3, ec4)

        ElseIf s = 1 Then
            If Dgw_5x_spec.RowCount = 0 Then KFun.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Return
            Dim r As Integer = -1
            ' Scans upward from row 0, so with several rows selected only the lowest-index one is
            ' replaced.
            For c = 0 To Dgw_5x_spec.RowCount - 1
                If Dgw_5x_spec.Rows(c).Selected = True Then r = c : Exit For
            Next
            If r = -1 Then KFun.S_MsgA("请选择一个需要替换的行!") : Return
            Dgw_5x_spec.Rows(r).Cells(1).Value = ec1 : Dgw_5x_spec.Rows(r).Cells(2).Value = ec2 : Dgw_5x_spec.Rows(r).Cells(3).Value = ec3
            Dgw_5x_spec.Rows(r).Cells(4).Value = ec4
        End If
        KFun.S_Delrepeat_dgw(Dgw_5x_spec)
        ' In a single-line If, both statements after Else run only when the grid is empty. So the
        ' mark/remove option is unchecked and disabled together, and is enabled again once any
        ' condition exists.
        If Dgw_5x_spec.RowCount > 0 Then CheckBox633.Enabled = True Else CheckBox633.Enabled = False : CheckBox633.Checked = False
    End Sub
    ''' <summary>
    ''' Runs only when at least one condition exists. Rows are matched against the conditions; a
    ''' failing row is either removed from D5x or gets its column-1 value raised by one, depending
    ''' on CheckBox633.
    ''' </summary>
    Private Sub S_cal_5x_spec()
        If Dgw_5x_spec.RowCount = 0 Then Return
        Dim recount, deljg, i, j, w, plstr As Integer : Dim opt, sjhm, jgstr, at As String
        ' plstr is the last checkbox index, 4. opt will hold the Text of each checked count box,
        ' joined in box order.
        deljg = Nothing : plstr = F_5x_specrc.length - 1 : Dim wts(4)() As Integer : Dim zys(9) As Integer : opt = ""
        ' jgstr starts as "00000" and keeps that value when no earlier Dgw_d row is found.
        jgstr = "00000" : sjhm = ""
        For i = 0 To plstr
            If F_5x_specrc(i).checked = True Then
                opt = opt & F_5x_specrc(i).text
            End If
        Next
        ' Finds the Dgw_d row whose first cell equals Cmb_q.Text and takes cell 1 of the row above
        ' it. A match on row 0 has no row above, so jgstr stays at its default and the scan goes
        ' on.
        For w = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(w).Cells(0).Value = Cmb_q.Text Then
                If w > 0 Then
                    jgstr = Dgw_d.Rows(w - 1).Cells(1).Value : Exit For
                End If
            End If
        Next

        ' The per-digit tables are built only when some condition uses the matching item, so they
        ' stay unfilled otherwise.
        For i = 0 To Dgw_5x_spec.RowCount - 1
            If Dgw_5x_spec.Rows(i).Cells(1).Value = "位遗总值" Then wts = F_5x_cal_weiylou(Cmb_q.Text)
            If Dgw_5x_spec.Rows(i).Cells(1).Value = "号遗总值" Then zys = F_5x_cal_totalylou(Cmb_q.Text)
        Next
        ' Walks D5x from the last row to the first so that removing row i leaves the indices of
        ' the rows still to visit unchanged.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            deljg = 0 : recount = 0
            sjhm = D5x.Rows(i).Item(0) : Dim tzhm(4) As Integer
            For j = 1 To 5
                ' tzhm holds the five digits of the string by position. For "90125" that is 9, 0,
                ' 1, 2, 5.
                tzhm(j - 1) = Val(Mid(sjhm, j, 1))
            Next
            For w = 0 To Dgw_5x_spec.RowCount - 1
                '求出范围最小值和最大值
                Dim cmin, cmax As Integer
                cmin = Val(Dgw_5x_spec.Rows(w).Cells(2).Value) : cmax = Val(Dgw_5x_spec.Rows(w).Cells(3).Value)
                Dim dye, krecord As String : dye = Dgw_5x_spec.Rows(w).Cells(1).Value : krecord = Dgw_5x_spec.Rows(w).Cells(4).Value
                Dim dyevalue As Integer = 0
                ' Every item whose name ends in 合 keeps only the last digit of the sum its 和 twin
                ' computes: 27 - Int(27/10)*10 = 7. An item name with no Case here leaves dyevalue
                ' at 0, and 0 is still tested against the range.
                Select Case dye
                    Case "号遗总值"
                        ' The string returned by F_sortstr is read one character at a time, and
                        ' each character indexes zys (indices 0 to 9) before being summed.
                        Dim ms_t As String = KFun.F_sortstr(sjhm, 2)
                        For j = 1 To ms_t.Length
                            dyevalue = dyevalue + zys(Val(Mid(ms_t, j, 1)))
                        Next
                    Case "位遗总值"
                        ' Adds up the table entry for each position j and the digit found there,
                        ' so wts must hold five arrays indexed by digit.
                        For j = 0 To 4
                            dyevalue = dyevalue + wts(j)(Val(Mid(sjhm, j + 1, 1)))
                        Next

                    Case "AC值"
                        dyevalue = KFun.F_AC_5x(sjhm)
                    Case "五星跨"
                        dyevalue = KFun.F_Kuadu(sjhm, 2)
                    Case "中三跨"
                        dyevalue = KFun.F_Kuadu(Mid(sjhm, 2, 3), 2)
                    Case "三间跨"
                        ' Takes the digits at positions 1, 3 and 5.
                        dyevalue = KFun.F_Kuadu(Mid(sjhm, 1, 1) & Mid(sjhm, 3, 1) & Mid(sjhm, 5, 1), 2)
                    Case "特跨和"
                        ' Adds the results for positions 1–3, positions 3–5 and positions 1/3/5,
                        ' so the middle digit feeds all three terms.
                        dyevalue = KFun.F_Kuadu(Mid(sjhm, 1, 3), 2) + KFun.F_Kuadu(Mid(sjhm, 3, 3), 2) + KFun.F_Kuadu(Mid(sjhm, 1, 1) & Mid(sjhm, 3, 1) & Mid(sjhm, 5, 1), 2)
                    Case "投注和"
                        dyevalue = 0
                        For j = 0 To 4
                            dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "投注合"

                        dyevalue = 0
                        For j = 0 To 4
                            dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "大码和"
                        dyevalue = 0
                        For j = 0 To 4
                            ' Digits 5 to 9 count as big. The small-digit cases below take 0 to 4,
                            ' so every digit falls on exactly one side.
                            If tzhm(j) > 4 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "大码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) > 4 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "小码和"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) < 5 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "小码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) < 5 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "奇码和"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) Mod 2 = 1 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "奇码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) Mod 2 = 1 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "偶码和"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) Mod 2 = 0 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "偶码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If tzhm(j) Mod 2 = 0 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "质码和"
                        dyevalue = 0
                        For j = 0 To 4
                            ' The 质 cases sum the digits where F_zh_int returns 1, and the 合码
                            ' cases sum those where it returns 0.
                            If KFun.F_zh_int(tzhm(j)) = 1 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "质码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If KFun.F_zh_int(tzhm(j)) = 1 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "合码和"
                        dyevalue = 0
                        For j = 0 To 4
                            If KFun.F_zh_int(tzhm(j)) = 0 Then dyevalue = dyevalue + tzhm(j)
                        Next
                    Case "合码合"
                        dyevalue = 0
                        For j = 0 To 4
                            If KFun.F_zh_int(tzhm(j)) = 0 Then dyevalue = dyevalue + tzhm(j)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "间距和" : dyevalue = KFun.F_jianqu(sjhm, 0, 2)
                    Case "间距合" : dyevalue = KFun.F_jianqu(sjhm, 1, 2)
                    Case "位积和"
                        dyevalue = 0
                        For j = 0 To 4
                            ' Each digit is weighted by its 1-based position. For 12345:
                            ' 1+4+9+16+25 = 55, so 位积合 is 5.
                            dyevalue = dyevalue + tzhm(j) * (j + 1)
                        Next
                    Case "位积合"
                        dyevalue = 0
                        For j = 0 To 4
                            dyevalue = dyevalue + tzhm(j) * (j + 1)
                        Next
                        dyevalue = dyevalue - Int(dyevalue / 10) * 10
                    Case "重号数"
                        ' Marks which digits 0 to 9 appear, then subtracts the number of distinct
                        ' digits from 5. "11223" has 3 distinct digits, so the value is 2.
                        Dim fg(9) As Integer : dyevalue = 0 : Dim fgc As Integer = 0
                        For j = 0 To 4
                            fg(tzhm(j)) = 1
                        Next
                        For j = 0 To 9
                            If fg(j) = 1 Then fgc = fgc + 1
                        Next
                        dyevalue = 5 - fgc

                    Case "连号数"
                        dyevalue = 0
                        For j = 0 To 3
                            ' Adjacent positions count as a link when they differ by 1 or by 9, so
                            ' 9 next to 0 also counts. "90125" has links 9-0, 0-1 and 1-2, giving
                            ' 3.
                            If Math.Abs(tzhm(j + 1) - tzhm(j)) = 1 Or Math.Abs(tzhm(j + 1) - tzhm(j)) = 9 Then dyevalue = dyevalue + 1
                        Next
                    ' Turns the link count into a group count. 0 links give 0 and 1 link gives 1.
                    ' Two links give 1 when they touch (a three-digit run) and 2 otherwise. Three
                    ' or more links give 1 when three links are in a row (a four-digit run) and 2
                    ' otherwise. "90125" has links at positions 0, 1 and 2, so the result is 1.
                    Case "连号组"
                        dyevalue = 0
                        For j = 0 To 3
                            If Math.Abs(tzhm(j + 1) - tzhm(j)) = 1 Or Math.Abs(tzhm(j + 1) - tzhm(j)) = 9 Then dyevalue = dyevalue + 1
                        Next
                        Dim tj_count As Integer = 0
                        If dyevalue = 1 Then
                            tj_count = 1
                        ElseIf dyevalue = 2 Then
                            Dim y As Integer = 0
                            For j = 0 To 2
                                If (Math.Abs(tzhm(j + 1) - tzhm(j)) = 1 Or Math.Abs(tzhm(j + 1) - tzhm(j)) = 9) And (Math.Abs(tzhm(j + 2) - tzhm(j + 1)) = 1 Or Math.Abs(tzhm(j + 2) - tzhm(j + 1)) = 9) Then y = y + 1
                            Next
                            If y > 0 Then
                                tj_count = 1
                            Else
                                tj_count = 2
                            End If
                        ElseIf dyevalue > 2 Then
                            Dim y As Integer = 0
                            For j = 0 To 1
                                If (Math.Abs(tzhm(j + 1) - tzhm(j)) = 1 Or Math.Abs(tzhm(j + 1) - tzhm(j)) = 9) And (Math.Abs(tzhm(j + 2) - tzhm(j + 1)) = 1 Or Math.Abs(tzhm(j + 2) - tzhm(j + 1)) = 9) And (Math.Abs(tzhm(j + 3) - tzhm(j + 2)) = 1 Or Math.Abs(tzhm(j + 3) - tzhm(j + 2)) = 9) Then y = y + 1
                            Next
                            If y > 0 Then
                                tj_count = 1
                            Else
                                tj_count = 2
                            End If
                        End If
                        dyevalue = tj_count
                    Case "向心指数"
                        dyevalue = KFun.F_ToHeart(sjhm)
                    Case "对称指数"
                        dyevalue = KFun.F_symmetry(sjhm)
                    Case "聚合指数"
                        dyevalue = KFun.F_Polymerize(sjhm)

                    Case "同位波动指数"
                        ' The cases from here on that pass jgstr compare the string with the value
                        ' taken from the Dgw_d row above the selected one.
                        dyevalue = KFun.F_boli(sjhm, jgstr)
                    Case "综合复杂指数"
                        dyevalue = KFun.F_Acss(sjhm, jgstr)

                    Case "散度"
                        dyevalue = KFun.F_scatter(sjhm, 2)
                    Case "偏度"
                        dyevalue = KFun.F_slant(sjhm, jgstr, 2)
                    Case "边距"
                        dyevalue = KFun.F_bianju(sjhm)

                    Case "中三聚波组合"
                        ' Passes the middle three digits of both the current string and the
                        ' reference string.
                        dyevalue = KFun.F_Pbol_3D(Mid(sjhm, 2, 3), Mid(jgstr, 2, 3))
                    Case "五星聚波组合"
                        dyevalue = KFun.F_pbol_5x(sjhm, jgstr)
                End Select
                ' recount counts the conditions this string meets: inside the inclusive range for
                ' "D", outside it for "K". Any other mode is never counted.
                If krecord = "D" Then
                    If dyevalue >= cmin And dyevalue <= cmax Then recount = recount + 1
                ElseIf krecord = "K" Then
                    If dyevalue < cmin Or dyevalue > cmax Then recount = recount + 1
                End If
            Next
            ' With no count box checked, a row fails as soon as it meets any condition.
            If opt = Nothing Then
                If recount > 0 Then
                    If CheckBox633.Checked = True Then
                        D5x.Rows.Item(i).Item(1) = D5x.Rows.Item(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Else
                ' With boxes checked, a row stays only when recount's decimal text equals one of
                ' the characters in opt. For example, with opt "02", a recount of 2 keeps the row
                ' and a recount of 1 drops or marks it.
                For w = 1 To opt.Length
                    If recount.ToString = Mid(opt, w, 1) Then
                        deljg = 1
                    End If
                Next
                If deljg = 0 Then
                    If CheckBox633.Checked = True Then
                        D5x.Rows.Item(i).Item(1) = D5x.Rows.Item(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Refills both range lists with every integer from MinV to MaxV inclusive, clearing them first
    ''' so repeated calls do not pile up entries. An s outside 1–12 leaves both bounds at 0, so each
    ''' list holds only 0.
    ''' </summary>
    Private Sub S_5x_additem_spec(ByVal s As Integer)
        ComboBox1.Items.Clear() : ComboBox2.Items.Clear()
        Dim i As Integer
        Dim MinV As Integer = 0 : Dim MaxV As Integer = 0
        If s = 1 Then
            MinV = 0 : MaxV = 9
        ElseIf s = 2 Then
            MinV = 0 : MaxV = 45
        ElseIf s = 3 Then
            MinV = 0 : MaxV = 20
        ElseIf s = 4 Then
            MinV = 0 : MaxV = 40
        ElseIf s = 5 Then
            MinV = 0 : MaxV = 35
        ElseIf s = 6 Then
            MinV = 0 : MaxV = 36
        ElseIf s = 7 Then
            MinV = 0 : MaxV = 135
        ElseIf s = 8 Or s = 9 Then
            MinV = 0 : MaxV = 4
        ElseIf s = 10 Then
            MinV = 0 : MaxV = 2
        ElseIf s = 11 Then
            MinV = 0 : MaxV = 27
        ElseIf s = 12 Then
            MinV = 0 : MaxV = 100

        End If

        For i = MinV To MaxV
            ComboBox2.Items.Add(i) : ComboBox1.Items.Add(i)
        Next
    End Sub
    ''' <summary>
    ''' The button caption holds the toggle state: one caption checks all five count boxes and
    ''' switches to the other, which clears them. Any other caption does nothing.
    ''' </summary>
    Private Sub Btn_cln_spwr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_cln_spwr.Click
        If Btn_cln_spwr.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_specrc, 1, 1000, 1000)
            Btn_cln_spwr.Text = "清"
        ElseIf Btn_cln_spwr.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_specrc, 0, 1000, 1000)
            Btn_cln_spwr.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Full reset: empties the condition grid, unchecks the count boxes, clears the inputs and
    ''' mode, and turns off the mark/remove option.
    ''' </summary>
    Private Sub Button201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button201.Click
        Dgw_5x_spec.RowCount = 0
        KFun.S_ComSet_Chk(F_5x_specrc, 0, 1000, 1000)
        ComboBox3.Text = Nothing : ComboBox2.Text = Nothing : ComboBox1.Text = Nothing
        RadioButton14.Checked = False : RadioButton15.Checked = False
        CheckBox633.Enabled = False : CheckBox633.Checked = False
    End Sub
    ''' <summary>
    ''' Clears only the input boxes and mode choice, leaving the existing conditions alone.
    ''' </summary>
    Private Sub Button155_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button155.Click
        ComboBox3.Text = Nothing : ComboBox2.Text = Nothing : ComboBox1.Text = Nothing
        RadioButton14.Checked = False : RadioButton15.Checked = False
    End Sub
    Private Sub Button158_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button158.Click
        ' After rows are deleted through S_result_del_dgw, the mark/remove option is synced with
        ' whether any condition is left.
        S_result_del_dgw(1, Dgw_5x_spec)
        If Dgw_5x_spec.RowCount > 0 Then CheckBox633.Enabled = True Else CheckBox633.Enabled = False : CheckBox633.Checked = False
    End Sub
    Private Sub Button157_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button157.Click
        ' Adds the entered condition as a new row.
        S_add_5x_spec(0)
    End Sub
    Private Sub Button156_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button156.Click
        ' Writes the entered condition over the selected row.
        S_add_5x_spec(1)
    End Sub

#End Region


End Class
