' Builds lottery draw statistics and shows each list in a help popup beside the form, keyed to the
' period chosen in Cmb_q. S_wn_zhonghe is the entry point. It maps the item picked in
' Cmb_speche_item to a per-draw value, and sends the two omission items to S_wn_haoylou and
' S_wn_weiylou, which print lines built by F_haoyilou and F_weiyilou_3x. F_weiyilou_3x reads the
' draw grid Dgw_d from the top down to the row above the chosen period, using the game type KLOT
' to pick which digits to read. For each position and digit it counts the draws since that digit
' last appeared. S_wn_weiylou_5x prints five-position omission lines for the positions chosen by
' the checked boxes.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form


#Region "方法函数"
    '和遗漏 
    Private Function F_weiyilou_3x(ByVal strwei As String, ByVal s As Integer)
        Dim i As Integer = 0, j As Integer = 0, k As Integer = 0, m As Integer, c As Integer = 0, n As Integer = 0, p As Integer = 0, h As Integer = 0, ws As Integer = 0
        Dim st As Integer
        ' KLOT 2, 4, 6, 8 or 10 takes the three digits from the third character of the result
        ' cell, and other types from the first; for "12345" that gives "345" or "123".
        If KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            st = 3
        Else
            st = 1
        End If

        Dim b0(9), b1(9), b2(9), Qh(4), Wyl As Integer
        Dim bk As New Collection
        Dim a1 As String = ""
        Dim ar(2) As Integer

        ' j becomes the row just above the row whose period matches Cmb_q; if the match is row 0
        ' or nothing matches, j stays 0 and only row 0 is scanned.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(i).Cells(0).Value.ToString = Cmb_q.Text Then
                If i > 0 Then
                    j = i - 1
                    Exit For
                End If
            End If
        Next

        ' k is the total of non-empty results in the scanned range, so the output can be limited
        ' to the latest rows.
        For i = 0 To j
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then k = k + 1
        Next
        Dim Mi As Integer
        For i = 0 To j
            c = 0
            n = 0
            p = 0
            ws = 0
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then
                h = h + 1
                a1 = Mid(Dgw_d.Rows(i).Cells(1).Value, st, 3)
                ' Each character of the slice becomes a digit through Val; if the slice is shorter
                ' than three, the remaining ar entries keep the previous row's digits.
                For Mi = 1 To a1.Length
                    ar(Mi - 1) = Val(Mid(a1, Mi, 1))
                Next
                ' For each position, b0/b1/b2(m) count the rows since digit m last appeared there;
                ' when m appears, its count is saved as that position's gap and reset. Example: 7
                ' in the first position at rows 3 and 6 gives b0(7) = 1 at row 4 and 2 at row 5,
                ' so c = 2 at row 6.
                For m = 0 To 9
                    If ar(0) <> m Then
                        b0(m) = b0(m) + 1
                    Else
                        c = b0(m)
                        b0(m) = 0
                    End If
                    If ar(1) <> m Then
                        b1(m) = b1(m) + 1
                    Else
                        n = b1(m)
                        b1(m) = 0
                    End If
                    If ar(2) <> m Then
                        b2(m) = b2(m) + 1
                    Else
                        p = b2(m)
                        b2(m) = 0
                    End If
                Next
                Qh(0) = c
                Qh(1) = n
                Qh(2) = p
                ' h counts processed non-empty rows, so k - h is how many remain after this one;
                ' with k = 50 only rows with h from 30 to 50, the latest 21, are output, though
                ' every row still updates the counters.
                If (k - h) > 20 Then
                Else
                    ' Each character of strwei is a 1-based position whose gap is added: "13" sums
                    ' the first and third gaps, and s = 1 keeps only the last digit, so 23 becomes
                    ' 3.
                    For i1 As Integer = 1 To strwei.Length
                        Wyl = Val(Mid(strwei, i1, 1))
                        ws = ws + (Qh(Wyl - 1))
                    Next
                    If s = 1 Then ws = ws Mod 10
                    ' Each line is the period, the three digits and the summed gap, spaced into
                    ' columns.
                    bk.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & a1 & Space(8) & ws.ToString)
                End If
            End If
        Next
        Return bk
    End Function

    '开奖项目
    Private Sub S_wn_zhonghe(ByVal star As Integer)
        Dim i As Integer, j As Integer, l As Integer, an, mbo As String, s As String = "", mbq As String
        Dim s1(33) As String
        s1(0) = "号遗总值" : s1(1) = "位遗总值" : s1(2) = "超级和" : s1(3) = "超级合"
        s1(4) = "超级差" : s1(5) = "位积和" : s1(6) = "位积合" : s1(7) = "反位积和" : s1(8) = "反位积合"
        s1(9) = "投注和" : s1(10) = "投注合" : s1(11) = "大码和" : s1(12) = "大码合"
        s1(13) = "小码和" : s1(14) = "小码合" : s1(15) = "奇码和" : s1(16) = "奇码合"
        s1(17) = "偶码和" : s1(18) = "偶码合" : s1(19) = "质码和" : s1(20) = "质码合"
        s1(21) = "合码和" : s1(22) = "合码合" : s1(23) = "码距值" : s1(24) = "积尾合" : s1(25) = "散度" : s1(26) = "偏度"
        s1(27) = "向心指数" : s1(28) = "对称指数"
        s1(29) = "聚合指数" : s1(30) = "同位波动指数"
        s1(31) = "综合复杂指数"
        s1(32) = "边距"
        s1(33) = "聚波组合"

        ' An empty choice or the separator entry stops with a message before anything is computed.
        If Cmb_speche_item.Text = Nothing Or Cmb_speche_item.Text = "---------" Then KFun.S_MsgA("请选择一个有效的项目后再试!") : Exit Sub
        ' s is set only when the text matches a listed item; any other text leaves s empty, and
        ' every row then prints 0.
        For i = 0 To s1.Length - 1
            If Cmb_speche_item.Text = s1(i) Then
                s = s1(i)
            End If
        Next

        ' The two omission items are rendered by their own routines, not by the per-draw loop
        ' below.
        If s = s1(0) Then
            S_wn_haoylou(star, s1(0))
            Exit Sub
        ElseIf s = s1(1) Then
            S_wn_weiylou(star, s1(1))
            Exit Sub
        End If

        Dim wnstr As String, d As Integer = 0, t As String, msn3 As String = "000"

        ' d is the padding before the value column: nine spaces when KLOT is below 3, eight
        ' otherwise.
        If KLOT < 3 Then d = 9 Else d = 8
        wnstr = Space(9) & "开奖" & s & vbCrLf & vbCrLf
        wnstr = wnstr & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & s & vbCrLf
        Dim hlk As String = "", i3 As Integer = 0
        mbo = ""
        mbq = Cmb_q.Text

        ' The award collection is walked from its last item to its first, and every F_wn_award(3,
        ' mbq) reference calls the function again.
        For j = F_wn_award(3, mbq).count To 1 Step -1
            ' mbo takes star characters starting third from the end of the entry, so with star = 3
            ' an entry ending "358" gives "358".
            mbo = Mid(F_wn_award(3, mbq)(j), F_wn_award(3, mbq)(j).length - 2, star)
            msn3 = ""
            ' msn3 is the digits of the neighbouring entry j + 1, cut at the offset computed from
            ' entry j's length; for the last item it stays empty. 偏度, 同位波动指数, 综合复杂指数 and 聚波组合 use
            ' it.
            If j + 1 <= F_wn_award(3, mbq).count Then msn3 = Mid(F_wn_award(3, mbq)(j + 1), F_wn_award(3, mbq)(j).length - 2, star)
            Dim mmq(2) As Integer, wx As Integer
            For l = 1 To mbo.Length
                mmq(l - 1) = Val(Mid(mbo, l, 1))
            Next
            ' wx is reset for each draw; the 和 items keep the raw sum, and the 合 items keep only
            ' its last digit through Mod 10.
            wx = 0
            If s = "超级和" Then wx = F_powerhe(mbo)
            If s = "超级合" Then wx = F_powerhe(mbo) : wx = wx Mod 10
            If s = "超级差" Then wx = F_powerca(mbo)
            ' Digits are weighted by position 1, 2, 3: "358" gives 3 + 10 + 24 = 37, so 位积合 is 7.
            If s = "位积和" Then
                For l = 1 To mbo.Length
                    wx = wx + l * Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "位积合" Then
                For l = 1 To mbo.Length
                    wx = wx + l * Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            ElseIf s = "反位积和" Then
                ' The weights are reversed to 3, 2, 1: "358" gives 9 + 10 + 8 = 27.
                For l = 1 To mbo.Length
                    wx = wx + (4 - l) * Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "反位积合" Then
                For l = 1 To mbo.Length
                    wx = wx + (4 - l) * Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            End If

            If s = "投注和" Then
                For l = 1 To mbo.Length
                    wx = wx + Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "投注合" Then
                For l = 1 To mbo.Length
                    wx = wx + Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            End If
            ' Digits above 4 count as large and below 5 as small: "358" gives 大码和 13 (合 3) and 小码和
            ' 3.
            If s = "大码和" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) > 4 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "大码合" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) > 4 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            ElseIf s = "小码和" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) < 5 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "小码合" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) < 5 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            End If
            ' Odd and even are split by Mod 2: "358" gives 奇码和 3 + 5 = 8 and 偶码和 8.
            If s = "奇码和" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) Mod 2 = 1 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "奇码合" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) Mod 2 = 1 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            ElseIf s = "偶码和" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) Mod 2 = 0 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
            ElseIf s = "偶码合" Then
                For l = 1 To mbo.Length
                    If Val(Mid(mbo, l, 1)) Mod 2 = 0 Then wx = wx + Val(Mid(mbo, l, 1))
                Next
                wx = wx Mod 10
            End If
            If s = "积尾合" Then
                ' The sum of the three pairwise products, read from fixed characters 1 to 3: "358"
                ' gives 15 + 40 + 24 = 79, so 9.
                wx = Val(Mid(mbo, 1, 1)) * Val(Mid(mbo, 2, 1)) + Val(Mid(mbo, 2, 1)) * Val(Mid(mbo, 3, 1)) + Val(Mid(mbo, 1, 1)) * Val(Mid(mbo, 3, 1))
                wx = wx Mod 10
            End If

            ' Digits are split by KFun.F_zh_str: a result of 1 adds to the 质码 items and 0 to the
            ' 合码 items; any other result adds to neither.
            If s = "质码和" Then
                For l = 1 To mbo.Length
                    If KFun.F_zh_str(Mid(mbo, l, 1)) = 1 Then
                        wx = wx + Val(Mid(mbo, l, 1))
                    End If
                Next
            ElseIf s = "质码合" Then
                For l = 1 To mbo.Length
                    If KFun.F_zh_str(Mid(mbo, l, 1)) = 1 Then
                        wx = wx + Val(Mid(mbo, l, 1))
                    End If
                Next
                wx = wx Mod 10
            ElseIf s = "合码和" Then
                For l = 1 To mbo.Length
                    If KFun.F_zh_str(Mid(mbo, l, 1)) = 0 Then
                        wx = wx + Val(Mid(mbo, l, 1))
                    End If
                Next
            ElseIf s = "合码合" Then
                For l = 1 To mbo.Length
                    If KFun.F_zh_str(Mid(mbo, l, 1)) = 0 Then
                        wx = wx + Val(Mid(mbo, l, 1))
                    End If
                Next
                wx = wx Mod 10
            End If
            ' The remaining items are computed by F_maju and the KFun helpers, some of which also
            ' take the neighbouring draw msn3.
            If s = "码距值" Then wx = CInt(F_maju(mbo))
            If s = "散度" Then wx = KFun.F_scatter(mbo, 2)
            If s = "偏度" Then wx = KFun.F_slant(mbo, msn3, 2)
            If s = "边距" Then wx = KFun.F_bianju(mbo)
            If s = "中等号" Then wx = KFun.F_modnum(mbo)
            If s = "向心指数" Then wx = KFun.F_ToHeart_3d(mbo)
            If s = "对称指数" Then wx = KFun.F_symmetry_3d(mbo)
            If s = "聚合指数" Then wx = KFun.F_Polymerize_3D(mbo)
            If s = "同位波动指数" Then wx = KFun.F_boli_3d(mbo, msn3)
            If s = "综合复杂指数" Then wx = KFun.F_Acss_3d(mbo, msn3)
            If s = "聚波组合" Then wx = KFun.F_Pbol_3D(mbo, msn3)
            ' Each output line is the award entry, d spaces and the computed value.
            hlk = hlk & F_wn_award(3, mbq)(j) & Space(d) & wx.ToString & vbCrLf
        Next
        wnstr = wnstr & hlk
        ' The popup opens 400 pixels right of and 140 below the form's corner.
        Help.ShowPopup(Me, wnstr, New Point(Me.Left + 400, Me.Top + 140))
    End Sub

    Private Sub S_wn_haoylou(ByVal star As Integer, ByVal strn As String)
        Dim i As Integer, s As String, strk As String = ""
        Dim q As String = Cmb_q.Text

        s = Space(9) & "开奖" & strn & vbCrLf & vbCrLf
        s = s & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & strn & vbCrLf
        ' F_haoyilou(star) is called again for the count and for each line it supplies.
        For i = 1 To F_haoyilou(star).count
            strk = strk & F_haoyilou(star)(i) & vbCrLf
        Next
        s = s & strk
        Help.ShowPopup(Me, s, New Point(Me.Left + 400, Me.Top + 140))
    End Sub

    '位置遗漏 
    Private Sub S_wn_weiylou(ByVal star As Integer, ByVal strn As String)
        Dim i As Integer, s As String, strk As String = ""
        Dim q As String = Cmb_q.Text

        s = Space(9) & "开奖" & strn & vbCrLf & vbCrLf
        s = s & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & strn & vbCrLf
        ' "123" with flag 0 sums all three position gaps without reducing them, and the star
        ' argument is not passed on.
        For i = 1 To F_weiyilou_3x("123", 0).count
            strk = strk & F_weiyilou_3x("123", 0)(i) & vbCrLf
        Next
        s = s & strk
        Help.ShowPopup(Me, s, New Point(Me.Left + 400, Me.Top + 140))
    End Sub

    '五星位置遗漏
    Private Sub S_wn_weiylou_5x(ByVal strn As String, ByVal s As Integer)
        Dim i As Integer, s1 As String, strk As String = ""
        Dim q As String = Cmb_q.Text, strp As String = "", strr As String = ""
        Dim wylouc As Collection

        ' strp joins the text of every checked box in array order; when none is checked, all five
        ' positions "12345" are used.
        For i = 0 To F_ylouChk().length - 1
            If F_ylouChk()(i).checked = True Then strp = strp & F_ylouChk()(i).text
        Next
        If strp = "" Then strp = "12345"
        ' The radio button only chooses the header wording; whether the sum is reduced depends on
        ' s, which is passed to F_weiyilou_5x.
        If Rad_yl_hew.Checked Then strr = "位遗漏合" Else strr = "位遗漏和"
        s1 = Space(13) & "五星定位遗漏" & vbCrLf & vbCrLf
        s1 = s1 & Space(2) & "期号" & Space(8) & "开奖结果" & Space(3) & strp & strr & vbCrLf
        wylouc = New Collection
        ' The new Collection created above is replaced by the collection F_weiyilou_5x returns.
        wylouc = F_weiyilou_5x(strp, s)

        For i = 1 To wylouc.Count
            strk = strk & wylouc.Item(i) & vbCrLf
        Next
        s1 = s1 & strk
        Help.ShowPopup(Me, s1, New Point(Me.Left + 275, Me.Top + 135))
    End Sub
#End Region

End Class
