' Filters the rows of the D3xzi table by digit rules chosen through groups of check boxes on this
' form. Each group is built on demand as a CheckBox array by a function (F_ck_3xkuad, F_ck_jw,
' F_2m_bs, F_2m_sg). That array's index order is shared by the caption-toggle buttons, the per-box
' CheckedChanged handlers and the S_cal_ routines that read it. Each S_cal_ routine collects the
' texts of the checked boxes and walks D3xzi from the last row to the first, testing the value in
' column 0. For each matching row it either removes the row or adds 1 to column 1, depending on a
' companion check box. Button245 clears six groups at once.
Imports System.Data.OleDb

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new ten-element CheckBox array on every call. It has no declared return type, so
    ''' the result comes back as Object and expressions such as F_ck_3xkuad(i).checked are late
    ''' bound and rebuild the array each time they index it. Reordering the entries changes only the
    ''' order in which S_cal_ck_3xkuad joins the texts, not which rows match.
    ''' </summary>
    Private Function F_ck_3xkuad()
        Dim Z_team(9) As CheckBox
        Z_team(0) = CheckBox137
        Z_team(1) = CheckBox153
        Z_team(2) = CheckBox154
        Z_team(3) = CheckBox140
        Z_team(4) = CheckBox138
        Z_team(5) = CheckBox139
        Z_team(6) = CheckBox141
        Z_team(7) = CheckBox155
        Z_team(8) = CheckBox142
        Z_team(9) = CheckBox156
        F_ck_3xkuad = Z_team
    End Function

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' The caption doubles as the button's state. 全 sends 1 for the group and flips the caption
        ' to 清; 清 sends 0 and flips it back. A caption that is neither leaves both the group and
        ' the caption unchanged.
        If Button12.Text = "全" Then
            KFun.S_ComSet_Chk(F_ck_3xkuad, 1, 1000, 1000)
            Button12.Text = "清"
        ElseIf Button12.Text = "清" Then
            KFun.S_ComSet_Chk(F_ck_3xkuad, 0, 1000, 1000)
            Button12.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Removes or tallies D3xzi rows by the value KFun.F_Kuadu returns for column 0 with argument
    ''' 2. The checked boxes' texts are joined into one string, and each character is compared with
    ''' that value's text, so only a one-character value can ever match. For example, checked texts
    ''' 0 and 5 give "05", and a row whose F_Kuadu result is 5 matches at the second character.
    ''' </summary>
    Private Sub S_cal_ck_3xkuad()
        Dim i, j, k As Integer
        Dim t_str As String
        t_str = ""
        For i = 0 To 9
            If F_ck_3xkuad(i).checked = True Then
                t_str = t_str & F_ck_3xkuad(i).text
            End If

        Next

        ' With no box checked nothing could match, so the row walk is skipped and the table stays
        ' as it is.
        If t_str = "" Then Exit Sub

        ' Walks from the last row to the first so that removing row i does not shift rows still to
        ' be visited. A forward loop would skip the row after each removal and would run past the
        ' shrinking count.
        For i = D3xzi.Rows.Count() - 1 To 0 Step -1

            Dim t_wz As Integer
            Dim t_kuad As Integer
            t_wz = 0
            t_kuad = KFun.F_Kuadu(D3xzi.Rows(i).Item(0), 2)
            For k = 1 To t_str.Length
                ' Mid(t_str, k, 1) is the k-th character counted from 1, which is why k runs from
                ' 1 to the string's length.
                If t_kuad.ToString = Mid(t_str, k, 1) Then
                    ' A text repeated among the checked boxes is counted once per occurrence, but
                    ' only whether t_wz is above zero is used below.
                    t_wz = t_wz + 1

                End If
            Next

            ' CheckBox266 picks the action for a matching row. Unchecked removes the row; checked
            ' keeps it and adds 1 to column 1, so column 1 totals the hits from every routine here
            ' that does the same. Rows that do not match are never changed.
            If t_wz > 0 Then
                If Not (CheckBox266.Checked) Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i).Item(1) = D3xzi.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Every box in the F_ck_3xkuad group has a handler identical to this one, passing the whole
    ''' group and CheckBox266 to KFun.S_ComSet_ChkRC. A box added to the group needs its own handler
    ''' like this to get the same call.
    ''' </summary>
    Private Sub CheckBox137_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox137.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox153_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox153.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox154_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox154.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox140_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox140.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox138_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox138.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox139_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox139.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox141_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox141.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox155_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox155.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    Private Sub CheckBox142_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox142.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    ''' <summary>
    ''' Handler for the box at index 9 of F_ck_3xkuad, the last of the ten.
    ''' </summary>
    Private Sub CheckBox156_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox156.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_3xkuad, CheckBox266)
    End Sub

    ''' <summary>
    ''' Same pattern as F_ck_3xkuad for a second ten-box group, returned fresh as a late-bound
    ''' Object on each call. Button9 and S_cal_ck_jw index it, and CheckBox166 is its companion box.
    ''' </summary>
    Private Function F_ck_jw()
        Dim Z_team(9) As CheckBox
        Z_team(0) = CheckBox158
        Z_team(1) = CheckBox157
        Z_team(2) = CheckBox159
        Z_team(3) = CheckBox136
        Z_team(4) = CheckBox135
        Z_team(5) = CheckBox165
        Z_team(6) = CheckBox164
        Z_team(7) = CheckBox163
        Z_team(8) = CheckBox162
        Z_team(9) = CheckBox160

        F_ck_jw = Z_team
    End Function

    ''' <summary>
    ''' Same caption-driven toggle as Button12, applied to the F_ck_jw group.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Button9.Text = "全" Then
            KFun.S_ComSet_Chk(F_ck_jw, 1, 1000, 1000)
            Button9.Text = "清"
        ElseIf Button9.Text = "清" Then
            KFun.S_ComSet_Chk(F_ck_jw, 0, 1000, 1000)
            Button9.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Matches a row on the last digit of the sum of the pairwise products of the first three
    ''' characters of column 0, each read as a number with Val. The checked boxes' texts are
    ''' gathered into one string, as in S_cal_ck_3xkuad.
    ''' </summary>
    Private Sub S_cal_ck_jw()
        Dim i, j, k As Integer
        Dim t_str As String
        t_str = ""
        ' The fixed bound 9 ties this loop to the ten boxes that F_ck_jw returns.
        For i = 0 To 9
            If F_ck_jw(i).checked = True Then
                t_str = t_str & F_ck_jw(i).text
            End If

        Next

        If t_str = "" Then Exit Sub

        For i = D3xzi.Rows.Count() - 1 To 0 Step -1

            Dim t_wz As Integer
            Dim t_kuad As String
            t_wz = 0
            t_kuad = D3xzi.Rows(i).Item(0)
            Dim t_num As Integer
            ' For digits a, b and c the sum is a*b + b*c + a*c; for example, "347" gives 12 + 28 +
            ' 21 = 61. If column 0 is shorter than three characters, Mid returns an empty string,
            ' which Val reads as 0, so a missing digit adds nothing.
            t_num = Val(Mid(t_kuad, 1, 1)) * Val(Mid(t_kuad, 2, 1)) + Val(Mid(t_kuad, 2, 1)) * Val(Mid(t_kuad, 3, 1)) + Val(Mid(t_kuad, 1, 1)) * Val(Mid(t_kuad, 3, 1))
            ' Keeps the units digit: 61 - Int(6.1)*10 = 61 - 60 = 1. Each Val of a single
            ' character is between 0 and 9, so the sum is never negative, this equals t_num Mod
            ' 10, and the result is a single character from 0 to 9.
            t_num = t_num - Int(t_num / 10) * 10
            ' Stops at the first checked text equal to that digit, so t_wz is either 0 or 1 here.
            For k = 1 To t_str.Length

                If t_num.ToString = Mid(t_str, k, 1) Then
                    t_wz = t_wz + 1
                    Exit For

                End If
            Next

            If t_wz > 0 Then
                ' CheckBox166 plays the same remove-or-count role for this group that CheckBox266
                ' plays for F_ck_3xkuad. Unchecked deletes the row; checked adds 1 to column 1.
                If Not (CheckBox166.Checked) Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))

                Else
                    D3xzi.Rows(i).Item(1) = D3xzi.Rows(i).Item(1) + 1

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each of the ten F_ck_jw boxes forwards the group and CheckBox166 to KFun.S_ComSet_ChkRC, the
    ''' same companion box that S_cal_ck_jw reads.
    ''' </summary>
    Private Sub CheckBox158_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox158.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox157_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox157.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox159_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox159.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox136_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox136.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox135_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox135.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox165_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox165.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox164_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox164.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox163_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox163.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox162_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox162.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    Private Sub CheckBox160_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox160.CheckedChanged
        KFun.S_ComSet_ChkRC(F_ck_jw, CheckBox166)
    End Sub

    ''' <summary>
    ''' Sends 0 to KFun.S_ComSet_Chk for six check-box groups, including F_ck_3xkuad and F_ck_jw.
    ''' Only the groups are passed on; the toggle buttons' captions keep whatever they read, and the
    ''' next click on one acts on that caption.
    ''' </summary>
    Private Sub Button245_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button245.Click
        '''''结转     
        Dim i As Integer
        KFun.S_ComSet_Chk(F_ck_anyca, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_ck_bsca, 0, 1000, 1000)

        KFun.S_ComSet_Chk(F_ck_sgca, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_ck_bgca, 0, 1000, 1000)

        KFun.S_ComSet_Chk(F_ck_3xkuad, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_ck_jw, 0, 1000, 1000)
    End Sub
    ''' <summary>
    ''' Returns 55 boxes whose names end in a digit pair with the first digit not above the second:
    ''' 00 to 09, 11 to 19, and so on down to 99, giving 10 + 9 + ... + 1 = 55 entries. S_cal_2m_bs
    ''' matches on the controls' text, not their names.
    ''' </summary>
    Private Function F_2m_bs()
        Dim Z_team(54) As CheckBox

        Z_team(0) = TP_dwzx_all_00
        Z_team(1) = TP_dwzx_all_01
        Z_team(2) = TP_dwzx_all_02
        Z_team(3) = TP_dwzx_all_03
        Z_team(4) = TP_dwzx_all_04
        Z_team(5) = TP_dwzx_all_05
        Z_team(6) = TP_dwzx_all_06
        Z_team(7) = TP_dwzx_all_07
        Z_team(8) = TP_dwzx_all_08
        Z_team(9) = TP_dwzx_all_09
        ' Names jump from 09 to 11, and each later run starts at a doubled digit, so no pair
        ' appears again in reverse. S_cal_2m_bs tests both digit orders, which covers the reversed
        ' pairs.
        Z_team(10) = TP_dwzx_all_11
        Z_team(11) = TP_dwzx_all_12
        Z_team(12) = TP_dwzx_all_13
        Z_team(13) = TP_dwzx_all_14
        Z_team(14) = TP_dwzx_all_15
        Z_team(15) = TP_dwzx_all_16
        Z_team(16) = TP_dwzx_all_17
        Z_team(17) = TP_dwzx_all_18
        Z_team(18) = TP_dwzx_all_19
        Z_team(19) = TP_dwzx_all_22
        Z_team(20) = TP_dwzx_all_23
        Z_team(21) = TP_dwzx_all_24
        Z_team(22) = TP_dwzx_all_25
        Z_team(23) = TP_dwzx_all_26
        Z_team(24) = TP_dwzx_all_27
        Z_team(25) = TP_dwzx_all_28
        Z_team(26) = TP_dwzx_all_29
        Z_team(27) = TP_dwzx_all_33
        Z_team(28) = TP_dwzx_all_34
        Z_team(29) = TP_dwzx_all_35
        Z_team(30) = TP_dwzx_all_36
        Z_team(31) = TP_dwzx_all_37
        Z_team(32) = TP_dwzx_all_38
        Z_team(33) = TP_dwzx_all_39
        Z_team(34) = TP_dwzx_all_44
        Z_team(35) = TP_dwzx_all_45
        Z_team(36) = TP_dwzx_all_46
        Z_team(37) = TP_dwzx_all_47
        Z_team(38) = TP_dwzx_all_48
        Z_team(39) = TP_dwzx_all_49
        Z_team(40) = TP_dwzx_all_55
        Z_team(41) = TP_dwzx_all_56
        Z_team(42) = TP_dwzx_all_57
        Z_team(43) = TP_dwzx_all_58
        Z_team(44) = TP_dwzx_all_59
        Z_team(45) = TP_dwzx_all_66
        Z_team(46) = TP_dwzx_all_67
        Z_team(47) = TP_dwzx_all_68
        Z_team(48) = TP_dwzx_all_69
        Z_team(49) = TP_dwzx_all_77
        Z_team(50) = TP_dwzx_all_78
        Z_team(51) = TP_dwzx_all_79
        Z_team(52) = TP_dwzx_all_88
        Z_team(53) = TP_dwzx_all_89
        Z_team(54) = TP_dwzx_all_99

        F_2m_bs = Z_team
    End Function
    ''' <summary>
    ''' Caption toggle as in Button12, applied to all 55 boxes from F_2m_bs.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If Button14.Text = "全" Then
            KFun.S_ComSet_Chk(F_2m_bs, 1, 1000, 1000)
            Button14.Text = "清"
        ElseIf Button14.Text = "清" Then
            KFun.S_ComSet_Chk(F_2m_bs, 0, 1000, 1000)
            Button14.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Matches a row when the first two characters of column 0, read in either order, equal the
    ''' text of any checked F_2m_bs box. CheckBox267 then chooses between removing the row and
    ''' adding 1 to column 1.
    ''' </summary>
    Private Sub S_cal_2m_bs()
        ' T_7_bs is a Visual Basic Collection, which is indexed from 1, so the matching loop below
        ' runs from 1 to Count.
        Dim T_7_bs As New Collection
        Dim i, j, k As Integer

        ' F_2m_bs is called once for the bound and again for each index. length is resolved late
        ' on the returned array and gives 55, so the loop covers indexes 0 to 54.
        For i = 0 To F_2m_bs.length - 1
            If F_2m_bs(i).checked = True Then
                T_7_bs.Add(F_2m_bs(i).text)

            End If

        Next

        ' With nothing checked there is nothing to match, so the rows are left as they are.
        If T_7_bs.Count < 1 Then Exit Sub


        For i = D3xzi.Rows.Count() - 1 To 0 Step -1
            Dim t_wz As Integer
            Dim t_kuad As String
            Dim t_kuad1 As String
            Dim t_kuad2 As String
            t_wz = 0
            t_kuad = D3xzi.Rows(i).Item(0)
            ' For "385", t_kuad1 is "38" and t_kuad2 is "83", so a checked text of either "38" or
            ' "83" matches. The third character plays no part in this test.
            t_kuad1 = Mid(t_kuad, 1, 2)
            t_kuad2 = Mid(t_kuad, 2, 1) & Mid(t_kuad, 1, 1)

            For k = 1 To T_7_bs.Count
                ' Or evaluates both comparisons every time. The first checked text that equals
                ' either order sets t_wz to 1 and ends the scan.
                If t_kuad1 = T_7_bs(k) Or t_kuad2 = T_7_bs(k) Then
                    t_wz = 1
                    Exit For

                End If
            Next

            If t_wz > 0 Then

                ' Unchecked CheckBox267 deletes the matching row; checked keeps it and adds 1 to
                ' column 1.
                If Not (CheckBox267.Checked) Then

                    D3xzi.Rows.Remove(D3xzi.Rows(i))

                Else

                    D3xzi.Rows(i).Item(1) = D3xzi.Rows(i).Item(1) + 1

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All 55 F_2m_bs boxes have a handler with this body, passing the group with CheckBox267, the
    ''' same companion box that S_cal_2m_bs reads.
    ''' </summary>
    Private Sub TP_dwzx_all_00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_00.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_01.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_02.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_03.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_04.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_05.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_06.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_07.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_08.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_09.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_11.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_12.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_13.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_14.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_15.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_16.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_17.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_18.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_19.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_22.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_23.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_24.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_25.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_26.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_27.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_28.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_29.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_33.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_34.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_35.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_36.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_37.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_38.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_39.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_44_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_44.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_45_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_45.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_46_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_46.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_47.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_48_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_48.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_49_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_49.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_55_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_55.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_56_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_56.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_57_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_57.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_58_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_58.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_59_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_59.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_66.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_67.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_68_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_68.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_69_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_69.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_77_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_77.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_78_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_78.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_79_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_79.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_88_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_88.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    Private Sub TP_dwzx_all_89_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_89.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    ''' <summary>
    ''' Handler for the box at index 54 of F_2m_bs, the last entry in the group.
    ''' </summary>
    Private Sub TP_dwzx_all_99_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_dwzx_all_99.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bs, CheckBox267)
    End Sub

    ''' <summary>
    ''' Another 55-box group, listed in an order that does not follow the controls' numbering. The
    ''' index order here is the order in which Button15 hands the boxes to KFun.S_ComSet_Chk.
    ''' </summary>
    Private Function F_2m_sg()
        Dim Z_team(54) As CheckBox
        Z_team(0) = CheckBox112
        Z_team(1) = CheckBox34
        Z_team(2) = CheckBox26
        Z_team(3) = CheckBox36
        Z_team(4) = CheckBox40
        Z_team(5) = CheckBox10
        Z_team(6) = CheckBox8
        Z_team(7) = CheckBox22
        Z_team(8) = CheckBox38
        Z_team(9) = CheckBox30
        Z_team(10) = CheckBox24
        Z_team(11) = CheckBox12
        Z_team(12) = CheckBox4
        Z_team(13) = CheckBox16
        Z_team(14) = CheckBox32
        Z_team(15) = CheckBox18
        Z_team(16) = CheckBox14
        Z_team(17) = CheckBox3
        Z_team(18) = CheckBox28
        Z_team(19) = CheckBox6
        Z_team(20) = CheckBox20
        Z_team(21) = CheckBox37
        Z_team(22) = CheckBox39
        Z_team(23) = CheckBox50
        Z_team(24) = CheckBox41
        Z_team(25) = CheckBox49
        Z_team(26) = CheckBox29
        Z_team(27) = CheckBox43
        Z_team(28) = CheckBox31
        Z_team(29) = CheckBox33
        Z_team(30) = CheckBox54
        Z_team(31) = CheckBox48
        Z_team(32) = CheckBox44
        Z_team(33) = CheckBox53
        Z_team(34) = CheckBox45
        Z_team(35) = CheckBox55
        Z_team(36) = CheckBox52
        Z_team(37) = CheckBox51
        Z_team(38) = CheckBox47
        Z_team(39) = CheckBox27
        Z_team(40) = CheckBox35
        Z_team(41) = CheckBox42
        Z_team(42) = CheckBox46
        Z_team(43) = CheckBox5
        Z_team(44) = CheckBox13
        Z_team(45) = CheckBox9
        Z_team(46) = CheckBox17
        Z_team(47) = CheckBox15
        Z_team(48) = CheckBox21
        Z_team(49) = CheckBox25
        Z_team(50) = CheckBox2
        Z_team(51) = CheckBox11
        Z_team(52) = CheckBox19
        Z_team(53) = CheckBox7
        Z_team(54) = CheckBox23

        F_2m_sg = Z_team
    End Function
    ''' <summary>
    ''' Caption toggle as in Button12, applied to the 55 boxes from F_2m_sg: 全 sends 1, 清 sends 0,
    ''' and the caption flips after each.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If Button15.Text = "全" Then
            KFun.S_ComSet_Chk(F_2m_sg, 1, 1000, 1000)
            Button15.Text = "清"
        ElseIf Button15.Text = "清" Then
            KFun.S_ComSet_Chk(F_2m_sg, 0, 1000, 1000)
            Button15.Text = "全"
        End If
    End Sub

End Class
