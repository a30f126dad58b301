' Collects the five-star filter settings from the form's check boxes, grid rows and range combo
' boxes, and writes them to a user-chosen .knumo text file with one prefixed line per setting
' group. Each F_5x helper function builds a new fixed-order array of controls on every call.
' S_SV_Plan_filter_5x walks those arrays, so the position of a digit or field in the saved text
' matches the array index. Saving goes ahead only after F_5x_filter_set_yn reports at least one
' filter set. Lines appear in the order mqcha, mqtrc, mqfrc, grid rows, then mqofw, and a group
' with nothing set writes no line.
Imports System.IO
Imports System.Data.OleDb  '数据库用到

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its S_MsgA is the only member used here, to show the notice when no filter is set.
    ''' </summary>
    Dim m_KFun As KFUN

    ''' <summary>
    ''' The check boxes declared here are placed into F_5xchk_a by index, so their order here does
    ''' not match their digit position in the saved mqcha line.
    ''' </summary>
    Friend WithEvents CheckBox310 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox315 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox438 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox417 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox317 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox318 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox320 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox325 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox437 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox416 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox327 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox328 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox330 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox335 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox436 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox414 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox337 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox338 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox339 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox434 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox413 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox340 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox341 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox433 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox408 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox343 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox432 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox407 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox431 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox345 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox406 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox347 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox348 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox350 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox354 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox425 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox355 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox405 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox424 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox356 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox404 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox357 As System.Windows.Forms.CheckBox

    '获取5x过滤条件数组
    Private Function F_5xchk_a()
        ' Bounds 0 to 105 give 106 slots and every slot is filled, so the mqcha line carries 106
        ' digits, with slot n as digit n+1 after the prefix.
        Dim d_chk(105) As CheckBox
        d_chk(0) = CheckBox393
        d_chk(1) = CheckBox395
        d_chk(2) = CheckBox396
        d_chk(3) = CheckBox399
        d_chk(4) = CheckBox403
        d_chk(5) = CheckBox402
        d_chk(6) = CheckBox401
        d_chk(7) = CheckBox400
        d_chk(8) = CheckBox398
        d_chk(9) = CheckBox397
        d_chk(10) = CheckBox366
        d_chk(11) = CheckBox367
        d_chk(12) = CheckBox371
        d_chk(13) = CheckBox375
        d_chk(14) = CheckBox377
        d_chk(15) = CheckBox387
        d_chk(16) = CheckBox384
        d_chk(17) = CheckBox380
        d_chk(18) = CheckBox374
        d_chk(19) = CheckBox373
        d_chk(20) = CheckBox310
        d_chk(21) = CheckBox325
        d_chk(22) = CheckBox320
        d_chk(23) = CheckBox330
        d_chk(24) = CheckBox338
        d_chk(25) = CheckBox328
        d_chk(26) = CheckBox347
        d_chk(27) = CheckBox350
        d_chk(28) = CheckBox341
        d_chk(29) = CheckBox339
        d_chk(30) = CheckBox355
        d_chk(31) = CheckBox359
        d_chk(32) = CheckBox356
        d_chk(33) = CheckBox361
        d_chk(34) = CheckBox315
        d_chk(35) = CheckBox318
        d_chk(36) = CheckBox335
        d_chk(37) = CheckBox354
        d_chk(38) = CheckBox364
        d_chk(39) = CheckBox363
        d_chk(40) = CheckBox345
        d_chk(41) = CheckBox357
        d_chk(42) = CheckBox358
        d_chk(43) = CheckBox348
        d_chk(44) = CheckBox307
        d_chk(45) = CheckBox317
        d_chk(46) = CheckBox327
        d_chk(47) = CheckBox337
        d_chk(48) = CheckBox340
        d_chk(49) = CheckBox343
        d_chk(50) = CheckBox407
        d_chk(51) = CheckBox405
        d_chk(52) = CheckBox404
        d_chk(53) = CheckBox406
        d_chk(54) = CheckBox420
        d_chk(55) = CheckBox417
        d_chk(56) = CheckBox416
        d_chk(57) = CheckBox414
        d_chk(58) = CheckBox413
        d_chk(59) = CheckBox408
        d_chk(60) = CheckBox432
        d_chk(61) = CheckBox425
        d_chk(62) = CheckBox424
        d_chk(63) = CheckBox431
        d_chk(64) = CheckBox439
        d_chk(65) = CheckBox438
        d_chk(66) = CheckBox437
        d_chk(67) = CheckBox436
        d_chk(68) = CheckBox434
        d_chk(69) = CheckBox433
        d_chk(70) = CheckBox168
        d_chk(71) = CheckBox169
        d_chk(72) = CheckBox170
        d_chk(73) = CheckBox171
        d_chk(74) = CheckBox297
        d_chk(75) = CheckBox300
        d_chk(76) = CheckBox148
        d_chk(77) = CheckBox149
        d_chk(78) = CheckBox150
        d_chk(79) = CheckBox151
        d_chk(80) = CheckBox305
        d_chk(81) = CheckBox308
        d_chk(82) = CheckBox143
        d_chk(83) = CheckBox144
        d_chk(84) = CheckBox145
        d_chk(85) = CheckBox146
        d_chk(86) = CheckBox447
        d_chk(87) = CheckBox448
        d_chk(88) = CheckBox118
        d_chk(89) = CheckBox119
        d_chk(90) = CheckBox120
        d_chk(91) = CheckBox121
        d_chk(92) = CheckBox563
        d_chk(93) = CheckBox564
        d_chk(94) = CheckBox475
        d_chk(95) = CheckBox476
        d_chk(96) = CheckBox474
        d_chk(97) = CheckBox473
        d_chk(98) = CheckBox565
        d_chk(99) = CheckBox566
        d_chk(100) = CheckBox115
        d_chk(101) = CheckBox114
        d_chk(102) = CheckBox239
        d_chk(103) = CheckBox116
        d_chk(104) = CheckBox567
        d_chk(105) = CheckBox568
        ' No return type is declared, so callers get an Object and reach Length and Checked
        ' through late binding; each call builds a new array.
        Return d_chk
    End Function

    '获取5x分类设定
    Private Function F_5xFRC()
        ' There are 45 slots: ten numbered boxes, then seven groups of five boxes suffixed 0 to 4;
        ' the slot order fixes the digit positions of the mqfrc line.
        Dim d_Frc(44) As CheckBox
        '定位别-分类设定
        d_Frc(0) = CheckBox240
        d_Frc(1) = CheckBox452
        d_Frc(2) = CheckBox451
        d_Frc(3) = CheckBox450
        d_Frc(4) = CheckBox449
        d_Frc(5) = CheckBox570
        d_Frc(6) = CheckBox680
        d_Frc(7) = CheckBox573
        d_Frc(8) = CheckBox572
        d_Frc(9) = CheckBox571
        d_Frc(10) = Chk_xtwr0
        d_Frc(11) = Chk_xtwr1
        d_Frc(12) = Chk_xtwr2
        d_Frc(13) = Chk_xtwr3
        d_Frc(14) = Chk_xtwr4
        d_Frc(15) = Chk_hewr0
        d_Frc(16) = Chk_hewr1
        d_Frc(17) = Chk_hewr2
        d_Frc(18) = Chk_hewr3
        d_Frc(19) = Chk_hewr4
        d_Frc(20) = Chk_cawr0
        d_Frc(21) = Chk_cawr1
        d_Frc(22) = Chk_cawr2
        d_Frc(23) = Chk_cawr3
        d_Frc(24) = Chk_cawr4
        d_Frc(25) = Chk_ywr0
        d_Frc(26) = Chk_ywr1
        d_Frc(27) = Chk_ywr2
        d_Frc(28) = Chk_ywr3
        d_Frc(29) = Chk_ywr4
        d_Frc(30) = Chk_calwr0
        d_Frc(31) = Chk_calwr1
        d_Frc(32) = Chk_calwr2
        d_Frc(33) = Chk_calwr3
        d_Frc(34) = Chk_calwr4
        d_Frc(35) = Chk_spwr0
        d_Frc(36) = Chk_spwr1
        d_Frc(37) = Chk_spwr2
        d_Frc(38) = Chk_spwr3
        d_Frc(39) = Chk_spwr4
        d_Frc(40) = Chk_w_ysp0
        d_Frc(41) = Chk_w_ysp1
        d_Frc(42) = Chk_w_ysp2
        d_Frc(43) = Chk_w_ysp3
        d_Frc(44) = Chk_w_ysp4
        Return d_Frc
    End Function

    '获取5x断跨共号差设定
    Private Function F_5xDgwRC()
        ' Nine boxes in slots 0 to 8, returned late-bound like the other helpers.
        Dim d_DgwRC(8) As CheckBox
        d_DgwRC(0) = CheckBox606
        d_DgwRC(1) = CheckBox607
        d_DgwRC(2) = CheckBox608
        d_DgwRC(3) = CheckBox620
        d_DgwRC(4) = CheckBox621
        d_DgwRC(5) = CheckBox622
        d_DgwRC(6) = CheckBox632
        d_DgwRC(7) = CheckBox633
        d_DgwRC(8) = CheckBox705
        Return d_DgwRC
    End Function


    '获取5x定位范围
    Private Function F_5xFW()
        ' Slot 0 becomes the first three characters of the mqofw value and slot 1 the last three.
        Dim d_FW(1) As ComboBox
        '定位别-范围设定
        d_FW(0) = ComboBox5
        d_FW(1) = ComboBox4
        Return d_FW
    End Function


    '获取5x所有表格容器
    Private Function F_5xdgw()
        ' Same nine grids in the same order as DgwSs in S_SV_Plan_filter_5x, so index h matches
        ' prefix strSs(h) there.
        Dim d_dgw_A(8) As DataGridView
        d_dgw_A(0) = Dgw_5x_nums
        d_dgw_A(1) = Dgw_5x_duangw
        d_dgw_A(2) = Dgw_5x_xt
        d_dgw_A(3) = Dgw_5xhe
        d_dgw_A(4) = Dgw_5xca
        d_dgw_A(5) = Dgw_yushu
        d_dgw_A(6) = Dgw_freecal
        d_dgw_A(7) = Dgw_5x_spec
        d_dgw_A(8) = Dgw_yl
        Return d_dgw_A
    End Function


    '输出方案，并保存
    Private Sub S_SV_Plan_filter_5x()
        ' Builds the whole plan text in s_filter first and only then asks for a file, so nothing
        ' is written if the check at step 1 fails or the dialog is cancelled.
        Dim h, j_rowcount, j_columncount As Integer
        Dim i_filter As Integer = 0
        Dim s_filter, ss_filter As String
        ss_filter = ""
        s_filter = ""
        Dim s_filter_cha As String = ""
        Dim s_filter_trc As String = ""
        Dim s_filter_frc As String = ""
        Dim s_filter_dgw As String = ""
        Dim s_filter_fw As String = ""
        Dim s_filename As String

        '定义表格内容分隔符
        Dim strSp(6) As String
        ' strSp(k) is placed before the value of grid column k+1, so each cell's column can be
        ' told from the symbol in front of it; seven entries cover columns 1 to 7.
        strSp(0) = "~"
        strSp(1) = "!"
        strSp(2) = "@"
        strSp(3) = "#"
        strSp(4) = "$"
        strSp(5) = "%"
        strSp(6) = "^"

        ' Index h here must line up with strSs(h) below, so adding a grid needs a matching prefix.
        Dim DgwSs(8) As DataGridView '定义表格数组,有几个表格增加几个
        DgwSs(0) = Dgw_5x_nums
        DgwSs(1) = Dgw_5x_duangw
        DgwSs(2) = Dgw_5x_xt
        DgwSs(3) = Dgw_5xhe
        DgwSs(4) = Dgw_5xca
        DgwSs(5) = Dgw_yushu
        DgwSs(6) = Dgw_freecal
        DgwSs(7) = Dgw_5x_spec
        DgwSs(8) = Dgw_yl
        '定义指针标识符
        Dim strSs(8) As String

        ' Each prefix is six characters ending in a colon, like the mqcha, mqtrc, mqfrc and mqofw
        ' tags, so every saved line starts with a fixed-width tag.
        strSs(0) = "mqnum:"
        strSs(1) = "mqdnw:"
        strSs(2) = "mqxit:"
        strSs(3) = "mqhhe:"
        strSs(4) = "mqxca:"
        strSs(5) = "mqysh:"
        strSs(6) = "mqcal:"
        strSs(7) = "mqspc:"
        strSs(8) = "mqsyl:"
        '--------------------------------
        '1.保存前检查是否有数据
        If F_5x_filter_set_yn() < 1 Then
            '没有设置条件
            m_KFun.S_MsgA("您尚未设置任何过滤项,无需保存!")
            ' Leaving here shows no dialog and leaves the status label unchanged.
            Exit Sub
        End If

        '2.保存计划方案
        '循环保存是否条件：mqcha:
        For h = 0 To (F_5xchk_a.length - 1)
            ' A first pass only counts checked boxes, so an all-unchecked group produces no line;
            ' each reference to F_5xchk_a calls it again and rebuilds its array.
            If F_5xchk_a(h).checked = True Then
                i_filter = i_filter + 1
            End If
        Next
        If i_filter > 0 Then
            For h = 0 To (F_5xchk_a.length - 1)
                If F_5xchk_a(h).checked = True Then
                    ' One character per box in array order: with only slot 2 checked the line
                    ' reads mqcha:001 followed by 103 zeros.
                    s_filter_cha = s_filter_cha + "1"
                Else
                    s_filter_cha = s_filter_cha + "0"
                End If
            Next
            ' vbCrLf ends each section so every setting sits on its own line.
            s_filter_cha = "mqcha:" + s_filter_cha + vbCrLf
            s_filter = s_filter + s_filter_cha
        End If
        ' The counter is reset because each group decides on its own whether it writes a line.
        i_filter = 0
        '循环保存三软出现条件：mqtrc:
        For h = 0 To (F_5x_rc.length - 1)
            ' Same count-then-encode pattern as mqcha, applied to the boxes F_5x_rc returns and
            ' tagged mqtrc.
            If F_5x_rc(h).checked = True Then
                i_filter = i_filter + 1
            End If
        Next
        If i_filter > 0 Then
            For h = 0 To (F_5x_rc.length - 1)
                If F_5x_rc(h).checked = True Then
                    s_filter_trc = s_filter_trc + "1"
                Else
                    s_filter_trc = s_filter_trc + "0"
                End If
            Next
            s_filter_trc = "mqtrc:" + s_filter_trc + vbCrLf
            s_filter = s_filter + s_filter_trc
        End If

        i_filter = 0
        '循环保存分类设定：mqfrc:
        For h = 0 To (F_5xFRC.length - 1)
            If F_5xFRC(h).checked = True Then
                i_filter = i_filter + 1
            End If
        Next
        If i_filter > 0 Then
            For h = 0 To (F_5xFRC.length - 1)
                ' Gives 45 digits in F_5xFRC order; for example, only Chk_xtwr0 checked puts a 1
                ' at position 11 after mqfrc:.
                If F_5xFRC(h).checked = True Then
                    s_filter_frc = s_filter_frc + "1"
                Else
                    s_filter_frc = s_filter_frc + "0"
                End If
            Next
            s_filter_frc = "mqfrc:" + s_filter_frc + vbCrLf
            s_filter = s_filter + s_filter_frc
        End If
        '保存表格设定:mqnum:,mqdnw:,mqxit:,mqhhe:,mqxca:,mqysh:,mqcal:
        Dim s_gridValue As String '拼接表格内容

        For h = 0 To DgwSs.Length - 1
            ' A grid with no rows adds nothing; each row of a grid that has rows becomes its own
            ' line, so one grid may add several lines with the same prefix.
            If DgwSs(h).RowCount > 0 Then '有设置条件
                For j_rowcount = 0 To DgwSs(h).RowCount - 1 '每一行
                    s_gridValue = ""
                    ' Column 0 is skipped; from column 1 on, each value gets the separator chosen
                    ' by its column index.
                    For j_columncount = 1 To DgwSs(h).ColumnCount - 1 '除了第一列"。"
                        ' Example: a row whose columns 1 to 3 hold 5, 8 and 2 yields ~5!8@2, so
                        ' Dgw_5x_nums writes mqnum:~5!8@2; a cell holding Nothing adds only its
                        ' separator, because & turns Nothing into an empty string.
                        s_gridValue = s_gridValue + strSp(j_columncount - 1) & DgwSs(h).Rows(j_rowcount).Cells(j_columncount).Value
                    Next
                    ' s_filter_dgw holds only the current row and is appended to s_filter at once,
                    ' before the next row overwrites it.
                    s_filter_dgw = strSs(h) + s_gridValue + vbCrLf
                    s_filter = s_filter + s_filter_dgw
                Next
            End If
        Next

        '保存定位范围：mqofw:
        i_filter = 0
        For h = 0 To (F_5xFW.length - 1)
            ' Comparing a string with Nothing treats Nothing as an empty string, so a combo box
            ' counts as set only when its text is non-empty.
            If F_5xFW(h).text <> Nothing Then
                i_filter = i_filter + 1
            End If
        Next
        If i_filter > 0 Then
            For h = 0 To (F_5xFW.length - 1)
                If F_5xFW(h).text = Nothing Then
                    ' An empty box keeps its three-character slot as ---, so the second value
                    ' always starts at the fourth character.
                    s_filter_fw = s_filter_fw + "---"
                Else
                    ' Val reads the leading number and ToString pads it to three digits: 7 gives
                    ' 007, 12abc gives 012, and text with no leading digits gives 000.
                    s_filter_fw = s_filter_fw + Val(F_5xFW(h).text).ToString("000")
                End If
            Next
            ' With ComboBox5 at 3 and ComboBox4 empty, the line is mqofw:003---.
            s_filter_fw = "mqofw:" + s_filter_fw + vbCrLf
            s_filter = s_filter + s_filter_fw
        End If

        '4.保存到文件
        s_filename = "五星第" + Cmb_q.Text + "期_过滤方案"
        SaveF1.FileName = s_filename
        SaveF1.Filter = "大亨文档 (*.knumo)|*.knumo"
        SaveF1.DefaultExt = "knumo"
        SaveF1.Title = "保存数字彩过滤方案..."
        ' The result is kept so the branches below can tell OK from Cancel.
        Dim result As DialogResult = SaveF1.ShowDialog()   ' 显示Save对话框
        ' FileName was preset just above to a non-empty name, so the dialog result is what decides
        ' the outcome.
        If SaveF1.FileName <> "" Then
            ss_filter = SaveF1.FileName
            ' 若用户单击了“保存”按钮，则将方案内容保存到文件中

            If result = DialogResult.OK Then
                ' StreamWriter creates or overwrites the chosen file with UTF-8 text; WriteLine
                ' adds one more line break after the last section's vbCrLf.
                Using sw As StreamWriter = New StreamWriter(ss_filter)
                    sw.WriteLine(s_filter)
                    sw.Close()
                End Using

            ElseIf result = DialogResult.Cancel Then
                ' Cancel returns before the status label changes.
                Exit Sub
            End If
        End If

        ' Reached after a save with OK; a cancelled dialog never gets here.
        lb_m_wning.Text = "五星过滤方案已保存..."
    End Sub

End Class
