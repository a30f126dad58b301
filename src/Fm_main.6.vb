' Saves the form's three-star filter setup to a plain text .knumo file and loads it back, with one
' toolbar handler for each direction. Saving reads checkbox groups, seven data grids, two further
' grids and a row of text boxes. Each one becomes a line that starts with a six-character tag such
' as "kqnum:" followed by its data. Loading reads the file into a collection and makes several
' passes over it, each pass picking out its own tags, refilling grids or checkboxes and then
' enabling the matching controls. Both methods must agree on the tag names, the order of grids in
' sv_a and sv_b, and the separator characters, because the loader finds fields by these alone.
Imports System.IO

Partial Public Class Fm_main

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save dialog used by the saver; its file name, filter, default extension and title are set
    ''' again on every save.
    ''' </summary>
    Friend WithEvents SaveF1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' Used here only to show a message through S_MsgA when there is nothing to save or the chosen
    ''' file is empty.
    ''' </summary>
    Dim KFunObj As KFUN

#Region "        .3星过滤方案保存      "


    ''' <summary>
    ''' Builds the whole file text in lx_q before asking for a path, so nothing is written if the
    ''' dialog is cancelled. A checkbox group produces a line only when at least one of its boxes is
    ''' checked. That line holds one digit per box in array order, "1" for checked and "0" for not;
    ''' for example, three boxes with only the middle one checked give "kqchb:010".
    ''' </summary>
    Private Sub S_SV_Plan_filter_3x()
        Dim i%, j%, k%
        ' Count of checked boxes in the current group; it is reset to 0 before the kqtrc and kqfrc
        ' groups are counted.
        Dim of_yn% = 0
        Dim of_never% = 0

        If F_filter_set_yn() < 1 Then
            KFunObj.S_MsgA("您尚未设置任何过滤项,无需保存!")
            Exit Sub
        End If
        Dim lx_a$ = ""          '' 包含.类型为"~,!,@,#,$,%" [number,duanwei,dingyilou,duanzu,zuxuan,hezhi]
        Dim lx_b$ = ""          '' 包含 
        Dim lx_c$ = ""
        Dim lx_d$ = ""
        Dim lx_e$ = ""
        Dim lx_f$ = ""
        Dim lx_g$ = ""
        Dim lx_h$ = ""

        Dim lx_q$ = ""
        Dim savatext$      ''保存的字符串
        ' Separators placed before each cell value of a grid row, in column order: column 1 is
        ' preceded by "~", column 2 by "!", and so on up to "%", so a row carries at most six data
        ' columns.
        Dim optexta$() = {"~", "!", "@", "#", "$", "%"}
        ' The seven grids and their tags in sv_b are paired by index, and the loader builds the
        ' same pairs, so the order must match in both methods.
        Dim sv_a(6) As Windows.Forms.DataGridView
        sv_a(0) = Dgw_nums
        sv_a(1) = Dgw_duangw
        sv_a(2) = Dgw_3xyl
        sv_a(3) = Dgw_danzu
        sv_a(4) = Dgw_duanzu
        sv_a(5) = Dgw_cal
        sv_a(6) = Dgw_zhonghe
        Dim sv_b$() = {"kqnum:", "kqdnw:", "kqdyl:", "kqdnz:", "kqdzu:", "kqcal:", "kqzho:"}
        Dim xh As Windows.Forms.DialogResult
        Dim o_fname$ = Cmb_lot.Text & "第" & Cmb_q.Text & "期_过滤方案"
        ''-----------------2-3个星号,重复筛选 等------------------------
        For i = 0 To F_3xchk_a.length - 1 '' 为了保险,这3者只要有一个被选中,就保存前面的'1'标示.
            If F_3xchk_a(i).checked = True Then of_yn += 1
        Next

        If of_yn > 0 Then
            For i = 0 To F_3xchk_a.length - 1
                If F_3xchk_a(i).checked = True Then
                    lx_a = lx_a & "1"
                Else
                    lx_a = lx_a & "0"
                End If
            Next
            ' lx_q gathers all lines in write order, and the loader picks its starting tab from
            ' the tag of the first line.
            lx_a = "kqcha:" & lx_a & vbCrLf     ''个为"2"或"3"  含"1",不含"0" 即2个星号,重复筛选等
            lx_q = lx_q + lx_a
        End If
       
        For i = 0 To F_3xchk_b.length - 1
            If F_3xchk_b(i).checked = True Then of_never += 1
        Next


        If of_never > 0 Then
            For i = 0 To F_3xchk_b.length - 1
                If F_3xchk_b(i).checked = True Then
                    lx_b = lx_b & "1"
                Else
                    lx_b = lx_b & "0"
                End If
            Next
            lx_b = "kqchb:" & lx_b & vbCrLf
            lx_q = lx_q + lx_b
        End If
      
        ''------------------特热码,特辅热码---------------
        of_yn = 0
        For i = 0 To F_3xTRC.length - 1
            If F_3xTRC(i).checked = True Then of_yn += 1
        Next

        If of_yn > 0 Then
            For i = 0 To F_3xTRC.length - 1
                If F_3xTRC(i).checked = True Then
                    lx_c = lx_c & "1"
                Else
                    lx_c = lx_c & "0"
                End If
            Next
            lx_c = "kqtrc:" & lx_c & vbCrLf
            lx_q = lx_q + lx_c
        End If
        of_yn = 0
        For i = 0 To F_3xFRC.length - 1
            If F_3xFRC(i).checked = True Then of_yn += 1
        Next

        If of_yn > 0 Then
            For i = 0 To F_3xFRC.length - 1
                If F_3xFRC(i).checked = True Then
                    lx_d = lx_d & "1"
                Else
                    lx_d = lx_d & "0"
                End If
            Next
            lx_d = "kqfrc:" & lx_d & vbCrLf
            lx_q = lx_q + lx_d
        End If

        ''-----------------[复式个位,胆码.胆拖.胆组.组选.包点.和值]------------
        Dim rNum%, cNum%                 '' 行数 列数

        Dim Str_c$
        ' Each row of each non-empty grid becomes its own line, and column 0 is skipped because
        ' the loader refills it with the row number. For example, a Dgw_nums row with "12" and "5"
        ' in columns 1 and 2 is written as "kqnum:~12!5".
        For i = 0 To sv_a.Length - 1
            If sv_a(i).RowCount > 0 Then
                rNum = sv_a(i).RowCount - 1
                For j = 0 To rNum
                    Str_c = ""
                    cNum = sv_a(i).ColumnCount - 1
                    For k = 1 To cNum
                        Str_c = Str_c + optexta(k - 1) & sv_a(i).Rows(j).Cells(k).Value
                    Next
                    lx_f = sv_b(i) & Str_c & vbCrLf
                    lx_q = lx_q + lx_f
                Next

            End If
        Next

        ' Only column 1 of each row is saved, under "kqjjd:"; the loader rebuilds the row number.
        ' Dgw_jjsv follows the same pattern under "kqjjs:".
        If Dgw_jjcln.RowCount > 0 Then        ''kqjjc

            rNum = Dgw_jjcln.RowCount - 1
            For j = 0 To rNum
                Str_c = ""
                Str_c = Str_c & Dgw_jjcln.Rows(j).Cells(1).Value
                lx_e = "kqjjd:" & Str_c & vbCrLf
                lx_q = lx_q + lx_e
            Next

        End If

        lx_e = ""
        If Dgw_jjsv.RowCount > 0 Then

            rNum = Dgw_jjsv.RowCount - 1
            For j = 0 To rNum
                Str_c = ""
                Str_c = Str_c & Dgw_jjsv.Rows(j).Cells(1).Value
                lx_e = "kqjjs:" & Str_c & vbCrLf
                lx_q = lx_q + lx_e
            Next

        End If

        of_yn = 0

        For i = 0 To F_3xFW.length - 1
            If F_3xFW(i).text <> Nothing Then of_yn += 1
        Next

        ' Each box becomes a fixed three-character field so that the loader can split the line by
        ' position: a number is written through Val as three digits and an empty box as "---". For
        ' example, texts "5", "" and "12" give "kqofw:005---012".
        If of_yn > 0 Then
            Dim Fw_t$
            For i = 0 To F_3xFW.length - 1
                If F_3xFW(i).text = Nothing Then
                    Fw_t = Fw_t & "---"
                Else
                    Fw_t = Fw_t + Val(F_3xFW(i).text).ToString("000")
                End If
            Next
            lx_g = "kqofw:" & Fw_t & vbCrLf
            lx_q = lx_q + lx_g
        End If

        savatext = lx_q
        SaveF1.FileName = o_fname
        SaveF1.Filter = "大亨文档 (*.knumo)|*.knumo"
        SaveF1.DefaultExt = "knumo"
        SaveF1.Title = "保存三星过滤方案..."
        xh = SaveF1.ShowDialog

        If SaveF1.FileName <> "" Then
            lx_h = SaveF1.FileName
            ' The file is written only on OK; Cancel leaves before the status label is changed.
            If xh = Windows.Forms.DialogResult.OK Then
                Using F As StreamWriter = New StreamWriter(lx_h)
                    F.WriteLine(savatext)
                    F.Close()
                End Using
            ElseIf xh = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        lb_m_wning.Text = "三星过滤方案已保存..."
    End Sub '' S_SV_Plan_filter_3x

#End Region


    '' 分析 Dgw_3xyl ''复式(保存格式: 1或2..).行>=0

#Region "              加载三星过滤方案        "

    ''' <summary>
    ''' Replaces the current filter setup with the one in a chosen .knumo file. Filters that are
    ''' already set are cleared through S_cln_filter; after that, each pass only adds rows or checks
    ''' boxes and never unchecks them.
    ''' </summary>
    Private Sub S_OP_Plan_Filter_3x()
        Dim optext$ = Nothing
        Openf1.Filter = "大亨文档 (*.knumo)|*.knumo"
        Openf1.DefaultExt = "knumo"
        Openf1.Title = "打开数字彩过滤方案..."
        Openf1.FileName = ""

        If Openf1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Clearing happens only after a file is confirmed, so cancelling the dialog keeps the
            ' current filters; Me.Update repaints the form before the file is read.
            If F_filter_set_yn() > 0 Then S_cln_filter()
            Me.Update()
            If Openf1.FileName <> "" Then optext = Openf1.FileName
        Else
            Exit Sub
        End If

        Dim optexta$() = {"~", "!", "@", "#", "$", "%"}

        Dim sv_a(6) As Windows.Forms.DataGridView
        sv_a(0) = Dgw_nums
        sv_a(1) = Dgw_duangw
        sv_a(2) = Dgw_3xyl
        sv_a(3) = Dgw_danzu
        sv_a(4) = Dgw_duanzu
        sv_a(5) = Dgw_cal
        sv_a(6) = Dgw_zhonghe
        Dim sv_b$() = {"kqnum:", "kqdnw:", "kqdyl:", "kqdnz:", "kqdzu:", "kqcal:", "kqzho:"}
        ' Every tag the saver writes, in order; a tag's index here decides the starting tab at the
        ' end.
        Dim sv_c$() = {"kqcha:", "kqchb:", "kqtrc:", "kqfrc:", "kqnum:", "kqdnw:", "kqdyl:", "kqdnz:", "kqdzu:", "kqcal:", "kqzho:", "kqjjd:", "kqjjs:", "kqofw:"}

        Dim i%, j%, k%
        Dim m% = 0
        Dim OpColl As New Collection

        Dim SR = My.Computer.FileSystem.OpenTextFileReader(optext)

        ' Lines go into a 1-based Collection, and reading stops once Peek reports no further
        ' character.
        Do Until SR.Peek <= 0
            OpColl.Add(SR.ReadLine)
        Loop

        SR.Close()
        If OpColl.Count - 1 < 0 Then
            KFunObj.S_MsgA("投注文件为空或格式错误!")
            Exit Sub
        Else
            ''检测是否开始的找胆重复 未重复     不包含的标识符,0-2:"kqcha"/"kqchb"/"kqtrc"/"kqfrc" [无[a],重复,胆码[b]重复]
            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                ' Characters from position 7 onward map to boxes by position, so character 7 sets
                ' box 0 and character 8 sets box 1; only "1" changes anything.
                If Mid(x, 1, 6) = "kqcha:" Then
                    Dim xVisbLen = x.Length ''   kqcha:101,,,,,,,,[z] 
                    For j = 7 To xVisbLen
                        Dim v_ch As String = Mid(x, j, 1)
                        If v_ch = "1" Then
                            F_3xchk_a(j - 7).checked = True
                        End If

                    Next j
                End If '' If Mid(x, 1, 6) = "kqcha:" Then

                If Mid(x, 1, 6) = "kqchb:" Then
                    Dim xVisbLen = x.Length ''   kqchb:101,,,,,,,,
                    For j = 7 To xVisbLen
                        Dim v_ch As String = Mid(x, j, 1)
                        If v_ch = "1" Then
                            F_3xchk_b(j - 7).checked = True
                        End If
                    Next j
                End If '' If Mid(x, 1, 6) = "kqchb:" Then


            Next

            ''检测是复式个位 , 胆码 , 胆拖 , 胆组 , 组选 , 包点 , 和值 添加

            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                For j = 0 To sv_b.Length - 1
                    ' A line whose tag matches sv_b(j) goes to grid sv_a(j). InStr gives the
                    ' 1-based position of the first occurrence of each separator, or 0 if it is
                    ' absent, so cell values must not contain any of the six separator characters.
                    If Mid(x, 1, 6) = sv_b(j) Then
                        Dim visb% = 0
                        Dim Zxzar(5) As Integer
                        Zxzar(0) = InStr(x, "~")
                        Zxzar(1) = InStr(x, "!")
                        Zxzar(2) = InStr(x, "@")
                        Zxzar(3) = InStr(x, "#")
                        Zxzar(4) = InStr(x, "$")
                        Zxzar(5) = InStr(x, "%")
                        ' visb becomes the index of the last separator present, which is one less
                        ' than the first missing one. When all six are present the loop never
                        ' assigns it, and the 0 is then turned into 5.
                        For k = 0 To 5
                            If Zxzar(k) = 0 Then
                                visb = k - 1
                                Exit For
                            End If
                        Next
                        If visb = 0 Then
                            visb = 5 ''组选
                        End If

                        Dim mainarr$(visb)

                        ' Each value runs from just after its separator to just before the next
                        ' one, and the last value takes the rest of the line. For example,
                        ' "kqnum:~1!2@3" gives positions 7, 9, 11 and then 0, so visb is 2 and the
                        ' values are "1", "2" and "3".
                        For k = 0 To visb - 1
                            mainarr(k) = Mid(x, Zxzar(k) + 1, Zxzar(k + 1) - Zxzar(k) - 1)
                        Next
                        mainarr(visb) = Mid(x, Zxzar(visb) + 1, x.Length)

                        ' The new row gets its 1-based number in column 0, and columns 1 onward
                        ' take the values in order.
                        sv_a(j).Rows.Add(New Object() {(sv_a(j).RowCount + 1).ToString()})
                        For k = 1 To sv_a(j).ColumnCount - 1
                            sv_a(j).Rows(sv_a(j).RowCount - 1).Cells(k).Value = mainarr(k - 1) ''此时行数已经加1
                        Next

                    End If
                Next
            Next

            ''0-1:胆码,胆拖

            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                ' The text after the tag becomes column 1 of a new Dgw_jjcln row, with the next
                ' row number in column 0.
                If Mid(x, 1, 6) = "kqjjd:" Then
                    Dim v_Str$ = Mid(x, 7, x.Length)
                    Dgw_jjcln.Rows.Add(New Object() {(Dgw_jjcln.RowCount + 1), v_Str})
                End If
            Next i


            ' The checkbox is enabled and the count shown only when rows exist; otherwise the
            ' checkbox is disabled and unchecked. The same is done for Dgw_jjsv below.
            If Dgw_jjcln.RowCount > 0 Then
                CheckBox643.Enabled = True
                Lb_jj_del.Text = Dgw_jjcln.RowCount
            Else
                CheckBox643.Enabled = False
                CheckBox643.Checked = False
            End If

            '' ''2-3 : KjjSPlan_3x  转换过去''kqjjs
            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                If Mid(x, 1, 6) = "kqjjs:" Then
                    Dim v_Str$ = Mid(x, 7, x.Length)
                    Dgw_jjsv.Rows.Add(New Object() {(Dgw_jjsv.RowCount + 1), v_Str})
                End If
            Next i


            If Dgw_jjsv.RowCount > 0 Then
                CheckBox642.Enabled = True
                Lb_jj_sv.Text = Dgw_jjsv.RowCount
            Else
                CheckBox642.Enabled = False
                CheckBox642.Checked = False
            End If

            ''------------根据是否有内容已启用对应的表单--------    
            For i = 0 To sv_a.Length - 1
                If sv_a(i).RowCount > 0 Then
                    F_3xDgwRC(i).Enabled = True

                Else
                    F_3xDgwRC(i).Enabled = False
                    F_3xDgwRC(i).Checked = False
                End If
            Next

            '''Kjjs_3x 合并到这

            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                If Mid(x, 1, 6) = "kqtrc:" Then
                    Dim xVisbLen = x.Length ''   kqtrc:101,,,,,,,,
                    For j = 7 To xVisbLen
                        Dim v_ch As String = Mid(x, j, 1)
                        If v_ch = "1" Then F_3xTRC(j - 7).checked = True
                    Next
                End If
                If Mid(x, 1, 6) = "kqfrc:" Then
                    Dim xVisbLen = x.Length ''   kqfrc:101,,,,,,,,
                    For j = 7 To xVisbLen
                        Dim v_ch As String = Mid(x, j, 1)
                        If v_ch = "1" Then F_3xFRC(j - 7).checked = True
                    Next
                End If

            Next
            ''加载过滤位

            For i = 1 To OpColl.Count
                Dim x = Trim(OpColl.Item(i))
                If Mid(x, 1, 6) = "kqofw:" Then
                    Dim keep_n% = 0
                    Dim vLen = x.Length
                    ' The line is read in three-character steps, with keep_n giving the box index.
                    ' "---" leaves the box unchanged, and any other field goes through Val, so
                    ' "005" is shown as "5".
                    For j = 7 To vLen Step 3
                        Dim m_str = Mid(x, j, 3)
                        keep_n += 1
                        If m_str <> "---" Then F_3xFW(keep_n - 1).text = Val(m_str).ToString()
                    Next
                End If
            Next
            ''分离kqxxy后,后面继续连接的代码与Read_jhm前面的部分,
            If OpColl.Count > 1 Then
                Dim optext1 As String = Trim(OpColl.Item(1)) ''kqnum:0000000000
                optext1 = Mid(optext1, 1, 6)

                For j = 0 To sv_c.Length - 1
                    If optext1 = sv_c(j) Then
                        m = j
                        Exit For
                    End If
                Next
            End If

            Tab_filter.SelectTab(0)
            ' m indexes sv_c: values 4 to 9 are the grid tags kqnum through kqcal, each opening
            ' its own page, and every other tag falls to page 1. For example, a file whose first
            ' line starts with "kqdnw:" gives m = 5 and opens page 4.
            If m = 4 Then
                Tab_3xfilter.SelectTab(3)
            ElseIf m = 5 Then
                Tab_3xfilter.SelectTab(4)
            ElseIf m = 6 Then
                Tab_3xfilter.SelectTab(11)
            ElseIf m = 7 Then
                Tab_3xfilter.SelectTab(12)
            ElseIf m = 8 Then
                Tab_3xfilter.SelectTab(14)
            ElseIf m = 9 Then
                Tab_3xfilter.SelectTab(15)
            Else
                Tab_3xfilter.SelectTab(1)
            End If

            lb_m_wning.Text = "三星过滤方案已装载..."
        End If ''If OpColl.Count - 1 < 0 Then

    End Sub '' S_OP_Plan_Filter_3x

#End Region

#Region "       3星过滤方案工具栏子菜单      "

    ''' <summary>
    ''' Toolbar entry that saves the current three-star filters.
    ''' </summary>
    Private Sub cToolS_ftplan_sv3x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_sv3x.Click
        S_SV_Plan_filter_3x() ''三星过滤方案保存
    End Sub '' Private Sub cToolS_ftplan_sv3x_Click

    ''' <summary>
    ''' Toolbar entry that loads a saved three-star filter file.
    ''' </summary>
    Private Sub cToolS_ftplan_op3x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_op3x.Click
        S_OP_Plan_Filter_3x() ''加载三星过滤方案
    End Sub '' Private Sub cToolS_ftplan_op3x_Click

#End Region

End Class ''Public Class Fm_main
