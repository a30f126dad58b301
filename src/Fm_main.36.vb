' Lets the user build a list of filter rules in the Dgw_5x_nums grid and applies them to the rows
' of D5x. Each rule holds the digits ticked under 'select numbers', the allowed match counts
' ticked under 'co-occurrence count', and a mode letter, D or K. S_add_5x_nums appends or
' overwrites rules, and the button handlers clear the inputs, the grid or selected rows.
' S_cal_5x_freenums counts how many rules each D5x row satisfies and then removes the row or
' increments its second column. CheckBox606 is enabled only while the grid has rows, and every
' handler that changes the row count resets it.
Imports System.Windows.Forms

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "nums5x"
    ''' <summary>
    ''' Builds one rule from the current inputs and either appends it (s = 0) or writes it into the
    ''' first selected grid row (s = 1). Any other value of s passes validation but changes no row,
    ''' though the post-processing at the end still runs.
    ''' </summary>
    Private Sub S_add_5x_nums(ByVal s As Integer) '添加
        Dim nums_r, nums_t, guo_r As String
        Dim i As Integer
        nums_r = "" : nums_t = "" : guo_r = ""
        ' Digits are concatenated in checkbox order, so ticking boxes 1, 3 and 5 gives "135" no
        ' matter which was ticked first.
        For i = 0 To 9
            If F_5x_cnums_free(i).checked = True Then
                nums_r = nums_r & F_5x_cnums_free(i).text
            End If
        Next
        For i = 0 To 5
            If F_5x_cnums_tongcu(i).checked = True Then
                nums_t = nums_t & F_5x_cnums_tongcu(i).text
            End If
        Next
        ' RadioButton13 gives mode K and RadioButton12 gives mode D. If neither is checked, guo_r
        ' stays empty and the rule is rejected below.
        If RadioButton13.Checked Then
            guo_r = "K"
        ElseIf RadioButton12.Checked Then
            guo_r = "D"
        End If
        ' In Visual Basic, comparing a String with Nothing through = treats Nothing as "", so this
        ' test fires when no box was ticked.
        If nums_r = Nothing Then
            KFunc.S_MsgA("请在‘选择号码’项中至少勾选一个号码!")
        ElseIf nums_t = Nothing Then
            KFunc.S_MsgA("请在‘同出个数’项中至少勾选一个!")
        ElseIf guo_r = "" Then
            KFunc.S_MsgA("请选择一种‘过滤方式’!")
        Else
            If s = 0 Then '添加
                Dim jj, ii As Integer
                Dim hc_r As String = ""
                If Dgw_5x_nums.RowCount > 0 Then
                    ' Column 0 holds the row number, so only columns 1 onward are joined and
                    ' compared with the new rule. The rule is rejected if the joined texts match.
                    For ii = Dgw_5x_nums.RowCount - 1 To 0 Step -1
                        hc_r = ""
                        For jj = 1 To Dgw_5x_nums.ColumnCount - 1
                            hc_r = hc_r & Dgw_5x_nums.Rows(ii).Cells(jj).Value
                        Next
                        If hc_r = (nums_r & nums_t & guo_r) Then
                            KFunc.S_MsgA("已有相同设置,无需重复添加!")
                            Exit Sub
                        End If
                    Next
                End If
                ' The first cell receives Rows.Count + 1 as a running sequence number, followed by
                ' the digits, counts and mode in columns 1 to 3.
                Dgw_5x_nums.Rows.Add(Dgw_5x_nums.Rows.Count + 1, nums_r, nums_t, guo_r)
            ElseIf s = 1 Then '替换
                If Dgw_5x_nums.RowCount = 0 Then
                    KFunc.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                    Exit Sub
                End If
                Dim ii, ma As Integer
                ma = -1
                ' Only the topmost selected row is replaced, even when several rows are selected.
                ' Its sequence number in column 0 is left untouched.
                For ii = 0 To Dgw_5x_nums.RowCount - 1
                    If Dgw_5x_nums.Rows(ii).Selected Then
                        ma = ii
                        Exit For
                    End If
                Next
                If ma = -1 Then
                    KFunc.S_MsgA("请选择一个需要替换的行!")
                    Exit Sub
                Else
                    Dgw_5x_nums.Rows(ma).Cells(1).Value = nums_r
                    Dgw_5x_nums.Rows(ma).Cells(2).Value = nums_t
                    Dgw_5x_nums.Rows(ma).Cells(3).Value = guo_r
                End If
            End If
            ' Runs after both the add and replace paths. CheckBox606 is then re-synchronised with
            ' whether any rule rows remain.
            KFunc.S_Delrepeat_dgw(Dgw_5x_nums)
            If (Dgw_5x_nums.RowCount > 0) Then
                CheckBox606.Enabled = True
            Else
                CheckBox606.Enabled = False
                CheckBox606.Checked = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies every rule in Dgw_5x_nums to each row of D5x. Nothing happens when the grid is
    ''' empty, even if digits are ticked in F_5x_cnums_frc.
    ''' </summary>
    Private Sub S_cal_5x_freenums()
        If Dgw_5x_nums.RowCount = 0 Then
            Exit Sub
        End If
        Dim ii, jj, kk, nn As Integer
        Dim hc_r As String = ""
        ' hc_r collects the acceptable totals of satisfied rules, one character per ticked box.
        ' When it is empty, a different test is applied further down.
        For ii = 0 To F_5x_cnums_frc.length - 1
            If F_5x_cnums_frc(ii).checked = True Then
                hc_r = hc_r & F_5x_cnums_frc(ii).text
            End If
        Next
        ' Walks D5x from the last row to the first, so removing the current row never shifts a row
        ' that has not been visited yet.
        For ii = D5x.Rows.Count - 1 To 0 Step -1
            ' Column 0 of the row is passed through KFunc.F_sortstr, and each character of the
            ' result is compared individually.
            Dim jgg As String = KFunc.F_sortstr(D5x.Rows(ii).Item(0), 2) '排列
            Dim hc As Integer = 0 '按选择号码同出个数
            Dim jgws As Integer = 0 '判断是否符合位
            For jj = 0 To Dgw_5x_nums.RowCount - 1 '选择过滤
                Dim gui_r As String = Dgw_5x_nums.Rows(jj).Cells(1).Value
                Dim gui_t As String = Dgw_5x_nums.Rows(jj).Cells(2).Value
                Dim gui_g As String = Dgw_5x_nums.Rows(jj).Cells(3).Value
                Dim nums_r, yn_t As Integer
                nums_r = 0 'nums_r为相临判断
                yn_t = 0 'yn_t为是否符合位
                ' Counts character pairs that are equal, one from the rule's digits and one from
                ' jgg. A digit that occurs twice in jgg counts twice. For example, rule digits
                ' "135" against jgg "13579" give nums_r = 3.
                For kk = 1 To gui_r.Length '进行个数判断
                    For nn = 1 To jgg.Length
                        If Mid(gui_r, kk, 1) = Mid(jgg, nn, 1) Then
                            nums_r = nums_r + 1 'nums_r为相临判断
                        End If
                    Next
                Next
                ' The match count is converted to text and compared with each single character of
                ' the allowed counts. With nums_r = 3 and gui_t = "23", yn_t becomes 1. A count of
                ' 10 or more can never equal a single character.
                For kk = 1 To gui_t.Length '进行个数判断
                    If nums_r.ToString = Mid(gui_t, kk, 1) Then
                        yn_t = 1  '符合同出个数，即1个二同，2个三同，3个四同
                        Exit For
                    End If
                Next
                ' Mode D counts the rule as satisfied when the match count is in the allowed set.
                ' Mode K counts it when it is not. Any other mode letter never adds to hc.
                If gui_g = "D" Then '进行过滤判断
                    If yn_t = 1 Then '1为按“选择号码”及“同出个数”过导的号码
                        hc = hc + 1 '符合过滤条件，号码+1
                    End If
                ElseIf gui_g = "K" Then
                    If yn_t = 0 Then '0为未按“选择号码”及“同出个数”过导的号码
                        hc = hc + 1 '符合过滤条件，号码+1
                    End If
                End If '单项循环结束
            Next '所有循环结束
            ' With no totals ticked, a row fails as soon as at least one rule is satisfied.
            If hc_r = Nothing Then
                If hc > 0 Then
                    ' When CheckBox606 is checked, a failing row is kept and its second column is
                    ' incremented. Otherwise the row is deleted from D5x.
                    If CheckBox606.Checked Then
                        D5x.Rows(ii).Item(1) = D5x.Rows(ii).Item(1) + 1 '在结果行中保护，
                    Else
                        D5x.Rows.Remove(D5x.Rows(ii)) '在结果行中不保护，
                    End If
                End If
            Else
                ' With totals ticked, a row passes only if hc, written as one character, appears
                ' among them. For example, with hc_r = "02", rows satisfying 0 or 2 rules pass and
                ' rows satisfying 1 rule fail. A total of 10 or more always fails.
                For kk = 0 To hc_r.Length - 1
                    If hc.ToString() = Mid(hc_r, kk + 1, 1) Then
                        jgws = 1
                        Exit For
                    End If
                Next
                If jgws = 0 Then
                    If CheckBox606.Checked Then
                        D5x.Rows(ii).Item(1) = D5x.Rows(ii).Item(1) + 1 '在结果行中保护
                    Else
                        D5x.Rows.Remove(D5x.Rows(ii)) '在结果行中不保护
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Toggles all the 'select numbers' checkboxes. The button caption is both the current mode and
    ''' the label: "全" ticks them all and switches to "清", and "清" clears them and switches back.
    ''' </summary>
    Private Sub Button129_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button129.Click
        If Button129.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_free, 1, 1000, 1000)
            Button129.Text = "清"
        ElseIf Button129.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_free(), 0, 1000, 1000)
            Button129.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as above, applied to the 'co-occurrence count' checkboxes.
    ''' </summary>
    Private Sub Button128_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button128.Click
        If Button128.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_tongcu, 1, 1000, 1000)
            Button128.Text = "清"
        ElseIf Button128.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_tongcu(), 0, 1000, 1000)
            Button128.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as above, applied to the acceptable-total checkboxes that S_cal_5x_freenums
    ''' reads into hc_r.
    ''' </summary>
    Private Sub Button143_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button143.Click
        If Button143.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_frc, 1, 1000, 1000)
            Button143.Text = "清"
        ElseIf Button143.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_cnums_frc(), 0, 1000, 1000)
            Button143.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Full reset: clears both input groups and the mode radios, and removes every rule row.
    ''' Because no rows remain, CheckBox606 is also disabled and unchecked.
    ''' </summary>
    Private Sub Button134_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button134.Click
        KFunc.S_ComSet_Chk(F_5x_cnums_free(), 0, 1000, 1000)
        KFunc.S_ComSet_Chk(F_5x_cnums_tongcu(), 0, 1000, 1000)
        RadioButton13.Checked = False
        RadioButton12.Checked = False
        Dgw_5x_nums.RowCount = 0
        CheckBox606.Enabled = False
        CheckBox606.Checked = False
    End Sub

    ''' <summary>
    ''' Clears only the input controls and leaves the existing rule rows and CheckBox606 unchanged.
    ''' </summary>
    Private Sub Button133_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button133.Click
        KFunc.S_ComSet_Chk(F_5x_cnums_free(), 0, 1000, 1000)
        KFunc.S_ComSet_Chk(F_5x_cnums_tongcu(), 0, 1000, 1000)
        RadioButton13.Checked = False
        RadioButton12.Checked = False
    End Sub

    ''' <summary>
    ''' Deletes the selected rule rows through S_result_del_dgw with mode 1, then re-synchronises
    ''' CheckBox606 with the remaining row count.
    ''' </summary>
    Private Sub Button130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button130.Click
        S_result_del_dgw(1, Dgw_5x_nums) '删除所选择行
        If (Dgw_5x_nums.RowCount > 0) Then
            CheckBox606.Enabled = True
        Else
            CheckBox606.Enabled = False
            CheckBox606.Checked = False
        End If
    End Sub

    Private Sub Button131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button131.Click
        S_add_5x_nums(0) '添加
    End Sub

    Private Sub Button132_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button132.Click
        S_add_5x_nums(1) '替换
    End Sub

#End Region

#Region "button_duangw"
    ''' <summary>
    ''' Each of the fifty buttons that follow does the same two steps, first S_ball_corlor on itself
    ''' and then S_sel_5x_duangw. Their order matters if S_sel_5x_duangw reads the state that
    ''' S_ball_corlor sets.
    ''' </summary>
    Private Sub Btn_pw_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_0.Click
        S_ball_corlor(Btn_pw_0)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_1.Click
        S_ball_corlor(Btn_pw_1)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_2.Click
        S_ball_corlor(Btn_pw_2)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_3.Click
        S_ball_corlor(Btn_pw_3)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_4.Click
        S_ball_corlor(Btn_pw_4)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_5.Click
        S_ball_corlor(Btn_pw_5)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_6.Click
        S_ball_corlor(Btn_pw_6)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_7.Click
        S_ball_corlor(Btn_pw_7)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_8.Click
        S_ball_corlor(Btn_pw_8)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pw_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pw_9.Click
        S_ball_corlor(Btn_pw_9)
        S_sel_5x_duangw()
    End Sub


    Private Sub Btn_pq_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_0.Click
        S_ball_corlor(Btn_pq_0)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_1.Click
        S_ball_corlor(Btn_pq_1)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_2.Click
        S_ball_corlor(Btn_pq_2)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_3.Click
        S_ball_corlor(Btn_pq_3)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_4.Click
        S_ball_corlor(Btn_pq_4)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_5.Click
        S_ball_corlor(Btn_pq_5)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_6.Click
        S_ball_corlor(Btn_pq_6)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_7.Click
        S_ball_corlor(Btn_pq_7)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_8.Click
        S_ball_corlor(Btn_pq_8)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pq_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pq_9.Click
        S_ball_corlor(Btn_pq_9)
        S_sel_5x_duangw()
    End Sub

    Private Sub Btn_pb_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_0.Click
        S_ball_corlor(Btn_pb_0)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_1.Click
        S_ball_corlor(Btn_pb_1)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_2.Click
        S_ball_corlor(Btn_pb_2)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_3.Click
        S_ball_corlor(Btn_pb_3)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_4.Click
        S_ball_corlor(Btn_pb_4)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_5.Click
        S_ball_corlor(Btn_pb_5)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_6.Click
        S_ball_corlor(Btn_pb_6)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_7.Click
        S_ball_corlor(Btn_pb_7)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_8.Click
        S_ball_corlor(Btn_pb_8)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pb_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pb_9.Click
        S_ball_corlor(Btn_pb_9)
        S_sel_5x_duangw()
    End Sub

    Private Sub Btn_ps_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_0.Click
        S_ball_corlor(Btn_ps_0)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_1.Click
        S_ball_corlor(Btn_ps_1)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_2.Click
        S_ball_corlor(Btn_ps_2)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_3.Click
        S_ball_corlor(Btn_ps_3)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_4.Click
        S_ball_corlor(Btn_ps_4)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_5.Click
        S_ball_corlor(Btn_ps_5)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_6.Click
        S_ball_corlor(Btn_ps_6)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_7.Click
        S_ball_corlor(Btn_ps_7)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_8.Click
        S_ball_corlor(Btn_ps_8)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_ps_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ps_9.Click
        S_ball_corlor(Btn_ps_9)
        S_sel_5x_duangw()
    End Sub


    Private Sub Btn_pg_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_0.Click
        S_ball_corlor(Btn_pg_0)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_1.Click
        S_ball_corlor(Btn_pg_1)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_2.Click
        S_ball_corlor(Btn_pg_2)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_3.Click
        S_ball_corlor(Btn_pg_3)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_4.Click
        S_ball_corlor(Btn_pg_4)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_5.Click
        S_ball_corlor(Btn_pg_5)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_6.Click
        S_ball_corlor(Btn_pg_6)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_7.Click
        S_ball_corlor(Btn_pg_7)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_8.Click
        S_ball_corlor(Btn_pg_8)
        S_sel_5x_duangw()
    End Sub
    Private Sub Btn_pg_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pg_9.Click
        S_ball_corlor(Btn_pg_9)
        S_sel_5x_duangw()
    End Sub
#End Region

#Region "duangw_array"

    '***picture结果的值
    Private Function F_5x_duangwma()
        ' Packs the fifty buttons into one array of five groups of ten: pw, pq, pb, ps and pg,
        ' each with digits 0 to 9. A button's index is group × 10 + digit, so Btn_pb_3 is at 2 ×
        ' 10 + 3 = 23.
        Dim mb(49) As Button
        mb(0) = Btn_pw_0 : mb(1) = Btn_pw_1 : mb(2) = Btn_pw_2 : mb(3) = Btn_pw_3 : mb(4) = Btn_pw_4
        mb(5) = Btn_pw_5 : mb(6) = Btn_pw_6 : mb(7) = Btn_pw_7 : mb(8) = Btn_pw_8 : mb(9) = Btn_pw_9
        mb(10) = Btn_pq_0 : mb(11) = Btn_pq_1 : mb(12) = Btn_pq_2 : mb(13) = Btn_pq_3 : mb(14) = Btn_pq_4
        mb(15) = Btn_pq_5 : mb(16) = Btn_pq_6 : mb(17) = Btn_pq_7 : mb(18) = Btn_pq_8 : mb(19) = Btn_pq_9
        mb(20) = Btn_pb_0 : mb(21) = Btn_pb_1 : mb(22) = Btn_pb_2 : mb(23) = Btn_pb_3 : mb(24) = Btn_pb_4
        mb(25) = Btn_pb_5 : mb(26) = Btn_pb_6 : mb(27) = Btn_pb_7 : mb(28) = Btn_pb_8 : mb(29) = Btn_pb_9
        mb(30) = Btn_ps_0 : mb(31) = Btn_ps_1 : mb(32) = Btn_ps_2 : mb(33) = Btn_ps_3 : mb(34) = Btn_ps_4
        mb(35) = Btn_ps_5 : mb(36) = Btn_ps_6 : mb(37) = Btn_ps_7 : mb(38) = Btn_ps_8 : mb(39) = Btn_ps_9
        mb(40) = Btn_pg_0 : mb(41) = Btn_pg_1 : mb(42) = Btn_pg_2 : mb(43) = Btn_pg_3 : mb(44) = Btn_pg_4
        mb(45) = Btn_pg_5 : mb(46) = Btn_pg_6 : mb(47) = Btn_pg_7 : mb(48) = Btn_pg_8 : mb(49) = Btn_pg_9
        Return mb
    End Function
    '***gw个数
    Private Function F_5x_duangwgo()
        ' Returns Chk_p0 to Chk_p5 in name order, so index i holds Chk_pi.
        Dim mm(5) As CheckBox
        mm(0) = Chk_p0 : mm(1) = Chk_p1 : mm(2) = Chk_p2 : mm(3) = Chk_p3 : mm(4) = Chk_p4 : mm(5) = Chk_p5
        Return mm
    End Function
    '***实际个数
    Private Function F_5x_duangwrc()
        ' The five checkboxes are placed in this fixed order and not in numeric name order, so
        ' index 1 is CheckBox680 and index 4 is CheckBox571.
        Dim mm(4) As CheckBox
        mm(0) = CheckBox570 : mm(1) = CheckBox680 : mm(2) = CheckBox573 : mm(3) = CheckBox572 : mm(4) = CheckBox571
        Return mm
    End Function

#End Region


End Class
