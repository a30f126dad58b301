' Filters and builds the two-position combination list D2xzi. Two groups of ten digit buttons,
' marked by a HotPink back colour, decide through S_sel_2xcuwei which F_2xcuwei_selcw boxes can be
' used. s_cal_2xcuwei then applies the condition rows in Dgw_2xcuwei to each combination. It
' either removes failing rows or, with CheckBox605 ticked, raises their column 1 count. S_cov32
' and S_cov52 refill D2xzi from imported three- or five-digit entries, writing a dash for a
' dropped position, and then call S_2x_result; the last functions gather five-star control groups
' and count the filters that are set.
Imports System.Math

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds which of the two digit groups has at least one HotPink button: w covers buttons 0 to 9
    ''' and j covers 10 to 19, so s is 0, 1 or 2. Boxes 0 through s of F_2xcuwei_selcw are enabled.
    ''' With s = 0 every box is disabled and unchecked; with s = 1 boxes 0 and 1 stay usable and all
    ''' later boxes are disabled and unchecked; with s = 2 boxes past index 2 keep their state.
    ''' </summary>
    Private Sub S_sel_2xcuwei()
        Dim i, s, w, j As Integer
        w = 0 : j = 0
        For i = 0 To 9
            If F_2xcuwei()(i).BackColor = Color.HotPink Then w = 1
            If F_2xcuwei()(i + 10).BackColor = Color.HotPink Then j = 1
        Next
        s = w + j
        If s = 0 Then
            For i = 0 To F_2xcuwei_selcw.length - 1
                F_2xcuwei_selcw(i).enabled = False : F_2xcuwei_selcw(i).checked = False
            Next
        Else
            For i = 0 To s
                F_2xcuwei_selcw(i).enabled = True
            Next
            If s < 2 Then
                For i = s + 1 To F_2xcuwei_selcw.length - 1
                    F_2xcuwei_selcw(i).enabled = False : F_2xcuwei_selcw(i).checked = False
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies every condition row of Dgw_2xcuwei to each combination in D2xzi and drops or marks
    ''' the ones that fail; with an empty grid nothing changes.
    ''' </summary>
    Private Sub s_cal_2xcuwei()
        If Dgw_2xcuwei.RowCount = 0 Then Exit Sub
        Dim i, j, chk As Integer
        Dim bzt, yzt As String
        Dim g, w, b, s, q, sd As String
        bzt = "" : yzt = "" : g = "" : sd = ""
        ' sd joins the texts of the ticked F_2xcuwei_rc boxes in box order and acts as the set of
        ' allowed counts of matched condition rows.
        For i = 0 To F_2xcuwei_rc.length - 1
            If F_2xcuwei_rc(i).checked = True Then sd &= F_2xcuwei_rc(i).text
        Next
        ' Walks D2xzi from the last row to the first, so removing row i leaves the indices of the
        ' rows still to visit unchanged.
        For i = D2xzi.Rows.Count - 1 To 0 Step -1
            ' The dash marks the unused position, so stripping it leaves both digits in order:
            ' "12-" gives "12", "-34" gives "34" and "1-3" gives "13".
            bzt = D2xzi.Rows(i)(0) : yzt = ""
            For chk = 1 To bzt.Length
                If Mid(bzt, chk, 1) <> "-" Then
                    yzt &= Mid(bzt, chk, 1)
                End If
            Next

            ' all counts the condition rows this combination matches, and dw records whether that
            ' count is one of the values in sd; both start again for each combination.
            Dim all, dwrcmc, dw As Integer
            all = 0 : dw = 0
            For j = 0 To Dgw_2xcuwei.RowCount - 1 Step 1
                Dim w1, w2, w3 As Integer
                w1 = 0 : w2 = 0 : w3 = 0 : dwrcmc = 0
                ' Cells 1 and 2 hold the digits for the first and second position, cell 3 the
                ' accepted hit counts as digit characters, and cell 4 the mode, K or D.
                w = Dgw_2xcuwei.Rows(j).Cells(1).Value
                b = Dgw_2xcuwei.Rows(j).Cells(2).Value
                s = Dgw_2xcuwei.Rows(j).Cells(3).Value
                q = Dgw_2xcuwei.Rows(j).Cells(4).Value

                If w <> Nothing Then w3 = w3 + 1
                If b <> Nothing Then w3 = w3 + 1

                If w.Length > 0 Then
                    For chk = 1 To w.Length
                        If Mid(w, chk, 1) = Mid(yzt, 1, 1) Then w1 = 1 : Exit For
                    Next
                End If
                ' If yzt has only one character, Mid(yzt, 2, 1) is empty, so no character of b
                ' matches and w2 stays 0.
                If b.Length > 0 Then
                    For chk = 1 To b.Length
                        If Mid(b, chk, 1) = Mid(yzt, 2, 1) Then w2 = 1 : Exit For
                    Next
                End If
                ' sdnu, from 0 to 2, is the number of positions that hit. Example: yzt "37", cell
                ' 1 "135", cell 2 "79", cell 3 "2" and mode D give w1 = 1, w2 = 1 and sdnu = 2.
                ' The digit 2 appears in "2", so dwrcmc = 1 and all rises by one.
                Dim sdnu As Integer = w1 + w2
                Dim z As Integer = s.Length
                For chk = 1 To z
                    If sdnu.ToString = Mid(s, chk, 1) Then dwrcmc = 1
                Next
                ' Mode K counts the row when sdnu is not among the listed counts, and mode D
                ' counts it when it is; any other mode text never counts.
                If q = "K" Then
                    If dwrcmc = 0 Then all = all + 1
                ElseIf q = "D" Then
                    If dwrcmc > 0 Then all = all + 1
                End If
            Next
            ' With no hit-count box ticked, a combination survives only if no condition row was
            ' counted. Otherwise the count must equal one of the ticked box texts, compared one
            ' character at a time. A count of 10 or more has two digits, never equals a single
            ' character, and so always fails. A failing row is removed, or with CheckBox605
            ' ticked it stays and column 1 is raised, as in the other filters.
            If sd = Nothing Then
                If all > 0 Then
                    If CheckBox605.Checked = False Then D2xzi.Rows.Remove(D2xzi.Rows(i)) Else D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            Else
                For chk = 1 To sd.Length
                    If all.ToString = Mid(sd, chk, 1) Then dw = 1
                Next
                If dw = 0 Then
                    If CheckBox605.Checked = False Then D2xzi.Rows.Remove(D2xzi.Rows(i)) Else D2xzi.Rows(i)(1) = D2xzi.Rows(i)(1) + 1
                End If
            End If
        Next
    End Sub
    Private Sub Button306_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button306.Click
        ' The caption doubles as state: 全 applies value 1 to buttons 0 to 9 through
        ' KFun.S_ComSet_Btn, 清 applies 0, and the caption flips each time. S_sel_2xcuwei then
        ' re-reads the group so the selcw boxes follow it.
        If Button306.Text = "全" Then
            KFun.S_ComSet_Btn(F_2xcuwei, 1, 0, 9)
            Button306.Text = "清"
        ElseIf Button306.Text = "清" Then
            KFun.S_ComSet_Btn(F_2xcuwei, 0, 0, 9)
            Button306.Text = "全"
        End If
        S_sel_2xcuwei()
    End Sub

    ''' <summary>
    ''' Same toggle for the second digit group, buttons 10 to 19.
    ''' </summary>
    Private Sub Button308_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button308.Click
        If Button308.Text = "全" Then
            KFun.S_ComSet_Btn(F_2xcuwei, 1, 10, 19)
            Button308.Text = "清"
        ElseIf Button308.Text = "清" Then
            KFun.S_ComSet_Btn(F_2xcuwei, 0, 10, 19)
            Button308.Text = "全"
        End If
        S_sel_2xcuwei()
    End Sub

    ''' <summary>
    ''' Same caption toggle, applied to all F_2xcuwei_selcw boxes.
    ''' </summary>
    Private Sub Button307_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button307.Click
        If Button307.Text = "全" Then
            KFun.S_ComSet_Chk(F_2xcuwei_selcw, 1, 1000, 1000)
            Button307.Text = "清"
        ElseIf Button307.Text = "清" Then
            KFun.S_ComSet_Chk(F_2xcuwei_selcw, 0, 1000, 1000)
            Button307.Text = "全"
        End If
    End Sub

    Private Sub Button304_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button304.Click
        S_add_2xcuwei(0)
    End Sub

    Private Sub Button303_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button303.Click
        S_add_2xcuwei(1)
    End Sub

    ''' <summary>
    ''' Resets both digit groups, the selcw boxes and the two radio buttons, but keeps the condition
    ''' rows already collected in Dgw_2xcuwei.
    ''' </summary>
    Private Sub Button302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button302.Click
        KFun.S_ComSet_Btn(F_2xcuwei, 0, 0, 19)
        KFun.S_ComSet_Chk(F_2xcuwei_selcw, 0, 1000, 1000)
        RadioButton55.Checked = False
        RadioButton54.Checked = False
    End Sub

    ''' <summary>
    ''' Full reset: besides what Button302 clears, it empties the condition grid and the hit-count
    ''' boxes, and it disables and unchecks CheckBox605.
    ''' </summary>
    Private Sub Button305_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button305.Click
        KFun.S_ComSet_Btn(F_2xcuwei, 0, 0, 19)
        KFun.S_ComSet_Chk(F_2xcuwei_selcw, 0, 1000, 1000)
        RadioButton55.Checked = False
        RadioButton54.Checked = False
        Dgw_2xcuwei.RowCount = 0
        KFun.S_ComSet_Chk(F_2xcuwei_rc, 0, 1000, 1000)
        CheckBox605.Enabled = False
        CheckBox605.Checked = False
    End Sub

    Private Sub Button301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button301.Click
        If Button301.Text = "全" Then
            KFun.S_ComSet_Chk(F_2xcuwei_rc, 1, 1000, 1000)
            Button301.Text = "清"
        ElseIf Button301.Text = "清" Then
            KFun.S_ComSet_Chk(F_2xcuwei_rc, 0, 1000, 1000)
            Button301.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' After S_result_del_dgw works on the condition grid, CheckBox605 stays enabled only while
    ''' rows remain, and it is unchecked once the grid is empty.
    ''' </summary>
    Private Sub Button300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button300.Click
        S_result_del_dgw(1, Dgw_2xcuwei)
        If Dgw_2xcuwei.RowCount > 0 Then
            CheckBox605.Enabled = True
        Else
            CheckBox605.Enabled = False
            CheckBox605.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Each ball button here and below runs S_ball_corlor on itself and then S_sel_2xcuwei, which
    ''' reads the HotPink colours to set the selcw boxes.
    ''' </summary>
    Private Sub Button313_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button313.Click
        S_ball_corlor(Button313)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button325_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button325.Click
        S_ball_corlor(Button325)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button333_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button333.Click
        S_ball_corlor(Button333)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button314_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button314.Click
        S_ball_corlor(Button314)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button334_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button334.Click
        S_ball_corlor(Button334)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button338_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button338.Click
        S_ball_corlor(Button338)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button337_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button337.Click
        S_ball_corlor(Button337)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button319_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button319.Click
        S_ball_corlor(Button319)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button329_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button329.Click
        S_ball_corlor(Button329)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button335_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button335.Click
        S_ball_corlor(Button335)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button328_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button328.Click
        S_ball_corlor(Button328)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button324_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button324.Click
        S_ball_corlor(Button324)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button322_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button322.Click
        S_ball_corlor(Button322)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button317_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button317.Click
        S_ball_corlor(Button317)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button318_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button318.Click
        S_ball_corlor(Button318)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button316_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button316.Click
        S_ball_corlor(Button316)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button330_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button330.Click
        S_ball_corlor(Button330)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button310.Click
        S_ball_corlor(Button310)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button321_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button321.Click
        S_ball_corlor(Button321)
        S_sel_2xcuwei()
    End Sub

    Private Sub Button331_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button331.Click
        S_ball_corlor(Button331)
        S_sel_2xcuwei()
    End Sub

    ''' <summary>
    ''' Builds a new array of the five position boxes on each call; the array order fixes the
    ''' position numbers 1 to 5 that S_cov52 uses.
    ''' </summary>
    Private Function F_covchk()
        Return (New CheckBox() {CheckBox644, CheckBox645, CheckBox646, CheckBox647, CheckBox648})
    End Function

    ''' <summary>
    ''' Keeps at most two of the five position boxes ticked. n is the highest ticked index, and once
    ''' the downward count reaches a third ticked box, chks(n) is unchecked. Example: with boxes 0,
    ''' 2 and 4 ticked, n = 4 and the count reaches 3 at box 0, so box 4 is cleared even if box 0
    ''' was the one just clicked. Clearing it raises CheckedChanged, which runs this again with two
    ''' boxes ticked and changes nothing.
    ''' </summary>
    Private Sub S_seltwochk()
        Dim i, j, n As Integer
        j = 0 : n = 0
        Dim chks As CheckBox() = {CheckBox644, CheckBox645, CheckBox646, CheckBox647, CheckBox648}
        For i = chks.Length - 1 To 0 Step -1
            If chks(i).Checked = True Then
                n = i : Exit For
            End If
        Next
        For i = chks.Length - 1 To 0 Step -1
            If chks(i).Checked = True Then
                j = j + 1
            End If
            If j > 2 Then
                chks(n).Checked = False
            End If
        Next
    End Sub

    '三码转换
    Private Sub S_cov32()
        ' Needs imported rows and one of the three radio buttons; otherwise it shows a message and
        ' stops before D2xzi is touched.
        If Dgw_cov32.RowCount = 0 Then
            KFun.S_MsgA("请先导入三码投注文件!") : Button294.Focus() : Exit Sub
        End If
        If RadioButton51.Checked = False And RadioButton52.Checked = False And RadioButton53.Checked = False Then
            KFun.S_MsgA("请选择转换位置,如‘百/十位’!") : Exit Sub
        End If
        Dim i, j As Integer
        If RadioButton51.Checked = True Then
            j = 1
        ElseIf RadioButton52.Checked = True Then
            j = 2
        ElseIf RadioButton53.Checked = True Then
            j = 3
        End If
        S_Cln_D2xzi()
        S_Cln_D2xzu()
        For i = 0 To Dgw_cov32.RowCount - 1
            Dim zh As String = Dgw_cov32.Rows(i).Cells(1).Value
            '百十 1  ,十个 2  ,百个 3
            Dim bzt As String = ""
            ' Example for entry "478": j = 1 gives "47-", j = 2 gives "-78" and j = 3 gives "4-8".
            ' The dash stands in the dropped position, and s_cal_2xcuwei removes it again.
            If j = 1 Then
                bzt = Mid(zh, 1, 2) & "-"
            ElseIf j = 2 Then
                bzt = "-" & Mid(zh, 2, 2)
            ElseIf j = 3 Then
                bzt = Mid(zh, 1, 1) & "-" & Mid(zh, 3, 1)
            End If
            ' Column 1 starts at 0; s_cal_2xcuwei raises this counter when CheckBox605 keeps a
            ' failing row.
            D2xzi.Rows.Add(bzt, 0)
        Next
        S_2x_result()
    End Sub

    '五码转换
    Private Sub S_cov52()
        If Dgw_cov52.RowCount = 0 Then
            KFun.S_MsgA("请先导入五码投注文件!") : Button294.Focus() : Exit Sub
        End If
        Dim i, j As Integer
        j = 0 : Dim mc As String = ""
        ' mc collects the 1-based positions of the ticked boxes in index order, so x is always the
        ' smaller position.
        For i = 0 To F_covchk.Length - 1
            If F_covchk()(i).Checked = True Then j = j + 1 : mc &= (i + 1).ToString
        Next
        ' Exactly two positions are required: S_seltwochk stops a third from being ticked, and
        ' fewer than two are caught here.
        If j <> 2 Then
            KFun.S_MsgA("请勾选两个转换位置!") : Exit Sub
        End If
        Dim x, y As Integer
        ' Example: ticking boxes 2 and 4 (indices 1 and 3) gives mc "24", x = 2 and y = 4, so the
        ' entry "13579" becomes "3-7".
        x = Val(Mid(mc, 1, 1)) : y = Val(Mid(mc, 2, 1))

        S_Cln_D2xzi()
        S_Cln_D2xzu()
        For i = 0 To Dgw_cov52.RowCount - 1
            Dim zh As String = Mid(Dgw_cov52.Rows(i).Cells(1).Value.ToString, x, 1) & "-" & Mid(Dgw_cov52.Rows(i).Cells(1).Value.ToString, y, 1)
            D2xzi.Rows.Add(zh, 0)
        Next
        S_2x_result()
    End Sub

    Private Sub Button294_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button294.Click
        S_files_import(3, Dgw_cov32, Label244)
    End Sub

    Private Sub Button295_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button295.Click
        ' Clearing the grid also resets its count label to 0; Button296 does the same for the
        ' five-digit grid.
        Dgw_cov32.RowCount = 0
        Label244.Text = "0"
    End Sub

    Private Sub Button297_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button297.Click
        S_files_import(5, Dgw_cov52, Label292)
    End Sub

    Private Sub Button296_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button296.Click
        Dgw_cov52.RowCount = 0
        Label292.Text = "0"
    End Sub

    ''' <summary>
    ''' Each of the five position boxes runs S_seltwochk on every change, including the changes that
    ''' S_seltwochk makes itself.
    ''' </summary>
    Private Sub CheckBox644_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox644.CheckedChanged
        S_seltwochk()
    End Sub

    Private Sub CheckBox645_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox645.CheckedChanged
        S_seltwochk()
    End Sub

    Private Sub CheckBox646_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox646.CheckedChanged
        S_seltwochk()
    End Sub

    Private Sub CheckBox647_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox647.CheckedChanged
        S_seltwochk()
    End Sub

    Private Sub CheckBox648_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox648.CheckedChanged
        S_seltwochk()
    End Sub

    Private Sub Button298_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button298.Click
        S_cov32()
    End Sub

    Private Sub Button299_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button299.Click
        S_cov52()
    End Sub

    '五星号出现频率
    Private Function F_5x_rc() '五星号出现频率
        ' Returns 22 hit-frequency boxes in a fixed order; code that indexes the array depends on
        ' that order.
        Return (New CheckBox() {CheckBox388, CheckBox372, CheckBox296, CheckBox298, CheckBox276, CheckBox421, CheckBox446, CheckBox238, CheckBox152, CheckBox147, CheckBox122, CheckBox472, CheckBox117, CheckBox606, CheckBox607, CheckBox608, CheckBox620, CheckBox621, CheckBox622, CheckBox632, CheckBox633, CheckBox705})
    End Function

    ''' <summary>
    ''' These nine boxes are also the last nine in F_5x_rc.
    ''' </summary>
    Private Function F_5x_DgwRc() '五星号出现频率
        Return (New CheckBox() {CheckBox606, CheckBox607, CheckBox608, CheckBox620, CheckBox621, CheckBox622, CheckBox632, CheckBox633, CheckBox705})
    End Function

    ''' <summary>
    ''' Returns one box group per filter, taken from the listed functions in this order;
    ''' F_5x_filter_set_yn walks this array.
    ''' </summary>
    Private Function F_5x_filter_chk()
        Return ({F_5x_alldan(), F_5x_allkill(), F_dwdan_w(), F_dwdan_q(), F_dwdan_b(), F_dwdan_s(), F_dwdan_g(), F_5x_cnums_ji(), F_5x_cnums_zi(), F_5x_cnums_da(), F_5x_cnums_chuang(), F_5x_cnums_link(), F_5x_cnums_yy(), F_center()}) '块内号码滤码
    End Function

    ''' <summary>
    ''' Twenty result grids; a grid counts as an active filter when it holds rows.
    ''' </summary>
    Private Function F_5x_filter_dgw()
        Return (New Object() {Dgw_5x_nums, Dgw_5x_duangw, Dgw_5x_xt, Dgw_5xhe, Dgw_5xca, Dgw_freecal, Dgw_yushu, Dgw_5x_jjdel, Dgw_5x_jjres, Dgw_5x_jjmeg, Dgw_5x_spec, dgw_qian, Dgw_hou, Dgw_5x_q3, Dgw_5x_z3, Dgw_5x_h3, Dgw_5x_q3b, Dgw_5x_z3b, Dgw_5x_h3b, Dgw_yl})
    End Function

    ''' <summary>
    ''' Counts the active five-star filters: the value F_chk_sel_yn gives for each box group, plus
    ''' one for each grid with at least one row. A result of 0 means no filter is set. Both arrays
    ''' are rebuilt at each loop step, because the functions are called again every time.
    ''' </summary>
    Private Function F_5x_filter_set_yn() As Object
        Dim i, n As Integer
        n = 0
        For i = 0 To F_5x_filter_chk.Length - 1
            n = n + F_chk_sel_yn(F_5x_filter_chk()(i))
        Next
        For i = 0 To F_5x_filter_dgw.Length - 1
            If F_5x_filter_dgw()(i).RowCount > 0 Then n = n + 1
        Next
        Return n
    End Function

End Class
