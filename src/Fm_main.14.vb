' Filters the rows of table D3xzi, whose column 0 holds a digit string and column 1 a counter, by
' categories the user ticks on the form. Each category group has a getter that returns its
' checkboxes as a new array. A classifier turns a number into a category code, and a row routine
' walks the table from last row to first and tests each checked box against that code. On any
' match the row is either removed or has column 1 incremented, depending on the group's companion
' checkbox. A filter leaves the table unchanged when no box in its group is checked; the 全/清
' buttons select or clear a whole group.
Partial Public Class Fm_main
    Inherits Form

    '1、两数：定位指形
    'F_xt_dzx 定位技：得到定位控件数组的函数
    Private Sub s_cal_dzx()
        Dim i, j, len As Integer
        Dim n As Integer
        Dim max_v As Integer
        Dim v_zh As String
        Dim c_v As Integer
        ' Holds the captions of the checked boxes; each row's pattern is compared with them as
        ' plain strings, so a box matches only if its text is built from 大, 中 and 小 in the same
        ' way as below.
        Dim checked_dzx As New Collection
        max_v = F_xt_dzx.length - 1
        n = 0
        ' n is only used to tell whether any box is checked.
        For i = 0 To max_v
            If F_xt_dzx(i).checked = True Then
                n = n + 1
                checked_dzx.Add(F_xt_dzx(i).text)
            End If
        Next

        ' With no box checked the filter leaves every row as it is.
        If n = 0 Then Exit Sub
        ' Walks from the last row to the first so removing row i does not shift the rows still to
        ' be visited.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            v_zh = ""
            c_v = 0
            len = D3xzi.Rows(i)(0).length
            ' Each character maps by digit value: 0–2 give 小, 3–6 give 中, 7–9 give 大; Val gives 0
            ' for a non-digit, which lands in 小. For "285" the pattern is 小大中. max_v is reused
            ' here to hold the digit.
            For j = 1 To len
                max_v = Val(Mid(D3xzi.Rows(i)(0), j, 1))
                If max_v > 6 Then
                    v_zh = v_zh & "大"
                ElseIf max_v < 3 Then
                    v_zh = v_zh & "小"
                Else
                    v_zh = v_zh & "中"
                End If
            Next
            ' c_v counts matching captions; any count above zero is handled the same way.
            max_v = checked_dzx.Count
            For j = 1 To max_v
                If v_zh = checked_dzx(j) Then c_v = c_v + 1
            Next
            If c_v > 0 Then
                ' With Chk_rc_dzx unchecked a matching row is deleted; when it is checked the row
                ' stays and column 1 is incremented, and the other filters in this class increment
                ' the same column.
                If Chk_rc_dzx.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Each tp_* handler makes the same call with the F_xt_dzx group and Chk_rc_dzx, so which box
    ''' changed does not affect the call.
    ''' </summary>
    Private Sub TP_ddd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_ddd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_ddz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_ddz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_ddx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_ddx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dzd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dzd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dzz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dzz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dzx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dzx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dxd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dxd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dxz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dxz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_dxx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_dxx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zdd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zdd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zdz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zdz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zdx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zdx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zzd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zzd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zzz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zzz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zzx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zzx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zxd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zxd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zxz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zxz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_zxx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_zxx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xdd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xdd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xdz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xdz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xdx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xdx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xzd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xzd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xzz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xzz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xzx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xzx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xxd_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xxd.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xxz_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xxz.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub TP_xxx_CheckedChanged(sender As Object, e As EventArgs) Handles tp_xxx.CheckedChanged
        S_ComSet_ChkRC(F_xt_dzx, Chk_rc_dzx)
    End Sub

    Private Sub Button242_Click(sender As Object, e As EventArgs) Handles Button242.Click
        ' Passes 0 for five groups, the same value the 全/清 buttons pass when they clear their
        ' group.
        S_ComSet_Chk(F_xt_dx, 0, 1000, 1000)
        S_ComSet_Chk(F_xt_jr, 0, 1000, 1000)
        S_ComSet_Chk(F_xt_zh, 0, 1000, 1000)
        S_ComSet_Chk(F_xt_012, 0, 1000, 1000)
        S_ComSet_Chk(F_xt_dzx, 0, 1000, 1000)
    End Sub

    '三数：直选指形
    Private Function F_type_zuxian()
        ' Declared without a return type, so the array comes back as Object and callers read it
        ' late-bound; a new array is built on each call.
        Dim t(2) As CheckBox
        t(0) = Chk_bz
        t(1) = Chk_zx3
        t(2) = Chk_zx6
        Return t
    End Function

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' The caption doubles as state: 全 checks the group (argument 1) and switches to 清; 清
        ' clears it (argument 0) and switches back; any other caption does nothing.
        If Me.Button17.Text = "全" Then
            S_ComSet_Chk(F_type_zuxian(), 1, 1000, 1000)
            Me.Button17.Text = "清"
        ElseIf Me.Button17.Text = "清" Then
            S_ComSet_Chk(F_type_zuxian(), 0, 1000, 1000)
            Me.Button17.Text = "全"
        End If
    End Sub

    Private Sub s_cal_z36()
        Dim i As Integer
        Dim v_zh As String
        Dim c_v As Integer
        ' Returns early when none of the three boxes is checked, leaving every row untouched.
        If Chk_bz.Checked = False And Chk_zx3.Checked = False And Chk_zx6.Checked = False Then Exit Sub
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            v_zh = D3xzi.Rows(i)(0)
            c_v = 0
            ' F_zx36 codes 1, 2 and 3 go with Chk_bz, Chk_zx3 and Chk_zx6; it is called again for
            ' each checked box.
            If Chk_bz.Checked = True And F_zx36(v_zh) = 1 Then c_v = c_v + 1
            If Chk_zx3.Checked = True And F_zx36(v_zh) = 2 Then c_v = c_v + 1
            If Chk_zx6.Checked = True And F_zx36(v_zh) = 3 Then c_v = c_v + 1
            If c_v > 0 Then
                ' CheckBox254 chooses between deleting and counting, in the same way as in
                ' s_cal_dzx.
                If CheckBox254.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next
    End Sub

    Private Sub Chk_zx3_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_zx3.CheckedChanged
        ' Both handlers pass this group together with CheckBox254.
        S_ComSet_ChkRC(F_type_zuxian(), CheckBox254)
    End Sub

    Private Sub Chk_zx6_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_zx6.CheckedChanged
        S_ComSet_ChkRC(F_type_zuxian(), CheckBox254)
    End Sub


    '三数：形状
    Private Function F_type_shape()
        Dim t(4) As CheckBox
        t(0) = Chk_aaa
        t(1) = Chk_aab
        t(2) = Chk_aba
        t(3) = Chk_abb
        t(4) = Chk_abc
        Return t
    End Function

    Private Function F_cal_shape(str As String)
        Dim n1, n2, n3 As String
        Dim t As Integer
        t = 0
        ' Compares the first three characters as strings: 0 when all are equal ("777"), 1 when
        ' only the first two are ("772"), 2 when only the first and third are ("727"), 3 when only
        ' the last two are ("277"), 4 when all differ ("123"). The branches exclude each other,
        ' and characters after the third are ignored. Mid returns an empty string past the end, so
        ' "7" yields 3.
        n1 = Mid(str, 1, 1)
        n2 = Mid(str, 2, 1)
        n3 = Mid(str, 3, 1)
        If n1 = n2 And n2 = n3 Then
            t = 0
        ElseIf n1 = n2 And (n1 <> n3 And n2 <> n3) Then
            t = 1
        ElseIf n1 = n3 And (n1 <> n2 And n2 <> n3) Then
            t = 2
        ElseIf n1 <> n2 And n1 <> n3 And n2 = n3 Then
            t = 3
        ElseIf n1 <> n2 And n1 <> n3 And n2 <> n3 Then
            t = 4
        End If
        Return t
    End Function


    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        ' Same caption toggle as Button17, applied to the shape group.
        If Me.Button48.Text = "全" Then
            S_ComSet_Chk(F_type_shape(), 1, 1000, 1000)
            Me.Button48.Text = "清"
        ElseIf Me.Button48.Text = "清" Then
            S_ComSet_Chk(F_type_shape(), 0, 1000, 1000)
            Me.Button48.Text = "全"
        End If
    End Sub

    Private Sub S_cal_shape()
        Dim i As Integer
        Dim max_v As Integer
        Dim v_zh As String
        Dim k As Integer
        Dim c_v As Integer
        k = 0
        ' F_type_shape is called again for each index, building a new array each time; k only
        ' records whether any shape box is checked.
        max_v = F_type_shape.length - 1
        For i = 0 To max_v
            If F_type_shape(i).checked = True Then
                k = k + 1
            End If
        Next

        If k = 0 Then Exit Sub
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            v_zh = D3xzi.Rows(i)(0)
            c_v = 0
            ' F_cal_shape returns a single code and each box tests a different code, so at most
            ' one test hits and c_v ends as 0 or 1.
            If Chk_aaa.Checked = True Then
                If F_cal_shape(v_zh) = 0 Then c_v = c_v + 1
            End If
            If Chk_aab.Checked = True Then
                If F_cal_shape(v_zh) = 1 Then c_v = c_v + 1
            End If
            If Chk_aba.Checked = True Then
                If F_cal_shape(v_zh) = 2 Then c_v = c_v + 1
            End If
            If Chk_abb.Checked = True Then
                If F_cal_shape(v_zh) = 3 Then c_v = c_v + 1
            End If
            If Chk_abc.Checked = True Then
                If F_cal_shape(v_zh) = 4 Then c_v = c_v + 1
            End If
            If c_v > 0 Then
                ' CheckBox286 picks between deleting and counting for the shape filter.
                If CheckBox286.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next

    End Sub

    Private Sub Chk_aaa_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_aaa.CheckedChanged
        ' Each shape handler passes the shape group with CheckBox286.
        S_ComSet_ChkRC(F_type_shape(), CheckBox286)
    End Sub

    Private Sub Chk_aab_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_aab.CheckedChanged
        S_ComSet_ChkRC(F_type_shape(), CheckBox286)
    End Sub

    Private Sub Chk_aba_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_aba.CheckedChanged
        S_ComSet_ChkRC(F_type_shape(), CheckBox286)
    End Sub

    Private Sub Chk_abb_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_abb.CheckedChanged
        S_ComSet_ChkRC(F_type_shape(), CheckBox286)
    End Sub

    Private Sub Chk_abc_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_abc.CheckedChanged
        S_ComSet_ChkRC(F_type_shape(), CheckBox286)
    End Sub

    '三数：关联
    Private Function F_type_link()
        Dim t(5) As CheckBox
        t(0) = chk_lk_no
        t(1) = chk_lk_sx3
        t(2) = chk_lk_z32
        t(3) = chk_lk_bs2
        t(4) = chk_lk_sg2
        t(5) = chk_lk_bg2
        Return t
    End Function

    Public Function F_cal_link(str As String)
        Dim i, j As Integer
        Dim g11, g12, g13 As Integer

        ' g11, g12 and g13 are the absolute digit differences of positions 1–2, 2–3 and 1–3.
        g11 = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 2, 1)))
        g12 = Math.Abs(Val(Mid(str, 2, 1)) - Val(Mid(str, 3, 1)))
        g13 = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 3, 1)))
        Dim t, m As Integer
        Dim r As Integer
        Dim a(9) As Integer
        m = 0
        t = 0
        r = 0
        ' a marks which digits 0–9 occur and t counts the distinct ones; Val of one character lies
        ' in 0–9, so the index stays in bounds.
        For i = 1 To str.Length
            j = Val(Mid(str, i, 1))
            a(j) = 1
        Next
        For i = 0 To a.Length - 1
            If a(i) = 1 Then t = t + 1
        Next
        ' The i < j test makes the two loops visit each pair of positions once; m counts pairs
        ' whose digits differ by 1 or by 9, so 0 and 9 count as neighbours.
        For i = 1 To str.Length - 1
            For j = 2 To str.Length
                If i < j Then
                    Dim v1 As Integer
                    v1 = Math.Abs(Val(Mid(str, i, 1)) - Val(Mid(str, j, 1)))
                    If v1 = 1 Or v1 = 9 Then
                        m = m + 1
                    End If
                End If
            Next
        Next
        ' Codes: one distinct digit gives 0; two distinct with m = 2 gives 1 ("343"); three
        ' distinct with one neighbour pair gives 2 for positions 1–2 ("125"), 3 for 2–3 ("512")
        ' and 4 for 1–3 ("152"); three distinct with two pairs gives 5 ("123", "901"). Other
        ' inputs such as "335" or "159" stay 0. Three distinct digits cannot form three neighbour
        ' pairs.
        If t = 1 Then
            r = 0
        ElseIf t = 2 Then
            If m = 2 Then
                r = 1
            End If
        ElseIf t = 3 Then
            If m = 1 Then
                If g11 = 1 Or g11 = 9 Then
                    r = 2
                ElseIf g12 = 1 Or g12 = 9 Then
                    r = 3
                ElseIf g13 = 1 Or g13 = 9 Then
                    r = 4
                End If
            ElseIf m = 2 Then
                r = 5
            End If
        End If
        Return r
    End Function

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' Same caption toggle, applied to the link group.
        If Me.Button36.Text = "全" Then
            S_ComSet_Chk(F_type_link(), 1, 1000, 1000)
            Me.Button36.Text = "清"
        ElseIf Me.Button36.Text = "清" Then
            S_ComSet_Chk(F_type_link(), 0, 1000, 1000)
            Me.Button36.Text = "全"
        End If
    End Sub

    Private Sub s_cal_link()
        Dim i, j As Integer
        Dim max_v As Integer
        Dim v_zh As String
        Dim k As Integer
        Dim c_v As Integer
        k = 0
        ' k only records whether any link box is checked; F_type_link is rebuilt on each call.
        max_v = F_type_link.length - 1
        For i = 0 To max_v
            If F_type_link(i).checked = True Then
                k = k + 1
            End If
        Next

        If k = 0 Then Exit Sub
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            v_zh = D3xzi.Rows(i)(0)
            c_v = 0
            ' Box-to-code pairs: chk_lk_no 0, chk_lk_z32 1, chk_lk_bs2 2, chk_lk_sg2 3, chk_lk_bg2
            ' 4, chk_lk_sx3 5. The tests run in a different order from F_type_link, but each code
            ' is tested once, so c_v is 0 or 1.
            If chk_lk_no.Checked = True Then
                If F_cal_link(v_zh) = 0 Then c_v = c_v + 1
            End If
            If chk_lk_sx3.Checked = True Then
                If F_cal_link(v_zh) = 5 Then c_v = c_v + 1
            End If
            If chk_lk_bs2.Checked = True Then
                If F_cal_link(v_zh) = 2 Then c_v = c_v + 1
            End If
            If chk_lk_sg2.Checked = True Then
                If F_cal_link(v_zh) = 3 Then c_v = c_v + 1
            End If
            If chk_lk_bg2.Checked = True Then
                If F_cal_link(v_zh) = 4 Then c_v = c_v + 1
            End If
            If chk_lk_z32.Checked = True Then
                If F_cal_link(v_zh) = 1 Then c_v = c_v + 1
            End If
            If c_v > 0 Then
                ' CheckBox252 picks between deleting and counting for the link filter.
                If CheckBox252.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next

    End Sub

    Private Sub chk_lk_no_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_no.CheckedChanged
        ' Each link handler passes the link group with CheckBox252.
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    Private Sub chk_lk_sx3_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_sx3.CheckedChanged
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    Private Sub chk_lk_z32_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_z32.CheckedChanged
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    Private Sub chk_lk_bs2_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_bs2.CheckedChanged
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    Private Sub chk_lk_sg2_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_sg2.CheckedChanged
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    Private Sub chk_lk_bg2_CheckedChanged(sender As Object, e As EventArgs) Handles chk_lk_bg2.CheckedChanged
        S_ComSet_ChkRC(F_type_link(), CheckBox252)
    End Sub

    '三数：升降
    Private Function F_type_updn()
        Dim t(5) As CheckBox
        t(0) = Chk_up
        t(1) = chk_down
        t(2) = chk_ao
        t(3) = chk_tu
        t(4) = chk_pin
        t(5) = chk_pian
        Return t
    End Function

    Public Function F_cal_updn(str As String)
        '拆分
        Dim i, a1, a2, a3, t As Integer
        Dim r As Integer
        Dim n As Integer
        r = 0
        t = 0
        ' a1 to a3 are the first three digits, used only for the ordering tests below.
        a1 = Val(Mid(str, 1, 1))
        a2 = Val(Mid(str, 2, 1))
        a3 = Val(Mid(str, 3, 1))

        Dim a(9) As Integer
        ' Counts distinct digits in the same way as F_cal_link; an empty string gives t = 0 and so
        ' code 0.
        For i = 1 To str.Length
            n = Val(Mid(str, i, 1))
            a(n) = 1
        Next
        For i = 0 To 9
            If a(i) = 1 Then t = t + 1
        Next
        ' One distinct digit returns 0; two distinct return 5 whatever their order, so "334" and
        ' "434" both give 5.
        If t = 1 Then
            r = 0           '豹子
            Return r
        ElseIf t = 2 Then
            r = 5           '对子
            Return r
        ElseIf t = 3 Then
            ' For three distinct digits: rising "159" gives 1, falling "951" gives 2, middle
            ' lowest "519" gives 3, middle highest "192" gives 4. These four tests cover all six
            ' orderings, so no such input falls through to 0; the a1 < a3 test follows from the
            ' first two.
            If a1 < a2 And a2 < a3 And a1 < a3 Then
                r = 1           '升
            ElseIf a1 > a2 And a2 > a3 Then
                r = 2           '降
            ElseIf a1 > a2 And a3 > a2 Then
                r = 3           '凹
            ElseIf a2 > a1 And a2 > a3 Then
                r = 4           '凸
            End If
        End If
        Return r
    End Function

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        If Me.Button37.Text = "全" Then
            ' Same caption toggle, applied to the rise/fall group.
            S_ComSet_Chk(F_type_updn(), 1, 1000, 1000)
            Me.Button37.Text = "清"
        ElseIf Me.Button37.Text = "清" Then
            S_ComSet_Chk(F_type_updn(), 0, 1000, 1000)
            Me.Button37.Text = "全"
        End If
    End Sub

    Private Sub s_cal_risedrop()
        Dim i As Integer
        Dim max_v As Integer
        Dim v_zh As String
        Dim k As Integer
        Dim c_v As Integer
        k = 0
        ' k only records whether any box in the rise/fall group is checked.
        max_v = F_type_updn.length - 1
        For i = 0 To max_v
            If F_type_updn(i).checked = True Then
                k = k + 1
            End If
        Next
        If k = 0 Then Exit Sub
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            v_zh = D3xzi.Rows(i)(0)
            c_v = 0
            ' Box-to-code pairs: chk_pin 0, Chk_up 1, chk_down 2, chk_ao 3, chk_tu 4, chk_pian 5.
            ' These differ from the array positions in F_type_updn, where chk_pin is at index 4.
            ' At most one test can hit.
            If chk_pin.Checked = True Then
                If F_cal_updn(v_zh) = 0 Then c_v = c_v + 1
            End If
            If Chk_up.Checked = True Then
                If F_cal_updn(v_zh) = 1 Then c_v = c_v + 1
            End If
            If chk_down.Checked = True Then
                If F_cal_updn(v_zh) = 2 Then c_v = c_v + 1
            End If
            If chk_ao.Checked = True Then
                If F_cal_updn(v_zh) = 3 Then c_v = c_v + 1
            End If
            If chk_tu.Checked = True Then
                If F_cal_updn(v_zh) = 4 Then c_v = c_v + 1
            End If
            If chk_pian.Checked = True Then
                If F_cal_updn(v_zh) = 5 Then c_v = c_v + 1
            End If

            If c_v > 0 Then
                ' CheckBox253 picks between deleting and counting for this filter.
                If CheckBox253.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next
    End Sub

    Private Sub Chk_up_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_up.CheckedChanged
        ' Each rise/fall handler passes this group with CheckBox253.
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    Private Sub chk_down_bg2_CheckedChanged(sender As Object, e As EventArgs) Handles chk_down.CheckedChanged
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    Private Sub chk_ao_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ao.CheckedChanged
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    Private Sub chk_tu_CheckedChanged(sender As Object, e As EventArgs) Handles chk_tu.CheckedChanged
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    Private Sub chk_pin_CheckedChanged(sender As Object, e As EventArgs) Handles chk_pin.CheckedChanged
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    Private Sub chk_pian_CheckedChanged(sender As Object, e As EventArgs) Handles chk_pian.CheckedChanged
        S_ComSet_ChkRC(F_type_updn(), CheckBox253)
    End Sub

    '三数：区间
    Private Function F_type_qu()
        ' Returns Chk_aq to Chk_eq in this order as a new Object-typed array on each call, in the
        ' same way as the other group getters.
        Dim t(4) As CheckBox
        t(0) = Chk_aq
        t(1) = Chk_bq
        t(2) = Chk_cq
        t(3) = Chk_dq
        t(4) = Chk_eq
        Return t
    End Function

End Class
