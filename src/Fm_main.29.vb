' Filters the rows held in D2xzi using groups of pattern checkboxes. Each group function returns
' an array of its checkboxes. The matching s_cal/S_cal routine reads which boxes are checked and
' strips dashes from each row's first column. It then derives a pattern or class from the digits,
' and on a match it either deletes the row or, when that group's mode checkbox is checked, adds
' one to the row's second column. The 全/清 buttons set or clear a whole group through S_ComSet_Chk,
' each per-box CheckedChanged handler passes its group and mode checkbox to S_ComSet_ChkRC, and
' S_cln_2x_xt clears five groups at once.
Partial Public Class Fm_main
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Big/small filter: maps every digit of a row to 大 or 小 and acts on the row when the resulting
    ''' string equals the Text of any checked box in the F_2x_xt_dx group.
    ''' </summary>
    Private Sub s_cal_2x_dx()
        Dim tmp_cnt, i, j, k As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        Dim lar_small_grp As New Collection

        ' F_2x_xt_dx has no parameters, so F_2x_xt_dx(i) calls it and indexes the returned array;
        ' the checked boxes' captions become the set of wanted patterns.
        For i = 0 To F_2x_xt_dx.length - 1
            If F_2x_xt_dx(i).checked = True Then
                tmp_sum = tmp_sum + 1
                lar_small_grp.Add(F_2x_xt_dx(i).Text)
            End If
        Next i
        ' With no box checked the filter is off and D2xzi is left untouched.
        If tmp_sum = 0 Then Exit Sub

        tmp_str3 = ""
        tmp_str2 = ""
        tmp_str = ""
        ' Walking from the last row to the first lets Rows.Remove run without shifting rows that
        ' have not yet been visited; an empty table skips the loop.
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str2 = D2xzi.Rows(i).Item(0)
            tmp_str = ""
            ' Drops every "-" separator so only the digits remain, e.g. "3-7" becomes "37".
            For j = 1 To tmp_str2.Length
                If Mid(tmp_str2, j, 1) <> "-" Then
                    tmp_str = tmp_str + Mid(tmp_str2, j, 1)
                End If
            Next
            tmp_str3 = ""
            tmp_cnt = 0
            For j = 1 To tmp_str.Length
                ' Digits 5 to 9 give 大 and 0 to 4 give 小, so "37" yields "小大"; Val of a non-digit
                ' character returns 0 and therefore counts as 小.
                If Val(Mid(tmp_str, j, 1)) > 4 Then
                    tmp_str3 = tmp_str3 + "大"
                Else
                    tmp_str3 = tmp_str3 + "小"
                End If
            Next j
            ' Collection indexes start at 1, hence the 1 To Count range; a duplicate caption only
            ' raises tmp_cnt past 1, which acts the same as a single match.
            For j = 1 To lar_small_grp.Count
                If tmp_str3 = lar_small_grp.Item(j) Then
                    tmp_cnt = tmp_cnt + 1
                End If
            Next
            ' CheckBox418 chooses the action: unchecked deletes the matching row, checked keeps it
            ' and adds one to column 1, so repeated runs build up a hit count.
            If tmp_cnt > 0 Then
                If CheckBox418.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Each dx-group box forwards the group and CheckBox418, the same mode box that s_cal_2x_dx
    ''' reads.
    ''' </summary>
    Private Sub CheckBox422_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox422.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dx(), CheckBox418)

    End Sub
    Private Sub CheckBox419_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox419.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dx(), CheckBox418)

    End Sub

    Private Sub CheckBox423_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox423.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dx(), CheckBox418)

    End Sub

    Private Sub CheckBox426_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox426.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dx(), CheckBox418)

    End Sub
    '质合
    Private Function F_2x_xt_zh()
        ' Four boxes form the prime/composite group; only their checked state and captions are
        ' read, so their order here does not change the filter result.
        Dim tmplist(3) As System.Windows.Forms.CheckBox
        tmplist(0) = CheckBox410
        tmplist(1) = CheckBox412
        tmplist(2) = CheckBox411
        tmplist(3) = CheckBox415
        F_2x_xt_zh = tmplist
    End Function

    Private Sub Button78_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button78.Click
        ' The caption itself holds the toggle state: 全 checks the whole group (value 1) and flips
        ' to 清, 清 clears it (value 0) and flips back; any other caption does nothing.
        If Button78.Text = "全" Then
            S_ComSet_Chk(F_2x_xt_zh(), 1, 1000, 1000)
            Button78.Text = "清"
        ElseIf Button78.Text = "清" Then
            S_ComSet_Chk(F_2x_xt_zh(), 0, 1000, 1000)
            Button78.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Prime/composite filter: same flow as s_cal_2x_dx, but each digit is classed by F_zh_str and
    ''' the row acts under mode box CheckBox409.
    ''' </summary>
    Private Sub s_cal_2x_zh()
        Dim tmp_cnt, i, j, k As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        Dim lar_small_grp As New Collection

        For i = 0 To F_2x_xt_zh.length - 1
            If F_2x_xt_zh(i).checked = True Then
                tmp_sum = tmp_sum + 1
                lar_small_grp.Add(F_2x_xt_zh(i).Text)
            End If
        Next
        If tmp_sum = 0 Then Exit Sub

        tmp_str3 = ""
        tmp_str2 = ""
        tmp_str = ""
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str2 = D2xzi.Rows(i).Item(0)
            tmp_str = ""
            For j = 1 To tmp_str2.Length
                If Mid(tmp_str2, j, 1) <> "-" Then
                    tmp_str = tmp_str + Mid(tmp_str2, j, 1)
                End If
            Next j
            tmp_str3 = ""
            tmp_cnt = 0
            For j = 1 To tmp_str.Length()
                ' A result of 1 from F_zh_str gives 质; any other result gives 合, so "3-8" builds a
                ' two-character string of those marks.
                If F_zh_str(Mid(tmp_str, j, 1)) = 1 Then
                    tmp_str3 = tmp_str3 + "质"
                Else
                    tmp_str3 = tmp_str3 + "合"
                End If

            Next j
            For j = 1 To lar_small_grp.Count
                If tmp_str3 = lar_small_grp.Item(j) Then
                    tmp_cnt = tmp_cnt + 1
                End If
            Next j
            If tmp_cnt > 0 Then
                ' CheckBox409 unchecked removes the matching row; checked increments its column 1
                ' instead.
                If CheckBox409.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If

        Next


    End Sub

    ''' <summary>
    ''' The four prime/composite boxes all forward the same group and CheckBox409.
    ''' </summary>
    Private Sub CheckBox410_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox410.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_zh(), CheckBox409)

    End Sub

    Private Sub CheckBox412_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox412.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_zh(), CheckBox409)

    End Sub

    Private Sub CheckBox411_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox411.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_zh(), CheckBox409)

    End Sub


    Private Sub CheckBox415_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox415.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_zh(), CheckBox409)

    End Sub
    '012路
    Private Function F_2x_xt_012()
        ' Nine boxes make up the 012 group; as with the other caption-matched groups, only checked
        ' state and Text matter.
        Dim tmplist(8) As System.Windows.Forms.CheckBox
        tmplist(0) = CheckBox385
        tmplist(1) = CheckBox390
        tmplist(2) = CheckBox394
        tmplist(3) = CheckBox392
        tmplist(4) = CheckBox386
        tmplist(5) = CheckBox391
        tmplist(6) = CheckBox382
        tmplist(7) = CheckBox383
        tmplist(8) = CheckBox389
        F_2x_xt_012 = tmplist
    End Function


    Private Sub Button77_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button77.Click
        If Button77.Text = "全" Then
            S_ComSet_Chk(F_2x_xt_012(), 1, 1000, 1000)
            Button77.Text = "清"
        ElseIf Button77.Text = "清" Then
            S_ComSet_Chk(F_2x_xt_012(), 0, 1000, 1000)
            Button77.Text = "全"
        End If

    End Sub


    ''' <summary>
    ''' Remainder filter: turns each digit into its value Mod 3 and matches the resulting string
    ''' against the checked captions, with CheckBox381 as mode box.
    ''' </summary>
    Private Sub s_cal_2x_012()
        Dim tmp_cnt, i, j, k As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        Dim lar_small_grp As New Collection

        For i = 0 To F_2x_xt_012.length - 1
            If F_2x_xt_012(i).checked = True Then
                tmp_sum = tmp_sum + 1
                lar_small_grp.Add(F_2x_xt_012(i).Text)
            End If
        Next
        If tmp_sum = 0 Then Exit Sub

        tmp_str3 = ""
        tmp_str2 = ""
        tmp_str = ""
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str2 = D2xzi.Rows(i).Item(0)
            tmp_str = ""
            For j = 1 To tmp_str2.Length
                If Mid(tmp_str2, j, 1) <> "-" Then
                    tmp_str = tmp_str + Mid(tmp_str2, j, 1)
                End If
            Next j
            tmp_str3 = ""
            tmp_cnt = 0

            For j = 1 To tmp_str.Length()
                ' Worked case: "4-7" strips to "47"; 4 Mod 3 = 1 and 7 Mod 3 = 1, giving "11",
                ' while "09" gives "00". A non-digit reads as 0 and falls in the 0 branch.
                If Val(Mid(tmp_str, j, 1)) Mod 3 = 0 Then
                    tmp_str3 = tmp_str3 + "0"
                ElseIf Val(Mid(tmp_str, j, 1)) Mod 3 = 1 Then
                    tmp_str3 = tmp_str3 + "1"

                Else
                    tmp_str3 = tmp_str3 + "2"

                End If

            Next j
            For j = 1 To lar_small_grp.Count
                If tmp_str3 = lar_small_grp.Item(j) Then
                    tmp_cnt = tmp_cnt + 1
                End If
            Next j
            If tmp_cnt > 0 Then
                ' CheckBox381 decides between deleting the matching row and adding one to its
                ' column 1.
                If CheckBox381.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If

        Next


    End Sub

    ''' <summary>
    ''' Each of the nine 012 boxes forwards the same group and CheckBox381.
    ''' </summary>
    Private Sub CheckBox385_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox385.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox390_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox390.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox394_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox394.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox392_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox392.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox386_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox386.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox391_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox391.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox382_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox382.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox383_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox383.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub

    Private Sub CheckBox389_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox389.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_012(), CheckBox381)

    End Sub
    '大中小
    Private Function F_2x_xt_dzx()
        ' Nine boxes make up the 大中小 group used by s_cal_2x_dzx.
        Dim tmplist(8) As System.Windows.Forms.CheckBox
        tmplist(0) = CheckBox360
        tmplist(1) = CheckBox370
        tmplist(2) = CheckBox378
        tmplist(3) = CheckBox368
        tmplist(4) = CheckBox379
        tmplist(5) = CheckBox365
        tmplist(6) = CheckBox369
        tmplist(7) = CheckBox376
        tmplist(8) = CheckBox362
        F_2x_xt_dzx = tmplist
    End Function

    Private Sub Button76_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button76.Click
        If Button76.Text = "全" Then
            S_ComSet_Chk(F_2x_xt_dzx(), 1, 1000, 1000)
            Button76.Text = "清"
        ElseIf Button76.Text = "清" Then
            S_ComSet_Chk(F_2x_xt_dzx(), 0, 1000, 1000)
            Button76.Text = "全"
        End If

    End Sub
    ''' <summary>
    ''' Three-band filter with the same flow as the others; here tmp_str holds the raw cell,
    ''' tmp_str3 the dash-free digits and tmp_str2 the pattern.
    ''' </summary>
    Private Sub s_cal_2x_dzx()
        Dim tmp_cnt, i, j, k As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        Dim lar_small_grp As New Collection

        For i = 0 To F_2x_xt_dzx.length - 1
            If F_2x_xt_dzx(i).checked = True Then
                tmp_sum = tmp_sum + 1
                lar_small_grp.Add(F_2x_xt_dzx(i).Text)
            End If
        Next i
        If tmp_sum = 0 Then Exit Sub

        tmp_str2 = ""
        tmp_str = ""
        tmp_str3 = ""
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str = D2xzi.Rows(i).Item(0)
            tmp_str3 = ""
            For j = 1 To tmp_str.Length
                If Mid(tmp_str, j, 1) <> "-" Then
                    tmp_str3 = tmp_str3 + Mid(tmp_str, j, 1)
                End If
            Next j
            tmp_str2 = ""
            tmp_cnt = 0
            For j = 1 To tmp_str3.Length
                ' Digits 0 to 2 are 小, 7 to 9 are 大, and 3 to 6 are 中, so "2-5" becomes "25" and
                ' then "小中", and "8-3" gives "大中".
                If Val(Mid(tmp_str3, j, 1)) < 3 Then
                    tmp_str2 = tmp_str2 + "小"
                ElseIf Val(Mid(tmp_str3, j, 1)) > 6 Then
                    tmp_str2 = tmp_str2 + "大"
                Else
                    tmp_str2 = tmp_str2 + "中"
                End If
            Next j

            For j = 1 To lar_small_grp.Count
                If tmp_str2 = lar_small_grp.Item(j) Then
                    tmp_cnt = tmp_cnt + 1
                End If
            Next j

            If tmp_cnt > 0 Then
                ' Mode box CheckBox353: unchecked deletes the matching row, checked increments
                ' column 1.
                If CheckBox353.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' All nine 大中小 handlers forward the same group and CheckBox353.
    ''' </summary>
    Private Sub CheckBox360_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox360.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox370_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox370.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox378_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox378.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox368_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox368.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox379_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox379.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox365_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox365.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox369_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox369.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox376_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox376.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub

    Private Sub CheckBox362_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox362.CheckedChanged
        S_ComSet_ChkRC(F_2x_xt_dzx(), CheckBox353)

    End Sub
    ''' <summary>
    ''' Clears five checkbox groups by passing value 0 for each; the 全/清 button captions are not
    ''' touched here.
    ''' </summary>
    Private Sub S_cln_2x_xt()
        S_ComSet_Chk(F_2x_xt_jr(), 0, 1000, 1000)
        S_ComSet_Chk(F_2x_xt_dx(), 0, 1000, 1000)
        S_ComSet_Chk(F_2x_xt_zh(), 0, 1000, 1000)
        S_ComSet_Chk(F_2x_xt_012(), 0, 1000, 1000)
        S_ComSet_Chk(F_2x_xt_dzx(), 0, 1000, 1000)
    End Sub
    Private Sub Button94_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button94.Click
        S_cln_2x_xt()

    End Sub

    ''' <summary>
    ''' Link-kind group of five boxes; unlike the caption groups, position matters, because
    ''' S_cal_2x_link treats box j as selecting class j+1 from F_2x_cal_link.
    ''' </summary>
    Private Function F_2x_kind_link()
        Dim tmplist(4) As System.Windows.Forms.CheckBox
        tmplist(0) = CheckBox456
        tmplist(1) = CheckBox459
        tmplist(2) = CheckBox457
        tmplist(3) = CheckBox455
        tmplist(4) = CheckBox458
        F_2x_kind_link = tmplist
    End Function

    ''' <summary>
    ''' Order group of three boxes; box j selects the F_2x_cal_mx value j, so 0 is equal digits, 1
    ''' rising and 2 falling.
    ''' </summary>
    Private Function F_2x_kind_mx()
        Dim tmplist(2) As System.Windows.Forms.CheckBox
        tmplist(0) = CheckBox454
        tmplist(1) = CheckBox713
        tmplist(2) = CheckBox717
        F_2x_kind_mx = tmplist
    End Function

    ''' <summary>
    ''' Classes the first two characters of str by their difference d = first − second. Worked
    ''' values: "27" has d = −5, class 1; "34" gives 2; "43" gives 3; "35" gives 4; "53" gives 5;
    ''' "44" gives 0.
    ''' </summary>
    Private Function F_2x_cal_link(ByVal str As String)

        Dim tmp_firstnum, tmp_secondnum, ReturnValue As Integer
        ReturnValue = 0
        tmp_firstnum = Val(Mid(str, 1, 1))
        tmp_secondnum = Val(Mid(str, 2, 1))
        ' The |d| ≠ 9 test keeps the 0/9 pair out of class 1 so the following branches catch it:
        ' "09" (d = −9) becomes 2 and "90" (d = 9) becomes 3; a pair such as "08" (d = −8) stays
        ' in class 1.
        If Math.Abs(tmp_firstnum - tmp_secondnum) > 2 And Math.Abs(tmp_firstnum - tmp_secondnum) <> 9 Then
            ReturnValue = 1
        ElseIf (tmp_firstnum - tmp_secondnum = -1) Or (tmp_firstnum - tmp_secondnum = -9) Then
            ReturnValue = 2
        ElseIf (tmp_firstnum - tmp_secondnum = 1) Or (tmp_firstnum - tmp_secondnum = 9) Then
            ReturnValue = 3
        ElseIf tmp_firstnum - tmp_secondnum = -2 Then
            ReturnValue = 4
        ElseIf tmp_firstnum - tmp_secondnum = 2 Then
            ReturnValue = 5
        End If
        ' No return type is declared, so the Integer is returned as Object and callers compare it
        ' late-bound.
        F_2x_cal_link = ReturnValue
    End Function

    ''' <summary>
    ''' Compares only the first two characters: equal digits give 0, first smaller gives 1 ("27"),
    ''' first larger gives 2 ("72"); a missing second character reads as 0 through Val.
    ''' </summary>
    Private Function F_2x_cal_mx(ByVal str As String)

        Dim tmp_firstnum, tmp_secondnum, ReturnValue As Integer
        ReturnValue = 0
        tmp_firstnum = Val(Mid(str, 1, 1))
        tmp_secondnum = Val(Mid(str, 2, 1))
        If tmp_firstnum - tmp_secondnum = 0 Then
            ReturnValue = 0
        ElseIf tmp_firstnum - tmp_secondnum < 0 Then
            ReturnValue = 1
        ElseIf tmp_firstnum - tmp_secondnum > 0 Then
            ReturnValue = 2
        End If
        F_2x_cal_mx = ReturnValue
    End Function

    ''' <summary>
    ''' Same caption-driven 全/清 toggle, applied to the five link boxes.
    ''' </summary>
    Private Sub Button84_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button84.Click
        If Button84.Text = "全" Then
            S_ComSet_Chk(F_2x_kind_link(), 1, 1000, 1000)
            Button84.Text = "清"
        ElseIf Button84.Text = "清" Then
            S_ComSet_Chk(F_2x_kind_link(), 0, 1000, 1000)
            Button84.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Same caption-driven 全/清 toggle, applied to the three order boxes.
    ''' </summary>
    Private Sub Button374_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button374.Click
        If Button374.Text = "全" Then
            S_ComSet_Chk(F_2x_kind_mx(), 1, 1000, 1000)
            Button374.Text = "清"
        ElseIf Button374.Text = "清" Then
            S_ComSet_Chk(F_2x_kind_mx(), 0, 1000, 1000)
            Button374.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Link filter: unlike the caption-matched routines, it compares a numeric class from
    ''' F_2x_cal_link with the positions of checked boxes, so no caption collection is built.
    ''' </summary>
    Private Sub S_cal_2x_link()
        Dim i, j As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        ' Only the count of checked boxes is needed here, to skip the whole pass when none are
        ' checked.
        For i = 0 To F_2x_kind_link.length - 1
            If F_2x_kind_link(i).checked = True Then
                tmp_sum = tmp_sum + 1
            End If
        Next
        If tmp_sum = 0 Then Exit Sub

        tmp_str2 = ""
        tmp_str = ""
        tmp_str3 = ""

        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str = D2xzi.Rows(i).Item(0)
            tmp_str3 = ""
            For j = 1 To tmp_str.Length
                If Mid(tmp_str, j, 1) <> "-" Then
                    tmp_str3 = tmp_str3 + Mid(tmp_str, j, 1)
                End If
            Next j
            ' A Dim inside a loop body keeps its value between iterations in VB, which is why
            ' cal_sum is reset to 0 explicitly on every row.
            Dim cal_sum, cal_val As Integer
            cal_sum = 0
            ' Only the first two dash-free digits reach F_2x_cal_link; any further digits in the
            ' cell are ignored.
            cal_val = F_2x_cal_link(tmp_str3)
            For j = 0 To F_2x_kind_link.length - 1
                ' Box j matches class j+1, so class 0 (equal digits) can never match and such rows
                ' are always kept unchanged; cal_sum acts as a flag, set to 1 on any match.
                If F_2x_kind_link(j).checked = True And cal_val = j + 1 Then
                    cal_sum = 1
                End If
            Next j
            If cal_sum > 0 Then
                ' CheckBox453 is the link group's mode box: unchecked deletes, checked increments
                ' column 1.
                If CheckBox453.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Order filter: same flow as S_cal_2x_link, but the class from F_2x_cal_mx is matched directly
    ''' against box index j, and CheckBox719 is the mode box.
    ''' </summary>
    Private Sub S_cal_2x_mx()
        Dim i, j As Integer
        Dim tmp_sum As Integer = 0
        Dim tmp_str, tmp_str2, tmp_str3 As String
        For i = 0 To F_2x_kind_mx.length - 1
            If F_2x_kind_mx(i).checked = True Then
                tmp_sum = tmp_sum + 1
            End If
        Next
        If tmp_sum = 0 Then Exit Sub

        tmp_str2 = ""
        tmp_str = ""
        tmp_str3 = ""

        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            tmp_str = D2xzi.Rows(i).Item(0)
            tmp_str3 = ""
            For j = 1 To tmp_str.Length
                If Mid(tmp_str, j, 1) <> "-" Then
                    tmp_str3 = tmp_str3 + Mid(tmp_str, j, 1)
                End If
            Next j
            Dim cal_sum, cal_val As Integer
            cal_sum = 0
            cal_val = F_2x_cal_mx(tmp_str3)
            For j = 0 To F_2x_kind_mx.length - 1
                ' Here the box index equals the class, so checking the first box (index 0) selects
                ' rows whose two digits are equal, e.g. "5-5".
                If F_2x_kind_mx(j).checked = True And cal_val = j Then
                    cal_sum = 1
                End If
            Next j
            If cal_sum > 0 Then
                ' Unchecked CheckBox719 removes the matching row; checked keeps it and adds one to
                ' column 1.
                If CheckBox719.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(i))
                Else
                    D2xzi.Rows(i).Item(1) = D2xzi.Rows(i).Item(1) + 1
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' CheckBox454 is the first order box, so its handler forwards the order group with
    ''' CheckBox719.
    ''' </summary>
    Private Sub CheckBox454_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox454.CheckedChanged
        S_ComSet_ChkRC(F_2x_kind_mx(), CheckBox719)


    End Sub

    ''' <summary>
    ''' CheckBox459 belongs to the link group and forwards that group with CheckBox453.
    ''' </summary>
    Private Sub CheckBox459_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox459.CheckedChanged
        S_ComSet_ChkRC(F_2x_kind_link(), CheckBox453)

    End Sub

    ''' <summary>
    ''' CheckBox455, the fourth link box, forwards the link group with CheckBox453 as well.
    ''' </summary>
    Private Sub CheckBox455_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox455.CheckedChanged
        S_ComSet_ChkRC(F_2x_kind_link(), CheckBox453)

    End Sub

End Class
