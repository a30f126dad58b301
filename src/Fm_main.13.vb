' Handles this form's controls for a numbers grid and for five checkbox groups whose boxes stand
' for three-position patterns. Each group has a function that builds its CheckBox array on every
' call and a button that checks or clears the whole group while flipping its caption between "全"
' and "清". For four of the groups, a s_cal_* routine turns each digit of column 0 of every D3xzi
' row into one marker character. It then compares the resulting string with the Text of every
' checked box in that group. Depending on the group's Chk_rc_* box, a matching row is either
' removed from D3xzi or has its column 1 raised by one. Every CheckedChanged handler sends its
' whole group and that Chk_rc_* box to S_ComSet_ChkRC.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resets the numbers panel. Each of the three groups is passed to S_ComSet_Chk with 0, the
    ''' same mode the toggle buttons below use for "清". Both radio buttons are then unchecked and
    ''' the grid is emptied.
    ''' </summary>
    Private Sub Button207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button207.Click
        S_ComSet_Chk(F_cnums_free(), 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_tongcu(), 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_frc(), 0, 1000, 1000)
        Rad_num_sv.Checked = False
        Rad_num_del.Checked = False
        ' With the grid empty, CheckBox599 is disabled and unchecked. Btn_num_del_Click keeps the
        ' same rule: the box is enabled only while Dgw_nums has rows.
        Dgw_nums.RowCount = 0
        CheckBox599.Enabled = False
        CheckBox599.Checked = False
    End Sub

    ''' <summary>
    ''' Btn_num_add and Btn_num_releas share S_add_nums and differ only in the flag they pass: 0
    ''' here, 1 for the release button.
    ''' </summary>
    Private Sub Btn_num_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_num_add.Click
        S_add_nums(0)
    End Sub

    Private Sub Btn_num_releas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_num_releas.Click
        S_add_nums(1)
    End Sub

    ''' <summary>
    ''' Removes rows from Dgw_nums through the shared S_result_del_dgw with mode 1, then re-checks
    ''' the grid's row count.
    ''' </summary>
    Private Sub Btn_num_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_num_del.Click
        S_result_del_dgw(1, Dgw_nums)
        ' CheckBox599 is enabled only while rows remain. When the grid becomes empty it is also
        ' unchecked, so no checked state is left on a disabled box.
        If Dgw_nums.RowCount > 0 Then
            CheckBox599.Enabled = True
        Else
            CheckBox599.Enabled = False
            CheckBox599.Checked = False
        End If
    End Sub
    ''单双
    Private Function F_xt_jr()
        ' Builds the odd/even group of eight boxes. The index order matters, because s_cal_jr
        ' walks indexes 0 to 7, and S_ComSet_Chk and S_ComSet_ChkRC receive the array in this
        ' order. The function has no declared return type, so callers get an Object and reach
        ' CheckBox members by late binding.
        Dim rchk(7) As CheckBox
        rchk(0) = TP_cg_jr_qj
        rchk(1) = TP_cg_jr_jjr
        rchk(2) = TP_cg_jr_jrr
        rchk(3) = TP_cg_jr_jrj
        rchk(4) = TP_cg_jr_qr
        rchk(5) = TP_cg_jr_rjj
        rchk(6) = TP_cg_jr_rrj
        rchk(7) = TP_cg_jr_rjr

        Return rchk
    End Function
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The caption records the group's state. "全" checks every box through mode 1 and switches
        ' to "清"; "清" clears through mode 0 and switches back. Any other caption does nothing.
        If Button18.Text = "全" Then
            S_ComSet_Chk(F_xt_jr, 1, 1000, 1000)
            Button18.Text = "清"
        ElseIf Button18.Text = "清" Then
            S_ComSet_Chk(F_xt_jr, 0, 1000, 1000)
            Button18.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Filters D3xzi by the odd/even shape of each row's digits.
    ''' </summary>
    Private Sub s_cal_jr()
        Dim j As Integer
        Dim chk As Integer = 0
        Dim val1 As New Collection
        ' F_xt_jr(j) calls the function and then indexes the returned array, so each pass builds a
        ' fresh array of the same eight controls. The lowercase .checked and .text resolve by late
        ' binding. The loop is fixed at 0 to 7, which matches the eight entries F_xt_jr fills.
        For j = 0 To 7
            If F_xt_jr(j).checked = True Then
                chk = chk + 1
                ' The collection keeps the checked boxes' Text values exactly as shown, so a row
                ' pattern must equal the caption character for character to match.
                val1.Add(F_xt_jr(j).text)
            End If
        Next

        ' With no box checked the table is left untouched, so no rows are removed and no counters
        ' change.
        If chk = 0 Then Exit Sub
        Dim n As Integer
        Dim jl As Integer
        Dim i As Integer
        Dim s1 As String
        ' Rows are walked from last to first because a matching row may be removed inside the
        ' loop. Going forward, removing row j would shift the next row into index j and it would
        ' be skipped.
        For j = D3xzi.Rows.Count - 1 To 0 Step -1
            s1 = ""
            jl = 0
            ' Each character of column 0 adds one marker. A digit whose value is odd adds "奇"; any
            ' other character adds "偶", including a non-digit, because Val returns 0 for it. For
            ' example, "358" becomes "奇奇偶" (3 odd, 5 odd, 8 even).
            For i = 1 To D3xzi.Rows(j)(0).length
                If Val(Mid(D3xzi.Rows(j)(0), i, 1)) Mod 2 = 1 Then
                    s1 = s1 & "奇"
                Else
                    s1 = s1 & "偶"
                End If
            Next

            ' jl counts how many checked captions equal the row's pattern. Duplicate captions can
            ' push it past 1, but the test below only asks whether it is above 0.
            For n = 1 To val1.Count
                If s1 = val1.Item(n) Then jl = jl + 1
            Next
            If jl > 0 Then
                ' With Chk_rc_jr unchecked a matching row is deleted. When it is checked the row
                ' is kept and column 1 rises by exactly one, however many captions matched. Rows
                ' that match nothing are never changed.
                If Chk_rc_jr.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(j))
                Else
                    D3xzi.Rows(j)(1) = D3xzi.Rows(j)(1) + 1
                End If
            End If
        Next
    End Sub
    Private Sub TP_cg_jr_qj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_qj.CheckedChanged
        ' Every box in the odd/even group sends this identical call. Whichever box changed,
        ' S_ComSet_ChkRC receives the full group together with Chk_rc_jr, the box that decides
        ' between deleting and counting in s_cal_jr.
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_jjr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_jjr.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_jrr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_jrr.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_jrj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_jrj.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_qr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_qr.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_rjj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_rjj.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_rrj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_rrj.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub

    Private Sub TP_cg_jr_rjr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_jr_rjr.CheckedChanged
        S_ComSet_ChkRC(F_xt_jr, Chk_rc_jr)
    End Sub
    ''大小
    Private Function F_xt_dx()
        ' Builds the big/small group of eight boxes. s_cal_dx reads indexes 0 to 7 of this array,
        ' so the array must keep exactly eight entries.
        Dim rchk(7) As CheckBox
        rchk(0) = TP_cg_dx_qd
        rchk(1) = TP_cg_dx_ddx
        rchk(2) = TP_cg_dx_dxx
        rchk(3) = TP_cg_dx_dxd
        rchk(4) = TP_cg_dx_qx
        rchk(5) = TP_cg_dx_xdd
        rchk(6) = TP_cg_dx_xxd
        rchk(7) = TP_cg_dx_xdx

        Return rchk
    End Function
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Works the same way as Button18, but on the big/small group.
        If Button19.Text = "全" Then
            S_ComSet_Chk(F_xt_dx, 1, 1000, 1000)
            Button19.Text = "清"
        ElseIf Button19.Text = "清" Then
            S_ComSet_Chk(F_xt_dx, 0, 1000, 1000)
            Button19.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Filters D3xzi by the big/small shape of each row's digits, using the same collect, compare
    ''' and remove-or-count steps as s_cal_jr.
    ''' </summary>
    Private Sub s_cal_dx()
        Dim j As Integer
        Dim chk As Integer = 0
        Dim val1 As New Collection
        For j = 0 To 7
            If F_xt_dx(j).checked = True Then
                chk = chk + 1
                val1.Add(F_xt_dx(j).text)
            End If
        Next

        ' Nothing happens unless at least one big/small box is checked.
        If chk = 0 Then Exit Sub
        Dim n As Integer
        Dim jl As Integer
        Dim i As Integer
        Dim s1 As String
        Dim w As Integer
        ' This loop also runs backward so that rows removed inside it do not cause later rows to
        ' be skipped.
        For j = D3xzi.Rows.Count - 1 To 0 Step -1
            s1 = ""
            jl = 0
            For i = 1 To D3xzi.Rows(j)(0).length
                ' Digits 5 to 9 add "大" and digits 0 to 4 add "小". A non-digit reads as 0 and so
                ' counts as small. For example, "358" becomes "小大大".
                w = Val(Mid(D3xzi.Rows(j)(0), i, 1))
                If w > 4 Then
                    s1 = s1 & "大"
                Else
                    s1 = s1 & "小"
                End If
            Next

            For n = 1 To val1.Count
                If s1 = val1.Item(n) Then jl = jl + 1
            Next
            If jl > 0 Then
                ' The group's own Chk_rc_dx box chooses between deleting the row and adding one to
                ' column 1.
                If Chk_rc_dx.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(j))
                Else
                    D3xzi.Rows(j)(1) = D3xzi.Rows(j)(1) + 1
                End If
            End If
        Next
    End Sub
    Private Sub TP_cg_dx_qd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_qd.CheckedChanged
        ' All eight big/small handlers make this same call with the whole group and Chk_rc_dx.
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_ddx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_ddx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_dxx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_dxx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_dxd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_dxd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_qx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_qx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_xdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_xdd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_xxd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_xxd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub

    Private Sub TP_cg_dx_xdx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_dx_xdx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dx, Chk_rc_dx)
    End Sub
    ''质合
    Private Function F_xt_zh()
        ' Builds the eight boxes of the 质/合 group. s_cal_zh reads indexes 0 to 7 of this array.
        Dim rchk(7) As CheckBox
        rchk(0) = TP_cg_zh_qz
        rchk(1) = TP_cg_zh_zzh
        rchk(2) = TP_cg_zh_zhh
        rchk(3) = TP_cg_zh_zhz
        rchk(4) = TP_cg_zh_qh
        rchk(5) = TP_cg_zh_hzz
        rchk(6) = TP_cg_zh_hhz
        rchk(7) = TP_cg_zh_hzh

        Return rchk
    End Function
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Works the same way as Button18, but on the 质/合 group.
        If Button20.Text = "全" Then
            S_ComSet_Chk(F_xt_zh, 1, 1000, 1000)
            Button20.Text = "清"
        ElseIf Button20.Text = "清" Then
            S_ComSet_Chk(F_xt_zh, 0, 1000, 1000)
            Button20.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Filters D3xzi by a 质/合 pattern. Unlike the other routines, the decision for each character
    ''' is made by F_zh_str, not by arithmetic here.
    ''' </summary>
    Private Sub s_cal_zh()
        Dim j As Integer
        Dim chk As Integer = 0
        Dim val1 As New Collection
        For j = 0 To 7
            If F_xt_zh(j).checked = True Then
                chk = chk + 1
                val1.Add(F_xt_zh(j).text)
            End If
        Next

        ' No checked box means no filtering.
        If chk = 0 Then Exit Sub
        Dim n As Integer
        Dim jl As Integer
        Dim i As Integer
        Dim s1 As String
        Dim w1 As String
        ' The backward walk keeps removals inside the loop from causing rows to be skipped.
        For j = D3xzi.Rows.Count - 1 To 0 Step -1
            s1 = ""
            jl = 0
            For i = 1 To D3xzi.Rows(j)(0).length
                ' The character is passed to F_zh_str as a one-character string, not converted
                ' with Val first. Only a return value of exactly 1 adds "质"; every other result
                ' adds "合".
                w1 = Mid(D3xzi.Rows(j)(0), i, 1)
                If F_zh_str(w1) = 1 Then ''质数
                    s1 = s1 & "质"
                Else
                    s1 = s1 & "合"
                End If
            Next

            For n = 1 To val1.Count
                If s1 = val1.Item(n) Then jl = jl + 1
            Next
            If jl > 0 Then
                ' Chk_rc_zh decides whether a matching row is deleted or has column 1 raised by
                ' one.
                If Chk_rc_zh.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(j))
                Else
                    D3xzi.Rows(j)(1) = D3xzi.Rows(j)(1) + 1
                End If
            End If
        Next
    End Sub
    Private Sub TP_cg_zh_qz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_qz.CheckedChanged
        ' All eight 质/合 handlers make this same call with the whole group and Chk_rc_zh.
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_zzh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_zzh.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_zhh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_zhh.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_zhz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_zhz.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_qh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_qh.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_hzz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_hzz.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_hhz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_hhz.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub

    Private Sub TP_cg_zh_hzh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cg_zh_hzh.CheckedChanged
        S_ComSet_ChkRC(F_xt_zh, Chk_rc_zh)
    End Sub
    ''012
    Private Function F_xt_012()
        ' Builds the remainder-pattern group of 27 boxes, indexes 0 to 26. s_cal_012 takes its
        ' loop bound from this array's length, so boxes added here are included in filtering
        ' automatically.
        Dim rchk(26) As CheckBox
        rchk(0) = TP_k012_0_000
        rchk(1) = TP_k012_0_001
        rchk(2) = TP_k012_0_011
        rchk(3) = TP_k012_0_012
        rchk(4) = TP_k012_0_010
        rchk(5) = TP_k012_0_002
        rchk(6) = TP_k012_0_022
        rchk(7) = TP_k012_0_021
        rchk(8) = TP_k012_0_020
        rchk(9) = TP_k012_1_111
        rchk(10) = TP_k012_1_110
        rchk(11) = TP_k012_1_100
        rchk(12) = TP_k012_1_102
        rchk(13) = TP_k012_1_101
        rchk(14) = TP_k012_1_112
        rchk(15) = TP_k012_1_122
        rchk(16) = TP_k012_1_120
        rchk(17) = TP_k012_1_121
        rchk(18) = TP_k012_2_222
        rchk(19) = TP_k012_2_220
        rchk(20) = TP_k012_2_211
        rchk(21) = TP_k012_2_201
        rchk(22) = TP_k012_2_212
        rchk(23) = TP_k012_2_200
        rchk(24) = TP_k012_2_221
        rchk(25) = TP_k012_2_210
        rchk(26) = TP_k012_2_202

        Return rchk
    End Function
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Works the same way as Button18, but on the 27 remainder boxes.
        If Button23.Text = "全" Then
            S_ComSet_Chk(F_xt_012, 1, 1000, 1000)
            Button23.Text = "清"
        ElseIf Button23.Text = "清" Then
            S_ComSet_Chk(F_xt_012, 0, 1000, 1000)
            Button23.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Filters D3xzi by each digit's remainder when divided by 3. It uses the same collect, compare
    ''' and remove-or-count steps as the other groups.
    ''' </summary>
    Private Sub s_cal_012()
        Dim j As Integer
        Dim chk As Integer = 0
        Dim val1 As New Collection
        ' Each evaluation of F_xt_012.length, and each F_xt_012(j), builds a new array of the same
        ' 27 controls. Length minus one gives 26 as the last index.
        For j = 0 To F_xt_012.length - 1
            If F_xt_012(j).checked = True Then
                chk = chk + 1
                val1.Add(F_xt_012(j).text)
            End If
        Next

        ' If none of the 27 boxes is checked, the table stays as it is.
        If chk = 0 Then Exit Sub
        Dim n As Integer
        Dim jl As Integer
        Dim i As Integer
        Dim s1 As String
        Dim w As Integer
        ' The backward walk again keeps removals from causing later rows to be skipped.
        For j = D3xzi.Rows.Count - 1 To 0 Step -1
            s1 = ""
            jl = 0
            For i = 1 To D3xzi.Rows(j)(0).length
                ' Each digit becomes its remainder as text, "0", "1" or "2". For example, "358"
                ' gives 3 mod 3 = 0, 5 mod 3 = 2 and 8 mod 3 = 2, so the pattern is "022". A
                ' non-digit reads as 0 and adds "0".
                w = Val(Mid(D3xzi.Rows(j)(0), i, 1))
                If w Mod 3 = 0 Then
                    s1 = s1 & "0"
                ElseIf w Mod 3 = 1 Then
                    s1 = s1 & "1"
                Else
                    s1 = s1 & "2"
                End If
            Next

            ' A row matches only when a checked box's Text equals this digit string exactly.
            For n = 1 To val1.Count
                If s1 = val1.Item(n) Then jl = jl + 1
            Next
            If jl > 0 Then
                ' Chk_rc_012 chooses between deleting a matching row and adding one to its column
                ' 1.
                If Chk_rc_012.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(j))
                Else
                    D3xzi.Rows(j)(1) = D3xzi.Rows(j)(1) + 1
                End If
            End If
        Next

    End Sub
    Private Sub TP_k012_0_000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_000.CheckedChanged
        ' All 27 remainder handlers make this same call with the whole group and Chk_rc_012.
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_001_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_001.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_011_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_011.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_012_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_012.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_010.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_002_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_002.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_022_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_022.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_021_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_021.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_0_020_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_0_020.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_111_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_111.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_110.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_100.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_102.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_101.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_112_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_112.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_122_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_122.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_120_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_120.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_1_121_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_1_121.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_222_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_222.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_220_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_220.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_211_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_211.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_201.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_212_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_212.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_200.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_221_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_221.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_210_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_210.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub

    Private Sub TP_k012_2_202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_k012_2_202.CheckedChanged
        S_ComSet_ChkRC(F_xt_012, Chk_rc_012)
    End Sub
    '' 大中小 
    Private Function F_xt_dzx()
        ' Builds the 大中小 group of 27 boxes. This array is used only by Button24's check-all and
        ' clear toggle.
        Dim rchk(26) As CheckBox
        rchk(0) = tp_ddd
        rchk(1) = tp_ddz
        rchk(2) = tp_ddx
        rchk(3) = tp_dzd
        rchk(4) = tp_dzz
        rchk(5) = tp_dzx
        rchk(6) = tp_dxd
        rchk(7) = tp_dxz
        rchk(8) = tp_dxx
        rchk(9) = tp_zdd
        rchk(10) = tp_zdz
        rchk(11) = tp_zdx
        rchk(12) = tp_zzd
        rchk(13) = tp_zzz
        rchk(14) = tp_zzx
        rchk(15) = tp_zxd
        rchk(16) = tp_zxz
        rchk(17) = tp_zxx
        rchk(18) = tp_xdd
        rchk(19) = tp_xdz
        rchk(20) = tp_xdx
        rchk(21) = tp_xzd
        rchk(22) = tp_xzz
        rchk(23) = tp_xzx
        rchk(24) = tp_xxd
        rchk(25) = tp_xxz
        rchk(26) = tp_xxx

        Return rchk
    End Function
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Same caption-driven toggle as Button18. "全" checks all 27 boxes and "清" clears them.
        If Button24.Text = "全" Then
            S_ComSet_Chk(F_xt_dzx, 1, 1000, 1000)
            Button24.Text = "清"
        ElseIf Button24.Text = "清" Then
            S_ComSet_Chk(F_xt_dzx, 0, 1000, 1000)
            Button24.Text = "全"
        End If
    End Sub

End Class
