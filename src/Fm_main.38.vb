' Drives several filter-setup panels of the main form: shape labels for five positions, and a
' table of sum-value rules that is applied to candidate rows. Helper functions group related
' controls into arrays, so loops can address the five positions or the two range combos by index.
' S_5x_add_he builds each rule from the checkbox, combo and radio selections and stores it as a
' row in Dgw_5xhe. S_cal_5x_he later reads those rows back by cell index, so the column order
' written at add time (number, type, positions, min, max, mode) must match what it reads.
' CheckBox620 is enabled only while Dgw_5xhe has rows, and it decides whether failing candidates
' are counted or removed.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the five shape labels from the row just above the one whose column 0 matches
    ''' Cmb_q.Text. Dgw_d is scanned from the bottom, and the first match sets tlot to the row above
    ''' it. With no match, or a match only at row 0, tlot stays 0 and row 0 is used. Nothing is done
    ''' when KLOT is 0 or 3.
    ''' </summary>
    Private Sub S_5x_xt_last(ByVal str As String)
        If KLOT = 0 Or KLOT = 3 Then Exit Sub
        Dim tlot As Integer = 0
        Dim Lstr As String = ""

        For i As Integer = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                If i - 1 >= 0 Then
                    tlot = i - 1
                    Exit For
                End If
            End If
        Next
        If Dgw_d.Rows(tlot).Cells(1).Value <> vbNullString Then
            Lstr = Dgw_d.Rows(tlot).Cells(1).Value
        Else
            Lstr = ""
        End If
        ' Each of the five characters of Lstr is read with Val, so a short or empty Lstr gives 0
        ' for every missing position, e.g. "" yields "偶", "小" and remainder 0 on all five.
        If str = "奇偶" Then
            For i As Integer = 1 To 5
                If Val(Mid(Lstr, i, 1)) Mod 2 = 0 Then
                    F_5x_xt_kind()(i).text = "偶"
                Else
                    F_5x_xt_kind()(i).text = "奇"
                End If
            Next
        ElseIf str = "大小" Then
            For i As Integer = 1 To 5
                If Val(Mid(Lstr, i, 1)) > 4 Then
                    F_5x_xt_kind()(i).text = "大"
                Else
                    F_5x_xt_kind()(i).text = "小"
                End If
            Next
        ElseIf str = "质合" Then
            For i As Integer = 1 To 5
                ' Only a return of 1 from KFunc.F_zh_int gives "质"; any other value gives "合".
                If KFunc.F_zh_int(Val(Mid(Lstr, i, 1))) = 1 Then
                    F_5x_xt_kind()(i).text = "质"
                Else
                    F_5x_xt_kind()(i).text = "合"
                End If
            Next
        ElseIf str = "012" Then
            For i As Integer = 1 To 5
                ' Digits are split by their remainder modulo 3, e.g. 7 gives "1" and 8 gives "2".
                If Val(Mid(Lstr, i, 1)) Mod 3 = 0 Then
                    F_5x_xt_kind()(i).text = "0"
                ElseIf Val(Mid(Lstr, i, 1)) Mod 3 = 1 Then
                    F_5x_xt_kind()(i).text = "1"
                Else
                    F_5x_xt_kind()(i).text = "2"
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets all five shape labels to one value for the type chosen in Cmb_weixt. s = 0 picks the
    ''' first label of the pair and s = 1 the second. s = 2 applies only to "012" and leaves the
    ''' labels untouched for every other type.
    ''' </summary>
    Private Sub S_5x_xt_qx(ByVal s As Integer)
        If Cmb_weixt.Text = vbNullString Or Cmb_weixt.Text = "*" Then KFunc.S_MsgA("请先选择一个形态类型!") : Exit Sub
        Dim xt As String = Cmb_weixt.Text
        For i As Integer = 1 To 5
            If s = 0 Then
                If xt = "奇偶" Then F_5x_xt_kind()(i).text = "偶"
                If xt = "质合" Then F_5x_xt_kind()(i).text = "合"
                If xt = "大小" Then F_5x_xt_kind()(i).text = "小"
                If xt = "012" Then F_5x_xt_kind()(i).text = "0"
            ElseIf s = 1 Then
                If xt = "奇偶" Then F_5x_xt_kind()(i).text = "奇"
                If xt = "质合" Then F_5x_xt_kind()(i).text = "质"
                If xt = "大小" Then F_5x_xt_kind()(i).text = "大"
                If xt = "012" Then F_5x_xt_kind()(i).text = "1"
            ElseIf s = 2 Then
                If xt = "012" Then
                    F_5x_xt_kind()(i).text = "2"
                Else
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Groups the five position checkboxes of the sum panel for index loops 0 to 4; their Text is
    ''' taken as the position digit when a rule is built.
    ''' </summary>
    Private Function F_5x_he()
        Dim a(4) As CheckBox
        a(0) = Cbx_tphe_w1
        a(1) = Cbx_tphe_w2
        a(2) = Cbx_tphe_w3
        a(3) = Cbx_tphe_w4
        a(4) = Cbx_tphe_w5
        Return a
    End Function

    ''' <summary>
    ''' Groups the five checkboxes whose Text values list the accepted counts of matching rules in
    ''' S_cal_5x_he.
    ''' </summary>
    Private Function F_5x_herc()
        Dim a(4) As CheckBox
        a(0) = Chk_hewr0
        a(1) = Chk_hewr1
        a(2) = Chk_hewr2
        a(3) = Chk_hewr3
        a(4) = Chk_hewr4
        Return a
    End Function

    ''' <summary>
    ''' Returns the minimum and maximum range combos as a two-element array.
    ''' </summary>
    Private Function F_5x_heCmb()
        Dim a(1) As ComboBox
        a(0) = Cmb_tphe_a
        a(1) = Cmb_tphe_b
        Return a
    End Function

    ''' <summary>
    ''' Rebuilds both range combos from scratch, each starting with a blank entry. RadioButton4 adds
    ''' choices 0 to 45 and RadioButton5 adds 0 to 9; with neither checked, only the blank remains.
    ''' </summary>
    Private Sub S_addVitem()
        Dim i, j As Integer
        For i = 0 To F_5x_heCmb.length - 1
            F_5x_heCmb()(i).Items.Clear()
            F_5x_heCmb()(i).Items.add("")
        Next

        For i = 0 To F_5x_heCmb.length - 1
            If Me.RadioButton4.Checked Then
                For j = 0 To 45
                    F_5x_heCmb()(i).Items.add(j.ToString)
                Next
            ElseIf Me.RadioButton5.Checked Then
                For j = 0 To 9
                    F_5x_heCmb()(i).Items.add(j.ToString)
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being cleared and for the one being set, so
    ''' switching type rebuilds the combos twice with the same final content.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        S_addVitem()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        S_addVitem()
    End Sub

    ''' <summary>
    ''' The button caption doubles as the toggle state: "全" checks all five position boxes and flips
    ''' to "清", which unchecks them and flips back.
    ''' </summary>
    Private Sub Btn_tphe_cln_wei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tphe_cln_wei.Click
        If Btn_tphe_cln_wei.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_he, 1, 1000, 1000)
            Btn_tphe_cln_wei.Text = "清"
        ElseIf Btn_tphe_cln_wei.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_he, 0, 1000, 1000)
            Btn_tphe_cln_wei.Text = "全"
        End If

    End Sub

    Private Sub Btn_tp_cln_he_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_cln_he.Click
        KFunc.S_ComSet_Chk(F_5x_he, 0, 1000, 1000)
        Rad_he_kinda.Checked = False
        Rad_he_kindb.Checked = False

        Cmb_tphe_a.Text = ""
        Cmb_tphe_b.Text = ""

    End Sub

    ''' <summary>
    ''' Resets the whole sum panel, including the rule table and the count checkboxes, and disables
    ''' CheckBox620 because no rules remain.
    ''' </summary>
    Private Sub Button196_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button196.Click
        KFunc.S_ComSet_Chk(F_5x_he, 0, 1000, 1000)
        Rad_he_kinda.Checked = False
        Rad_he_kindb.Checked = False

        Cmb_tphe_a.Text = ""
        Cmb_tphe_b.Text = ""

        KFunc.S_ComSet_Chk(F_5x_herc, 0, 1000, 1000)

        Dgw_5xhe.RowCount = 0

        CheckBox620.Enabled = False
        CheckBox620.Checked = False

    End Sub

    Private Sub Btn_cln_hewr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_hewr.Click
        If Btn_cln_hewr.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_herc, 1, 1000, 1000)
            Btn_cln_hewr.Text = "清"
        ElseIf Btn_cln_hewr.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_herc, 0, 1000, 1000)
            Btn_cln_hewr.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' After rows are deleted, CheckBox620 stays enabled only if rules are left, the same rule
    ''' S_5x_add_he applies.
    ''' </summary>
    Private Sub Button145_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button145.Click
        S_result_del_dgw(1, Dgw_5xhe)
        If Dgw_5xhe.RowCount > 0 Then
            CheckBox620.Enabled = True
        Else
            CheckBox620.Enabled = False
            CheckBox620.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one sum rule from the panel. s = 0 appends it as a new row and s = 1 overwrites the
    ''' first selected row. Each failed validation shows a message and leaves the table unchanged.
    ''' </summary>
    Private Sub S_5x_add_he(ByVal s As Integer)
        Dim str_type As String = ""
        Dim str_wz As String = ""
        Dim str_min As String = ""
        Dim str_max As String = ""
        Dim str_d As String = ""

        Dim str_ts As String = ""
        If Me.RadioButton4.Checked Then str_type = "和" Else If Me.RadioButton5.Checked Then str_type = "合"

        If str_type = vbNullString Then KFunc.S_MsgA("请选择类型!") : Exit Sub

        For i As Integer = 0 To 4
            If F_5x_he()(i).checked = True Then
                str_ts = str_ts & F_5x_he()(i).text
            End If
        Next

        ' Joins the checked position texts with "+", e.g. positions 1, 3 and 5 give "135" and then
        ' "1+3+5". A single position gives a one-character string, which the length test below
        ' rejects.
        For i As Integer = 1 To str_ts.Length
            If i <> str_ts.Length Then
                str_wz = str_wz & Mid(str_ts, i, 1) & "+"
            Else
                str_wz = str_wz & Mid(str_ts, i, 1)
            End If
        Next

        If str_wz.Length < 3 Then KFunc.S_MsgA("请至少指定两个要计算和值的位!") : Exit Sub

        If Cmb_tphe_a.Text = vbNullString Then KFunc.S_MsgA("请设定和值范围的最小值!") : Cmb_tphe_a.Select() : Exit Sub
        If Cmb_tphe_b.Text = vbNullString Then KFunc.S_MsgA("请设定和值范围的最大值!") : Cmb_tphe_b.Select() : Exit Sub

        ' Range bounds are compared numerically through Val, so "10" correctly counts as above
        ' "9".
        If Val(Cmb_tphe_a.Text) > Val(Cmb_tphe_b.Text) Then KFunc.S_MsgA("和值范围的最小值应该小于或等于最大值!") : Cmb_tphe_b.Select() : Exit Sub

        str_min = Cmb_tphe_a.Text
        str_max = Cmb_tphe_b.Text
        If Me.Rad_he_kinda.Checked Then str_d = "D" Else If Me.Rad_he_kindb.Checked Then str_d = "K"
        If Not Me.Rad_he_kinda.Checked And Not Me.Rad_he_kindb.Checked Then KFunc.S_MsgA("必须指定一个过滤方式!") : Exit Sub

        If s = 0 Then
            Dim str_check As String = ""
            ' A duplicate is found by joining every cell after the row number and comparing the
            ' result with the new rule's fields joined in the same order.
            If Dgw_5xhe.RowCount > 0 Then
                For i As Integer = Dgw_5xhe.RowCount - 1 To 0 Step -1
                    str_check = ""
                    For j As Integer = 1 To Dgw_5xhe.ColumnCount - 1
                        str_check = str_check & Dgw_5xhe.Rows(i).Cells(j).Value
                    Next
                    If str_check = str_type & str_wz & str_min & str_max & str_d Then KFunc.S_MsgA("已有相同设置,无需重复添加!") : Exit Sub
                Next
            End If

            Dgw_5xhe.Rows.Add(Dgw_5xhe.Rows.Count + 1, str_type, str_wz, str_min, str_max, str_d)
        ElseIf s = 1 Then
            If Dgw_5xhe.RowCount = 0 Then KFunc.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Exit Sub
            Dim r As Integer = -1
            For i As Integer = 0 To Dgw_5xhe.RowCount - 1
                If Dgw_5xhe.Rows(i).Selected = True Then
                    r = i
                    Exit For
                End If
            Next
            If r = -1 Then KFunc.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            Dgw_5xhe.Rows(r).Cells(1).Value = str_type
            Dgw_5xhe.Rows(r).Cells(2).Value = str_wz
            Dgw_5xhe.Rows(r).Cells(3).Value = str_min
            Dgw_5xhe.Rows(r).Cells(4).Value = str_max
            Dgw_5xhe.Rows(r).Cells(5).Value = str_d

        End If
        ' This runs after both add and replace, so a replacement that duplicates another row is
        ' also cleaned up by KFunc.S_Delrepeat_dgw.
        KFunc.S_Delrepeat_dgw(Dgw_5xhe)

        If Dgw_5xhe.RowCount > 0 Then
            CheckBox620.Enabled = True
        Else
            CheckBox620.Enabled = False
            CheckBox620.Checked = False
        End If


    End Sub

    Private Sub Btn_tp_he_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_he_add.Click
        S_5x_add_he(0)

    End Sub

    ''' <summary>
    ''' Applies every sum rule to each row of D5x, whose column 0 holds the digit string and column
    ''' 1 a counter. For each row, dx counts the rules the row satisfies: "D" needs the sum inside
    ''' min..max, and "K" needs it outside.
    ''' </summary>
    Private Sub S_cal_5x_he()
        If Dgw_5xhe.RowCount = 0 Then Exit Sub
        Dim str_t, str_h As String
        Dim i, j, L As Integer
        str_t = ""
        str_h = ""
        For j = 0 To F_5x_herc.length - 1
            If F_5x_herc()(j).checked = True Then str_t = str_t & F_5x_herc()(j).text
        Next
        ' Iterating from the last row down lets Rows.Remove drop the current row without shifting
        ' rows still to be visited.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim dx As Integer = 0
            Dim rzb As Integer = 0
            str_h = D5x.Rows(i)(0) '先拿到和值记录
            For t As Integer = 0 To Dgw_5xhe.RowCount - 1
                Dim str_min As Integer = Val(Dgw_5xhe.Rows(t).Cells(3).Value) '最小值
                Dim str_max As Integer = Val(Dgw_5xhe.Rows(t).Cells(4).Value) '最大值
                Dim hzc As Integer = 0 ''和值初始
                Dim s_type As String = Dgw_5xhe.Rows(t).Cells(1).Value '类型
                Dim rs_name As String = Dgw_5xhe.Rows(t).Cells(2).Value '所选的位序
                Dim dx_type As String = Dgw_5xhe.Rows(t).Cells(5).Value '过滤方式
                '再在记录中遍例每一位，取得号码,然后计算和值，使用类型进行判断
                For L = 1 To rs_name.Length Step 2
                    Dim a As Integer = Val(Mid(rs_name, L, 1))
                    hzc = hzc + Val(Mid(str_h, a, 1))
                Next
                ' For "合" only the last digit of the sum is kept, e.g. 23 becomes 3.
                If s_type = "合" Then hzc = hzc - Int(hzc / 10) * 10
                If dx_type = "D" Then
                    If hzc >= str_min And hzc <= str_max Then dx += 1
                ElseIf dx_type = "K" Then
                    If hzc < str_min Or hzc > str_max Then dx += 1
                End If
            Next
            ' With no accepted counts checked, a row fails when it satisfies any rule. Otherwise
            ' it fails when dx is not one of the checked digits, and since each check compares one
            ' character, a dx of 10 or more never matches. A failing row has its counter raised
            ' when CheckBox620 is checked and is removed otherwise.
            If str_t = vbNullString Then
                If dx > 0 Then
                    If CheckBox620.Checked Then
                        D5x.Rows(i)(1) += 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Else
                For j = 1 To str_t.Length
                    If (dx.ToString = Mid(str_t, j, 1)) Then rzb = 1
                Next
                If rzb = 0 Then
                    If CheckBox620.Checked Then
                        D5x.Rows(i)(1) = D5x.Rows(i)(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub Btn_tp_he_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_he_release.Click
        S_5x_add_he(1)

    End Sub

    ''' <summary>
    ''' Groups five more checkboxes, Chk_cawr0 to Chk_cawr4, in index order for loop access.
    ''' </summary>
    Private Function F_5x_carc()
        Dim a(4) As CheckBox
        a(0) = Chk_cawr0
        a(1) = Chk_cawr1
        a(2) = Chk_cawr2
        a(3) = Chk_cawr3
        a(4) = Chk_cawr4
        Return a
    End Function

End Class
