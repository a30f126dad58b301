' Filters the five-digit bet rows in the table D5x against the user's five-star conditions, and
' lets the user reset those conditions. A run starts in the Button167 handler. It checks the
' lottery type, that bets exist, that a condition is set and that the total tolerance range is
' valid, then calls S_5x_filter. S_5x_filter runs the condition stages in a fixed order. The dan
' and kill stages defined here either remove a failing row or, when that condition's tolerance box
' is ticked, add one to the row's column-1 miss counter instead. Once all stages have run, rows
' whose counter falls outside the chosen range are dropped, counters are zeroed and S_5x_result is
' called, while the tolerance combo boxes stay enabled only while some enabled box in F_5x_rc is
' ticked.
Partial Public Class Fm_main
    Inherits Form


#Region "5x 专用过滤设置"



    ''' <summary>
    ''' Parameters a and b are the inclusive bounds for each row's accumulated miss count in column
    ''' 1. With no tolerance in use the caller passes 0 and 0, so any row that picked up even one
    ''' counted miss is removed.
    ''' </summary>
    Private Sub S_5x_filter(ByVal a As Integer, ByVal b As Integer) '5X 过滤主程序(a,b 总烦起始容错值)
        Dim i As Integer
        Dim n As Integer = 0

        ' n counts finished stages and is written to Value before each PerformStep. The 31 stage
        ' calls plus the two post-processing steps bring n to 33, against a Maximum of 34.
        bar1.Visible = True
        bar1.Maximum = 34
        bar1.Value = 0

        ' The stages run one after another on the same D5x table. Each later stage sees only the
        ' rows that earlier stages kept, and adds to the same column-1 counters.
        S_cal_5x_alldan()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_allkill()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_dwdan_w()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_dwdan_q()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_dwdan_b()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_dwdan_s()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_dwdan_g()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_ji()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_zi()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_da()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_chuang()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_link()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_cnums_yy()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_freenums()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_duangw()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_xt()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_he()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_ca()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_freecal()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_ysb()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wdel_q()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wdel_z()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wdel_h()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wsv_q()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wsv_z()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_Cal_5x_3wsv_h()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_jjdel()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_jjres()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_jjmeg()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_5x_spec()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        S_cal_ylou()
        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        ' Walks backwards so that removing row i does not shift the rows still to be visited.
        ' Example with a=1, b=2: counts 0 and 3 are removed and counts 1 and 2 are kept.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            If Val(D5x.Rows(i)(1).ToString) < a _
                Or Val(D5x.Rows(i)(1).ToString) > b Then
                D5x.Rows.Remove(D5x.Rows(i))
            End If
        Next

        n = n + 1
        bar1.Value = n
        bar1.PerformStep()
        ' Resets every surviving row's miss counter so that a later filter run starts counting
        ' from zero instead of adding to this run's totals.
        For i = 0 To D5x.Rows.Count - 1
            D5x.Rows(i)(1) = 0
        Next

        n = n + 1
        bar1.Value = n
        bar1.PerformStep()

        ' The result step runs only after the range cut and the counter reset, so it sees the
        ' final rows with zeroed counters.
        S_5x_result()

        bar1.Visible = False
        bar1.Value = 0
        lb_m_wning.Text = "过滤完成..."
        Dgw_5x.Focus()

    End Sub

    ''' <summary>
    ''' Called from each tolerance checkbox's CheckedChanged handler, so the range inputs follow the
    ''' boxes as they change.
    ''' </summary>
    Private Sub S_5x_selrc() '检查是否开启任意一项过滤，从而决定开启或关闭容错选择
        Dim i As Integer
        Dim rc As Integer = 0

        ' A box counts only when it is both enabled and checked; a ticked but disabled tolerance
        ' box leaves the range inputs off.
        For i = 0 To F_5x_rc.length - 1
            If F_5x_rc(i).enabled = True And F_5x_rc(i).checked = True Then
                rc = rc + 1
            End If
        Next

        ' When it disables the range boxes it also blanks them, so no stale start or end value
        ' survives into the next run.
        If rc > 0 Then
            ComboBox5.Enabled = True
            ComboBox4.Enabled = True
        Else
            ComboBox5.Enabled = False
            ComboBox4.Enabled = False
            ComboBox5.Text = ""
            ComboBox4.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Runs the whole five-star filter after its precondition checks; every failed check shows a
    ''' message and stops before any row is touched.
    ''' </summary>
    Private Sub Button167_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button167.Click '5x 过滤开始
        Dim i As Integer
        Dim rc As Integer = 0
        Dim a, b As Integer

        a = 0
        b = 0

        ' KLOT values 0 and 3 are the lottery types that this filter rejects.
        If KLOT = 0 Or KLOT = 3 Then
            KFun.S_MsgA("五码过滤功能不支持福彩3D、时时乐，" & vbCrLf & "请选择其它彩种后再试！")
            Exit Sub
        End If

        If D5x.Rows.Count = 0 Then
            KFun.S_MsgA("请先完成五星投注！")
            Exit Sub
        End If

        ' A return of 0 from F_5x_filter_set_yn means no condition is set, so the run stops with a
        ' message.
        If F_5x_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的五星过滤条件！")
            Exit Sub
        End If

        '容错计算前检查输入
        For i = 0 To F_5x_rc.length - 1
            ' Uses the same enabled-and-checked count as S_5x_selrc to decide whether a total
            ' tolerance range is required.
            If F_5x_rc(i).enabled = True And F_5x_rc(i).checked = True Then
                rc = rc + 1
            End If
        Next

        ' Comparing Text to Nothing is true for an empty string in Visual Basic, and Val of an
        ' empty string is 0. Example: start "" and end "3" passes the order check (0 ≤ 3) and
        ' stops at the empty-start message.
        If rc > 0 Then '如果有任何一项设置容错
            If ComboBox5.Text = Nothing And ComboBox4.Text = Nothing Then
                KFun.S_MsgA("您设置了单项容错，但没有设置总容错，" & vbCrLf & "请同时设置总容错值！")
                ComboBox5.Focus()
            ElseIf Val(ComboBox5.Text) > Val(ComboBox4.Text) Then
                KFun.S_MsgA("总容错的起始值只能小于或等于终止值！" & vbCrLf & "请重新设置起始值或者终止值！")
                ComboBox5.Focus()
            Else
                If ComboBox5.Text = Nothing Then
                    KFun.S_MsgA("总容错的起始值不能为空！")
                    ComboBox5.Focus()
                    Exit Sub
                ElseIf ComboBox4.Text = Nothing Then
                    KFun.S_MsgA("总容错的终止值不能为空！")
                    ComboBox4.Focus()
                    Exit Sub
                End If
                ' Val turns non-numeric text into 0 and stops at the first non-numeric character,
                ' so the bounds are whatever number prefix the combo boxes hold.
                a = Val(ComboBox5.Text)
                b = Val(ComboBox4.Text)
                S_5x_filter(a, b)
            End If
        Else
            ' With no tolerance box active, the range 0 to 0 keeps only rows that no stage counted
            ' a miss against.
            S_5x_filter(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Resets every five-star condition control to its empty state. It runs only when some
    ''' condition is set and the user confirms.
    ''' </summary>
    Private Sub S_5x_cln_filter() '五星过滤清除全部
        Dim n As Integer
        Dim i As Integer
        Dim r As MsgBoxResult

        ' Refuses to clear when F_5x_filter_set_yn reports no condition set, so the confirmation
        ' dialog never appears for nothing.
        If F_5x_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的过滤条件！")
            Exit Sub
        End If

        ' Only OK proceeds; Cancel or closing the dialog falls to the Else branch and leaves every
        ' setting unchanged.
        r = MsgBox("提醒:" & vbCrLf & vbCrLf & _
                   "  确实要清除所有过滤设置?" & vbCrLf & vbCrLf & _
                   "  是请按‘确定’,否则请按‘取消’!", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, _
                   "谨慎操作...")

        If r = MsgBoxResult.Ok Then

            ' Each checkbox from F_5x_filter_chk is passed to S_chk_null in turn.
            For n = 0 To F_5x_filter_chk.length - 1
                S_chk_null(F_5x_filter_chk(n))
            Next

            ' Setting RowCount to 0 empties each condition grid.
            For n = 0 To F_5x_filter_dgw.length - 1
                F_5x_filter_dgw(n).Rowcount = 0
            Next

            ' The grid tolerance boxes are both unticked and disabled. Because a disabled box does
            ' not count in S_5x_selrc, this keeps the range combos off until a box is enabled
            ' again.
            For n = 0 To F_5x_DgwRc.length - 1
                F_5x_DgwRc(n).checked = False
                F_5x_DgwRc(n).enabled = False
            Next

            ' The grouped controls are reset through KFun with the same argument pattern used by
            ' the dan and kill "清" buttons.
            KFun.S_ComSet_Chk(F_5x_cnums_free, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_cnums_tongcu, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_cnums_frc, 0, 1000, 1000)
            RadioButton13.Checked = False
            RadioButton12.Checked = False

            KFun.S_ComSet_Btn(F_5x_duangwma, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_duangwgo, 0, 1000, 1000)
            Rad_dwp_del.Checked = False
            Rad_dwp_sv.Checked = False
            KFun.S_ComSet_Chk(F_5x_duangwrc, 0, 1000, 1000)
            ' Runs after the dingwei controls are cleared, so S_sel_5x_duangw reads the reset
            ' state.
            S_sel_5x_duangw()

            S_cln_xt_kind(10)
            KFun.S_ComSet_Chk(F_5x_xt_gonum, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_xt_rc, 0, 1000, 1000)
            RadioButton49.Checked = False
            RadioButton50.Checked = False


            KFun.S_ComSet_Chk(F_5x_he, 0, 1000, 1000)
            Rad_he_kinda.Checked = False
            Rad_he_kindb.Checked = False
            Cmb_tphe_a.Text = ""
            Cmb_tphe_b.Text = ""
            KFun.S_ComSet_Chk(F_5x_herc, 0, 1000, 1000)

            cmb_tp_dw_caa.Text = ""
            cmb_tp_dw_cab.Text = ""
            Cmb_tp_dwca_x.Text = ""
            Cmb_tp_dwca_d.Text = ""
            Rad_ca_kinda.Checked = False
            Rad_ca_kindb.Checked = False
            KFun.S_ComSet_Chk(F_5x_carc, 0, 1000, 1000)

            KFun.S_ComSet_Chk(F_5x_freecal_wei, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_freecalrc, 0, 1000, 1000)
            RadioButton41.Checked = False
            RadioButton42.Checked = False

            ' The free-calculation combo boxes are blanked one by one, since they are not covered
            ' by the KFun group resets above.
            For n = 0 To F_5x_freecal_cmb.length - 1
                F_5x_freecal_cmb(n).text = ""
            Next


            KFun.S_ComSet_Rad(F_5x_ysb_cu, 0, 1000, 1000)
            KFun.S_ComSet_Chk(F_5x_ysb_rc, 0, 1000, 1000)
            For n = 0 To F_5x_ysb_yu.length - 1
                F_5x_ysb_yu(n).Text = ""
            Next
            Rad_yushu_kinda.Checked = False
            Rad_yushu_kindb.Checked = False
            ' These labels are set back to "0" together with the remainder inputs they sit beside.
            Label347.Text = "0"
            Label343.Text = "0"
            Label340.Text = "0"
            Label359.Text = "0"
            Label355.Text = "0"
            Label352.Text = "0"
            Label169.Text = "0"
            Label170.Text = "0"
            Label171.Text = "0"

            KFun.S_ComSet_Chk(F_5x_specrc, 0, 1000, 1000)
            ComboBox3.Text = Nothing
            ComboBox2.Text = Nothing
            ComboBox1.Text = Nothing
            RadioButton14.Checked = False
            RadioButton15.Checked = False

            ' This call uses a middle argument of 0, unlike the other KFun resets, and the
            ' matching button text is put back to "全".
            KFun.S_ComSet_Chk(F_center, 0, 0, 1000)
            btn_clncenter.Text = "全"
            dgw_qian.RowCount = 0 '过滤秘码框置料
            Dgw_hou.RowCount = 0
            Dgw_zhong.RowCount = 0
            Label172.Text = "0"
            Label173.Text = "0"
            Label383.Text = "0"


            ' Returns the user to the first filter tab once everything is cleared.
            Tab_5xfilter.SelectTab(0)

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Delegates to S_5x_cln_filter, which handles its own checks and confirmation.
    ''' </summary>
    Private Sub Button166_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button166.Click '五码过滤设置清除
        S_5x_cln_filter()
    End Sub

    '******************************************************************************************
    '全选条件
    '******************************************************************************************
    Private Sub CheckBox388_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox388.CheckedChanged
        ' Each of these tolerance checkbox handlers only re-evaluates whether the total range
        ' combos should be enabled.
        S_5x_selrc()
    End Sub

    Private Sub CheckBox372_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox372.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox296_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox296.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox298_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox298.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox276_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox276.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox421_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox421.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox446_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox446.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox238_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox238.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox152_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox152.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox147_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox147.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox122_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox122.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox472_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox472.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox117_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox117.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox606_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox606.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox607_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox607.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox608_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox608.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox620_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox620.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox621_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox621.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox622_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox622.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox632_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox632.CheckedChanged
        S_5x_selrc()
    End Sub

    Private Sub CheckBox633_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox633.CheckedChanged
        S_5x_selrc()
    End Sub

    '******************************************************************************************
    '胆码条件开始
    '******************************************************************************************
    Private Function F_5x_alldan()
        ' Builds a new ten-element array of the dan-digit checkboxes on every call. Because the
        ' function is declared without a return type, callers index it and read checked or text
        ' through late binding.
        Dim chk(9) As CheckBox

        chk(0) = CheckBox393
        chk(1) = CheckBox395
        chk(2) = CheckBox396
        chk(3) = CheckBox399
        chk(4) = CheckBox403
        chk(5) = CheckBox402
        chk(6) = CheckBox401
        chk(7) = CheckBox400
        chk(8) = CheckBox398
        chk(9) = CheckBox397

        Return chk
    End Function

    ''' <summary>
    ''' Toggles on the button caption: "全" ticks all ten dan boxes and switches the caption to "清",
    ''' while "清" clears them and switches it back. Any other caption does nothing.
    ''' </summary>
    Private Sub Button139_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button139.Click
        If Button139.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_alldan, 1, 1000, 1000)
            Button139.Text = "清"
        ElseIf Button139.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_alldan, 0, 1000, 1000)
            Button139.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' A row fails when none of its digits is among the chosen dan digits.
    ''' </summary>
    Private Sub S_cal_5x_alldan() '5X 的 胆码(包含任意数量胆码的全部)计算
        Dim i, j, k As Integer
        Dim chkn As Integer = 0
        Dim w5data As String = ""

        ' The chosen digits are joined from the checkbox texts in array order. Example: ticking
        ' the boxes whose texts are "2" and "7" gives w5data "27".
        For i = 0 To 9
            If F_5x_alldan(i).checked = True Then
                chkn = chkn + 1
                w5data = w5data & F_5x_alldan(i).text
            End If
        Next

        ' With no dan digit chosen the stage is skipped entirely, so it neither removes nor counts
        ' anything.
        If chkn = 0 Then Exit Sub

        ' Iterates backwards so that Remove does not skip the row that would slide into index i.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim idat As String = D5x.Rows(i)(0)
            Dim dv As Integer = 0

            ' Example: idat "12345" with w5data "27" matches only at position 2, so dv becomes 1
            ' and the row passes.
            For j = 1 To Len(idat) '取普通5位开奖号分解后的每一位与用户输入五个胆码做对比
                For k = 1 To Len(w5data)
                    If Mid(idat, j, 1) = Mid(w5data, k, 1) Then
                        dv = dv + 1
                        Exit For '如果普通5位开奖号中有一位和用户输入的任何一个胆码一致，则结束此一位的搜索，开始搜索下一位
                    End If
                Next
            Next

            ' Only dv = 0 matters here. Any count of matching positions, from 1 to 5, keeps the
            ' row untouched.
            If dv = 0 Then '当一个5位开奖号搜索完成5位后，如果没有与用户胆码相同的，容错判断才生效
                If CheckBox388.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i)(1) = D5x.Rows(i)(1) + 1  '不删除，而是判断是否允许范围内的容错，正确，则+1
                End If

            End If

        Next


    End Sub

    ''' <summary>
    ''' Each dan checkbox handler passes the ten dan boxes together with CheckBox388, the tolerance
    ''' box that S_cal_5x_alldan reads to choose counting over removal.
    ''' </summary>
    Private Sub CheckBox393_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox393.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox395_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox395.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox396_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox396.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox399_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox399.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox403_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox403.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox402_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox402.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox401_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox401.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox400_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox400.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox398_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox398.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    Private Sub CheckBox397_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox397.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_alldan, CheckBox388)
    End Sub

    '******************************************************************************************
    '杀码条件开始
    '******************************************************************************************
    Private Function F_5x_allkill()
        ' Builds a new array of the ten kill-digit checkboxes on each call, in the same late-bound
        ' form as F_5x_alldan.
        Dim chk(9) As CheckBox

        chk(0) = CheckBox366
        chk(1) = CheckBox367
        chk(2) = CheckBox371
        chk(3) = CheckBox375
        chk(4) = CheckBox377
        chk(5) = CheckBox387
        chk(6) = CheckBox384
        chk(7) = CheckBox380
        chk(8) = CheckBox374
        chk(9) = CheckBox373

        Return chk
    End Function

    ''' <summary>
    ''' Same caption toggle as Button139, applied to the kill-digit boxes.
    ''' </summary>
    Private Sub Button138_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button138.Click
        If Button138.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_allkill, 1, 1000, 1000)
            Button138.Text = "清"
        ElseIf Button138.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_allkill, 0, 1000, 1000)
            Button138.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' The reverse of the dan stage: a row fails when any of its digits is among the chosen kill
    ''' digits.
    ''' </summary>
    Private Sub S_cal_5x_allkill() '五星杀码计算
        Dim i, j, k As Integer
        Dim chkn As Integer = 0
        Dim w5data As String = ""

        ' Concatenates the texts of the ticked kill boxes into one string of digits to test
        ' against.
        For i = 0 To 9
            If F_5x_allkill(i).checked = True Then
                chkn = chkn + 1
                w5data = w5data & F_5x_allkill(i).text
            End If
        Next


        ' With no kill digit chosen the stage leaves D5x unchanged.
        If chkn = 0 Then
            Exit Sub
        End If


        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim idat As String = D5x.Rows(i)(0)
            Dim dv As Integer = 0
            ' For each position of the row's number, Exit For stops at the first match, so dv
            ' counts matching positions at most once each. Example: "12345" against kill digits
            ' "59" gives dv 1.
            For j = 1 To Len(idat)
                For k = 1 To Len(w5data)
                    If Mid(idat, j, 1) = Mid(w5data, k, 1) Then
                        dv = dv + 1
                        Exit For
                    End If
                Next
            Next


            ' A single matching position is enough to fail, so kill digits "9" keep "12345" and
            ' reject "12949".
            If dv > 0 Then
                If CheckBox372.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i)(1) = D5x.Rows(i)(1) + 1 '不删除，而是判断是否允许范围内的容错，正确，则+1，通常来的假数据，容错为0，一定杀死
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Kill checkbox handlers pass the kill boxes together with CheckBox372, the tolerance box that
    ''' S_cal_5x_allkill reads.
    ''' </summary>
    Private Sub CheckBox366_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox366.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox367_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox367.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox371_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox371.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox375_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox375.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox377_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox377.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox387_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox387.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox384_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox384.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub

    Private Sub CheckBox380_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox380.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill, CheckBox372)
    End Sub
#End Region


End Class
