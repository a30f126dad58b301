' Filters the rows of D2xzi using groups of check boxes on the form. Each group has a function
' that builds a new array of its boxes in a fixed order. It also has a 全/清 button that passes the
' whole group to KFun.S_ComSet_Chk, and CheckedChanged handlers that pass the group and one
' companion box to KFun.S_ComSet_ChkRC. Each S_cal_ routine reads which boxes in its group are
' checked and derives one number from the first two digits of each row's column 0. On a match it
' either removes the row or adds 1 to column 1, depending on the group's mode box. When nothing in
' a group is checked, its routine returns at once and no row is touched.
Imports System.Net.Mail

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each link-group box reports its change by passing the whole link group and CheckBox453 to
    ''' KFun.S_ComSet_ChkRC; the next two handlers do exactly the same for their boxes.
    ''' </summary>
    Private Sub CheckBox456_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox456.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_link(), CheckBox453)
    End Sub

    Private Sub CheckBox457_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox457.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_link(), CheckBox453)
    End Sub

    Private Sub CheckBox458_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox458.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_link(), CheckBox453)
    End Sub

    ''' <summary>
    ''' CheckBox717 and CheckBox713 pass the mx group to KFun.S_ComSet_ChkRC with CheckBox719 as the
    ''' companion box.
    ''' </summary>
    Private Sub CheckBox717_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox717.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_mx(), CheckBox719)
    End Sub

    Private Sub CheckBox713_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox713.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_mx(), CheckBox719)
    End Sub
    '趋势---------------------------------------------------------------------------------------------------
    Private Function F_2x_kind_quduang()
        ' Array order matters because S_cal_2x_quduang treats index n as range bucket n + 1. So
        ' CheckBox443 at index 4 selects bucket 5 (80 to 100), while CheckBox444 and CheckBox445
        ' hold buckets 3 and 4. Every call builds a new array, so code that writes
        ' F_2x_kind_quduang(i) rebuilds it for each element it reads.
        Dim aa(4) As CheckBox
        aa(0) = CheckBox441
        aa(1) = CheckBox442
        aa(2) = CheckBox444
        aa(3) = CheckBox445
        aa(4) = CheckBox443

        F_2x_kind_quduang = aa
    End Function

    Function F_2x_cal_quduang(ByVal str As String)
        Dim aa As Integer, bb As Integer
        bb = 0
        ' Val reads the leading number and ignores any trailing non-numeric text. An empty or
        ' non-numeric string gives 0, which lands in bucket 1.
        aa = Val(str)
        ' Buckets are 20 wide: 0-19 gives 1, 20-39 gives 2, 40-59 gives 3, 60-79 gives 4 and
        ' 80-100 gives 5; for example 57 gives 3. Negative values and values above 100 leave bb at
        ' 0, and no box index maps to 0, so such rows never match.
        If aa >= 0 And aa < 20 Then
            bb = 1
        ElseIf aa > 19 And aa < 40 Then
            bb = 2
        ElseIf aa > 39 And aa < 60 Then
            bb = 3
        ElseIf aa > 59 And aa < 80 Then
            bb = 4
        ElseIf aa > 79 And aa <= 100 Then
            bb = 5
        End If

        F_2x_cal_quduang = bb
    End Function

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        ' The caption holds the toggle state. 全 passes 1 to KFun.S_ComSet_Chk for the range group
        ' and switches the caption to 清; 清 passes 0 and switches it back. Any other caption makes
        ' the click do nothing.
        If Button82.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_kind_quduang(), 1, 1000, 1000)
            Button82.Text = "清"
        ElseIf Button82.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_kind_quduang(), 0, 1000, 1000)
            Button82.Text = "全"
        End If
    End Sub


    Private Sub S_cal_2x_quduang()
        Dim num_each As Integer, num_col As Integer
        Dim num_checked As Integer = 0
        Dim num_str As String, num_str1 As String, num_str2 As String
        ' Counting checked boxes first lets the routine return before scanning D2xzi when no
        ' bucket is selected.
        For num_col = 0 To F_2x_kind_quduang().length - 1
            If F_2x_kind_quduang(num_col).checked = True Then
                num_checked = num_checked + 1
            End If
        Next

        If num_checked = 0 Then
            Exit Sub
        End If

        num_str1 = ""
        num_str = ""
        num_str2 = ""

        ' Rows are visited from last to first so that removing the current row never shifts a row
        ' that is still to be visited. A forward loop would skip the row after each removal and
        ' run past the end.
        For num_each = D2xzi.Rows.Count - 1 To 0 Step -1
            num_str1 = D2xzi.Rows(num_each).Item(0)
            num_str2 = ""
            ' Dashes are dropped so that an entry such as 5-7 is read as 57.
            For nums = 1 To num_str1.Length
                If Mid(num_str1, nums, 1) <> "-" Then
                    num_str2 = num_str2 + Mid(num_str1, nums, 1)
                End If
            Next

            Dim num_find As Integer = 0
            ' Example: 0-8 becomes 08, Val gives 8, and the bucket is 1, which matches CheckBox441
            ' at index 0 if it is checked.
            Dim num_z As Integer = F_2x_cal_quduang(num_str2)
            For nums = 0 To F_2x_kind_quduang.length - 1
                ' A row matches when the box at index bucket - 1 is checked. At most one index can
                ' satisfy this, so num_find ends as 0 or 1.
                If F_2x_kind_quduang(nums).checked = True And num_z = nums + 1 Then
                    num_find = 1
                End If
            Next


            If num_find > 0 Then
                ' CheckBox440 sets the action for this group. Unchecked removes matching rows;
                ' checked keeps them and adds 1 to column 1, so column 1 counts how many filters
                ' in checked mode a row has matched.
                If CheckBox440.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(num_each))
                Else
                    D2xzi.Rows(num_each).Item(1) += 1
                End If
            End If
        Next
    End Sub

    Private Sub CheckBox441_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox441.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_quduang(), CheckBox440)
    End Sub

    Private Sub CheckBox442_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox442.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_quduang(), CheckBox440)
    End Sub

    Private Sub CheckBox444_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox444.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_quduang(), CheckBox440)
    End Sub

    Private Sub CheckBox445_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox445.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_quduang(), CheckBox440)
    End Sub

    Private Sub CheckBox443_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox443.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_kind_quduang(), CheckBox440)
    End Sub

    Private Sub Button95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button95.Click
        ' Passes 0 to KFun.S_ComSet_Chk for the link, mx and range groups in one click. It leaves
        ' the sum, sum-tail, span and product groups and every button caption as they are.
        KFun.S_ComSet_Chk(F_2x_kind_link(), 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_kind_mx(), 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2x_kind_quduang(), 0, 1000, 1000)
    End Sub

    '和复-------------------------------------------------------------------
    Private Function F_2x_hckj_he()
        ' S_cal_2x_hckj_he compares each box's Text with the digit sum as a string, so a box
        ' matches only when its caption is exactly that number, such as 11. The order of this
        ' array does not affect matching.
        Dim aa(18) As CheckBox
        aa(0) = CheckBox485
        aa(1) = CheckBox489
        aa(2) = CheckBox498
        aa(3) = CheckBox490
        aa(4) = CheckBox526
        aa(5) = CheckBox527
        aa(6) = CheckBox493
        aa(7) = CheckBox512
        aa(8) = CheckBox534
        aa(9) = CheckBox533
        aa(10) = CheckBox529
        aa(11) = CheckBox531
        aa(12) = CheckBox535
        aa(13) = CheckBox525
        aa(14) = CheckBox495
        aa(15) = CheckBox532
        aa(16) = CheckBox509
        aa(17) = CheckBox497
        aa(18) = CheckBox528

        F_2x_hckj_he = aa
    End Function

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        ' Same caption toggle as Button82, applied to the sum group.
        If Button88.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_hckj_he(), 1, 1000, 1000)
            Button88.Text = "清"
        ElseIf Button88.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_hckj_he(), 0, 1000, 1000)
            Button88.Text = "全"
        End If
    End Sub

    Private Sub S_cal_2x_hckj_he()
        ' Gathers the captions of the checked boxes. A VB Collection is 1-based, which is why the
        ' match loop below runs from 1 to Count.
        Dim tempColl_he As New Collection
        Dim num_col, num_each As Integer
        Dim num_checked As Integer = 0
        Dim num_str As String, num_str1 As String, num_str2 As String
        For num_col = 0 To F_2x_hckj_he.length - 1
            If F_2x_hckj_he(num_col).checked = True Then
                num_checked = num_checked + 1
                tempColl_he.Add(F_2x_hckj_he(num_col).text)
            End If
        Next

        If num_checked = 0 Then
            Exit Sub
        End If

        num_str1 = ""
        num_str = ""
        num_str2 = ""

        For num_each = D2xzi.Rows.Count - 1 To 0 Step -1
            num_str1 = D2xzi.Rows(num_each).Item(0)
            num_str2 = ""
            For nums = 1 To num_str1.Length
                If Mid(num_str1, nums, 1) <> "-" Then
                    num_str2 = num_str2 + Mid(num_str1, nums, 1)
                End If
            Next
            ' Adds the first two characters as digits: 3-8 becomes 38 and gives 3 + 8 = 11. If
            ' fewer than two characters remain, Mid returns an empty string and Val turns it into
            ' 0, so a lone 7 gives 7.
            Dim num_he As Integer = Val(Mid(num_str2, 1, 1)) + Val(Mid(num_str2, 2, 1))
            Dim num_find As Integer = 0
            ' Every caption equal to the sum raises num_find, so duplicate captions only raise the
            ' count; any count above 0 triggers the action.
            For nums = 1 To tempColl_he.Count
                If num_he.ToString = tempColl_he(nums) Then
                    num_find = num_find + 1
                End If
            Next

            If num_find > 0 Then
                ' CheckBox483 chooses, for the sum group, between removing matching rows and
                ' adding 1 to column 1.
                If CheckBox483.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(num_each))
                Else
                    D2xzi.Rows(num_each).Item(1) += 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each sum-group box passes the group and CheckBox483 to KFun.S_ComSet_ChkRC. CheckBox483 is
    ''' the same box that chooses remove or count in S_cal_2x_hckj_he.
    ''' </summary>
    Private Sub CheckBox485_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox485.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox489_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox489.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox498_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox498.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox490_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox490.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox526_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox526.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox527_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox527.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox493_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox493.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox512_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox512.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox534_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox534.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox533_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox533.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox529_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox529.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox531_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox531.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox535_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox535.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox525_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox525.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox495_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox495.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox532_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox532.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox509_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox509.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox497_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox497.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub

    Private Sub CheckBox528_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox528.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_he(), CheckBox483)
    End Sub
    '和尾----------------------------------------------------------------------------
    Private Function F_2x_hckj_hew()
        ' S_cal_2x_hckj_hew compares these captions with the last digit of the digit sum, a value
        ' from 0 to 9.
        Dim aa(9) As CheckBox
        aa(0) = CheckBox539
        aa(1) = CheckBox540
        aa(2) = CheckBox538
        aa(3) = CheckBox545
        aa(4) = CheckBox547
        aa(5) = CheckBox542
        aa(6) = CheckBox543
        aa(7) = CheckBox544
        aa(8) = CheckBox548
        aa(9) = CheckBox549

        F_2x_hckj_hew = aa
    End Function

    ''' <summary>
    ''' Same caption toggle as Button82, applied to the sum-tail group.
    ''' </summary>
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        If Button89.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_hckj_hew(), 1, 1000, 1000)
            Button89.Text = "清"
        ElseIf Button89.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_hckj_hew(), 0, 1000, 1000)
            Button89.Text = "全"
        End If
    End Sub

    Private Sub S_cal_2x_hckj_hew()
        ' Holds the captions of the checked sum-tail boxes and is read from index 1 to Count.
        Dim tempColl_hew As New Collection
        Dim num_col, num_each As Integer
        Dim num_checked As Integer = 0
        Dim num_str As String, num_str1 As String, num_str2 As String
        For num_col = 0 To F_2x_hckj_hew.length - 1
            If F_2x_hckj_hew(num_col).checked = True Then
                num_checked = num_checked + 1
                tempColl_hew.Add(F_2x_hckj_hew(num_col).text)
            End If
        Next

        If num_checked = 0 Then
            Exit Sub
        End If

        num_str1 = ""
        num_str = ""
        num_str2 = ""

        ' Walks backwards for the same reason as the other filters: removing a row must not shift
        ' rows still to be checked.
        For num_each = D2xzi.Rows.Count - 1 To 0 Step -1
            num_str1 = D2xzi.Rows(num_each).Item(0)
            num_str2 = ""
            For nums = 1 To num_str1.Length
                If Mid(num_str1, nums, 1) <> "-" Then
                    num_str2 = num_str2 + Mid(num_str1, nums, 1)
                End If
            Next
            ' Digit sum of the first two characters after dashes are removed, from 0 to 18; a
            ' missing second digit counts as 0.
            Dim num_he As Integer = Val(Mid(num_str2, 1, 1)) + Val(Mid(num_str2, 2, 1))
            ' Keeps only the last digit: for 3-8 the sum 11 becomes 11 - Int(1.1) * 10 = 1. The
            ' sum is never negative here, so Int rounding down behaves like truncation.
            num_he = num_he - Int(num_he / 10) * 10
            Dim num_find As Integer = 0
            For nums = 1 To tempColl_hew.Count
                ' Compares as text, so a caption with extra spaces or leading zeros never matches.
                If num_he.ToString = tempColl_hew(nums) Then
                    num_find = num_find + 1
                End If
            Next

            If num_find > 0 Then
                ' CheckBox537 chooses, for the sum-tail group, between removing matching rows and
                ' adding 1 to column 1.
                If CheckBox537.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(num_each))
                Else
                    D2xzi.Rows(num_each).Item(1) += 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each sum-tail box passes the group and CheckBox537 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox539_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox539.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox540_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox540.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox538_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox538.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox545_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox545.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox547_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox547.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox542_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox542.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox543_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox543.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox544_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox544.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox548_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox548.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub

    Private Sub CheckBox549_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox549.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_hew(), CheckBox537)
    End Sub
    '跨度-----------------------------------------------------------------
    Private Function F_2x_hckj_kuad()
        ' S_cal_2x_hckj_kuad joins these captions into one string and tests it one character at a
        ' time, so only single-character captions take part in matching as whole values.
        Dim aa(9) As CheckBox
        aa(0) = CheckBox610
        aa(1) = CheckBox615
        aa(2) = CheckBox616
        aa(3) = CheckBox613
        aa(4) = CheckBox611
        aa(5) = CheckBox612
        aa(6) = CheckBox614
        aa(7) = CheckBox619
        aa(8) = CheckBox617
        aa(9) = CheckBox618

        F_2x_hckj_kuad = aa
    End Function

    ''' <summary>
    ''' Same caption toggle as Button82, applied to the span group.
    ''' </summary>
    Private Sub Button96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button96.Click
        If Button96.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_hckj_kuad(), 1, 1000, 1000)
            Button96.Text = "清"
        ElseIf Button96.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_hckj_kuad(), 0, 1000, 1000)
            Button96.Text = "全"
        End If
    End Sub

    Private Sub S_cal_2x_hckj_kuad()
        Dim num, num_each, i As Integer
        Dim num_checked As Integer = 0
        Dim kuads As String = "", str1 As String = "", str2 As String = ""

        ' The bound 9 is fixed to the ten-element array from F_2x_hckj_kuad, unlike the other
        ' routines, which use Length. Changing the size of that array also requires changing this
        ' bound.
        For num = 0 To 9
            If F_2x_hckj_kuad(num).checked = True Then
                num_checked = num_checked + 1
                ' Concatenates the captions; for example, checked boxes captioned 0, 3 and 7 give
                ' 037.
                kuads = kuads & F_2x_hckj_kuad(num).text
            End If
        Next

        If num_checked = 0 Then
            Exit Sub
        End If

        For num_each = D2xzi.Rows.Count - 1 To 0 Step -1
            str1 = D2xzi.Rows(num_each).Item(0)
            str2 = ""
            For i = 1 To str1.Length
                If Mid(str1, i, 1) <> "-" Then
                    str2 = str2 & Mid(str1, i, 1)
                End If
            Next
            Dim count As Integer = 0
            ' Absolute difference of the first two digits: 2-9 gives |2 - 9| = 7, and a lone 4
            ' gives |4 - 0| = 4. The result is always 0 to 9, so it is one character long.
            Dim num_cha As Integer = Math.Abs(Val(Mid(str2, 1, 1)) - Val(Mid(str2, 2, 1)))

            ' Tests the difference against each character of kuads; the same digit appearing twice
            ' only raises count.
            For i = 1 To kuads.Length
                If num_cha.ToString = Mid(kuads, i, 1) Then
                    count = count + 1
                End If
            Next

            If count > 0 Then
                ' CheckBox609 chooses, for the span group, between removing matching rows and
                ' adding 1 to column 1.
                If CheckBox609.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(num_each))
                Else
                    D2xzi.Rows(num_each).Item(1) += 1
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each span box passes the group and CheckBox609 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox610_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox610.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox615_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox615.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox616_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox616.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox613_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox613.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox611_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox611.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox612_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox612.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox614_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox614.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox619_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox619.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox617_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox617.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub

    Private Sub CheckBox618_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox618.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_kuad(), CheckBox609)
    End Sub
    '积尾-------------------------------------------------------------------------------
    Private Function F_2x_hckj_jw()
        ' S_cal_2x_hckj_jw matches these captions character by character against the last digit of
        ' the product of the first two digits.
        Dim aa(9) As CheckBox
        aa(0) = CheckBox586
        aa(1) = CheckBox591
        aa(2) = CheckBox590
        aa(3) = CheckBox589
        aa(4) = CheckBox588
        aa(5) = CheckBox592
        aa(6) = CheckBox594
        aa(7) = CheckBox596
        aa(8) = CheckBox595
        aa(9) = CheckBox593

        F_2x_hckj_jw = aa
    End Function

    ''' <summary>
    ''' Same caption toggle as Button82, applied to the product group.
    ''' </summary>
    Private Sub Button93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button93.Click
        If Button93.Text = "全" Then
            KFun.S_ComSet_Chk(F_2x_hckj_jw(), 1, 1000, 1000)
            Button93.Text = "清"
        ElseIf Button93.Text = "清" Then
            KFun.S_ComSet_Chk(F_2x_hckj_jw(), 0, 1000, 1000)
            Button93.Text = "全"
        End If
    End Sub

    Private Sub S_cal_2x_hckj_jw()
        Dim num, num_each, i As Integer
        Dim num_checked As Integer = 0
        Dim jiws As String = "", str1 As String = "", str2 As String = ""

        For num = 0 To F_2x_hckj_jw.length - 1
            If F_2x_hckj_jw(num).checked = True Then
                num_checked = num_checked + 1
                ' Builds one string of the checked captions, tested one character at a time below,
                ' as in the span filter.
                jiws = jiws & F_2x_hckj_jw(num).text
            End If
        Next

        If num_checked = 0 Then
            Exit Sub
        End If

        For num_each = D2xzi.Rows.Count - 1 To 0 Step -1
            str1 = D2xzi.Rows(num_each).Item(0)
            str2 = ""
            For i = 1 To str1.Length
                If Mid(str1, i, 1) <> "-" Then
                    str2 = str2 & Mid(str1, i, 1)
                End If
            Next
            Dim count As Integer = 0
            ' Multiplies the first two digits: 7-8 gives 56. A 0 digit, or a missing second digit
            ' (Val of an empty string is 0), makes the product 0.
            Dim num_jiw As Integer = Val(Mid(str2, 1, 1)) * Val(Mid(str2, 2, 1))
            ' Keeps the last digit of the product: 56 - Int(5.6) * 10 = 6. Products run from 0 to
            ' 81 and are never negative.
            num_jiw = num_jiw - Int(num_jiw / 10) * 10

            For i = 1 To jiws.Length
                If num_jiw.ToString = Mid(jiws, i, 1) Then
                    count = count + 1
                End If
            Next

            If count > 0 Then
                ' CheckBox587 chooses, for the product group, between removing matching rows and
                ' adding 1 to column 1.
                If CheckBox587.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(num_each))
                Else
                    D2xzi.Rows(num_each).Item(1) += 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' CheckBox586 passes the product group and CheckBox587 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox586_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox586.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

End Class
