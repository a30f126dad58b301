' Adds to the main form a per-position miss analysis of five-digit draws, a tips popup, keyboard
' start/step tables and the wiring of the prediction panel. F_5xweiyilou walks the draw grid Dgw_d
' from top to bottom and keeps a miss counter for each digit at each position. It returns the last
' twenty data rows as text lines, and S_wn_5xweiylou shows them in a popup. The panel pairs
' thirteen filter checkboxes (F_ycft) with thirteen companion checkboxes (F_ycrc) by array index,
' and any change to either set clears ComboBox10. S_YC_all runs the three-, two- and sometimes
' five-position predictions, fills the result labels from Fm_set's combo boxes and presets the
' checkboxes; Button350 then turns the checked items into filters.
Partial Public Class Fm_main
    Inherits Form

    ''' <summary>
    ''' 五星，按位遗漏分析:获取最近二十期五星开奖号及各位遗漏值之和,2010-09-07
    ''' </summary>
    Private Function F_5xweiyilou()
        ' For KLOT 0 or 3 the function returns the integer 0 instead of a collection of lines.
        If KLOT = 0 Or KLOT = 3 Then
            Return 0
        End If
        Dim filterlg As Integer = 0                               '有开奖数据的期数
        Dim sxting As Integer = 0                               '已处理的期数
        ' as1 to es1 hold, for positions one to five, how many data rows have passed since each
        ' digit 0–9 last appeared there. They start at zero, so before a digit's first appearance
        ' its count equals the number of data rows already seen.
        Dim as1(9), bs1(9), cs1(9), ds1(9), es1(9) As Integer
        Dim colle As New Collection
        Dim strn As String = ""
        Dim i As Integer
        Dim dfg As Integer = Dgw_d.RowCount - 1
        ' This first pass counts data rows, so the second pass can tell which rows fall among the
        ' last twenty.
        For i = 0 To dfg
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then filterlg = filterlg + 1
        Next
        For i = 0 To Dgw_d.RowCount - 1
            Dim lx1 As Integer = 0, lx2 As Integer = 0, lx3 As Integer = 0, lx4 As Integer = 0, lx5 As Integer = 0
            Dim sum As Integer = 0
            ' Rows with an empty draw cell are skipped entirely, so they neither reset nor advance
            ' any miss counter.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                sxting = sxting + 1
                strn = Dgw_d.Rows(i).Cells(1).Value
                Dim N_keyong(4) As Integer
                ' Each character becomes one digit. A draw shorter than five characters leaves the
                ' remaining slots at 0, which is then treated as the digit 0.
                For j = 1 To strn.Length
                    Dim nn As Integer = Val(Mid(strn, j, 1))
                    N_keyong(j - 1) = nn
                Next
                ' For every digit at every position, the matching digit has its miss count read
                ' before being reset, and the others are incremented. If position one shows 3, 5,
                ' 3 in successive data rows, as1(3) goes 0, then 1, and the third row reads lx1 =
                ' 1 before resetting it.
                For j = 0 To 9

                    If N_keyong(0) = j Then
                        lx1 = as1(j)
                        as1(j) = 0
                    Else
                        as1(j) = as1(j) + 1
                    End If

                    If N_keyong(1) = j Then
                        lx2 = bs1(j)
                        bs1(j) = 0

                    Else
                        bs1(j) = bs1(j) + 1
                    End If

                    If N_keyong(2) = j Then
                        lx3 = cs1(j)
                        cs1(j) = 0

                    Else
                        cs1(j) = cs1(j) + 1
                    End If

                    If N_keyong(3) = j Then
                        lx4 = ds1(j)
                        ds1(j) = 0

                    Else
                        ds1(j) = ds1(j) + 1
                    End If

                    If N_keyong(4) = j Then
                        lx5 = es1(j)
                        es1(j) = 0

                    Else
                        es1(j) = es1(j) + 1
                    End If
                Next
                ' The draw's total miss is the sum of the five position misses; misses 1, 0, 4, 2
                ' and 7 give 16.
                sum = lx1 + lx2 + lx3 + lx4 + lx5
                ' filterlg - sxting is the number of data rows still to come. With 50 data rows,
                ' only rows numbered 31 to 50 pass (50 - 31 = 19), which yields the last twenty in
                ' grid order.
                If filterlg - sxting <= 19 Then
                    ' Each line is the issue from column 0, six spaces, the draw and eight spaces,
                    ' then the sum, so it lines up under the popup header.
                    colle.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & strn & Space(8) & sum.ToString)
                End If
            End If
        Next
        Return colle
    End Function
    Private Sub S_wn_5xhaoylou(ByVal star As Integer, ByVal strn As String)
        Dim i As Integer
        Dim tip As String = ""
        Dim kjqh As String = Cmb_q.Text
        ' strn serves both as the word in the title and as the heading of the third column.
        Dim ts As String = Space(9) & "开奖" & strn & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & strn & vbCrLf
        ' F_5xhaoyilou is invoked again for the Count and for every item, and its items are read
        ' 1-based, as in a VB Collection.
        For i = 1 To F_5xhaoyilou.count
            tip = tip & F_5xhaoyilou(i) & vbCrLf
        Next
        ts = ts & tip
        ' The popup is placed at a fixed offset from the form's top-left corner, so it follows the
        ' form when the form moves.
        Help.ShowPopup(Me, ts, New Point(Me.Left + 420, Me.Top + 135))

    End Sub

    Private Sub S_wn_5xweiylou(ByVal star As Integer, ByVal strn As String)
        Dim i As Integer
        Dim tip As String = ""
        Dim kjqh As String = Cmb_q.Text
        Dim ts As String = Space(9) & "开奖" & strn & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & strn & vbCrLf
        ' Each pass re-runs F_5xweiyilou's whole grid scan, once for the Count and once per item,
        ' up to twenty items.
        For i = 1 To F_5xweiyilou.count
            tip = tip & F_5xweiyilou(i) & vbCrLf
        Next
        ts = ts & tip
        Help.ShowPopup(Me, ts, New Point(Me.Left + 420, Me.Top + 135))
    End Sub

    Private Sub Button281_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button281.Click
        S_wn_5xzhonghe(5)
    End Sub

    Private Sub Button349_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button349.Click
        S_wn_5xhelp()
    End Sub
    Private Sub S_wn_5xhelp()
        Dim tip As String = ""
        ' The popup holds two tips: how to split five-position results into three-digit sets with
        ' a right-click, and that the centre digit is the hundreds digit of a five-position bet.
        tip = Space(8) & "技巧提示" & vbCrLf & vbCrLf & "1、如何将五星投注结果拆分为三码?" & vbCrLf _
        & "    在五星投注结果中,点击右键..." & vbCrLf & vbCrLf & "2、中心码是什么?" & vbCrLf & "    一个五星投注中的百位上的号。" & vbCrLf
        Help.ShowPopup(Me, tip, New Point(Me.Left + 275, Me.Top + 160))
    End Sub

    ''' <summary>
    ''' KLOT 0 and the odd values 1 to 11 give start 1 and step 3, and the even values 2 to 10 give
    ''' start 3 and step 3. Any other value, such as 12, leaves both at 0.
    ''' </summary>
    Function F_bgstart()                                        '返回变更初始数组：键盘操作起始下标,键盘操作步进幅度
        Dim n(1) As Integer
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Or KLOT = 9 Or KLOT = 11 Then
            n(0) = 1 : n(1) = 3
        ElseIf KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            n(0) = 3 : n(1) = 3
        End If
        Return n
    End Function
    ''' <summary>
    ''' Uses the same KLOT grouping as F_bgstart, but with step 2 and starts of 2 and 4, one higher
    ''' than F_bgstart's for each group.
    ''' </summary>
    Private Function F_2x2m_bgstart()                               '返回标签颜色变更的步进初始值：键盘操作起始下标,键盘操作步进幅度
        Dim n(1) As Integer
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Or KLOT = 9 Or KLOT = 11 Then
            n(0) = 2 : n(1) = 2
        ElseIf KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            n(0) = 4 : n(1) = 2
        End If
        Return n
    End Function
    ''' <summary>
    ''' A new array is built on every call, so each F_Lb_YC3xV(i) inside a loop rebuilds it. The
    ''' order is by position, not label number; for example, Label213 is at 4 and Label212 is at 5.
    ''' Label228 lands at index 28, the label Button350 tests.
    ''' </summary>
    Private Function F_Lb_YC3xV()
        Dim labl(31) As Label
        labl(0) = Label208
        labl(1) = Label209
        labl(2) = Label210
        labl(3) = Label211
        labl(4) = Label213
        labl(5) = Label212
        labl(6) = Label214
        labl(7) = Label225
        labl(8) = Label227
        labl(9) = Label229
        labl(10) = Label231
        labl(11) = Label233
        labl(12) = Label235
        labl(13) = Label237


        labl(14) = Label238
        labl(15) = Label239
        labl(16) = Label240
        labl(17) = Label241
        labl(18) = Label242

        labl(19) = Label201
        labl(20) = Label202
        labl(21) = Label203
        labl(22) = Label204
        labl(23) = Label206
        labl(24) = Label205
        labl(25) = Label207

        labl(26) = Label224
        labl(27) = Label226
        labl(28) = Label228
        labl(29) = Label230
        labl(30) = Label232
        labl(31) = Label234
        Return labl
    End Function
    Private Function F_ycft()
        ' Filter box i belongs with companion F_ycrc(i), the same pairing the CheckedChanged
        ' handlers below pass to S_CHK_AB.
        Dim cbo(12) As CheckBox
        cbo(0) = CheckBox657
        cbo(1) = CheckBox658
        cbo(2) = CheckBox659
        cbo(3) = CheckBox660
        cbo(4) = CheckBox661
        cbo(5) = CheckBox662
        cbo(6) = CheckBox663
        cbo(7) = CheckBox664
        cbo(8) = CheckBox665
        cbo(9) = CheckBox666
        cbo(10) = CheckBox667
        cbo(11) = CheckBox668
        cbo(12) = CheckBox669
        Return cbo
    End Function
    Private Function F_ycrc()
        ' The companion order follows the filters, so CheckBox579 comes before 578, with 598 at 6
        ' and 597 at 12, matching the 661→579 and 662→578 handler pairs.
        Dim cbo(12) As CheckBox
        cbo(0) = CheckBox574
        cbo(1) = CheckBox575
        cbo(2) = CheckBox576
        cbo(3) = CheckBox577
        cbo(4) = CheckBox579
        cbo(5) = CheckBox578
        cbo(6) = CheckBox598
        cbo(7) = CheckBox581
        cbo(8) = CheckBox582
        cbo(9) = CheckBox583
        cbo(10) = CheckBox584
        cbo(11) = CheckBox585
        cbo(12) = CheckBox597
        Return cbo
    End Function
    ''' <summary>
    ''' Unchecking A both disables and unchecks B, so a companion can stay checked only while its
    ''' filter is checked. Changing B.Checked also fires B's own handler.
    ''' </summary>
    Private Sub S_CHK_AB(ByVal A As CheckBox, ByVal B As CheckBox)
        If A.Checked = True Then
            B.Enabled = True
        ElseIf A.Checked = False Then
            B.Enabled = False : B.Checked = False
        End If
    End Sub
    Private Sub CheckBox657_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox657.CheckedChanged
        S_CHK_AB(CheckBox657, CheckBox574)
        ' Any change to a filter box blanks ComboBox10's text, so that choice has to be made
        ' again.
        ComboBox10.Text = Nothing
    End Sub
    Private Sub CheckBox658_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox658.CheckedChanged
        S_CHK_AB(CheckBox658, CheckBox575)
        ComboBox10.Text = Nothing
    End Sub
    Private Sub CheckBox659_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox659.CheckedChanged
        S_CHK_AB(CheckBox659, CheckBox576)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox660_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox660.CheckedChanged
        S_CHK_AB(CheckBox660, CheckBox577)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox661_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox661.CheckedChanged
        S_CHK_AB(CheckBox661, CheckBox579)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox662_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox662.CheckedChanged
        S_CHK_AB(CheckBox662, CheckBox578)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox663_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox663.CheckedChanged
        S_CHK_AB(CheckBox663, CheckBox598)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox664_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox664.CheckedChanged
        S_CHK_AB(CheckBox664, CheckBox581)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox665_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox665.CheckedChanged
        S_CHK_AB(CheckBox665, CheckBox582)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox666_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox666.CheckedChanged
        S_CHK_AB(CheckBox666, CheckBox583)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox667_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox667.CheckedChanged
        S_CHK_AB(CheckBox667, CheckBox584)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox668_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox668.CheckedChanged
        S_CHK_AB(CheckBox668, CheckBox585)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox669_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox669.CheckedChanged
        S_CHK_AB(CheckBox669, CheckBox597)
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox574_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox574.CheckedChanged
        ' Companion changes blank ComboBox10 too, including when S_CHK_AB clears the companion.
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox575_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox575.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox576_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox576.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox577_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox577.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox579_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox579.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox578_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox578.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox598_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox598.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox581_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox581.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox582_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox582.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox583_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox583.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox584_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox584.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox585_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox585.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub CheckBox597_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox597.CheckedChanged
        ComboBox10.Text = Nothing
    End Sub

    Private Sub Button350_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button350.Click
        ' An empty Label228 is taken to mean no prediction has been produced yet.
        If Label228.Text = Nothing Then
            S_MsgA("请先选定下期将要开奖的期号,生成预测结果！")
            Exit Sub
        End If
        Dim SN As Integer = 0
        ' At least one filter box must be checked; the count is rebuilt from F_ycft on each pass.
        For i = 0 To F_ycft.length - 1
            If F_ycft(i).checked = True Then SN = SN + 1
        Next
        If SN = 0 Then
            S_MsgA("请至少勾选一个预测项后的‘滤’选择框！")
            Exit Sub
        End If
        '执行相关过滤：
        If F_filter_set_yn() > 0 Then
            Dim msgr As MsgBoxResult = MsgBox("提醒:" & vbCrLf & vbCrLf _
            & "    发现您已经设置了一些过滤项目！" & vbCrLf & vbCrLf _
            & "    设置前是否清除已有的设置？" & vbCrLf & vbCrLf _
            & "  ●先清除再添加，请按‘是’，" & vbCrLf _
            & "  ●不清除，继续添加，请按‘否’，" & vbCrLf _
            & "  ●我想考虑清楚了再决定下一步，请按‘取消’!", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "谨慎操作...")
            ' Yes clears the existing filters through S_cln_filter before adding, No adds on top
            ' of them, and Cancel adds nothing.
            If msgr = MsgBoxResult.Yes Then
                S_cln_filter()
                S_ycsetfilter()
            ElseIf msgr = MsgBoxResult.No Then
                S_ycsetfilter()
            ElseIf msgr = MsgBoxResult.Cancel Then
                Exit Sub
            End If

        Else
            S_ycsetfilter()

        End If

    End Sub

    Private Sub Button289_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button289.Click
        ' The caption doubles as the toggle state. "全" checks all companions and flips to "清",
        ' while "清" clears them. S_yc_clnlrv and S_3xyc_disCHK also set this caption so it stays
        ' in step.
        If Button289.Text = "全" Then
            S_ComSet_Chk(F_ycrc, 1, 1000, 1000)
            Button289.Text = "清"
        ElseIf Button289.Text = "清" Then
            S_ComSet_Chk(F_ycrc, 0, 1000, 1000)
            Button289.Text = "全"
        End If
    End Sub

    Private Sub Button309_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button309.Click
        ' Checking all filter boxes also enables every companion through the CheckedChanged
        ' handlers, and clearing them disables and unchecks the companions.
        If Button309.Text = "全" Then
            S_ComSet_Chk(F_ycft, 1, 1000, 1000)
            Button309.Text = "清"
        ElseIf Button309.Text = "清" Then
            S_ComSet_Chk(F_ycft, 0, 1000, 1000)
            Button309.Text = "全"
        End If
    End Sub

    Private Sub S_yc_setlangth(ByVal star As Integer)
        ' For star 3, combos 0–18 of Fm_set go into labels 0–18. For star 2, combos 19–31 go into
        ' F_Lb_YC2xV 0–12. Other values change nothing.
        If star = 3 Then
            For i = 0 To 18
                F_Lb_YC3xV(i).text = Fm_set.F_set_cmb(i).text
            Next
        ElseIf star = 2 Then
            For i = 0 To 12
                F_Lb_YC2xV(i).text = Fm_set.F_set_cmb(i + 19).text
            Next
        End If
    End Sub
    Public Sub S_yc_clnlrv()
        ' Unchecking each filter also disables and unchecks its companion through the handlers, so
        ' both sets end unchecked.
        For i = 0 To F_ycft.length - 1
            F_ycft(i).checked = False
            F_ycft(i).enabled = False
        Next
        ' All 32 labels are blanked, Label228 included, so Button350 refuses until a new
        ' prediction fills it.
        For i = 0 To F_Lb_YC3xV.length - 1
            F_Lb_YC3xV(i).text = Nothing
        Next
        ' P3xyc keeps its length; only its entries are emptied.
        For i = 0 To P3xyc.Length - 1
            P3xyc(i) = ""
        Next

        ComboBox10.Text = Nothing
        ' Both captions go back to "全" because nothing is checked any more.
        Button309.Text = "全"
        Button289.Text = "全"
    End Sub
    Private Sub S_3xyc_disCHK()
        ' Resetting every box first leaves those outside the chosen range disabled and unchecked.
        For i = 0 To F_ycft.length - 1
            F_ycft(i).enabled = False
            F_ycft(i).checked = False
        Next
        ' Dkrgs 0 enables and checks filters 9–12, four items, with their companions, and Dkrgs 1
        ' does all thirteen. Any other value leaves every filter disabled.
        If Dkrgs = 0 Then
            For i = 9 To F_ycft.length - 1
                F_ycft(i).enabled = True
                ' Each filter is checked before its companion, and its handler enables that
                ' companion in the same step.
                F_ycft(i).checked = True
                F_ycrc(i).checked = True
            Next
        ElseIf Dkrgs = 1 Then
            For i = 0 To F_ycft.length - 1
                F_ycft(i).enabled = True
                F_ycft(i).checked = True
                F_ycrc(i).checked = True
            Next
        End If
        ' "清" matches the boxes now being checked, so the next click clears them.
        Button309.Text = "清"
        Button289.Text = "清"
    End Sub
    Public Sub S_YC_all(Optional ByVal s As Integer = 0)              '综合预测各项
        Call fmrg_ch()                                            '一键选择相关项
        ComboBox10.Text = Nothing
        ComboBox12.Text = Nothing
        ComboBox13.Text = Nothing
        Dim wz As Integer = 0
        ' The scan runs from the bottom, so the last row whose issue matches Cmb_q wins. If none
        ' matches, wz stays 0 and the check below is skipped.
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                wz = i
                Exit For
            End If
        Next
        If s = 0 Then
            ' wz > 2 ensures three rows exist above the chosen issue; for wz = 10, rows 9, 8 and 7
            ' are tested. The warning does not stop the predictions that follow.
            If wz > 2 Then
                If Dgw_d.Rows(wz - 1).Cells(1).Value.ToString = Nothing Or Dgw_d.Rows(wz - 2).Cells(1).Value.ToString = Nothing Or Dgw_d.Rows(wz - 3).Cells(1).Value.ToString = Nothing Then
                    S_MsgA("   当前期（" & Cmb_q.Text & "）之前的最近三期开奖数据不完整，" & vbCrLf & "   程序无法保证生成正确的预测结果！" & vbCrLf & vbCrLf & "● 最佳操作：" & vbCrLf & "   更新数据到最新；" & vbCrLf & "   确保数据完整。")
                    Cmb_q.Focus()
                End If

            End If

        End If
        ' Fm_set's defaults are recalculated for three and two positions, when F_SetYN reports
        ' them, before S_yc_setlangth copies from Fm_set's combos.
        If Fm_set.F_SetYN(3) > 0 Then
            Fm_set.S_cal_default(3)
        End If
        If Fm_set.F_SetYN(2) > 0 Then
            Fm_set.S_cal_default(2)
        End If
        ' Each prediction is followed by copying its values into the labels and presetting the
        ' checkboxes: three positions first, then two.
        S_YC_3X()
        S_yc_setlangth(3)
        S_3xyc_disCHK()
        S_YC_2X()
        S_yc_setlangth(2)
        S_2xyc_disCHK()

        If dataCode = 0 Or dataCode = 2 Or Fm_start.Softn = 1 Or Fm_start.Softn = 3 Or Fm_start.Softn = 4 Or Fm_start.Softn = 5 Then Exit Sub  '判断是否为宝箱图库

        ' The five-position checkbox setup and prediction run only when the test above did not
        ' exit.
        S_5xyc_disCHK()
        S_YC_5X()

    End Sub

End Class
