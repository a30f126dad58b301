' Form handlers for a five-digit pick workspace. S_conp5 joins front three-digit picks (dgw_qian)
' with back three-digit picks (Dgw_hou) into five-digit rows of D5x. s_dismantle splits D5x rows
' back into front, middle and back three-digit lists. Both operations filter on the middle (third)
' digit against a "center" set built from the ten checkboxes F_center returns; when none is
' checked, all ten digits count. Both share the bar1 progress bar and lb_m_wning status label, and
' each grid's row count is echoed in a paired label. A separate popup lists recent draw segments
' read from Dgw_d.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by s_dismantle. A value of 0 shows a notice and displays at most 30 rows per split
    ''' list. A value of 1 displays every row. Any other value adds no rows, so the three count
    ''' labels stay at "0".
    ''' </summary>
    Public Dkrgs As Integer

#Region "五星投注功能"
#Region "菜单功能"
    ''' <summary>
    ''' Maps the chosen ComboBox3 item text to a category index and passes it to S_5x_additem_spec.
    ''' For example, "大码和" gives 2 and "特跨和" gives 11. Text matching no branch leaves n at its
    ''' default 0.
    ''' </summary>
    Private Sub ComboBox3_chang(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Text = Nothing Then Exit Sub
        Dim n As Integer
        Dim strc As String = ComboBox3.Text
        If strc = "" Then
            n = 0
        ElseIf Mid(strc, strc.Length, 1) = "合" Or Mid(strc, strc.Length, 1) = "度" Or Mid(strc, strc.Length, 1) = "跨" Or Mid(strc, strc.Length, 1) = "距" Or strc = "AC值" Then
            n = 1
        ElseIf strc = "投注和" Or strc = "大码和" Or strc = "奇码和" Or strc = "合码和" Then
            n = 2
        ElseIf strc = "小码和" Then
            n = 3
        ElseIf strc = "偶码和" Then
            n = 4
        ElseIf strc = "质码和" Then
            n = 5
        ElseIf strc = "间距和" Then
            n = 6
        ElseIf strc = "位积和" Then
            n = 7
        ElseIf strc = "重号数" Then
            n = 8
        ElseIf strc = "连号数" Or strc = "连号组" Then
            n = 9
        ElseIf strc = "向心指数" Or strc = "对称指数" Or strc = "聚合指数" Or strc = "同位波动指数" Or strc = "综合复杂指数" Then
            n = 10
        ElseIf strc = "特跨和" Then
            n = 11
        ElseIf strc = "号遗总值" Or strc = "位遗总值" Then
            n = 12
        End If
        S_5x_additem_spec(n)
    End Sub
#End Region
#Region "菜单工具"
    Private Sub cTool_5x_op_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_op.Click
        S_files_open(0)
    End Sub
    Private Sub cTool_5x_sv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_sv.Click
        Dim strn001 As String
        ' The suggested file name embeds the current D5x row count. For example, 120 rows gives
        ' "五星投注_120注".
        strn001 = "五星投注_" & D5x.Rows.Count & "注"
        S_files_save(strn001, D5x, 10)
    End Sub
    Private Sub cTool_5x_c3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_c3.Click
        ' After the split fills the three-digit grids, the tab at index 14 is selected.
        s_dismantle()
        Tab_5xfilter.SelectTab(14)
    End Sub
    Private Sub cTool_5x_cpselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_cpselc.Click
        S_result_cp(1, Dgw_5x, D5x, 10)
    End Sub
    Private Sub cTool_5x_delselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_delselc.Click
        ' The first argument is 1 here and 0 in the delete-all handler. Either way S_5x_result
        ' runs afterwards so the summary matches what is left in D5x.
        S_result_del(1, Dgw_5x, D5x)
        S_5x_result()
    End Sub
    Private Sub cTool_5x_delall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_5x_delall.Click
        S_result_del(0, Dgw_5x, D5x)
        S_5x_result()
    End Sub
#End Region
#Region "共用功能"
    Private Sub Button170_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button170.Click
        S_conp5()
    End Sub
    Private Sub Button364_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button364.Click
        ' Clearing a grid also resets its paired count label, keeping the two in step.
        dgw_qian.RowCount = 0
        Label172.Text = "0"
    End Sub
    Private Sub Button363_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button363.Click
        Dgw_hou.RowCount = 0
        Label173.Text = "0"
    End Sub
    Private Sub Button362_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button362.Click
        Dgw_zhong.RowCount = 0
        Label383.Text = "0"
    End Sub
    ''' <summary>
    ''' Builds a new ten-element array on every call, with index i holding checkbox c{i}. It is
    ''' declared without a return type, so callers index the result late-bound, as in F_center(i).
    ''' Loops that call it once per digit therefore rebuild the array each time.
    ''' </summary>
    Private Function F_center()
        Dim checkbx(9) As CheckBox
        checkbx(0) = c0
        checkbx(1) = c1
        checkbx(2) = c2
        checkbx(3) = c3
        checkbx(4) = c4
        checkbx(5) = c5
        checkbx(6) = c6
        checkbx(7) = c7
        checkbx(8) = C8
        checkbx(9) = C9
        Return checkbx
    End Function
#End Region
#Region "五星合并"
#Region "五星合并"
    ''' <summary>
    ''' Clears D5x and Dgw_5x before validating, so an early exit still leaves them empty. Both
    ''' input grids must be non-empty. A front pick joins a back pick only when the front's third
    ''' digit equals the back's first digit and that digit is in the center set. The row stored is
    ''' the front's three digits plus the back's last two: front "123" with back "345" and center 3
    ''' gives "12345".
    ''' </summary>
    Private Sub S_conp5()
        Dim i, j, k, p As Integer, n1 As Integer
        Dim n9 As Integer = 0, n8 As Integer = 0, n7 As Integer = 0
        S_Cln_D5x()
        S_Cln_Dgw(Dgw_5x)
        If dgw_qian.RowCount = 0 Then
            KFunc.S_MsgA("请先导入前3位投注！")
            Exit Sub
        End If
        If Dgw_hou.RowCount = 0 Then
            KFunc.S_MsgA("您还没导入后3位投注！")
            Exit Sub
        End If
        Dim ccc As New Collection
        ' Counts the checked center boxes; a count of zero means every digit 0-9 is accepted.
        For i = 0 To 9
            If F_center(i).checked = True Then n8 += 1
        Next
        If n8 = 0 Then
            For i = 0 To 9
                ccc.Add(i.ToString)
            Next
        Else
            For i = 0 To 9
                If F_center(i).Checked = True Then
                    ' The checkbox Text is used as the digit string, so it must equal the single
                    ' characters compared in the join loop.
                    ccc.Add(F_center(i).Text)
                End If
            Next
        End If
        Dim tbq As New DataTable("q_tb")
        tbq.Columns.Add("zu", Type.GetType("System.String"))
        Dim tbh As New DataTable("h_tb")
        tbh.Columns.Add("zu", Type.GetType("System.String"))
        For i = 0 To dgw_qian.Rows.Count - 1
            ' Column 1 holds the three-digit code; column 0 holds the row number, as s_dismantle
            ' writes it.
            tbq.Rows.Add(dgw_qian.Rows(i).Cells(1).Value)
        Next
        For i = 0 To Dgw_hou.Rows.Count - 1
            tbh.Rows.Add(Dgw_hou.Rows(i).Cells(1).Value)
        Next
        ' Duplicates are removed before joining so a repeated pick cannot multiply the output
        ' rows.
        KFunc.S_Delrepeat(tbq)
        KFunc.S_Delrepeat(tbh)
        Dim tb_qview As DataView
        tb_qview = tbq.DefaultView
        tb_qview.Sort = "zu Asc"
        Dim tb1_q As DataTable = New DataTable("q_f")
        ' ToTable returns a sorted copy that replaces the empty table created on the line above.
        tb1_q = tb_qview.ToTable
        Dim tb_hview As DataView
        tb_hview = tbh.DefaultView
        tb_hview.Sort = "zu Asc"
        Dim tb2_h As DataTable = New DataTable("h_f")
        tb2_h = tb_hview.ToTable
        lb_m_wning.Text = "进行合并操作..."
        bar1.Visible = True
        bar1.Value = 0
        bar1.Maximum = tb1_q.Rows.Count * tb2_h.Rows.Count
        Dim tq(9) As Integer
        Dim th(9) As Integer
        Dim strn1, strn2 As String
        ' tq counts front picks by their last digit and th counts back picks by their first digit.
        For i = 0 To tb1_q.Rows.Count - 1
            strn1 = Mid(tb1_q.Rows(i).Item(0), 3, 1)
            tq(Val(strn1)) = tq(Val(strn1)) + 1
        Next
        For j = 0 To tb2_h.Rows.Count - 1
            strn2 = Mid(tb2_h.Rows(j).Item(0), 1, 1)
            th(Val(strn2)) = th(Val(strn2)) + 1
        Next
        n9 = 0
        ' Only cells where i = j = a center digit contribute, so n9 is the sum over center digits
        ' d of tq(d) * th(d). For example, with four fronts ending in 3, five backs starting with
        ' 3 and center {3}, n9 = 20. That total becomes the progress maximum for the join.
        For i = 0 To tq.Length - 1
            For j = 0 To th.Length - 1
                For k = 1 To ccc.Count
                    If i = j And i = Val(ccc(k)) Then n9 += tq(Val(ccc(k))) * th(Val(ccc(k))) '统计合并结果注数
                Next
            Next
        Next
        bar1.Value = 0
        bar1.Visible = False
        ' A zero count means no pair can match, so the method stops with D5x left empty.
        If n9 = 0 Then
            MsgBox("提醒:" & vbCrLf & vbCrLf & "按照您提供的数据与选择的中心码," & vbCrLf & "无法合并出您需要的投注!" & vbCrLf & "请检查所有数据及合并条件后再试!", vbExclamation, "请检查数据...")
            bar1.Visible = False
            lb_m_wning.Text = "无合并结果..."
            Dgw_5x.Focus()
            Exit Sub
        End If
        n1 = 0
        bar1.Visible = True
        bar1.Value = 0
        bar1.Maximum = n9
        ' The join visits the same pairs the count predicted, so n1 ends equal to n9 and
        ' bar1.Value never passes its maximum.
        For i = 0 To tb1_q.Rows.Count - 1
            Dim a As String = Mid(tb1_q.Rows(i).Item(0), 3, 1)
            For j = 0 To tb2_h.Rows.Count - 1
                Dim b As String = Mid(tb2_h.Rows(j).Item(0), 1, 1)
                For k = 1 To ccc.Count
                    If a = ccc(k) And b = ccc(k) Then
                        n1 += 1
                        ' Each new row stores the five-digit code and 0 in the second column.
                        D5x.Rows.Add(tb1_q.Rows(i).Item(0) & Mid(tb2_h.Rows(j).Item(0), 2, 2), 0)
                        bar1.Value = n1
                        bar1.PerformStep()
                    End If
                Next
            Next
        Next
        Lb_num_5x.Text = D5x.Rows.Count
        bar1.Visible = False
        bar1.Value = 0
        lb_m_wning.Text = "已就绪..."
        S_5x_result()
    End Sub
#End Region
#Region "五星前后3拆分"
    ''' <summary>
    ''' Clears all three target grids and labels first. It then takes each D5x row whose third digit
    ''' is in the center set and extracts digits 1-3 (front), 2-4 (middle) and 3-5 (back). For
    ''' example, "12345" yields "123", "234" and "345". Each part is added to its table only if not
    ''' already present; the tables are then sorted and shown in dgw_qian, Dgw_zhong and Dgw_hou.
    ''' </summary>
    Private Sub s_dismantle()
        Dim i, j, k, n9, n10 As Integer
        Dim n8 As Integer = 0
        Dim n11 As Integer = 0
        dgw_qian.RowCount = 0
        Dgw_hou.RowCount = 0
        Dgw_zhong.RowCount = 0
        Label172.Text = "0"
        Label173.Text = "0"
        Label383.Text = "0"
        Dim ccc As New Collection
        For n10 = 0 To 9
            If F_center(n10).checked = True Then n8 += 1
        Next
        If n8 = 0 Then
            For n10 = 0 To 9
                ccc.Add(n10.ToString)
            Next
        ElseIf n8 > 0 Then
            For n10 = 0 To 9
                If F_center(n10).Checked = True Then
                    ccc.Add(F_center(n10).Text)
                End If
            Next
        End If
        lb_m_wning.Text = "正拆分五码..."
        ' Forces a repaint so the status text appears before the long loop blocks the UI.
        Me.Update()

        '统计符合数组条件的5码注
        Dim tbq As New DataTable("q_tbc")
        tbq.Columns.Add("zu", Type.GetType("System.String"))
        Dim tbz As New DataTable("z_tbc")
        tbz.Columns.Add("zu", Type.GetType("System.String"))
        Dim tbh As New DataTable("h_tbc")
        tbh.Columns.Add("zu", Type.GetType("System.String"))
        Dim tbr(9) As Integer
        ' Pre-counts matching rows per center digit. Their total n11 is the number of rows the
        ' main loop will process, and it is used as the progress maximum.
        For i = 0 To D5x.Rows.Count - 1
            Dim a As String = Mid(D5x.Rows(i).Item(0), 3, 1)
            For j = 1 To ccc.Count
                If a = ccc(j) Then
                    tbr(Val(a)) = tbr(Val(a)) + 1
                End If
            Next
        Next
        n11 = 0
        For i = 0 To 9
            If tbr(i) > 0 Then
                n11 = n11 + tbr(i)
            End If
        Next
        ' No matching rows: the method shows a notice and returns with the grids already cleared.
        If n11 = 0 Then
            MsgBox("提醒:" & vbCrLf & vbCrLf & "按照您提供的数据与选择的中心码," & vbCrLf & "无法拆分出前3/后3投注!" & vbCrLf & "请检查所有数据或者条件后再试!", vbExclamation, "请检查数据...")
            lb_m_wning.Text = "拆分操作失败..."
            Exit Sub
        End If
        bar1.Visible = True
        bar1.Value = 0
        bar1.Maximum = n11
        Dim at As String = ""
        Dim bt As String = ""
        Dim ct As String = ""
        For i = 0 To D5x.Rows.Count - 1
            Dim a As String = Mid(D5x.Rows(i).Item(0), 3, 1)
            For j = 1 To ccc.Count
                If a = ccc(j) Then
                    n9 = n9 + 1
                    at = Mid(D5x.Rows(i).Item(0), 1, 3)
                    bt = Mid(D5x.Rows(i).Item(0), 2, 3)
                    ct = Mid(D5x.Rows(i).Item(0), 3, 3)
                    '如果目标Datatable里面原来有资料，就一定要把原来的资料查询一遍,有重复就不加进去
                    Dim n5 As Integer = 0
                    Dim n6 As Integer = 0
                    Dim n7 As Integer = 0
                    ' An empty table skips the scan; the result is the same as scanning and
                    ' finding nothing.
                    If tbq.Rows.Count = 0 Then
                        tbq.Rows.Add(at)
                    Else
                        For k = 0 To tbq.Rows.Count - 1
                            If tbq.Rows(k).Item(0) = at Then
                                n5 += 1
                                Exit For
                            End If
                        Next
                        If n5 = 0 Then
                            tbq.Rows.Add(at)
                        End If
                    End If
                    If tbz.Rows.Count = 0 Then
                        tbz.Rows.Add(bt)
                    Else
                        For k = 0 To tbz.Rows.Count - 1
                            If tbz.Rows(k).Item(0) = bt Then
                                n6 += 1
                                Exit For
                            End If
                        Next
                        If n6 = 0 Then
                            tbz.Rows.Add(bt)
                        End If
                    End If
                    If tbh.Rows.Count = 0 Then
                        tbh.Rows.Add(ct)
                    Else
                        For k = 0 To tbh.Rows.Count - 1
                            If tbh.Rows(k).Item(0) = ct Then
                                n7 += 1
                                Exit For
                            End If
                        Next
                        If n7 = 0 Then
                            tbh.Rows.Add(ct)
                        End If
                    End If
                    bar1.Value = n9
                    bar1.PerformStep()
                    Me.Update()
                End If
            Next
        Next
        Dim tb_qview As DataView
        tb_qview = tbq.DefaultView
        tb_qview.Sort = "zu Asc"
        Dim tb1_q As DataTable = New DataTable("q_f")
        tb1_q = tb_qview.ToTable
        Dim tb_hview As DataView
        tb_hview = tbh.DefaultView
        tb_hview.Sort = "zu Asc"
        Dim tb2_h As DataTable = New DataTable("h_f")
        tb2_h = tb_hview.ToTable
        Dim tb_zview As DataView
        tb_zview = tbz.DefaultView
        tb_zview.Sort = "zu Asc"
        Dim tb3_z As DataTable = New DataTable("z_f")
        tb3_z = tb_zview.ToTable
        lb_m_wning.Text = "已就绪..."
        bar1.Visible = False
        bar1.Value = 0
        Me.Update()
        '判断版本是否限制注数
        If Dkrgs = 0 Then
            MsgBox("提醒:" & vbCrLf & vbCrLf & "您使用的是未注册版!" & vbCrLf & "最多只能分别显示全部拆分结果的前30注.", vbExclamation, "功能受限...")
            For i = 0 To tb1_q.Rows.Count - 1
                If i < 30 Then
                    ' Column 0 gets a 1-based row number and column 1 the code, the layout S_conp5
                    ' reads back through Cells(1).
                    dgw_qian.Rows.Add(i + 1, tb1_q.Rows(i).Item(0))
                End If
            Next
            For j = 0 To tb2_h.Rows.Count - 1
                If j < 30 Then
                    Dgw_hou.Rows.Add(j + 1, tb2_h.Rows(j).Item(0))
                End If
            Next
            For z = 0 To tb3_z.Rows.Count - 1
                If z < 30 Then
                    Dgw_zhong.Rows.Add(z + 1, tb3_z.Rows(z).Item(0))
                End If
            Next
            Label172.Text = tb1_q.Rows.Count.ToString
            Label173.Text = tb2_h.Rows.Count.ToString
            Label383.Text = tb3_z.Rows.Count.ToString
            Exit Sub
        ElseIf Dkrgs = 1 Then '如果已经注册
            For i = 0 To tb1_q.Rows.Count - 1
                dgw_qian.Rows.Add(i + 1, tb1_q.Rows(i).Item(0))
            Next
            For j = 0 To tb2_h.Rows.Count - 1
                Dgw_hou.Rows.Add(j + 1, tb2_h.Rows(j).Item(0))
            Next
            For z = 0 To tb3_z.Rows.Count - 1
                Dgw_zhong.Rows.Add(z + 1, tb3_z.Rows(z).Item(0))
            Next
            Label172.Text = tb1_q.Rows.Count.ToString
            Label173.Text = tb2_h.Rows.Count.ToString
            Label383.Text = tb3_z.Rows.Count.ToString
        End If
    End Sub
#End Region
#End Region
#Region "拆分目标码"
    Private Sub Btn_import_q3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_import_q3.Click
        S_files_import(3, dgw_qian, Label172)
    End Sub
    Private Sub Btn_import_h3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_import_h3.Click
        S_files_import(3, Dgw_hou, Label173)
    End Sub
    Private Sub Btn_sv_q3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_sv_q3.Click
        ' Like the D5x save, the file name carries the grid's current row count.
        S_files_dgw_save("五星前三码_" & dgw_qian.RowCount & "注", dgw_qian)
    End Sub
    Private Sub Btn_sv_h3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_sv_h3.Click
        S_files_dgw_save("五星后三码_" & Dgw_hou.RowCount & "注", Dgw_hou)
    End Sub
    Private Sub Btn_sv_z3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_sv_z3.Click
        S_files_dgw_save("五星中三码_" & Dgw_zhong.RowCount & "注", Dgw_zhong)
    End Sub
    Private Sub Button168_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button168.Click
        ' After deleting, the label is refreshed from the grid's remaining row count.
        S_result_del_dgw(1, dgw_qian)
        Label172.Text = dgw_qian.RowCount
    End Sub
    Private Sub Button169_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button169.Click
        S_result_del_dgw(1, Dgw_hou)
        Label173.Text = Dgw_hou.RowCount
    End Sub
#End Region
#Region "五星公共功能"
    Private Sub btn_clncenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clncenter.Click
        ' The button caption tracks the state: "全" checks every center box and switches to "清",
        ' and "清" unchecks them and switches back.
        If btn_clncenter.Text = "全" Then
            KFunc.S_ComSet_Chk(F_center(), 1, 0, 1000)
            btn_clncenter.Text = "清"
        ElseIf btn_clncenter.Text = "清" Then
            KFunc.S_ComSet_Chk(F_center(), 0, 0, 1000)
            btn_clncenter.Text = "全"
        End If
    End Sub
#End Region
#Region "直选万位速查功能"
    '万位中间位置推荐
    Private Function F_wn_award(ByVal ma As Integer, Optional ByVal strq As String = "2011")
        ' Returns a Collection of up to 20 strings, each a period from column 0, six spaces, then
        ' a slice of the draw in column 1. ma picks the slice: 3 takes three characters from
        ' position 1 or 3, 2 takes two from position 2 or 4, depending on KLOT; 5 takes all five
        ' from position 1. The scan starts at the last row whose period equals strq and walks
        ' upward, so entries run newest first. If strq is not found, n1 stays 0 and only row 0 is
        ' read.
        Dim i, st, ll As Integer
        Dim n1 As Integer = 0
        Dim n2 As Integer = 0
        Dim strn As String = ""
        If ma = 2 Then
            If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Then
                st = 2 : ll = 2
            Else
                st = 4 : ll = 2
            End If
        ElseIf ma = 3 Then
            If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Then
                st = 1 : ll = 3
            Else
                st = 3 : ll = 3
            End If
        ElseIf ma = 5 Then
            st = 1 : ll = 5
        End If
        Dim sze As New Collection
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                n1 = i
                Exit For
            End If
        Next
        For i = n1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                n2 += 1
                strn = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, st, ll)
                ' Rows with an empty draw are skipped and not counted; the loop still runs to row
                ' 0 after 20 entries are collected.
                If n2 < 21 Then
                    sze.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & strn)
                End If
            End If
        Next
        Return sze
    End Function
    ''' <summary>
    ''' Builds popup text from a header line followed by one line per entry of F_wn_award(3,
    ''' Cmb_q.Text). Each line is the entry, a gap of 9 spaces (KLOT below 3) or 7, and
    ''' KFunc.F_modnum of the entry's three-digit slice. It then shows the text with Help.ShowPopup
    ''' beside the form.
    ''' </summary>
    Private Sub S_wn_modnum(ByVal star As Integer, ByVal strn As String, ByVal sts As Integer)
        Dim i As Integer
        Dim inn As Integer = 0
        Dim strz, strk As String
        Dim strt As String = ""
        Dim strq As String = Cmb_q.Text
        If KLOT < 3 Then
            inn = 9
        Else
            inn = 7
        End If
        strz = Space(10) & "开奖" & strn & vbCrLf & vbCrLf & Space(3) & "期号" & Space(6) & "开奖结果" & Space(3) & strn & vbCrLf
        strk = ""
        Dim ctri As Control
        Dim loc As Point
        ' Counting down from the collection's end lists the entries oldest first, the reverse of
        ' F_wn_award's order.
        For i = F_wn_award(3, strq).count To 1 Step -1
            ' The entry ends with the three-digit slice, so starting at length - 2 takes exactly
            ' those three characters. For example, a length of 15 gives characters 13 to 15.
            Dim strm As String = Mid(F_wn_award(3, strq)(i), F_wn_award(3, strq)(i).length - 2, 3)
            strm = KFunc.F_modnum(strm).ToString
            strk = strk & F_wn_award(3, strq)(i) & Space(inn) & strm & vbCrLf
        Next
        strz = strz & strk
        ctri = Me
        ' The popup position is in screen coordinates relative to the form's top-left corner; sts
        ' shifts it further right.
        loc.X() = Me.Left + 250 + sts
        loc.Y() = Me.Top + 140
        Help.ShowPopup(ctri, strz, loc)
    End Sub
    '中等
    Private Sub Button366_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button366.Click
        ' Passes 3 as star, "中等号" as the column caption and a 70-pixel offset for the popup.
        S_wn_modnum(3, "中等号", 70)
    End Sub
#End Region
#End Region
End Class
