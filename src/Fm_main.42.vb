' Narrows the five-digit candidate table D5x with several filters, each of which deletes rows or
' counts hits. The gap filter works in two steps. S_YL_anyHE reads the history grid Dgw_d and
' writes position-sum rules into Dgw_yl. S_cal_ylou then replays the same history to score each
' candidate against those rules, so Dgw_yl must be filled first or it exits at once. The slice
' filters match a three-character part of each candidate, and the whole-string lists delete, keep
' or append candidates. Small handlers load or clear the list grids, and S_5xZh_addItem fills
' ComboBox3.
Imports System.Math
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each candidate gets one hit for every Dgw_yl rule it meets. The total t_lt is then checked
    ''' against the ticked F_ylouRC boxes. Candidates that fail are removed, or counted in column 1
    ''' if CheckBox705 is ticked.
    ''' </summary>
    Private Sub S_cal_ylou()
        If Dgw_yl.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        Dim kpos As Integer = 0
        Dim irow, siji, sanji As Integer
        Dim erji, yiji, lingji As Integer
        Dim t_shwq As String
        ' kpos is the index of the Dgw_d row just before the one whose column 0 equals Cmb_q.Text,
        ' so history covers rows 0 to kpos. A match at row 0, or no match, leaves kpos at 0, so
        ' only row 0 is used.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                If i - 1 >= 0 Then
                    kpos = i - 1
                    Exit For
                Else
                    kpos = 0
                    Exit For
                End If
            End If
        Next

        Dim mshwe As String
        mshwe = ""
        t_shwq = ""
        ' The texts of all ticked boxes are joined into one string, and each character is later
        ' read as an allowed hit count. For example, ticking boxes with texts 0 and 2 gives "02".
        For i = 0 To F_ylouRC.length - 1
            If F_ylouRC(i).checked = True Then mshwe = mshwe & F_ylouRC(i).text
        Next
        Dim s_he(9), s_shi(9), s_ge(9), s_wan(9), s_qian(9) As Integer
        ' For each of the five positions, the array holds one counter per digit 0-9: the number of
        ' history rows since that digit last appeared there. For example, rows "12345" then
        ' "67890" leave s_he(6)=0, s_he(1)=1 and every other s_he at 2.
        For i = 0 To kpos
            t_shwq = ""
            ' Rows with an empty column 1 are skipped and change no counter. A digit never seen in
            ' the window ends up equal to the number of non-empty rows.
            If Dgw_d.Rows(i).Cells(1).Value.tostring <> vbNullString Then
                t_shwq = Dgw_d.Rows(i).Cells(1).Value
                siji = Val(Mid(t_shwq, 1, 1))
                sanji = Val(Mid(t_shwq, 2, 1))
                erji = Val(Mid(t_shwq, 3, 1))
                yiji = Val(Mid(t_shwq, 4, 1))
                lingji = Val(Mid(t_shwq, 5, 1))
                ' In each row, the digit that appeared is reset to 0 and the other nine digits go
                ' up by one. Val of a one-character Mid result is always in 0-9, so the index
                ' stays in range.
                For j = 0 To 9
                    If j = siji Then s_he(siji) = 0 Else s_he(j) = s_he(j) + 1
                    If j = sanji Then s_shi(sanji) = 0 Else s_shi(j) = s_shi(j) + 1
                    If j = erji Then s_ge(erji) = 0 Else s_ge(j) = s_ge(j) + 1
                    If j = yiji Then s_wan(yiji) = 0 Else s_wan(j) = s_wan(j) + 1
                    If j = lingji Then s_qian(lingji) = 0 Else s_qian(j) = s_qian(j) + 1
                Next
            End If
        Next
        ' The loop walks backwards because rows are removed from D5x inside it, and removal shifts
        ' only rows that have already been visited.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            t_shwq = D5x.Rows(i).Item(0)
            Dim t_dis, t_lt As Integer
            t_dis = 0 : t_lt = 0
            ' tlh(1) to tlh(5) hold the current gap of each of this candidate's five digits, one
            ' per position. tlh(0) stays 0.
            Dim tlh(5) As Integer
            ' Example: for candidate "12345", tlh(1) is s_he(1), the gap of digit 1 in position
            ' one, and tlh(3) is s_ge(3).
            tlh(1) = s_he(Val(Mid(t_shwq, 1, 1)))
            tlh(2) = s_shi(Val(Mid(t_shwq, 2, 1)))
            tlh(3) = s_ge(Val(Mid(t_shwq, 3, 1)))
            tlh(4) = s_wan(Val(Mid(t_shwq, 4, 1)))
            tlh(5) = s_qian(Val(Mid(t_shwq, 5, 1)))
            ' Each Dgw_yl row is one rule. Column 1 is the type, column 2 the position list,
            ' columns 3 and 4 the low and high bounds, and column 5 whether an in-range (D) or
            ' out-of-range (K) result counts as a hit.
            For irow = 0 To Dgw_yl.RowCount - 1
                Dim trt As String = Dgw_yl.Rows(irow).Cells(1).Value : Dim shfm As String = Dgw_yl.Rows(irow).Cells(2).Value
                Dim ll As String = Dgw_yl.Rows(irow).Cells(3).Value : Dim hh As String = Dgw_yl.Rows(irow).Cells(4).Value
                Dim tth As String = Dgw_yl.Rows(irow).Cells(5).Value
                Dim kk, t_z14, w As Integer
                kk = 0 : w = 0 : t_z14 = 0
                Dim tlhe As Integer = shfm.Length
                ' Only odd character positions are read, so the list must be single digits joined
                ' by one separator. "1+3" reads 1 and 3, so t_z14 = tlh(1) + tlh(3).
                For j = 1 To tlhe Step 2
                    Dim imhe As Integer = Val(Mid(shfm, j, 1))
                    t_z14 = t_z14 + tlh(imhe)
                Next
                ' A W rule keeps only the last digit of the sum. A sum of 23 is compared as 3; H
                ' rules compare the full sum.
                If trt = "W" Then t_z14 = t_z14 Mod 10
                ' kk becomes 1 when the sum falls outside the inclusive range from Val(ll) to
                ' Val(hh). With the equal bounds S_YL_anyHE writes, only an exact match stays in
                ' range.
                If t_z14 < Val(ll) Or t_z14 > Val(hh) Then kk = 1

                ' A D rule scores a hit when the sum is in range, and a K rule when it is out of
                ' range. Any other column 5 value never scores.
                If tth = "K" Then
                    If kk = 1 Then t_lt = t_lt + 1
                ElseIf tth = "D" Then
                    If kk = 0 Then t_lt = t_lt + 1
                End If

            Next
            ' With no count boxes ticked, a single hit drops the candidate. If CheckBox705 is
            ' ticked, the candidate is kept and column 1 goes up by one instead.
            If mshwe = vbNullString Then  '不设过滤（所有情况）
                If t_lt > 0 Then   '已过滤条件的just_show_no
                    If CheckBox705.Checked = True Then D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1 Else D5x.Rows.Remove(D5x.Rows(i))
                End If
            Else
                ' The candidate passes if t_lt, written in decimal, equals any single character of
                ' mshwe. With mshwe "02", t_lt 2 passes and t_lt 1 fails. A t_lt of 10 or more can
                ' never match a single character.
                Dim blh As Integer = mshwe.Length
                For j = 1 To blh
                    If t_lt.ToString = Mid(mshwe, j, 1) Then t_dis = 1
                Next
                If t_dis = 0 Then
                    If CheckBox705.Checked = True Then D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1 Else D5x.Rows.Remove(D5x.Rows(i))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds Dgw_yl from the history before row strq of Dgw_d. Each rule's bound is the sum of the
    ''' last-row gaps at a set of positions. w picks the set size: 0 for all sizes, or 2, 3 or 4.
    ''' </summary>
    Private Sub S_YL_anyHE(ByVal strq As String, ByVal w As Integer)
        ' When KLOT is 0 or 3, a message is shown and the method exits before touching any grid.
        If KLOT = 0 Or KLOT = 3 Then KFun.S_MsgA("五星计算不支持当前彩种玩法！") : Exit Sub
        ' Dgw_yl is emptied first, so each run replaces the previous rules instead of adding to
        ' them.
        Dgw_yl.RowCount = 0
        Dim i, j, k, l As Integer
        Dim kpos As Integer = 0
        Dim jj, kk, ll, mm, nn As Integer
        Dim t_shwq As String
        ' kpos stays 0 unless a matching row after row 0 is found.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                If i - 1 >= 0 Then kpos = i - 1 : Exit For
            End If
        Next

        t_shwq = ""
        Dim z_he(5), s_he(9), s_shi(9), s_ge(9), s_wan(9), s_qian(9) As Integer
        For i = 0 To kpos
            t_shwq = ""
            If Dgw_d.Rows(i).Cells(1).Value.tostring <> vbNullString Then
                t_shwq = Dgw_d.Rows(i).Cells(1).Value
                jj = Val(Mid(t_shwq, 1, 1)) : kk = Val(Mid(t_shwq, 2, 1))
                ll = Val(Mid(t_shwq, 3, 1)) : mm = Val(Mid(t_shwq, 4, 1)) : nn = Val(Mid(t_shwq, 5, 1))
                For j = 0 To 9
                    ' Before the hit digit's counter is reset, its value is saved in z_he. So
                    ' z_he(1) to z_he(5) end up holding, for row kpos, how many rows each
                    ' position's digit had been absent before it appeared.
                    If j = jj Then z_he(1) = s_he(jj) : s_he(jj) = 0 Else s_he(j) = s_he(j) + 1
                    If j = kk Then z_he(2) = s_shi(kk) : s_shi(kk) = 0 Else s_shi(j) = s_shi(j) + 1
                    If j = ll Then z_he(3) = s_ge(ll) : s_ge(ll) = 0 Else s_ge(j) = s_ge(j) + 1
                    If j = mm Then z_he(4) = s_wan(mm) : s_wan(mm) = 0 Else s_wan(j) = s_wan(j) + 1
                    If j = nn Then z_he(5) = s_qian(nn) : s_qian(nn) = 0 Else s_qian(j) = s_qian(j) + 1
                Next
            End If
        Next

        ' All count boxes are unticked and CheckBox705 is disabled, so the new rules start in the
        ' state S_cal_ylou treats as having no allowed counts.
        For i = 0 To F_ylouRC.length - 1
            F_ylouRC(i).checked = False
        Next
        Btn_cln_yl_rc.Text = "全"
        CheckBox705.Enabled = False : CheckBox705.Checked = False
        '计算
        Dim shHE As String
        Dim sumhe As Integer
        sumhe = 0
        ' With w = 0 the method writes one five-position row, then 10 pairs, 10 triples and 5
        ' quadruples: 26 rules in all.
        If w = 0 Then
            For k = 1 To 5
                sumhe = sumhe + z_he(k)
            Next
            shHE = "1+2+3+4+5"
            ' Row layout is index, type H, position list, low, high and D, which is the layout
            ' S_cal_ylou reads. Example: z_he = 3,0,5,1,2 gives "1+2+3+4+5" with both bounds 11.
            Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")

            ' Requiring j > k lists each pair once in ascending order, such as "1+3" but never
            ' "3+1". The same rule gives the triples and quadruples below.
            For k = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    If j > k Then
                        sumhe = z_he(k) + z_he(j)
                        shHE = k & "+" & j
                        Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                    End If
                Next
            Next

            For i = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    For k = 1 To 5
                        If j > i And k > j Then
                            sumhe = z_he(i) + z_he(j) + z_he(k)
                            shHE = i & "+" & j & "+" & k
                            Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                        End If
                    Next
                Next
            Next

            For i = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    For k = 1 To 5
                        For l = 1 To 5
                            If j > i And k > j And l > k Then
                                sumhe = z_he(i) + z_he(j) + z_he(k) + z_he(l)
                                shHE = i & "+" & j & "+" & k & "+" & l
                                Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                            End If
                        Next
                    Next
                Next
            Next
        End If

        ' Each of w = 2, 3 and 4 repeats one block of the w = 0 case on its own. Example: with
        ' z_he = 3,0,5,1,2, the row "1+3" gets bounds 8.
        If w = 2 Then
            For i = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    If j > i Then
                        sumhe = z_he(i) + z_he(j)
                        shHE = i & "+" & j
                        Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                    End If
                Next
            Next
        End If
        If w = 3 Then
            For i = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    For k = 1 To 5
                        If j > i And k > j Then
                            sumhe = z_he(i) + z_he(j) + z_he(k)
                            shHE = i & "+" & j & "+" & k
                            Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                        End If
                    Next
                Next
            Next
        End If
        If w = 4 Then
            For i = 1 To 5
                sumhe = 0
                For j = 1 To 5
                    For k = 1 To 5
                        For l = 1 To 5
                            If j > i And k > j And l > k Then
                                sumhe = z_he(i) + z_he(j) + z_he(k) + z_he(l)
                                shHE = i & "+" & j & "+" & k & "+" & l
                                Dgw_yl.Rows.Add(Dgw_yl.RowCount + 1, "H", shHE, sumhe, sumhe, "D")
                            End If
                        Next
                    Next
                Next
            Next
        End If
        KFun.S_Delrepeat_dgw(Dgw_yl)
        ' CheckBox705 is enabled only when rules exist, and in both cases it starts unticked.
        If Dgw_yl.RowCount > 0 Then
            CheckBox705.Enabled = True : CheckBox705.Checked = False
        Else
            CheckBox705.Enabled = False : CheckBox705.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The four menu items call S_YL_anyHE with w = 0, 2, 3 and 4. Each uses the period in
    ''' Cmb_q.Text, the same key S_cal_ylou reads.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        S_YL_anyHE(Cmb_q.Text, 0)
    End Sub

    Private Sub ToolStripMenuItem29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        S_YL_anyHE(Cmb_q.Text, 2)
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        S_YL_anyHE(Cmb_q.Text, 3)
    End Sub

    Private Sub ToolStripMenuItem31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        S_YL_anyHE(Cmb_q.Text, 4)
    End Sub

    ''' <summary>
    ''' Both radio buttons call S_Set_YlouItems. CheckedChanged fires on the button being unticked
    ''' as well as the one being ticked.
    ''' </summary>
    Private Sub Rad_yl_he_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rad_yl_he.CheckedChanged
        S_Set_YlouItems()
    End Sub
    Private Sub Rad_yl_hew_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rad_yl_hew.CheckedChanged
        S_Set_YlouItems()
    End Sub
    ''' <summary>
    ''' These load the first, middle and last three-digit delete lists. Passing 3 matches the
    ''' three-character slices the delete filters compare.
    ''' </summary>
    Private Sub Button336_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button336.Click
        S_files_import(3, Dgw_5x_q3, Label347)
    End Sub
    Private Sub Button327_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button327.Click
        S_files_import(3, Dgw_5x_z3, Label343)
    End Sub
    Private Sub Button323_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button323.Click
        S_files_import(3, Dgw_5x_h3, Label340)
    End Sub

    ''' <summary>
    ''' Clearing a grid also resets its count label to "0", so the label keeps matching the empty
    ''' grid.
    ''' </summary>
    Private Sub Button339_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button339.Click
        Dgw_5x_q3.RowCount = 0 : Label347.Text = "0"
    End Sub
    Private Sub Button332_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button332.Click
        Dgw_5x_z3.RowCount = 0 : Label343.Text = "0"
    End Sub
    Private Sub Button326_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button326.Click
        Dgw_5x_h3.RowCount = 0 : Label340.Text = "0"
    End Sub

    ''' <summary>
    ''' A candidate is removed if its first three characters match column 1 of any row in Dgw_5x_q3.
    ''' An empty list leaves D5x unchanged.
    ''' </summary>
    Private Sub S_Cal_5x_3wdel_q()
        If Dgw_5x_q3.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            ' Example: "12345" gives "123" here, "234" in the middle filter and "345" in the last
            ' filter.
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 1, 3)
            If Dgw_5x_q3.RowCount > 0 Then
                For j = 0 To Dgw_5x_q3.RowCount - 1
                    Dim strNum As String = Dgw_5x_q3.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = 1
                    End If
                Next
            End If
            If r_exist > 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Works like S_Cal_5x_3wdel_q, but compares characters 2 to 4 of each candidate.
    ''' </summary>
    Private Sub S_Cal_5x_3wdel_z()
        If Dgw_5x_z3.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 2, 3)
            If Dgw_5x_z3.RowCount > 0 Then
                For j = 0 To Dgw_5x_z3.RowCount - 1
                    Dim strNum As String = Dgw_5x_z3.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = 1
                    End If
                Next
            End If
            If r_exist > 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Works like S_Cal_5x_3wdel_q, but compares characters 3 to 5 of each candidate.
    ''' </summary>
    Private Sub S_Cal_5x_3wdel_h()
        If Dgw_5x_h3.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 3, 3)
            If Dgw_5x_h3.RowCount > 0 Then
                For j = 0 To Dgw_5x_h3.RowCount - 1
                    Dim strNum As String = Dgw_5x_h3.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = 1
                    End If
                Next
            End If
            If r_exist > 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' These load the whole-string delete, keep and merge lists, with 5 for full-length strings.
    ''' </summary>
    Private Sub Button151_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button151.Click
        S_files_import(5, Dgw_5x_jjdel, Label169)
    End Sub
    Private Sub Button150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button150.Click
        S_files_import(5, Dgw_5x_jjres, Label170)
    End Sub
    Private Sub Button154_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button154.Click
        S_files_import(5, Dgw_5x_jjmeg, Label171)
    End Sub
    Private Sub Button152_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button152.Click
        Dgw_5x_jjdel.RowCount = 0 : Label169.Text = "0"
    End Sub
    Private Sub Button149_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button149.Click
        Dgw_5x_jjres.RowCount = 0 : Label170.Text = "0"
    End Sub
    Private Sub Button153_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button153.Click
        Dgw_5x_jjmeg.RowCount = 0 : Label171.Text = "0"
    End Sub

    ''' <summary>
    ''' Removes every candidate whose full string equals any column 1 entry of Dgw_5x_jjdel.
    ''' </summary>
    Private Sub S_cal_5x_jjdel()
        If Dgw_5x_jjdel.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = D5x.Rows(i).Item(0)
            For j = 0 To Dgw_5x_jjdel.RowCount - 1
                Dim strNum As String = Dgw_5x_jjdel.Rows(j).Cells(1).Value
                ' The first match is enough, so the scan stops there.
                If m_wha = strNum Then r_exist += 1 : Exit For
            Next
            If r_exist > 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub
    ''' <summary>
    ''' Keeps only candidates that appear in Dgw_5x_jjres. When the list is empty the method exits,
    ''' so an empty list keeps everything instead of deleting everything.
    ''' </summary>
    Private Sub S_cal_5x_jjres()
        If Dgw_5x_jjres.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = D5x.Rows(i).Item(0)
            For j = 0 To Dgw_5x_jjres.RowCount - 1
                Dim strNum As String = Dgw_5x_jjres.Rows(j).Cells(1).Value
                If m_wha = strNum Then r_exist += 1 : Exit For
            Next
            If r_exist = 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub
    ''' <summary>
    ''' Appends each Dgw_5x_jjmeg entry that is not already in D5x, giving only its column 0 value.
    ''' A duplicate inside the list itself is added once, because the first copy is in D5x before
    ''' the second is checked.
    ''' </summary>
    Private Sub S_cal_5x_jjmeg()
        If Dgw_5x_jjmeg.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = 0 To Dgw_5x_jjmeg.RowCount - 1
            Dim m_wha As String = Dgw_5x_jjmeg.Rows(i).Cells(1).Value
            Dim r_exist As Integer = 0
            For j = D5x.Rows.Count - 1 To 0 Step -1
                Dim strNum As String = D5x.Rows(j).Item(0)
                If strNum = m_wha Then r_exist += 1 : Exit For
            Next
            If r_exist = 0 Then D5x.Rows.Add(m_wha)
        Next
    End Sub

    ''' <summary>
    ''' These load the first, middle and last three-digit keep lists used by the S_Cal_5x_3wsv
    ''' filters.
    ''' </summary>
    Private Sub Button347_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button347.Click
        S_files_import(3, Dgw_5x_q3b, Label359)
    End Sub
    Private Sub Button345_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button345.Click
        S_files_import(3, Dgw_5x_z3b, Label355)
    End Sub
    Private Sub Button343_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button343.Click
        S_files_import(3, Dgw_5x_h3b, Label352)
    End Sub

    Private Sub Button348_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button348.Click
        Dgw_5x_q3b.RowCount = 0 : Label359.Text = "0"
    End Sub
    Private Sub Button346_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button346.Click
        Dgw_5x_z3b.RowCount = 0 : Label355.Text = "0"
    End Sub
    Private Sub Button344_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button344.Click
        Dgw_5x_h3b.RowCount = 0 : Label352.Text = "0"
    End Sub

    ''' <summary>
    ''' The keep version of the first-three filter: a candidate survives only if its first three
    ''' characters appear in Dgw_5x_q3b.
    ''' </summary>
    Private Sub S_Cal_5x_3wsv_q()
        If Dgw_5x_q3b.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 1, 3)
            If Dgw_5x_q3b.RowCount > 0 Then
                For j = 0 To Dgw_5x_q3b.RowCount - 1
                    Dim strNum As String = Dgw_5x_q3b.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = r_exist + 1
                    End If
                Next
            End If
            If r_exist = 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Keeps candidates whose characters 2 to 4 appear in Dgw_5x_z3b.
    ''' </summary>
    Private Sub S_Cal_5x_3wsv_z()
        If Dgw_5x_z3b.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 2, 3)
            If Dgw_5x_z3b.RowCount > 0 Then
                For j = 0 To Dgw_5x_z3b.RowCount - 1
                    Dim strNum As String = Dgw_5x_z3b.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = r_exist + 1
                    End If
                Next
            End If
            If r_exist = 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub

    ''' <summary>
    ''' Keeps candidates whose characters 3 to 5 appear in Dgw_5x_h3b.
    ''' </summary>
    Private Sub S_Cal_5x_3wsv_h()
        If Dgw_5x_h3b.RowCount = 0 Then Exit Sub
        Dim i, j As Integer
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim r_exist As Integer = 0
            Dim m_wha As String = Mid(D5x.Rows(i).Item(0), 3, 3)
            If Dgw_5x_h3b.RowCount > 0 Then
                For j = 0 To Dgw_5x_h3b.RowCount - 1
                    Dim strNum As String = Dgw_5x_h3b.Rows(j).Cells(1).Value
                    If m_wha = strNum Then
                        r_exist = r_exist + 1
                    End If
                Next
            End If
            If r_exist = 0 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
    End Sub


    ''' <summary>
    ''' Refills ComboBox3 from the fixed list below, after one blank item. Since Str_add(0) is also
    ''' empty, the box starts with two blank entries.
    ''' </summary>
    Private Sub S_5xZh_addItem()
        '添加数
        Dim Str_add() As String = {"", "AC值", "---------", _
                                   "五星跨", "中三跨", "三间跨", "---------", _
                                   "特跨和", "---------", "投注和", "投注合", "---------", _
                                   "大码和", "大码合", "小码和", "小码合", "---------", _
                                   "奇码和", "奇码合", "偶码和", "偶码合", "---------", _
                                   "质码和", "质码合", "合码和", "合码合", "---------", _
                                   "间距和", "间距合", "位积和", "位积合", "---------", _
                                   "重号数", "连号数", "连号组", "---------", _
                                   "向心指数", "对称指数", "聚合指数", "---------", _
                                   "同位波动指数", "综合复杂指数", "---------", _
                                   "散度", "偏度", "边距", "---------", _
                                   "号遗总值", "---------", _
                                   "中三聚波组合", "五星聚波组合"}
        ComboBox3.Items.Clear()
        ComboBox3.Items.Add("")
        ' With Custm = 0, only indices 0 to 47 of the 51 entries are added, which leaves out the
        ' last separator and the two entries after it. Any other Custm value adds all 51.
        If Custm = 0 Then
            For i = 0 To 47
                ComboBox3.Items.Add(Str_add(i))
            Next
        Else
            Dim n_len As Integer = Str_add.Length - 1
            For i = 0 To n_len
                ComboBox3.Items.Add(Str_add(i))
            Next
        End If
    End Sub

End Class
