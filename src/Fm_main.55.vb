' Partial form class code that screens three-digit combinations against history rows in Dgw_d and
' filter strings held in P3xyc. Both routines that read history find the row whose column 0 equals
' Cmb_q.Text. They then cut three characters from column 1 of the rows just before it, starting at
' character 1 or 3 depending on KLOT. S_3xOnekey fills D3xzi with every combination from 000 to
' 999, removes rows that fail its checks, and hands over to S_3x_result. S_YC_2X feeds the same
' kind of history string to Fm_data routines, using counts and positions taken from Fm_set, and
' publishes the results to labels and P2xyc.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores strw against thirteen conditions, each adding at most 1 to C0, so the result ranges
    ''' from 0 to 13. The function has no declared return type, so the count is returned as Object.
    ''' Each P3xyc entry is searched one character at a time with Mid. Any characters in strw beyond
    ''' the third are ignored by the position-based tests.
    ''' </summary>
    Private Function F_3xRC(ByVal strw As String)
        Dim J1, J2, J3, C0, C1, C2, K, KK As Integer
        Dim S1, S2, S0 As String
        C0 = 0 : C1 = 0 : C2 = 0 : S1 = "" : S2 = "" : S0 = ""

        '数字 012
        C2 = strw.Length
        ' Passes when any character of strw occurs in P3xyc(1). C1 counts matching characters, but
        ' only whether it is above zero matters.
        J1 = 1
        While J1 <= C2
            K = P3xyc(1).Length
            J2 = 1
            While J2 <= K
                If Mid(strw, J1, 1) = Mid(P3xyc(1), J2, 1) Then
                    C1 = C1 + 1
                    Exit While
                End If
                J2 = J2 + 1
            End While
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '大小
        C1 = 0
        C2 = strw.Length
        J1 = 1
        While J1 <= C2
            K = P3xyc(2).Length
            J2 = 1
            While J2 <= K
                If Mid(strw, J1, 1) = Mid(P3xyc(2), J2, 1) Then
                    C1 = 1
                    Exit While
                End If
                J2 = J2 + 1
            End While
            J1 = J1 + 1
        End While
        ' This condition is inverted: it scores only when no character of strw occurs in P3xyc(2),
        ' so an empty P3xyc(2) always scores.
        If C1 = 0 Then C0 = C0 + 1
        '===============================

        '和值尾数
        KK = 0
        C1 = 0
        C2 = strw.Length
        J1 = 1
        While J1 <= C2
            ' Val turns a non-digit character into 0. For example, "385" sums to 16, and 16 Mod 10
            ' gives 6, which must appear in P3xyc(3).
            KK = KK + Val(Mid(strw, J1, 1))
            J1 = J1 + 1
        End While
        KK = KK Mod 10
        K = P3xyc(3).Length
        J1 = 1
        While J1 <= K
            If KK.ToString = Mid(P3xyc(3), J1, 1) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '跨度
        KK = 0
        C1 = 0
        ' The result is compared as text against single characters, so only a value whose string
        ' form is one character can match.
        KK = KFunc.F_Kuadu(strw, 2)
        K = P3xyc(4).Length
        J1 = 1
        While J1 <= K
            If KK.ToString = Mid(P3xyc(4), J1, 1) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '除3余数
        KK = 0
        C1 = 0
        KK = KFunc.F_modnum(strw)
        K = P3xyc(5).Length
        J1 = 1
        While J1 <= K
            If KK.ToString = Mid(P3xyc(5), J1, 1) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '大中小
        KK = 0
        C1 = 0
        S2 = KFunc.F_sortstr(strw, 2)
        K = P3xyc(6).Length
        J1 = 1
        While J1 <= K
            C2 = S2.Length
            J2 = 1
            While J2 <= C2
                ' Counts every equal pair of characters, so a character repeated in P3xyc(6) or S2
                ' is counted once per pairing. The condition passes only when this total equals
                ' the length of S2.
                If Mid(P3xyc(6), J1, 1) = Mid(S2, J2, 1) Then KK = KK + 1
                J2 = J2 + 1
            End While
            J1 = J1 + 1
        End While
        If KK = S2.Length Then C1 = 1
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '排序
        KK = 0
        C1 = 0
        S1 = "" : S2 = "" : S0 = ""
        S0 = Me.Label214.Text
        ' Label214 selects the field widths inside P3xyc(7). For "60" the fields are 3, 4 and 5
        ' characters at positions 1, 5 and 10; for "120" they are 4, 5 and 6 at 1, 6 and 12; any
        ' other text gives 5, 6 and 7 at 1, 7 and 14. Each field is followed by one separator
        ' character.
        If S0 = "60" Then
            S1 = Mid(P3xyc(7), 1, 3)
            S2 = Mid(P3xyc(7), 5, 4)
            S0 = Mid(P3xyc(7), 10, 5)
        ElseIf S0 = "120" Then
            S1 = Mid(P3xyc(7), 1, 4)
            S2 = Mid(P3xyc(7), 6, 5)
            S0 = Mid(P3xyc(7), 12, 6)
        Else
            S1 = Mid(P3xyc(7), 1, 5)
            S2 = Mid(P3xyc(7), 7, 6)
            S0 = Mid(P3xyc(7), 14, 7)
        End If
        K = S1.Length
        J1 = 1
        While J1 <= K
            If Mid(strw, 1, 1) = Mid(S1, J1, 1) Then
                KK = KK + 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        K = S2.Length
        J1 = 1
        While J1 <= K
            If Mid(strw, 2, 1) = Mid(S2, J1, 1) Then
                KK = KK + 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        K = S0.Length
        J1 = 1
        While J1 <= K
            If Mid(strw, 3, 1) = Mid(S0, J1, 1) Then
                KK = KK + 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        ' Scores only when the first, second and third digits of strw each occur in their own
        ' field.
        If KK = 3 Then C1 = 1
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '单列
        C1 = 0 : KK = 0 : S1 = "" : S0 = ""
        S0 = Me.Label237.Text
        ' If Label237 holds none of the three texts, S1 stays empty, no single character from
        ' P3xyc(8) can equal it, and the condition does not score.
        If S0 = "百位" Then
            S1 = Mid(strw, 1, 1)
        ElseIf S0 = "十位" Then
            S1 = Mid(strw, 2, 1)
        ElseIf S0 = "个位" Then
            S1 = Mid(strw, 3, 1)
        End If
        K = P3xyc(8).Length
        J1 = 1
        While J1 <= K
            S2 = Mid(P3xyc(8), J1, 1)
            If S2 = S1 Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '二位
        KK = 0 : C1 = 0 : S1 = "" : S0 = ""
        S0 = Me.Label238.Text
        If S0 = "百位" Then
            S1 = Mid(strw, 1, 1)
        ElseIf S0 = "十位" Then
            S1 = Mid(strw, 2, 1)
        ElseIf S0 = "个位" Then
            S1 = Mid(strw, 3, 1)
        End If
        K = P3xyc(9).Length
        J1 = 1
        While J1 <= K
            If Mid(P3xyc(9), J1, 1) = S1 Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        ' Inverted like the second condition: scores when the selected digit is absent from
        ' P3xyc(9). An unmatched Label238 text leaves S1 empty, so the condition scores.
        If C1 = 0 Then C0 = C0 + 1
        '===============================

        '俩位组
        KK = 0 : C1 = 0 : S1 = "" : S0 = ""
        S0 = Me.Label239.Text
        ' Holds both orderings of each digit pair. For "385" the array is 38, 83, 85, 58, 35, 53,
        ' and Label239 picks entries 0-1, 2-3, 4-5 or all six.
        Dim B2(5) As String
        B2(0) = Mid(strw, 1, 2)
        B2(1) = Mid(strw, 2, 1) & Mid(strw, 1, 1)
        B2(2) = Mid(strw, 2, 2)
        B2(3) = Mid(strw, 3, 1) & Mid(strw, 2, 1)
        B2(4) = Mid(strw, 1, 1) & Mid(strw, 3, 1)
        B2(5) = Mid(strw, 3, 1) & Mid(strw, 1, 1)
        If S0 = "百/十" Then
            J1 = 0
            While J1 <= 1
                K = P3xyc(10).Length
                J2 = 1
                While J2 <= K
                    If B2(J1) = Mid(P3xyc(10), J2, 2) Then
                        C1 = 1
                        Exit While
                    End If
                    ' P3xyc(10) is read as two-character entries spaced three characters apart,
                    ' for example "38,85,". Exit While leaves only this inner loop, but C1 stays 1
                    ' once set.
                    J2 = J2 + 3
                End While
                J1 = J1 + 1
            End While
        ElseIf S0 = "十/个" Then
            J1 = 2
            While J1 <= 3
                K = P3xyc(10).Length
                J2 = 1
                While J2 <= K
                    If B2(J1) = Mid(P3xyc(10), J2, 2) Then
                        C1 = 1
                        Exit While
                    End If
                    J2 = J2 + 3
                End While
                J1 = J1 + 1
            End While
        ElseIf S0 = "百/个" Then
            J1 = 4
            While J1 <= 5
                K = P3xyc(10).Length
                J2 = 1
                While J2 <= K
                    If B2(J1) = Mid(P3xyc(10), J2, 2) Then
                        C1 = 1
                        Exit While
                    End If
                    J2 = J2 + 3
                End While
                J1 = J1 + 1
            End While
        ElseIf S0 = "百十个" Then
            J1 = 0
            While J1 <= 5
                K = P3xyc(10).Length
                J2 = 1
                While J2 <= K
                    If B2(J1) = Mid(P3xyc(10), J2, 2) Then
                        C1 = 1
                        Exit While
                    End If
                    J2 = J2 + 3
                End While
                J1 = J1 + 1
            End While
        End If
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '共同
        KK = 0 : C1 = 0 : S1 = "" : S0 = ""
        S0 = Me.Label240.Text
        ' Label240 maps each digit to a class digit. For "385": parity gives 101; the >4 test
        ' gives 011; Mod 3 gives 022; and the three bands (<3, 3 to 6, >6) give 121. An unmatched
        ' label text leaves S1 empty.
        J2 = strw.Length
        J1 = 1
        While J1 <= J2
            K = Val(Mid(strw, J1, 1))
            '------------
            If S0 = "奇偶" Then
                S1 = S1 & (K Mod 2).ToString
            ElseIf S0 = "大小" Then
                If K > 4 Then S1 = S1 & "1" Else S1 = S1 & "0"
            ElseIf S0 = "质合" Then
                S1 = S1 & KFunc.F_zh_int(K).ToString
            ElseIf S0 = "012" Then
                S1 = S1 & (K Mod 3).ToString()
            ElseIf S0 = "大中小" Then
                If K > 6 Then
                    S1 = S1 & "2"
                ElseIf K < 3 Then
                    S1 = S1 & "0"
                Else
                    S1 = S1 & "1"
                End If
            End If
            '------------
            J1 = J1 + 1
        End While
        '------------
        K = P3xyc(11).Length
        J1 = 1
        While J1 <= K
            ' P3xyc(11) is read as three-character patterns spaced four characters apart.
            If S1 = Mid(P3xyc(11), J1, 3) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 4
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '合值
        C1 = 0 : KK = 0 : S1 = "" : S0 = ""
        S0 = Me.Label241.Text
        If S0 = "百/十" Then
            KK = Val(Mid(strw, 1, 1)) + Val(Mid(strw, 2, 1))
        ElseIf S0 = "十/个" Then
            KK = Val(Mid(strw, 2, 1)) + Val(Mid(strw, 3, 1))
        ElseIf S0 = "百/个" Then
            KK = Val(Mid(strw, 1, 1)) + Val(Mid(strw, 3, 1))
        End If
        ' An unmatched Label241 text leaves KK at 0, so the test then looks for "0". For example,
        ' with 百/十 on "385", 3 + 8 = 11, giving 1.
        KK = KK Mod 10
        K = P3xyc(12).Length
        J1 = 1
        While J1 <= K
            If KK.ToString = Mid(P3xyc(12), J1, 1) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================

        '差值
        C1 = 0 : KK = 0 : S1 = "" : S0 = ""
        S0 = Me.Label242.Text
        If S0 = "百/十" Then
            ' The absolute difference of two digits lies between 0 and 9, so it always has a
            ' one-character string form. An unmatched Label242 text tests "0".
            KK = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 2, 1)))
        ElseIf S0 = "十/个" Then
            KK = Math.Abs(Val(Mid(strw, 2, 1)) - Val(Mid(strw, 3, 1)))
        ElseIf S0 = "百/个" Then
            KK = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 3, 1)))
        End If
        K = P3xyc(13).Length
        J1 = 1
        While J1 <= K
            If KK.ToString = Mid(P3xyc(13), J1, 1) Then
                C1 = 1
                Exit While
            End If
            J1 = J1 + 1
        End While
        If C1 > 0 Then C0 = C0 + 1
        '===============================
        Return C0
    End Function

    '前3天一键
    Private Sub S_3xOnekey()
        '------------------------------------
        Call S_Cln_D3xzi() '清空数据
        ' These clear calls run before anything is added, so D3xzi starts empty and receives
        ' exactly the 1000 rows added below.
        Call S_Cln_D3xzu() '清空数据
        Call S_Cln_Dgw(Dgw_3xzi)
        '------------------------------------

        Dim I, J, K, K1, K0, K2, K6 As Integer
        K0 = 0 : K2 = 0 : K1 = 0 : K6 = 0
        For I = 0 To 9
            For J = 0 To 9
                For K = 0 To 9
                    D3xzi.Rows.Add(I.ToString & J.ToString & K.ToString, 0)
                Next
            Next
        Next
        ' Even KLOT values from 2 to 10 cut the three digits from character 3 of each column-1
        ' value. Every other value cuts them from character 1.
        If KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            K6 = 3
        Else
            K6 = 1
        End If
        Dim DJK, DJT, DJG, SUMK, SUMT As String
        DJK = ""
        ' Default history string, used when the selected period has fewer than three rows before
        ' it.
        SUMT = "4589726749545768236348978525971659716322456897525678159678842346784297" & _
        "865128912451587"
        DJT = "" : DJG = ""

        Dim FCC As Collection

        ' This loop has no Exit For, so the last row matching Cmb_q.Text decides DJT and SUMT.
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(I).Cells(0).Value.ToString = Cmb_q.Text Then
                If I > 0 Then
                    DJT = Mid(Dgw_d.Rows.Item(I - 1).Cells(1).Value.ToString, K6, 3)
                End If
                If I > 2 Then
                    ' Concatenates the rows one, three and two places above the match, in that
                    ' order, into a nine-character string.
                    SUMT = Mid(Dgw_d.Rows.Item(I - 1).Cells(1).Value.ToString, K6, 3) & _
                    Mid(Dgw_d.Rows.Item(I - 3).Cells(1).Value.ToString, K6, 3) & _
                    Mid(Dgw_d.Rows.Item(I - 2).Cells(1).Value.ToString, K6, 3)
                End If
            End If
        Next


        ' Here the first matching row with index above 0 wins. K0 becomes the row just above it,
        ' and stays 0 when nothing matches.
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(I).Cells(0).Value = Cmb_q.Text Then
                If I > 0 Then
                    K0 = I - 1
                    Exit For
                End If
            End If
        Next
        K2 = 0
        FCC = New Collection
        For I = K0 To 0 Step -1
            ' VB string comparison treats Nothing as equal to "", so rows with an empty column 1
            ' are skipped and are not counted in K2.
            If Dgw_d.Rows.Item(I).Cells(1).Value.ToString <> Nothing Then
                K2 = K2 + 1
                ' Keeps at most 30 three-digit values, starting with the row nearest the selected
                ' period and working upward.
                If K2 < 31 Then
                    FCC.Add(Mid(Dgw_d.Rows.Item(I).Cells(1).Value, K6, 3))
                End If
            End If
        Next
        DJG = Fm_data.F_JH_DWKill(SUMT, 1, "百位")

        ' Walks backwards so that removing a row never shifts the index of a row not yet visited.
        For I = D3xzi.Rows.Count - 1 To 0 Step -1
            DJK = D3xzi.Rows.Item(I).Item(0)
            SUMK = KFunc.F_sortstr(DJK, 2)
            K1 = 0 : K2 = 0
            ' A row is removed when its first digit equals DJG. Otherwise it is removed when
            ' F_Polymerize_3D does not return 1. When it does return 1, the row is removed only if
            ' the same string occurs among the collected history values in FCC.
            If Mid(DJK, 1, 1) = DJG Then
                K2 = 1
            Else
                K1 = 0 : K2 = 0
                K1 = KFunc.F_Polymerize_3D(DJK)
                If K1 = 1 Then
                    K2 = 0
                    For K = 1 To FCC.Count
                        If DJK = CStr(FCC.Item(K)) Then
                            K2 = 1
                            Exit For
                        End If
                    Next
                Else
                    K2 = 1
                End If
            End If
            If K2 > 0 Then D3xzi.Rows.Remove(D3xzi.Rows.Item(I))
        Next I
        ' Runs after filtering, so S_3x_result sees only the surviving rows of D3xzi.
        Call S_3x_result()
    End Sub

    '查一码
    Private Sub S_YC_2X()
        Dim I, K, K0 As Integer : K0 = 0 : K = 0
        For I = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows.Item(I).Cells(0).Value.ToString = Cmb_q.Text Then
                K0 = I
                Exit For
            End If
        Next
        ' Any KLOT outside 0 to 11 leaves K at 0, and Mid rejects a start of 0 with an
        ' ArgumentException. So only these values work once I > 2.
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 _
        Or KLOT = 9 Or KLOT = 11 Then
            K = 1
        ElseIf KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            K = 3
        End If
        Dim SUM4 As String : SUM4 = "45897267494297865128912451587"
        Dim B5 As Integer
        If I > 2 Then
            SUM4 = Mid(Dgw_d.Rows.Item(I - 1).Cells(1).Value.ToString, K, 3) & _
            Mid(Dgw_d.Rows.Item(I - 3).Cells(1).Value.ToString, K, 3) & _
            Mid(Dgw_d.Rows.Item(I - 2).Cells(1).Value.ToString, K, 3)
            B5 = Val(Mid(Dgw_d.Rows.Item(I - 2).Cells(1).Value.ToString, 3, 1)) Mod 2

        End If

        ' Runs before the combo boxes are read, so whatever S_cal_default(2) sets on Fm_set is
        ' what CH and DW pick up.
        If Fm_set.F_SetYN(2) > 0 Then Fm_set.S_cal_default(2)
        '-----------------------
        Dim CH(9) As Integer
        ' Val yields 0 for empty or non-numeric combo text, so each count falls back to 0.
        CH(0) = Val(Fm_set.ComboBox6.Text)   '跨度
        CH(1) = Val(Fm_set.ComboBox7.Text)   ''和值尾数
        CH(2) = Val(Fm_set.ComboBox5.Text)   '组和
        CH(3) = Val(Fm_set.ComboBox1.Text)   '杀定码 
        CH(4) = Val(Fm_set.ComboBox2.Text)   '单定码 
        CH(5) = Val(Fm_set.ComboBox11.Text)  '复式
        CH(6) = Val(Fm_set.ComboBox9.Text)   '垃圾码
        '位数
        CH(7) = Val(Fm_set.ComboBox3.Text)   '杀位置
        CH(8) = Val(Fm_set.ComboBox4.Text)  ''位置码 
        CH(9) = Val(Fm_set.ComboBox12.Text)  ''均值码 
        Dim DW(2) As String
        DW(0) = Fm_set.ComboBox42.Text
        DW(1) = Fm_set.ComboBox39.Text
        DW(2) = Fm_set.ComboBox14.Text
        Dim CH1(1) As Integer
        For K = 0 To 1
            If DW(K) = "十位" Then CH1(K) = 0 Else CH1(K) = 1
        Next
        Dim YCM(9) As String
        YCM(0) = Fm_data.F_JH_Kweihe(SUM4, CH(0), "十/个")
        YCM(1) = Fm_data.F_JH_Kweica(SUM4, CH(1), "十/个")
        YCM(2) = Fm_data.F_JH_Kzuhe(SUM4, CH(2), "十/个")
        YCM(3) = Fm_data.F_JH_AllKill(SUM4, CH(3))
        YCM(4) = Fm_data.F_JH_AllDan(SUM4, YCM(3), CH(4))
        YCM(5) = Fm_data.F_JH_Fushi_2x(SUM4, YCM(3), CH(5))
        YCM(6) = Fm_data.F_JH_Laji_2x(SUM4, YCM(3), CH(6))
        YCM(7) = Fm_data.F_JH_DWKill(SUM4, CH(7), DW(0))
        YCM(8) = Fm_data.F_JH_DWDan(SUM4, YCM(3), CH(8), DW(1))
        YCM(9) = Fm_data.F_JH_Kxt_2x(SUM4, CH(9), DW(2))
        ' When the positional kill and positional pick use the same position, the pick is
        ' recomputed with the positional kill result appended to the overall kill string.
        If DW(0) = DW(1) Then
            YCM(8) = Fm_data.F_JH_DWDan(SUM4, YCM(3) & YCM(7), CH(8), DW(1))
        End If

        ' Only YCM(0) to YCM(2) are published: label K and P2xyc(K - 12) receive YCM(K - 13). For
        ' example, label 13 and P2xyc(1) get YCM(0).
        For K = 13 To 15
            F_Lb_YC2xV()(K).text = YCM(K - 13)
            P2xyc(K - 12) = YCM(K - 13)
        Next K

        ' Every remaining label from index 16 onward gets the fixed text, and its matching P2xyc
        ' slot is cleared.
        For K = 16 To F_Lb_YC2xV().Length - 1
            F_Lb_YC2xV()(K).text = "未注册"
            P2xyc(K - 12) = ""
        Next K
    End Sub

End Class
