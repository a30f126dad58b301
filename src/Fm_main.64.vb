Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "二星投注"

    ''' <summary>
    ''' Pairs every HotPink ball of the first chosen position with every HotPink ball of the second,
    ''' as "d-d" rows of D2xzi with count 0. 百十 pairs rows 0-9 with 10-19, 十个 10-19 with 20-29
    ''' and 百个 0-9 with 20-29, as S_2xballstate enables them.
    ''' </summary>
    Private Sub S_2x_touzu() '二星投注
        Dim a1, a2, p1, p2 As Integer
        Dim n1 As Integer = 0
        Dim n2 As Integer = 0

        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False Then
            KFun.S_MsgA("请先指定相应位!")
            Exit Sub
        End If
        If RadioButton1.Checked = True Then
            p1 = 0 : p2 = 10
        ElseIf RadioButton2.Checked = True Then
            p1 = 10 : p2 = 20
        Else
            p1 = 0 : p2 = 20
        End If

        For a1 = 0 To 9
            If F_2xball(p1 + a1).backcolor = Color.HotPink Then n1 = n1 + 1
            If F_2xball(p2 + a1).backcolor = Color.HotPink Then n2 = n2 + 1
        Next
        ' Both positions need a ball, or no pair can be made; the old bets are kept.
        If n1 = 0 Or n2 = 0 Then
            KFun.S_MsgA("请在两个位上都选择号码!")
            Exit Sub
        End If

        S_Cln_D2xzi()
        For a1 = p1 To p1 + 9
            If F_2xball(a1).backcolor = Color.HotPink Then
                For a2 = p2 To p2 + 9
                    If F_2xball(a2).backcolor = Color.HotPink Then
                        D2xzi.Rows.Add(F_2xball(a1).text & "-" & F_2xball(a2).text, 0)
                    End If
                Next
            End If
        Next
        S_2x_result()
        Dgw_2xzi.Focus()
    End Sub

#End Region

#Region "二星过滤"

    ''' <summary>
    ''' The count box of each 2-star filter, in the order the filter plan writes them (uqtrc).
    ''' </summary>
    Private Function F_2x_rc() '二星单项容错
        Return (New CheckBox() {CheckBox293, CheckBox294, CheckBox279, CheckBox280, CheckBox462, CheckBox461, CheckBox460, _
                                CheckBox465, CheckBox464, CheckBox463, CheckBox427, CheckBox418, CheckBox409, CheckBox381, _
                                CheckBox353, CheckBox453, CheckBox440, CheckBox719, CheckBox483, CheckBox537, CheckBox609, _
                                CheckBox587, CheckBox720, CheckBox471, CheckBox605})
    End Function

    ''' <summary>
    ''' Counts the 2-star conditions set: each ticked box of F_2xchk_a, each condition grid with
    ''' rows, and the history draw count. Zero means nothing is set.
    ''' </summary>
    Private Function F_2x_filter_set_yn() As Object
        Dim i, n As Integer
        Dim chk As Object = F_2xchk_a()
        Dim dgw() As DataGridView = {Dgw_2xcuwei, Dgw_2xdel, Dgw_2xsv, Dgw_2xmeg}
        n = 0
        For i = 0 To chk.Length - 1
            If chk(i).Checked = True Then n = n + 1
        Next
        For i = 0 To dgw.Length - 1
            If dgw(i).RowCount > 0 Then n = n + 1
        Next
        If ComboBox14.Text <> vbNullString And ComboBox14.Text <> "----" Then
            n = n + 1 '历史开奖
        End If
        Return n
    End Function

    '根据单项容错设置启用总容错
    Private Sub S_2x_selrc()
        Dim i As Integer
        Dim rc As Integer = 0
        For i = 0 To F_2x_rc.length - 1
            If F_2x_rc(i).enabled = True And F_2x_rc(i).checked = True Then
                rc = rc + 1
            End If
        Next
        If rc > 0 Then
            Cmb_2xtotalrcA.Enabled = True
            Cmb_2xtotalrcB.Enabled = True
        Else
            Cmb_2xtotalrcA.Enabled = False
            Cmb_2xtotalrcB.Enabled = False
            Cmb_2xtotalrcA.Text = ""
            Cmb_2xtotalrcB.Text = ""
        End If
    End Sub

    Private Sub CheckBox2x_rc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            CheckBox293.CheckedChanged, CheckBox294.CheckedChanged, CheckBox279.CheckedChanged, CheckBox280.CheckedChanged, _
            CheckBox462.CheckedChanged, CheckBox461.CheckedChanged, CheckBox460.CheckedChanged, CheckBox465.CheckedChanged, _
            CheckBox464.CheckedChanged, CheckBox463.CheckedChanged, CheckBox427.CheckedChanged, CheckBox418.CheckedChanged, _
            CheckBox409.CheckedChanged, CheckBox381.CheckedChanged, CheckBox353.CheckedChanged, CheckBox453.CheckedChanged, _
            CheckBox440.CheckedChanged, CheckBox719.CheckedChanged, CheckBox483.CheckedChanged, CheckBox537.CheckedChanged, _
            CheckBox609.CheckedChanged, CheckBox587.CheckedChanged, CheckBox720.CheckedChanged, CheckBox471.CheckedChanged, _
            CheckBox605.CheckedChanged
        S_2x_selrc()
    End Sub

    ''' <summary>
    ''' Runs every 2-star filter over D2xzi, then keeps only rows whose miss count in column 1 lies
    ''' from a to b inclusive, as S_Filter does for D3xzi.
    ''' </summary>
    Private Sub S_2x_filter(ByVal a As Integer, ByVal b As Integer) '2X 过滤主程序(a,b 总容错起始值)
        Dim i As Integer
        Dim n As Integer = 0

        bar1.Visible = True
        bar1.Maximum = 29
        bar1.Value = 0

        S_cal_2x_alldan() '胆码
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_allkill() '杀码
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_dwdan_a() '定位
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_dwdan_b()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_ji()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_zi()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_da()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_chuang()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_yy()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_cnums_0()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_hisward() '历史开奖
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_jr() '形态
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_dx()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_zh()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_012()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2x_dzx()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_link() '连号 升降 区段
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_mx()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_quduang()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_hckj_he() '和 和尾 跨度 积尾
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_hckj_hew()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_hckj_kuad()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_hckj_jw()
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_zux2m() '组选二码
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        S_cal_2x_jj() '文件 删 留 并
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        s_cal_2xcuwei() '出位
        n = n + 1 : bar1.Value = n : bar1.PerformStep()

        ' Walks backward so that removing a row does not shift the rows still to be visited.
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            If Val(D2xzi.Rows(i)(1).ToString) < a _
                Or Val(D2xzi.Rows(i)(1).ToString) > b Then
                D2xzi.Rows.Remove(D2xzi.Rows(i))
            End If
        Next
        n = n + 1 : bar1.Value = n : bar1.PerformStep()
        ' Counts go back to 0 after the range test, so the next run starts from a clean tally.
        For i = 0 To D2xzi.Rows.Count - 1
            D2xzi.Rows(i)(1) = 0
        Next
        n = n + 1 : bar1.Value = n : bar1.PerformStep()

        S_2x_result()

        bar1.Visible = False
        bar1.Value = 0
        lb_m_wning.Text = "过滤完成..."
        Dgw_2xzi.Focus()
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click '2x 过滤开始
        Dim i As Integer
        Dim rc As Integer = 0

        If D2xzi.Rows.Count = 0 Then
            KFun.S_MsgA("请先完成二星投注！")
            Exit Sub
        End If
        If F_2x_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的二星过滤条件！")
            Exit Sub
        End If
        For i = 0 To F_2x_rc.length - 1
            If F_2x_rc(i).enabled = True And F_2x_rc(i).checked = True Then
                rc = rc + 1
            End If
        Next
        If rc > 0 Then '单项设置了容错
            If Cmb_2xtotalrcA.Text = vbNullString And Cmb_2xtotalrcB.Text = vbNullString Then
                KFun.S_MsgA("您设置了单项容错，但没有设置总容错，" & vbCrLf & "请同时设置总容错值！")
                Cmb_2xtotalrcA.Focus()
            ElseIf Cmb_2xtotalrcA.Text = vbNullString Then
                KFun.S_MsgA("总容错的起始值不能为空！")
                Cmb_2xtotalrcA.Focus()
            ElseIf Cmb_2xtotalrcB.Text = vbNullString Then
                KFun.S_MsgA("总容错的终止值不能为空！")
                Cmb_2xtotalrcB.Focus()
            ElseIf Val(Cmb_2xtotalrcA.Text) > Val(Cmb_2xtotalrcB.Text) Then
                KFun.S_MsgA("总容错的起始值只能小于或等于终止值！" & vbCrLf & "请重新设置起始值或者终止值！")
                Cmb_2xtotalrcA.Focus()
            Else
                S_2x_filter(Val(Cmb_2xtotalrcA.Text), Val(Cmb_2xtotalrcB.Text))
            End If
        Else '单项没有设置容错
            S_2x_filter(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then clears every 2-star condition: the boxes of F_2xchk_a (their
    ''' handlers then disable the count boxes), the condition grids, the history draw count and the
    ''' position-match picks.
    ''' </summary>
    Private Sub S_2x_cln_filter() '二星过滤清除全部
        Dim r As MsgBoxResult

        If F_2x_filter_set_yn() = 0 Then
            KFun.S_MsgA("您尚未设置任何有效的过滤条件！")
            Exit Sub
        End If
        r = MsgBox("提醒:" & vbCrLf & vbCrLf & _
                   "  确实要清除所有过滤设置?" & vbCrLf & vbCrLf & _
                   "  是请按‘确定’,否则请按‘取消’!", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, _
                   "谨慎操作...")
        If r <> MsgBoxResult.Ok Then Exit Sub

        KFun.S_ComSet_Chk(F_2xchk_a, 0, 1000, 1000)
        Dgw_2xcuwei.RowCount = 0
        Dgw_2xdel.RowCount = 0
        Dgw_2xsv.RowCount = 0
        Dgw_2xmeg.RowCount = 0
        Label111.Text = "0"
        Label104.Text = "0"
        Label101.Text = "0"
        ComboBox14.Text = Nothing
        ' These two count boxes follow a grid and a draw count, not a box group, so they are
        ' unticked and disabled here.
        CheckBox471.Checked = False
        CheckBox471.Enabled = False
        CheckBox605.Checked = False
        CheckBox605.Enabled = False
        KFun.S_ComSet_Btn(F_2xcuwei, 0, 0, 19)
        KFun.S_ComSet_Chk(F_2xcuwei_selcw, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2xcuwei_rc, 0, 1000, 1000)
        RadioButton55.Checked = False
        RadioButton54.Checked = False
        Tab_2xfilter.SelectTab(0)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click '二星过滤设置清除
        S_2x_cln_filter()
    End Sub

#End Region

End Class
