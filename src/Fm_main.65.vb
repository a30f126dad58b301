Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "五星投注"
    ''' <summary>
    ''' The fifty five-digit balls in the order of their handlers: 万 at 0-9, 千 at 10-19, then the
    ''' 百, 十 and 个 rows at 20-29, 30-39 and 40-49, so digit d of position k sits at 10 * k + d.
    ''' Buttons 161-165 toggle one row each.
    ''' </summary>
    Private Function F_5xball()
        Dim Btnx(49) As Button
        Btnx(0) = Btn_w0 : Btnx(1) = Btn_w1 : Btnx(2) = Btn_w2 : Btnx(3) = Btn_w3 : Btnx(4) = Btn_w4
        Btnx(5) = Btn_w5 : Btnx(6) = Btn_w6 : Btnx(7) = Btn_w7 : Btnx(8) = Btn_w8 : Btnx(9) = Btn_w9
        Btnx(10) = Btn_q0 : Btnx(11) = Btn_q1 : Btnx(12) = Btn_q2 : Btnx(13) = Btn_q3 : Btnx(14) = Btn_q4
        Btnx(15) = Btn_q5 : Btnx(16) = Btn_q6 : Btnx(17) = Btn_q7 : Btnx(18) = Btn_q8 : Btnx(19) = Btn_q9
        Btnx(20) = Button100 : Btnx(21) = Button92 : Btnx(22) = Button87 : Btnx(23) = Button10 : Btnx(24) = Button99
        Btnx(25) = Button91 : Btnx(26) = Button83 : Btnx(27) = Button6 : Btnx(28) = Button34 : Btnx(29) = Button5
        Btnx(30) = Button101 : Btnx(31) = Button105 : Btnx(32) = Button107 : Btnx(33) = Button98 : Btnx(34) = Button110
        Btnx(35) = Button109 : Btnx(36) = Button108 : Btnx(37) = Button90 : Btnx(38) = Button106 : Btnx(39) = Button35
        Btnx(40) = Button112 : Btnx(41) = Button113 : Btnx(42) = Button120 : Btnx(43) = Button103 : Btnx(44) = Button121
        Btnx(45) = Button122 : Btnx(46) = Button111 : Btnx(47) = Button97 : Btnx(48) = Button104 : Btnx(49) = Button47
        Return Btnx
    End Function

    ''' <summary>
    ''' Fills D5x with every five-digit bet made of one picked (HotPink) ball per position, the digit
    ''' being the ball's text, then shows the first page. Each position needs at least one ball.
    ''' </summary>
    Private Sub S_5x_touzu()
        If KLOT = 0 Or KLOT = 3 Then
            KFun.S_MsgA("五星玩法不支持3D或时时乐！")
            Exit Sub
        End If
        Dim i, j As Integer
        Dim ckm(4) As String
        For j = 0 To 4
            ckm(j) = ""
            For i = 0 To 9
                If F_5xball(j * 10 + i).BackColor = Color.HotPink Then ckm(j) = ckm(j) & F_5xball(j * 10 + i).text
            Next
            If ckm(j) = Nothing Then
                KFun.S_MsgA("请在每一位上至少选择一个号码！")
                Exit Sub
            End If
        Next
        S_Cln_D5x()
        Dgw_5x.RowCount = 0
        Dim a, b, c, d, e As Integer
        For a = 1 To ckm(0).Length
            For b = 1 To ckm(1).Length
                For c = 1 To ckm(2).Length
                    For d = 1 To ckm(3).Length
                        For e = 1 To ckm(4).Length
                            D5x.Rows.Add(Mid(ckm(0), a, 1) & Mid(ckm(1), b, 1) & Mid(ckm(2), c, 1) & Mid(ckm(3), d, 1) & Mid(ckm(4), e, 1), 0)
                        Next
                    Next
                Next
            Next
        Next
        S_5x_result()
        Dgw_5x.Focus()
    End Sub

    ''' <summary>
    ''' Shows page p (from 1) of D5x in Dgw_5x, 500 bets a page as S_5x_result counts them. Column 0
    ''' keeps the bet's row number in D5x, which S_result_del relies on. Unregistered, a page is cut
    ''' to 15 rows as the first one is.
    ''' </summary>
    Private Sub S_5x_page(ByVal p As Integer)
        Dim num As Integer = D5x.Rows.Count
        If num = 0 Or p < 1 Or p > Val(Lb_5x_page.Text) Then Exit Sub
        Dim ii, jjmin, jjmax As Integer
        jjmin = (p - 1) * 500
        jjmax = Math.Min(p * 500, num) - 1
        If jjmax - jjmin > 15 And Dkrgs = 0 Then
            lb_m_wning.Text = "未注册,仅能显示前15注！"
            jjmax = jjmin + 14
        End If
        Dgw_5x.RowCount = 0
        For ii = jjmin To jjmax
            Dgw_5x.Rows.Add(ii + 1, D5x.Rows(ii).Item(0))
        Next
        Tx_CurPage.Text = p
    End Sub

    Private Sub Btn_jump_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_jump_up.Click
        S_5x_page(Val(Tx_CurPage.Text) - 1)
    End Sub

    Private Sub Btn_jump_dn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_jump_dn.Click
        S_5x_page(Val(Tx_CurPage.Text) + 1)
    End Sub

    Private Sub CheckBox705_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox705.CheckedChanged
        S_5x_selrc()
    End Sub
#End Region

#Region "五星定位匹配"
    ''' <summary>
    ''' s = 0 adds a rule from the picked balls and s = 1 overwrites the first selected row. Cells
    ''' are No, 万, 千, 百, 十, 个 (digits or "*"), allowed hit counts, K/D.
    ''' </summary>
    Private Sub S_add_5x_duangw(ByVal s As Integer)
        Dim sel_num, sel_kin As String
        Dim i, j, gs As Integer
        Dim ckm(4) As String
        sel_num = "" : sel_kin = "" : gs = 0
        For j = 0 To 4
            ckm(j) = ""
            For i = 0 To 9
                If F_5x_duangwma(j * 10 + i).BackColor = Color.HotPink Then ckm(j) = ckm(j) & F_5x_duangwma(j * 10 + i).text
            Next
            ' "*" marks a position with no digits picked; S_cal_5x_duangw skips it.
            If ckm(j) = Nothing Then ckm(j) = "*" : gs = gs + 1
        Next
        If gs = 5 Then
            KFun.S_MsgA("请至少在一个位上选择号码！")
            Exit Sub
        End If
        For j = 0 To F_5x_duangwgo.length - 1
            If F_5x_duangwgo(j).checked = True Then sel_num = sel_num & F_5x_duangwgo(j).text
        Next
        If sel_num = "" Then
            KFun.S_MsgA("请至少指定一个出位数！")
            Exit Sub
        End If
        If Rad_dwp_del.Checked = True Then
            sel_kin = "D"
        ElseIf Rad_dwp_sv.Checked = True Then
            sel_kin = "K"
        Else
            KFun.S_MsgA("请指定一种过滤方式！")
            Exit Sub
        End If
        If s = 0 Then
            Dim vals As String
            For i = Dgw_5x_duangw.RowCount - 1 To 0 Step -1
                vals = ""
                For j = 1 To Dgw_5x_duangw.ColumnCount - 1
                    vals = vals & Dgw_5x_duangw.Rows(i).Cells(j).Value & "|"
                Next
                If vals = ckm(0) & "|" & ckm(1) & "|" & ckm(2) & "|" & ckm(3) & "|" & ckm(4) & "|" & sel_num & "|" & sel_kin & "|" Then
                    KFun.S_MsgA("已有相同条件,无需重复添加!")
                    Exit Sub
                End If
            Next
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, ckm(0), ckm(1), ckm(2), ckm(3), ckm(4), sel_num, sel_kin)
        ElseIf s = 1 Then
            If Dgw_5x_duangw.RowCount = 0 Then
                KFun.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                Exit Sub
            End If
            Dim topi As Integer = -1
            For i = 0 To Dgw_5x_duangw.RowCount - 1
                If Dgw_5x_duangw.Rows(i).Selected = True Then topi = i : Exit For
            Next
            If topi = -1 Then
                KFun.S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            End If
            For j = 0 To 4
                Dgw_5x_duangw.Rows(topi).Cells(j + 1).Value = ckm(j)
            Next
            Dgw_5x_duangw.Rows(topi).Cells(6).Value = sel_num
            Dgw_5x_duangw.Rows(topi).Cells(7).Value = sel_kin
        End If
        KFun.S_Delrepeat_dgw(Dgw_5x_duangw)
        S_5x_duangw_rcstate()
    End Sub

    ''' <summary>
    ''' CheckBox607 is offered only while the rule grid has rows, and is unticked when it empties.
    ''' </summary>
    Private Sub S_5x_duangw_rcstate()
        If Dgw_5x_duangw.RowCount > 0 Then
            CheckBox607.Enabled = True
        Else
            CheckBox607.Enabled = False
            CheckBox607.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Enables hit-count boxes Chk_p0 to Chk_pN, N being how many positions have a picked ball;
    ''' the boxes above N are disabled and unticked.
    ''' </summary>
    Private Sub S_sel_5x_duangw()
        Dim i, j, n As Integer
        n = 0
        For j = 0 To 4
            For i = 0 To 9
                If F_5x_duangwma(j * 10 + i).BackColor = Color.HotPink Then n = n + 1 : Exit For
            Next
        Next
        For i = 0 To F_5x_duangwgo.length - 1
            If n > 0 And i <= n Then
                F_5x_duangwgo(i).enabled = True
            Else
                F_5x_duangwgo(i).enabled = False
                F_5x_duangwgo(i).checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each bet, counts the rules it breaks: a rule's hit count is how many of its set
    ''' positions hold one of their digits; "K" is broken when that count is not listed, "D" when
    ''' it is. With no count box (F_5x_duangwrc) ticked one broken rule rejects the bet, otherwise
    ''' the number of broken rules must be a ticked text. CheckBox607 keeps rejected bets and adds 1.
    ''' </summary>
    Private Sub S_cal_5x_duangw()
        If Dgw_5x_duangw.RowCount = 0 Then Exit Sub
        Dim i, j, k, b, m As Integer
        Dim sel_num As String = "", num_win As String
        For i = 0 To F_5x_duangwrc.length - 1
            If F_5x_duangwrc(i).checked = True Then sel_num = sel_num & F_5x_duangwrc(i).text
        Next
        For i = D5x.Rows.Count - 1 To 0 Step -1
            num_win = D5x.Rows(i)(0)
            m = 0
            For j = 0 To Dgw_5x_duangw.RowCount - 1
                Dim ResultCP As Integer = 0, Win_CP As Integer = 0
                For k = 1 To 5
                    Dim dgw_w As String = Dgw_5x_duangw.Rows(j).Cells(k).Value
                    If dgw_w <> "*" Then
                        For b = 1 To dgw_w.Length
                            If Mid(dgw_w, b, 1) = Mid(num_win, k, 1) Then ResultCP = ResultCP + 1 : Exit For
                        Next
                    End If
                Next
                Dim Dgw_z As String = Dgw_5x_duangw.Rows(j).Cells(6).Value
                Dim Dgw_k As String = Dgw_5x_duangw.Rows(j).Cells(7).Value
                For b = 1 To Dgw_z.Length
                    If ResultCP.ToString = Mid(Dgw_z, b, 1) Then Win_CP = 1
                Next
                If Dgw_k = "K" Then
                    If Win_CP = 0 Then m = m + 1
                ElseIf Dgw_k = "D" Then
                    If Win_CP > 0 Then m = m + 1
                End If
            Next
            Dim sel_win As Integer = 0
            If sel_num = Nothing Then
                If m = 0 Then sel_win = 1
            Else
                For b = 1 To sel_num.Length
                    If m.ToString = Mid(sel_num, b, 1) Then sel_win = 1
                Next
            End If
            If sel_win = 0 Then
                If CheckBox607.Checked = True Then
                    D5x.Rows(i)(1) += 1
                Else
                    D5x.Rows.Remove(D5x.Rows(i))
                End If
            End If
        Next
    End Sub

    Private Sub Btn_dwp_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_dwp_add.Click
        S_add_5x_duangw(0)
    End Sub

    Private Sub Btn_dwp_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_dwp_release.Click
        S_add_5x_duangw(1)
    End Sub

    Private Sub Button204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button204.Click
        S_result_del_dgw(1, Dgw_5x_duangw)
        S_5x_duangw_rcstate()
    End Sub

    Private Sub But_dwp_clnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_dwp_clnall.Click
        KFun.S_ComSet_Btn(F_5x_duangwma, 0, 0, 49)
        KFun.S_ComSet_Chk(F_5x_duangwgo, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_5x_duangwrc, 0, 1000, 1000)
        Dgw_5x_duangw.RowCount = 0
        S_5x_duangw_rcstate()
        S_sel_5x_duangw()
    End Sub

    Private Sub Btn_p_numno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_p_numno.Click
        KFun.S_ComSet_Btn(F_5x_duangwma, 0, 0, 49)
        KFun.S_ComSet_Chk(F_5x_duangwgo, 0, 1000, 1000)
        S_sel_5x_duangw()
    End Sub

    ''' <summary>
    ''' Toggles one whole position of the position-match balls by its caption (全选 / 全清), then
    ''' refreshes the hit-count boxes.
    ''' </summary>
    Private Sub S_5x_duangw_selall(ByVal btn As Button, ByVal w As Integer)
        If btn.Text = "全选" Then
            KFun.S_ComSet_Btn(F_5x_duangwma, 1, w * 10, w * 10 + 9)
            btn.Text = "全清"
        ElseIf btn.Text = "全清" Then
            KFun.S_ComSet_Btn(F_5x_duangwma, 0, w * 10, w * 10 + 9)
            btn.Text = "全选"
        End If
        S_sel_5x_duangw()
    End Sub

    Private Sub Btn_pp_wall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pp_wall.Click
        S_5x_duangw_selall(Btn_pp_wall, 0)
    End Sub

    Private Sub Btn_pp_qall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pp_qall.Click
        S_5x_duangw_selall(Btn_pp_qall, 1)
    End Sub

    Private Sub Btn_pp_ball_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pp_ball.Click
        S_5x_duangw_selall(Btn_pp_ball, 2)
    End Sub

    Private Sub Btn_pp_sall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pp_sall.Click
        S_5x_duangw_selall(Btn_pp_sall, 3)
    End Sub

    Private Sub Btn_pp_gall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pp_gall.Click
        S_5x_duangw_selall(Btn_pp_gall, 4)
    End Sub

    Private Sub Button205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button205.Click
        If Button205.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_duangwrc, 1, 1000, 1000)
            Button205.Text = "清"
        ElseIf Button205.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_duangwrc, 0, 1000, 1000)
            Button205.Text = "全"
        End If
    End Sub

    Private Sub Button206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button206.Click
        If Button206.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_duangwgo, 1, 1000, 1000)
            Button206.Text = "清"
        ElseIf Button206.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_duangwgo, 0, 1000, 1000)
            Button206.Text = "全"
        End If
    End Sub
#End Region

#Region "五星形态"
    ''' <summary>
    ''' 0 is the type combo, 1-5 the 万 to 个 position combos.
    ''' </summary>
    Private Function F_5x_xt_kind()
        Dim cmb(5) As ComboBox
        cmb(0) = Cmb_weixt
        cmb(1) = Cmb_xt_w1 : cmb(2) = Cmb_xt_w2 : cmb(3) = Cmb_xt_w3 : cmb(4) = Cmb_xt_w4 : cmb(5) = Cmb_xt_w5
        Return cmb
    End Function

    ''' <summary>
    ''' The 可同出位 boxes, index equal to the Chk_xt_c suffix.
    ''' </summary>
    Private Function F_5x_xt_gonum()
        Dim chk(5) As CheckBox
        chk(0) = Chk_xt_c0 : chk(1) = Chk_xt_c1 : chk(2) = Chk_xt_c2 : chk(3) = Chk_xt_c3 : chk(4) = Chk_xt_c4 : chk(5) = Chk_xt_c5
        Return chk
    End Function
#End Region

#Region "五星遗漏"
    ''' <summary>
    ''' Per-position omission up to the draw before issue strq: wts(j)(d) is how many draws digit d
    ''' has been missing at position j (0 = 万 ... 4 = 个). Rows with no result add nothing.
    ''' </summary>
    Private Function F_5x_cal_weiylou(ByVal strq As String) As Integer()()
        Dim zz As Integer = 0
        For i As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                If Not (i - 1) < 0 Then zz = i - 1
                Exit For
            End If
        Next
        Dim wts(4)() As Integer
        For j As Integer = 0 To 4
            wts(j) = New Integer(9) {}
        Next
        For iii As Integer = 0 To zz
            If Dgw_d.Rows(iii).Cells(1).Value.ToString <> Nothing Then
                Dim bstr As String = Dgw_d.Rows(iii).Cells(1).Value
                For j As Integer = 0 To 4
                    Dim bzi As Integer = Val(Mid(bstr, j + 1, 1))
                    For ii As Integer = 0 To 9
                        If ii = bzi Then wts(j)(ii) = 0 Else wts(j)(ii) = wts(j)(ii) + 1
                    Next
                Next
            End If
        Next
        Return wts
    End Function

    ''' <summary>
    ''' Five-digit twin of F_3x_cal_totalylou: for each digit 0 to 9, the draws since it last came
    ''' up in any of the five positions, up to the draw before issue strq.
    ''' </summary>
    Private Function F_5x_cal_totalylou(ByVal strq As String) As Integer()
        Dim zz As Integer = 0
        For i As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                If Not (i - 1) < 0 Then zz = i - 1
                Exit For
            End If
        Next
        Dim strsze(9) As Integer
        For iii As Integer = 0 To zz
            Dim bmarr(9) As Integer
            If Dgw_d.Rows(iii).Cells(1).Value.ToString <> Nothing Then
                Dim bstr As String = Mid(Dgw_d.Rows(iii).Cells(1).Value, 1, 5)
                For ii As Integer = 1 To bstr.Length
                    bmarr(Val(Mid(bstr, ii, 1))) = 1
                Next
            End If
            For ii As Integer = 0 To 9
                If bmarr(ii) <> 1 Then strsze(ii) = strsze(ii) + 1 Else strsze(ii) = 0
            Next
        Next
        Return strsze
    End Function

    ''' <summary>
    ''' Five-position twin of F_weiyilou_3x: one line per draw (the last 20 up to the draw before
    ''' Cmb_q) with the summed position gaps of the positions 1-5 listed in strwei; s = 1 keeps the
    ''' last digit of the sum.
    ''' </summary>
    Private Function F_weiyilou_5x(ByVal strwei As String, ByVal s As Integer)
        Dim i As Integer = 0, j As Integer = 0, k As Integer = 0, m As Integer, h As Integer = 0, ws As Integer = 0, w As Integer
        Dim bw(4)() As Integer
        Dim Qh(4), ar(4) As Integer
        Dim bk As New Collection
        Dim a1 As String = ""
        For w = 0 To 4
            bw(w) = New Integer(9) {}
        Next
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(i).Cells(0).Value.ToString = Cmb_q.Text Then
                If i > 0 Then
                    j = i - 1
                    Exit For
                End If
            End If
        Next
        For i = 0 To j
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then k = k + 1
        Next
        For i = 0 To j
            ws = 0
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then
                h = h + 1
                a1 = Mid(Dgw_d.Rows(i).Cells(1).Value, 1, 5)
                For w = 0 To 4
                    ar(w) = Val(Mid(a1, w + 1, 1))
                    Qh(w) = 0
                    For m = 0 To 9
                        If ar(w) <> m Then
                            bw(w)(m) = bw(w)(m) + 1
                        Else
                            Qh(w) = bw(w)(m)
                            bw(w)(m) = 0
                        End If
                    Next
                Next
                If (k - h) <= 20 Then
                    For i1 As Integer = 1 To strwei.Length
                        ws = ws + Qh(Val(Mid(strwei, i1, 1)) - 1)
                    Next
                    If s = 1 Then ws = ws Mod 10
                    bk.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & a1 & Space(8) & ws.ToString)
                End If
            End If
        Next
        Return bk
    End Function
#End Region

End Class
