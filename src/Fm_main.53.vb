' Prunes the candidate rows in the table D3xzi, whose column 0 holds a digit string and column 1 a
' hit counter, through up to thirteen filters. Each filter is switched on by its own check box and
' reads a criteria string from P3xyc(1) to P3xyc(13). When a row meets a filter's condition, the
' row is deleted at once, or, if a paired check box is ticked, its counter goes up by one. Filters
' run in a fixed order, so a row deleted by one filter is never seen by the later ones. After the
' last filter, rows whose counter lies outside A to B are dropped and every counter is reset to
' zero. S_3x_result then runs and focus moves to Dgw_d.
Option Explicit On

Imports System.Data.OleDb
Imports System.Object
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "日期和期号获得函数"


#End Region

#Region "主要控制处理"

    ''' <summary>
    ''' A and B are inclusive bounds on how many counted hits a surviving row may have. A row that
    ''' no filter counted ends with 0, so it is dropped when A is above 0.
    ''' </summary>
    Private Sub S_3xRcdadi(ByVal A As Integer, ByVal B As Integer)  '缩小搜索范围
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        ' R1 is reused by every filter as a per-row hit flag or match count. R2 holds the derived
        ' number that is compared as text.
        Dim R1 As Integer  '成功计数.
        Dim R2 As Integer  '成功计数.
        Dim TEXT1 As String
        Dim SF As String
        Dim TM As String
        R1 = 0
        R2 = 0
        TEXT1 = ""
        SF = ""
        TM = ""
        '主限制码
        If CheckBox657.Checked Then

            ' A row hits when any of its characters occurs anywhere in TEXT1. For example, "478"
            ' misses against "29" but hits against "80" through the 8.
            TEXT1 = P3xyc(1)

            ' Rows are walked from last to first so that Rows.Remove cannot shift the index of a
            ' row still to be visited. Every filter below does the same.
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                For J = 1 To SF.Length
                    For K = 1 To TEXT1.Length
                        If Mid(SF, J, 1) = Mid(TEXT1, K, 1) Then
                            R1 = 1
                            ' This leaves only the K loop and the J loop goes on, but R1 is
                            ' already 1, so the outcome is unchanged.
                            Exit For
                        End If
                    Next K
                Next J
                If R1 > 0 Then
                    ' With CheckBox574 unticked a hit deletes the row. With it ticked, column 1
                    ' counts the hit and the A-to-B check at the end decides.
                    If CheckBox574.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If

        '按顺序做一遍.
        TEXT1 = ""
        SF = ""
        R1 = 0
        If CheckBox658.Checked Then

            ' This is the same character test as the first filter, but here a row hits only when
            ' it shares no character with TEXT1. For example, "478" hits against "29".
            TEXT1 = P3xyc(2)

            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)

                R1 = 0
                For J = 1 To SF.Length
                    For K = 1 To TEXT1.Length
                        If Mid(SF, J, 1) = Mid(TEXT1, K, 1) Then
                            R1 = 1
                            Exit For
                        End If
                    Next K
                Next J
                If R1 = 0 Then
                    If CheckBox575.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If
        '按顺序做一遍.
        TEXT1 = ""
        SF = ""
        R1 = 0
        R2 = 0
        If CheckBox659.Checked Then
            TEXT1 = P3xyc(3)

            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                R2 = 0

                ' Val of each single character gives its digit, and a non-digit character adds 0.
                For J = 1 To SF.Length
                    R2 += Val(Mid(SF, J, 1))
                Next J
                ' Only the last digit of the sum is kept. For example, "478" sums to 19 and yields
                ' 9, which is then compared as the text "9".
                R2 = R2 Mod 10
                For J = 1 To TEXT1.Length
                    If R2.ToString = Mid(TEXT1, J, 1) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox576.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If
        '按顺序做一遍.
        TEXT1 = ""
        SF = ""
        R1 = 0
        R2 = 0
        If CheckBox660.Checked Then

            TEXT1 = P3xyc(4)
            R2 = 0
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                R2 = KFun.F_Kuadu(D3xzi.Rows(I).Item(0), 2) '跨度
                R1 = 0

                ' The number is compared as text against single characters of TEXT1, so a result
                ' whose text is longer than one character never matches.
                For J = 1 To TEXT1.Length
                    If R2.ToString = Mid(TEXT1, J, 1) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox577.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If

        '按顺序做一遍.
        TEXT1 = ""
        SF = ""
        R1 = 0
        R2 = 0
        If CheckBox661.Checked Then

            TEXT1 = P3xyc(5)
            R2 = 0
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R2 = KFun.F_modnum(SF) '2008-5-28 多个15 mod1用这个处理最合理
                R1 = 0

                ' This is the same single-character test as the previous filter, applied to the
                ' value from KFun.F_modnum.
                For J = 1 To TEXT1.Length
                    If R2.ToString = Mid(TEXT1, J, 1) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox579.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If

        '按顺序做一遍. 扫描所有字符
        TEXT1 = ""
        SF = ""
        R1 = 0
        If CheckBox662.Checked Then

            TEXT1 = P3xyc(6)

            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)

                SF = KFun.F_sortstr(SF, 2)   '排序再处理.2010-10-17
                R1 = 0

                ' R1 counts every equal pair of characters, not distinct digits, so repeats in
                ' either string count more than once. For example, "123" against "1234" gives 3
                ' and hits, and "112" against "12" gives 3 (1 twice, 2 once) and hits. "112"
                ' against "1" gives only 2 and does not hit.
                For J = 1 To TEXT1.Length
                    For K = 1 To SF.Length
                        If Mid(TEXT1, J, 1) = Mid(SF, K, 1) Then
                            R1 += 1
                        End If
                    Next K
                Next J

                If R1 = SF.Length Then
                    If CheckBox578.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If

        '按顺序做一遍. 扫描所有字符  图形特征功能
        TEXT1 = ""
        SF = ""
        R1 = 0
        If CheckBox663.Checked Then
            Dim nw3x(0 To 2) As String
            Dim q3x(0 To 2) As String
            Dim w3x(0 To 2) As String
            nw3x(0) = ""
            q3x(0) = ""
            w3x(0) = ""
            ' Label214 decides how P3xyc(7) is cut into three character sets, one per position,
            ' each followed by one separator. For "60" the sets are characters 1-3, 5-8 and 10-14.
            ' For "120" they are 1-4, 6-10 and 12-17. For any other text they are 1-5, 7-12 and
            ' 14-20.
            If Label214.Text = "60" Then
                nw3x(0) = Mid(P3xyc(7), 1, 3)
                q3x(0) = Mid(P3xyc(7), 5, 4)
                w3x(0) = Mid(P3xyc(7), 10, 5)
            ElseIf Label214.Text = "120" Then
                nw3x(0) = Mid(P3xyc(7), 1, 4)
                q3x(0) = Mid(P3xyc(7), 6, 5)
                w3x(0) = Mid(P3xyc(7), 12, 6)
            Else
                nw3x(0) = Mid(P3xyc(7), 1, 5)
                q3x(0) = Mid(P3xyc(7), 7, 6)
                w3x(0) = Mid(P3xyc(7), 14, 7)
            End If
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                ' Each of the three loops adds at most one to R1. R1 therefore reaches 3 only when
                ' the first, second and third characters of SF each lie in their own set.
                For J = 1 To nw3x(0).Length
                    If Mid(SF, 1, 1) = Mid(nw3x(0), J, 1) Then
                        R1 += 1
                        Exit For
                    End If
                Next J
                For J = 1 To q3x(0).Length
                    If Mid(SF, 2, 1) = Mid(q3x(0), J, 1) Then
                        R1 += 1
                        Exit For
                    End If
                Next J
                For J = 1 To w3x(0).Length
                    If Mid(SF, 3, 1) = Mid(w3x(0), J, 1) Then
                        R1 += 1
                        Exit For
                    End If
                Next J

                If R1 = 3 Then
                    If CheckBox598.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If
        '按顺序做一遍. 扫描所有字符  图形特征功能
        TEXT1 = ""
        SF = ""
        R1 = 0
        Dim DW3xci As String = "" '定位类型
        If CheckBox664.Checked Then

            TEXT1 = P3xyc(8)
            DW3xci = Label237.Text   '定位类型
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                ' 百位 takes character 1, 十位 character 2 and 个位 character 3. With any other label
                ' text SF stays the whole string, which can match only if it is a single
                ' character.
                If DW3xci = "百位" Then
                    SF = Mid(SF, 1, 1)
                ElseIf DW3xci = "十位" Then
                    SF = Mid(SF, 2, 1)
                ElseIf DW3xci = "个位" Then
                    SF = Mid(SF, 3, 1)
                End If
                Dim Cx313 As String
                For J = 1 To TEXT1.Length
                    Cx313 = Mid(TEXT1, J, 1)
                    If Cx313 = SF Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox581.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If
        '按顺序做一遍. 扫描所有字符  图形特征功能
        TEXT1 = ""
        SF = ""
        R1 = 0
        DW3xci = "" '定位类型
        If CheckBox665.Checked Then

            TEXT1 = P3xyc(9)
            ' This uses the same position choice as the previous filter, read from Label238, but a
            ' row hits only when the chosen character is absent from TEXT1.
            DW3xci = Label238.Text   '定位类型

            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                If DW3xci = "百位" Then
                    SF = Mid(SF, 1, 1)
                ElseIf DW3xci = "十位" Then
                    SF = Mid(SF, 2, 1)
                ElseIf DW3xci = "个位" Then
                    SF = Mid(SF, 3, 1)
                End If

                For J = 1 To TEXT1.Length
                    If Mid(TEXT1, J, 1) = SF Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 = 0 Then
                    If CheckBox582.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If
        '按顺序做一遍. 扫描所有字符  图形特征功能
        TEXT1 = ""
        SF = ""
        R1 = 0
        If CheckBox666.Checked Then
            DW3xci = Label239.Text  '位置
            TEXT1 = P3xyc(10)
            Dim SF_pair() As String
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                R1 = 0
                SF = D3xzi.Rows(I).Item(0)

                ' Each pair of positions is stored in both orders, so the match ignores order. For
                ' example, "478" gives "47" and "74" for 百/十.
                ReDim SF_pair(0 To 5)
                SF_pair(0) = Mid(SF, 1, 2)  '前 百/十
                SF_pair(1) = Mid(SF, 2, 1) + Mid(SF, 1, 1) '12
                SF_pair(2) = Mid(SF, 2, 2) '中 十/个
                SF_pair(3) = Mid(SF, 3, 1) + Mid(SF, 2, 1) '23
                SF_pair(4) = Mid(SF, 1, 1) + Mid(SF, 3, 1) '后 百/个
                SF_pair(5) = Mid(SF, 3, 1) + Mid(SF, 1, 1) '13
                ' If Label239 holds none of the four expected texts, R1 stays 0 and no row hits.
                If DW3xci = "百/十" Then
                    For K = 0 To 1
                        ' TEXT1 is read as two-character pairs starting at every third character,
                        ' as in "47,58". Exit For leaves only this J loop, but R1 stays 1.
                        For J = 1 To TEXT1.Length Step 3
                            If SF_pair(K) = Mid(TEXT1, J, 2) Then
                                R1 = 1
                                Exit For
                            End If
                        Next J
                    Next K
                ElseIf DW3xci = "十/个" Then
                    For K = 2 To 3
                        For J = 1 To TEXT1.Length Step 3
                            If SF_pair(K) = Mid(TEXT1, J, 2) Then
                                R1 = 1
                                Exit For
                            End If
                        Next J
                    Next K
                ElseIf DW3xci = "百/个" Then
                    For K = 4 To 5
                        For J = 1 To TEXT1.Length Step 3
                            If SF_pair(K) = Mid(TEXT1, J, 2) Then
                                R1 = 1
                                Exit For
                            End If
                        Next J
                    Next K
                    '2012-2-13 "百十个"
                ElseIf DW3xci = "百十个" Then
                    ' 百十个 tests all six ordered pairs, so any two digits of the row that match a
                    ' listed pair give a hit.
                    For K = 0 To 5
                        For J = 1 To TEXT1.Length Step 3
                            If SF_pair(K) = Mid(TEXT1, J, 2) Then
                                R1 = 1
                                Exit For
                            End If
                        Next J
                    Next K

                End If

                If R1 > 0 Then
                    If CheckBox583.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If
        '按顺序做一遍. 扫描所有字符  图形特征功能
        TEXT1 = ""
        SF = ""
        R1 = 0

        '奇偶(1) 大小(0) 质合(2) 012   012大小 (3)
        If CheckBox667.Checked Then
            DW3xci = Label240.Text  '位置
            TEXT1 = P3xyc(11)
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                R1 = 0
                SF = D3xzi.Rows(I).Item(0)
                ' Each digit becomes one class digit chosen by Label240: 奇偶 gives the digit mod 2,
                ' and 大小 gives 1 above 4, else 0. 质合 uses KFun.F_zh_int, and 012 gives the digit
                ' mod 3. 大中小 gives 2 above 6, 0 below 3, else 1. For example, "478" becomes "112"
                ' under 012.
                Dim ASF3x As String = ""
                Dim CH3x As Integer
                For J = 1 To SF.Length
                    CH3x = Val(Mid(SF, J, 1))
                    If DW3xci = "奇偶" Then
                        ASF3x &= (CH3x Mod 2).ToString
                    ElseIf DW3xci = "大小" Then
                        If CH3x > 4 Then
                            ASF3x &= "1"
                        Else
                            ASF3x &= "0"
                        End If
                    ElseIf DW3xci = "质合" Then
                        ASF3x &= KFun.F_zh_int(CH3x).ToString
                    ElseIf DW3xci = "012" Then
                        ASF3x &= (CH3x Mod 3).ToString
                    ElseIf DW3xci = "大中小" Then
                        If CH3x > 6 Then
                            ASF3x &= "2"
                        ElseIf CH3x < 3 Then
                            ASF3x &= "0"
                        Else
                            ASF3x &= "1"
                        End If
                    End If
                Next J
                ' Patterns in TEXT1 are three characters long and start at every fourth character,
                ' as in "010,112". With an unknown label ASF3x stays empty and never equals a
                ' slice, so no row hits.
                For J = 1 To TEXT1.Length Step 4
                    If ASF3x = Mid(TEXT1, J, 3) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox584.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If

            Next I

        End If


        '按顺序做一遍. 扫描所有字符  图形特征功能
        '(0)百/十 (1)十/个 (2)百/个
        TEXT1 = ""
        SF = ""
        R1 = 0
        Dim intT As Integer = 0
        If CheckBox668.Checked Then
            DW3xci = Label241.Text  '位置
            TEXT1 = P3xyc(12)
            Dim inT3x As String
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                inT3x = ""
                R1 = 0
                intT = 0
                ' The two chosen digits are added and only the last digit is kept. For example,
                ' "478" under 十/个 gives 7+8=15 and then 5. With an unknown label intT stays 0, so
                ' rows hit whenever TEXT1 contains "0".
                If DW3xci = "百/十" Then
                    intT = Val(Mid(SF, 1, 1)) + Val(Mid(SF, 2, 1))
                ElseIf DW3xci = "十/个" Then
                    intT = Val(Mid(SF, 2, 1)) + Val(Mid(SF, 3, 1))
                ElseIf DW3xci = "百/个" Then
                    intT = Val(Mid(SF, 1, 1)) + Val(Mid(SF, 3, 1))
                End If
                intT = intT Mod 10

                For J = 1 To TEXT1.Length
                    If intT.ToString = Mid(TEXT1, J, 1) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox585.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If

        '按顺序做一遍. 扫描所有字符  图形特征功能
        '(0)百/十 (1)十/个 (2)百/个
        TEXT1 = ""
        SF = ""
        R1 = 0
        intT = 0
        If CheckBox669.Checked Then
            DW3xci = Label242.Text  '位置
            TEXT1 = P3xyc(13)
            For I = D3xzi.Rows.Count - 1 To 0 Step -1
                SF = D3xzi.Rows(I).Item(0)
                R1 = 0
                intT = 0
                ' The absolute difference of two digits lies between 0 and 9, so it fits the
                ' single-character test. For example, "478" under 百/个 gives 4. An unknown label
                ' again leaves 0.
                If DW3xci = "百/十" Then
                    intT = Abs(Val(Mid(SF, 1, 1)) - Val(Mid(SF, 2, 1)))
                ElseIf DW3xci = "十/个" Then
                    intT = Abs(Val(Mid(SF, 2, 1)) - Val(Mid(SF, 3, 1)))
                ElseIf DW3xci = "百/个" Then
                    intT = Abs(Val(Mid(SF, 1, 1)) - Val(Mid(SF, 3, 1)))
                End If

                For J = 1 To TEXT1.Length
                    If intT.ToString = Mid(TEXT1, J, 1) Then
                        R1 = 1
                        Exit For
                    End If
                Next J
                If R1 > 0 Then
                    If CheckBox597.Checked = False Then
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    Else
                        D3xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next I

        End If
        ' Only rows kept by every enabled filter reach this range check. For example, a row with a
        ' count of 2 survives when A is 1 and B is 3, but not when B is 1.
        For I = D3xzi.Rows.Count - 1 To 0 Step -1
            If Val(D3xzi.Rows(I).Item(1)) < A Or Val(D3xzi.Rows(I).Item(1)) > B Then
                D3xzi.Rows.Remove(D3xzi.Rows(I))
            End If
        Next I

        ' The reset comes after the range check, which reads the counts, so that the next call
        ' starts every row from zero.
        For I = 0 To D3xzi.Rows.Count - 1
            D3xzi.Rows(I).Item(1) = 0
        Next I
        ' S_3x_result works on the pruned table, and only then does focus move to Dgw_d.
        S_3x_result()  '处理传统输出方式.
        Dgw_d.Focus()

    End Sub

#End Region

End Class
