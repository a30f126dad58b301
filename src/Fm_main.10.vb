' Runs a chain of filters over the three-digit combinations in D3xzi. Column 0 of each row holds
' the three-character string, and column 1 counts how many tolerant filters the row failed.
' Btn_filter_Click first checks that rows exist and that at least one condition is set
' (F_filter_set_yn). If any per-item tolerance box is enabled and checked, it also checks that a
' valid total range is given, then calls S_Filter. S_Filter calls the stages in a fixed order,
' where the two shown here either delete a row or add one to column 1. It then drops rows whose
' count is outside the range, zeroes column 1 and calls S_3x_result, while S_cln_filter resets the
' settings.
Option Explicit On
Imports System.Math

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''=========三星====统计已设置的过滤条件
    Private Function F_filter_set_yn()
        Dim I As Integer
        ' Counts active conditions. Each checkbox group in F_filter_chk adds whatever F_chk_sel_yn
        ' returns for it, and each grid in F_filter_dgw with at least one row adds 1. Cmb_his adds
        ' 1 unless it is empty or "----". Callers only test the result against 0, and with no As
        ' clause the Integer comes back boxed as Object.
        Dim II As Integer = 0
        For I = 0 To F_filter_chk.Length - 1
            II += F_chk_sel_yn(F_filter_chk(I))
        Next
        For I = 0 To F_filter_dgw.Length - 1
            If F_filter_dgw(I).rowcount > 0 Then
                II += 1
            End If
        Next
        If Cmb_his.Text <> vbNullString And Cmb_his.Text <> "----" Then
            II += 1 '历史遗漏冷热
        End If
        Return II
    End Function
    '根据单项容错设置启用总容错
    Private Sub S_rc_nums()
        Dim I As Integer
        ' Enables the total tolerance combos only while at least one per-item tolerance box is
        ' both enabled and checked; otherwise it disables and empties them. Btn_filter_Click
        ' repeats the same count, and when it is zero the combo text is ignored and the range 0 to
        ' 0 is used.
        Dim c As Integer = 0
        For I = 0 To F_3xTRC.length - 1
            If F_3xTRC(I).enabled = True And F_3xTRC(I).checked = True Then
                c += 1
            End If
        Next
        If c > 0 Then
            Cmb_3x_rcA.Enabled = True
            Cmb_3x_rcB.Enabled = True
        Else
            Cmb_3x_rcA.Enabled = False
            Cmb_3x_rcB.Enabled = False
            Cmb_3x_rcA.Text = ""
            Cmb_3x_rcB.Text = ""
        End If
    End Sub
    '清空 过滤条件 的相关设置	
    Private Sub S_chk_null(ByVal r As CheckBox())
        Dim I As Integer
        Dim II As Integer = 0
        ' Unchecks every box in the given group; S_cln_filter calls this once per group held in
        ' F_filter_chk.
        For I = 0 To r.Length - 1
            r(I).Checked = False
        Next
    End Sub
    '执行全部过滤, a 至 b 为总容错范围
    Private Sub S_Filter(ByVal a As Integer, ByVal b As Integer)
        ' bari counts finished steps: 51 filter steps (S_cal_ck_jw shares a step with
        ' S_cal_2m_bs), then the range removal, the column reset and S_3x_result. That makes 54 in
        ' all, which matches the Maximum set below.
        Dim bari As Integer = 0
        bar1.Visible = True
        bar1.Value = 0 ' '重置滚动条
        bar1.Maximum = 54
        ' Order matters wherever a stage deletes rows, since each later stage only sees the rows
        ' earlier stages kept.
        S_cal_alldan() '全胆
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_allkill() '全杀
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_kmodnum() '尾杀
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_dwdan_bai() '胆拖 百位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_dwdan_shi() '胆拖 十位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_dwdan_ge() '胆拖 个位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_ji() '重复位数组号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_zi() '重复自动号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_da() '重复胆号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_chuang() '重复窗口号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_yy() '重复一眼号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_cnums_0() '重复在 -- 之间指定隔数
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_gonums() '过号 差趋势
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_jr() '质和 素和 奇数 偶数 和值
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_zh()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_dx()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_012()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_dzx() '对子 三同号
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_z36()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_shape() '形态
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_link() '连
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_risedrop() '升降 升降平 长中短
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_regions() '首 中 尾 路
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_gehao() '隔号 隔断
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_his_cwh() '历史中奖号码排除过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ylou_3x() '三星 一星过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_his_clg() '刺龙钩的过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_his_fgz() '方格子的过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_hisward() '和尾的过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_anyhew() '任意和位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_bshew() '个十和位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_sghew() '十个和位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_bghew() '百个和位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_allhew() '全和位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_he_3xhe() '过滤三星和值
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_anyca() '任意差位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_bsca() '百十差位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_sgca() '十个差位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_bgca() '百个差位
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_3xkuad() '三星跨度 过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_ck_jw()
        S_cal_2m_bs() '2码组 百十
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_2m_sg() '2码组 十个
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_2m_bg() '2码组 百个
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_danzu() '单组范围 类
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        s_cal_wpipei() '尾数匹配过滤
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_duangzu() '断定胆组 百 中 尾
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_jjdel()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_jjsv() '胆组
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_jjmeg() '百 中 尾 1 2 3
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_powercal()
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        S_cal_zhonghe() '综合排除
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()

        Dim I As Integer
        Dim II As Integer
        ' Walks backwards so removing a row does not shift the indices still to be visited. A row
        ' survives only if its count c satisfies a <= c <= b. With a = 1 and b = 2, rows counted 0
        ' or 3 are both dropped; with a = b = 0, only rows that never picked up a count remain.
        For I = D3xzi.Rows.Count - 1 To 0 Step -1 '删除容错次数不在总容错范围内的记录
            If Val(D3xzi.Rows(I).Item(1).ToString) < a Or Val(D3xzi.Rows(I).Item(1).ToString) > b Then
                D3xzi.Rows.Remove(D3xzi.Rows(I))
            End If
        Next
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()
        ' Column 1 is zeroed so the next run starts every surviving row from a fresh count.
        For I = 0 To D3xzi.Rows.Count - 1
            D3xzi.Rows(I).Item(1) = 0 '清除重置第二列
        Next
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()
        S_3x_result() '统计
        bari += 1
        bar1.Value = bari
        bar1.PerformStep()
        ' The bar is reset and hidden once all steps are done, and the status label reports
        ' completion.
        bar1.Value = 0
        bar1.Visible = False
        lb_m_wning.Text = "过滤完成..."
    End Sub

    Private Sub Btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_filter.Click
        ' With no combinations there is nothing to filter, so a message is shown and the click
        ' ends.
        If D3xzi.Rows.Count = 0 Then '没得数据就不开始
            KFun.S_MsgA("请先完成三星投注！")
            Exit Sub
        End If
        ' Stops before any filtering when no condition is counted, so S_Filter never runs with
        ' nothing to apply.
        If F_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的过滤条件！")
            Exit Sub
        End If
        Dim I As Integer
        Dim c As Integer = 0
        ' Same count as S_rc_nums: a per-item tolerance box counts only when it is both enabled
        ' and checked.
        For I = 0 To F_3xTRC.length - 1
            If F_3xTRC(I).enabled = True And F_3xTRC(I).checked = True Then
                c += 1
            End If
        Next
        Dim ia, ib As Integer
        If c > 0 Then
            '单项设置了容错
            If Cmb_3x_rcA.Text = vbNullString And Cmb_3x_rcB.Text = vbNullString Then
                KFun.S_MsgA("您设置了单项容错，但没有设置总容错，" & vbCrLf & "请同时设置总容错值！")
                Cmb_3x_rcA.Focus()
                Exit Sub
            Else
                If Cmb_3x_rcA.Text = vbNullString Then
                    KFun.S_MsgA("总容错的起始值不能为空！")
                    Cmb_3x_rcA.Focus()
                    Exit Sub
                Else
                    If Cmb_3x_rcB.Text = vbNullString Then
                        KFun.S_MsgA("总容错的终止值不能为空！")
                        Cmb_3x_rcB.Focus()
                        Exit Sub
                    Else
                        If Val(Cmb_3x_rcA.Text) > Val(Cmb_3x_rcB.Text) Then
                            KFun.S_MsgA("总容错的起始值只能小于或等于终止值！" & vbCrLf & "请重新设置起始值或者终止值！")
                            Cmb_3x_rcA.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Val parses the leading number of each text, and the Double is converted to Integer
            ' on assignment, so text with no leading digits gives 0.
            ia = Val(Cmb_3x_rcA.Text)
            ib = Val(Cmb_3x_rcB.Text)
            S_Filter(ia, ib)
        Else
            '单项没有设置容错
            S_Filter(0, 0)
        End If
    End Sub
    '清除过滤状态
    Private Sub S_cln_filter()
        ' Nothing is reset when F_filter_set_yn counts no condition, even if other controls reset
        ' below still hold values.
        If F_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的过滤条件！")
            Exit Sub
        End If
        Dim r As MsgBoxResult
        Dim I As Integer
        '第一步 询问用户是否清除:是-〉清数据 否:-> 退出
        r = MsgBox("提醒:" & vbCrLf & vbCrLf & "  确实要清除所有过滤设置?" & vbCrLf & vbCrLf & _
                                "  是请按‘确定’,否则请按‘取消’!", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, _
                            "谨慎操作...")
        ' Only OK proceeds; Cancel or closing the box leaves every setting untouched.
        If r = MsgBoxResult.Ok Then '是:执行清除 
        Else '否: 退出
            Exit Sub
        End If

        ' Each element of F_filter_chk is itself a CheckBox array, which is why it can be passed
        ' to S_chk_null.
        For I = 0 To F_filter_chk.length - 1 '解除各种过滤条件
            S_chk_null(F_filter_chk(I))
        Next
        For I = 0 To F_filter_dgw.length - 1
            ' Setting RowCount to 0 empties each condition grid, which is exactly what
            ' F_filter_set_yn tests for.
            F_filter_dgw(I).Rowcount = 0
        Next
        ' The per-item tolerance boxes are both unchecked and disabled, so an enabled-and-checked
        ' count over them finds none.
        For I = 0 To F_3xDgwRC.length - 1
            F_3xDgwRC(I).Checked = False
            F_3xDgwRC(I).Enabled = False
        Next
        Cmb_his.Text = vbNullString
        ''第一个大项
        KFun.S_ComSet_Chk(F_cnums_free, 0, 1000, 1000)
        ' The second argument 0 is the same value the clear branch of the select buttons below
        ' passes; their select-all branch passes 1.
        KFun.S_ComSet_Chk(F_cnums_tongcu, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_cnums_frc, 0, 1000, 1000)
        '第二个大项
        Rad_num_sv.Checked = False
        Rad_num_del.Checked = False
        KFun.S_ComSet_Chk(F_danzu_rc, 0, 1000, 1000)
        Tbx_fj1_0.Text = ""
        KFun.S_ComSet_Btn(F_wpipei, 0, 0, 29)
        KFun.S_ComSet_Chk(F_wpipei_selcw, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_wpipei_rc, 0, 1000, 1000)
        '第三个大项
        RadioButton45.Checked = False
        RadioButton46.Checked = False
        Tbx_dz1_0.Text = ""
        Tbx_dz1_1.Text = ""
        Tbx_dz1_2.Text = ""
        KFun.S_ComSet_Chk(F_duangzu, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_duangzu_rc, 0, 1000, 1000)
        '第四个大项
        Lb_jj_del.Text = "0"
        Lb_jj_sv.Text = "0"
        Label33.Text = "0"
        S_cln_powercal()
        KFun.S_ComSet_Chk(F_powercalrc, 0, 1000, 1000)
        S_cln_zhonghe()
        KFun.S_ComSet_Chk(F_zhongherc, 0, 1000, 1000)
        ' Returns the view to the first filter tab after everything is reset.
        Tab_3xfilter.SelectTab(0)
        '以上统一设置为原始状态
    End Sub
    Private Sub Btn_tmhe_clnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tmhe_clnall.Click
        S_cln_filter()
    End Sub
    '获取一个汇总的检查数组
    Private Function F_alldan() As Object
        Dim a(9) As CheckBox
        a(0) = Chk_dan1_0
        a(1) = Chk_dan1_1
        a(2) = Chk_dan1_2
        a(3) = Chk_dan1_3
        a(4) = Chk_dan1_4
        a(5) = Chk_dan1_5
        a(6) = Chk_dan1_6
        a(7) = Chk_dan1_7
        a(8) = Chk_dan1_8
        a(9) = Chk_dan1_9
        Return a
    End Function

    Private Sub Btn_d1_selcln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_d1_selcln.Click
        ' The caption is both label and state. "全" checks all ten boxes and switches the caption
        ' to "清", and "清" clears them and switches it back. Any other caption does nothing.
        If Btn_d1_selcln.Text = "全" Then
            KFun.S_ComSet_Chk(F_alldan, 1, 1000, 1000)
            Btn_d1_selcln.Text = "清"
        ElseIf Btn_d1_selcln.Text = "清" Then
            KFun.S_ComSet_Chk(F_alldan, 0, 1000, 1000)
            Btn_d1_selcln.Text = "全"
        End If
    End Sub
    '对三星组合进行(全)胆码过滤.
    Private Sub S_cal_alldan()
        Dim I, II, jj As Integer
        Dim len As Integer = 0 '被选号码总长度
        Dim Nums As String = "" '获取被选号码的字符串组合
        ' Nums joins the Text of each checked box, and its characters are compared with the row's
        ' characters below; len only records whether anything was chosen.
        For I = 0 To 9  '获取总位数 并组合字符串
            If F_alldan(I).checked = True Then
                len += 1
                Nums = Nums & F_alldan(I).text
            End If
        Next
        '第二步:若没有选择任何号码,则直接退出
        If len = 0 Then
            Exit Sub '没得号码就退出
        Else '否则检查所有记录
            Dim sj As String, snums1 As Integer '记录和每个记录,数字和被选号码的包含数量
            ' Backwards so removals are safe. For each of the row's three characters, the inner
            ' loop stops at the first match, so snums1 ends as the number of positions (0 to 3)
            ' whose character occurs in Nums. With Nums "37", row "173" gives 2 and row "125"
            ' gives 0.
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                sj = D3xzi.Rows(I).Item(0)
                snums1 = 0
                For II = 1 To 3
                    For jj = 1 To Nums.Length '第一个值
                        If Mid(sj, II, 1) = Mid(Nums, jj, 1) Then
                            snums1 += 1
                            Exit For '当前号码结束，转下一组
                        End If
                    Next
                Next

                ' Only a row sharing no character with the selection fails. It is removed, or,
                ' with CheckBox173 checked, it stays and its column 1 count rises by one for the
                ' later range check in S_Filter.
                If snums1 = 0 Then '若检查完全部,发现没有一个发生交集,则排除
                    If CheckBox173.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' 对全胆进行容错设置
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Chk_dan1_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_0.CheckedChanged
        ' Each of the ten handlers passes a freshly built box array together with CheckBox173, the
        ' tolerance box for this stage, so the helper runs after any digit is toggled.
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub
    Private Sub Chk_dan1_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan1_9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_alldan, CheckBox173)
    End Sub


    Private Function F_allkill() As Object
        ' Builds the same kind of ten-box array for the digits read by S_cal_allkill.
        Dim a(9) As CheckBox
        a(0) = Chk_dan2_0
        a(1) = Chk_dan2_1
        a(2) = Chk_dan2_2
        a(3) = Chk_dan2_3
        a(4) = Chk_dan2_4
        a(5) = Chk_dan2_5
        a(6) = Chk_dan2_6
        a(7) = Chk_dan2_7
        a(8) = Chk_dan2_8
        a(9) = Chk_dan2_9
        Return a
    End Function
    '（全杀）
    Private Sub Btn_d4_c_selcln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_d4_c_selcln.Click
        ' Same caption toggle as Btn_d1_selcln, applied to the kill digit boxes.
        If Btn_d4_c_selcln.Text = "全" Then
            KFun.S_ComSet_Chk(F_allkill, 1, 1000, 1000)
            Btn_d4_c_selcln.Text = "清"
        ElseIf Btn_d4_c_selcln.Text = "清" Then
            KFun.S_ComSet_Chk(F_allkill, 0, 1000, 1000)
            Btn_d4_c_selcln.Text = "全"
        End If
    End Sub
    '''对三星组合进行(全)杀码过滤.
    Private Sub S_cal_allkill()
        Dim I, II, jj As Integer
        Dim len As Integer = 0 '被选号码总长度
        Dim Nums As String = "" '获取被选号码的字符串组合
        For I = 0 To 9  '获取总位数 并组合字符串
            If F_allkill(I).checked = True Then
                len += 1
                Nums = Nums & F_allkill(I).text
            End If
        Next
        '第二步:若没有选择任何号码,则直接退出
        If len = 0 Then
            Exit Sub '没得号码就退出
        Else '否则检查所有记录
            Dim sj As String, snums1 As Integer '记录和每个记录,数字和被选号码的包含数量
            ' Counting works as in the all-dan stage, but here any match fails the row. With Nums
            ' "0", row "105" gives 1 and is removed, or only counted when CheckBox180 is checked,
            ' while "123" gives 0 and is kept.
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                sj = D3xzi.Rows(I).Item(0)
                snums1 = 0
                For II = 1 To 3
                    For jj = 1 To Nums.Length '第一个值
                        If Mid(sj, II, 1) = Mid(Nums, jj, 1) Then
                            snums1 += 1
                            Exit For '当前号码结束，转下一组
                        End If
                    Next
                Next

                If snums1 > 0 Then '若发现有交集,则排除
                    If CheckBox180.Checked = False Then '不容错(排除包含)
                        D3xzi.Rows.Remove(D3xzi.Rows(I)) '杀码组合 若包含此号码则删除此三星记录
                    Else
                        D3xzi.Rows(I).Item(1) += 1 '若设置容错则不删除组合只标记+1
                    End If
                End If
            Next
        End If
    End Sub
    '全杀码容错设置
    Private Sub Chk_dan2_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_0.CheckedChanged
        ' Same wiring as the all-dan handlers, with CheckBox180 as the tolerance box passed along.
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Sub Chk_dan2_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dan2_9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_allkill, CheckBox180)
    End Sub
    Private Function F_chkModnum() As Object
        ' The assignment order, not the control names, fixes which box sits at each index 0 to 9.
        Dim a(9) As CheckBox
        a(0) = CheckBox1
        a(1) = CheckBox634
        a(2) = CheckBox635
        a(3) = CheckBox639
        a(4) = CheckBox640
        a(5) = CheckBox704
        a(6) = CheckBox703
        a(7) = CheckBox641
        a(8) = CheckBox638
        a(9) = CheckBox637
        Return a
    End Function

End Class
