' Filters the candidate rows of D3xzi by three groups of checkboxes: the value range of a number,
' the spacing of its distinct digits, and a cold/warm/hot pattern built from the seven history
' rows in Dgw_d just before the row selected in Cmb_q. Each filter follows the same path: it
' returns early when none of its checkboxes is checked, then walks D3xzi from the last row to the
' first and classifies column 0. A matching row is either removed or has column 1 incremented, as
' chosen by that group's own checkbox (CheckBox255, CheckBox281 or CheckBox287). The "全"/"清"
' buttons pass 1 or 0 for a whole checkbox group to S_ComSet_Chk and swap their caption. Each
' checkbox's CheckedChanged handler passes its group and mode checkbox to S_ComSet_ChkRC.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    '分区
    Function F_cal_quduang(ByVal str As String)
        ' Maps a number string to a band index 0 to 4 in steps of 200. For example, "347" gives
        ' band 1 and "800" gives band 4. Anything outside 0..1000 also falls through to 0,
        ' including negative values.
        Dim num As Integer
        Dim result As Integer = 0
        ' Val reads the leading numeric part of the text and returns 0 for text that does not
        ' start with a number, which lands in band 0. The Double result is rounded when stored in
        ' the Integer, so "199.6" becomes 200 and falls in band 1.
        num = Val(str)
        If num >= 0 And num < 200 Then
            result = 0
        ElseIf num > 199 And num < 400 Then
            result = 1
        ElseIf num > 399 And num < 600 Then
            result = 2
        ElseIf num > 599 And num < 800 Then
            result = 3
        ElseIf num > 799 And num <= 1000 Then
            result = 4
        End If
        Return result
    End Function
    ''' <summary>
    ''' The caption doubles as the toggle state. "全" sends 1 for the whole band group and switches
    ''' the caption to "清", and "清" sends 0 and switches it back. Any other caption does nothing.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        If Button38.Text = "全" Then
            S_ComSet_Chk(F_type_qu, 1, 1000, 1000)
            Button38.Text = "清"
        ElseIf Button38.Text = "清" Then
            S_ComSet_Chk(F_type_qu, 0, 1000, 1000)
            Button38.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Region filter. A row matches when its column-0 value falls in a band whose checkbox (Chk_aq
    ''' to Chk_eq for bands 0 to 4) is checked.
    ''' </summary>
    Private Sub s_cal_regions()
        Dim i, j As Integer
        Dim yes As Integer = 0
        Dim hengcount, shucount As Integer
        Dim bian As String
        Dim bg_aq, bg_bq, bg_cq, bg_dq, bg_eq As Integer
        ' The group is counted only to decide whether to run at all. With nothing checked, D3xzi
        ' is left untouched.
        Dim len As Integer = F_type_qu.length() - 1
        For i = 0 To len
            If F_type_qu(i).checked = True Then
                yes = yes + 1
            End If
        Next
        If yes = 0 Then
            Exit Sub
        End If
        ' The walk runs backwards so that removing row hengcount does not shift the indices of
        ' rows still to be visited.
        For hengcount = D3xzi.Rows.Count - 1 To 0 Step -1
            bian = D3xzi.Rows(hengcount)(0)
            bg_aq = 0
            bg_bq = 0
            bg_cq = 0
            bg_dq = 0
            bg_eq = 0
            ' A value belongs to exactly one band, so at most one of the five counters can reach
            ' 1. Their sum only tells whether the row matched.
            If Chk_aq.Checked = True Then
                If F_cal_quduang(bian) = 0 Then
                    bg_aq = bg_aq + 1
                End If
            End If

            If Chk_bq.Checked = True Then
                If F_cal_quduang(bian) = 1 Then
                    bg_bq = bg_bq + 1
                End If
            End If

            If Chk_cq.Checked = True Then
                If F_cal_quduang(bian) = 2 Then
                    bg_cq = bg_cq + 1
                End If
            End If

            If Chk_dq.Checked = True Then
                If F_cal_quduang(bian) = 3 Then
                    bg_dq = bg_dq + 1
                End If
            End If

            If Chk_eq.Checked = True Then
                If F_cal_quduang(bian) = 4 Then
                    bg_eq = bg_eq + 1
                End If
            End If
            If bg_aq + bg_bq + bg_cq + bg_dq + bg_eq > 0 Then
                ' CheckBox255 picks the action. Unchecked removes the matching row. Checked keeps
                ' it and adds 1 to its column-1 tally, so several filters can add up hits on the
                ' same row.
                If CheckBox255.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(hengcount))
                Else
                    D3xzi.Rows(hengcount)(1) = D3xzi.Rows(hengcount)(1) + 1
                End If
            End If

        Next
    End Sub
    '筛选'
    Private Sub Chk_aq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_aq.CheckedChanged
        ' The five band handlers share this same body and differ only in the control they handle.
        S_ComSet_ChkRC(F_type_qu, CheckBox255)
    End Sub

    Private Sub Chk_bq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_bq.CheckedChanged
        S_ComSet_ChkRC(F_type_qu, CheckBox255)
    End Sub

    Private Sub Chk_cq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_cq.CheckedChanged
        S_ComSet_ChkRC(F_type_qu, CheckBox255)
    End Sub

    Private Sub Chk_dq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_dq.CheckedChanged
        S_ComSet_ChkRC(F_type_qu, CheckBox255)
    End Sub

    Private Sub Chk_eq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_eq.CheckedChanged
        S_ComSet_ChkRC(F_type_qu, CheckBox255)
    End Sub
    '-----------------------------------------------------------------
    '隔号
    Private Function F_type_gehao()
        ' Builds a new three-element array on every call, in the order result 0, 1 and 2 of
        ' F_cal_gehao. Callers that index it in a loop rebuild it each time. With no declared
        ' return type, the result is used late-bound.
        Dim xx(2) As CheckBox
        xx(0) = Chk_noge
        xx(1) = chk_2ge
        xx(2) = Chk_3ge
        Return xx
    End Function
    '------------------------------------------------------------------------------------------
    '计算 隔号
    Private Function F_cal_gehao(ByVal str As String)
        Dim num As Integer
        Dim result As Integer = 0
        Dim i, j As Integer
        Dim len As Integer
        Dim num_have(9) As Integer
        Dim numstr As String
        ' The first pass marks each digit that occurs at least once, so repeats collapse. A
        ' non-digit character marks 0, because Val returns 0 for it.
        len = str.Length
        For i = 1 To len
            num = Val(Mid(str, i, 1))
            num_have(num) = 1
        Next
        ' numstr holds the distinct digits in ascending order. For example, "727" gives "27".
        numstr = ""
        For i = 0 To 9
            If num_have(i) = 1 Then
                numstr = numstr + i.ToString
            End If
        Next
        ' A single distinct digit, as in "777", gives 0. An empty input also ends with 0, because
        ' the pair loops below never run.
        If numstr.Length() = 1 Then
            '只有单独一组'
            result = 0
            Return result
        Else
            ' Counts pairs of distinct digits that differ by exactly 2, with j starting at 2
            ' whatever i is. For "13" this counts 1 (1 and 3). For "135" it counts 2: i=1 finds
            ' (1,3), and i=2 finds (3,5).
            For i = 1 To numstr.Length() - 1
                For j = 2 To numstr.Length()
                    If Math.Abs(Val(Mid(numstr, i, 1)) - Val(Mid(numstr, j, 1))) = 2 Then
                        result = result + 1
                    End If
                Next
            Next
            Return result
        End If
    End Function
    ''' <summary>
    ''' Same caption toggle as the band button, applied to the three spacing checkboxes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "全" Then
            S_ComSet_Chk(F_type_gehao, 1, 1000, 1000)
            Button1.Text = "清"
        ElseIf Button1.Text = "清" Then
            S_ComSet_Chk(F_type_gehao, 0, 1000, 1000)
            Button1.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Spacing filter. Result 0 matches Chk_noge, 1 matches chk_2ge, and 2 matches Chk_3ge. A count
    ''' above 2 matches none of them, so such rows are never touched here. CheckBox281 picks removal
    ''' or tally.
    ''' </summary>
    Private Sub s_cal_gehao()
        Dim i, j As Integer
        Dim yes As Integer = 0
        Dim hengcount, shucount As Integer
        Dim bian As String
        Dim num_bg As Integer
        Dim len As Integer = F_type_gehao.length() - 1
        For i = 0 To len
            If F_type_gehao(i).checked = True Then
                yes = yes + 1
            End If
        Next
        If yes = 0 Then
            Exit Sub
        End If
        For hengcount = D3xzi.Rows.Count - 1 To 0 Step -1
            bian = D3xzi.Rows(hengcount)(0)
            num_bg = 0
            ' F_cal_gehao is evaluated again for each checked box. The string does not change, so
            ' every call gives the same count.
            If Chk_noge.Checked = True And F_cal_gehao(bian) = 0 Then
                num_bg = num_bg + 1
            End If
            If chk_2ge.Checked = True And F_cal_gehao(bian) = 1 Then
                num_bg = num_bg + 1
            End If
            If Chk_3ge.Checked = True And F_cal_gehao(bian) = 2 Then
                num_bg = num_bg + 1
            End If
            If num_bg > 0 Then
                If CheckBox281.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(hengcount))
                Else
                    D3xzi.Rows(hengcount)(1) = D3xzi.Rows(hengcount)(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The three spacing handlers all forward the spacing group with CheckBox281.
    ''' </summary>
    Private Sub Chk_noge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_noge.CheckedChanged
        S_ComSet_ChkRC(F_type_gehao, CheckBox281)
    End Sub

    Private Sub Chk_2ge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_2ge.CheckedChanged
        S_ComSet_ChkRC(F_type_gehao, CheckBox281)
    End Sub

    Private Sub Chk_3ge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_3ge.CheckedChanged
        S_ComSet_ChkRC(F_type_gehao, CheckBox281)
    End Sub

    ''' <summary>
    ''' Sends 0 to six checkbox groups at once, which also covers groups built elsewhere in the
    ''' class. Only check states are passed, and the button captions are not touched here.
    ''' </summary>
    Private Sub Button243_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button243.Click
        S_ComSet_Chk(F_type_zuxian, 0, 1000, 1000)
        S_ComSet_Chk(F_type_gehao, 0, 1000, 1000)
        S_ComSet_Chk(F_type_shape, 0, 1000, 1000)
        S_ComSet_Chk(F_type_link, 0, 1000, 1000)
        S_ComSet_Chk(F_type_updn, 0, 1000, 1000)
        S_ComSet_Chk(F_type_qu, 0, 1000, 1000)

    End Sub
    '-----------------------------------------------------
    ' 历史切惟
    Private Function F_his_cwh()
        ' Twenty-seven checkboxes in a fixed order. Their Text is what matters: S_fast_sel_cwh
        ' counts the letters l, w and r in it, and S_cal_his_cwh compares it with the pattern
        ' built for each row.
        Dim hc(26) As CheckBox
        hc(0) = TP_ccc
        hc(1) = TP_ccw
        hc(2) = TP_cch
        hc(3) = TP_cwc
        hc(4) = TP_cww
        hc(5) = TP_cwh
        hc(6) = TP_chc
        hc(7) = TP_chw
        hc(8) = TP_chh
        hc(9) = TP_wcc
        hc(10) = TP_wcw
        hc(11) = TP_wch
        hc(12) = TP_wwc
        hc(13) = TP_www
        hc(14) = TP_wwh
        hc(15) = TP_whc
        hc(16) = TP_whw
        hc(17) = TP_whh
        hc(18) = TP_hcc
        hc(19) = TP_hcw
        hc(20) = TP_hch
        hc(21) = TP_hwc
        hc(22) = TP_hww
        hc(23) = TP_hwh
        hc(24) = TP_hhc
        hc(25) = TP_hhw
        hc(26) = TP_hhh
        Return hc
    End Function
    ''' <summary>
    ''' Quick selection driven by ComboBox6. The text is a count followed by 冷, 温 or 热, which means
    ''' count l, count w or count r respectively. Every box is unchecked first, then each box whose
    ''' Text has exactly that many of the chosen letter is checked.
    ''' </summary>
    Private Sub S_fast_sel_cwh()
        Dim n, i, a, b, c, j As Integer
        ' Clearing first makes each selection replace the previous one rather than add to it. Each
        ' change of Checked raises that box's CheckedChanged handler.
        For n = 0 To F_his_cwh.length() - 1

            F_his_cwh(n).checked = False
        Next
        For n = 0 To F_his_cwh.length() - 1
            a = 0
            b = 0
            c = 0
            ' For example, a box whose Text is "lwl" gives a=2, b=1, c=0. It is checked for "2冷",
            ' "1温" or "0热".
            For i = 1 To CInt(F_his_cwh(n).text.length)
                Dim str As String
                str = Mid(F_his_cwh(n).text, i, 1)
                If str = "l" Then
                    a = a + 1
                ElseIf str = "w" Then
                    b = b + 1
                ElseIf str = "r" Then
                    c = c + 1
                End If
            Next
            ' The combo holds a single text, so at most one of the three If blocks below can
            ' match.
            If ComboBox6.Text = "0冷" Then
                If a = 0 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "1冷" Then
                If a = 1 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "2冷" Then
                If a = 2 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "3冷" Then
                If a = 3 Then
                    F_his_cwh(n).checked = True
                End If
            End If

            If ComboBox6.Text = "0温" Then
                If b = 0 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "1温" Then
                If b = 1 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "2温" Then
                If b = 2 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "3温" Then
                If b = 3 Then
                    F_his_cwh(n).checked = True
                End If
            End If

            If ComboBox6.Text = "0热" Then
                If c = 0 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "1热" Then
                If c = 1 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "2热" Then
                If c = 2 Then
                    F_his_cwh(n).checked = True
                End If
            ElseIf ComboBox6.Text = "3热" Then
                If c = 3 Then
                    F_his_cwh(n).checked = True
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Wired to SelectedValueChanged. Empty text and the "-----" separator are ignored, so neither
    ''' one re-runs the quick selection.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedValueChanged

        If ComboBox6.Text = "" Or ComboBox6.Text = "-----" Then
            Exit Sub
        Else
            S_fast_sel_cwh()
        End If

    End Sub
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        If Button50.Text = "全" Then
            S_ComSet_Chk(F_his_cwh, 1, 1000, 1000)
            Button50.Text = "清"
        ElseIf Button50.Text = "清" Then
            S_ComSet_Chk(F_his_cwh, 0, 1000, 1000)
            Button50.Text = "全"
            ' Resetting the combo to empty puts it back at the value its change handler ignores.
            ComboBox6.Text = ""
        End If
    End Sub


    ' 计算每个号的出现几次'
    Private Function F_cal_cur_cwh()
        ' Splits the digits 0 to 9 into three strings by how often they appeared in history.
        ' Element 0 holds digits seen in fewer than 2 rows, element 1 holds those seen in exactly
        ' 2, and element 2 holds those seen in 3 or more.
        Dim bgore, a, b, c, i As Integer
        Dim startcol, strlen As Integer
        Dim qdls As Integer = 0
        ' F_bgstart supplies the Mid start position (element 0) and length (element 1) of the
        ' digit field within Dgw_d column 1.
        startcol = F_bgstart(0)
        strlen = F_bgstart(1)
        Dim count(9) As Integer
        Dim numpub(2) As String
        For bgore = 0 To 2
            numpub(bgore) = ""
        Next

        ' qdls becomes the first row of Dgw_d whose column 0 equals Cmb_q.Text. If no row matches,
        ' it stays 0.
        For bgore = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(bgore).Cells(0).Value = Cmb_q.Text Then
                qdls = bgore
                Exit For
            End If
        Next
        ' Seven earlier rows are needed. With no match, or a match in the first seven rows, three
        ' empty strings are returned, and S_cal_his_cwh then builds empty patterns that match no
        ' box with non-empty text.
        If qdls < 7 Then  '不符和最小的起点范围
            Return numpub
        End If
        ' The window is the seven rows directly above the selected one, not including that row
        ' itself.
        For bgore = qdls - 7 To qdls - 1
            If Dgw_d.Rows(bgore).Cells(1).Value.ToString <> Nothing Then
                Dim num_s As String = Mid(Dgw_d.Rows(bgore).Cells(1).Value, startcol, strlen)
                ' A fresh array for each row counts a digit at most once per row. After the loop,
                ' count(d) is the number of those rows containing d, from 0 to 7.
                Dim num_flag(9) As Integer
                For a = 1 To num_s.Length
                    b = Val(Mid(num_s, a, 1))
                    num_flag(b) = 1
                Next
                For i = 0 To 9
                    count(i) = count(i) + num_flag(i)
                Next
            End If
        Next
        ' Every digit lands in exactly one string, in ascending order. For example, digit 5
        ' present in 3 of the 7 rows goes to element 2.
        For bgore = 0 To 9
            If count(bgore) < 2 Then
                numpub(0) = numpub(0) + bgore.ToString
            ElseIf count(bgore) = 2 Then
                numpub(1) = numpub(1) + bgore.ToString
            ElseIf count(bgore) > 2 Then
                numpub(2) = numpub(2) + bgore.ToString
            End If
        Next
        Return numpub
    End Function
    ''' <summary>
    ''' History pattern filter. Each character of a row's column 0 is replaced by l, w or r
    ''' according to the string from F_cal_cur_cwh that holds it, and the row matches when the
    ''' result equals the Text of a checked box.
    ''' </summary>
    Private Sub S_cal_his_cwh()
        Dim i, a As Integer
        Dim yes As Integer = 0
        Dim bian As String
        Dim l_fstr, w_fstr, r_fstr As String
        Dim num As Integer
        num = F_his_cwh.length() - 1
        For i = 0 To num
            If F_his_cwh(i).checked = True Then
                yes = yes + 1
            End If
        Next
        If yes = 0 Then
            Exit Sub
        End If
        Dim num_pub As String '公共的
        ' F_cal_cur_cwh is computed afresh for each element. Nothing it reads changes in between,
        ' so the three strings come from one consistent split.
        l_fstr = F_cal_cur_cwh()(0) '冷字符串
        w_fstr = F_cal_cur_cwh()(1) '温字符串
        r_fstr = F_cal_cur_cwh()(2) '热字符串
        For n = D3xzi.Rows.Count - 1 To 0 Step -1
            Dim bian_str As String = D3xzi.Rows(n)(0)
            num_pub = ""
            Dim have_count As Integer = 0 '0 代表符合的'
            ' The strings are disjoint, so each digit adds at most one letter and a non-digit adds
            ' none. For example, with cold "0148", warm "37" and hot "2569", the row "372" becomes
            ' "wwr". Letter order follows digit position, so "wwr" and "rww" are different
            ' patterns.
            For i = 1 To bian_str.Length()
                Dim str As String = Mid(bian_str, i, 1)
                For a = 1 To l_fstr.Length
                    If str = Mid(l_fstr, a, 1) Then
                        num_pub = num_pub + "l"
                    End If
                Next
                For a = 1 To w_fstr.Length
                    If str = Mid(w_fstr, a, 1) Then
                        num_pub = num_pub + "w"
                    End If
                Next
                For a = 1 To r_fstr.Length
                    If str = Mid(r_fstr, a, 1) Then
                        num_pub = num_pub + "r"
                    End If
                Next
            Next

            ' The loop stops at the first checked box with the same Text, so have_count is 0 or 1.
            For i = 0 To F_his_cwh().length() - 1
                If F_his_cwh(i).checked = True And num_pub = F_his_cwh(i).text Then
                    have_count = have_count + 1
                    Exit For
                End If
            Next
            ' CheckBox287 picks removal or a column-1 tally, as in the other filters.
            If have_count > 0 Then
                If CheckBox287.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(n))
                Else
                    D3xzi.Rows(n)(1) = D3xzi.Rows(n)(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' This and each following TP_ handler forward the 27-box history group with CheckBox287 to
    ''' S_ComSet_ChkRC.
    ''' </summary>
    Private Sub TP_ccc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_ccc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_ccw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_ccw.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_cch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cch.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_cwc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cwc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_cww_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cww.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_cwh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_cwh.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_chc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_chc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_chw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_chw.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_chh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_chh.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_wcc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_wcc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_wcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_wcw.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_wch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_wch.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_wwc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_wwc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_www_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_www.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_wwh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_wwh.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_whc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_whc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_whw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_whw.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_whh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_whh.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_hcc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_hcc.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

    Private Sub TP_hcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_hcw.CheckedChanged
        S_ComSet_ChkRC(F_his_cwh, CheckBox287)
    End Sub

End Class
