' Computes and displays per-draw statistics for recent five-digit lottery results, plus digit miss
' counts taken from a grid. S_wn_5xzhonghe reads the chosen metric from ComboBox3 and the period
' setting from Cmb_q, and rejects lottery types 0 and 3 through KLOT. It hands the two miss-total
' metrics to separate routines; for every other metric it computes one number per draw from
' F_wn_award(5, qh) and shows the table with Help.ShowPopup. F_5xhaoyilou walks the Dgw_d rows in
' order, carrying a per-digit miss counter from row to row, and returns formatted lines for the
' last 20 filled rows. The button handler sets the checkbox and radio-button state before calling
' S_wn_weiylou_5x.
Imports System.Data.SqlClient

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region " 控件，变量 "


#End Region

#Region " 通用函数 "

#End Region

#Region " 五星组合 "
    ''' <summary>
    ''' Builds a text table of one metric per draw, using `star` characters of each result, and
    ''' shows it as a popup; zoushu holds the metric value for the current draw.
    ''' </summary>
    Private Sub S_wn_5xzhonghe(ByVal star As Integer)
        Dim i, ii, zhoushu As Integer
        Dim str1 As String
        Dim strT As String = ""

        ' The Cmb_q text is passed unchanged to every F_wn_award(5, qh) call, so it decides which
        ' draws are listed.
        Dim qh As String = Cmb_q.Text

        zhoushu = 0

        ' Holds the valid metric labels; index 0 and 1 are the two labels that leave this routine
        ' early.
        Dim strArr(35) As String

        strArr(0) = "号遗总值"
        strArr(1) = "位遗总值"
        strArr(2) = "AC值"
        strArr(3) = "五星跨"
        strArr(4) = "中三跨"
        strArr(5) = "三间跨"
        strArr(6) = "特跨和"
        strArr(7) = "投注和"
        strArr(8) = "投注合"
        strArr(9) = "大码和"
        strArr(10) = "大码合"
        strArr(11) = "小码和"
        strArr(12) = "小码合"
        strArr(13) = "奇码和"
        strArr(14) = "奇码合"
        strArr(15) = "偶码和"
        strArr(16) = "偶码合"
        strArr(17) = "质码和"
        strArr(18) = "质码合"
        strArr(19) = "合码和"
        strArr(20) = "合码合"
        strArr(21) = "间距和"
        strArr(22) = "间距合"
        strArr(23) = "位积和"
        strArr(24) = "位积合"

        strArr(25) = "重号数"
        strArr(26) = "连号数"
        strArr(27) = "连号组"
        strArr(28) = "向心指数"
        strArr(29) = "对称指数"
        strArr(30) = "聚合指数"
        strArr(31) = "同位波动指数"
        strArr(32) = "综合复杂指数"

        strArr(33) = "散度"
        strArr(34) = "偏度"
        strArr(35) = "边距"

        ' The separator entry in ComboBox3 counts as no selection.
        If ComboBox3.Text = Nothing Or ComboBox3.Text = "---------" Then
            KFunc.S_MsgA("请选择一个有效的类型后再试!")
            Exit Sub
        End If

        ' If the ComboBox3 text matches no label, strT stays empty, no metric branch below
        ' matches, and every row reports 0.
        For i = 0 To strArr.Length - 1
            If ComboBox3.Text = strArr(i) Then
                strT = strArr(i)
            End If
        Next i

        ' This check comes after the selection check, so with no metric chosen the user sees the
        ' selection message first.
        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("五码快速查询不支持福彩3D、时时乐，" & vbCrLf & "请选择正确的彩种后再试！")
            Exit Sub
        End If

        If strT = strArr(0) Then
            '号遗总值
            S_wn_5xhaoylou(star, strArr(0))
            Exit Sub
        ElseIf strT = strArr(1) Then
            '位遗总值
            S_wn_5xweiylou(star, strArr(1))
            Exit Sub
        End If

        ' The table header uses the metric label as its column title; the Space padding lines up
        ' the columns in the popup.
        Dim strV As String = Space(9) & "开奖" & strT & vbCrLf & vbCrLf & Space(3) & "期号" & Space(7) & "开奖结果" & Space(4) & strT & vbCrLf

        Dim strL As String = ""

        ' Walks the collection from its highest index down to 1, so the entries appear in reverse
        ' collection order.
        For i = F_wn_award(5, qh).count To 1 Step -1
            ' The start position is length − 4, so with star = 5 this takes the last five
            ' characters of the entry.
            str1 = Mid$(F_wn_award(5, qh)(i), F_wn_award(5, qh)(i).length - 4, star) '找出第一个星的值
            Dim smr As String = ""
            ' smr is the entry one index higher, which the previous pass of the loop has already
            ' handled; for the highest index it stays empty. Only the index-mode routines (F_boli,
            ' F_Acss, F_slant) read it.
            If (i + 1) <= F_wn_award(5, qh).count Then smr = Mid$(F_wn_award(5, qh)(i + 1), F_wn_award(5, qh)(i).length - 4, star)

            ' Splits the digits into strb(0..4); with star below 5, the unused slots stay 0.
            Dim strb(4) As Integer
            Dim zoushu As Integer
            For ii = 1 To str1.Length
                strb(ii - 1) = Val(Mid$(str1, ii, 1))
            Next ii
            ' A local declared without an initializer inside a loop body keeps its value between
            ' passes in VB, so this reset stops the totals from carrying over between draws.
            zoushu = 0

            ' Marks each distinct absolute difference between every pair of positions and counts
            ' the marks; a difference of 0 counts too. Example 12345: differences {1,2,3,4} give
            ' 4.
            If strT = "AC值" Then
                Dim strc As Integer
                Dim x(9) As Integer
                For ii = 0 To 3
                    For jishu = 1 To 4
                        If jishu > ii Then
                            strc = Math.Abs(strb(jishu) - strb(ii))
                            x(strc) = 1
                        End If
                    Next jishu
                Next ii

                For ii = 0 To 9
                    If x(ii) = 1 Then
                        zoushu = zoushu + 1
                    End If
                Next ii
            End If

            ' Spans come from KFunc.F_Kuadu: on all five digits, on positions 2–4, on positions 1,
            ' 3 and 5, and for the combined value on 1–3 plus 3–5 plus 1/3/5.
            If strT = "五星跨" Then
                zoushu = KFunc.F_Kuadu(str1, 2)
            End If
            If strT = "中三跨" Then
                zoushu = KFunc.F_Kuadu(Mid$(str1, 2, 3), 2)
            End If
            If strT = "三间跨" Then
                zoushu = KFunc.F_Kuadu(Mid$(str1, 1, 1) & Mid$(str1, 3, 1) _
                    & Mid$(str1, 5, 1), 2)
            End If
            If strT = "特跨和" Then
                zoushu = KFunc.F_Kuadu(Mid$(str1, 1, 3), 2) _
                    + KFunc.F_Kuadu(Mid$(str1, 3, 3), 2) _
                    + KFunc.F_Kuadu(Mid$(str1, 1, 1) & Mid$(str1, 3, 1) _
                    & Mid$(str1, 5, 1), 2)
            End If

            ' Each "和" metric is a plain digit sum, and each matching "合" metric keeps only its
            ' last digit.
            If strT = "投注和" Then
                For ii = 1 To str1.Length
                    zoushu = zoushu + Val(Mid$(str1, ii, 1))
                Next ii
            ElseIf strT = "投注合" Then
                For ii = 1 To str1.Length
                    zoushu = zoushu + Val(Mid$(str1, ii, 1))
                Next ii

                ' Subtracting the tens gives the last digit; a sum of 23 becomes 3. The same step
                ' ends every "合" branch.
                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' Large digits are 5–9 and small digits are 0–4. Example 27390: the large sum is 7+9 =
            ' 16, and its "合" value is 6.
            If strT = "大码和" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) > 4 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "大码合" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) > 4 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            ElseIf strT = "小码和" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) < 5 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "小码合" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) < 5 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' The odd and even tests use Mod 2 on each digit, so 0 counts as even and adds nothing
            ' to the sum.
            If strT = "奇码和" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) Mod 2 = 1 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "奇码合" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) Mod 2 = 1 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10

            ElseIf strT = "偶码和" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) Mod 2 = 0 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "偶码合" Then
                For ii = 1 To str1.Length
                    If Val(Mid$(str1, ii, 1)) Mod 2 = 0 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' Splits the digits by whether KFunc.F_zh_str returns 1 or 0; a digit with any other
            ' return value is left out of both sums.
            If strT = "质码和" Then
                For ii = 1 To str1.Length
                    If KFunc.F_zh_str(Mid$(str1, ii, 1)) = 1 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "质码合" Then
                For ii = 1 To str1.Length
                    If KFunc.F_zh_str(Mid$(str1, ii, 1)) = 1 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            ElseIf strT = "合码和" Then
                For ii = 1 To str1.Length
                    If KFunc.F_zh_str(Mid$(str1, ii, 1)) = 0 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii
            ElseIf strT = "合码合" Then
                For ii = 1 To str1.Length
                    If KFunc.F_zh_str(Mid$(str1, ii, 1)) = 0 Then
                        zoushu = zoushu + Val(Mid$(str1, ii, 1))
                    End If
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' Only pairs with jishu = ii + 1 count, so this sums the gaps between neighbouring
            ' positions. Example 13579 gives 2+2+2+2 = 8.
            If strT = "间距和" Then
                For ii = 0 To 3
                    For jishu = 1 To 4
                        If jishu - ii = 1 Then
                            zoushu = zoushu + Math.Abs(strb(jishu) - strb(ii))
                        End If
                    Next jishu
                Next ii

            ElseIf strT = "间距合" Then
                For ii = 0 To 3
                    For jishu = 1 To 4
                        If jishu - ii = 1 Then
                            zoushu = zoushu + Math.Abs(strb(jishu) - strb(ii))
                        End If
                    Next jishu
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' Weights each digit by its 1-based position. Example 12345 gives 1+4+9+16+25 = 55,
            ' and its "合" value is 5.
            If strT = "位积和" Then
                For ii = 1 To str1.Length
                    zoushu = zoushu + ii * Val(Mid$(str1, ii, 1))
                Next ii
            ElseIf strT = "位积合" Then
                For ii = 1 To str1.Length
                    zoushu = zoushu + ii * Val(Mid$(str1, ii, 1))
                Next ii

                zoushu = zoushu - Int(zoushu / 10) * 10
            End If

            ' Repeats are five minus the number of distinct digits. Example 11234 has 4 distinct
            ' digits, so the result is 1.
            If strT = "重号数" Then
                Dim strc(9) As Integer
                Dim zh As Integer = 0
                For ii = 0 To 4
                    strc(strb(ii)) = 1
                Next ii
                For ii = 0 To 9
                    If strc(ii) = 1 Then
                        zh = zh + 1
                    End If
                Next ii
                zoushu = 5 - zh
            ElseIf strT = "连号数" Then
                For ii = 0 To 3
                    If Math.Abs(strb(ii + 1) - strb(ii)) = 1 Or Math.Abs(strb(ii + 1) - strb(ii)) = 9 Then
                        zoushu = zoushu + 1
                    End If
                Next ii
            ElseIf strT = "连号组" Then
                ' zh counts the linked neighbour pairs; with no link the result stays 0.
                Dim zh As Integer = 0
                For ii = 0 To 3
                    If Math.Abs(strb(ii + 1) - strb(ii)) = 1 Or Math.Abs(strb(ii + 1) - strb(ii)) = 9 Then
                        zh = zh + 1
                    End If
                Next ii
                ' A single link forms exactly one group.
                If zh = 1 Then
                    zoushu = 1
                ElseIf zh = 2 Then
                    ' With two links, a chain across three positions means both links belong to
                    ' one group (1); otherwise they form two groups (2). zu only grows, so the
                    ' value left after the loop is whether any chain was found.
                    Dim zu As Integer = 0
                    For ii = 0 To 2
                        If (Math.Abs(strb(ii + 1) - strb(ii)) = 1 Or Math.Abs(strb(ii + 1) - strb(ii)) = 9) And _
                         (Math.Abs(strb(ii + 2) - strb(ii + 1)) = 1 Or Math.Abs(strb(ii + 2) - strb(ii + 1)) = 9) Then
                            zu = zu + 1
                        End If
                        If zu > 0 Then
                            zoushu = 1
                        Else
                            zoushu = 2
                        End If
                    Next
                ElseIf zh > 2 Then
                    ' With three or four links, a chain across four positions gives one group;
                    ' otherwise the result is 2. With four links the chain always exists, so the
                    ' result is 1.
                    Dim zu As Integer = 0
                    For ii = 0 To 1
                        If (Math.Abs(strb(ii + 1) - strb(ii)) = 1 Or Math.Abs(strb(ii + 1) - strb(ii)) = 9) And _
                         (Math.Abs(strb(ii + 2) - strb(ii + 1)) = 1 Or Math.Abs(strb(ii + 2) - strb(ii + 1)) = 9) And _
                         (Math.Abs(strb(ii + 3) - strb(ii + 2)) = 1 Or Math.Abs(strb(ii + 3) - strb(ii + 2)) = 9) Then
                            zu = zu + 1
                        End If

                        If zu > 0 Then
                            zoushu = 1
                        Else
                            zoushu = 2
                        End If
                    Next
                End If
            End If

            ' These index metrics are computed entirely by KFunc, and the ones given smr also
            ' depend on the neighbouring entry.
            If strT = "向心指数" Then
                zoushu = KFunc.F_ToHeart(str1)
            ElseIf strT = "对称指数" Then
                zoushu = KFunc.F_symmetry(str1)
            ElseIf strT = "聚合指数" Then
                zoushu = KFunc.F_Polymerize(str1)
            ElseIf strT = "同位波动指数" Then
                zoushu = KFunc.F_boli(str1, smr)
            ElseIf strT = "综合复杂指数" Then
                zoushu = KFunc.F_Acss(str1, smr)
            End If

            If strT = "散度" Then
                zoushu = KFunc.F_scatter(str1, 2)
            End If

            If strT = "偏度" Then
                zoushu = KFunc.F_slant(str1, smr, 2)
            End If
            If strT = "边距" Then
                zoushu = KFunc.F_bianju(str1)
            End If

            If strT = "中三聚波组合" Then
                zoushu = KFunc.F_Pbol_3D(Mid$(str1, 2, 3), Mid$(smr, 2, 3))
            End If

            If strT = "五星聚波组合" Then
                zoushu = KFunc.F_pbol_5x(str1, smr)
            End If
            ' Each row shows the full award entry and the metric value, separated by fixed
            ' padding.
            strL = strL & F_wn_award(5, qh)(i) & Space(6) & zoushu.ToString & vbCrLf

        Next i

        strV = strV & strL

        ' The popup appears at a fixed offset from the form's top-left corner.
        Help.ShowPopup(Me, strV, New Point(Me.Left + 420, Me.Top + 135))

        Exit Sub
    End Sub
#End Region

#Region "号兵号遗"
    ''' <summary>
    ''' Returns 0 for lottery types 0 and 3; otherwise it returns a Collection of text lines. For
    ''' each filled row it adds up how many rows each of that row's digits had been missing before
    ''' it appeared.
    ''' </summary>
    Private Function F_5xhaoyilou()
        Dim i As Integer
        Dim j As Integer = 0
        Dim zh As Integer = 0
        Dim zs As Integer = 0
        If KLOT = 0 Or KLOT = 3 Then
            Return 0
        End If
        ' The first pass only counts filled rows in column 1, so the second pass can tell how far
        ' each row is from the last one. `<> Nothing` on a string is True only for a non-empty
        ' value.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                zh = zh + 1
            End If
        Next i

        ' ch(d) is the number of filled rows since digit d last appeared. It starts at 0, so
        ' digits not yet seen only count rows from the top of the grid.
        Dim ch(9) As Integer
        Dim str As New Collection
        For j = 0 To Dgw_d.RowCount - 1
            Dim zsum As Integer = 0
            Dim pdo(9) As Integer
            ' Empty rows are skipped and do not advance the miss counters.
            If Dgw_d.Rows(j).Cells(1).Value.ToString <> Nothing Then
                zs = zs + 1
                Dim owz As String
                owz = Dgw_d.Rows(j).Cells(1).Value
                Dim ii As Integer
                For i = 1 To owz.Length
                    ii = Val(Mid$(owz, i, 1))
                    pdo(ii) = pdo(ii) + 1
                Next i
                ' A digit present in the row adds its current miss count to zsum and resets it,
                ' and an absent digit's count rises by one. Example: a digit missing for 4 rows
                ' and then drawn adds 4.
                For i = 0 To 9
                    If pdo(i) > 0 Then
                        zsum = zsum + ch(i)
                        ch(i) = 0
                    Else
                        ch(i) = ch(i) + 1
                    End If
                Next i
                ' zs counts filled rows up to this one, so zh − zs ≤ 19 keeps only the last 20
                ' filled rows. The earlier rows still feed the counters.
                If zh - zs <= 19 Then
                    str.Add(Dgw_d.Rows(j).Cells(0).Value & Space(6) & owz & Space(8) & zsum.ToString)
                End If
            End If
        Next j
        Return str
    End Function
#End Region

#Region "通用遗漏"

    ''' <summary>
    ''' Shows a popup whose title line and column header both carry the teams label.
    ''' </summary>
    Private Sub S_wn_yilou(ByVal teams As String, ByVal strq As Integer, ByVal strwei As String, ByVal kd As Integer)


        Dim strOL As String

        ' The Space padding lines up the header columns in the popup.
        strOL = Space(14) & "近期开奖【" & teams & "】" & vbCrLf & vbCrLf & Space(1) _
            & " 期号" & Space(13) & "开奖结果" & Space(8) _
            & teams & vbCrLf

        Dim strL As String = ""

        strOL = strOL & strL

        ' The popup uses its own fixed offset from the form, which differs from the metric
        ' table's.
        Help.ShowPopup(Me, strOL, New Point(Me.Left + 330, Me.Top + 290))

        Exit Sub

    End Sub
#End Region

#Region " 五星定位遗漏 "
    ''' <summary>
    ''' Collects the selected positions and the sum mode, applies defaults when nothing is selected,
    ''' then runs the position-miss report.
    ''' </summary>
    Private Sub Btn_wn_yl_Click(sender As System.Object, e As System.EventArgs) Handles Btn_wn_yl.Click
        Dim i As Integer
        Dim he As Integer = 0
        Dim str As String = ""
        Dim ste As String = ""

        If KLOT = 0 Or KLOT = 3 Then
            KFunc.S_MsgA("当前彩种不支持五码定位遗漏数据！")
            Exit Sub
        End If

        ' Joins the Text of each checked position box in array order.
        For i = 0 To F_ylouChk.length - 1
            If F_ylouChk(i).checked = True Then
                ste = ste & F_ylouChk(i).text
            End If
        Next i
        ' With no box checked, every box is checked, so the form shows that all five positions are
        ' in use.
        If ste = Nothing Then
            For i = 0 To F_ylouChk.length - 1
                F_ylouChk(i).checked = True
            Next i
            ste = "12345"
        End If
        ' he is 0 for the plain-sum radio button and 1 for the last-digit variant.
        If Rad_yl_he.Checked = True Then
            he = 0
            str = "遗漏和"
        ElseIf Rad_yl_hew.Checked = True Then
            he = 1
            str = "遗漏合"
        End If
        ' If neither radio button is checked, the plain-sum option is selected and used.
        If str = Nothing Then
            Rad_yl_he.Checked = True
            he = 0
            str = "遗漏和"
        End If
        str = ste & "位" & str
        ' The selections made above reach S_wn_weiylou_5x only through he and the state of the
        ' form controls.
        S_wn_weiylou_5x("定位遗漏", he)

        Exit Sub
    End Sub
#End Region

#Region " 单对角，全对角，副对角 "

#End Region

End Class
