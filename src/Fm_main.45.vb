' Builds text popups that list, for each stored draw result, one derived value taken from its
' trailing digits. Each button handler calls one of four shared builders (S_wn_weihao, S_wn_nums,
' S_wn_xt, S_wn_kind) with a column title, a mode code and a horizontal offset. The builder reads
' the result strings from F_wn_award(3, qh) for the issue picked in Cmb_q and appends one "result,
' padding, value" line per entry. It then shows the text with Help.ShowPopup beside the form.
' KLOT, shared across the form, sets the column padding and, in F_wn_cwh, which three characters
' of a grid value are read; the cwh/lgc/fgz popups list ready-made lines from their matching
' functions.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inside S_wn_nums, S_wn_xt and S_wn_kind, their parameter named kd hides this column field.
    ''' </summary>
    Friend WithEvents kd As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "喜投"
    ''' <summary>
    ''' Shows one digit per result, taken from position length - wei, so wei = 2, 1, 0 picks the
    ''' third-last, second-last and last character; star is not read here.
    ''' </summary>
    Private Sub S_wn_weihao(ByVal star As Integer, ByVal strn As String, ByVal wei As Integer, ByVal sts As Integer)
        Dim i, j, k As Integer, h As Int32 = 0, s As String, ss As String, sb As String = ""
        Dim qh As String = Cmb_q.Text

        ' Padding between the result and the value column is 9 spaces when KLOT is below 3 and 7
        ' otherwise.
        If KLOT < 3 Then h = 9 Else h = 7
        s = Space(10) & "开奖" & strn & vbNewLine & vbNewLine
        s = s & Space(3) & "期号" & Space(6) & "开奖结果" & Space(3) & strn & vbNewLine
        ss = ""
        ' Walks the collection from its last item down to item 1, so popup lines appear in reverse
        ' collection order.
        For i = F_wn_award(3, qh).count To 1 Step -1
            ' Example: for "12345", length 5 with wei = 2 gives Mid(s, 3, 1) = "3"; wei = 0 gives
            ' "5".
            sb = Mid(F_wn_award(3, qh)(i), F_wn_award(3, qh)(i).length - wei, 1)
            ss = ss & F_wn_award(3, qh)(i) & Space(h) & sb & vbNewLine
        Next

        s = s & ss
        ' sts shifts the popup right so each button's popup opens near its own column.
        Help.ShowPopup(Me, s, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub
    Private Sub Button210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button210.Click
        S_wn_weihao(3, Label15.Text, 2, 70)
    End Sub

    Private Sub Button211_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button211.Click
        S_wn_weihao(3, Label16.Text, 1, 190)
    End Sub

    Private Sub Button212_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button212.Click
        S_wn_weihao(3, Label17.Text, 0, 290)
    End Sub

    ''' <summary>
    ''' Counts, per result, how many of the last star characters fall in the class chosen by kd; kd
    ''' = 4 instead compares each result with the next item in the collection.
    ''' </summary>
    Private Sub S_wn_nums(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i, j, k As Integer, h As Int32 = 0, s As String, sb As String = ""
        Dim qh As String = Cmb_q.Text

        If KLOT < 3 Then h = 9 Else h = 7
        s = Space(9) & "开奖" & teams & vbNewLine & vbNewLine
        s = s & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbNewLine
        sb = ""
        If Not kd = 4 Then
            For i = F_wn_award(3, qh).count To 1 Step -1
                ' With star = 3, the substring starts at length - 2, so "12345" yields "345"; for
                ' kd = 1 the odd digits 3 and 5 give a count of 2.
                Dim n As String = Mid(F_wn_award(3, qh)(i), F_wn_award(3, qh)(i).length - 2, star), ss As Integer = 0
                For j = 1 To n.Length
                    k = Val(Mid(n, j, 1))
                    If kd = 1 Then
                        If k Mod 2 = 1 Then ss += 1
                    ElseIf kd = 2 Then
                        ' A digit counts when KFunObj.F_zh_int returns 1 for it.
                        If KFunObj.F_zh_int(k) = 1 Then ss += 1
                    ElseIf kd = 3 Then
                        If k > 4 Then ss += 1
                    ElseIf kd = 5 Then
                        ' Only the digits 1, 2, 5, 8 and 9 are counted.
                        If k = 1 Or k = 2 Or k = 5 Or k = 8 Or k = 9 Then ss += 1
                    ElseIf kd = 6 Then
                        ' Zero also passes this test, so a digit counts when it is 0, 3, 6 or 9.
                        If k Mod 3 = 0 Then ss += 1
                    End If
                Next
                sb = sb & F_wn_award(3, qh)(i) & Space(h) & ss & vbNewLine
            Next
        ElseIf kd = 4 Then
            ' The last item has no item after it to compare with, so it is printed with "-"
            ' instead of a count.
            sb = sb & F_wn_award(3, qh)(F_wn_award(3, qh).count) & Space(h) & "-" & vbNewLine
            Dim n As Int32, f As String, ff As String
            For i = F_wn_award(3, qh).count - 1 To 1 Step -1
                Dim ss As Integer = 0
                ' Both strings go through KFunObj.F_sortstr(..., 2) before they are compared.
                f = KFunObj.F_sortstr(Mid(F_wn_award(3, qh)(i), F_wn_award(3, qh)(i).length - 2, star), 2)
                ff = KFunObj.F_sortstr(Mid(F_wn_award(3, qh)(i + 1), F_wn_award(3, qh)(i + 1).length - 2, star), 2)
                ' Every matching pair of characters is counted, so repeated digits count more than
                ' once: "112" against "135" gives 2 because each "1" matches.
                For j = 1 To f.Length
                    For k = 1 To ff.Length
                        If Mid(f, j, 1) = Mid(ff, k, 1) Then ss += 1
                    Next
                Next
                sb = sb & F_wn_award(3, qh)(i) & Space(h) & ss & vbNewLine
            Next
        End If

        s = s & sb
        Help.ShowPopup(Me, s, New Point(Me.Left + 350 + sts, Me.Top + 140))
    End Sub
    Private Sub Button213_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button213.Click
        S_wn_nums(3, "奇号个数", 1, 10)
    End Sub

    Private Sub Button214_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button214.Click
        S_wn_nums(3, "质号个数", 2, 0)
    End Sub

    Private Sub Button215_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button215.Click
        S_wn_nums(3, "大号个数", 3, 0)
    End Sub

    Private Sub Button216_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button216.Click
        S_wn_nums(3, "传号个数", 4, 0)
    End Sub

    Private Sub Button217_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button217.Click
        S_wn_nums(3, "阳号个数", 5, 0)
    End Sub

    Private Sub Button218_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button218.Click
        S_wn_nums(3, "0 路个数", 6, 0)
    End Sub

    ''' <summary>
    ''' Writes one label per digit of the last star characters, with kd choosing which labels are
    ''' used; padding here is 7 or 5 spaces.
    ''' </summary>
    Private Sub S_wn_xt(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i, j, k As Integer, h As Int32 = 0, s As String, sb As String = ""
        Dim qh As String = Cmb_q.Text

        If KLOT < 3 Then h = 7 Else h = 5
        s = Space(9) & "开奖" & teams & vbNewLine & vbNewLine
        s = s & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbNewLine
        sb = ""
        For i = F_wn_award(3, qh).count To 1 Step -1
            Dim n As String = Mid(F_wn_award(3, qh)(i), F_wn_award(3, qh)(i).length - 2, star), ss As String = ""
            For j = 1 To n.Length
                k = Val(Mid(n, j, 1))
                If kd = 1 Then
                    If k Mod 2 = 1 Then ss += "奇" Else ss += "偶"
                ElseIf kd = 2 Then
                    ' Digits 5 to 9 get the first label and 0 to 4 the second; for "345" this
                    ' gives "小小大".
                    If k > 4 Then ss += "大" Else ss += "小"
                ElseIf kd = 3 Then
                    If KFunObj.F_zh_int(k) = 1 Then ss += "质" Else ss += "合"
                ElseIf kd = 4 Then
                    ' Writes each digit's remainder mod 3, so "345" becomes "012".
                    If k Mod 3 = 0 Then ss += "0" Else If k Mod 3 = 1 Then ss += "1" Else ss += "2"
                ElseIf kd = 5 Then
                    ' Digits 7 to 9, 0 to 2 and 3 to 6 fall into the three bands, so "345" becomes
                    ' "中中中".
                    If k > 6 Then ss += "大" Else If k < 3 Then ss += "小" Else ss += "中"
                End If
            Next
            sb = sb & F_wn_award(3, qh)(i) & Space(h) & ss & vbNewLine
        Next

        s = s & sb
        Help.ShowPopup(Me, s, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub
    Private Sub Button219_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button219.Click
        S_wn_xt(3, "奇偶形态", 1, 100)
    End Sub

    Private Sub Button220_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button220.Click
        S_wn_xt(3, "大小形态", 2, 165)
    End Sub

    Private Sub Button221_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button221.Click
        S_wn_xt(3, "质合形态", 3, 245)
    End Sub

    Private Sub Button222_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button222.Click
        S_wn_xt(3, "012路形态", 4, 15)
    End Sub

    Private Sub Button367_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button367.Click
        S_wn_xt(3, "大中小形态", 5, 15)
    End Sub

    ''' <summary>
    ''' Labels the whole trailing group with one category, using the code returned by the helper
    ''' that kd selects.
    ''' </summary>
    Private Sub S_wn_kind(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i, j, k As Integer, h As Int32 = 0, s As String, sb As String = ""
        Dim qh As String = Cmb_q.Text

        If KLOT < 3 Then h = 7 Else h = 5
        s = Space(9) & "开奖" & teams & vbNewLine & vbNewLine
        s = s & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbNewLine
        sb = ""
        For i = F_wn_award(3, qh).count To 1 Step -1
            Dim n As String = Mid(F_wn_award(3, qh)(i), F_wn_award(3, qh)(i).length - 2, star), ss As String = ""
            ' ss is assigned rather than appended, so the same label is set once per digit and
            ' each line shows a single label.
            For j = 1 To n.Length
                If kd = 1 Then
                    k = KFunObj.F_zx36(n)
                    If k = 1 Then
                        ss = "豹子"
                    ElseIf k = 2 Then
                        ss = "组三"
                    Else
                        ss = " "
                    End If
                ElseIf kd = 2 Then
                    k = F_cal_gehao(n)
                    ' Helper codes map to text: 0 gives "0", 1 gives "2", and every other code
                    ' gives "3".
                    If k = 0 Then
                        ss = "0"
                    ElseIf k = 1 Then
                        ss = "2"
                    Else
                        ss = "3"
                    End If
                ElseIf kd = 3 Then
                    k = F_cal_shape(n)
                    If k = 0 Then
                        ' A code with no matching branch in kd 3 to 6 leaves ss as the empty
                        ' string set for this result.
                        ss = "AAA"
                    ElseIf k = 1 Then
                        ss = "AAB"
                    ElseIf k = 2 Then
                        ss = "ABA"
                    ElseIf k = 3 Then
                        ss = "ABB"
                    ElseIf k = 4 Then
                        ss = "ABC"
                    End If
                ElseIf kd = 4 Then
                    k = F_cal_link(n)
                    If k = 0 Then
                        ss = "不    连"
                    ElseIf k = 1 Then
                        ss = "组三两连"
                    ElseIf k = 2 Then
                        ss = "百十两连"
                    ElseIf k = 3 Then
                        ss = "十个两连"
                    ElseIf k = 4 Then
                        ss = "百个两连"
                    ElseIf k = 5 Then
                        ss = "三    连"
                    End If
                ElseIf kd = 5 Then
                    k = F_cal_updn(n)
                    If k = 0 Then
                        ss = "平"
                    ElseIf k = 1 Then
                        ss = "升"
                    ElseIf k = 2 Then
                        ss = "降"
                    ElseIf k = 3 Then
                        ss = "凹"
                    ElseIf k = 4 Then
                        ss = "凸"
                    ElseIf k = 5 Then
                        ss = "偏"
                    End If
                ElseIf kd = 6 Then
                    k = F_cal_quduang(n)
                    If k = 0 Then
                        ss = "A"
                    ElseIf k = 1 Then
                        ss = "B"
                    ElseIf k = 2 Then
                        ss = "C"
                    ElseIf k = 3 Then
                        ss = "D"
                    ElseIf k = 4 Then
                        ss = "E"
                    End If
                End If
            Next
            sb = sb & F_wn_award(3, qh)(i) & Space(h) & ss & vbNewLine
        Next

        s = s & sb
        Help.ShowPopup(Me, s, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub
    Private Sub Button368_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button368.Click
        S_wn_kind(3, "组选类型", 1, 100)
    End Sub

    Private Sub Button223_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button223.Click
        S_wn_kind(3, "隔号类型", 2, 100)
    End Sub

    Private Sub Button369_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button369.Click
        S_wn_kind(3, "开奖码型", 3, 225)
    End Sub

    Private Sub Button372_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button372.Click
        S_wn_kind(3, "号码区段", 6, 260)
    End Sub

    Private Sub Button371_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button371.Click
        S_wn_kind(3, "升降类型", 5, 160)
    End Sub

    Private Sub Button370_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button370.Click
        S_wn_kind(3, "连号类型", 4, 15)
    End Sub

#End Region

    ''' <summary>
    ''' Lists the lines produced by F_wn_cwh under a two-row header and shows them 350 pixels right
    ''' of the form's left edge.
    ''' </summary>
    Private Sub S_wn_cwh(ByVal strn As String)
        Dim i, j As Integer, s As String, ss As String
        Dim qh As String = Cmb_q.Text

        ss = ""
        ' F_wn_cwh(i) calls the function again and takes item i of the collection it returns, so
        ' the grid is re-read for each line.
        For i = 1 To F_wn_cwh.count
            ss = ss & F_wn_cwh(i) & vbNewLine
        Next

        s = Space(9) & "开奖" & strn & vbNewLine & vbNewLine
        s = s & Space(3) & "期号" & Space(6) & "开奖结果" & Space(5) & strn & vbNewLine
        s = s & ss
        Help.ShowPopup(Me, s, New Point(Me.Left + 350, Me.Top + 140))
    End Sub

    ''' <summary>
    ''' Same layout as S_wn_cwh, filled from F_wn_lgc and placed 520 pixels right.
    ''' </summary>
    Private Sub S_wn_lgc(ByVal strn As String)
        Dim i, j As Integer, s As String, ss As String
        Dim qh As String = Cmb_q.Text

        ss = ""
        For i = 1 To F_wn_lgc.count
            ss = ss & F_wn_lgc(i) & vbNewLine
        Next

        s = Space(9) & "开奖" & strn & vbNewLine & vbNewLine
        s = s & Space(3) & "期号" & Space(6) & "开奖结果" & Space(5) & strn & vbNewLine
        s = s & ss
        Help.ShowPopup(Me, s, New Point(Me.Left + 520, Me.Top + 140))
    End Sub

    ''' <summary>
    ''' Same layout as S_wn_cwh, filled from F_wn_fgz and placed 400 pixels right.
    ''' </summary>
    Private Sub S_wn_fgz(ByVal strn As String)
        Dim i, j As Integer, s As String, ss As String
        Dim qh As String = Cmb_q.Text

        ss = ""
        For i = 1 To F_wn_fgz.count
            ss = ss & F_wn_fgz(i) & vbNewLine
        Next

        s = Space(9) & "开奖" & strn & vbNewLine & vbNewLine
        s = s & Space(3) & "期号" & Space(6) & "开奖结果" & Space(5) & strn & vbNewLine
        s = s & ss
        Help.ShowPopup(Me, s, New Point(Me.Left + 400, Me.Top + 140))
    End Sub

    ''' <summary>
    ''' Labels each digit of a grid row by how many of the seven rows above it contain that digit,
    ''' and returns formatted lines for the last rows only.
    ''' </summary>
    Private Function F_wn_cwh()
        Dim i, j, k As Integer, n As Int32 = 0, s As Int32 = 0, wh As String, fs As String, tns As Integer = 0
        Dim th As New Collection
        Dim t(9) As Integer, t1(9) As Integer
        Dim h1 As Integer, h2 As Integer

        ' KLOT selects characters 1 to 3 or 3 to 5 of column 1; for KLOT outside 0 to 11, h1 stays
        ' 0 and Mid raises an ArgumentException.
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Or KLOT = 9 Or KLOT = 11 Then h1 = 1 : h2 = 3
        If KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then h1 = 3 : h2 = 3

        For i = 0 To Dgw_d.RowCount - 1
            ' n is the number of rows whose column 1 is not empty; it is used only to limit which
            ' rows are kept.
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then n = n + 1
        Next

        For i = 0 To Dgw_d.RowCount - 1

            ' The first seven rows have no full seven-row window above them, so they produce no
            ' line.
            If i > 6 Then
                Dim t_r(9), td_r(9) As Integer, cw_tmp As String = ""

                wh = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, h1, h2)
                ' The window is the seven rows i - 7 to i - 1; empty rows still take a place in it
                ' but add no counts.
                For j = i - 7 To i - 1
                    Dim wf_tm As String = Mid(Dgw_d.Rows(j).Cells(1).Value.ToString, h1, h2)
                    Dim k_rt(9) As Integer
                    If Not wf_tm = vbNullString Then
                        For k = 1 To wf_tm.Length
                            Dim sz As Integer = Mid(wf_tm, k, 1)
                            ' k_rt marks whether a digit is present, so a digit repeated within
                            ' one earlier row still adds only 1; a non-digit character fails this
                            ' conversion.
                            k_rt(sz) = 1
                        Next
                    End If
                    For k = 0 To 9
                        ' t_r(d) ends as the number of window rows, 0 to 7, that contain digit d.
                        t_r(k) = t_r(k) + k_rt(k)
                    Next
                Next
                If Not wh = vbNullString Then
                    tns = tns + 1
                    For k = 1 To wh.Length
                        Dim ss As Integer = Val(Mid(wh, k, 1))
                        ' Example: a digit found in 3 of the 7 rows is marked 热, in exactly 2 rows
                        ' 温, and in 0 or 1 rows 冷.
                        If t_r(ss) > 2 Then
                            cw_tmp = cw_tmp & "热"
                        ElseIf t_r(ss) = 2 Then
                            cw_tmp = cw_tmp & "温"
                        ElseIf t_r(ss) < 2 Then
                            cw_tmp = cw_tmp & "冷"
                        End If
                    Next

                    ' Keeps a row only when at most 25 non-empty rows remain uncounted; with 100
                    ' filled rows, tns runs 1 to 93 and rows with tns 75 to 93 give 19 lines.
                    If (n - tns) <= 25 Then
                        th.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & wh & Space(8) & cw_tmp)
                    End If
                End If


            End If

        Next

        ' Returns a 1-based Collection of strings, each holding the column 0 value, the digits and
        ' their labels.
        Return th
    End Function

End Class
