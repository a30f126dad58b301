' Saves and loads a two-star filter plan as a line-based .knumo text file, and offers small
' helpers that gather the form's filter controls. The saver reads three checkbox groups, one grid
' whose columns are coded with separators, three single-column grids and a row of text boxes. It
' writes one line per group or row, each starting with a six-character tag such as uqcha: or
' uqjjd:. The loader reads every line into a 1-based Collection and makes one pass per tag, so
' line order in the file only affects which tab is shown afterwards. The two toolbar handlers are
' the entry points.
Imports System.IO

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    Private Sub S_SV_Plan_filter_2x()
        Dim i As Integer, j As Integer, k As Integer
        Dim jc As Integer = 0
        Dim kc As Integer = 0

        ' The plan is written only when at least one two-star filter item is set; otherwise the
        ' user is told there is nothing to save and no dialog appears.
        If F_2x_filter_set_yn() < 1 Then
            KFun.S_MsgA("您尚未设置任何二星过滤项,无需保存!")
        Else
            Dim str_cha As String = ""
            Dim str_r1 As String = ""
            Dim str_c1 As String = ""
            Dim str_jj As String = ""
            Dim str_bs As String = ""
            Dim str_fw As String = ""

            Dim Tspan As String = ""
            ' Separators placed before each data column of Dgw_2xcuwei: column k (from 1) is
            ' preceded by Myspan(k-1), so the grid can have at most six data columns beside column
            ' 0. The loader finds fields by locating these same characters.
            Dim Myspan() As String = {"~", "!", "@", "#", "$", "%"}
            ' Line tags for the grids in Dgx, matched by index; the loader declares an identical
            ' pair of arrays.
            Dim Yspan() As String = {"uqdnw:"}
            Dim Dgx() As DataGridView = {Dgw_2xcuwei}

            ' Counting first lets a group with no box checked be left out of the file rather than
            ' written as all zeros.
            For i = 0 To F_2xchk_a.length - 1       '检测最多问题组合的数量 
                If F_2xchk_a(i).checked = True Then
                    jc = jc + 1
                End If
            Next
            If jc > 0 Then
                ' One character per box, in array order: five boxes with the second and fourth
                ' checked give "uqcha:01010".
                For i = 0 To F_2xchk_a.length - 1
                    If F_2xchk_a(i).checked = True Then
                        str_cha = str_cha + "1"
                    Else
                        str_cha = str_cha + "0"
                    End If
                Next
                str_cha = "uqcha:" + str_cha + vbCrLf
                Tspan += str_cha
            End If

            jc = 0
            For i = 0 To F_2x_rc.length - 1       '检测最多问题组合的数量 
                If F_2x_rc(i).checked = True Then
                    jc = jc + 1
                End If
            Next
            If jc > 0 Then
                For i = 0 To F_2x_rc.length - 1
                    If F_2x_rc(i).checked = True Then
                        str_r1 = str_r1 + "1"
                    Else
                        str_r1 = str_r1 + "0"
                    End If
                Next
                str_r1 = "uqtrc:" + str_r1 + vbCrLf
                Tspan += str_r1
            End If

            jc = 0
            For i = 0 To F_2xcuwei_rc.length - 1       '检测最多问题组合的数量 
                If F_2xcuwei_rc(i).checked = True Then
                    jc = jc + 1
                End If
            Next
            If jc > 0 Then
                For i = 0 To F_2xcuwei_rc.length - 1
                    If F_2xcuwei_rc(i).checked = True Then
                        str_c1 = str_c1 + "1"
                    Else
                        str_c1 = str_c1 + "0"
                    End If
                Next
                str_c1 = "uqfrc:" + str_c1 + vbCrLf
                Tspan += str_c1
            End If

            For i = 0 To Dgx.Length - 1
                If Dgx(i).RowCount > 0 Then
                    For j = 0 To Dgx(i).RowCount - 1
                        str_bs = ""
                        ' Column 0 is skipped because it holds the row number, which the loader
                        ' rebuilds. Values 3, 5, 7 in columns 1–3 produce "uqdnw:~3!5@7".
                        For k = 1 To Dgx(i).ColumnCount - 1
                            str_bs = str_bs + Myspan(k - 1) & Dgx(i).Rows(j).Cells(k).Value
                        Next
                        str_jj = Yspan(i) + str_bs + vbCrLf
                        Tspan += str_jj
                    Next
                End If
            Next

            If Dgw_2xdel.RowCount > 0 Then
                For j = 0 To Dgw_2xdel.RowCount - 1
                    str_bs = ""
                    ' Only column 1 is stored; column 0 is again a row number rebuilt on load.
                    str_bs = str_bs & Dgw_2xdel.Rows(j).Cells(1).Value
                    str_jj = "uqjjd:" + str_bs + vbCrLf
                    Tspan += str_jj
                Next
            End If

            str_jj = ""

            If Dgw_2xsv.RowCount > 0 Then
                For j = 0 To Dgw_2xsv.RowCount - 1
                    str_bs = ""
                    str_bs = str_bs & Dgw_2xsv.Rows(j).Cells(1).Value
                    str_jj = "uqjjs:" + str_bs + vbCrLf
                    Tspan += str_jj
                Next
            End If

            str_jj = ""

            If Dgw_2xmeg.RowCount > 0 Then
                For j = 0 To Dgw_2xmeg.RowCount - 1
                    str_bs = ""
                    str_bs = str_bs & Dgw_2xmeg.Rows(j).Cells(1).Value
                    str_jj = "uqjjm:" + str_bs + vbCrLf
                    Tspan += str_jj
                Next
            End If

            'Tab_2xfilter
            jc = 0
            For i = 0 To F_2xFW().length - 1
                ' In VB, comparing a string with Nothing treats an empty string as equal, so a
                ' blank box counts as unset.
                If F_2xFW(i).text <> Nothing Then
                    jc = jc + 1
                End If
            Next
            If jc > 0 Then
                For i = 0 To F_2xFW().length - 1
                    If F_2xFW(i).text = Nothing Then
                        str_fw = str_fw + "---"
                    Else
                        ' Each box takes exactly three characters so the loader can slice by
                        ' position: "7" becomes "007" and a blank becomes "---". A value above 999
                        ' widens its slot and shifts every slot after it.
                        str_fw = str_fw + Val(F_2xFW(i).text).ToString("000")
                    End If
                Next
                str_fw = "uqofw:" + str_fw + vbCrLf
                Tspan += str_fw
            End If

            ' The default file name is built from the lottery and period selections.
            Dim Mode_File As String = Cmb_lot.Text + "第" + Cmb_q.Text + "期_过滤方案"
            Dim strPath As String = ""       '定义保存文件的变量
            SaveF1.FileName = Mode_File
            SaveF1.Filter = "大亨文档 (*.knumo)|*.knumo"
            SaveF1.DefaultExt = "knumo"
            SaveF1.Title = "保存二星过滤方案..."
            Dim result1 As DialogResult = SaveF1.ShowDialog()   ' 显示保存文件对话框
            If SaveF1.FileName <> "" Then
                strPath = SaveF1.FileName
                If result1 = DialogResult.OK Then
                    ' Tspan already ends with a line break and WriteLine adds another, so the file
                    ' ends with an empty line; the loader's tag checks ignore it.
                    Using savemys As New StreamWriter(strPath)
                        savemys.WriteLine(Tspan)
                        savemys.Close()
                    End Using
                ElseIf result1 = DialogResult.Cancel Then
                    ' Cancelling leaves the status label unchanged.
                    Exit Sub
                End If
            End If
            lb_m_wning.Text = "二星过滤方案已保存..."
        End If
    End Sub

    Private Sub S_OP_Plan_Filter_2x()
        Dim i As Integer, j As Integer, L As Integer, M As Integer
        Dim EndStr As String, EndLNum As Integer
        Dim ckcha As Integer = 0           '检测查重方案索引号
        Dim Span As String = Nothing
        Dim TStr As String, Lstr As String, Mstr() As Integer, MyStr() As String
        Dim Myspan() As String = {"~", "!", "@", "#", "$", "%"}
        Dim Yspan() As String = {"uqdnw:"}
        Dim Gspan() As String = {"uqcha:", "uqtrc:", "uqfrc:", "uqdnw:", _
                                 "uqjjd:", "uqjjs:", "uqjjm:", "uqofw:"}
        Dim Dgx() As DataGridView = {Dgw_2xcuwei}
        '声明写字符串和对象  
        Dim s As String
        Dim coll As New Collection

        Openf1.Filter = "大亨文档 (*.knumo)|*.knumo"
        Openf1.DefaultExt = "knumo"
        Openf1.Title = "打开数字彩过滤方案..."
        Openf1.FileName = ""

        If Openf1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The loaders below only set boxes to checked and only append rows, so current
            ' settings are cleared first; otherwise the plan would merge with them.
            If F_2x_filter_set_yn() > 0 Then
                S_2x_cln_filter()
            End If
            ' Repaints the form so the cleared state shows while the file is read.
            Me.Update()
            If Openf1.FileName <> "" Then
                Span = Openf1.FileName
            End If
        Else
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        Dim ts As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Span)
        ' Peek returns -1 at end of file, which ends the loop; each line becomes one Collection
        ' item.
        Do While ts.Peek > 0
            coll.Add(ts.ReadLine)
        Loop
        ts.Close()
        ' This check comes after the old settings were already cleared, so an empty file leaves
        ' the filters blank.
        If coll.Count - 1 < 0 Then
            KFun.S_MsgA("投注文件为空或格式错误!")
            Exit Sub
        End If
        ' 在此处让用户将目标字符串录入到一个数组中.
        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            EndStr = Trim(coll.Item(i))
            'tab_2xfilter
            If Mid(EndStr, 1, 6) = "uqcha:" Then
                EndLNum = EndStr.Length
                ' Position 7 is the first character after the six-character tag, so index j-7 maps
                ' the n-th flag to box n-1: "uqcha:0101" checks boxes 1 and 3. A "0" leaves a box
                ' as the clearing step left it.
                For j = 7 To EndLNum
                    TStr = Mid(EndStr, j, 1)
                    If TStr = "1" Then
                        F_2xchk_a(j - 7).Checked = True
                    End If
                Next
            End If
        Next
        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            For M = 0 To Yspan.Length - 1      '取出组名
                If Mid(Lstr, 1, 6) = Yspan(M) Then
                    '获取各个参数并生成dgw
                    Mstr = New Integer(5) {}     '通过"~"符号定位绿色区间的半角空格  (5)=6  
                    ' InStr is 1-based and returns 0 when a separator is absent, which marks where
                    ' the fields stop.
                    Mstr(0) = InStr(Lstr, "~")
                    Mstr(1) = InStr(Lstr, "!")
                    Mstr(2) = InStr(Lstr, "@")
                    Mstr(3) = InStr(Lstr, "#")
                    Mstr(4) = InStr(Lstr, "$")
                    Mstr(5) = InStr(Lstr, "%")
                    '获取蓝色的个数
                    Dim k As Integer
                    Dim kstring As Integer = 0
                    ' kstring becomes the index of the last separator present. For "uqdnw:~3!5@7",
                    ' Mstr is 7, 9, 11, 0, 0, 0; k=3 is the first zero, so kstring=2 and MyStr
                    ' gets three slots.
                    For k = 0 To 5
                        If Mstr(k) = 0 Then
                            kstring = k - 1
                            Exit For
                        End If
                    Next
                    ' When no zero is found, all six separators are present and the last one,
                    ' index 5, is used.
                    If kstring = 0 Then
                        kstring = 5
                    End If
                    MyStr = New String(kstring) {}     '后面再加一位是数组索引号从0开始的缘故
                    For L = 0 To kstring - 1
                        ' Each field lies strictly between two separators. In the trace above, L=0
                        ' takes Mid(Lstr, 8, 1) = "3", L=1 takes Mid(Lstr, 10, 1) = "5", and the
                        ' last field, "7", runs from after the final separator to the end of the
                        ' line.
                        MyStr(L) = Mid(Lstr, Mstr(L) + 1, Mstr(L + 1) - Mstr(L) - 1)
                    Next
                    '获取最后一个数组内容
                    MyStr(kstring) = Mid(Lstr, Mstr(kstring) + 1, Lstr.Length)        '获取蓝球的个数   数组起始点要+1
                    ' The row number goes in column 0 and the fields fill columns 1 onward, so a
                    ' line must carry one field per data column of the grid.
                    Dgx(M).Rows.Add((Dgx(M).RowCount + 1).ToString)
                    For L = 1 To Dgx(M).ColumnCount - 1
                        Dgx(M).Rows(Dgx(M).RowCount - 1).Cells(L).Value = MyStr(L - 1)
                    Next
                End If
            Next
        Next

        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            '处理定位
            If Mid(Lstr, 1, 6) = "uqjjd:" Then
                Dim Cstring As String = Nothing
                ' A length of Lstr.Length simply returns everything after the tag.
                Cstring = Mid(Lstr, 7, Lstr.Length)
                Dgw_2xdel.Rows.Add(Dgw_2xdel.RowCount + 1, Cstring)
            End If
        Next
        ' Each label shows the row count of its list after loading.
        Label111.Text = Dgw_2xdel.RowCount
        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            '处理定位
            If Mid(Lstr, 1, 6) = "uqjjs:" Then
                Dim Cstring As String = Nothing
                Cstring = Mid(Lstr, 7, Lstr.Length)
                Dgw_2xsv.Rows.Add(Dgw_2xsv.RowCount + 1, Cstring)                                '增加行数只会增加行数的容量,不会影响其它单元格
            End If
        Next
        Label104.Text = Dgw_2xsv.RowCount

        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            '处理定位
            If Mid(Lstr, 1, 6) = "uqjjm:" Then
                Dim Cstring As String = Nothing
                Cstring = Mid(Lstr, 7, Lstr.Length)
                Dgw_2xmeg.Rows.Add(Dgw_2xmeg.RowCount + 1, Cstring)                                '增加行数只会增加行数的容量,不会影响其它单元格
            End If
        Next
        Label101.Text = Dgw_2xmeg.RowCount
        '----------------------------------------------------------------------------------------------------------------

        If Dgw_2xcuwei.RowCount > 0 Then
            ' CheckBox605 is usable only when the loaded plan has rows in Dgw_2xcuwei; otherwise
            ' it is also unchecked.
            CheckBox605.Enabled = True
        Else
            CheckBox605.Enabled = False
            CheckBox605.Checked = False
        End If

        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            If Mid(Lstr, 1, 6) = "uqtrc:" Then
                EndLNum = Lstr.Length
                For j = 7 To EndLNum
                    TStr = Mid(Lstr, j, 1)       '由于前部添加了6个工具的工具,因此M的实际数值应该减去7
                    If TStr = "1" Then
                        F_2x_rc(j - 7).Checked = True
                    End If
                Next
            End If
            If Mid(Lstr, 1, 6) = "uqfrc:" Then
                EndLNum = Lstr.Length
                For j = 7 To EndLNum
                    TStr = Mid(Lstr, j, 1)       '由于前部添加了6个工具的工具,因此M的实际数值应该减去7
                    If TStr = "1" Then
                        F_2xcuwei_rc(j - 7).Checked = True
                    End If
                Next
            End If
        Next

        For i = 1 To coll.Count               'coll是文件读入后的内存数组,记录数从1开始
            Lstr = Trim(coll.Item(i))
            If Mid(Lstr, 1, 6) = "uqofw:" Then
                Dim Q_ck As Integer = 0
                EndLNum = Lstr.Length
                ' Reads fixed three-character slots; Q_ck counts them, so slot n fills box n-1.
                ' "---" leaves the box blank, and "007" is shown as "7" through Val.
                For j = 7 To EndLNum Step 3
                    TStr = Mid(Lstr, j, 3)
                    Q_ck = Q_ck + 1
                    If TStr <> "---" Then
                        F_2xFW(Q_ck - 1).text = Val(TStr).ToString
                    End If
                Next
            End If
        Next

        ' The first line's tag decides which sub-tab opens. The saver writes sections in Gspan
        ' order, so this tag belongs to the first non-empty section of the plan.
        If coll.Count > 1 Then
            s = Mid(Trim(coll.Item(1)), 1, 6)
            For M = 0 To Gspan.Length - 1
                If s = Gspan(M) Then
                    ckcha = M
                    Exit For
                End If
            Next
        End If
        Tab_filter.SelectTab(1)

        ' Gspan indices 4–6, the three single-column list tags, open tab 8 and uqdnw: opens tab 7.
        ' Any other tag, or no match (which leaves ckcha at 0), opens tab 1. A plan holding only
        ' Dgw_2xdel rows starts with uqjjd:, so ckcha=4 and tab 8 opens.
        If ckcha > 3 And ckcha < 7 Then
            Tab_2xfilter.SelectTab(8)
        ElseIf ckcha = 3 Then
            Tab_2xfilter.SelectTab(7)
        Else
            Tab_2xfilter.SelectTab(1)
        End If

        lb_m_wning.Text = "二星过滤方案已装载..."
    End Sub

    Private Sub cToolS_ftplan_sv2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_sv2x.Click
        ' The toolbar save command runs the whole dialog-and-write sequence.
        S_SV_Plan_filter_2x()
    End Sub
    Private Sub cToolS_ftplan_op2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_ftplan_op2x.Click
        ' The toolbar open command replaces the current two-star settings with the chosen file's
        ' plan.
        S_OP_Plan_Filter_2x()
    End Sub

    '任意选择的一个复选框中至少有一个打上共-判定
    Private Function F_chk_sel_yn(ByVal r() As CheckBox) As Object
        ' Holds 1 when any box in r is checked, else 0, and is returned boxed as Object. An empty
        ' array gives 0, and the loop reads every box without stopping early.
        Dim Chk_yn As Integer = 0

        For i As Integer = 0 To r.Length - 1
            If r(i).Checked = True Then
                Chk_yn = 1
            End If
        Next

        Return Chk_yn
    End Function

    Private Function F_filter_chk() As Object
        ' Gathers these members, together with the result of F_chkModnum, into one Object array.
        ' Callers reach each item by its position, so the order matters.
        Return New Object() {F_alldan, F_allkill, F_dwdan_bai, F_dwdan_shi, F_dwdan_ge, F_cnums_ji, F_cnums_zi, _
                F_cnums_da, F_cnums_chuang, F_cnums_yy, F_cnums_0, F_xt_jr, F_xt_zh, F_xt_dx, _
                F_xt_012, F_xt_dzx, _
                F_type_zuxian, F_type_shape, F_type_link, F_type_updn, F_type_qu, F_type_gehao, _
                F_his_cwh, F_his_clg, F_his_fgz, _
                F_he_anyhew, F_he_bshew, F_he_sghew, F_he_bghew, F_he_allhew, F_he_3xhe, _
                F_ck_anyca, F_ck_bsca, F_ck_sgca, F_ck_bgca, F_ck_3xkuad, F_ck_jw, _
                F_2m_bs, F_2m_sg, F_2m_bg, F_chkModnum()}
    End Function

    '设定添加dgw时需要判定的datagridview名称
    Private Function F_filter_dgw() As Object
        '设定添加dgw时需要判定的datagridview名称
        Return New Object() {Dgw_nums, Dgw_duangw, Dgw_duanzu, Dgw_jjcln, Dgw_jjsv, Dgw_meg, Dgw_cal, _
                Dgw_zhonghe, Dgw_danzu, Dgw_jjcln, Dgw_jjsv, Dgw_meg, Dgw_3xyl}
    End Function

End Class
