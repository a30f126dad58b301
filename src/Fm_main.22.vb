' Keeps two grids of filter conditions and applies them to the candidate table D3xzi. S_add_dzu
' and S_add_wpipei check the form inputs, then append a row or overwrite the first selected row,
' pass the grid to KFun.S_Delrepeat_dgw, and enable the grid's mode checkbox (CheckBox601 or
' CheckBox600) only while the grid has rows. S_cal_danzu and s_cal_wpipei walk D3xzi from the end,
' count how many condition rows each candidate triggers, and then either remove the candidate or
' add 1 to its second column, depending on that checkbox. F_wpipei, F_wpipei_rc and F_wpipei_selcw
' return fixed control arrays that the other methods index by position. The digit-block buttons
' refill or clear ten buttons and then call S_sel_wpipei so the allowed position counts follow the
' selection.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' s selects the action: 0 appends a row and 1 overwrites the first selected row. Any other
    ''' value changes no row but still runs the duplicate pass and the checkbox refresh at the end.
    ''' </summary>
    Private Sub S_add_dzu(ByVal s As Integer)
        Dim i As Integer
        Dim s_c As String
        Dim con_v(2) As String
        '-----------------
        If Tbx_fj1_0.Text = Nothing Then
            ' In VB, comparing a String with Nothing using = is also true for an empty string, so
            ' blank A-group text stops here.
            KFun.S_MsgA("请在‘A’组中录入号码！")
            Exit Sub
        End If
        s_c = ""
        ' Checked is Boolean, so comparing it with 0 tests for False. RadioButton47 gives mode "K"
        ' and RadioButton48 gives "D"; with neither checked, nothing is added.
        If RadioButton47.Checked = 0 And RadioButton48.Checked = 0 Then
            KFun.S_MsgA("请选择过滤方式！")
            Exit Sub
        Else
            If RadioButton47.Checked = True Then
                s_c = "K"
            Else
                s_c = "D"
            End If
        End If
        '----------------
        If s = 0 Then
            Dim vals As String
            vals = ""
            If Dgw_danzu.RowCount > 0 Then
                For i = Dgw_danzu.RowCount - 1 To 0 Step -1
                    vals = ""
                    ' Column 0 holds the sequence number passed first to Rows.Add, so it is left
                    ' out of the key. An existing row 2 with cells "13", "", "D" gives "13||D|",
                    ' which equals new input "13", "" in mode D.
                    For j As Integer = 1 To Dgw_danzu.ColumnCount - 1
                        If Dgw_danzu.Rows(i).Cells(j).Value = Nothing Then
                            vals = vals & "|"
                        Else
                            vals = vals & Dgw_danzu.Rows(i).Cells(j).Value & "|"
                        End If
                    Next
                    ' The duplicate key is the condition cells joined in column order, each
                    ' followed by "|". An empty cell adds only "|".
                    If vals = Tbx_fj1_0.Text & "|" & Tbx_fj1_1.Text & "|" & s_c & "|" Then
                        KFun.S_MsgA("已有相同条件,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            '-------------------加入DGW
            Dgw_danzu.Rows.Add(Dgw_danzu.RowCount + 1, Tbx_fj1_0.Text, Tbx_fj1_1.Text, s_c)

            '----------------
        ElseIf s = 1 Then
            If Dgw_danzu.RowCount = 0 Then
                KFun.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                Exit Sub
            End If
            Dim topi As Integer
            topi = -1
            ' Only the lowest-index selected row is overwritten, and its column 0 number stays as
            ' it was. Replacement does not run the duplicate-key check that adding runs.
            For i = 0 To Dgw_danzu.RowCount - 1
                If Dgw_danzu.Rows(i).Selected = True Then
                    topi = i
                    Exit For
                End If
            Next
            If topi = -1 Then
                KFun.S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            Else
                Dgw_danzu.Rows.Item(topi).Cells(1).Value = Tbx_fj1_0.Text
                Dgw_danzu.Rows.Item(topi).Cells(2).Value = Tbx_fj1_1.Text
                Dgw_danzu.Rows.Item(topi).Cells(3).Value = s_c
            End If
        End If
        '-------------------
        KFun.S_Delrepeat_dgw(Dgw_danzu)
        ' CheckBox601 switches S_cal_danzu between removing and marking candidates. It is disabled
        ' and cleared when the grid is empty, so an empty grid never leaves marking switched on.
        If Dgw_danzu.RowCount > 0 Then
            CheckBox601.Enabled = True
        Else
            CheckBox601.Enabled = False
            CheckBox601.Checked = False
        End If
        '-------------------
    End Sub
    ''' <summary>
    ''' For each candidate, k counts the condition rows it triggers. sel_num collects the texts of
    ''' the checked F_danzu_rc boxes and lists the allowed values of k. If sel_num is empty, any k
    ''' above 0 rejects the candidate.
    ''' </summary>
    Private Sub S_cal_danzu() '单注过滤计算
        If Dgw_danzu.RowCount = 0 Then
            Exit Sub
        End If
        '-----------
        Dim i, j As Integer
        Dim m, k As Integer
        Dim sel_num, sel_d3x, sel_msg As String
        '-----------
        sel_num = ""
        sel_d3x = ""
        m = F_danzu_rc.length - 1
        For i = 0 To m
            If F_danzu_rc(i).checked = True Then
                sel_num = sel_num & F_danzu_rc(i).text
            End If
        Next
        '-----------
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            ' Rows are visited from last to first, so removing row i does not shift the rows still
            ' to visit. Column 0 holds the candidate string, and column 1 is the counter raised in
            ' marking mode.
            sel_d3x = D3xzi.Rows(i)(0)
            sel_msg = 0
            k = 0
            For j = 0 To Dgw_danzu.RowCount - 1

                Dim valcp As String
                Dim vald As String
                Dim valk As String
                Dim bothcp As Integer
                Dim dcp As Integer
                Dim kcp As Integer
                Dim a, b, s As Integer
                '-------
                valcp = Dgw_danzu.Rows(j).Cells(1).Value
                vald = Dgw_danzu.Rows(j).Cells(2).Value
                valk = Dgw_danzu.Rows(j).Cells(3).Value
                '------
                bothcp = 0
                dcp = 0
                kcp = 0
                '-----------
                s = sel_d3x.Length
                ' Cell 1 sets dcp and cell 2 sets kcp, each to 1 when any character of the
                ' candidate appears anywhere in that cell. Position is ignored. Candidate "123"
                ' with cells "15" and "9" gives dcp = 1 from the '1' and kcp = 0.
                For a = 1 To s
                    '--
                    m = valcp.Length
                    For b = 1 To m
                        If Mid(sel_d3x, a, 1) = Mid(valcp, b, 1) Then
                            dcp = 1
                        End If
                    Next
                    '--
                    m = vald.Length
                    For b = 1 To m
                        If Mid(sel_d3x, a, 1) = Mid(vald, b, 1) Then
                            kcp = 1
                        End If
                    Next
                Next
                ' bothcp is 2 only when the candidate shares a character with both cells. A "D"
                ' row is counted in that case, and a "K" row in every other case. In the "123"
                ' example bothcp is 1, so only a "K" row would be counted. Rows with any other
                ' mode text are never counted.
                bothcp = dcp + kcp
                If valk = "D" Then
                    If bothcp = 2 Then
                        k = k + 1
                    End If
                ElseIf valk = "K" Then
                    If bothcp <> 2 Then
                        k = k + 1
                    End If
                End If
            Next
            '---------------------
            If sel_num = Nothing Then
                ' With no allowed counts selected, a candidate that triggers at least one row is
                ' marked when CheckBox601 is checked and removed otherwise.
                If k > 0 Then
                    If CheckBox601.Checked = True Then
                        D3xzi.Rows(i)(1) += 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If

                End If
            Else
                Dim sel_kin, sel_win As Integer
                sel_kin = 0
                sel_win = 0

                ' k is kept only if its decimal text equals one of the single characters in
                ' sel_num. For example, with boxes "0" and "1" checked, k = 2 is rejected. A count
                ' of 10 or more has two characters, so it never matches.
                m = sel_num.Length
                For j = 1 To m
                    If k.ToString = Mid(sel_num, j, 1) Then
                        sel_win = 1
                    End If
                Next
                '-----
                If sel_win = 0 Then
                    If CheckBox601.Checked = True Then
                        D3xzi.Rows(i)(1) += 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If
                End If
            End If

        Next
    End Sub
    Private Sub Button190_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button190.Click
        ' The caption records the state: "全" checks every F_danzu_rc box and then shows "清", and
        ' "清" unchecks them and shows "全" again.
        If Button190.Text = "全" Then
            KFun.S_ComSet_Chk(F_danzu_rc, 1, 1000, 1000)
            Button190.Text = "清"
        ElseIf Button190.Text = "清" Then
            KFun.S_ComSet_Chk(F_danzu_rc, 0, 1000, 1000)
            Button190.Text = "全"
        End If

    End Sub

    Private Sub Button191_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button191.Click
        Tbx_fj1_0.Text = ""
        KFun.S_ComSet_Chk(F_danzu_rc, 0, 1000, 1000)
        ' Setting RowCount to 0 clears every condition row. Both radio buttons and CheckBox601 are
        ' then reset, so the next add must choose a mode again.
        Dgw_danzu.RowCount = 0
        RadioButton47.Checked = 0
        RadioButton48.Checked = 0
        CheckBox601.Enabled = False
        CheckBox601.Checked = False
    End Sub

    Private Sub Button193_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button193.Click
        ' Add and replace share S_add_dzu; the argument picks the branch.
        S_add_dzu(0)
    End Sub

    Private Sub Button192_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button192.Click
        S_add_dzu(1)
    End Sub

    Private Sub Button189_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button189.Click
        ' CheckBox601 is refreshed after the deletion in the same way S_add_dzu does, so that an
        ' empty grid disables marking.
        S_result_del_dgw(1, Dgw_danzu)
        If Dgw_danzu.RowCount > 0 Then
            CheckBox601.Enabled = True
        Else
            CheckBox601.Enabled = False
            CheckBox601.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Returns a new array of 30 buttons on each call. Indexes 0–9, 10–19 and 20–29 are the three
    ''' position blocks, used in order as candidate characters 1, 2 and 3. The function has no
    ''' declared return type, so callers index the result late-bound.
    ''' </summary>
    Private Function F_wpipei()
        Dim qq(29) As Button
        qq(0) = Btn_p_b0
        qq(1) = Btn_p_b1
        qq(2) = Btn_p_b2
        qq(3) = Btn_p_b3
        qq(4) = Btn_p_b4
        qq(5) = Btn_p_b5
        qq(6) = Btn_p_b6
        qq(7) = Btn_p_b7
        qq(8) = Btn_p_b8
        qq(9) = Btn_p_b9
        qq(10) = Btn_p_s0
        qq(11) = Btn_p_s1
        qq(12) = Btn_p_s2
        qq(13) = Btn_p_s3
        qq(14) = Btn_p_s4
        qq(15) = Btn_p_s5
        qq(16) = Btn_p_s6
        qq(17) = Btn_p_s7
        qq(18) = Btn_p_s8
        qq(19) = Btn_p_s9
        qq(20) = Btn_p_g0
        qq(21) = Btn_p_g1
        qq(22) = Btn_p_g2
        qq(23) = Btn_p_g3
        qq(24) = Btn_p_g4
        qq(25) = Btn_p_g5
        qq(26) = Btn_p_g6
        qq(27) = Btn_p_g7
        qq(28) = Btn_p_g8
        qq(29) = Btn_p_g9
        F_wpipei = qq
    End Function
    ''' <summary>
    ''' The texts of these five checkboxes list which counts of triggered rows s_cal_wpipei accepts.
    ''' </summary>
    Private Function F_wpipei_rc()
        Dim rc(4) As CheckBox
        rc(0) = CheckBox503
        rc(1) = CheckBox496
        rc(2) = CheckBox494
        rc(3) = CheckBox277
        rc(4) = CheckBox275
        F_wpipei_rc = rc
    End Function
    ''' <summary>
    ''' Index n of these four checkboxes can be enabled only when at least n positions have a
    ''' selection (see S_sel_wpipei). Their texts are the digits compared with the number of
    ''' matching positions.
    ''' </summary>
    Private Function F_wpipei_selcw()
        Dim asrc(3) As CheckBox
        asrc(0) = TP_samew0
        asrc(1) = TP_samew1
        asrc(2) = TP_samew2
        asrc(3) = TP_samew3
        F_wpipei_selcw = asrc
    End Function
    ''' <summary>
    ''' Builds one position condition. ckm holds the HotPink digits of each block, a block with none
    ''' becomes "*" (no constraint), sel_num lists the accepted match counts, and sel_kin holds the
    ''' mode. For example, pink 1 and 5 in the first block only gives "15", "*", "*".
    ''' </summary>
    Private Sub S_add_wpipei(ByVal s As Integer)
        Dim sel_num, sel_kin, s_c, rtn As String
        Dim gs As Integer
        Dim ckm(2) As String

        gs = 0
        sel_num = ""
        sel_kin = ""
        rtn = ""
        For i As Integer = 0 To 9
            ' A HotPink BackColor marks a selected digit button. ckm entries start as Nothing, and
            ' concatenating onto Nothing acts like concatenating onto an empty string.
            If F_wpipei(i).BackColor = Color.HotPink Then
                ckm(0) = ckm(0) & F_wpipei(i).text
            End If
            If F_wpipei(i + 10).BackColor = Color.HotPink Then
                ckm(1) = ckm(1) & F_wpipei(i + 10).text
            End If
            If F_wpipei(i + 20).BackColor = Color.HotPink Then
                ckm(2) = ckm(2) & F_wpipei(i + 20).text
            End If
        Next
        '---undefine
        For i As Integer = 0 To ckm.Length - 1
            ' Nothing and "" both satisfy this test, so an empty block becomes "*". Three "*"
            ' entries mean no digit was chosen anywhere, and the condition is rejected.
            If ckm(i) = Nothing Then
                ckm(i) = "*"
            End If
        Next
        '---count undefine
        For i As Integer = 0 To ckm.Length - 1
            If ckm(i) = "*" Then
                gs = gs + 1
            End If
        Next
        '------------
        If gs = 3 Then
            KFun.S_MsgA("请至少在一个位上选择号码！")
            Exit Sub
        End If
        '----------
        For j As Integer = 0 To F_wpipei_selcw.length - 1 Step 1
            If F_wpipei_selcw(j).checked = True Then
                sel_num = sel_num & F_wpipei_selcw(j).text
            End If
        Next
        '--------
        If sel_num = "" Then
            KFun.S_MsgA("请至少指定一个出位数！")
            Exit Sub
        End If
        '--------
        If RadioButton45.Checked = 0 And RadioButton46.Checked = 0 Then
            KFun.S_MsgA("请指定一种过滤方式！")
            Exit Sub
        Else
            If RadioButton45.Checked = True Then
                sel_kin = "K"
            ElseIf RadioButton46.Checked = True Then
                sel_kin = "D"
            End If
        End If
        '----------------
        If s = 0 Then
            Dim vals As String
            vals = ""
            If Dgw_duangw.RowCount > 0 Then
                For i As Integer = Dgw_duangw.RowCount - 1 To 0 Step -1
                    vals = ""
                    For j As Integer = 1 To Dgw_duangw.ColumnCount - 1
                        vals = vals & Dgw_duangw.Rows(i).Cells(j).Value & "|"
                    Next
                    ' The duplicate key is the row cells joined in column order, each followed by
                    ' "|", compared with the new entry joined the same way.
                    If vals = ckm(0) & "|" & ckm(1) & "|" & ckm(2) & "|" & sel_num & "|" & sel_kin & "|" Then
                        KFun.S_MsgA("已有相同条件,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            '-------------------加入DGW
            Dgw_duangw.Rows.Add(Dgw_duangw.RowCount + 1, ckm(0), ckm(1), ckm(2), sel_num, sel_kin)

            '----------------
        ElseIf s = 1 Then
            If Dgw_duangw.RowCount = 0 Then
                KFun.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                Exit Sub
            End If
            Dim topi As Integer
            topi = -1
            ' Same rule as the single-condition grid: the first selected row from the top is
            ' overwritten, with no duplicate-key check.
            For i As Integer = 0 To Dgw_duangw.RowCount - 1
                If Dgw_duangw.Rows(i).Selected = True Then
                    topi = i
                    Exit For
                End If
            Next
            If topi = -1 Then
                KFun.S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            Else
                Dgw_duangw.Rows.Item(topi).Cells(1).Value = ckm(0)
                Dgw_duangw.Rows.Item(topi).Cells(2).Value = ckm(1)
                Dgw_duangw.Rows.Item(topi).Cells(3).Value = ckm(2)
                Dgw_duangw.Rows.Item(topi).Cells(4).Value = sel_num
                Dgw_duangw.Rows.Item(topi).Cells(5).Value = sel_kin
            End If
        End If
        '-------------------
        KFun.S_Delrepeat_dgw(Dgw_duangw)
        If Dgw_duangw.RowCount > 0 Then
            CheckBox600.Enabled = True
        Else
            CheckBox600.Enabled = False
            CheckBox600.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' j is the number of blocks that have at least one pink button, from 0 to 3. Boxes 0 through j
    ''' are enabled, and the ones above j are disabled and unchecked. For example, two active blocks
    ''' enable boxes 0–2 and clear box 3, and j = 0 clears all four.
    ''' </summary>
    Private Sub S_sel_wpipei()
        Dim i, j As Integer
        Dim num(2) As Integer
        Dim s As Integer
        s = 0
        num(0) = 0
        num(1) = 0
        num(2) = 0
        For i = 0 To 9
            If F_wpipei(i).BackColor = Color.HotPink Then
                num(0) = 1
            End If
            If F_wpipei(i + 10).BackColor = Color.HotPink Then
                num(1) = 1
            End If
            If F_wpipei(i + 20).BackColor = Color.HotPink Then
                num(2) = 1
            End If
        Next
        '---------------
        j = num(0) + num(1) + num(2)
        If j = 0 Then
            For i = 0 To F_wpipei_selcw.length - 1
                F_wpipei_selcw(i).enabled = False
                F_wpipei_selcw(i).checked = False
            Next
        Else
            s = j
            ' When j is 3 this enables all four boxes, and the j < 3 block below is skipped
            ' because no box lies above index 3.
            For i = 0 To s
                F_wpipei_selcw(i).enabled = True
            Next
            '-----
            If j < 3 Then
                For i = s + 1 To F_wpipei_selcw.length - 1
                    F_wpipei_selcw(i).enabled = False
                    F_wpipei_selcw(i).checked = False
                Next
            End If
        End If
    End Sub
    Private Sub s_cal_wpipei()
        If Dgw_duangw.RowCount = 0 Then
            Exit Sub
        End If

        '-------
        Dim i, j As Integer
        Dim sel_num, num_win As String
        Dim m, k As Integer
        sel_num = ""
        num_win = ""
        '----------
        For i = 0 To F_wpipei_rc.length - 1
            If F_wpipei_rc(i).checked = True Then
                sel_num = sel_num & F_wpipei_rc(i).text
            End If
        Next
        '----------
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            num_win = D3xzi.Rows(i)(0)
            m = 0
            k = 0
            For j = 0 To Dgw_duangw.RowCount - 1
                Dim Dgw_b, Dgw_t, Dgw_g, Dgw_z, Dgw_k As String
                Dim bcp, scp, gcp As Integer
                Dim a, b As Integer
                Dim ResultCP As Integer
                Dim Win_CP As Integer

                '-------
                Win_CP = 0
                bcp = 0
                scp = 0
                gcp = 0
                ResultCP = 0
                '-------
                Dgw_b = Dgw_duangw.Rows(j).Cells(1).Value
                Dgw_t = Dgw_duangw.Rows(j).Cells(2).Value
                Dgw_g = Dgw_duangw.Rows(j).Cells(3).Value
                Dgw_z = Dgw_duangw.Rows(j).Cells(4).Value
                Dgw_k = Dgw_duangw.Rows(j).Cells(5).Value
                '---------bg
                If Dgw_b <> "*" Then
                    a = Dgw_b.Length
                    For b = 1 To a
                        If Mid(Dgw_b, b, 1) = Mid(num_win, 1, 1) Then
                            bcp = 1
                            Exit For
                        End If
                    Next
                End If
                '---------bt
                If Dgw_t <> "*" Then
                    a = Dgw_t.Length
                    For b = 1 To a
                        If Mid(Dgw_t, b, 1) = Mid(num_win, 2, 1) Then
                            scp = 1
                            Exit For
                        End If
                    Next
                End If
                If Dgw_g <> "*" Then
                    a = Dgw_g.Length
                    For b = 1 To a
                        If Mid(Dgw_g, b, 1) = Mid(num_win, 3, 1) Then
                            gcp = 1
                            Exit For
                        End If
                    Next
                End If
                '--------------
                ResultCP = bcp + scp + gcp
                a = Dgw_z.Length
                For b = 1 To a
                    If ResultCP.ToString = Mid(Dgw_z, b, 1) Then
                        Win_CP = 1
                    End If
                Next
                '-----------------------------
                If Dgw_k = "K" Then
                    If Win_CP = 0 Then
                        m = m + 1
                    End If
                ElseIf Dgw_k = "D" Then
                    If Win_CP > 0 Then
                        m = m + 1
                    End If
                End If
            Next
            '----------
            If sel_num = Nothing Then
                If m > 0 Then
                    If CheckBox600.Checked = True Then
                        D3xzi.Rows(i)(1) += 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If

                End If
            Else
                Dim sel_kin, sel_win, a As Integer
                sel_kin = 0
                sel_win = 0

                ' m is kept only if its single-digit text appears in sel_num. A count of 10 or
                ' more never matches a single character.
                a = sel_num.Length
                For j = 1 To a
                    If m.ToString = Mid(sel_num, j, 1) Then
                        sel_win = 1
                    End If
                Next
                '-----
                If sel_win = 0 Then
                    If CheckBox600.Checked = True Then
                        D3xzi.Rows(i)(1) += 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(i))
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub Btn_selpp_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_selpp_b.Click
        ' Fills or clears the first block (indexes 0–9) and flips the caption. S_sel_wpipei then
        ' re-enables the position-count boxes to match the new selection.
        If Btn_selpp_b.Text = "全" Then
            KFun.S_ComSet_Btn(F_wpipei, 1, 0, 9)
            Btn_selpp_b.Text = "清"
        ElseIf Btn_selpp_b.Text = "清" Then
            KFun.S_ComSet_Btn(F_wpipei, 0, 0, 9)
            Btn_selpp_b.Text = "全"
        End If
        S_sel_wpipei()
    End Sub

    Private Sub Btn_selpp_s_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_selpp_s.Click
        ' Same toggle for the second block, indexes 10–19.
        If Btn_selpp_s.Text = "全" Then
            KFun.S_ComSet_Btn(F_wpipei, 1, 10, 19)
            Btn_selpp_s.Text = "清"
        ElseIf Btn_selpp_s.Text = "清" Then
            KFun.S_ComSet_Btn(F_wpipei, 0, 10, 19)
            Btn_selpp_s.Text = "全"
        End If
        S_sel_wpipei()
    End Sub

    Private Sub Btn_selpp_g_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_selpp_g.Click
        ' Same toggle for the third block, indexes 20–29.
        If Btn_selpp_g.Text = "全" Then
            KFun.S_ComSet_Btn(F_wpipei, 1, 20, 29)
            Btn_selpp_g.Text = "清"
        ElseIf Btn_selpp_g.Text = "清" Then
            KFun.S_ComSet_Btn(F_wpipei, 0, 20, 29)
            Btn_selpp_g.Text = "全"
        End If
        S_sel_wpipei()
    End Sub
End Class
