' Provides one tab of the main form: select-all/clear toggles and resets for the F_wpipei panel,
' thirty digit buttons that recolour and rerun a selection, and an editor for filter rules kept in
' Dgw_3xyl. A rule is built from position checkboxes, an H/W type, a start and end combo and a D/K
' mode. S_add_ylou_3x validates a rule and adds or replaces a grid row, Dgw_3xyl_CellClick loads a
' row back into the editors, and S_cln_yilou_3x clears everything. S_cal_ylou_3x reads the rows of
' Dgw_d up to the one matching Cmb_q.Text and computes per-digit miss counts for three positions.
' It then applies every rule to each row of D3xzi, removing rejected rows or, when CheckBox706 is
' checked, incrementing their column 1 instead. CheckBox706 is enabled only while the rule grid
' has rows.
Imports System.Data.OleDb
Partial Public Class Fm_main
    ''' <summary>
    ''' The caption acts as a two-state toggle: "全" passes 1 to S_ComSet_Chk for F_wpipei_rc, "清"
    ''' passes 0, and any other caption does nothing.
    ''' </summary>
    Private Sub Button182_Click(sender As System.Object, e As System.EventArgs) Handles Button182.Click

        If Button182.Text = "全" Then
            S_ComSet_Chk(F_wpipei_rc, 1, 1000, 1000)
            Button182.Text = "清"
        ElseIf Button182.Text = "清" Then
            S_ComSet_Chk(F_wpipei_rc, 0, 1000, 1000)
            Button182.Text = "全"
        End If

    End Sub
    ''' <summary>
    ''' Same caption toggle, applied to F_wpipei_selcw.
    ''' </summary>
    Private Sub Button187_Click(sender As System.Object, e As System.EventArgs) Handles Button187.Click

        If Button187.Text = "全" Then
            S_ComSet_Chk(F_wpipei_selcw, 1, 1000, 1000)
            Button187.Text = "清"
        ElseIf Button187.Text = "清" Then
            S_ComSet_Chk(F_wpipei_selcw, 0, 1000, 1000)
            Button187.Text = "全"
        End If

    End Sub
    Private Sub Button178_Click(sender As System.Object, e As System.EventArgs) Handles Button178.Click
        ' Partial reset: clears the F_wpipei buttons and the selcw checks, but keeps the rc checks
        ' and the rows of Dgw_duangw.
        S_ComSet_Btn(F_wpipei, 0, 0, 29)
        S_ComSet_Chk(F_wpipei_selcw, 0, 1000, 1000)

    End Sub
    Private Sub Button183_Click(sender As System.Object, e As System.EventArgs) Handles Button183.Click
        ' Full reset: also clears the rc checks and empties Dgw_duangw, so CheckBox600 is
        ' unchecked and disabled to match the empty grid.
        S_ComSet_Btn(F_wpipei, 0, 0, 29)
        S_ComSet_Chk(F_wpipei_selcw, 0, 1000, 1000)
        S_ComSet_Chk(F_wpipei_rc, 0, 1000, 1000)
        Dgw_duangw.RowCount = 0
        CheckBox600.Enabled = False
        CheckBox600.Checked = False
    End Sub
    Private Sub Button180_Click(sender As System.Object, e As System.EventArgs) Handles Button180.Click
        ' Button180 and Button179 differ only in the mode argument they pass to S_add_wpipei.
        S_add_wpipei(0)
    End Sub
    Private Sub Button179_Click(sender As System.Object, e As System.EventArgs) Handles Button179.Click
        S_add_wpipei(1)
    End Sub

    Private Sub Button181_Click(sender As System.Object, e As System.EventArgs) Handles Button181.Click
        ' After S_result_del_dgw removes rows, CheckBox600 stays usable only while rows remain.
        ' When the grid empties it is also unchecked, so no checked state outlives the data.
        S_result_del_dgw(1, Dgw_duangw)
        If Dgw_duangw.RowCount > 0 Then
            CheckBox600.Enabled = True
        Else
            CheckBox600.Enabled = False
            CheckBox600.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Every digit button in the b, s and g groups follows this order: S_ball_corlor updates the
    ''' clicked button first, then S_sel_wpipei reruns the selection after the change.
    ''' </summary>
    Private Sub Btn_p_b0_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b0.Click
        S_ball_corlor(Btn_p_b0)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b1.Click
        S_ball_corlor(Btn_p_b1)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b2_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b2.Click
        S_ball_corlor(Btn_p_b2)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b3_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b3.Click
        S_ball_corlor(Btn_p_b3)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b4_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b4.Click
        S_ball_corlor(Btn_p_b4)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b5_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b5.Click
        S_ball_corlor(Btn_p_b5)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b6_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b6.Click
        S_ball_corlor(Btn_p_b6)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b7_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b7.Click
        S_ball_corlor(Btn_p_b7)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b8_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b8.Click
        S_ball_corlor(Btn_p_b8)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_b9_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_b9.Click
        S_ball_corlor(Btn_p_b9)
        S_sel_wpipei()
    End Sub

    Private Sub Btn_p_s0_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s0.Click
        S_ball_corlor(Btn_p_s0)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s1.Click
        S_ball_corlor(Btn_p_s1)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s2_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s2.Click
        S_ball_corlor(Btn_p_s2)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s3_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s3.Click
        S_ball_corlor(Btn_p_s3)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s4_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s4.Click
        S_ball_corlor(Btn_p_s4)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s5_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s5.Click
        S_ball_corlor(Btn_p_s5)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s6_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s6.Click
        S_ball_corlor(Btn_p_s6)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s7_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s7.Click
        S_ball_corlor(Btn_p_s7)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s8_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s8.Click
        S_ball_corlor(Btn_p_s8)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_s9_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_s9.Click
        S_ball_corlor(Btn_p_s9)
        S_sel_wpipei()
    End Sub

    Private Sub Btn_p_g0_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g0.Click
        S_ball_corlor(Btn_p_g0)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g1.Click
        S_ball_corlor(Btn_p_g1)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g2_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g2.Click
        S_ball_corlor(Btn_p_g2)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g3_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g3.Click
        S_ball_corlor(Btn_p_g3)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g4_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g4.Click
        S_ball_corlor(Btn_p_g4)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g5_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g5.Click
        S_ball_corlor(Btn_p_g5)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g6_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g6.Click
        S_ball_corlor(Btn_p_g6)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g7_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g7.Click
        S_ball_corlor(Btn_p_g7)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g8_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g8.Click
        S_ball_corlor(Btn_p_g8)
        S_sel_wpipei()
    End Sub
    Private Sub Btn_p_g9_Click(sender As System.Object, e As System.EventArgs) Handles Btn_p_g9.Click
        S_ball_corlor(Btn_p_g9)
        S_sel_wpipei()
    End Sub
    '#region 遗漏过滤前3后3
    Private Function F_ylouChk_3x()
        ' Builds a fresh array on each call, and with no As clause callers use it late-bound.
        ' S_cal_ylou_3x turns each checkbox Text into an index of pl through Val, so it must be
        ' one character from 0 to 3; 1, 2 and 3 pick the first, second and third digit.
        Dim CAF(2) As CheckBox
        CAF(0) = CheckBox718
        CAF(1) = CheckBox712
        CAF(2) = CheckBox716
        Return CAF
    End Function
    Private Function F_ylouRad_3x()
        ' Slots 0–1 hold the H/W type and slots 2–3 the D/K mode, so one S_ComSet_Rad call resets
        ' both choices.
        Dim CAF(3) As RadioButton
        CAF(0) = RadioButton6
        CAF(1) = RadioButton7
        CAF(2) = RadioButton8
        CAF(3) = RadioButton9
        Return CAF
    End Function
    Private Function F_ylouRC_3x()
        ' S_cal_ylou_3x concatenates the texts of the checked boxes into chJ and compares them one
        ' character at a time with the rule-hit count. A count of 10 or more can therefore never
        ' match.
        Dim CAF(4) As CheckBox
        CAF(0) = CheckBox709
        CAF(1) = CheckBox707
        CAF(2) = CheckBox711
        CAF(3) = CheckBox710
        CAF(4) = CheckBox708
        Return CAF
    End Function
    Private Function F_ylouV_3x()
        ' ComboBox11 is the range start and ComboBox9 the range end; S_Set_YlouItems_3x fills both
        ' the same way.
        Dim CAF(1) As ComboBox
        CAF(0) = ComboBox11
        CAF(1) = ComboBox9
        Return CAF
    End Function
    Private Sub Button320_Click(sender As System.Object, e As System.EventArgs) Handles Button320.Click
        If Button320.Text = "全" Then
            S_ComSet_Chk(F_ylouChk_3x, 1, 1000, 1000)
            Button320.Text = "清"
        ElseIf Button320.Text = "清" Then
            S_ComSet_Chk(F_ylouChk_3x, 0, 1000, 1000)
            Button320.Text = "全"
        End If

    End Sub
    ''' <summary>
    ''' Caption toggle for the allowed-count checkboxes of F_ylouRC_3x.
    ''' </summary>
    Private Sub Button259_Click(sender As System.Object, e As System.EventArgs) Handles Button259.Click
        If Button259.Text = "全" Then
            S_ComSet_Chk(F_ylouRC_3x, 1, 1000, 1000)
            Button259.Text = "清"
        ElseIf Button259.Text = "清" Then
            S_ComSet_Chk(F_ylouRC_3x, 0, 1000, 1000)
            Button259.Text = "全"
        End If

    End Sub
    Private Sub Button361_Click(sender As System.Object, e As System.EventArgs) Handles Button361.Click
        ' Clears only the rule editors and the position toggle caption. Unlike S_cln_yilou_3x, it
        ' keeps the allowed-count boxes and the rule grid.
        S_ComSet_Chk(F_ylouChk_3x, 0, 1000, 1000)
        Button320.Text = "全"
        S_ComSet_Rad(F_ylouRad_3x, 0, 1000, 1000)
        ComboBox9.Text = Nothing
        ComboBox11.Text = Nothing
    End Sub
    Private Sub Button258_Click(sender As System.Object, e As System.EventArgs) Handles Button258.Click
        ' Same rule as for CheckBox600: CheckBox706 follows whether Dgw_3xyl still has rows.
        S_result_del_dgw(1, Dgw_3xyl)
        If Dgw_3xyl.RowCount > 0 Then
            CheckBox706.Enabled = True
        Else
            CheckBox706.Enabled = False
            CheckBox706.Checked = False
        End If
    End Sub
    Private Sub Button256_Click(sender As System.Object, e As System.EventArgs) Handles Button256.Click
        S_cln_yilou_3x()
    End Sub
    Private Sub Button287_Click(sender As System.Object, e As System.EventArgs) Handles Button287.Click
        ' Mode 0 appends a new rule and mode 1 overwrites the selected row, as handled in
        ' S_add_ylou_3x.
        S_add_ylou_3x(0)
    End Sub
    Private Sub Button286_Click(sender As System.Object, e As System.EventArgs) Handles Button286.Click
        S_add_ylou_3x(1)
    End Sub
    Private Sub Dgw_3xyl_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgw_3xyl.CellClick
        ' Loads the rule row whose first cell is selected back into the editors. If several rows
        ' qualify, the last one wins.
        Dim h As Integer, lesJ As Integer
        ' cssx has five slots for columns 1 to 5, so the grid may have at most six columns or the
        ' copy overflows.
        Dim cssx(4) As String
        For h = 0 To Dgw_3xyl.RowCount - 1
            If Dgw_3xyl.Rows(h).Cells(0).Selected Then
                For lesJ = 1 To Dgw_3xyl.ColumnCount - 1
                    cssx(lesJ - 1) = Dgw_3xyl.Rows(h).Cells(lesJ).Value
                Next
            End If
        Next
        ' When no row's first cell is selected, cssx(1) stays Nothing and the editors are left
        ' untouched.
        If cssx(1) Is Nothing Then
            Exit Sub
        End If
        S_ComSet_Chk(F_ylouChk_3x, 0, 1000, 1000)
        S_ComSet_Rad(F_ylouRad_3x, 0, 1000, 1000)
        ComboBox11.Text = Nothing
        ComboBox9.Text = Nothing

        ' Any type other than "H" selects RadioButton7, just as any mode other than "D" selects
        ' RadioButton9 below.
        If cssx(0) = "H" Then
            RadioButton6.Checked = True
        Else
            RadioButton7.Checked = True
        End If
        ' Positions are stored like "1+3". Stepping by 2 reads only the characters at 1, 3, 5 and
        ' so on, skipping the separators, and each is matched against the checkbox texts.
        For h = 0 To F_ylouChk_3x.length - 1
            For lesJ = 1 To cssx(1).Length Step 2
                If Mid(cssx(1), lesJ, 1) = F_ylouChk_3x(h).text Then
                    F_ylouChk_3x(h).checked = True
                End If
            Next
        Next
        ComboBox11.Text = cssx(2)
        ComboBox9.Text = cssx(3)
        If cssx(4) = "D" Then
            RadioButton8.Checked = True
        Else
            RadioButton9.Checked = True
        End If
    End Sub
    Private Sub S_cln_yilou_3x()
        ' Full reset of the rule editor: all editors, both toggle captions and the rule grid.
        ' CheckBox706 is unchecked and disabled because an empty grid has nothing to apply.
        S_ComSet_Chk(F_ylouChk_3x, 0, 1000, 1000)
        Button320.Text = "全"
        S_ComSet_Rad(F_ylouRad_3x, 0, 1000, 1000)
        S_ComSet_Chk(F_ylouRC_3x, 0, 1000, 1000)
        Button259.Text = "全"
        ComboBox11.Text = Nothing
        ComboBox9.Text = Nothing
        If Dgw_3xyl.RowCount > 0 Then
            Dgw_3xyl.RowCount = 0
        End If
        CheckBox706.Checked = False
        CheckBox706.Enabled = False
    End Sub
    Private Sub S_Set_YlouItems_3x()
        ' Rebuilds both range combos with a leading blank entry, then 0 to 200 for type H or 0 to
        ' 9 for type W. The W range matches the mod-10 reduction that S_cal_ylou_3x applies to W
        ' sums.
        Dim v_end As Integer, ii As Integer, lesJ As Integer
        v_end = 0
        For lesJ = 0 To F_ylouV_3x.length - 1
            F_ylouV_3x(lesJ).Items.Clear()
            F_ylouV_3x(lesJ).items.add("")
        Next
        If RadioButton6.Checked = True Then
            v_end = 200
        ElseIf RadioButton7.Checked = True Then
            v_end = 9
        End If
        For lesJ = 0 To F_ylouV_3x.length - 1
            For ii = 0 To v_end
                F_ylouV_3x(lesJ).items.add(ii)
            Next
        Next
        ' With no type chosen, v_end stays 0, so the lists are filled and then emptied completely,
        ' blank entry included.
        If RadioButton7.Checked = False And RadioButton6.Checked = False Then
            For lesJ = 0 To F_ylouV_3x.length - 1
                F_ylouV_3x(lesJ).Items.Clear()
            Next
        End If
    End Sub
    Private Sub S_add_ylou_3x(ByVal s As Integer)
        ' Collects one rule and, after validation, appends it (s = 0) or writes it over the first
        ' selected row (s = 1). Each failed check shows a message and leaves the grid unchanged.
        Dim F_wei As String = ""
        Dim Xz_hw As String = ""
        Dim Dx_qzhi As String = ""
        Dim Dx_hzhi As String = ""
        Dim ch_xs As String = ""
        Dim ii As Integer
        For ii = 0 To F_ylouChk_3x.length - 1
            If F_ylouChk_3x(ii).checked = True Then
                ' For example, checking the boxes with texts 1 and 3 gives "1+3+", which is
                ' trimmed to "1+3" below.
                F_wei = F_wei & F_ylouChk_3x(ii).text & "+"
            End If
        Next
        ' VB's = treats Nothing and "" alike, so this catches the case where no box is checked.
        If F_wei = Nothing Then
            S_MsgA("请至少选择一个位!")
            Exit Sub
        End If
        F_wei = Mid(F_wei, 1, F_wei.Length - 1)
        If RadioButton6.Checked = True Then
            Xz_hw = "H"
        ElseIf RadioButton7.Checked = True Then
            Xz_hw = "W"
        End If
        If Xz_hw = Nothing Then
            S_MsgA("请选择遗漏值的类别!")
            Exit Sub
        End If
        If ComboBox11.Text = Nothing Then
            S_MsgA("请指定范围的起始值!")
            ComboBox11.Focus()
            Exit Sub
        ElseIf ComboBox9.Text = Nothing Then
            S_MsgA("请指定范围的终止值!")
            ComboBox9.Focus()
            Exit Sub
        ElseIf Val(ComboBox9.Text) < Val(ComboBox11.Text) Then
            S_MsgA("范围的终止值应该大于或等于起始值!")
            ComboBox9.Focus()
            Exit Sub
        End If
        Dx_qzhi = ComboBox11.Text
        Dx_hzhi = ComboBox9.Text
        If RadioButton8.Checked = True Then
            ch_xs = "D"
        ElseIf RadioButton9.Checked = True Then
            ch_xs = "K"
        End If
        If ch_xs = Nothing Then
            S_MsgA("请选择一种过滤方式!")
            Exit Sub
        End If
        If s = 0 Then
            ' The duplicate check joins columns 1 onward of each row with no separator and
            ' compares the result with the same join of the new values; for example H, 1+3, 2, 6,
            ' D becomes "H1+326D".
            Dim gw As String = ""
            If Dgw_3xyl.RowCount > 0 Then
                For ii = Dgw_3xyl.RowCount - 1 To 0 Step -1
                    gw = ""
                    For yy = 1 To Dgw_3xyl.ColumnCount - 1
                        gw = gw & Dgw_3xyl.Rows(ii).Cells(yy).Value
                    Next
                    If gw = Xz_hw & F_wei & Dx_qzhi & Dx_hzhi & ch_xs Then
                        S_MsgA("已有相同设置,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            ' Column 0 gets a running number one past the current row count.
            Dgw_3xyl.Rows.Add(Dgw_3xyl.Rows.Count + 1, Xz_hw, F_wei, Dx_qzhi, Dx_hzhi, ch_xs)
        ElseIf s = 1 Then
            If Dgw_3xyl.RowCount = 0 Then
                S_MsgA("目前还没有数据行需要替换!" & Chr(13) & Chr(10) & "请先使用添加方法!")
                Exit Sub
            End If
            ' Replacement needs a whole selected row. Only the first one found is overwritten, and
            ' its number in column 0 is kept.
            Dim cfx As Integer = -1
            For ii = 0 To Dgw_3xyl.RowCount - 1
                If Dgw_3xyl.Rows(ii).Selected Then
                    cfx = ii
                    Exit For
                End If
            Next
            If cfx = -1 Then
                S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            Else
                Dgw_3xyl.Rows(cfx).Cells(1).Value = Xz_hw
                Dgw_3xyl.Rows(cfx).Cells(2).Value = F_wei
                Dgw_3xyl.Rows(cfx).Cells(3).Value = Dx_qzhi
                Dgw_3xyl.Rows(cfx).Cells(4).Value = Dx_hzhi
                Dgw_3xyl.Rows(cfx).Cells(5).Value = ch_xs
            End If
        End If
        ' This runs for every s, so S_Delrepeat_dgw sees the grid after the add or replace, and
        ' CheckBox706 is then synced to whether rows remain.
        S_Delrepeat_dgw(Dgw_3xyl)
        If Dgw_3xyl.RowCount() > 0 Then
            CheckBox706.Enabled = True
        Else
            CheckBox706.Enabled = False
            CheckBox706.Checked = False
        End If
    End Sub
   
    Private Sub S_cal_ylou_3x()
        ' Applies every rule in Dgw_3xyl to every row of D3xzi; with no rules, nothing is
        ' filtered.
        If Dgw_3xyl.RowCount = 0 Then
            Exit Sub
        End If
        Dim h As Integer, lesJ As Integer
        Dim Lot_n_lie As Integer = 0, endnH As Integer = 0
        Dim chJ As String, hcsjz As String, chdz As Integer, pg As Integer, ys_ As Integer
        Dim ljfbB(9) As Integer, ljfbs(9) As Integer, ljfbg(9) As Integer

        ' This is the Mid start offset into the history string: even KLOT values from 2 to 10 read
        ' three digits starting at character 3, and all other values start at character 1.
        If KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            Lot_n_lie = 3
        Else
            Lot_n_lie = 1
        End If
        ' endnH becomes the row just before the one matching Cmb_q.Text, so the matching row
        ' itself is not counted. If the match is row 0, or no row matches, endnH is 0 and only row
        ' 0 is read.
        For h = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(h).Cells(0).Value = Cmb_q.Text Then
                If h - 1 >= 0 Then
                    endnH = h - 1
                Else
                    endnH = 0
                End If
                Exit For
            End If
        Next
        chJ = ""
        hcsjz = ""
        ' chJ lists the allowed rule-hit counts; for example, checking boxes with texts 0 and 1
        ' gives "01".
        For h = 0 To F_ylouRC_3x.length - 1
            If F_ylouRC_3x(h).checked = True Then
                chJ = chJ & F_ylouRC_3x(h).text
            End If
        Next
       
        ' For each position, the count for digit d resets to 0 when d appears and grows by one
        ' otherwise, so after the loop it holds the rows since d last appeared there. Example:
        ' first digits 5, 2, 7, 5 in rows 0–3 leave ljfbB(5)=0, ljfbB(7)=1, ljfbB(2)=2 and 4 for
        ' every other digit. Rows with an empty column 1 leave all counts unchanged, and a missing
        ' character reads as 0 through Val.
        For h = 0 To endnH
            hcsjz = ""
            If Dgw_d.Rows(h).Cells(1).Value.ToString <> Nothing Then
                hcsjz = Mid(Dgw_d.Rows(h).Cells(1).Value, Lot_n_lie, 3)
                For ii = 0 To 9
                    If ii = Val(Mid(hcsjz, 1, 1)) Then
                        ljfbB(ii) = 0
                    Else
                        ljfbB(ii) = ljfbB(ii) + 1
                    End If
                    If ii = Val(Mid(hcsjz, 2, 1)) Then
                        ljfbs(ii) = 0
                    Else
                        ljfbs(ii) = ljfbs(ii) + 1
                    End If
                    If ii = Val(Mid(hcsjz, 3, 1)) Then
                        ljfbg(ii) = 0
                    Else
                        ljfbg(ii) = ljfbg(ii) + 1
                    End If
                Next
            End If
        Next
        ' Walks D3xzi backwards so that removing row idn does not shift rows still to be visited.
        ' Column 0 holds three digits, each selecting its own position's miss count into pl(1) to
        ' pl(3), while pl(0) stays 0.
        For idn = D3xzi.Rows.Count - 1 To 0 Step -1
            hcsjz = D3xzi.Rows(idn)(0)
            chdz = 0
            ys_ = 0
            Dim pl(3) As Integer
            pl(1) = ljfbB(CInt(Val(Mid(hcsjz, 1, 1))))
            pl(2) = ljfbs(CInt(Val(Mid(hcsjz, 2, 1))))
            pl(3) = ljfbg(CInt(Val(Mid(hcsjz, 3, 1))))
            For ss = 0 To Dgw_3xyl.RowCount - 1
                Dim Xz_hw As String = Dgw_3xyl.Rows(ss).Cells(1).Value
                Dim F_wei As String = Dgw_3xyl.Rows(ss).Cells(2).Value
                Dim Dx_qzhi As String = Dgw_3xyl.Rows(ss).Cells(3).Value
                Dim Dx_hzhi As String = Dgw_3xyl.Rows(ss).Cells(4).Value
                Dim ch_xs As String = Dgw_3xyl.Rows(ss).Cells(5).Value
                Dim F_wei_n As Integer, jfh As Integer, nwy As Integer
                Dim chcf As Integer = 0
                F_wei_n = 0
                nwy = 0
                jfh = 0

                ' jfh sums the miss counts of the rule's positions; for example, "1+3" with
                ' pl(1)=0 and pl(3)=4 gives 4. Type W keeps only the last digit, so 13 becomes 3.
                For f = 1 To F_wei.Length Step 2
                    pg = CInt(Val(Mid(F_wei, f, 1)))
                    jfh = jfh + pl(pg)
                Next
                If Xz_hw = "W" Then
                    jfh = jfh Mod 10
                End If
                ' A sum outside the inclusive range sets F_wei_n. Mode K counts the rule as hit
                ' when the sum is outside the range, mode D when it is inside, and chdz totals the
                ' hits across all rules.
                If jfh < Val(Dx_qzhi) Or jfh > Val(Dx_hzhi) Then
                    F_wei_n = 1
                End If
                If ch_xs = "K" Then
                    If F_wei_n = 1 Then
                        chdz = chdz + 1
                    End If
                ElseIf ch_xs = "D" Then
                    If F_wei_n = 0 Then
                        chdz = chdz + 1
                    End If
                End If
            Next
            '------------------------遗漏验算
            If chJ = Nothing Then
                ' With no allowed counts chosen, a single hit rejects the row. Rejection deletes
                ' the row, or, with CheckBox706 checked, adds 1 to its column 1 and keeps it.
                If chdz > 0 Then
                    If CheckBox706.Checked Then
                        D3xzi.Rows(idn)(1) = D3xzi.Rows(idn)(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(idn))
                    End If
                End If
            Else
                ' Otherwise the row survives only if its hit count appears as a character in chJ;
                ' for example, chdz 1 with chJ "01" keeps it, while chdz 2 rejects it.
                For oo = 1 To chJ.Length
                    If chdz.ToString = Mid(chJ, oo, 1) Then
                        ys_ = 1
                    End If
                Next
                If ys_ = 0 Then
                    If CheckBox706.Checked Then
                        D3xzi.Rows(idn)(1) = D3xzi.Rows(idn)(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(idn))
                    End If
                End If
            End If
        Next
    End Sub

End Class
