' Turns a string of digits into short digit selections. Each function interleaves the input's
' characters with characters of its own fixed digit constant, then sums the digits inside fixed
' position windows of that interleaved string. It reduces each sum with Mod to pick entries from
' local tables. F_JH_Kxt picks three-character groups from its hm, jihao, jh1 or jh01 tables;
' F_JH_Kweihe, F_JH_Kweica and F_JH_HeKua pick ge digits and pass them to KFun; F_JH_Scat returns
' one digit. Every table is a local rebuilt on each call, and nothing here reads or writes members
' of the form, so calls may come in any order.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    '/*******************************************************************
    '函数目的：从和数的集合中,排名1---100,自动加 尾部走势
    '传入参数：str     需处理的和数集合
    '          ge      排序类型  1:个位   2;十位    3:百位   4仟位   5万位
    '          loc     排序位置  
    '返回数值：处理后的字符串
    '/*******************************************************************
    Function F_JH_Kxt(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        Dim p, ss As Integer
        ss = 0
        ' hm1, hm2 and hm3 hold one, two and three space-separated three-character groups, and
        ' their sizes 8, 28 and 56 equal the Mod divisors used below. Because the sums are never
        ' negative, every index is in range.
        Dim hm1(7) As String
        Dim hm2(27) As String
        Dim hm3(55) As String

        hm1(0) = "111 " : hm1(1) = "110 " : hm1(2) = "101 " : hm1(3) = "100 "
        hm1(4) = "011 " : hm1(5) = "010 " : hm1(6) = "001 " : hm1(7) = "000 "

        hm2(0) = "110 000" : hm2(1) = "010 001" : hm2(2) = "110 101" : hm2(3) = "111 100" : hm2(4) = "101 001" : hm2(5) = "100 101"
        hm2(6) = "111 011" : hm2(7) = "110 011" : hm2(8) = "101 011" : hm2(9) = "100 011" : hm2(10) = "111 010" : hm2(11) = "110 010"
        hm2(12) = "010 101" : hm2(13) = "100 010" : hm2(14) = "011 010" : hm2(15) = "111 001" : hm2(16) = "110 001" : hm2(17) = "110 100"
        hm2(18) = "100 001" : hm2(19) = "011 001" : hm2(20) = "111 101" : hm2(21) = "000 111" : hm2(22) = "111 110" : hm2(23) = "101 000"
        hm2(24) = "000 100" : hm2(25) = "011 000" : hm2(26) = "000 010" : hm2(27) = "001 000"

        hm3(0) = "011 001 000" : hm3(1) = "101 100 011" : hm3(2) = "111 110 011" : hm3(3) = "100 010 001" : hm3(4) = "110 111 001" : hm3(5) = "110 010 001"
        hm3(6) = "111 101 100" : hm3(7) = "110 101 100" : hm3(8) = "001 110 000" : hm3(9) = "110 101 011" : hm3(10) = "111 101 010" : hm3(11) = "110 101 010"
        hm3(12) = "111 101 001" : hm3(13) = "110 101 001" : hm3(14) = "000 111 101" : hm3(15) = "110 101 000" : hm3(16) = "111 100 011" : hm3(17) = "110 100 011"
        hm3(18) = "111 110 100" : hm3(19) = "111 100 010" : hm3(20) = "110 100 010" : hm3(21) = "101 100 010" : hm3(22) = "111 010 000" : hm3(23) = "110 100 001"
        hm3(24) = "101 100 001" : hm3(25) = "111 100 000" : hm3(26) = "110 000 100" : hm3(27) = "101 100 000"
        hm3(28) = "111 011 010" : hm3(29) = "110 011 010" : hm3(30) = "101 010 011" : hm3(31) = "100 011 010" : hm3(32) = "111 011 001" : hm3(33) = "110 001 011"
        hm3(34) = "101 011 001" : hm3(35) = "100 011 001" : hm3(36) = "111 011 000" : hm3(37) = "110 011 000" : hm3(38) = "101 000 011" : hm3(39) = "100 011 000"
        hm3(40) = "111 010 001" : hm3(41) = "110 111 000" : hm3(42) = "101 010 001" : hm3(43) = "111 110 010" : hm3(44) = "011 010 001" : hm3(45) = "111 100 001"
        hm3(46) = "000 010 110" : hm3(47) = "101 010 000" : hm3(48) = "100 000 010" : hm3(49) = "011 010 000" : hm3(50) = "000 001 111" : hm3(51) = "111 101 011"
        hm3(52) = "101 001 000" : hm3(53) = "100 001 000" : hm3(54) = "111 110 101" : hm3(55) = "010 001 000"

        ' Only the first eight of these 27 codes can be chosen, because the index below is jia(0)
        ' Mod 8.
        Dim jihao() = {"000", "001", "002", "010", "011", "012", "020", "021", "022", _
                       "100", "101", "102", "110", "111", "112", "120", "121", "122", _
                       "200", "201", "202", "210", "211", "212", "220", "221", "222"}
        Dim jh1(26) As String

        ' Each code sits in a four-character slot, so code k (from 0) starts at character 4k+1.
        ' jh1(0) has 14 slots but Mod 13 reaches only the first 13; jh1(1) has 13 slots and Mod 12
        ' reaches the first 12.
        jh1(0) = "000 002 011 020 022 101 110 112 121 200 202 211 220 222 "
        jh1(1) = "001 010 012 021 100 102 111 120 122 201 210 212 221 "

        Dim jh01(26) As String

        ' Each row holds nine codes, and Mod 9 below can reach all of them.
        jh01(0) = "000 010 020 100 110 120 200 210 220 " : jh01(1) = "001 011 021 101 111 121 201 211 221 " : jh01(2) = "002 012 022 102 112 122 202 212 222 "

        ' These are running sums, so they must start at zero; jia(1) and jia(2) stay zero unless
        ' loc is "012" or "大中小".
        Dim jia() As Integer = {0, 0, 0}
        Dim sjiaoka1 As String = "48765456754575797424879648189749493454643245135494479745116678115797854"
        Dim sjiaoka2 As String = ""
        Dim hm11 As String = ""
        Dim hm22 As String = ""
        Dim hm33 As String = ""

        ' With p over the constant and d over str, only pairs with d > p are kept. For a
        ' three-character str this gives the pairs (c1,s2), (c1,s3), (c2,s3), where c is the
        ' constant and s is str. The result holds constant characters at odd positions and input
        ' characters at even ones.
        For p = 1 To sjiaoka1.Length
            For d = 1 To str.Length
                ' An input of n characters yields n(n-1)/2 pairs, or n(n-1) characters, as long as
                ' the constant has at least n-1 characters. Constant characters past position n-1
                ' are never used. For example, n = 8 gives 28 pairs and 56 characters.
                If d > p Then
                    sjiaoka2 = sjiaoka2 & Mid(sjiaoka1, p, 1) & Mid(str, d, 1)
                End If
            Next d
        Next p

        ' Mid past the end returns "" and Val("") is 0, so a short input just yields smaller sums;
        ' a non-digit character also adds 0. A loc that matches no branch leaves every sum at
        ' zero.
        If loc = "奇偶" Then
            ' The window 2–57 needs 57 characters to be fully filled. An 8-character input gives
            ' 56, so position 57 adds nothing, while 9 characters give 72.
            For p = 2 To 57
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "大小" Then
            For p = 3 To 61
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "质合" Then
            For p = 6 To 67
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "012" Then
            For p = 6 To 55
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 2 To 63
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 68
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "大中小" Then
            For p = 5 To 58
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 8 To 69
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 2 To 49
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
        End If
        ' The buffer is cleared here because it is reused to build the return value.
        sjiaoka2 = ""
        ' The loc values "012" and "大中小" select the jihao/jh tables; every other loc uses the hm
        ' tables. In both branches any ge other than 1 or 2, including 3, 4 and 5, takes the last
        ' branch.
        If loc <> "012" And loc <> "大中小" Then
            If ge = 1 Then
                hm11 = hm1(jia(0) Mod 8)
            ElseIf ge = 2 Then
                hm11 = hm2(jia(0) Mod 28)
            Else
                hm11 = hm3(jia(0) Mod 56)
            End If
        Else
            If ge = 1 Then
                hm11 = jihao(jia(0) Mod 8)
            ElseIf ge = 2 Then
                ss = 0
                ss = jia(0) Mod 13
                ' Example: jia(0) = 30 gives 30 Mod 13 = 4, start 4*3+5 = 17, so the fifth code of
                ' jh1(0), "022".
                hm11 = Mid$(jh1(0), ss * 3 + (ss + 1), 3)
                ss = 0
                ss = jia(1) Mod 12
                hm22 = Mid$(jh1(1), ss * 3 + (ss + 1), 3)
            Else
                ss = 0
                ss = jia(0) Mod 9
                ' Example: jia(0) = 20 gives 20 Mod 9 = 2, start 9, so "020".
                hm11 = Mid$(jh01(0), ss * 3 + (ss + 1), 3)
                ss = 0
                ss = jia(1) Mod 9
                hm22 = Mid$(jh01(1), ss * 3 + (ss + 1), 3)
                ss = 0
                ss = jia(2) Mod 9
                hm33 = Mid$(jh01(2), ss * 3 + (ss + 1), 3)
            End If
        End If
        ' Unfilled parts are empty, so Trim strips the trailing separators. For example, "111 "
        ' joined with two empty strings trims to "111".
        sjiaoka2 = hm11 & " " & hm22 & " " & hm33
        Return Trim(sjiaoka2)
    End Function
    '/*******************************************************************
    '函数目的：从和数的集合中,排名1---100,自动加 尾前走势
    '传入参数：str          需处理的和数集合
    '          ge           排序类型  1:个位   2;十位    3:百位   4仟位   5万位
    '          loc          排序位置  
    '返回数值：处理后的字符串
    '/*******************************************************************
    Function F_JH_Kweihe(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        Dim p As Integer
        ' Within each wei table the groups together hold every digit 0–9 exactly once. Taking one
        ' character per group therefore gives ge distinct digits. The group lengths (5,5),
        ' (4,3,3), (3,3,2,2) and five 2s equal the Mod divisors used for them below.
        Dim wei2(1) As String
        wei2(0) = "61805" : wei2(1) = "27934"
        Dim wei3(2) As String
        wei3(0) = "6913" : wei3(1) = "072" : wei3(2) = "548"
        Dim wei4(3) As String
        wei4(0) = "418" : wei4(1) = "905" : wei4(2) = "63" : wei4(3) = "27"
        Dim wei5(4) As String
        wei5(0) = "52" : wei5(1) = "61" : wei5(2) = "07" : wei5(3) = "83" : wei5(4) = "49"
        ' These are five running sums, one per group; a window loop left unrun leaves its sum at
        ' zero.
        Dim jia() As Integer = {0, 0, 0, 0, 0}
        Dim sjiaoka1 As String = "549845679871234782179865788122145421521524535456464245159879745457851267415415"
        Dim sjiaoka2 As String = ""

        ' The interleaving follows F_JH_Kxt, with constant characters at odd positions and input
        ' characters at even ones. Only this constant differs.
        For p = 1 To sjiaoka1.Length
            For d = 1 To str.Length
                If d > p Then
                    sjiaoka2 = sjiaoka2 & Mid(sjiaoka1, p, 1) & Mid(str, d, 1)
                End If
            Next d
        Next p

        ' loc selects one set of five windows. For any other loc all sums stay zero, and each
        ' group yields its first character.
        If loc = "百/十" Then
            For p = 1 To 14
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 24
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 5 To 27
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 19 To 43
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 26 To 48
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "十/个" Then
            For p = 10 To 25
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 15 To 29
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 27
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 6 To 30
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 25 To 46
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "百/个" Then
            For p = 25 To 40
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 13 To 34
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 6 To 27
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 9 To 38
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 36 To 57
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        End If

        sjiaoka2 = ""

        ' ge is the number of digits returned. Example: with sums 17, 22, 9 and ge = 3, 17 Mod 4 =
        ' 1, 22 Mod 3 = 1 and 9 Mod 3 = 0. These pick the second, second and first characters of
        ' wei3(0..2), giving "975".
        If ge = 1 Then
            ' For a single digit no table is used: the first sum Mod 10 is the digit itself.
            sjiaoka2 = (jia(0) Mod 10).ToString
        ElseIf ge = 2 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 5
            Next p
            sjiaoka2 = Mid(wei2(0), jia(0) + 1, 1) & Mid(wei2(1), jia(1) + 1, 1)
        ElseIf ge = 3 Then
            jia(0) = jia(0) Mod 4
            For p = 1 To 2
                jia(p) = jia(p) Mod 3
            Next p
            For p = 0 To 2
                sjiaoka2 = sjiaoka2 & Mid(wei3(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 4 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 3
            Next p
            For p = 2 To 3
                jia(p) = jia(p) Mod 2
            Next p
            For p = 0 To 3
                sjiaoka2 = sjiaoka2 & Mid(wei4(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 5 Then
            For p = 0 To 4
                jia(p) = jia(p) Mod 2
                sjiaoka2 = sjiaoka2 & Mid(wei5(p), jia(p) + 1, 1)
            Next p
        End If


        ' For ge outside 1–5 the string is still empty when it is passed to KFun.F_sortstr.
        sjiaoka2 = KFun.F_sortstr(sjiaoka2, 2)
        Return Trim(sjiaoka2)
    End Function
    '/*******************************************************************
    '函数目的：从和数的集合中,排名1---100,自动加 尾后走势
    '传入参数：str          需处理的和数集合
    '          ge           排序类型  1:个位   2;十位    3:百位   4仟位   5万位
    '          loc          排序位置  
    '返回数值：处理后的字符串
    '/*******************************************************************
    Function F_JH_Kweica(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        Dim p As Integer
        ' These tables follow the same rule as in F_JH_Kweihe, each group set covering 0–9 once,
        ' but with a different split of the digits.
        Dim wei2(1) As String
        wei2(0) = "63845" : wei2(1) = "12790"
        Dim wei3(2) As String
        wei3(0) = "6213" : wei3(1) = "075" : wei3(2) = "948"
        Dim wei4(3) As String
        wei4(0) = "702" : wei4(1) = "549" : wei4(2) = "61" : wei4(3) = "38"
        Dim wei5(4) As String
        wei5(0) = "56" : wei5(1) = "07" : wei5(2) = "94" : wei5(3) = "32" : wei5(4) = "18"
        Dim jia() As Integer = {0, 0, 0, 0, 0}
        ' The method differs from F_JH_Kweihe only in this constant, the window bounds and the wei
        ' groupings; the pairing and the selection steps are the same.
        Dim sjiaoka1 As String = "24579754973689792356487131688426712625642549741254943468779455494363413265942167497454"
        Dim sjiaoka2 As String = ""

        For p = 1 To sjiaoka1.Length
            For d = 1 To str.Length
                If d > p Then
                    sjiaoka2 = sjiaoka2 & Mid(sjiaoka1, p, 1) & Mid(str, d, 1)
                End If
            Next d
        Next p

        ' The window bounds for each loc are independent of those in F_JH_Kweihe, and an unmatched
        ' loc again gives all-zero sums.
        If loc = "百/十" Then
            For p = 11 To 24
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 13 To 34
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 9 To 27
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 33
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 2 To 47
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "十/个" Then
            For p = 14 To 31
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 7 To 29
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 37
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 27 To 56
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 38 To 59
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        ElseIf loc = "百/个" Then
            For p = 35 To 47
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 7 To 30
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 16 To 37
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 23 To 45
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 39 To 57
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        End If

        sjiaoka2 = ""

        ' Selection by ge works exactly as in F_JH_Kweihe: ge 1–5 yields that many distinct
        ' digits, and any other ge yields an empty string.
        If ge = 1 Then
            sjiaoka2 = (jia(0) Mod 10).ToString
        ElseIf ge = 2 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 5
            Next p
            sjiaoka2 = Mid(wei2(0), jia(0) + 1, 1) & Mid(wei2(1), jia(1) + 1, 1)
        ElseIf ge = 3 Then
            jia(0) = jia(0) Mod 4
            For p = 1 To 2
                jia(p) = jia(p) Mod 3
            Next p
            For p = 0 To 2
                sjiaoka2 = sjiaoka2 & Mid(wei3(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 4 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 3
            Next p
            For p = 2 To 3
                jia(p) = jia(p) Mod 2
            Next p
            For p = 0 To 3
                sjiaoka2 = sjiaoka2 & Mid(wei4(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 5 Then
            For p = 0 To 4
                jia(p) = jia(p) Mod 2
                sjiaoka2 = sjiaoka2 & Mid(wei5(p), jia(p) + 1, 1)
            Next p
        End If

        ' Both functions pass the same argument 2 to KFun.F_sortstr before trimming.
        sjiaoka2 = KFun.F_sortstr(sjiaoka2, 2)
        Return Trim(sjiaoka2)
    End Function
    '/*******************************************************************
    '函数目的：从和数的集合中,排名1---100,自动加 合跨走势
    '传入参数：str          需处理的和数集合
    '          ge           排序类型  1:个位   2;十位    3:百位   4仟位   5万位
    '          kd           0:和   1:跨
    '返回数值：处理后的字符串
    '/*******************************************************************
    Function F_JH_HeKua(ByVal str As String, ByVal ge As Integer, ByVal kd As Integer)
        Dim p As Integer
        Dim wei2(1) As String
        ' Each wei table again splits 0–9 into disjoint groups whose sizes equal the Mod divisors
        ' below.
        wei2(0) = "26840" : wei2(1) = "71539"
        Dim wei3(2) As String
        wei3(0) = "9063" : wei3(1) = "174" : wei3(2) = "528"
        Dim wei4(3) As String
        wei4(0) = "408" : wei4(1) = "951" : wei4(2) = "62" : wei4(3) = "37"
        Dim wei5(4) As String
        wei5(0) = "05" : wei5(1) = "61" : wei5(2) = "27" : wei5(3) = "83" : wei5(4) = "49"
        Dim jia() As Integer = {0, 0, 0, 0, 0}
        Dim sjiaoka1 As String = ""
        Dim sjiaoka2 As String = ""

        ' kd = 0 selects the first constant; any other kd, not only 1, selects the second.
        If kd = 0 Then
            sjiaoka1 = "2498746516874543389784124247023456108635411574894242"
        Else
            sjiaoka1 = "4597128798713489716846535564638456856562565682169794"
        End If

        For p = 1 To sjiaoka1.Length
            For d = 1 To str.Length
                If d > p Then
                    ' The order is reversed compared with the functions above: input characters
                    ' fill odd positions and constant characters fill even ones, so the windows
                    ' add different characters.
                    sjiaoka2 = sjiaoka2 & Mid(str, d, 1) & Mid(sjiaoka1, p, 1)
                End If
            Next d
        Next p

        ' The window set follows the same test as the constant choice: kd = 0 or anything else.
        If kd = 0 Then

            For p = 3 To 9
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 5 To 23
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 8 To 25
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 7 To 19
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 11 To 27
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        Else
            For p = 1 To 12
                jia(0) = jia(0) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 3 To 18
                jia(1) = jia(1) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 6 To 25
                jia(2) = jia(2) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 13 To 35
                jia(3) = jia(3) + Val(Mid(sjiaoka2, p, 1))
            Next p
            For p = 17 To 42
                jia(4) = jia(4) + Val(Mid(sjiaoka2, p, 1))
            Next p
        End If

        sjiaoka2 = ""

        ' ge chooses how many digits to return, as in F_JH_Kweihe.
        If ge = 1 Then
            jia(0) = jia(0) Mod 10
            sjiaoka2 = (jia(0) Mod 10).ToString
        ElseIf ge = 2 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 5
            Next p
            sjiaoka2 = Mid(wei2(0), jia(0) + 1, 1) & Mid(wei2(1), jia(1) + 1, 1)
        ElseIf ge = 3 Then
            jia(0) = jia(0) Mod 4
            For p = 1 To 2
                jia(p) = jia(p) Mod 3
            Next p
            For p = 0 To 2
                sjiaoka2 = sjiaoka2 & Mid(wei3(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 4 Then
            For p = 0 To 1
                jia(p) = jia(p) Mod 3
            Next p
            For p = 2 To 3
                jia(p) = jia(p) Mod 2
            Next p
            For p = 0 To 3
                sjiaoka2 = sjiaoka2 & Mid(wei4(p), jia(p) + 1, 1)
            Next p
        ElseIf ge = 5 Then
            For p = 0 To 4
                jia(p) = jia(p) Mod 2
                sjiaoka2 = sjiaoka2 & Mid(wei5(p), jia(p) + 1, 1)
            Next p
        End If
        ' Only kd = 1 goes to KFun.F_Sort_Delkr, with ge passed along. Other nonzero kd values use
        ' the second constant and windows but end in KFun.F_sortstr.
        If kd = 1 Then   '按数量排序
            sjiaoka2 = KFun.F_Sort_Delkr(sjiaoka2, "0", ge, 1)
        Else                      '按大小排序
            sjiaoka2 = KFun.F_sortstr(sjiaoka2, 2)
        End If
        Return Trim(sjiaoka2)
    End Function
    '/*******************************************************************
    '函数目的：从和数的集合中,排名1---100,自动加 散数走势
    '传入参数：str     需处理的和数集合
    '返回数值：0---9 的散数
    '/*******************************************************************
    Function F_JH_Scat(ByVal str As String)
        Dim p, d As Integer
        Dim jia As Integer = 0
        Dim sjiaoka1 As String = ""
        Dim sjiaoka2 As String = ""
        ' A single constant is used, and no table is involved: the result is a plain digit sum.
        sjiaoka1 = "76789441572457898634167497898444246787134897952689754546754576456724"
        For p = 1 To sjiaoka1.Length
            For d = 1 To str.Length
                If d > p Then
                    ' Input characters come first in each pair here, as in F_JH_HeKua.
                    sjiaoka2 = sjiaoka2 & Mid(str, d, 1) & Mid(sjiaoka1, p, 1)
                End If
            Next d
        Next p
        ' The sum runs from position 3 to the end, so its window grows with the input length. An
        ' empty or one-character str gives an empty buffer and the result 0.
        For p = 3 To sjiaoka2.Length
            jia = jia + Val(Mid(sjiaoka2, p, 1))
        Next p
        ' The digits are non-negative, so the value returned is always an Integer from 0 to 9.
        jia = jia Mod 10
        Return jia
    End Function
End Class
