' Builds text reports over the draw results that F_wn_award(5, Cmb_q.Text) returns, and shows each
' one in a popup placed next to the form with Help.ShowPopup. Each button handler passes fixed
' arguments to one of four report routines: a single digit position, a per-draw digit count, a
' shape pattern matched against the neighbouring entry, or a sum of chosen positions. Every
' routine first rejects KLOT values 0 and 3 with a message. It then takes a column width from
' KLOT, walks the collection from its highest index down to 1, and appends one text line per
' entry.
Imports System.Drawing.Printing, System, System.Math, System.Windows.Forms, System.Collections.Generic, System.ComponentModel, System.Drawing, System.Data, System.Text, System.Runtime.InteropServices, Microsoft.VisualBasic, System.Data.SqlClient
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists one digit of each entry. Mid is 1-based, so position Length - wei with wei = 4 is the
    ''' fifth character from the end and wei = 0 is the last. For an entry ending in "38516", wei =
    ''' 4 gives "3", wei = 2 gives "5" and wei = 0 gives "6". sts shifts the popup to the right.
    ''' </summary>
    Private Sub S_wn_5xweihao(ByVal star As Integer, ByVal strn As String, ByVal wei As Integer, ByVal sts As Integer)
        Dim i As Integer, q As Integer = 0, strm As String, sd1 As String, strx As String = ""
        Dim s5 As String
        s5 = Cmb_q.Text
        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
            Exit Sub
        End If
        ' The gap between the entry and the digit column is 9 when KLOT is below 3 and 7
        ' otherwise, so the column lines up with the header for each kind of entry.
        If KLOT < 3 Then q = 9 Else q = 7
        strx = Space(10) & "开奖" & strn & vbCrLf & vbCrLf & Space(3) & "期号" & Space(8) & "开奖结果" & Space(4) & strn & vbCrLf
        strm = ""
        ' Runs from the highest index down to 1, so the entry at index count is printed first.
        For i = F_wn_award(5, s5).count To 1 Step -1
            sd1 = Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - wei), 1)
            strm = strm & F_wn_award(5, s5)(i) & Space(q) & sd1 & vbCrLf
        Next
        strx &= strm
        Help.ShowPopup(Me, strx, New Point(Me.Left + 250 + sts, Me.Top + 135))
    End Sub
    ''' <summary>
    ''' The five buttons map wei 4 to 0, which covers the last five characters from left to right,
    ''' and each button gets its own popup offset.
    ''' </summary>
    Private Sub Button266_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button266.Click
        S_wn_5xweihao(5, Label50.Text, 4, 0)
    End Sub
    Private Sub Button267_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button267.Click
        S_wn_5xweihao(5, Label52.Text, 3, 0)
    End Sub
    Private Sub Button268_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button268.Click
        S_wn_5xweihao(5, Label53.Text, 2, 150)
    End Sub
    Private Sub Button269_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button269.Click
        S_wn_5xweihao(5, Label54.Text, 1, 220)
    End Sub
    Private Sub Button270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button270.Click
        S_wn_5xweihao(5, Label55.Text, 0, 300)
    End Sub

    ''' <summary>
    ''' Prints one count per entry, taken over the last five characters of the entry (Mid from
    ''' Length - 4 with length star = 5). kd selects the rule: 1 counts odd digits, 2 counts digits
    ''' where KFunc.F_zh_int returns 1, 3 counts digits above 4, and 6 counts digits in {1,2,5,8,9}.
    ''' kd 4 and 5 use the separate branches below. For "38516", kd 1, 3 and 6 each give 3.
    ''' </summary>
    Private Sub S_wn_5xnums(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i As Integer, j As Integer, k As Integer, p As Integer = 0, cc As Integer, strm As String, strx As String = "", sd1 As String, sd2 As String
        Dim s5 As String
        s5 = Cmb_q.Text
        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
            Exit Sub
        End If
        If KLOT < 3 Then p = 9 Else p = 7
        strm = Space(9) & "开奖" & teams & vbCrLf & vbCrLf & Space(3) & "期号" & Space(7) & "开奖结果" & Space(3) & teams & vbCrLf
        strx = ""
        ' Other kd values still enter this loop but never increment cc, so they print 0 for every
        ' entry.
        If kd <> 4 And kd <> 5 Then
            For i = F_wn_award(5, s5).count To 1 Step -1
                sd1 = Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - 4), star)
                cc = 0
                For j = 1 To sd1.Length
                    k = Val(Mid(sd1, j, 1))
                    If kd = 1 Then
                        If k Mod 2 = 1 Then cc += 1
                    ElseIf kd = 2 Then
                        If KFunc.F_zh_int(k) = 1 Then cc += 1
                    ElseIf kd = 3 Then
                        If k > 4 Then cc += 1
                    ElseIf kd = 6 Then
                        If k = 1 Or k = 2 Or k = 5 Or k = 8 Or k = 9 Then cc += 1
                    End If
                Next
                strx = strx & F_wn_award(5, s5)(i) & Space(p) & cc & vbCrLf
            Next
        End If
        ' The entry at index count has no entry at count + 1 to compare with, so it gets "-". Each
        ' other entry is compared with the one at i + 1.
        If kd = 4 Then
            strx = strx & F_wn_award(5, s5)(F_wn_award(5, s5).count) & Space(p) & "-" & vbCrLf
            For i = F_wn_award(5, s5).count - 1 To 1 Step -1
                cc = 0
                sd1 = KFunc.F_sortstr(Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - 4), star), 2)
                sd2 = KFunc.F_sortstr(Mid(CStr(F_wn_award(5, s5)(i + 1)), F_wn_award(5, s5)(i + 1).length - 4, star), 2)
                ' Every equal pair of characters is counted, so a digit that appears twice in one
                ' string and once in the other adds 2. Comparing "11234" with "10000" gives 2.
                For j = 1 To sd1.Length
                    For k = 1 To sd2.Length
                        If Mid(sd1, j, 1) = Mid(sd2, k, 1) Then cc += 1
                    Next
                Next
                strx = strx & F_wn_award(5, s5)(i) & Space(p) & cc & vbCrLf
            Next
        End If

        If kd = 5 Then
            For i = F_wn_award(5, s5).count To 1 Step -1
                cc = 0
                sd1 = Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - 4), star)
                ' Only pairs with k = j + 1 are tested, so this counts adjacent positions whose
                ' digits differ by 1, or by 9, which makes 9 and 0 count as neighbours. "90123"
                ' gives 4 and "38516" gives 0.
                For j = 1 To sd1.Length - 1
                    For k = 2 To sd1.Length
                        If k - j = 1 Then If Math.Abs(Val(Mid(sd1, j, 1)) - Val(Mid(sd1, k, 1))) = 1 Or Math.Abs(Val(Mid(sd1, j, 1)) - Val(Mid(sd1, k, 1))) = 9 Then cc += 1
                    Next
                Next
                strx = strx & F_wn_award(5, s5)(i) & Space(p) & cc & vbCrLf
            Next
        End If
        strm &= strx
        Help.ShowPopup(Me, strm, New Point(Me.Left + 450 + sts, Me.Top + 135))
    End Sub
    Private Sub Button271_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button271.Click
        S_wn_5xnums(5, "奇号个数", 1, 0)
    End Sub
    Private Sub Button272_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button272.Click
        S_wn_5xnums(5, "质号个数", 2, 0)
    End Sub
    Private Sub Button273_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button273.Click
        S_wn_5xnums(5, "大号个数", 3, 0)
    End Sub
    Private Sub Button274_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button274.Click
        S_wn_5xnums(5, "传号个数", 4, 0)
    End Sub
    Private Sub Button275_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button275.Click
        S_wn_5xnums(5, "连号个数", 5, 0)
    End Sub
    Private Sub Button276_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button276.Click
        S_wn_5xnums(5, "阳号个数", 6, 0)
    End Sub

    ''' <summary>
    ''' Turns each digit of the last five characters into a shape code. For 奇偶 odd is 1, for 大小 a
    ''' digit above 4 is 1, for 质合 a digit where F_zh_int returns 1 is 1, and for 012 the code is
    ''' the digit mod 3. cc counts the positions where this code equals the code of the entry at i +
    ''' 1. With 奇偶, "38516" becomes "10110" and "90123" becomes "10101", which gives 3. An unmatched
    ''' teams value leaves both codes empty, and cc stays 0.
    ''' </summary>
    Private Sub S_wn_5xxt(ByVal star As Integer, ByVal teams As String)
        Dim i As Integer, j As Integer, k As Integer, cc As Integer, q As Integer = 0, strm As String, sd1 As String, sd2 As String
        Dim s5 As String, sx1 As String, sx2 As String, sxd As String
        s5 = Cmb_q.Text
        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
            Exit Sub
        End If
        If KLOT < 3 Then q = 5 Else q = 3
        sx1 = Space(13) & "开奖" & teams & vbCrLf & vbCrLf & Space(3) & "期号" & Space(7) & "开奖结果" & Space(5) & teams & "   相同" & vbCrLf
        sx2 = ""
        For i = F_wn_award(5, s5).count To 1 Step -1
            sd1 = Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - 4), star)
            sd2 = ""
            sxd = ""
            strm = ""
            ' sd2 stays empty for the entry at index count. Its code string is then empty and no
            ' match is counted, which is why that row prints "-" instead of cc.
            If i < F_wn_award(5, s5).count Then
                sd2 = Mid(CStr(F_wn_award(5, s5)(i + 1)), (F_wn_award(5, s5)(i + 1).length - 4), star)
            End If
            cc = 0
            For j = 1 To sd1.Length
                k = Val(Mid(sd1, j, 1))
                If teams = "奇偶" Then
                    If k Mod 2 = 1 Then
                        sxd = sxd & "1"
                    Else
                        sxd = sxd & "0"
                    End If
                ElseIf teams = "大小" Then
                    If k > 4 Then
                        sxd = sxd & "1"
                    Else
                        sxd = sxd & "0"
                    End If
                ElseIf teams = "质合" Then
                    If KFunc.F_zh_int(k) = 1 Then
                        sxd = sxd & "1"
                    Else
                        sxd = sxd & "0"
                    End If
                ElseIf teams = "012" Then
                    If k Mod 3 = 0 Then
                        sxd = sxd & "0"
                    ElseIf k Mod 3 = 1 Then
                        sxd = sxd & "1"
                    Else
                        sxd = sxd & "2"
                    End If
                End If
            Next
            For j = 1 To sd2.Length
                k = Val(Mid(sd2, j, 1))
                If teams = "奇偶" Then
                    If k Mod 2 = 1 Then
                        strm = strm & "1"
                    Else
                        strm = strm & "0"
                    End If
                ElseIf teams = "大小" Then
                    If k > 4 Then
                        strm = strm & "1"
                    Else
                        strm = strm & "0"
                    End If
                ElseIf teams = "质合" Then
                    If KFunc.F_zh_int(k) = 1 Then
                        strm = strm & "1"
                    Else
                        strm = strm & "0"
                    End If
                ElseIf teams = "012" Then
                    If k Mod 3 = 0 Then
                        strm = strm & "0"
                    ElseIf k Mod 3 = 1 Then
                        strm = strm & "1"
                    Else
                        strm = strm & "2"
                    End If
                End If
            Next
            ' The j = k guard makes this a position-by-position comparison. The loops stop at the
            ' shorter code string.
            For j = 1 To sxd.Length
                For k = 1 To strm.Length
                    If j = k Then If Mid(sxd, j, 1) = Mid(strm, k, 1) Then cc += 1
                Next
            Next
            If i = F_wn_award(5, s5).count Then
                sx2 = sx2 & F_wn_award(5, s5)(i) & Space(q) & sxd & "   " & "-" & vbCrLf
            Else
                sx2 = sx2 & F_wn_award(5, s5)(i) & Space(q) & sxd & "   " & cc.ToString & vbCrLf
            End If
        Next
        sx1 = sx1 & sx2
        Help.ShowPopup(Me, sx1, New Point(Me.Left + 450, Me.Top + 135))
    End Sub
    Private Sub Button282_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button282.Click
        ' Comparing a string to Nothing with = is also true for an empty string, so both an empty
        ' selection and the "*" choice are rejected.
        If Cmb_weixt.Text = Nothing Or Cmb_weixt.Text = "*" Then
            KFunc.S_MsgA("请选择一个有效的形态后再试!")
            Exit Sub
        End If
        S_wn_5xxt(5, Cmb_weixt.Text)
    End Sub
    ''' <summary>
    ''' teams is a string of position digits, such as "135". Each of its characters k adds hh(k -
    ''' 1), so every character must be a digit from 1 to 5. For "38516", hh holds 3,8,5,1,6, and
    ''' "135" sums 3 + 5 + 6 = 14.
    ''' </summary>
    Private Sub S_wn_5xhe(ByVal star As Integer, ByVal teams As String, ByVal skd As Integer)
        Dim i As Integer, j As Integer, k As Integer, p As Integer = 0, strm As String, sd1 As String, sd2 As String
        Dim s5 As String
        s5 = Cmb_q.Text
        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
            Exit Sub
        End If
        If KLOT < 3 Then p = 7 Else p = 5
        strm = Space(9) & "开奖" & teams & "位和" & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & "位和" & vbCrLf
        sd2 = ""
        For i = F_wn_award(5, s5).count To 1 Step -1
            sd1 = Mid(CStr(F_wn_award(5, s5)(i)), (F_wn_award(5, s5)(i).length - 4), star)
            ' Declared inside the loop, so a fresh five-slot array and a zero he are created for
            ' each entry.
            Dim hh(4) As Integer
            For j = 1 To sd1.Length
                hh(j - 1) = Val(Mid(sd1, j, 1))
            Next
            Dim he As Integer = 0
            For j = 1 To teams.Length
                k = Val(Mid(teams, j, 1))
                he = he + hh(k - 1)
            Next
            ' With skd = 1 only the units digit of the sum is kept: 14 becomes 4. For non-negative
            ' sums this is he mod 10.
            If skd = 1 Then he = he - Int(he / 10) * 10

            sd2 = sd2 & F_wn_award(5, s5)(i) & Space(p) & he.ToString.PadLeft(3) & vbCrLf
        Next
        strm &= sd2
        Help.ShowPopup(Me, strm, New Point(Me.Left + 400, Me.Top + 135))
    End Sub

    Private Sub Button277_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button277.Click
        Dim i As Integer, k As Integer = 0, j As Integer = 0, s1 As String = ""
        Dim s2 As String = ""
        ' The Text of each checked box in F_5x_he is appended in array order. The result becomes
        ' the teams string that S_wn_5xhe reads digit by digit, and j counts how many boxes are
        ' checked.
        For i = 0 To F_5x_he.length - 1
            If F_5x_he(i).checked = True Then
                j = j + 1
                s1 &= F_5x_he(i).text
            End If
        Next
        ' Units-digit mode (k = 1) is used only when RadioButton5 is checked and RadioButton4 is
        ' not. Otherwise, including when neither is checked, the full sum is shown.
        If RadioButton4.Checked Or (Not RadioButton4.Checked And Not RadioButton5.Checked) Then
            k = 0
        ElseIf RadioButton5.Checked Then
            k = 1
        End If
        ' At least two positions must be chosen; otherwise the report is not built.
        If j < 2 Then
            KFunc.S_MsgA("请至少勾选两个以上的位！")
            Exit Sub
        End If
        S_wn_5xhe(5, s1, k)
    End Sub
End Class
