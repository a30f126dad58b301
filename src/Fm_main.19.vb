' Filters the rows of D3xzi against conditions on digit sums and digit distances that the user
' picks with groups of checkboxes. Each row holds a three-digit string in column 0 and a counter
' in column 1. A builder function gathers each group into an array, and an S_cal_ routine reads
' its checked boxes and walks the rows from last to first. A hit row is either removed or has its
' counter raised, decided by that group's mode checkbox. Every CheckedChanged handler in a group
' passes the same array and mode checkbox to S_ComSet_ChkRC, and the 全/清 buttons set a whole group
' through S_ComSet_Chk.
Imports System.Data.SqlClient

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "T 三星组选三(共四十五注)"
    ''' <summary>
    ''' Sums the three digits of each row and tests the sum against the Text of every checked box in
    ''' F_he_3xhe. For row "158" the sum is 1+5+8 = 14, so the row is hit only when a box whose Text
    ''' is "14" is checked.
    ''' </summary>
    Private Sub S_cal_he_3xhe()
        Dim colC1 As New Collection
        Dim Num_he As Integer
        ' Counts the checked boxes; the count is only used below to skip the scan when it is zero.
        Num_he = 0
        For i As Integer = 0 To F_he_3xhe.length - 1
            If F_he_3xhe(i).checked = True Then
                Num_he = Num_he + 1
                ' The Collection is 1-based, which is why the matching loop further down runs j
                ' from 1 to Count.
                colC1.Add(F_he_3xhe(i).text)
            End If
        Next i
        ' With no sum checked there is no condition, so the rows are left exactly as they are.
        If Num_he = 0 Then Exit Sub
        ' Walks from the last row down so that removing row i does not shift the rows still to
        ' visit. An upward loop would skip the row after each removal and run past the shrunken
        ' count.
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            ' Mid is 1-based and cuts out one character at a time, and Val turns it into a number,
            ' so three decimal digits give a sum from 0 to 27.
            Dim num_p As Integer = Val(Mid(D3xzi.Rows(i)(0), 1, 1)) + Val(Mid(D3xzi.Rows(i)(0), 2, 1)) + Val(Mid(D3xzi.Rows(i)(0), 3, 1))
            Dim locc As Integer = 0
            For j As Integer = 1 To colC1.Count
                ' The sum is compared as text with the box's Text, so a box matches only if its
                ' Text is exactly the decimal form, such as "14". Exit For stops at the first
                ' match because one is enough.
                If num_p.ToString = colC1(j) Then
                    locc = locc + 1
                    Exit For
                End If
            Next j
            If locc > 0 Then
                ' CheckBox259 sets the mode. Unchecked deletes the hit row. Checked keeps the row
                ' and adds one to column 1, so when several filters run in counting mode, that
                ' column ends up holding how many of them hit the row.
                If CheckBox259.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Each of the 28 handlers TP_khe_he0 to TP_khe_he27 makes this same call with F_he_3xhe and
    ''' CheckBox259, so a change to any box in the group is handled the same way. A box added to the
    ''' group needs an identical handler.
    ''' </summary>
    Private Sub TP_khe_he0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he0.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he1.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he2.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he3.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he4.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he5.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he6.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he7.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he8.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he9.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he10.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he11.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he12.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he13.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he14.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he15.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he16.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he17.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he18.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he19.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he20.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he21.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he22.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he23.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he24.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he25.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he26.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    Private Sub TP_khe_he27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_khe_he27.CheckedChanged
        S_ComSet_ChkRC(F_he_3xhe, CheckBox259)
    End Sub

    ''' <summary>
    ''' Passes 0 to six groups at once, including F_he_3xhe. This is the same value the 全/清 toggles
    ''' pass when they switch back to 全. Unlike those toggles, this button leaves its own caption
    ''' unchanged.
    ''' </summary>
    Private Sub Button244_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button244.Click
        S_ComSet_Chk(F_he_anyhew, 0, 1000, 1000)
        S_ComSet_Chk(F_he_bshew, 0, 1000, 1000)
        S_ComSet_Chk(F_he_sghew, 0, 1000, 1000)
        S_ComSet_Chk(F_he_bghew, 0, 1000, 1000)
        S_ComSet_Chk(F_he_allhew, 0, 1000, 1000)
        S_ComSet_Chk(F_he_3xhe, 0, 1000, 1000)
    End Sub
#End Region

#Region "P 任选二(共五十五注) & P 任选三(共一百六十五注)"
#Region "P 万仟佰"
    ''' <summary>
    ''' Builds a fresh ten-element array of this group's checkboxes on every call. The function has
    ''' no declared return type, so callers such as F_ck_anyca(i) index the result through late
    ''' binding. Each such call rebuilds the array before picking entry i.
    ''' </summary>
    Private Function F_ck_anyca()
        Dim F_ckk(9) As CheckBox
        F_ckk(0) = CheckBox172
        F_ckk(1) = CheckBox176
        F_ckk(2) = CheckBox161
        F_ckk(3) = CheckBox189
        F_ckk(4) = CheckBox193
        F_ckk(5) = CheckBox177
        F_ckk(6) = CheckBox181
        F_ckk(7) = CheckBox185
        F_ckk(8) = CheckBox197
        F_ckk(9) = CheckBox201
        Return F_ckk
    End Function

    ''' <summary>
    ''' The caption doubles as the button's state. On 全 it passes 1 for the whole group and switches
    ''' to 清; on 清 it passes 0 and switches back. Any other caption makes the click do nothing.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        If Button28.Text = "全" Then
            S_ComSet_Chk(F_ck_anyca, 1, 1000, 1000)
            Button28.Text = "清"
        ElseIf Button28.Text = "清" Then
            S_ComSet_Chk(F_ck_anyca, 0, 1000, 1000)
            Button28.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Hits a row when any of its three pairwise digit distances is among the checked values. For
    ''' row "158" the distances are |1-5| = 4, |5-8| = 3 and |1-8| = 7, so checking 3, 4 or 7 hits
    ''' it.
    ''' </summary>
    Private Sub S_cal_ck_anyca()
        Dim chkstr As String = ""
        ' Joins the Text of the checked boxes in array order, so boxes reading 3 and 7 give "37".
        ' Array order only changes the order of characters, never which rows match.
        For i As Integer = 0 To 9
            If F_ck_anyca(i).checked = True Then
                chkstr = chkstr & F_ck_anyca(i).text
            End If
        Next i
        ' An empty string means no box in the group is checked, and the filter is skipped.
        If chkstr = "" Then Exit Sub
        Dim d(2) As Integer
        Dim locc As Integer
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            locc = 0
            ' The three distances are first to second, second to third, and first to third digit.
            ' Each lies between 0 and 9, so as text it is a single character that can be compared
            ' with one character of chkstr.
            d(0) = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 1, 1)) - Val(Mid(D3xzi.Rows(i)(0), 2, 1)))
            d(1) = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 2, 1)) - Val(Mid(D3xzi.Rows(i)(0), 3, 1)))
            d(2) = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 1, 1)) - Val(Mid(D3xzi.Rows(i)(0), 3, 1)))
            ' Every character of chkstr is tested against all three distances without stopping
            ' early. So locc counts every match: "158" with "37" gives 2. Only locc > 0 matters
            ' below. Because chkstr is read one character at a time, each box's Text takes part
            ' digit by digit.
            For j As Integer = 1 To chkstr.Length
                For k As Integer = 0 To 2
                    If d(k).ToString = Mid(chkstr, j, 1) Then
                        locc = locc + 1
                    End If
                Next
            Next
            If locc > 0 Then
                ' CheckBox134 is this group's mode switch, with the same delete-or-count choice as
                ' the digit-sum filter.
                If CheckBox134.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' All ten handlers in this group make this same call with F_ck_anyca and CheckBox134. Their
    ''' Handles clauses name the same ten boxes that F_ck_anyca places in its array.
    ''' </summary>
    Private Sub CheckBox172_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox172.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox176_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox176.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox161_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox161.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox189_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox189.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox193_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox193.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox177_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox177.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox181_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox181.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox185_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox185.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox197_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox197.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub

    Private Sub CheckBox201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox201.CheckedChanged
        S_ComSet_ChkRC(F_ck_anyca, CheckBox134)
    End Sub
#End Region

#Region "P 万仟伯"
    ''' <summary>
    ''' Same shape as F_ck_anyca, but for a separate set of ten boxes read by S_cal_ck_bsca and its
    ''' handlers.
    ''' </summary>
    Private Function F_ck_bsca()
        Dim F_ckk(9) As CheckBox
        F_ckk(0) = CheckBox210
        F_ckk(1) = CheckBox211
        F_ckk(2) = CheckBox208
        F_ckk(3) = CheckBox219
        F_ckk(4) = CheckBox220
        F_ckk(5) = CheckBox214
        F_ckk(6) = CheckBox215
        F_ckk(7) = CheckBox216
        F_ckk(8) = CheckBox223
        F_ckk(9) = CheckBox224
        Return F_ckk
    End Function

    ''' <summary>
    ''' Same caption-driven toggle as Button28, applied to the F_ck_bsca group.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If Button33.Text = "全" Then
            S_ComSet_Chk(F_ck_bsca, 1, 1000, 1000)
            Button33.Text = "清"
        ElseIf Button33.Text = "清" Then
            S_ComSet_Chk(F_ck_bsca, 0, 1000, 1000)
            Button33.Text = "全"
        End If
    End Sub

    '前二
    Private Sub S_cal_ck_bsca()
        ' Works like S_cal_ck_anyca but tests one distance only, between the first and second
        ' digits. Row "158" gives |1-5| = 4 and is hit only when 4 is checked.
        Dim chkstr As String = ""
        For i As Integer = 0 To 9
            If F_ck_bsca(i).checked = True Then
                chkstr = chkstr & F_ck_bsca(i).text
            End If
        Next i
        If chkstr = "" Then Exit Sub
        Dim d As Integer
        Dim locc As Integer
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            locc = 0
            ' The third digit plays no part, so rows "150" and "159" are treated the same.
            d = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 1, 1)) - Val(Mid(D3xzi.Rows(i)(0), 2, 1)))
            For j As Integer = 1 To chkstr.Length
                ' A distance listed twice in chkstr only raises locc further; the row is still hit
                ' once.
                If d.ToString = Mid(chkstr, j, 1) Then
                    locc = locc + 1
                End If
            Next
            If locc > 0 Then
                ' CheckBox263 decides between deleting the hit row and adding one to its counter
                ' in column 1.
                If CheckBox263.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' These ten handlers all make the same call with F_ck_bsca and CheckBox263.
    ''' </summary>
    Private Sub CheckBox210_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox210.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox211_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox211.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox208_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox208.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    ''' <summary>
    ''' The method name differs from the control's name, but the Handles clause binds it to
    ''' CheckBox219, and that binding is what takes effect.
    ''' </summary>
    Private Sub CheckBo219_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox219.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox220_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox220.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox214_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox214.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox215_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox215.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox216_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox216.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox223_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox223.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub

    Private Sub CheckBox224_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox224.CheckedChanged
        S_ComSet_ChkRC(F_ck_bsca, CheckBox263)
    End Sub
#End Region

#Region "P 万仟拾"
    ''' <summary>
    ''' A ten-box array for the second-to-third-digit distance filter, rebuilt on every call like
    ''' the other builders.
    ''' </summary>
    Private Function F_ck_sgca()
        Dim F_ckk(9) As CheckBox
        F_ckk(0) = CheckBox222
        F_ckk(1) = CheckBox228
        F_ckk(2) = CheckBox212
        F_ckk(3) = CheckBox227
        F_ckk(4) = CheckBox225
        F_ckk(5) = CheckBox229
        F_ckk(6) = CheckBox235
        F_ckk(7) = CheckBox234
        F_ckk(8) = CheckBox231
        F_ckk(9) = CheckBox233
        Return F_ckk
    End Function

    ''' <summary>
    ''' Same 全/清 toggle, applied to the F_ck_sgca group.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If Button30.Text = "全" Then
            S_ComSet_Chk(F_ck_sgca, 1, 1000, 1000)
            Button30.Text = "清"
        ElseIf Button30.Text = "清" Then
            S_ComSet_Chk(F_ck_sgca, 0, 1000, 1000)
            Button30.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Tests the distance between the second and third digits. Row "158" gives |5-8| = 3 and is hit
    ''' when 3 is checked; its first digit is ignored.
    ''' </summary>
    Private Sub S_cal_ck_sgca()
        Dim chkstr As String = ""
        For i As Integer = 0 To 9
            If F_ck_sgca(i).checked = True Then
                chkstr = chkstr & F_ck_sgca(i).text
            End If
        Next i
        If chkstr = "" Then Exit Sub
        Dim d As Integer
        Dim locc As Integer
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            locc = 0
            ' Digits 2 and 3 of the row string, 1-based as Mid counts them.
            d = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 2, 1)) - Val(Mid(D3xzi.Rows(i)(0), 3, 1)))
            For j As Integer = 1 To chkstr.Length
                If d.ToString = Mid(chkstr, j, 1) Then
                    locc = locc + 1
                End If
            Next
            If locc > 0 Then
                ' CheckBox264 is this group's mode switch: unchecked removes the row, checked
                ' increments column 1.
                If CheckBox264.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' These ten handlers forward to S_ComSet_ChkRC with F_ck_sgca and CheckBox264.
    ''' </summary>
    Private Sub CheckBox222_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox222.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox228_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox228.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox212_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox212.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    ''' <summary>
    ''' The method name differs from the control's name; the Handles clause binds it to CheckBox227.
    ''' </summary>
    Private Sub CheckBo227_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox227.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox225_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox225.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox229_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox229.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox235_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox235.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox234_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox234.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox231_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox231.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub

    Private Sub CheckBox233_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox233.CheckedChanged
        S_ComSet_ChkRC(F_ck_sgca, CheckBox264)
    End Sub
#End Region

#Region "P 万仟佰"
    ''' <summary>
    ''' A ten-box array for the first-to-third-digit distance filter.
    ''' </summary>
    Private Function F_ck_bgca()
        Dim F_ckk(9) As CheckBox
        F_ckk(0) = CheckBox213
        F_ckk(1) = CheckBox218
        F_ckk(2) = CheckBox209
        F_ckk(3) = CheckBox237
        F_ckk(4) = CheckBox236
        F_ckk(5) = CheckBox217
        F_ckk(6) = CheckBox221
        F_ckk(7) = CheckBox226
        F_ckk(8) = CheckBox232
        F_ckk(9) = CheckBox230
        Return F_ckk
    End Function

    ''' <summary>
    ''' Same 全/清 toggle, applied to the F_ck_bgca group.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        If Button29.Text = "全" Then
            S_ComSet_Chk(F_ck_bgca, 1, 1000, 1000)
            Button29.Text = "清"
        ElseIf Button29.Text = "清" Then
            S_ComSet_Chk(F_ck_bgca, 0, 1000, 1000)
            Button29.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Tests the distance between the first and third digits, skipping the middle one. Row "158"
    ''' gives |1-8| = 7 and is hit when 7 is checked.
    ''' </summary>
    Private Sub S_cal_ck_bgca()
        Dim chkstr As String = ""
        For i As Integer = 0 To 9
            If F_ck_bgca(i).checked = True Then
                chkstr = chkstr & F_ck_bgca(i).text
            End If
        Next i
        If chkstr = "" Then Exit Sub
        Dim d As Integer
        Dim locc As Integer
        For i As Integer = D3xzi.Rows.Count - 1 To 0 Step -1
            locc = 0
            ' The distance is always between 0 and 9, so its text is one character, the same width
            ' as each character of chkstr.
            d = Math.Abs(Val(Mid(D3xzi.Rows(i)(0), 1, 1)) - Val(Mid(D3xzi.Rows(i)(0), 3, 1)))
            For j As Integer = 1 To chkstr.Length
                If d.ToString = Mid(chkstr, j, 1) Then
                    locc = locc + 1
                End If
            Next
            If locc > 0 Then
                ' CheckBox265 chooses between removing the hit row and counting the hit in column
                ' 1.
                If CheckBox265.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' These ten handlers forward to S_ComSet_ChkRC with F_ck_bgca and CheckBox265.
    ''' </summary>
    Private Sub CheckBox213_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox213.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox218_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox218.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox209_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox209.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    ''' <summary>
    ''' The method name differs from the control's name; the Handles clause binds it to CheckBox237.
    ''' </summary>
    Private Sub CheckBo237_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox237.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox236_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox236.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox217_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox217.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox221_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox221.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox226_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox226.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    Private Sub CheckBox232_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox232.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub

    ''' <summary>
    ''' The last box of the F_ck_bgca group, handled the same way as the other nine.
    ''' </summary>
    Private Sub CheckBox230_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox230.CheckedChanged
        S_ComSet_ChkRC(F_ck_bgca, CheckBox265)
    End Sub
#End Region
#End Region

End Class
