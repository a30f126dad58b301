' Filters the rows of the D5x table by digit patterns. Each pattern has a group of checkboxes that
' picks which counts are allowed. A group function returns that group's boxes as an array. Its
' S_cal routine joins the texts of the checked boxes and computes one count per row from the digit
' string in column 0. It keeps rows whose count appears among those texts. A separate mode
' checkbox per group decides whether a failing row is removed or has column 1 incremented, so
' column 1 can add up failures across filters run in increment mode.
Imports VB = Microsoft.VisualBasic
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper object used by every group button and checkbox handler below, and by the count
    ''' in the zi filter.
    ''' </summary>
    Dim mKFun As KFUN

    '=== 5x, 5zuxan_cnums_zi ,1 ======================================================
    Private Sub S_cal_5x_cnums_zi()
        Dim strl1 As Integer
        Dim strd1 As Integer
        Dim mkk As Integer = 0
        Dim mval As String = ""

        ' Builds the allowed counts as one string from the checked boxes' texts; for example,
        ' checked boxes showing 1 and 3 give "13". The loop bound is taken from the length of the
        ' ji group's array.
        For strl1 = 0 To F_5x_cnums_ji.length - 1
            If F_5x_cnums_zi(strl1).checked = True Then
                mkk += 1
                mval = mval & F_5x_cnums_zi(strl1).text
            End If
        Next
        ' With no box checked the filter is off, and the table is left untouched.
        If mkk = 0 Then Exit Sub

        ' Walks the rows from last to first, so removing a row does not shift the index of any row
        ' still to be visited.
        For strl1 = D5x.Rows.Count - 1 To 0 Step -1
            Dim tmps As String = CStr(D5x.Rows(strl1)(0))
            Dim mwei As Integer = 0
            Dim mok As Integer = 0
            Dim tmpv As Integer
            ' Counts the digits of the row's column 0 string for which mKFun.F_zh_int returns 1.
            ' Val reads a non-digit character as 0.
            For strd1 = 1 To tmps.Length
                tmpv = mKFun.F_zh_int(Val(Mid(tmps, strd1, 1)))
                If tmpv = 1 Then
                    mwei += 1
                End If
            Next
            ' Compares the count's text with each single allowed character. A count of 10 or more
            ' has two characters, so it can never match and that row always fails.
            For strd1 = 1 To mval.Length
                If mwei.ToString = Mid(mval, strd1, 1) Then
                    mok += 1
                    Exit For
                End If
            Next

            ' A row fails when its count is not among the allowed values. CheckBox152 chooses
            ' between deleting the row and adding 1 to its column 1, which keeps the row for later
            ' scoring.
            If mok = 0 Then
                If CheckBox152.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(strl1))
                Else
                    D5x.Rows(strl1)(1) += 1
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Every box in the zi group routes to the same call, passing the group array and CheckBox152,
    ''' the group's mode checkbox.
    ''' </summary>
    Private Sub CheckBox148_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox148.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub
    Private Sub CheckBox149_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox149.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub
    Private Sub CheckBox150_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox150.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub
    Private Sub CheckBox151_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox151.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub
    Private Sub CheckBox305_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox305.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub
    Private Sub CheckBox308_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox308.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_zi, CheckBox152)
    End Sub

    '=== 5x, 5zuxan_cnums_da ,2 ======================================================
    Private Function F_5x_cnums_da()
        ' Builds a fresh six-element array (bounds 0 to 5) of the da group's boxes on every call.
        ' The S_cal routine calls it again on each loop pass, so the order set here is the order
        ' of the joined texts.
        Dim ctr(5) As CheckBox
        ctr(0) = CheckBox143
        ctr(1) = CheckBox144
        ctr(2) = CheckBox145
        ctr(3) = CheckBox146
        ctr(4) = CheckBox447
        ctr(5) = CheckBox448
        Return ctr
    End Function
    Private Sub Button125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button125.Click
        ' The button's own caption holds its state. The first caption sets the whole group with
        ' value 1 and switches the caption; the second clears the group with value 0 and switches
        ' back. Any other caption does nothing.
        If Button125.Text = "全" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_da, 1, 1000, 1000)
            Button125.Text = "清"

        ElseIf Button125.Text = "清" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_da, 0, 1000, 1000)
            Button125.Text = "全"
        End If
    End Sub
    Private Sub S_cal_5x_cnums_da()
        Dim strl1 As Integer
        Dim strd1 As Integer
        Dim mkk As Integer = 0
        Dim mval As String = ""

        ' Collects the allowed counts from the checked da boxes, using the ji array's length as
        ' the bound, as the zi filter does.
        For strl1 = 0 To F_5x_cnums_ji.length - 1
            If F_5x_cnums_da(strl1).checked = True Then
                mkk += 1
                mval = mval & F_5x_cnums_da(strl1).text
            End If
        Next
        If mkk = 0 Then Exit Sub

        For strl1 = D5x.Rows.Count - 1 To 0 Step -1
            Dim tmps As String = CStr(D5x.Rows(strl1)(0))
            Dim mwei As Integer = 0
            Dim mok As Integer = 0
            Dim tmpv As Integer
            ' Counts the digits 5 to 9 in the row. For example, "38571" has 8, 5 and 7, which
            ' gives 3, so the row passes if a checked box shows 3.
            For strd1 = 1 To tmps.Length
                tmpv = Val(Mid(tmps, strd1, 1))
                If tmpv > 4 Then
                    mwei += 1
                End If
            Next
            For strd1 = 1 To mval.Length
                If mwei.ToString = Mid(mval, strd1, 1) Then
                    mok += 1
                    Exit For
                End If
            Next

            If mok = 0 Then
                ' CheckBox147 is this group's mode box: when unchecked, a failing row is deleted;
                ' when checked, its column 1 gains 1.
                If CheckBox147.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(strl1))
                Else
                    D5x.Rows(strl1)(1) += 1
                End If
            End If
        Next

    End Sub
    Private Sub CheckBox143_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox143.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub
    Private Sub CheckBox144_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox144.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub
    Private Sub CheckBox145_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox145.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub
    Private Sub CheckBox146_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox146.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub
    Private Sub CheckBox447_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox447.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub
    Private Sub CheckBox448_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox448.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_da, CheckBox147)
    End Sub

    '=== 5x, 5zuxan_cnums_chuang ,3 ======================================================
    Private Function F_5x_cnums_chuang()
        ' The chuang group's six boxes, indexes 0 to 5, read in this order when their texts are
        ' joined.
        Dim ctr(5) As CheckBox
        ctr(0) = CheckBox118
        ctr(1) = CheckBox119
        ctr(2) = CheckBox120
        ctr(3) = CheckBox121
        ctr(4) = CheckBox563
        ctr(5) = CheckBox564
        Return ctr
    End Function
    Private Sub Button124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button124.Click
        If Button124.Text = "全" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_chuang, 1, 1000, 1000)
            Button124.Text = "清"

        ElseIf Button124.Text = "清" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_chuang, 0, 1000, 1000)
            Button124.Text = "全"
        End If
    End Sub
    Private Sub S_cal_5x_cnums_chuang()
        Dim strl1 As Integer
        Dim strd1 As Integer
        Dim mkk As Integer = 0
        Dim mwci As Integer = 0
        Dim mstart As Integer = F_bgstart()(0)
        Dim mback As Integer = F_bgstart()(1)
        Dim mpq As String = ""
        Dim mval As String = ""
        ' Searches the Dgw_d grid from the bottom for the last row whose first cell equals Cmb_q's
        ' text. mwci stays 0 when no row matches.
        For strl1 = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(strl1).Cells(0).Value = Cmb_q.Text Then
                mwci = strl1
                Exit For
            End If
        Next

        ' The comparison needs the grid row just above the match, so the filter stops when the
        ' match is the top row or no match is found. That row's column 1 becomes mpq; after Exit
        ' For, strl1 equals mwci, so both indexes name the same row.
        If mwci - 1 >= 0 Then
            If Dgw_d.Rows(mwci - 1).Cells(1).Value.ToString = Nothing Then
                Exit Sub
            Else
                mpq = Dgw_d.Rows(strl1 - 1).Cells(1).Value
            End If
        Else
            Exit Sub
        End If

        For strl1 = 0 To F_5x_cnums_chuang.length - 1
            If F_5x_cnums_chuang(strl1).checked = True Then
                mkk += 1
                mval = mval & F_5x_cnums_chuang(strl1).text
            End If
        Next
        If mkk = 0 Then Exit Sub

        ' Flags each digit 0 to 9 present in mpq. A repeated digit sets the same flag, so only
        ' distinct digits count.
        Dim mqq(9) As Integer
        For strd1 = 1 To mpq.Length
            Dim kv As Integer = Val(Mid(mpq, strd1, 1))
            mqq(kv) = 1
        Next
        ' For each table row, flags its distinct digits and counts how many are also flagged in
        ' mpq. For example, mpq "12345" and row "11678" share only 1, which gives 1.
        For strl1 = D5x.Rows.Count - 1 To 0 Step -1
            Dim tmps As String = CStr(D5x.Rows(strl1)(0))
            Dim mwei As Integer = 0
            Dim mok As Integer = 0
            Dim mtmp(9) As Integer
            For strd1 = 1 To tmps.Length
                Dim kv As Integer = Val(Mid(tmps, strd1, 1))
                mtmp(kv) = 1
            Next
            For strd1 = 0 To 9
                If mqq(strd1) = 1 And mtmp(strd1) = 1 Then
                    mwei += 1
                End If
            Next

            For strd1 = 1 To mval.Length
                If mwei.ToString = Mid(mval, strd1, 1) Then
                    mok += 1
                    Exit For
                End If
            Next

            If mok = 0 Then
                ' CheckBox122 is the chuang group's mode box, deciding between removing the row
                ' and adding 1 to column 1.
                If CheckBox122.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(strl1))
                Else
                    D5x.Rows(strl1)(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub CheckBox118_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox118.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub
    Private Sub CheckBox119_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox119.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub
    Private Sub CheckBox120_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox120.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub
    Private Sub CheckBox121_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox121.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub
    Private Sub CheckBox563_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox563.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub
    Private Sub CheckBox564_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox564.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_chuang, CheckBox122)
    End Sub

    '=== 5x, 5zuxan_cnums_link, 4 ======================================================
    Private Function F_5x_cnums_link()
        ' The link group's six boxes; the array order (475, 476, 474, 473, 565, 566) sets the
        ' order of the allowed-count string.
        Dim ctr(5) As CheckBox
        ctr(0) = CheckBox475
        ctr(1) = CheckBox476
        ctr(2) = CheckBox474
        ctr(3) = CheckBox473
        ctr(4) = CheckBox565
        ctr(5) = CheckBox566
        Return ctr
    End Function
    Private Sub Button159_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button159.Click
        If Button159.Text = "全" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_link, 1, 1000, 1000)
            Button159.Text = "清"

        ElseIf Button159.Text = "清" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_link, 0, 1000, 1000)
            Button159.Text = "全"
        End If
    End Sub
    Private Sub S_cal_5x_cnums_link()
        Dim strl1 As Integer
        Dim strl2 As Integer
        Dim strd1 As Integer
        Dim mkk As Integer = 0
        Dim mval As String = ""
        Dim mvaln As String = ""

        For strl1 = 0 To F_5x_cnums_link.length - 1
            If F_5x_cnums_link(strl1).checked = True Then
                mkk += 1
                mval = mval & F_5x_cnums_link(strl1).text
            End If
        Next
        If mkk = 0 Then Exit Sub

        For strl1 = D5x.Rows.Count - 1 To 0 Step -1
            Dim mlianw As Integer = 0
            Dim mok As Integer = 0
            Dim tmps As String = CStr(D5x.Rows(strl1)(0))
            ' Only pairs with strl2 = strd1 + 1 are tested, so the nested loops reduce to checking
            ' each pair of neighbouring positions once.
            For strd1 = 1 To tmps.Length - 1
                For strl2 = 2 To tmps.Length
                    If strl2 - strd1 = 1 Then
                        ' A difference of 1 counts as linked, and so does 9, which treats 0 and 9
                        ' as neighbours. For example, "90123" links 9-0, 0-1, 1-2 and 2-3, for a
                        ' count of 4.
                        If Math.Abs(Val(Mid(tmps, strd1, 1)) - Val(Mid(tmps, strl2, 1))) = 1 Or Math.Abs(Val(Mid(tmps, strd1, 1)) - Val(Mid(tmps, strl2, 1))) = 9 Then
                            mlianw += 1
                        End If
                    End If
                Next
            Next

            For strl2 = 1 To mval.Length
                If mlianw.ToString = Mid(mval, strl2, 1) Then
                    mok += 1
                    Exit For
                End If
            Next
            If mok = 0 Then
                ' CheckBox472 is the link group's mode box for failing rows.
                If CheckBox472.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(strl1))
                Else
                    D5x.Rows(strl1)(1) += 1
                End If
            End If

        Next
    End Sub
    Private Sub CheckBox475_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox475.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub
    Private Sub CheckBox476_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox476.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub
    Private Sub CheckBox474_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox474.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub
    Private Sub CheckBox473_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox473.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub
    Private Sub CheckBox565_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox565.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub
    Private Sub CheckBox566_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox566.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_link, CheckBox472)
    End Sub

    '=== 5x, 10zuxan_cnums_yy, 0 ======================================================
    Private Function F_5x_cnums_yy()
        ' The yy group's six boxes; CheckBox115 comes first in the array, ahead of CheckBox114.
        Dim ctr(5) As CheckBox
        ctr(0) = CheckBox115
        ctr(1) = CheckBox114
        ctr(2) = CheckBox239
        ctr(3) = CheckBox116
        ctr(4) = CheckBox567
        ctr(5) = CheckBox568
        Return ctr
    End Function
    Private Sub Button123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button123.Click
        If Button123.Text = "全" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_yy, 1, 1000, 1000)
            Button123.Text = "清"
        ElseIf Button123.Text = "清" Then
            mKFun.S_ComSet_Chk(F_5x_cnums_yy, 0, 1000, 1000)
            Button123.Text = "全"
        End If
    End Sub
    Private Sub S_cal_5x_cnums_yy()
        Dim strl1 As Integer
        Dim strd1 As Integer
        Dim mkk As Integer = 0
        Dim mval As String = ""

        For strl1 = 0 To F_5x_cnums_yy.length - 1
            If F_5x_cnums_yy(strl1).checked = True Then
                mkk += 1
                mval = mval & F_5x_cnums_yy(strl1).text
            End If
        Next
        If mkk = 0 Then Exit Sub

        For strl1 = D5x.Rows.Count - 1 To 0 Step -1
            Dim tmps As String = CStr(D5x.Rows(strl1)(0))
            Dim mwei As Integer = 0
            Dim mok As Integer = 0
            Dim tmpv As String
            For strd1 = 1 To tmps.Length
                tmpv = Mid(tmps, strd1, 1)
                ' Counts row digits that are 1, 2, 5, 8 or 9, compared as characters. For example,
                ' "12345" gives 3, from 1, 2 and 5.
                If tmpv = "1" Or tmpv = "2" Or tmpv = "5" Or tmpv = "8" Or tmpv = "9" Then
                    mwei += 1
                End If
            Next
            For strd1 = 1 To mval.Length
                If mwei.ToString = Mid(mval, strd1, 1) Then
                    mok += 1
                    Exit For
                End If
            Next

            If mok = 0 Then
                ' CheckBox117 is the yy group's mode box: unchecked removes a failing row, checked
                ' adds 1 to its column 1.
                If CheckBox117.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(strl1))
                Else
                    D5x.Rows(strl1)(1) += 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Like the other groups, all six yy boxes route to one call with the group array and
    ''' CheckBox117.
    ''' </summary>
    Private Sub CheckBox114_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox114.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub
    Private Sub CheckBox239_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox239.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub
    Private Sub CheckBox115_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox115.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub
    Private Sub CheckBox116_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox116.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub
    Private Sub CheckBox567_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox567.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub
    Private Sub CheckBox568_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox568.CheckedChanged
        mKFun.S_ComSet_ChkRC(F_5x_cnums_yy, CheckBox117)
    End Sub



    ''' <summary>
    ''' Clears all six count groups in one step by passing 0 for each group, including the ji group.
    ''' The group buttons' captions are not changed here.
    ''' </summary>
    Private Sub Button160_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button160.Click
        mKFun.S_ComSet_Chk(F_5x_cnums_ji, 0, 1000, 1000)
        mKFun.S_ComSet_Chk(F_5x_cnums_zi, 0, 1000, 1000)
        mKFun.S_ComSet_Chk(F_5x_cnums_da, 0, 1000, 1000)
        mKFun.S_ComSet_Chk(F_5x_cnums_chuang, 0, 1000, 1000)
        mKFun.S_ComSet_Chk(F_5x_cnums_link, 0, 1000, 1000)
        mKFun.S_ComSet_Chk(F_5x_cnums_yy, 0, 1000, 1000)
    End Sub


    '=== 5x, 10zuxan_cnums_free, 6 free ================================================
    Private Function F_5x_cnums_free()
        ' Ten boxes, indexes 0 to 9, unlike the six of the count groups; no filter routine shown
        ' here reads them.
        Dim ctr(9) As CheckBox
        ctr(0) = CheckBox569
        ctr(1) = CheckBox270
        ctr(2) = CheckBox256
        ctr(3) = CheckBox249
        ctr(4) = CheckBox246
        ctr(5) = CheckBox245
        ctr(6) = CheckBox244
        ctr(7) = CheckBox243
        ctr(8) = CheckBox242
        ctr(9) = CheckBox241
        Return ctr
    End Function
    '=== 5x, 10zuxan_cnums_tongcu, 5 ======================================================
    Private Function F_5x_cnums_tongcu()
        ' Six boxes, indexes 0 to 5, in the same layout as the other count groups.
        Dim ctr(5) As CheckBox
        ctr(0) = CheckBox257
        ctr(1) = CheckBox251
        ctr(2) = CheckBox250
        ctr(3) = CheckBox247
        ctr(4) = CheckBox271
        ctr(5) = CheckBox272
        Return ctr
    End Function

    '=== 5x, 10zuxan_cnums_frc, 7 codes: ================================================
    Private Function F_5x_cnums_frc()
        ' Five boxes, indexes 0 to 4, one fewer than the count groups.
        Dim ctr(4) As CheckBox
        ctr(0) = CheckBox240

        ctr(1) = CheckBox452
        ctr(2) = CheckBox451
        ctr(3) = CheckBox450
        ctr(4) = CheckBox449

        Return ctr
    End Function
End Class
