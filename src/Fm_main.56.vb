' Builds the three-star prediction for the selected draw and wires up the two-star prediction
' panel on the main form. S_YC_3X reads earlier draw numbers from Dgw_d into one key, reads filter
' settings from Fm_set and runs thirteen Fm_data filters, then writes results to the F_Lb_YC3xV
' labels and P3xyc. The two-star side pairs two ten-box checkbox arrays by index, and the 全/清
' buttons and ComboBox12 act on them. Label277 being non-empty is treated as proof that a
' prediction exists, and S_2x_yc_clnlrv clears it again.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form


    '生成三星预测结果并显示
    Private Sub S_YC_3X()
        '1.确定开奖的位 
        '  b表示开奖的期是几号，有号码的格子数，如4号就b=3
        Dim i, b, c, d As Integer
        b = 0
        c = 0 '是否有传递开奖时间的有效号码
        d = 0 '判断将要开奖的号码是单期还是复期，单期为1，复期为2
        Dim xs_key As String = "45897267494297865128912451587" '10幻9币，不可能号，不想被字典卡，就只能先放一个从数据库传递过来没有的号码，最后再用定值常量替换
        ' Searches from the last row upward, so if the issue number appears more than once, the
        ' lowest matching row wins. If nothing matches, c stays 0 and the key keeps its initial
        ' value.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(0).Value.ToString = Cmb_q.Text Then
                c = i
                Exit For
            End If
        Next
        '如果有这期，那么先确定需要开奖的位b，如时时彩为号码开奖，需要开奖的位是按s位来确定，而11选5按双位来开奖，3D按指定的一位来开奖
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Or KLOT = 9 Or KLOT = 11 Then '单号码，倒数第1位
            ' b is the 1-based start position that Mid uses below. With b=1 the first three
            ' characters are taken, and with b=3 the slice starts at the third character.
            b = 1
        ElseIf KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then '多号码
            b = 3
        End If

        '3.取出必要的值
        '将在某彩种下的指定期号的开奖号码，暂存到临时字典xs_key中
        '  计算出上一期的和值，判断开奖号码是单期还是复期
        '  取出三个指定期号的开奖号码
        If c > 2 Then '如果该期存在或者不是首期！
            ' Three earlier rows go into the key in the order c-1, c-3, c-2, three characters
            ' each. For example, with b=3 and a row value "12345", the slice is "345". The c>2
            ' guard keeps c-3 from going below row 0.
            xs_key = Mid(Dgw_d.Rows(c - 1).Cells(1).Value.ToString, b, 3) & Mid(Dgw_d.Rows(c - 3).Cells(1).Value.ToString, b, 3) & Mid(Dgw_d.Rows(c - 2).Cells(1).Value.ToString, b, 3)
            ' Takes the third digit of the row's number and reduces it to its remainder by 2. For
            ' example, "7" gives 1 and "4" gives 0. Val turns a non-digit into 0.
            d = Val(Mid(Dgw_d.Rows(i - 2).Cells(1).Value.ToString, 3, 1)) Mod 2 '判断指定期开奖号码的和值的单复
        End If

        '2、先弄到必要的值
        '  这一步太重要，必须先弄到过滤条件中几个随机变量的值为后续处理使用，最好将过滤条件中的一些乱序排队的变量要么取出固定这个值要么去掉这个乱序排队的随机函数，让其顺序排队！
        '  过滤器中，第3项开始所有项目都只有一个或者两个可选项！
        If Fm_set.F_SetYN(3) > 0 Then
            ' Fills in Fm_set's default values before the combo boxes below are read. Without
            ' this, unset filters would be read as empty text.
            Fm_set.S_cal_default(3) '如果检查没有设置完就调用函数设置
        End If

        Dim v(12) As Integer  '数字形式的过滤住何
        Dim zfc_v(5) As String '字符形式的过滤条件
        Dim str_s(12) As String '生成的所有可能的值放在数字字符串中

        ' Val gives 0 for empty or non-numeric combo text, so an unset filter reaches Fm_data as
        ' 0.
        v(0) = Val(Fm_set.ComboBox8.Text) '1、摆脱开奖期号中的几个号码
        v(1) = Val(Fm_set.ComboBox10.Text) '2、摆脱上期的单号或全部
        v(2) = Val(Fm_set.ComboBox17.Text) ' 3、选择出和数
        v(3) = Val(Fm_set.ComboBox34.Text) ' 4、选择杀出和数
        v(4) = Val(Fm_set.ComboBox19.Text) ' 5、选择5余号码
        v(5) = Val(Fm_set.ComboBox52.Text) '6、选择复式几码
        v(6) = Val(Fm_set.ComboBox50.Text) ' 7、选择排除几码
        v(7) = Val(Fm_set.ComboBox13.Text) ' 8、选择杀出几码
        v(8) = Val(Fm_set.ComboBox15.Text) ' 9、选择带入1码
        v(9) = Val(Fm_set.ComboBox16.Text) ' 10、选择带入号码
        v(10) = Val(Fm_set.ComboBox18.Text) ' 11、选择杀入几位上的1码 
        v(11) = Val(Fm_set.ComboBox35.Text) '12、K值法遍历组选
        v(12) = Val(Fm_set.ComboBox48.Text) '13、选择去除几码 


        zfc_v(0) = Fm_set.ComboBox41.Text '14、选择d位上的值传递到mxy
        zfc_v(1) = Fm_set.ComboBox47.Text ' 选择c位上的值传递到myx
        zfc_v(2) = Fm_set.ComboBox40.Text ' 选择a位上的值传递到dx
        zfc_v(3) = Fm_set.ComboBox46.Text ' 选择b位上的值传递到sx
        zfc_v(4) = Fm_set.ComboBox43.Text ' q位或b位值传递到口码中
        zfc_v(5) = Fm_set.ComboBox49.Text '指定杀大位或小位

        ' The filters run in this order because str_s(0) is the input for filters 1, 4, 5, 6 and
        ' 8. Filters 2, 3, 7 and 9–12 read only the key and their settings.
        str_s(0) = Fm_data.F_JH_AllKill(xs_key, v(0))
        str_s(1) = Fm_data.F_JH_AllDan(xs_key, str_s(0), v(1))
        str_s(2) = Fm_data.F_JH_HeKua(xs_key, v(2), 0)
        str_s(3) = Fm_data.F_JH_HeKua(xs_key, v(3), 1)
        str_s(4) = Fm_data.F_JH_ModNum(xs_key, str_s(0), v(4))
        str_s(5) = Fm_data.F_JH_Fushi(xs_key, str_s(0), v(5))
        str_s(6) = Fm_data.F_JH_Laji(xs_key, str_s(0), v(6))
        str_s(7) = Fm_data.F_JH_DWKill(xs_key, v(7), zfc_v(0))
        str_s(8) = Fm_data.F_JH_DWDan(xs_key, str_s(0), v(8), zfc_v(1))
        str_s(9) = Fm_data.F_JH_Kzuhe(xs_key, v(9), zfc_v(2))
        str_s(10) = Fm_data.F_JH_Kxt(xs_key, v(10), zfc_v(3))
        str_s(11) = Fm_data.F_JH_Kweihe(xs_key, v(11), zfc_v(4))
        str_s(12) = Fm_data.F_JH_Kweica(xs_key, v(12), zfc_v(5))

        '3、按指定的顺序逐个处理后剩余号码，不断向下传递，这就是计算步骤！
        If zfc_v(0) = zfc_v(1) Then str_s(8) = Fm_data.F_JH_DWDan(xs_key, str_s(0) & str_s(7), v(8), zfc_v(1))


        '4、向设置过滤项中传入过滤因子
        '  对不同玩法彩种号码，直接载入过滤值
        Dim ii As Integer
        ' Index ii maps to str_s(ii-19) and P3xyc(ii-18). For example, ii=28 shows str_s(9) and
        ' stores it in P3xyc(10). Labels before 28 are not overwritten with results.
        For ii = 28 To F_Lb_YC3xV.Length - 1 '仅取出28后的所有项，因2星保存后生成结果与保存时3星生成载入结果一样，二星取前27位，故不能读取多了！
            F_Lb_YC3xV(ii).text = str_s(ii - 19)
            P3xyc(ii - 18) = str_s(ii - 19) '将生成的3星预测结果传递出去，提供‘保存3星预测结果的按钮使用！
        Next
        ' Labels 19–27 always get the fixed text, and P3xyc(1) to P3xyc(9) are emptied. So only
        ' the str_s(9) and later results reach the labels and the save data.
        For ii = 19 To 27
            F_Lb_YC3xV(ii).text = "未注册"
            P3xyc(ii - 18) = ""
        Next
    End Sub
    '2个设置过滤项目得用
    Private Function F_2x_ycft() '向外传递二星投注 
        ' Ten "滤" checkboxes. Index i pairs with index i of F_2x_ycrc in the CheckedChanged
        ' handlers below. The function has no declared type, so callers use late binding.
        Return New CheckBox() {CheckBox670, CheckBox671, CheckBox672, CheckBox673, CheckBox674, CheckBox675, CheckBox676, CheckBox677, CheckBox678, CheckBox679}
    End Function
    Private Function F_Lb_YC2xV() '向外传递二星投注 
        ' Twenty-three result labels. Label277 sits at index 13 and is the one checked to see
        ' whether a prediction exists.
        Return New Label() {Label270, Label271, Label272, Label273, Label274, Label275, Label276, Label262, Label265, Label268, Label261, Label266, Label269, Label277, Label278, Label279, Label280, Label281, Label282, Label283, Label263, Label264, Label267}
    End Function
    Private Function F_2x_ycrc()

        ' Each call builds a new array over the same ten controls, so calling it inside loops
        ' still reaches the same checkboxes.
        Return New CheckBox() {CheckBox623, CheckBox624, CheckBox625, CheckBox626, CheckBox580, CheckBox628, CheckBox629, _
                               CheckBox630, CheckBox627, CheckBox631}
    End Function


    '反选二星预测
    Private Sub Button290_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button290.Click
        ' The button caption stores the toggle state. "全" applies value 1 to every box and
        ' switches the caption to "清", and "清" does the reverse.
        If Button290.Text = "全" Then '全选复式
            KFun.S_ComSet_Chk(F_2x_ycrc, 1, 1000, 1000)
            Button290.Text = "清"
        ElseIf Button290.Text = "清" Then  '清空复式
            KFun.S_ComSet_Chk(F_2x_ycrc, 0, 1000, 1000)
            Button290.Text = "全"
        End If

    End Sub

    '设置二星预测的‘滤’
    Private Sub Button291_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button291.Click
        ' Stops here unless a prediction has already filled Label277.
        If Label277.Text = Nothing Then
            KFun.S_MsgA("请先选定下期将要开奖的期号, 生成预测结果！")
            Exit Sub
        End If
        Dim i, d As Integer
        d = 0
        ' Counts the checked "滤" boxes, because the filter window is only opened when at least one
        ' is checked.
        For i = 0 To F_2x_ycft.length - 1
            If F_2x_ycft(i).checked = True Then
                d = d + 1
            End If
        Next
        If d = 0 Then
            KFun.S_MsgA("请至少勾选一个预测项后的'滤’选择框！")
            Exit Sub
        End If


        ' When filters already exist, Yes clears them before opening the window, No keeps them and
        ' adds more, and Cancel does nothing.
        If F_2x_filter_set_yn() > 0 Then '有设置过滤条件时，先询问是否清除已有的设置
            Dim X As MsgBoxResult = MsgBox("提醒:" & vbCrLf & vbCrLf & "    发现您已经设置了一些二星过滤项目！" & vbCrLf & vbCrLf & "    设置前是否清除已有的设置？" & vbCrLf & vbCrLf & _
                                           "  ●先清除再添加，请按‘是’，" & vbCrLf & _
                                           "  ●不清除，继续添加，请按‘否’，" & vbCrLf & _
                                           "  ●我想考虑清楚了再决定下一步，请按‘取消’!", MsgBoxStyle.YesNoCancel + vbQuestion, "谨慎操作...")
            If X = MsgBoxResult.Yes Then
                S_2x_cln_filter() '清除已有的设置
                S_2xycsetfilter() '打开过滤窗口继续设置
            ElseIf X = MsgBoxResult.No Then
                S_2xycsetfilter() '打开过滤窗口继续设置
            ElseIf X = MsgBoxResult.Cancel Then
                Exit Sub '直接退出！
            End If
        Else '没有设置过滤条件，直接生成预测过滤
            S_2xycsetfilter() '打开过滤窗口正常设置二星过滤
        End If

    End Sub


    '全选二星预测
    Private Sub Button311_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button311.Click
        ' Uses the same caption toggle as Button290, but acts on the "滤" array instead of the
        ' F_2x_ycrc array.
        If Button311.Text = "全" Then  '将所有的预测设置为‘滤’
            KFun.S_ComSet_Chk(F_2x_ycft, 1, 1000, 1000)
            Button311.Text = "清"
        ElseIf Button311.Text = "清" Then  '全不选
            KFun.S_ComSet_Chk(Me.F_2x_ycft, 0, 1000, 1000)
            Button311.Text = "全"
        End If

    End Sub


    ''' <summary>
    ''' Each handler passes the index-i box of F_2x_ycft together with the index-i box of F_2x_ycrc.
    ''' It then clears ComboBox12, so a quick bet mode chosen earlier no longer stands after the
    ''' selection changes.
    ''' </summary>
    Private Sub CheckBox670_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox670.CheckedChanged
        S_CHK_AB(Me.CheckBox670, Me.CheckBox623)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox671_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox671.CheckedChanged
        S_CHK_AB(Me.CheckBox671, Me.CheckBox624)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox672_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox672.CheckedChanged
        S_CHK_AB(Me.CheckBox672, Me.CheckBox625)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox673_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox673.CheckedChanged
        S_CHK_AB(Me.CheckBox673, Me.CheckBox626)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox674_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox674.CheckedChanged
        S_CHK_AB(Me.CheckBox674, Me.CheckBox580)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox675_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox675.CheckedChanged
        S_CHK_AB(Me.CheckBox675, Me.CheckBox628)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox676_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox676.CheckedChanged
        S_CHK_AB(Me.CheckBox676, Me.CheckBox629)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox677_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox677.CheckedChanged
        S_CHK_AB(Me.CheckBox677, Me.CheckBox630)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox678_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox678.CheckedChanged
        S_CHK_AB(Me.CheckBox678, Me.CheckBox627)
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox679_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox679.CheckedChanged
        S_CHK_AB(Me.CheckBox679, Me.CheckBox631)
        ComboBox12.Text = Nothing
    End Sub

    ''' <summary>
    ''' Changing any F_2x_ycrc box only resets the quick bet mode.
    ''' </summary>
    Private Sub CheckBox623_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox623.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox624_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox624.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox625_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox625.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox626_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox626.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox580_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox580.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox628_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox628.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox629_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox629.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox630_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox630.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox627_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox627.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub

    Private Sub CheckBox631_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox631.CheckedChanged
        ComboBox12.Text = Nothing
    End Sub


    '二星直接投注1注
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        ' Clearing the text from the other handlers may re-enter here, and this guard returns
        ' before any check runs.
        If ComboBox12.Text = Nothing Then Exit Sub

        If Label277.Text = Nothing Then
            KFun.S_MsgA("请先选定下期将要开奖的期号,生成预测结果！")
            ComboBox12.Text = Nothing
            Exit Sub
        End If

        ' "--------" is a separator entry in the list, not a mode.
        If ComboBox12.Text = "--------" Then
            KFun.S_MsgA("请选择一个有效的大底模式！")
            ComboBox12.Text = Nothing
            Exit Sub
        End If


        ' "一键中奖" is handled before the bet-row check, so it runs even when D2xzi is empty.
        If ComboBox12.Text = "一键中奖" Then
            S_2xOnekey()
            Exit Sub
        End If

        If D2xzi.Rows.Count = 0 Then
            KFun.S_MsgA("请先选择号码投注，然后才可进行此项操作！！")
            ComboBox12.Text = Nothing
            Exit Sub
        End If

        Dim a, b As Integer
        a = 0
        b = 0
        If ComboBox12.Text <> Nothing And ComboBox12.Text <> "--------" Then
            ' Reads single digits by position. For example, if the 3rd character is "5" and the
            ' 5th is "2", then a=5 and b=2. A non-digit there gives 0.
            a = Val(Mid(ComboBox12.Text, 3, 1)) '投几注
            b = Val(Mid(ComboBox12.Text, 5, 1)) '摊到每一注的金额
            S_2xRcdadi(a, b)
            Exit Sub
        End If
    End Sub

    '二星预测分析，禁止反选，并清空投注
    Private Sub S_2xyc_disCHK()
        Dim i As Integer
        ' Disables and unchecks every box first, so any Dkrgs value other than 0 or 1 leaves all
        ' of them locked.
        For i = 0 To F_2x_ycft.length - 1
            F_2x_ycft(i).checked = False
            F_2x_ycft(i).enabled = False
        Next
        ' With Dkrgs=0 only indices 0–2 are enabled. With Dkrgs=1 all ten are enabled. Each
        ' checked box fires its CheckedChanged handler, so the paired F_2x_ycrc box gets set and
        ' ComboBox12 is cleared.
        If Dkrgs = 0 Then  '开奖号码为前2位，则默认选中前2位复式,
            For i = 0 To 2
                F_2x_ycft(i).enabled = True
                F_2x_ycft(i).checked = True
                F_2x_ycrc(i).checked = True
            Next
        ElseIf Dkrgs = 1 Then '开奖号码为后2位，则默认选中后2位复式
            For i = 0 To F_2x_ycft.length - 1
                F_2x_ycft(i).enabled = True
                F_2x_ycft(i).checked = True
                F_2x_ycrc(i).checked = True
            Next
        End If
        ' The captions are set to "清" because the boxes are now checked, so the next click clears
        ' them.
        Button311.Text = "清"
        Button290.Text = "清"

    End Sub


    '只是清除投注主窗体显示的过滤条件，并清空预测结果显示
    Private Sub S_2x_yc_clnlrv() '清除投注主窗体的过滤条件
        Dim i As Integer
        For i = 0 To F_2x_ycft.length - 1
            F_2x_ycft(i).enabled = False
            F_2x_ycft(i).checked = False

        Next
        Button311.Text = "全"
        Button290.Text = "全"
        ' Clearing all 23 labels also empties Label277. After that, Button291 and ComboBox12
        ' refuse to act until a new prediction is generated.
        For i = 0 To F_Lb_YC2xV.length - 1 '清空预测结果，包括2星，3星次数！
            F_Lb_YC2xV(i).text = Nothing
        Next
        For i = 0 To P2xyc.Length - 1
            P2xyc(i) = ""
        Next
        ComboBox12.Text = Nothing
    End Sub


End Class
