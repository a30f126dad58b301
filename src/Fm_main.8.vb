' Loads a saved five-digit filter plan from a text file back into the form's filter controls, and
' holds the handlers that start loading, saving and online update. The loader first clears any
' existing five-digit filter, then reads every line of the file. It makes several passes over
' those lines, one for each kind of control: check boxes, grid rows, option check boxes and combo
' boxes. Each line is matched by its six-character prefix. The prefix of the first line then
' decides which tab gets focus. The two-digit helper functions return the form's controls as
' fixed-order arrays, so a position in the array stands for a particular control.
Imports renvetia.KFun
Imports System.IO
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "过滤方案－五星"

    ''' <summary>
    ''' Returns early, leaving the form untouched, if the dialog is cancelled. After a file is
    ''' chosen, the existing filter has already been cleared, even if the file later turns out to be
    ''' empty.
    ''' </summary>
    Private Sub S_OP_Plan_Filter_5x()
        Dim fil_f_n As String = Nothing

        Openf1.Filter = "大亨文档 (*.knumo)|*.knumo"
        Openf1.DefaultExt = "knumo"
        Openf1.Title = "打开数字彩过滤方案..."
        Openf1.FileName = ""

        If Openf1.ShowDialog = DialogResult.OK Then
            ' Any current five-digit filter is cleared first, so the plan does not merge with it.
            If F_5x_filter_set_yn() > 0 Then
                S_5x_cln_filter()
            End If
            Me.Update()
            If Openf1.FileName <> "" Then
                fil_f_n = Openf1.FileName
            End If
        Else
            Exit Sub

        End If
        Dim i1, i2, i3 As Integer

        Dim f2 As String()
        Dim f3 As String()
        ReDim f2(6)
        ' The nine line prefixes here map by position to the grids returned by F_5xdgw: a line
        ' starting with f3(k) becomes a row in grid k.
        ReDim f3(8)
        Dim f4 As String()
        ' Prefix table used for the option check boxes, the combo-box line and the focus lookup.
        ' The index of a prefix here, not in f3, is what picks the tab at the end.
        ReDim f4(12)

        Dim xh As Integer = 0
        f2(0) = "~"
        f2(1) = "!"
        f2(2) = "@"
        f2(3) = "#"
        f2(4) = "$"
        f2(5) = "%"
        f2(6) = "^"
        f3(0) = "mqnum:"
        f3(1) = "mqdnw:"
        f3(2) = "mqxit:"
        f3(3) = "mqhhe:"
        f3(4) = "mqxca:"
        f3(5) = "mqysh:"
        f3(6) = "mqcal:"
        f3(7) = "mqspc:"
        f3(8) = "mqsyl:"
        f4(0) = "mqcha:"
        f4(1) = "mqtrc:"
        f4(2) = "mqfrc:"
        f4(3) = "mqnum:"
        f4(4) = "mqdnw:"
        f4(5) = "mqxit:"
        f4(6) = "mqhhe:"
        f4(7) = "mqxca:"
        f4(8) = "mqysh:"
        f4(9) = "mqcal:"
        f4(10) = "mqspc:"
        f4(11) = "mqofw:"
        f4(12) = "mqsyl:"

        Dim fr As Collection
        fr = New Collection
        Dim sreader As StreamReader
        sreader = My.Computer.FileSystem.OpenTextFileReader(fil_f_n)
        ' Every line is kept as read, including blank ones. The Collection is 1-based, which is
        ' why the later loops run from 1 to fr.Count.
        While sreader.Peek > 0
            fr.Add(sreader.ReadLine())
        End While
        sreader.Close()

        Dim lh As Integer
        ' A file with no lines is reported and abandoned. By this point the previous filter is
        ' already gone.
        If fr.Count - 1 < 0 Then
            S_MsgA("投注文件为空或格式错误!")
            Exit Sub
        End If

        '#1恢复虎形选择框
        For i1 = 1 To fr.Count
            Dim t As String
            t = Trim(fr.Item(i1))
            ' Each character after the six-character prefix is one check box: position 7 maps to
            ' index 0. For example, "mqcha:0101" checks boxes 1 and 3 and leaves the rest as they
            ' are.
            If Mid$(t, 1, 6) = "mqcha:" Then
                lh = t.Length()
                For i2 = 7 To lh
                    Dim t1 As String
                    t1 = Mid$(t, i2, 1)
                    If t1 = "1" Then
                        F_5xchk_a()(i2 - 7).checked = True
                    End If
                Next
            End If
        Next

        '#2恢复数字区选择  *****************
        For i1 = 1 To fr.Count
            Dim t As String
            t = Trim(fr.Item(i1))
            For i2 = 0 To f3.Length() - 1
                ' A matching line is split into fields at the separators ~ ! @ # $ % ^. The field
                ' between separator k and separator k+1 goes to cell k+1 of a new row.
                If Mid$(t, 1, 6) = f3(i2) Then
                    Dim lc As Integer = Nothing
                    Dim wz(6) As Integer
                    wz(0) = InStr(t, "~")
                    wz(1) = InStr(t, "!")
                    wz(2) = InStr(t, "@")
                    wz(3) = InStr(t, "#")
                    wz(4) = InStr(t, "$")
                    wz(5) = InStr(t, "%")
                    wz(6) = InStr(t, "^")
                    ' lc becomes the index of the last separator found before the first missing
                    ' one. If every separator is present, the loop never assigns lc, so it stays 0
                    ' and is then set to 6.
                    For i3 = 0 To 6
                        If wz(i3) = 0 Then
                            lc = i3 - 1
                            Exit For
                        End If
                    Next
                    If lc = 0 Then
                        lc = 6
                    End If
                    Dim zf(lc) As String
                    ' Worked example: for "mqnum:~1,2!3@x", the separators sit at positions 7, 11
                    ' and 13, so lc is 2. The fields are "1,2" (Mid from 8, length 3), then "3",
                    ' and the last field, "x", runs to the end of the line.
                    For i3 = 0 To lc - 1
                        zf(i3) = Mid$(t, wz(i3) + 1, (wz(i3 + 1) - wz(i3)) - 1)
                    Next
                    zf(lc) = Mid$(t, wz(lc) + 1, t.Length)
                    ' Column 0 of each new row holds its 1-based row number, taken as the row
                    ' count before the add plus one.
                    F_5xdgw()(i2).Rows.Add((F_5xdgw()(i2).RowCount + 1).ToString)
                    ' Cells from column 1 onward take the fields in order, so the grid's column
                    ' count must fit the number of fields on the line.
                    For i3 = 1 To (F_5xdgw()(i2).ColumnCount - 1)
                        F_5xdgw()(i2).Rows(F_5xdgw()(i2).RowCount - 1).Cells(i3).Value = zf(i3 - 1)
                    Next
                End If
            Next
        Next

        ' A grid's paired check box is usable only if the plan gave that grid rows. A grid left
        ' empty also has its check box unticked, so an empty grid is never left selected.
        For i1 = 0 To F_5xdgw.Length - 1
            If F_5xdgw()(i1).RowCount > 0 Then
                F_5xDgwRC()(i1).Enabled = True
            Else
                F_5xDgwRC()(i1).Enabled = False
                F_5xDgwRC()(i1).Checked = False
            End If
        Next

        '#3设置任选    ********************
        For i1 = 1 To fr.Count
            Dim t As String
            Dim num As Integer
            t = Trim(fr.Item(i1))
            ' "mqtrc:" and "mqfrc:" lines use the same one-character-per-box scheme as the first
            ' pass, but drive F_5x_rc and F_5xFRC respectively.
            If Mid$(t, 1, 6) = f4(1) Then
                num = t.Length()
                For i2 = 7 To num
                    Dim t1 As String
                    t1 = Mid$(t, i2, 1)
                    If t1 = "1" Then
                        F_5x_rc()(i2 - 7).checked = True
                    End If
                Next
            End If
            If Mid$(t, 1, 6) = f4(2) Then
                num = t.Length()
                For i2 = 7 To num
                    Dim t1 As String
                    t1 = Mid$(t, i2, 1)
                    If t1 = "1" Then
                        F_5xFRC()(i2 - 7).checked = True
                    End If
                Next
            End If
        Next
        '#4恢复手输复式    ********************
        For i1 = 1 To fr.Count
            Dim t As String
            Dim num As Integer
            t = Trim(fr.Item(i1))
            '#手输复式
            If Mid$(t, 1, 6) = f4(11) Then
                ' The "mqofw:" line is read in three-character chunks from position 7, and each
                ' chunk maps to the next combo box. A chunk of "---" leaves its box unchanged. Any
                ' other chunk goes through Val, which drops leading zeros: "mqofw:005---012" sets
                ' box 0 to "5", skips box 1 and sets box 2 to "12".
                Dim tmp As Integer = 0
                num = t.Length()
                For i2 = 7 To num Step 3
                    Dim t1 As String
                    t1 = Mid$(t, i2, 3)
                    tmp = tmp + 1
                    If t1 <> "---" Then
                        F_5xFW()(tmp - 1).text = Val(t1).ToString
                    End If
                Next
            End If

        Next

        '#最后恢复 上一次焦点 **************
        If fr.Count > 1 Then
            ' Only the first line's prefix is looked up in f4. If no prefix matches, or the file
            ' has a single line, xh stays 0.
            Dim t1 As String = Mid(Trim(fr.Item(1)), 1, 6)
            For i2 = 0 To f4.Length() - 1
                If t1 = f4(i2) Then
                    xh = i2
                    Exit For
                End If
            Next
        End If

        '#tab页设置
        Tab_filter.SelectTab(2)
        ' The f4 index picks the sub-tab. Index 0 (mqcha, or no match) opens tab 1. Indexes 3 to 9
        ' open the tab with the same number. Index 10 (mqspc) opens tab 13. Indexes 1, 2, 11 and
        ' 12 fall through to tab 0.
        If xh = 0 Then
            Tab_5xfilter.SelectTab(1)
        ElseIf xh > 2 And xh < 10 Then
            Tab_5xfilter.SelectTab(xh)
        ElseIf xh = 10 Then
            Tab_5xfilter.SelectTab(13)
        Else
            Tab_5xfilter.SelectTab(0)
        End If
        lb_m_wning.Text = "五星过滤方案已装载..."

    End Sub
    Private Sub cToolS_ftplan_sv5x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_sv5x.Click
        ' Saving is refused, with a message, when KLOT is 0 or 3. The same two values block
        ' loading in the handler below.
        If KLOT = 0 Or KLOT = 3 Then
            S_MsgA("五星过滤方案不支持3D\时时乐!")
            Exit Sub
        End If
        S_SV_Plan_filter_5x()
    End Sub
    Private Sub cToolS_ftplan_op5x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_op5x.Click
        If KLOT = 0 Or KLOT = 3 Then
            S_MsgA("五星过滤方案不支持3D\时时乐!")
            Exit Sub
        End If
        S_OP_Plan_Filter_5x()
    End Sub
#End Region

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Comparing a String to Nothing with = in VB is also true for an empty string, so a blank
        ' lottery selection is refused here too.
        If Cmb_lot.Text = Nothing Then
            S_MsgA("请先指定一个彩种！")
            Cmb_lot.Focus()
            Exit Sub
        End If
        ' The update runs only when a lottery type is chosen and a network is reported available.
        ' Otherwise the user gets a message and nothing else happens.
        If My.Computer.Network.IsAvailable = False Then
            KFun.S_MsgA("网络异常,请检查网络连接或稍后重试。")
            Exit Sub
        End If
        Call S_OnlineUpdate()
    End Sub

#Region "二星--------------------------------------------------------------"
    ''' <summary>
    ''' A new 205-element array is built on every call. Each box's position in it is its index, so
    ''' reordering these assignments changes which box any index-based caller reaches. With no
    ''' declared return type, the array comes back typed as Object.
    ''' </summary>
    Private Function F_2xchk_a()
        Dim t(204) As CheckBox
        t(0) = CheckBox283
        t(1) = CheckBox288
        t(2) = CheckBox299
        t(3) = CheckBox319
        t(4) = CheckBox349
        t(5) = CheckBox346
        t(6) = CheckBox336
        t(7) = CheckBox326
        t(8) = CheckBox316
        t(9) = CheckBox306

        t(10) = CheckBox284
        t(11) = CheckBox289
        t(12) = CheckBox301
        t(13) = CheckBox321
        t(14) = CheckBox351
        t(15) = CheckBox344
        t(16) = CheckBox334
        t(17) = CheckBox324
        t(18) = CheckBox314
        t(19) = CheckBox304

        t(20) = CheckBox167
        t(21) = CheckBox198
        t(22) = CheckBox278
        t(23) = CheckBox195
        t(24) = CheckBox175
        t(25) = CheckBox178
        t(26) = CheckBox182
        t(27) = CheckBox186
        t(28) = CheckBox196
        t(29) = CheckBox203
        t(30) = CheckBox187
        t(31) = CheckBox202
        t(32) = CheckBox248

        t(33) = CheckBox194
        t(34) = CheckBox174
        t(35) = CheckBox179
        t(36) = CheckBox183
        t(37) = CheckBox188
        t(38) = CheckBox199
        t(39) = CheckBox204

        t(40) = CheckBox309
        t(41) = CheckBox311
        t(42) = CheckBox312
        t(43) = CheckBox290
        t(44) = CheckBox302
        t(45) = CheckBox303
        t(46) = CheckBox282
        t(47) = CheckBox285
        t(48) = CheckBox295
        t(49) = CheckBox323
        t(50) = CheckBox342
        t(51) = CheckBox352
        t(52) = CheckBox332
        t(53) = CheckBox322
        t(54) = CheckBox333
        t(55) = CheckBox329
        t(56) = CheckBox313
        t(57) = CheckBox331

        t(58) = CheckBox428
        t(59) = CheckBox435
        t(60) = CheckBox429
        t(61) = CheckBox430
        t(62) = CheckBox422
        t(63) = CheckBox419
        t(64) = CheckBox423
        t(65) = CheckBox426
        t(66) = CheckBox410
        t(67) = CheckBox412
        t(68) = CheckBox411
        t(69) = CheckBox415
        t(70) = CheckBox385
        t(71) = CheckBox390
        t(72) = CheckBox394
        t(73) = CheckBox392
        t(74) = CheckBox386
        t(75) = CheckBox391
        t(76) = CheckBox382
        t(77) = CheckBox383
        t(78) = CheckBox389
        t(79) = CheckBox360
        t(80) = CheckBox370
        t(81) = CheckBox378
        t(82) = CheckBox368
        t(83) = CheckBox379
        t(84) = CheckBox365
        t(85) = CheckBox369
        t(86) = CheckBox376
        t(87) = CheckBox362
        t(88) = CheckBox454
        t(89) = CheckBox456
        t(90) = CheckBox459
        t(91) = CheckBox457
        t(92) = CheckBox455
        t(93) = CheckBox458
        t(94) = CheckBox441
        t(95) = CheckBox442
        t(96) = CheckBox444
        t(97) = CheckBox445
        t(98) = CheckBox443
        t(99) = CheckBox485
        t(100) = CheckBox489
        t(101) = CheckBox498
        t(102) = CheckBox490
        t(103) = CheckBox526
        t(104) = CheckBox527
        t(105) = CheckBox493
        t(106) = CheckBox512
        t(107) = CheckBox534
        t(108) = CheckBox533
        t(109) = CheckBox529
        t(110) = CheckBox531
        t(111) = CheckBox535
        t(112) = CheckBox525
        t(113) = CheckBox495
        t(114) = CheckBox532
        t(115) = CheckBox509
        t(116) = CheckBox497
        t(117) = CheckBox528

        t(118) = CheckBox539
        t(119) = CheckBox540
        t(120) = CheckBox538
        t(121) = CheckBox545
        t(122) = CheckBox547
        t(123) = CheckBox542
        t(124) = CheckBox543
        t(125) = CheckBox544
        t(126) = CheckBox548
        t(127) = CheckBox549
        t(128) = CheckBox610
        t(129) = CheckBox615
        t(130) = CheckBox616
        t(131) = CheckBox613
        t(132) = CheckBox611
        t(133) = CheckBox612
        t(134) = CheckBox614
        t(135) = CheckBox619
        t(136) = CheckBox617
        t(137) = CheckBox618
        t(138) = CheckBox586
        t(139) = CheckBox591
        t(140) = CheckBox590
        t(141) = CheckBox589
        t(142) = CheckBox588
        t(143) = CheckBox592
        t(144) = CheckBox594
        t(145) = CheckBox596
        t(146) = CheckBox595
        t(147) = CheckBox593
        t(148) = CheckBox721
        t(149) = CheckBox754
        t(150) = CheckBox746
        t(151) = CheckBox756
        t(152) = CheckBox760
        t(153) = CheckBox730
        t(154) = CheckBox728
        t(155) = CheckBox742
        t(156) = CheckBox758
        t(157) = CheckBox750
        t(158) = CheckBox744
        t(159) = CheckBox732
        t(160) = CheckBox724
        t(161) = CheckBox736
        t(162) = CheckBox752
        t(163) = CheckBox738
        t(164) = CheckBox734
        t(165) = CheckBox723
        t(166) = CheckBox748
        t(167) = CheckBox726
        t(168) = CheckBox740
        t(169) = CheckBox757
        t(170) = CheckBox759
        t(171) = CheckBox770
        t(172) = CheckBox761
        t(173) = CheckBox769
        t(174) = CheckBox749
        t(175) = CheckBox763
        t(176) = CheckBox751
        t(177) = CheckBox753
        t(178) = CheckBox774
        t(179) = CheckBox768
        t(180) = CheckBox764
        t(181) = CheckBox773
        t(182) = CheckBox765
        t(183) = CheckBox775
        t(184) = CheckBox772
        t(185) = CheckBox771
        t(186) = CheckBox767
        t(187) = CheckBox747
        t(188) = CheckBox755
        t(189) = CheckBox762
        t(190) = CheckBox766
        t(191) = CheckBox725
        t(192) = CheckBox733
        t(193) = CheckBox729
        t(194) = CheckBox737
        t(195) = CheckBox735
        t(196) = CheckBox741
        t(197) = CheckBox745
        t(198) = CheckBox722
        t(199) = CheckBox731
        t(200) = CheckBox739
        t(201) = CheckBox727
        t(202) = CheckBox743

        t(203) = CheckBox717
        t(204) = CheckBox713
        Return t
    End Function
    ''' <summary>
    ''' Returns three combo boxes in a fixed order: index 0, then the two totals boxes, A before B.
    ''' </summary>
    Private Function F_2xFW()
        Dim t(2) As ComboBox

        t(0) = ComboBox14
        t(1) = Cmb_2xtotalrcA
        t(2) = Cmb_2xtotalrcB
        Return t
    End Function

#End Region

End Class
