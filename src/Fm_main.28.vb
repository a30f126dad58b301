' Filters the candidate rows of D2xzi using groups of checkboxes. Each filter joins the texts of
' its group's checked boxes and strips the "-" separators from each row. It then works out a digit
' statistic or pattern for the row and either deletes the row or adds one to its column 1,
' depending on a companion checkbox. Small functions gather each group's boxes into an array. That
' one group is then passed to KFun helpers by a "全"/"清" toggle button and by each box's
' CheckedChanged handler, and is read back by the matching filter. Two filters also read history
' from Dgw_d, starting at the row whose first cell equals Cmb_q.Text. The companion checkboxes
' (CheckBox460, 463, 464, 465, 427, 471) are the state shared between the handlers and the
' filters.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckBox290, CheckBox302 and CheckBox303 all make the same call, passing the F_2x_cnums_zi
    ''' group with CheckBox461, so a change to any one box works on the group as a whole.
    ''' </summary>
    Private Sub CheckBox290_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox290.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_zi(), CheckBox461)
    End Sub
    Private Sub CheckBox302_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox302.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_zi(), CheckBox461)
    End Sub
    Private Sub CheckBox303_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox303.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_zi(), CheckBox461)
    End Sub
    ''' <summary>
    ''' Builds a fresh three-box array on every call. It is declared without a return type, so
    ''' callers such as S_cal_2x_cnums_da reach .length, .checked and .text through late binding.
    ''' The array order fixes the order in which checked texts are joined.
    ''' </summary>
    Private Function F_2x_cnums_da()
        Dim l(2) As CheckBox
        l(0) = CheckBox282
        l(1) = CheckBox285
        l(2) = CheckBox295
        Return l
    End Function
    ''' <summary>
    ''' The button caption is the toggle state. "全" passes 1 to KFun.S_ComSet_Chk for the group and
    ''' switches the caption to "清", and "清" passes 0 and switches back. Any other caption does
    ''' nothing.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If Button25.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_cnums_da, 1, 1000, 1000)
            Button25.Text = "清"
        ElseIf Button25.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_cnums_da, 0, 1000, 1000)
            Button25.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Acts on rows by their count of digits from 5 to 9. Example: checked texts "0" and "2" give
    ''' "02". Row "3-7" strips to "37", which has one digit above 4. Since "1" is not in "02", the
    ''' row is removed, or its column 1 is incremented when CheckBox460 is checked.
    ''' </summary>
    Private Sub S_cal_2x_cnums_da()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer = 0
        Dim style4_comstr1 As String
        Dim style4_comstr2 As String = ""
        style4_comstr1 = ""
        Dim t_num As String = ""
        For i = 0 To F_2x_cnums_da.length - 1

            If F_2x_cnums_da(i).checked = True Then
                k = k + 1
                style4_comstr1 = style4_comstr1 & F_2x_cnums_da(i).text '遗漏牛选号

            End If
        Next
        ' With no box checked the filter is inactive and no row is touched.
        If k = 0 Then Exit Sub

        ' Walks from the last row to the first, so that removing row i never shifts the index of a
        ' row still to be visited.
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style4_comstr2 = D2xzi.Rows(i)(0)
            t_num = ""
            ' Drops every "-" so only the digit characters are counted.
            For j = 1 To style4_comstr2.Length
                If Mid(style4_comstr2, j, 1) = "-" Then
                Else
                    t_num = t_num & Mid(style4_comstr2, j, 1)
                End If
            Next

            Dim m, n As Integer
            m = 0
            n = 0
            Dim t_str As Integer
            For j = 1 To t_num.Length
                t_str = Val(Mid(t_num, j, 1))
                If t_str > 4 Then
                    m = m + 1
                End If
            Next

            ' Compares the count's decimal text with each single character of the joined
            ' selection, so only counts from 0 to 9 can match. One match is enough to leave the
            ' row alone.
            For j = 1 To style4_comstr1.Length
                If m.ToString = Mid(style4_comstr1, j, 1) Then
                    n = n + 1
                    Exit For
                End If
            Next

            ' A row whose count is not selected either leaves the table or, with CheckBox460
            ' checked, keeps its place and gains one in column 1, which tallies misses across
            ' filter runs.
            If n = 0 Then
                If CheckBox460.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Each box in this group passes the whole group and CheckBox460, the same checkbox
    ''' S_cal_2x_cnums_da reads to choose between counting and removing.
    ''' </summary>
    Private Sub CheckBox282_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox282.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_da(), CheckBox460)
    End Sub
    Private Sub CheckBox285_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox285.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_da(), CheckBox460)
    End Sub
    Private Sub CheckBox295_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox295.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_da(), CheckBox460)
    End Sub
    ''' <summary>
    ''' Three-box group read by S_cal_2x_cnums_chuang; like the other group builders it returns a
    ''' new array on each call.
    ''' </summary>
    Private Function F_2x_cnums_chuang()
        Dim l(2) As CheckBox
        l(0) = CheckBox323
        l(1) = CheckBox342
        l(2) = CheckBox352
        Return l
    End Function
    ''' <summary>
    ''' Same caption toggle as Button25, applied to the chuang group.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        If Button85.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_cnums_chuang, 1, 1000, 1000)
            Button85.Text = "清"
        ElseIf Button85.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_cnums_chuang, 0, 1000, 1000)
            Button85.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' For each row, counts the distinct digits it shares with a slice of the Dgw_d row just above
    ''' the one matching Cmb_q.Text, and acts on rows whose shared count is not selected. The slice
    ''' starts at F_2x2m_bgstart(0) and has length F_2x2m_bgstart(1).
    ''' </summary>
    Private Sub S_cal_2x_cnums_chuang()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer = 0
        Dim ci As Integer = 0
        Dim bi As Integer
        Dim cu As Integer
        bi = F_2x2m_bgstart(0)
        cu = F_2x2m_bgstart(1)
        Dim re_str As String = ""
        Dim style4_comstr1 As String
        Dim style4_comstr2 As String = ""
        style4_comstr1 = ""
        ' Scans from the bottom, so when several rows hold the same first-cell value the lowest
        ' one is used. After Exit For, i equals ci, so i - 1 below reads the same preceding row as
        ' ci - 1.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                ci = i
                Exit For
            End If
        Next
        ' Needs a row above the matched one. When the match is the first row or nothing matched,
        ' ci stays 0 and the filter exits without changes.
        If ci - 1 >= 0 Then
            If Dgw_d.Rows(ci - 1).Cells(1).Value.ToString <> Nothing Then
                re_str = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, bi, cu)
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        For i = 0 To 2
            If F_2x_cnums_chuang(i).checked = True Then
                k = k + 1
                style4_comstr1 = style4_comstr1 & F_2x_cnums_chuang(i).text '遗漏牛选号 
            End If
        Next
        If k = 0 Then Exit Sub
        ' yl_cf(d) becomes 1 for each digit d present in the slice. Repeated digits set the same
        ' slot, so only presence counts.
        Dim yl_cf(9) As Integer
        For i = 1 To re_str.Length
            yl_cf(Val(Mid(re_str, i, 1))) = 1
        Next
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style4_comstr2 = D2xzi.Rows(i)(0)
            Dim t_num As String = ""

            For j = 1 To style4_comstr2.Length
                If Mid(style4_comstr2, j, 1) = "-" Then
                Else
                    t_num = t_num & Mid(style4_comstr2, j, 1)
                End If
            Next

            Dim m, n As Integer
            m = 0
            n = 0
            ' Marks the row's digits the same way, so m counts distinct shared digits. Example:
            ' slice "385" with row "3-3" gives m = 1, and with row "3-8" gives m = 2.
            Dim t_num_cf(9) As Integer
            For j = 1 To t_num.Length
                t_num_cf(Val(Mid(t_num, j, 1))) = 1
            Next
            For j = 0 To 9
                If yl_cf(j) = 1 And t_num_cf(j) = 1 Then
                    m = m + 1
                End If
            Next
            For j = 1 To style4_comstr1.Length
                If m.ToString = Mid(style4_comstr1, j, 1) Then
                    n = n + 1
                    Exit For
                End If
            Next


            ' An unselected shared count drops the row, or with CheckBox465 checked adds one to
            ' column 1 instead.
            If n = 0 Then
                If CheckBox465.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' The group's boxes pass CheckBox465, the checkbox that S_cal_2x_cnums_chuang reads.
    ''' </summary>
    Private Sub CheckBox323_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox323.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_chuang(), CheckBox465)
    End Sub
    Private Sub CheckBox342_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox342.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_chuang(), CheckBox465)
    End Sub
    Private Sub CheckBox352_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox352.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_chuang(), CheckBox465)
    End Sub
    ''' <summary>
    ''' Three-box group read by S_cal_2x_cnums_yy and toggled by Button73.
    ''' </summary>
    Private Function F_2x_cnums_yy()
        Dim l(2) As CheckBox
        l(0) = CheckBox332
        l(1) = CheckBox322
        l(2) = CheckBox333
        Return l
    End Function
    ''' <summary>
    ''' Caption toggle for the yy group.
    ''' </summary>
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        If Button73.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_cnums_yy, 1, 1000, 1000)
            Button73.Text = "清"
        ElseIf Button73.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_cnums_yy, 0, 1000, 1000)
            Button73.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Acts on rows by how many of their digits are 1, 2, 5, 8 or 9. Example: row "1-5" gives m =
    ''' 2, so it stays only if "2" is among the checked texts. Otherwise it is removed, or counted
    ''' in column 1 when CheckBox464 is checked.
    ''' </summary>
    Private Sub S_cal_2x_cnums_yy()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer = 0
        Dim style4_comstr1 As String
        Dim style4_comstr2 As String = ""
        style4_comstr1 = ""
        Dim t_num As String = ""
        For i = 0 To F_2x_cnums_yy.length - 1

            If F_2x_cnums_yy(i).checked = True Then
                k = k + 1
                style4_comstr1 = style4_comstr1 & F_2x_cnums_yy(i).text '遗漏牛选号

            End If
        Next
        If k = 0 Then Exit Sub

        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style4_comstr2 = D2xzi.Rows(i)(0)
            t_num = ""
            For j = 1 To style4_comstr2.Length
                If Mid(style4_comstr2, j, 1) = "-" Then
                Else
                    t_num = t_num & Mid(style4_comstr2, j, 1)
                End If
            Next

            Dim m, n As Integer
            m = 0
            n = 0
            Dim t_str As String
            For j = 1 To t_num.Length
                t_str = Mid(t_num, j, 1)
                If t_str = "1" Or t_str = "2" Or t_str = "5" Or t_str = "8" Or t_str = "9" Then
                    m = m + 1
                End If
            Next

            For j = 1 To style4_comstr1.Length
                If m.ToString = Mid(style4_comstr1, j, 1) Then
                    n = n + 1
                    Exit For
                End If
            Next

            If n = 0 Then
                If CheckBox464.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Passes CheckBox464, the mode checkbox read by S_cal_2x_cnums_yy.
    ''' </summary>
    Private Sub CheckBox332_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox332.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_yy(), CheckBox464)
    End Sub
    Private Sub CheckBox322_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox322.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_yy(), CheckBox464)
    End Sub
    Private Sub CheckBox333_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox333.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_yy(), CheckBox464)
    End Sub
    ''' <summary>
    ''' Three-box group read by S_cal_2x_cnums_0 and toggled by Button55.
    ''' </summary>
    Private Function F_2x_cnums_0()
        Dim l(2) As CheckBox
        l(0) = CheckBox329
        l(1) = CheckBox313
        l(2) = CheckBox331
        Return l
    End Function

    ''' <summary>
    ''' Acts on rows by how many of their digits are multiples of 3 (0, 3, 6 or 9), kept or not by
    ''' the same single-character match as the other digit-count filters.
    ''' </summary>
    Private Sub S_cal_2x_cnums_0()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer = 0
        Dim style4_comstr1 As String
        Dim style4_comstr2 As String = ""
        style4_comstr1 = ""
        Dim t_num As String = ""
        For i = 0 To F_2x_cnums_0.length - 1

            If F_2x_cnums_0(i).checked = True Then
                k = k + 1
                style4_comstr1 = style4_comstr1 & F_2x_cnums_0(i).text '遗漏牛选号

            End If
        Next
        If k = 0 Then Exit Sub

        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style4_comstr2 = D2xzi.Rows(i)(0)
            t_num = ""
            For j = 1 To style4_comstr2.Length
                If Mid(style4_comstr2, j, 1) = "-" Then
                Else
                    t_num = t_num & Mid(style4_comstr2, j, 1)
                End If
            Next

            Dim m, n As Integer
            m = 0
            n = 0
            Dim t_str As String
            For j = 1 To t_num.Length
                t_str = Mid(t_num, j, 1)
                ' t_str is a one-character string converted to a number for Mod. Example: row
                ' "6-7" counts only the 6, giving m = 1.
                If t_str Mod 3 = 0 Then
                    m = m + 1
                End If
            Next

            For j = 1 To style4_comstr1.Length
                If m.ToString = Mid(style4_comstr1, j, 1) Then
                    n = n + 1
                    Exit For
                End If
            Next

            ' CheckBox463 chooses the mode: remove the row, or add one to column 1.
            If n = 0 Then
                If CheckBox463.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Caption toggle for the group read by S_cal_2x_cnums_0.
    ''' </summary>
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        If Button55.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_cnums_0, 1, 1000, 1000)
            Button55.Text = "清"
        ElseIf Button55.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_cnums_0, 0, 1000, 1000)
            Button55.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Passes CheckBox463, the mode checkbox read by S_cal_2x_cnums_0.
    ''' </summary>
    Private Sub CheckBox329_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox329.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_0(), CheckBox463)
    End Sub
    Private Sub CheckBox313_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox313.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_0(), CheckBox463)
    End Sub
    Private Sub CheckBox331_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox331.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_cnums_0(), CheckBox463)
    End Sub
    ''' <summary>
    ''' Acts on rows whose characters are matched twice within the last N Dgw_d rows above the row
    ''' matching Cmb_q.Text, where N is Val of ComboBox14's text. Unlike the digit-count filters, it
    ''' acts on rows that hit rather than on rows that miss. Each history row is cut from
    ''' F_bgstart(0) with length F_bgstart(1).
    ''' </summary>
    Private Sub s_cal_2x_hisward()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim n As Integer
        Dim m As Integer = 0
        Dim cishu, sum_num As Integer
        Dim bi As Integer
        Dim cu As Integer
        Dim hz As Integer
        Dim hm As Integer
        Dim style_comstr2 As String = ""
        Dim style_comstr3 As String = ""
        Dim style_comstr4 As String = ""
        hz = 0
        hm = 0
        bi = F_bgstart(0)
        cu = F_bgstart(1)
        If ComboBox14.Text = Nothing Or ComboBox14.Text = "----" Then Exit Sub
        cishu = Val(ComboBox14.Text)
        ' Takes the first row from the top whose first cell equals Cmb_q.Text. A match in row 0 or
        ' no match leaves hz at 0, which ends the filter because there is no history above.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                hz = i
                Exit For
            End If
        Next
        If hz = 0 Then
            Exit Sub
        End If
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style_comstr2 = D2xzi.Rows(i)(0)
            hm = 0
            sum_num = 0
            ' Steps backwards through the rows above hz. hm counts the visited rows, and only the
            ' first cishu of them are compared; later passes of the loop do nothing.
            For j = hz - 1 To 0 Step -1
                hm = hm + 1
                If hm < cishu + 1 Then
                    Dim style5_comstr4 As String = Mid(Dgw_d.Rows(j).Cells(1).Value, bi, cu)
                    ' Counts every equal pair of characters between the candidate and the history
                    ' slice, so a repeated character can count more than once.
                    For k = 1 To style_comstr2.Length
                        For n = 1 To style5_comstr4.Length

                            If Mid(style_comstr2, k, 1) = Mid(style5_comstr4, n, 1) Then
                                sum_num = sum_num + 1
                            End If
                        Next
                    Next
                    ' sum_num is not reset between history rows, so single matches in two
                    ' different rows also reach 2, and a total that jumps past 2 without equalling
                    ' it is not a hit. Example: cishu 3 and candidate "1-4", where the nearest
                    ' slice "417" matches 1 and 4, give sum_num = 2 and stop the search.
                    If sum_num = 2 Then
                        Exit For
                    End If

                End If

            Next
            ' A hit row is removed, or kept and counted in column 1 when CheckBox471 is checked.
            If sum_num = 2 Then
                If CheckBox471.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Blanks the text that s_cal_2x_hisward reads as its depth.
    ''' </summary>
    Private Sub Button194_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button194.Click
        ComboBox14.Text = ""
    End Sub
    ''' <summary>
    ''' Passes 0 for each of the six listed number groups and blanks the history depth that
    ''' s_cal_2x_hisward reads.
    ''' </summary>
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        KFun.S_ComSet_Chk(F_2x_cnums_ji, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_cnums_zi, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_cnums_da, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_cnums_chuang, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_cnums_yy, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_cnums_0, 0, 1000, 1000)
        ComboBox14.Text = Nothing

    End Sub
    ''' <summary>
    ''' CheckBox471 can be checked only while a real depth is chosen. Picking the blank or "----"
    ''' entry both disables and unchecks it, so s_cal_2x_hisward goes back to removing hit rows.
    ''' </summary>
    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
        If ComboBox14.Text = Nothing Or ComboBox14.Text = "----" Then
            CheckBox471.Enabled = False
            CheckBox471.Checked = False
        Else
            CheckBox471.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Four-box group whose texts s_cal_2x_jr compares whole against odd/even patterns.
    ''' </summary>
    Private Function F_2x_xt_jr()
        Dim l(3) As CheckBox
        l(0) = CheckBox428
        l(1) = CheckBox435
        l(2) = CheckBox429
        l(3) = CheckBox430
        Return l
    End Function
    ''' <summary>
    ''' Caption toggle for the jr group.
    ''' </summary>
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        If Button80.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_xt_jr, 1, 1000, 1000)
            Button80.Text = "清"
        ElseIf Button80.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_xt_jr, 0, 1000, 1000)
            Button80.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Turns each row into a pattern with "奇" for each odd digit and "偶" for each even digit, and
    ''' acts on rows whose pattern equals any checked box text. Example: row "3-8" becomes "奇偶",
    ''' which matches only a box with exactly that text.
    ''' </summary>
    Private Sub s_cal_2x_jr()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer = 0
        ' The Collection is 1-based, which is why the matching loop below runs n from 1 to
        ' c.Count.
        Dim c As New Collection
        For i = 0 To F_2x_xt_jr.length - 1
            If F_2x_xt_jr(i).checked = True Then
                k = k + 1
                c.Add(F_2x_xt_jr(i).text)
            End If
        Next
        If k = 0 Then Exit Sub
        Dim style4_comstr1 As String = ""
        Dim style4_comstr2 As String = ""
        Dim style4_comstr3 As String = ""
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            style4_comstr2 = D2xzi.Rows(i)(0)
            style4_comstr3 = ""
            Dim style4_comstr4 As String
            Dim m, n As Integer
            For j = 1 To style4_comstr2.Length
                If Mid(style4_comstr2, j, 1) = "-" Then
                Else
                    style4_comstr3 = style4_comstr3 & Mid(style4_comstr2, j, 1)
                End If
            Next
            style4_comstr4 = ""
            m = 0
            For j = 1 To style4_comstr3.Length
                If Val(Mid(style4_comstr3, j, 1)) Mod 2 = 1 Then
                    style4_comstr4 = style4_comstr4 & "奇"
                Else
                    style4_comstr4 = style4_comstr4 & "偶"
                End If
            Next
            For n = 1 To c.Count
                If style4_comstr4 = c.Item(n) Then
                    m = m + 1
                End If
            Next
            ' A pattern match removes the row, or with CheckBox427 checked adds one to column 1.
            If m > 0 Then
                If CheckBox427.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Each jr box passes the group and CheckBox427, the mode checkbox read by s_cal_2x_jr.
    ''' </summary>
    Private Sub CheckBox428_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox428.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_xt_jr, CheckBox427)
    End Sub
    Private Sub CheckBox435_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox435.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_xt_jr, CheckBox427)
    End Sub
    Private Sub CheckBox429_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox429.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_xt_jr, CheckBox427)
    End Sub
    Private Sub CheckBox430_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox430.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_xt_jr, CheckBox427)
    End Sub
    ''' <summary>
    ''' Four-box group toggled by Button79.
    ''' </summary>
    Private Function F_2x_xt_dx()
        Dim l(3) As CheckBox
        l(0) = CheckBox422
        l(1) = CheckBox419
        l(2) = CheckBox423
        l(3) = CheckBox426
        Return l
    End Function

    ''' <summary>
    ''' Caption toggle for the dx group, using the same "全"/"清" scheme as the other buttons.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        If Button79.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_xt_dx, 1, 1000, 1000)
            Button79.Text = "清"
        ElseIf Button79.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_xt_dx, 0, 1000, 1000)
            Button79.Text = "全"
        End If
    End Sub

End Class
