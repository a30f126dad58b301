' Filters the rows of the D3xzi table by digit sums taken from the first three characters of each
' row's column 0, keeping only the last digit of each sum. Each section pairs a function that
' returns its checkboxes in a fixed order, a 全/清 button that passes the whole group to
' S_ComSet_Chk, and handlers that send the group and its mode checkbox to S_ComSet_ChkRC whenever
' any box in the group changes. An S_cal_ method reads the checked boxes' texts as the wanted
' digits, then walks the table from the last row to the first. A row whose sum digit matches is
' either removed or has column 1 raised by one, depending on that section's mode checkbox.
Partial Public Class Fm_main
    Inherits Form

    ''' <summary>
    ''' Matches a row if any of its three pair sums (characters 1+2, 2+3 and 1+3) ends in a checked
    ''' digit. Each F_he_anyhew(I) call builds the array again and indexes it late-bound, so order
    ''' and count come from that function.
    ''' </summary>
    Private Sub S_cal_he_anyhew()
        ' Joins the texts of the checked boxes in index order; boxes showing 3 and 7 give "37".
        ' Each character is later compared on its own, so each box text is expected to be a single
        ' digit.
        Dim s_val As String = ""
        For I = 0 To 9
            If F_he_anyhew(I).checked Then
                s_val &= F_he_anyhew(I).text
            End If
        Next
        ' If no box is checked there is nothing to match, and the table is left untouched.
        If s_val = "" Then Exit Sub
        ' d_sum holds the last digit of each of the three pair sums for the current row.
        Dim d_sum(2), i_f, j_f, name_row As Integer
        Dim s_c As String
        ' Walks from the last row to the first so that removing row J does not shift any row still
        ' to be visited.
        For J = D3xzi.Rows.Count - 1 To 0 Step -1
            ' Mid is 1-based, so these are the first, second and third characters of column 0. Val
            ' of a missing or non-digit character gives 0, which then counts as that digit.
            d_sum(0) = Val(Mid(D3xzi.Rows(J)(0), 1, 1)) + Val(Mid(D3xzi.Rows(J)(0), 2, 1))
            d_sum(1) = Val(Mid(D3xzi.Rows(J)(0), 2, 1)) + Val(Mid(D3xzi.Rows(J)(0), 3, 1))
            d_sum(2) = Val(Mid(D3xzi.Rows(J)(0), 1, 1)) + Val(Mid(D3xzi.Rows(J)(0), 3, 1))
            ' Keeps only the units digit: 7+8=15 gives 15 - Int(1.5)*10 = 5. The sums are never
            ' negative, so the result is always 0 to 9.
            For I = 0 To 2
                d_sum(I) = d_sum(I) - Int(d_sum(I) / 10) * 10
            Next
            ' i_f counts the checked digits that equal at least one pair digit. Exit For stops at
            ' the first pair that matches, so each checked character adds at most one. For row
            ' "358" the pair digits are 8, 3 and 1, so with s_val "37" the count is 1.
            i_f = 0
            For I = 1 To s_val.Length
                s_c = Mid(s_val, I, 1)
                For K = 0 To 2
                    If d_sum(K).ToString = s_c Then
                        i_f += 1
                        Exit For
                    End If
                Next
            Next
            ' One match is enough. With CheckBox133 unchecked the row is dropped, and with it
            ' checked column 1 goes up by exactly one, whatever the value of i_f. The += on the
            ' cell works through late binding on its stored value.
            If i_f > 0 Then
                If Not CheckBox133.Checked Then
                    D3xzi.Rows.Remove(D3xzi.Rows(J))
                Else
                    D3xzi.Rows(J)(1) += 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All ten handlers below pass the same group and CheckBox133. Any box in the group changing
    ''' goes through S_ComSet_ChkRC in the same way.
    ''' </summary>
    Private Sub C_he1_0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_0.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_1.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_2.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_3.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_4.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_5.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_6.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_7.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_8.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    Private Sub C_he1_9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_he1_9.CheckedChanged
        S_ComSet_ChkRC(F_he_anyhew(), Me.CheckBox133)
    End Sub
    '-----------------------------------------------碰百位-----------------------------------------------
    Function F_he_bshew()
        ' The array order fixes the index positions used by S_cal_he_bshew and the toggle button.
        ' The digit compared is each box's Text, not its index.
        Dim C_he1(9) As CheckBox
        C_he1(0) = CheckBox510
        C_he1(1) = CheckBox524
        C_he1(2) = CheckBox504
        C_he1(3) = CheckBox546
        C_he1(4) = CheckBox550
        C_he1(5) = CheckBox530
        C_he1(6) = CheckBox536
        C_he1(7) = CheckBox541
        C_he1(8) = CheckBox552
        C_he1(9) = CheckBox553
        F_he_bshew = C_he1
    End Function
    ''' <summary>
    ''' The caption doubles as state: 全 sends 1 and becomes 清, and 清 sends 0 and becomes 全. Any
    ''' other caption does nothing.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button21.Click
        If Button21.Text = "全" Then
            S_ComSet_Chk(F_he_bshew(), 1, 1000, 1000)
            Button21.Text = "清"
        ElseIf Button21.Text = "清" Then
            S_ComSet_Chk(F_he_bshew(), 0, 1000, 1000)
            Button21.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Single-sum form of the filter, using only characters 1 and 2 of column 0.
    ''' </summary>
    Private Sub S_cal_he_bshew()
        Dim s_val As String = ""
        For I = 0 To 9
            If F_he_bshew(I).checked Then
                s_val &= F_he_bshew(I).text
            End If
        Next
        ' An empty selection leaves the table unchanged.
        If s_val = "" Then Exit Sub
        Dim d_sum, i_f, name_row As Integer
        Dim s_c As String
        ' Iterates backwards so that Remove does not skip the row that slides into position J.
        For J = D3xzi.Rows.Count - 1 To 0 Step -1
            d_sum = Val(Mid(D3xzi.Rows(J)(0), 1, 1)) + Val(Mid(D3xzi.Rows(J)(0), 2, 1))
            ' Units digit of the sum: for "358", 3+5=8 stays 8; for "96x", 9+6=15 becomes 5.
            d_sum = d_sum - Int(d_sum / 10) * 10
            i_f = 0
            For I = 1 To s_val.Length
                s_c = Mid(s_val, I, 1)
                ' d_sum is 0 to 9, so its ToString is one character and compares directly with one
                ' character of s_val. The loop stops at the first hit.
                If d_sum.ToString = s_c Then
                    i_f += 1
                    Exit For
                End If
            Next
            If i_f > 0 Then
                ' CheckBox260 chooses between dropping a matching row and counting the hit in
                ' column 1.
                If Not CheckBox260.Checked Then
                    D3xzi.Rows.Remove(D3xzi.Rows(J))
                Else
                    D3xzi.Rows(J)(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub CheckBox510_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox510.CheckedChanged
        ' Each handler in this group passes F_he_bshew and CheckBox260 to the shared routine.
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox524_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox524.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox504_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox504.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox546_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox546.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox550_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox550.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox530_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox530.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox536_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox536.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox541_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox541.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox552_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox552.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    Private Sub CheckBox553_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox553.CheckedChanged
        S_ComSet_ChkRC(F_he_bshew(), Me.CheckBox260)
    End Sub
    '-----------------------------------------------碰十位-----------------------------------------------
    Private Function F_he_sghew()
        ' Fixed order of the ten boxes for this section. S_cal_he_sghew reads only their Checked
        ' and Text values.
        Dim C_he1(9) As CheckBox
        C_he1(0) = CheckBox511
        C_he1(1) = CheckBox508
        C_he1(2) = CheckBox513
        C_he1(3) = CheckBox502
        C_he1(4) = CheckBox501
        C_he1(5) = CheckBox507
        C_he1(6) = CheckBox506
        C_he1(7) = CheckBox505
        C_he1(8) = CheckBox500
        C_he1(9) = CheckBox499
        F_he_sghew = C_he1
    End Function
    ''' <summary>
    ''' Same caption-driven toggle as Button21, applied to the F_he_sghew group.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button31.Click
        If Button31.Text = "全" Then
            S_ComSet_Chk(F_he_sghew(), 1, 1000, 1000)
            Button31.Text = "清"
        ElseIf Button31.Text = "清" Then
            S_ComSet_Chk(F_he_sghew(), 0, 1000, 1000)
            Button31.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Same filter, with the sum taken from characters 2 and 3 of column 0.
    ''' </summary>
    Private Sub S_cal_he_sghew()
        Dim s_val As String = ""
        For I = 0 To 9
            If F_he_sghew(I).checked Then
                s_val &= F_he_sghew(I).text
            End If
        Next
        If s_val = "" Then Exit Sub
        Dim d_sum, i_f, name_row As Integer
        Dim s_c As String
        For J = D3xzi.Rows.Count - 1 To 0 Step -1
            ' For "358", 5+8=13, and the next line reduces it to 3.
            d_sum = Val(Mid(D3xzi.Rows(J)(0), 2, 1)) + Val(Mid(D3xzi.Rows(J)(0), 3, 1))
            d_sum = d_sum - Int(d_sum / 10) * 10
            i_f = 0
            For I = 1 To s_val.Length
                s_c = Mid(s_val, I, 1)
                ' A row matches if its single digit equals any checked character. Duplicate
                ' checked texts change nothing, because only i_f > 0 is tested.
                If d_sum.ToString = s_c Then
                    i_f += 1
                    Exit For
                End If
            Next
            If i_f > 0 Then
                ' CheckBox261 is this section's mode: unchecked removes the row, checked
                ' increments column 1.
                If Not CheckBox261.Checked Then
                    D3xzi.Rows.Remove(D3xzi.Rows(J))
                Else
                    D3xzi.Rows(J)(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub CheckBox511_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox511.CheckedChanged
        ' Every box in the F_he_sghew group reports to S_ComSet_ChkRC together with CheckBox261.
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox508_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox508.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox513_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox513.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox502_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox502.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox501_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox501.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox507_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox507.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox506_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox506.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox505_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox505.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox500_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox500.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    Private Sub CheckBox499_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox499.CheckedChanged
        S_ComSet_ChkRC(F_he_sghew(), Me.CheckBox261)
    End Sub
    '-----------------------------------------------碰个位-----------------------------------------------
    Private Function F_he_bghew()
        ' Ten boxes in a fixed order. Their Text values supply the digits for S_cal_he_bghew.
        Dim C_he1(9) As CheckBox
        C_he1(0) = CheckBox522
        C_he1(1) = CheckBox521
        C_he1(2) = CheckBox523
        C_he1(3) = CheckBox517
        C_he1(4) = CheckBox516
        C_he1(5) = CheckBox520
        C_he1(6) = CheckBox519
        C_he1(7) = CheckBox518
        C_he1(8) = CheckBox515
        C_he1(9) = CheckBox514
        F_he_bghew = C_he1
    End Function
    ''' <summary>
    ''' Toggles the F_he_bghew group by caption, the same way as the other 全/清 buttons.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button32.Click
        If Button32.Text = "全" Then
            S_ComSet_Chk(F_he_bghew(), 1, 1000, 1000)
            Button32.Text = "清"
        ElseIf Button32.Text = "清" Then
            S_ComSet_Chk(F_he_bghew(), 0, 1000, 1000)
            Button32.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Same filter, with the sum taken from characters 1 and 3 of column 0, skipping the middle
    ''' one.
    ''' </summary>
    Private Sub S_cal_he_bghew()

        Dim s_val As String = ""
        For I = 0 To 9
            If F_he_bghew(I).checked Then
                s_val &= F_he_bghew(I).text
            End If
        Next
        If s_val = "" Then Exit Sub
        Dim d_sum, i_f, name_row As Integer
        Dim s_c As String
        For J = D3xzi.Rows.Count - 1 To 0 Step -1
            ' For "358", 3+8=11, which reduces to 1 on the next line.
            d_sum = Val(Mid(D3xzi.Rows(J)(0), 1, 1)) + Val(Mid(D3xzi.Rows(J)(0), 3, 1))
            d_sum = d_sum - Int(d_sum / 10) * 10
            i_f = 0
            For I = 1 To s_val.Length
                s_c = Mid(s_val, I, 1)
                ' Compares the one-digit result with each checked character and stops at the first
                ' equal one.
                If d_sum.ToString = s_c Then
                    i_f += 1
                    Exit For
                End If
            Next
            If i_f > 0 Then
                ' CheckBox262 decides whether a matching row is removed or its column 1 raised by
                ' one.
                If Not CheckBox262.Checked Then
                    D3xzi.Rows.Remove(D3xzi.Rows(J))
                Else
                    D3xzi.Rows(J)(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub CheckBox522_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox522.CheckedChanged
        ' Handlers for this group all pass F_he_bghew and CheckBox262.
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox521_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox521.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox523_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox523.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox517_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox517.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox516_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox516.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox520_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox520.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox519_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox519.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox518_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox518.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox515_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox515.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    Private Sub CheckBox514_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox514.CheckedChanged
        S_ComSet_ChkRC(F_he_bghew(), Me.CheckBox262)
    End Sub
    '-----------------------------------------------碰全胆-----------------------------------------------
    Private Function F_he_allhew()
        ' Ten boxes in a fixed order for the three-character sum. Only their Checked and Text
        ' values are read.
        Dim C_he1(9) As CheckBox
        C_he1(0) = CheckBox131
        C_he1(1) = CheckBox130
        C_he1(2) = CheckBox132
        C_he1(3) = CheckBox126
        C_he1(4) = CheckBox125
        C_he1(5) = CheckBox129
        C_he1(6) = CheckBox128
        C_he1(7) = CheckBox127
        C_he1(8) = CheckBox124
        C_he1(9) = CheckBox123
        F_he_allhew = C_he1
    End Function
    ''' <summary>
    ''' Caption toggle for the F_he_allhew group, sending 1 on 全 and 0 on 清.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Button8.Text = "全" Then
            S_ComSet_Chk(F_he_allhew(), 1, 1000, 1000)
            Button8.Text = "清"
        ElseIf Button8.Text = "清" Then
            S_ComSet_Chk(F_he_allhew(), 0, 1000, 1000)
            Button8.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Same filter, using the sum of all three characters of column 0.
    ''' </summary>
    Private Sub S_cal_he_allhew()
        Dim s_val As String = ""
        For I = 0 To 9
            If F_he_allhew(I).checked Then
                s_val &= F_he_allhew(I).text
            End If
        Next
        If s_val = "" Then Exit Sub
        Dim d_sum, i_f, name_row As Integer
        Dim s_c As String
        For J = D3xzi.Rows.Count - 1 To 0 Step -1
            ' For "358", 3+5+8=16, so the units digit kept on the next line is 6. The largest
            ' possible sum, 27, reduces to 7.
            d_sum = Val(Mid(D3xzi.Rows(J)(0), 1, 1)) + Val(Mid(D3xzi.Rows(J)(0), 2, 1)) + Val(Mid(D3xzi.Rows(J)(0), 3, 1))
            d_sum = d_sum - Int(d_sum / 10) * 10
            i_f = 0
            For I = 1 To s_val.Length
                s_c = Mid(s_val, I, 1)
                ' A row matches if its units digit equals any checked character.
                If d_sum.ToString = s_c Then
                    i_f += 1
                    Exit For
                End If
            Next
            If i_f > 0 Then
                ' CheckBox258 sets the mode: unchecked deletes the matching row, checked adds one
                ' to column 1.
                If Not CheckBox258.Checked Then
                    D3xzi.Rows.Remove(D3xzi.Rows(J))
                Else
                    D3xzi.Rows(J)(1) += 1
                End If
            End If
        Next
    End Sub
    Private Sub CheckBox131_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox131.CheckedChanged
        ' These handlers pass F_he_allhew and CheckBox258 to S_ComSet_ChkRC.
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox130_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox130.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox132_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox132.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox126_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox126.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox125_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox125.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox129_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox129.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox128_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox128.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, connects this handler to CheckBox127, so the
    ''' missing underscore has no effect.
    ''' </summary>
    Private Sub CheckBox127CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox127.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox124_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox124.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    Private Sub CheckBox123_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox123.CheckedChanged
        S_ComSet_ChkRC(F_he_allhew(), Me.CheckBox258)
    End Sub
    '-----------------------------------------------碰三星-----------------------------------------------
    Private Function F_he_3xhe()
        ' Unlike the ten-box groups, this one holds 28 boxes at indices 0 to 27, in order from
        ' TP_khe_he0 to TP_khe_he27.
        Dim C_he1(27) As CheckBox
        C_he1(0) = TP_khe_he0
        C_he1(1) = TP_khe_he1
        C_he1(2) = TP_khe_he2
        C_he1(3) = TP_khe_he3
        C_he1(4) = TP_khe_he4
        C_he1(5) = TP_khe_he5
        C_he1(6) = TP_khe_he6
        C_he1(7) = TP_khe_he7
        C_he1(8) = TP_khe_he8
        C_he1(9) = TP_khe_he9
        C_he1(10) = TP_khe_he10
        C_he1(11) = TP_khe_he11
        C_he1(12) = TP_khe_he12
        C_he1(13) = TP_khe_he13
        C_he1(14) = TP_khe_he14
        C_he1(15) = TP_khe_he15
        C_he1(16) = TP_khe_he16
        C_he1(17) = TP_khe_he17
        C_he1(18) = TP_khe_he18
        C_he1(19) = TP_khe_he19
        C_he1(20) = TP_khe_he20
        C_he1(21) = TP_khe_he21
        C_he1(22) = TP_khe_he22
        C_he1(23) = TP_khe_he23
        C_he1(24) = TP_khe_he24
        C_he1(25) = TP_khe_he25
        C_he1(26) = TP_khe_he26
        C_he1(27) = TP_khe_he27
        F_he_3xhe = C_he1
    End Function
    ''' <summary>
    ''' Toggles all 28 boxes of F_he_3xhe through S_ComSet_Chk and flips the caption between 全 and
    ''' 清.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button22.Click
        If Button22.Text = "全" Then
            S_ComSet_Chk(F_he_3xhe(), 1, 1000, 1000)
            Button22.Text = "清"
        ElseIf Button22.Text = "清" Then
            S_ComSet_Chk(F_he_3xhe(), 0, 1000, 1000)
            Button22.Text = "全"
        End If
    End Sub
End Class
