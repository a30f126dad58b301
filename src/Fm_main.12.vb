' Filters the candidate rows of the D3xzi table, where column 0 holds a digit string and column 1
' a counter. Each mask group is a set of checkboxes whose captions are the accepted counts. A
' filter computes one count per row and keeps the row when that count equals any checked caption.
' Otherwise it removes the row or, when the group's companion checkbox is ticked, adds one to
' column 1. s_add_nums first collects co-occurrence rules as rows of Dgw_nums, and s_cal_gonums
' applies them together. Every filter walks D3xzi from the last row down, so a removal never
' shifts a row still waiting to be visited.
Imports System.Data.SqlClient

Partial Public Class Fm_main
    Inherits Form
#Region ">>数字掩码设置"
    '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒掩码▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
    Private Sub S_cal_cnums_da()
        ' Joins the captions of the checked boxes in the F_cnums_da group into one mask string,
        ' then counts how many characters in each row are digits above 4. Example: row "583" has 5
        ' and 8, a count of 2, so it survives mask "02" and fails mask "13". Each caption is
        ' compared as a single character, so a count of 10 or more can never match.
        Dim n, m As Integer
        Dim ls_len As Integer = 0
        Dim ls As String = ""
        For n = 0 To 3 Step 1
            If F_cnums_da(n).checked = True Then
                ls_len += 1
                ls = ls & F_cnums_da(n).text
            End If
        Next
        ' With nothing checked the mask is inactive, and every row is left untouched rather than
        ' removed.
        If ls_len = 0 Then Exit Sub
        ' Walking backward means removing row n leaves the indices of rows 0 to n-1 unchanged.
        For n = D3xzi.Rows.Count - 1 To 0 Step -1      '组数据行
            Dim ls_zu As String = D3xzi.Rows(n).Item(0)
            Dim ls_rec As Integer = 0
            Dim li_rec2 As Integer = 0
            For m = 1 To ls_zu.Length Step 1    '数据组
                ' Val turns a non-digit character into 0, so such a character is never counted as
                ' large.
                Dim li As Integer = Val(Mid(ls_zu, m, 1))
                If li > 4 Then
                    ls_rec += 1
                End If
            Next
            For m = 1 To ls.Length Step 1       '掩码
                If ls_rec.ToString = Mid(ls, m, 1) Then
                    li_rec2 += 1
                    Exit For
                End If
            Next
            ' li_rec2 stays 0 only when no mask character equals the count.
            If li_rec2 = 0 Then
                ' An unticked companion box discards the row; a ticked one keeps it and adds one
                ' failed condition to column 1.
                If CheckBox205.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(n))
                Else
                    D3xzi.Rows(n).Item(1) += 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All four boxes of the group run the same body, passing the group and its companion
    ''' CheckBox205 to S_ComSet_ChkRC.
    ''' </summary>
    Private Sub Chk_nums_sel_da0_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_da0.CheckedChanged
        S_ComSet_ChkRC(F_cnums_da, CheckBox205)
    End Sub
    Private Sub Chk_nums_sel_da1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_da1.CheckedChanged
        S_ComSet_ChkRC(F_cnums_da, CheckBox205)
    End Sub
    Private Sub Chk_nums_sel_da2_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_da2.CheckedChanged
        S_ComSet_ChkRC(F_cnums_da, CheckBox205)
    End Sub
    Private Sub Chk_nums_sel_da3_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_da3.CheckedChanged
        S_ComSet_ChkRC(F_cnums_da, CheckBox205)
    End Sub
    '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
    Private Function F_cnums_chuang()
        ' Each call builds a fresh array of the same four controls, and callers index the result
        ' directly, as in F_cnums_chuang(n).
        Dim arrs(3) As CheckBox
        arrs(0) = Chk_nums_sel_chang0
        arrs(1) = Chk_nums_sel_chang1
        arrs(2) = Chk_nums_sel_chang2
        arrs(3) = Chk_nums_sel_chang3
        Return arrs
    End Function
    Private Sub Btn_nums_cln_chang_Click(sender As Object, e As EventArgs) Handles Btn_nums_cln_chang.Click
        ' The caption doubles as state. "全" sends 1 to S_ComSet_Chk for the whole group and flips
        ' the caption to "清"; "清" sends 0 and flips it back.
        If Btn_nums_cln_chang.Text = "全" Then
            S_ComSet_Chk(F_cnums_chuang, 1, 1000, 1000)
            Btn_nums_cln_chang.Text = "清"
        ElseIf Btn_nums_cln_chang.Text = "清" Then
            S_ComSet_Chk(F_cnums_chuang, 0, 1000, 1000)
            Btn_nums_cln_chang.Text = "全"
        End If
    End Sub
    Private Sub S_cal_cnums_chuang()
        ' Compares each row with a digit segment taken from Dgw_d. F_bgstart supplies the
        ' segment's start position and length. The segment comes from the row just above the last
        ' Dgw_d row whose first cell equals Cmb_q.Text.
        Dim n, m As Integer
        Dim ls_len As Integer = 0
        '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
        Dim ls_start As Integer = F_bgstart(0)
        Dim ls_len_ As Integer = F_bgstart(1)
        '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
        Dim ls_q As String = ""
        Dim ls As String = ""
        Dim st_q As Integer = 0
        ' The search runs bottom-up, so when the period text appears more than once, the lowest
        ' matching row wins. If no row matches, st_q stays 0 and the check below exits.
        For n = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(n).Cells(0).Value = Cmb_q.Text Then
                st_q = n
                Exit For
            End If
        Next

        ' A match in the first row has no row above it, and a blank segment cell also ends the
        ' filter; in both cases D3xzi is left as is.
        If st_q - 1 >= 0 Then
            If Dgw_d.Rows(st_q - 1).Cells(1).Value.ToString <> Nothing Then
                ' After Exit For, n equals st_q, so n - 1 is the row above the match. Both the
                ' segment and each row pass through F_sortstr with mode 2 before they are
                ' compared.
                ls_q = F_sortstr(Mid(Dgw_d.Rows(n - 1).Cells(1).Value.ToString, ls_start, ls_len_), 2)
            Else : Exit Sub
            End If
        Else : Exit Sub
        End If
        For n = 0 To 3 Step 1
            If F_cnums_chuang(n).checked = True Then
                ls_len += 1
                ls = ls & F_cnums_chuang(n).text
            End If
        Next
        If ls_len = 0 Then Exit Sub
        For n = D3xzi.Rows.Count - 1 To 0 Step -1      '组数据行
            Dim ls_zu As String = F_sortstr(D3xzi.Rows(n).Item(0), 2)
            Dim li_rec As Integer = 0
            Dim li_rec2 As Integer = 0
            ' Every equal character pair is counted, so repeated digits add more than once.
            ' Example: segment "355" and row "15" give li_rec = 2, one for each 5 in the segment.
            For k = 1 To ls_q.Length Step 1 '期数
                For i = 1 To ls_zu.Length Step 1  '组
                    If Mid(ls_q, k, 1) = Mid(ls_zu, i, 1) Then li_rec += 1
                Next
            Next
            For m = 1 To ls.Length Step 1       '掩码
                If li_rec.ToString = Mid(ls, m, 1) Then
                    li_rec2 = 1
                    Exit For
                End If
            Next
            ' The row gets the same keep, remove or tally outcome as in the other masks, with
            ' CheckBox206 as the companion.
            If li_rec2 = 0 Then
                If CheckBox206.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(n))
                Else : D3xzi.Rows(n).Item(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub Chk_nums_sel_chuang0_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_chang0.CheckedChanged
        S_ComSet_ChkRC(F_cnums_chuang, CheckBox206)
    End Sub
    Private Sub Chk_nums_sel_chuang1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_chang1.CheckedChanged
        S_ComSet_ChkRC(F_cnums_chuang, CheckBox206)
    End Sub
    Private Sub Chk_nums_sel_chuang2_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_chang2.CheckedChanged
        S_ComSet_ChkRC(F_cnums_chuang, CheckBox206)
    End Sub
    Private Sub Chk_nums_sel_chuang3_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_chang3.CheckedChanged
        S_ComSet_ChkRC(F_cnums_chuang, CheckBox206)
    End Sub
    '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
    Private Function F_cnums_yy()
        Dim arrs(3) As CheckBox
        arrs(0) = Chk_nums_sel_sun0
        arrs(1) = Chk_nums_sel_sun1
        arrs(2) = Chk_nums_sel_sun2
        arrs(3) = Chk_nums_sel_sun3
        Return arrs
    End Function

    Private Sub Btn_nums_cln_sun_Click(sender As Object, e As EventArgs) Handles Btn_nums_cln_sun.Click
        If Btn_nums_cln_sun.Text = "全" Then
            S_ComSet_Chk(F_cnums_yy, 1, 1000, 1000)
            Btn_nums_cln_sun.Text = "清"
        ElseIf Btn_nums_cln_sun.Text = "清" Then
            S_ComSet_Chk(F_cnums_yy, 0, 1000, 1000)
            Btn_nums_cln_sun.Text = "全"
        End If
    End Sub
    Private Sub S_cal_cnums_yy()
        ' Counts the characters of each row that are 1, 2, 5, 8 or 9, then tests that count
        ' against the checked captions of F_cnums_yy. Example: "158" counts 3 and "047" counts 0.
        Dim n, m As Integer
        Dim ls_len As Integer = 0
        Dim ls As String = ""
        For n = 0 To 3 Step 1
            If F_cnums_yy(n).checked = True Then
                ls_len += 1
                ls = ls & F_cnums_yy(n).text
            End If
        Next
        If ls_len = 0 Then Exit Sub
        For n = D3xzi.Rows.Count - 1 To 0 Step -1      '组数据行
            Dim ls_zu As String = D3xzi.Rows(n).Item(0)
            Dim ls_rec As Integer = 0
            Dim li_rec2 As Integer = 0
            For m = 1 To ls_zu.Length Step 1    '数据组
                Dim li As String = Mid(ls_zu, m, 1)         '号码
                If li = "1" Or li = "2" Or li = "5" Or li = "8" Or li = "9" Then
                    ls_rec += 1   '记录个数
                End If
            Next
            For m = 1 To ls.Length Step 1       '掩码
                If ls_rec.ToString = Mid(ls, m, 1) Then
                    li_rec2 += 1
                    Exit For
                End If
            Next
            If li_rec2 = 0 Then
                ' CheckBox207 is the companion that switches removal to tallying for this mask.
                If CheckBox207.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(n))
                Else : D3xzi.Rows(n).Item(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub Chk_nums_sel_sun0_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_sun0.CheckedChanged
        S_ComSet_ChkRC(F_cnums_yy, CheckBox207)
    End Sub
    Private Sub Chk_nums_sel_sun1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_sun1.CheckedChanged
        S_ComSet_ChkRC(F_cnums_yy, CheckBox207)
    End Sub
    Private Sub Chk_nums_sel_sun2_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_sun2.CheckedChanged
        S_ComSet_ChkRC(F_cnums_yy, CheckBox207)
    End Sub
    Private Sub Chk_nums_sel_sun3_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_nums_sel_sun3.CheckedChanged
        S_ComSet_ChkRC(F_cnums_yy, CheckBox207)
    End Sub
    '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
    Private Function F_cnums_0()
        ' The order of controls here sets the order in which their captions join into the mask. It
        ' does not change the result, because each mask character is tested on its own.
        Dim arrs(3) As CheckBox
        arrs(0) = CheckBox556
        arrs(1) = CheckBox557
        arrs(2) = CheckBox555
        arrs(3) = CheckBox554
        Return arrs
    End Function
    Private Sub S_cal_cnums_0()
        ' Counts the digits divisible by three, so each 0, 3, 6 and 9 adds one; the character is
        ' converted implicitly for Mod. Example: "360" counts 3 and "147" counts 0.
        Dim n, m As Integer
        Dim ls_len As Integer = 0
        Dim ls As String = ""
        For n = 0 To 3 Step 1
            If F_cnums_0(n).checked = True Then
                ls_len += 1
                ls = ls & F_cnums_0(n).text
            End If
        Next
        If ls_len = 0 Then Exit Sub
        For n = D3xzi.Rows.Count - 1 To 0 Step -1      '组数据行
            Dim ls_zu As String = D3xzi.Rows(n).Item(0)
            Dim ls_rec As Integer = 0
            Dim li_rec2 As Integer = 0
            For m = 1 To ls_zu.Length Step 1    '数据组
                Dim li As String = Mid(ls_zu, m, 1)         '号码
                If li Mod 3 = 0 Then
                    ls_rec += 1   '记录个数
                End If
            Next
            For m = 1 To ls.Length Step 1       '掩码
                If ls_rec.ToString = Mid(ls, m, 1) Then
                    li_rec2 += 1
                    Exit For
                End If
            Next
            If li_rec2 = 0 Then
                ' CheckBox551 is the companion that switches removal to tallying for this mask.
                If CheckBox551.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(n))
                Else : D3xzi.Rows(n).Item(1) += 1
                End If
            End If
        Next
    End Sub
    '全清
    Private Sub Button184_Click(sender As Object, e As EventArgs) Handles Button184.Click
        If Button184.Text = "全" Then
            S_ComSet_Chk(F_cnums_0, 1, 1000, 1000)
            Button184.Text = "清"
        ElseIf Button184.Text = "清" Then
            S_ComSet_Chk(F_cnums_0, 0, 1000, 1000)
            Button184.Text = "全"
        End If
    End Sub
    Private Sub CheckBox556_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox556.CheckedChanged
        S_ComSet_ChkRC(F_cnums_0, CheckBox551)
    End Sub
    Private Sub CheckBox557_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox557.CheckedChanged
        S_ComSet_ChkRC(F_cnums_0, CheckBox551)
    End Sub
    Private Sub CheckBox555_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox555.CheckedChanged
        S_ComSet_ChkRC(F_cnums_0, CheckBox551)
    End Sub
    Private Sub CheckBox554_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox554.CheckedChanged
        S_ComSet_ChkRC(F_cnums_0, CheckBox551)
    End Sub
    '总清
    Private Sub Button186_Click(sender As Object, e As EventArgs) Handles Button186.Click
        ' Sends 0 to S_ComSet_Chk for all six mask groups in one click. Unlike the toggle buttons,
        ' it leaves their captions unchanged.
        S_ComSet_Chk(F_cnums_ji, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_zi, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_da, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_chuang, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_yy, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_0, 0, 1000, 1000)
    End Sub
#End Region
#Region ">>重群筛选"
    Private Function F_cnums_free()
        ' The captions of these ten boxes form the chosen digit string of a rule.
        Dim arrs(9) As CheckBox
        arrs(0) = chk_cnum0
        arrs(1) = chk_cnum1
        arrs(2) = chk_cnum2
        arrs(3) = chk_cnum3
        arrs(4) = chk_cnum4
        arrs(5) = chk_cnum5
        arrs(6) = chk_cnum6
        arrs(7) = chk_cnum7
        arrs(8) = chk_cnum8
        arrs(9) = chk_cnum9
        Return arrs
    End Function
    Private Function F_cnums_tongcu()
        ' These four boxes give the co-occurrence counts a rule accepts.
        Dim arrs(3) As CheckBox
        arrs(0) = Chk_go_0
        arrs(1) = Chk_go_1
        arrs(2) = Chk_go_2
        arrs(3) = Chk_go_3
        Return arrs
    End Function
    Private Function F_cnums_frc()
        ' These five boxes give how many rule hits s_cal_gonums lets a row have.
        Dim arrs(4) As CheckBox
        arrs(0) = CheckBox562
        arrs(1) = CheckBox561
        arrs(2) = CheckBox560
        arrs(3) = CheckBox559
        arrs(4) = CheckBox558
        Return arrs
    End Function
    Private Sub s_add_nums(ByVal s As Integer)
        ' Builds one rule from the current ticks: ls holds the chosen digits, ls_frc2 the accepted
        ' counts, and ls_frc3 the method, "D" or "K". With s = 0 the rule is appended; with s = 1
        ' it overwrites the selected row.
        Dim ls As String = ""       '选择的号码
        Dim ls_frc2 As String = ""  '频次
        Dim ls_frc3 As String = ""
        Dim n, m As Integer
        Dim ls_cg As String = ""
        '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
        '                     选择号码
        For n = 0 To 9
            If F_cnums_free(n).checked = True Then
                ls = ls & F_cnums_free(n).text
            End If
        Next
        '                       频次
        For n = 0 To 3 Step 1
            If F_cnums_tongcu(n).checked = True Then
                ls_frc2 = ls_frc2 & F_cnums_tongcu(n).text
            End If
        Next
        '                     过滤用法
        If Rad_num_del.Checked = True Then
            ls_frc3 = "D"
        ElseIf Rad_num_sv.Checked = True Then
            ls_frc3 = "K"
        End If
        '▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒▒
        If ls = Nothing Then S_MsgA("请在‘选择号码’项中至少勾选一个号码!") : Exit Sub
        If ls_frc2 = Nothing Then S_MsgA("请在‘同出个数’项中至少勾选一个!") : Exit Sub
        If ls_frc3 = "" Then S_MsgA("请选择一种‘过滤方式’!") : Exit Sub
        If s = 0 Then   '添加
            Dim ls2 As String = ""
            If Dgw_nums.RowCount > 0 Then   '已有数据
                For n = Dgw_nums.RowCount - 1 To 0 Step -1
                    ls2 = ""
                    ' Concatenates the cells from column 1 onward, skipping the sequence number in
                    ' column 0. The new rule is compared as its digits, counts and method joined
                    ' in that order.
                    For m = 1 To Dgw_nums.ColumnCount - 1 Step 1
                        ls2 = ls2 & Dgw_nums.Rows(n).Cells(m).Value
                    Next
                    If ls2 = ls & ls_frc2 & ls_frc3 Then
                        S_MsgA("已有相同设置,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            ' Column 0 gets the next sequence number, one past the current row count.
            Dgw_nums.Rows.Add(Dgw_nums.Rows.Count + 1, ls, ls_frc2, ls_frc3)
        ElseIf s = 1 Then   '替换
            If Dgw_nums.RowCount = 0 Then S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Exit Sub
            Dim st As Integer = -1
            ' If several rows are selected, the first one from the top is replaced.
            For n = 0 To Dgw_nums.RowCount - 1 Step 1
                If Dgw_nums.Rows(n).Selected = True Then
                    st = n
                    Exit For
                End If
            Next
            If st = -1 Then S_MsgA("请选择一个需要替换的行!") : Exit Sub
            Dgw_nums.Rows(st).Cells(1).Value = ls
            Dgw_nums.Rows(st).Cells(2).Value = ls_frc2
            Dgw_nums.Rows(st).Cells(3).Value = ls_frc3
        End If
        ' After either path, S_Delrepeat_dgw is run on the grid. CheckBox599 is then enabled only
        ' while at least one rule exists; with none, it is also unchecked.
        S_Delrepeat_dgw(Dgw_nums)
        If Dgw_nums.RowCount > 0 Then
            CheckBox599.Enabled = True
        Else : CheckBox599.Enabled = False : CheckBox599.Checked = False
        End If
    End Sub
    Private Sub s_cal_gonums()
        If Dgw_nums.RowCount = 0 Then Exit Sub
        ' Applies every Dgw_nums rule to each row, counting in li how many rules the row hits. A
        ' "D" rule is hit when the number of matching digit pairs is among its accepted counts,
        ' and a "K" rule when it is not. Example: a rule with digits "58", counts "12" and method
        ' D meets row "358"; there are 2 pairs, "2" is accepted, so li rises by 1.
        Dim n, m, k, f As Integer
        Dim str_rc As String = ""   '频次
        '需要筛选的组数据
        Dim str0 As String = ""
        ' Reads the tolerance list: the checked captions of F_cnums_frc, each one a number of rule
        ' hits a row may have.
        For n = 0 To F_cnums_frc.length - 1 Step 1
            If F_cnums_frc(n).checked = True Then
                str_rc = str_rc & F_cnums_frc(n).text
            End If
        Next
        For n = D3xzi.Rows.Count - 1 To 0 Step -1
            '替换后的组数据
            str0 = F_sortstr(D3xzi.Rows(n).Item(0), 2)
            Dim li As Integer = 0                       '记录组数据中符合的号码个数
            For m = 0 To Dgw_nums.RowCount - 1 Step 1            'frm中行
                Dim str1 As String = Dgw_nums.Rows(m).Cells(1).Value    '选择的号码
                Dim str2 As String = Dgw_nums.Rows(m).Cells(2).Value    '同出个数
                Dim load_str0 As String = Dgw_nums.Rows(m).Cells(3).Value   '过滤方式
                Dim li_2 As Integer = 0     '记录同出的相应个数
                Dim li_try As Integer = 0
                For k = 1 To str1.Length Step 1 '选择号码中的元素
                    ' Pairs are counted, so a digit repeated in the row or in the rule string
                    ' counts more than once.
                    For f = 1 To str0.Length Step 1
                        If Mid(str1, k, 1) = Mid(str0, f, 1) Then  '当数据串中有需要筛选的号码
                            li_2 += 1
                        End If
                    Next
                Next
                For k = 1 To str2.Length Step 1 '同出个数与是否存在个数列表中
                    If li_2.ToString = Mid(str2, k, 1) Then      '当有匹配的个数
                        li_try = 1
                        Exit For
                    End If
                Next
                If load_str0 = "D" Then     '当实用法为剔除时
                    If li_try = 1 Then
                        li += 1
                    End If
                ElseIf load_str0 = "K" Then
                    If li_try = 0 Then
                        li += 1
                    End If
                End If
            Next
            ' With no tolerance ticked, a single hit fails the row. Example: three rules of which
            ' one hits give li = 1, so the row is removed or tallied.
            If str_rc = Nothing Then    '只用一个频次时
                If li > 0 Then  '匹配个数大于0表示符合频次
                    ' A ticked CheckBox599 keeps the row and adds one to column 1; an unticked one
                    ' removes the row.
                    If CheckBox599.Checked = True Then      '删除时
                        D3xzi.Rows(n).Item(1) += 1
                    Else : D3xzi.Rows.Remove(D3xzi.Rows(n))      '删除
                    End If
                End If
            Else
                '有多个同出时
                Dim li_try As Integer = 0
                ' Otherwise the row fails unless li equals one of the ticked captions. Example: li
                ' = 2 fails with tolerance "01" and passes with "2".
                For m = 1 To str_rc.Length Step 1        '频次串
                    If li.ToString = Mid(str_rc, m, 1) Then  '当有匹配的个数
                        li_try = 1
                    End If
                Next
                If li_try = 0 Then  '不符合筛选中的频次
                    If CheckBox599.Checked = True Then      '删除时
                        D3xzi.Rows(n).Item(1) += 1
                    Else : D3xzi.Rows.Remove(D3xzi.Rows(n))      '删除
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub Btn_num_selcln_Click(sender As Object, e As EventArgs) Handles Btn_num_selcln.Click
        ' Toggles all ten digit boxes the same way the mask buttons toggle their groups.
        If Btn_num_selcln.Text = "全" Then
            S_ComSet_Chk(F_cnums_free, 1, 1000, 1000)
            Btn_num_selcln.Text = "清"
        ElseIf Btn_num_selcln.Text = "清" Then
            S_ComSet_Chk(F_cnums_free, 0, 1000, 1000)
            Btn_num_selcln.Text = "全"
        End If
    End Sub
    Private Sub Btn_go_cln_Click(sender As Object, e As EventArgs) Handles Btn_go_cln.Click
        If Btn_go_cln.Text = "全" Then
            S_ComSet_Chk(F_cnums_tongcu, 1, 1000, 1000)
            Btn_go_cln.Text = "清"
        ElseIf Btn_go_cln.Text = "清" Then
            S_ComSet_Chk(F_cnums_tongcu, 0, 1000, 1000)
            Btn_go_cln.Text = "全"
        End If
    End Sub
    Private Sub btn_cln_cnum_Click(sender As Object, e As EventArgs) Handles btn_cln_cnum.Click
        ' Resets the rule editor, clearing the digits, the counts and both method radios, so
        ' s_add_nums will ask for a method again.
        S_ComSet_Chk(F_cnums_free, 0, 1000, 1000)
        S_ComSet_Chk(F_cnums_tongcu, 0, 1000, 1000)
        Rad_num_sv.Checked = False
        Rad_num_del.Checked = False
    End Sub


    Private Sub Button185_Click(sender As Object, e As EventArgs) Handles Button185.Click
        ' Gives the same 全/清 toggle to the tolerance group that s_cal_gonums reads.
        If Button185.Text = "全" Then
            S_ComSet_Chk(F_cnums_frc, 1, 1000, 1000)
            Button185.Text = "清"
        ElseIf Button185.Text = "清" Then
            S_ComSet_Chk(F_cnums_frc, 0, 1000, 1000)
            Button185.Text = "全"
        End If
    End Sub
#End Region
End Class
