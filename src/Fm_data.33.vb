' Derives short digit strings from an input digit string through fixed lookup tables, in three
' functions that share one pattern. Each function interleaves characters of its own fixed digit
' table with characters of str into tm_str. It then sums the digits found in fixed character
' ranges of tm_str into the tp counters and reduces those sums with Mod so they index into small
' constant strings. The picked characters are concatenated according to ge, and the result goes to
' KFun and is trimmed. F_JH_DWKill and F_JH_DWDan choose their ranges by the position text in loc,
' while F_JH_Fushi uses a single set of ranges.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For a loc other than the three position names, every tp sum stays 0, so each lookup takes
    ''' the first character of its table. For ge outside 1 to 3, the string passed to KFun is empty.
    ''' </summary>
    Public Function F_JH_DWKill(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        'kill算法 
        Dim i, j As Integer
        ' Two five-character tables for ge 2; a sum Mod 5 plus one is always a valid 1-based
        ' position in either of them.
        Dim temp(1) As String 'temp存储相似组数的数号码组
        temp(0) = "40628"
        temp(1) = "91375"
        ' Lengths 4, 3 and 3 match the Mod 4 and Mod 3 applied for ge 3.
        Dim tt(2) As String 'tt存储组数
        tt(0) = "6039"
        tt(1) = "417"
        tt(2) = "258"

        Dim tp() As Integer = {0, 0, 0}
        ' Only the first str.Length - 1 characters of this table are ever read, because once i
        ' reaches str.Length no j satisfies j > i.
        Dim yx_str As String = "9755572464657441534567542457549972458219679416574941572"
        Dim tm_str As String = ""
        ' For each i, every later position j of str appends the pair (table char i, str char j),
        ' so an n-character str gives tm_str n(n-1) characters. With str = "123" it holds t1 2 t1
        ' 3 t2 3, six characters. A str of zero or one character leaves tm_str empty.
        For i = 1 To yx_str.Length
            For j = 1 To str.Length
                If j > i Then
                    tm_str = tm_str + Mid(yx_str, i, 1) + Mid(str, j, 1)
                End If
            Next
        Next
        '计算算法存储值
        If loc = "百位" Then
            ' Mid past the end of tm_str returns an empty string and Val of that is 0, so a range
            ' reaching beyond a short tm_str just adds nothing; a non-digit character also counts
            ' as 0. The three ranges overlap, so one digit can feed several sums.
            For i = 3 To 19
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            For i = 6 To 25
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            For i = 18 To 47
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
        ElseIf loc = "十位" Then
            For i = 8 To 15
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            For i = 9 To 26
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            For i = 13 To 44
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
        ElseIf loc = "个位" Then
            For i = 2 To 17
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            For i = 5 To 29
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            For i = 24 To 49
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
        End If
        ' Cleared so the same variable can collect the picked characters.
        tm_str = ""
        If ge = 1 Then
            '求个数
            tp(0) = tp(0) Mod 10
            ' tp(0) is already reduced, so the second Mod 10 changes nothing; a sum of 47 gives
            ' "7".
            tm_str = (tp(0) Mod 10).ToString
        ElseIf ge = 2 Then
            '求组数'第一次数字模5 第二次 第三次 都模5 再分别加一 取 temp(0)，temp(1)的num位字符
            For j = 0 To 1
                tp(j) = tp(j) Mod 5 '对5取余
            Next
            ' Example: sums 23 and 14 reduce to 3 and 4, so the 4th character of temp(0) and the
            ' 5th of temp(1) are taken, giving two characters.
            tm_str = Mid(temp(0), tp(0) + 1, 1) + Mid(temp(1), tp(1) + 1, 1)
        ElseIf ge = 3 Then
            '求类，单双
            tp(0) = tp(0) Mod 4
            For j = 1 To 2
                tp(j) = tp(j) Mod 3
            Next
            ' Mod 4 and mod 3 keep each position within its tt string.
            For j = 0 To 2
                ' Example: sums 23, 14 and 9 reduce to 3, 2 and 0, picking character 4 of tt(0), 3
                ' of tt(1) and 1 of tt(2).
                tm_str = tm_str & Mid(tt(j), tp(j) + 1, 1)
            Next
        End If
        ' The joined characters go to KFun.F_sortstr with 2, and that result is trimmed before it
        ' is returned.
        tm_str = KFun.F_sortstr(tm_str, 2)
        Return Trim(tm_str)
    End Function
    '快三单挂模式新算法
    Function F_JH_DWDan(ByVal str As String, ByVal skill As String, ByVal ge As Integer, ByVal loc As String)
        'kill算法 
        Dim i, j As Integer
        ' Parity (0 or 1) of the digit sum over characters 22 to 49 of tm_str. It does not depend
        ' on loc and is passed on to KFun.F_Sort_Delkr.
        Dim A_onlyValue As Integer = 0 '偶遗漏标志
        Dim temp(1) As String 'temp存储相似组数的数号码组
        temp(0) = "36154"
        temp(1) = "80729"
        Dim tt(2) As String 'tt存储组数
        tt(0) = "6291"
        tt(1) = "704"
        tt(2) = "385"
        ' bb, cc and dd have entries of one to three characters, sized to the Mod used for ge 4, 5
        ' and 6, so each reduced sum plus one stays within its entry.
        Dim bb(3) As String '存储类--大数
        bb(0) = "418"
        bb(1) = "905"
        bb(2) = "76"
        bb(3) = "23"
        Dim cc(4) As String '存储类--二对子
        cc(0) = "05"
        cc(1) = "61"
        cc(2) = "27"
        cc(3) = "38"
        cc(4) = "94"
        Dim dd(5) As String '存储类--全不同
        dd(0) = "72"
        dd(1) = "19"
        dd(2) = "83"
        dd(3) = "46"
        dd(4) = "5"
        dd(5) = "0"
        ' Six counters, one per range. ge decides how many are read: ge 1 reads only tp(0), while
        ' ge 5 reads tp(0) to tp(4).
        Dim tp() As Integer = {0, 0, 0, 0, 0, 0}
        Dim yx_str As String = "457489791274891235896895792148879432454745597487219671274"
        Dim tm_str As String = ""
        For i = 1 To yx_str.Length
            For j = 1 To str.Length
                If j > i Then
                    tm_str = tm_str + Mid(yx_str, i, 1) + Mid(str, j, 1)
                End If
            Next
        Next
        '计算算法存储值

        '上试计算货币算法存储值
        For i = 22 To 49
            A_onlyValue = A_onlyValue + Val(Mid(tm_str, i, 1))
        Next
        A_onlyValue = A_onlyValue Mod 2
        '计算直选有序算法存储值
        If loc = "百位" Then
            For i = 2 To 19
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            ' Descending ranges start relative to the end of tm_str. If Length - 11 is below 8,
            ' the Step -1 loop runs zero times and tp(1) stays 0, so a short str gives a zero sum
            ' instead of an error. With an 8-character str (56 characters), this range covers 45
            ' down to 8.
            For i = tm_str.Length - 11 To 8 Step -1
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            For i = 7 To 26
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 5 To 8 Step -1
                tp(3) = tp(3) + Val(Mid(tm_str, i, 1))
            Next
            For i = 24 To 47
                tp(4) = tp(4) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 13 To 38 Step -1
                tp(5) = tp(5) + Val(Mid(tm_str, i, 1))
            Next
        ElseIf loc = "十位" Then
            For i = 5 To 16
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 20 To 9 Step -1
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            ' With a 56-character tm_str, this range covers 33 down to 16.
            For i = tm_str.Length - 23 To 16 Step -1
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
            ' A range ending beyond the last character, as 55 does for shorter strings, counts
            ' only up to the end.
            For i = 6 To 55
                tp(3) = tp(3) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 11 To 19 Step -1
                tp(4) = tp(4) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 7 To 8 Step -1
                tp(5) = tp(5) + Val(Mid(tm_str, i, 1))
            Next
        ElseIf loc = "个位" Then
            For i = 1 To 14
                tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
            Next
            For i = 8 To 31
                tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 9 To 18 Step -1
                tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
            Next
            For i = 22 To 55
                tp(3) = tp(3) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 12 To 19 Step -1
                tp(4) = tp(4) + Val(Mid(tm_str, i, 1))
            Next
            For i = tm_str.Length - 5 To 16 Step -1
                tp(5) = tp(5) + Val(Mid(tm_str, i, 1))
            Next
        End If
        tm_str = ""


        ' The ge 1 to 3 selection works as in F_JH_DWKill, but with this function's own tables.
        ' For ge 1 to 6, the string handed to KFun has exactly ge characters.
        If ge = 1 Then
            '求个数
            tp(0) = tp(0) Mod 10
            tm_str = (tp(0) Mod 10).ToString


        ElseIf ge = 2 Then
            '求组数'第一次数字模5 第二次 第三次 都模5 再分别加一 取 temp(0)，temp(1)的num位字符
            For j = 0 To 1
                tp(j) = tp(j) Mod 5 '对5取余
            Next
            tm_str = Mid(temp(0), tp(0) + 1, 1) + Mid(temp(1), tp(1) + 1, 1)
        ElseIf ge = 3 Then
            '求类，单双
            tp(0) = tp(0) Mod 4
            For j = 1 To 2
                tp(j) = tp(j) Mod 3
            Next
            For j = 0 To 2
                tm_str = tm_str & Mid(tt(j), tp(j) + 1, 1)
            Next
        ElseIf ge = 4 Then
            ' tp(0) and tp(1) pick among the three characters of bb(0) and bb(1), and tp(2) and
            ' tp(3) pick between the two of bb(2) and bb(3), giving four characters.
            For j = 0 To 1
                tp(j) = tp(j) Mod 3
            Next
            For j = 2 To 3
                tp(j) = tp(j) Mod 2
            Next
            For j = 0 To 3
                tm_str = tm_str & Mid(bb(j), tp(j) + 1, 1)
            Next
        ElseIf ge = 5 Then
            ' Each of the five sums chooses one character of its pair by parity; for example, an
            ' odd tp(2) takes the second character of cc(2).
            For j = 0 To 4
                tp(j) = tp(j) Mod 2
                tm_str = tm_str & Mid(cc(j), tp(j) + 1, 1)
            Next 'cc 是2位一组的数
        ElseIf ge = 6 Then
            ' The first four pairs each contribute one character chosen by parity.
            For j = 0 To 3
                tp(j) = tp(j) Mod 2
                tm_str = tm_str & Mid(dd(j), tp(j) + 1, 1)
            Next 'dd 是2位一组的数
            ' dd.Length is 6, so a runs from 4 to 5 and both single-character entries are appended
            ' whole, for six characters in all.
            For a = 4 To dd.Length - 1
                tm_str = tm_str & dd(a)
            Next 'dd 是1位一组的数
        End If
        ' Unlike F_JH_DWKill, the finishing call also receives skill, ge and the parity
        ' A_onlyValue.
        tm_str = KFun.F_Sort_Delkr(tm_str, skill, ge, A_onlyValue)
        Return Trim(tm_str)
    End Function
    ''' <summary>
    ''' Follows the same pattern without a loc argument: one fixed set of seven ranges feeds tp(0)
    ''' to tp(6), ge runs from 1 to 7, and for each of these the string passed to KFun has exactly
    ''' ge characters.
    ''' </summary>
    Function F_JH_Fushi(ByVal str As String, ByVal skill As String, ByVal ge As Integer)
        ''kill算法 
        Dim i, j As Integer
        ' Here the parity comes from characters 11 to 28 of tm_str.
        Dim A_onlyValue As Integer = 0 '偶遗漏标志
        Dim temp(1) As String 'temp存储相似组数的数号码组
        temp(0) = "26840"
        temp(1) = "71539"
        Dim tt(2) As String 'tt存储组数
        tt(0) = "9063"
        tt(1) = "174"
        tt(2) = "528"
        Dim ff(3) As String '存储类--大数
        ff(0) = "408"
        ff(1) = "951"
        ff(2) = "62"
        ff(3) = "37"
        Dim gg(4) As String '存储类--二对子
        gg(0) = "05"
        gg(1) = "61"
        gg(2) = "27"
        gg(3) = "83"
        gg(4) = "49"
        Dim hh(5) As String
        hh(0) = "60"
        hh(1) = "17"
        hh(2) = "82"
        hh(3) = "39"
        hh(4) = "4"
        hh(5) = "5"
        ' jj holds three pairs followed by four single characters, for use with ge 7.
        Dim jj(6) As String
        jj(0) = "07"
        jj(1) = "81"
        jj(2) = "29"
        jj(3) = "3"
        jj(4) = "4"
        jj(5) = "5"
        jj(6) = "6"
        Dim tp() As Integer = {0, 0, 0, 0, 0, 0, 0}
        ' This table is longer than the other two, but still only its first str.Length - 1
        ' characters are read.
        Dim yx_str As String = "65767868656881313748741214657974627403279874915730157856142469794"
        Dim tm_str As String = ""
        For i = 1 To yx_str.Length
            For j = 1 To str.Length
                If j > i Then
                    tm_str = tm_str + Mid(yx_str, i, 1) + Mid(str, j, 1)
                End If
            Next
        Next
        '计算算法存储值
        '上试计算货币算法存储值
        For i = 11 To 28
            A_onlyValue = A_onlyValue + Val(Mid(tm_str, i, 1))
        Next
        A_onlyValue = A_onlyValue Mod 2
        '计算直选有序算法存储值
        For i = 1 To 8
            tp(0) = tp(0) + Val(Mid(tm_str, i, 1))
        Next
        For i = tm_str.Length - 16 To 9 Step -1
            tp(1) = tp(1) + Val(Mid(tm_str, i, 1))
        Next
        For i = 7 To 25
            tp(2) = tp(2) + Val(Mid(tm_str, i, 1))
        Next
        For i = tm_str.Length - 14 To 7 Step -1
            tp(3) = tp(3) + Val(Mid(tm_str, i, 1))
        Next
        For i = 19 To 36
            tp(4) = tp(4) + Val(Mid(tm_str, i, 1))
        Next
        For i = tm_str.Length - 4 To 13 Step -1
            tp(5) = tp(5) + Val(Mid(tm_str, i, 1))
        Next
        For i = tm_str.Length - 7 To 18 Step -1
            tp(6) = tp(6) + Val(Mid(tm_str, i, 1))
        Next
        tm_str = ""

        If ge = 1 Then
            '求个数
            tp(0) = tp(0) Mod 10
            tm_str = (tp(0) Mod 10).ToString


        ElseIf ge = 2 Then
            '求组数'第一次数字模5 第二次 第三次 都模5 再分别加一 取 temp(0)，temp(1)的num位字符
            For j = 0 To 1
                tp(j) = tp(j) Mod 5 '对5取余
            Next
            tm_str = Mid(temp(0), tp(0) + 1, 1) + Mid(temp(1), tp(1) + 1, 1)
        ElseIf ge = 3 Then
            '求类，单双
            tp(0) = tp(0) Mod 4
            For j = 1 To 2
                tp(j) = tp(j) Mod 3
            Next
            For j = 0 To 2
                tm_str = tm_str & Mid(tt(j), tp(j) + 1, 1)
            Next
        ElseIf ge = 4 Then
            For j = 0 To 1
                tp(j) = tp(j) Mod 3
            Next
            For j = 2 To 3
                tp(j) = tp(j) Mod 2
            Next
            For j = 0 To 3
                tm_str = tm_str & Mid(ff(j), tp(j) + 1, 1)
            Next
        ElseIf ge = 5 Then
            For j = 0 To 4
                tp(j) = tp(j) Mod 2
                tm_str = tm_str & Mid(gg(j), tp(j) + 1, 1)
            Next
        ElseIf ge = 6 Then
            For j = 0 To 3
                tp(j) = tp(j) Mod 2
                tm_str = tm_str & Mid(hh(j), tp(j) + 1, 1)
            Next
            For a = 4 To 5
                tm_str = tm_str & hh(a)
            Next
        ElseIf ge = 7 Then
            ' For ge 7, parity picks one character from each of jj(0) to jj(2), then jj(3) to
            ' jj(6) are appended whole, giving seven characters.
            For j = 0 To 2
                tp(j) = tp(j) Mod 2
                tm_str = tm_str & Mid(jj(j), tp(j) + 1, 1)
            Next
            For a = 3 To 6
                tm_str = tm_str & jj(a)
            Next
        End If
        ' skill, ge and the parity are passed to KFun.F_Sort_Delkr, as in F_JH_DWDan.
        tm_str = KFun.F_Sort_Delkr(tm_str, skill, ge, A_onlyValue)
        Return Trim(tm_str)
    End Function
End Class
