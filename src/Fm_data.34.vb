' Turns an input string into digit candidates by deterministic digit-sum hashing. Each function
' interleaves the input characters with a fixed digit string and adds digit values over fixed
' windows of the result. Each sum is reduced by a small modulus and used to pick one character
' from a fixed group of digits. F_JH_Laji builds hundreds, tens and units candidate strings,
' filters each through KFun.F_Sort_Delkr with akill and a parity flag, and joins them with
' hyphens. F_JH_Kzuhe builds one to four two-digit pairs, orders each with KFun.F_sortstr_num and
' joins them with spaces.
Imports System.Data.OleDb
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "极致三"
    '>>>>>>>垃极致
    Public Function F_JH_Laji(ByVal str As String, ByVal akill As String, ByVal ge As Integer)
        ' new_num2 collects five window sums over num1, new_num3 six over num2 and new_num4 seven
        ' over num3. jx1 and jx2 become 0/1 parity flags handed to F_Sort_Delkr.
        Dim h, jx1, jx2, new_num2(4), new_num3(5), new_num4(6) As Integer
        Dim i As Integer
        Dim num1, num2, num3, str1, str2, str3, str5 As String
        ' The strings within each Ba array together hold every digit 0-9 exactly once, so taking
        ' one character per string always yields distinct digits. The string count sets the
        ' candidate count: Ba1 gives 3, Ba2 4, Ba3 5, Ba4 6 and Ba5 7.
        Dim Ba1() As String = {"9063", "417", "528"}
        Dim Ba2() As String = {"480", "915", "62", "37"}
        Dim Ba3() As String = {"05", "61", "27", "38", "94"}
        Dim Ba4() As String = {"60", "17", "82", "39", "4", "5"}
        Dim Ba5() As String = {"07", "81", "29", "3", "4", "5", "6"}
        ' These are fixed digit sources. Val returns 0 for any non-digit character, such as the
        ' asterisk in numstr3, so such characters add nothing to a sum.
        Dim numstr1 As String = "5798754515674912341237487234657945716974461972101674659865127465979883541352643326941263451"
        Dim numstr2 As String = "4648794678946913740654246897855564864515679852323565445974216789931543594564359278231468797"
        Dim numstr3 As String = "717967874612397835646478234579837945494656876879*749497971510918738974368356456782142197484"
        num1 = ""
        num2 = ""
        num3 = ""
        str1 = ""
        str2 = ""
        str3 = ""
        str5 = ""
        ' str.Length is read, so str must not be Nothing. An empty str leaves num1, num2 and num3
        ' empty, so every later sum is zero.
        Dim strlong As Integer = str.Length
        ' Input position i is paired with every constant character after position i, so earlier
        ' input characters appear more often. In num1 and num3 the constant digit comes first; in
        ' num2 the input character comes first. Input positions at or beyond a constant string's
        ' length add nothing.
        For i = 1 To strlong
            For h = 1 To numstr1.Length
                If h > i Then
                    num1 = num1 & Mid(numstr1, h, 1) & Mid(str, i, 1)
                End If
            Next
            For h = 1 To numstr2.Length
                If h > i Then
                    num2 = num2 & Mid(str, i, 1) & Mid(numstr2, h, 1)
                End If
            Next
            For h = 1 To numstr3.Length
                If h > i Then
                    num3 = num3 & Mid(numstr3, h, 1) & Mid(str, i, 1)
                End If
            Next
        Next
        ' A window reaching past the end of num1 reads "" from Mid, and Val("") is 0, so a short
        ' input just gives smaller sums rather than an error.
        For i = 17 To 33
            jx1 = jx1 + Val(Mid(num1, i, 1))
        Next
        For i = 5 To 24
            jx2 = jx2 + Val(Mid(num1, i, 1))
        Next
        ' Only the parity is kept. jx1 goes with the hundreds and units strings, jx2 with the tens
        ' string.
        jx1 = jx1 Mod 2
        jx2 = jx2 Mod 2

        ' The window bounds are fixed and overlap, so one input character can feed several sums.
        For i = 1 To 33
            new_num2(0) = new_num2(0) + Val(Mid(num1, i, 1))
        Next
        For i = 4 To 27
            new_num2(1) = new_num2(1) + Val(Mid(num1, i, 1))
        Next
        For i = 12 To 68
            new_num2(2) = new_num2(2) + Val(Mid(num1, i, 1))
        Next
        For i = 21 To 56
            new_num2(3) = new_num2(3) + Val(Mid(num1, i, 1))
        Next
        For i = 31 To 48
            new_num2(4) = new_num2(4) + Val(Mid(num1, i, 1))
        Next
        For i = 1 To 16
            new_num3(0) = new_num3(0) + Val(Mid(num2, i, 1))
        Next
        For i = 6 To 37
            new_num3(1) = new_num3(1) + Val(Mid(num2, i, 1))
        Next
        For i = 17 To 49
            new_num3(2) = new_num3(2) + Val(Mid(num2, i, 1))
        Next
        For i = 28 To 61
            new_num3(3) = new_num3(3) + Val(Mid(num2, i, 1))
        Next
        For i = 9 To 48
            new_num3(4) = new_num3(4) + Val(Mid(num2, i, 1))
        Next
        For i = 39 To 68
            new_num3(5) = new_num3(5) + Val(Mid(num2, i, 1))
        Next
        ' The num3 windows start a fixed distance from the end and count down. If num3 is short
        ' enough that the start falls below the lower bound, the loop body never runs and the sum
        ' stays 0.
        For i = num3.Length - 12 To 7 Step -1
            new_num4(0) = new_num4(0) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 2 To 27 Step -1
            new_num4(1) = new_num4(1) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 5 To 10 Step -1
            new_num4(2) = new_num4(2) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 1 To 20 Step -1
            new_num4(3) = new_num4(3) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 19 To 14 Step -1
            new_num4(4) = new_num4(4) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 14 To 23 Step -1
            new_num4(5) = new_num4(5) + Val(Mid(num3, i, 1))
        Next
        For i = num3.Length - 6 To 29 Step -1
            new_num4(6) = new_num4(6) + Val(Mid(num3, i, 1))
        Next
        '60_120分开来 ×××
        If ge = 60 Then
            ' ge fixes the candidate sizes: 60 gives 3, 4 and 5 digits (3×4×5 = 60), 120 gives 4,
            ' 5 and 6, and 210 gives 5, 6 and 7. Any other ge leaves all three strings empty and
            ' returns "--". Each modulus equals the length of the string it indexes. For example,
            ' "9063" has four characters, so a sum of 37 gives 37 Mod 4 = 1 and Mid start 2, which
            ' is "0".
            new_num2(0) = new_num2(0) Mod 4
            For i = 1 To 2
                new_num2(i) = new_num2(i) Mod 3
            Next
            '*** 百 ***
            For i = 0 To 2
                ' With an empty input every sum is 0, so this builds "945", then "4963" for tens
                ' and "06239" for units, each from the first characters.
                str1 = str1 & Mid(Ba1(i), new_num2(i) + 1, 1)
            Next
            '*** 十  ***
            For i = 0 To 1
                new_num3(i) = new_num3(i) Mod 3
            Next
            For i = 2 To 3
                new_num3(i) = new_num3(i) Mod 2
            Next
            For i = 0 To 3
                str2 = str2 & Mid(Ba2(i), new_num3(i) + 1, 1)
            Next
            '*** 个 ***
            For i = 0 To 4
                new_num4(i) = new_num4(i) Mod 2
                str3 = str3 & Mid(Ba3(i), new_num4(i) + 1, 1)
            Next
            '***  三位位码判断  ***
            str1 = KFun.F_Sort_Delkr(str1, akill, 3, jx1)
            str2 = KFun.F_Sort_Delkr(str2, akill, 4, jx2)
            str3 = KFun.F_Sort_Delkr(str3, akill, 5, jx1)

        ElseIf ge = 120 Then
            For i = 0 To 1
                new_num2(i) = new_num2(i) Mod 3
            Next
            For i = 2 To 3
                new_num2(i) = new_num2(i) Mod 2
            Next
            '*** 百 ***
            For i = 0 To 3
                ' For 120 each position draws from the next larger group than for 60, so hundreds
                ' use Ba2, tens Ba3 and units Ba4.
                str1 = str1 & Mid(Ba2(i), new_num2(i) + 1, 1)
            Next
            '*** 十  ***
            For i = 0 To 4
                new_num3(i) = new_num3(i) Mod 2
                str2 = str2 & Mid(Ba3(i), new_num3(i) + 1, 1)
            Next
            '*** 个 ***
            For i = 0 To 3
                new_num4(i) = new_num4(i) Mod 2
                str3 = str3 & Mid(Ba4(i), new_num4(i) + 1, 1)
            Next
            For i = 4 To 5
                ' Ba4(4) and Ba4(5) are single digits and are always added, as hh(4) and hh(5)
                ' in F_JH_Fushi, so 4 and 5 are among the six units candidates.
                str3 = str3 & Ba4(i)
            Next
            '***  三位位码判断  ***
            str1 = KFun.F_Sort_Delkr(str1, akill, 4, jx1)
            str2 = KFun.F_Sort_Delkr(str2, akill, 5, jx2)
            str3 = KFun.F_Sort_Delkr(str3, akill, 6, jx1)
        ElseIf ge = 210 Then
            '*** 百 ***
            For i = 0 To 4
                new_num2(i) = new_num2(i) Mod 2
                str1 = str1 & Mid(Ba3(i), new_num2(i) + 1, 1)
            Next
            '*** 十  ***
            For i = 0 To 3
                new_num3(i) = new_num3(i) Mod 2
                str2 = str2 & Mid(Ba4(i), new_num3(i) + 1, 1)
            Next
            ' The single-digit entries Ba4(4) and Ba4(5) need no index and are always added, which
            ' gives tens six candidates.
            For i = 4 To 5
                str2 = str2 & Ba4(i)
            Next
            '*** 个 ***
            For i = 0 To 2
                new_num4(i) = new_num4(i) Mod 2
                str3 = str3 & Mid(Ba5(i), new_num4(i) + 1, 1)
            Next

            ' Ba5's four single-digit entries are always included, so units get seven candidates
            ' after the three picked digits.
            For i = 3 To 6
                str3 = str3 & Ba5(i)
            Next
            '***  三位位码判断  ***
            str1 = KFun.F_Sort_Delkr(str1, akill, 5, jx1)
            str2 = KFun.F_Sort_Delkr(str2, akill, 6, jx2)
            str3 = KFun.F_Sort_Delkr(str3, akill, 7, jx1)
        End If
        ' The three filtered strings are joined with hyphens. Trim only strips outer spaces, so
        ' the separators always stay.
        str5 = str1 & "-" & str2 & "-" & str3
        Return Trim(str5)
    End Function
    '幸运组合
    Public Function F_JH_Kzuhe(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        ' Each hao entry is a permutation of 0-9, and sum k Mod 10 indexes hao(k). Pair one uses
        ' hao(0) and hao(1), pair two hao(2) and hao(3), and so on. Because the two permutations
        ' differ, a pair can repeat a digit.
        Dim hao() As String = {"4812590763", "9076348125", "7509623814", "2381475096", "6079418235", "1823560794", "8136029475", "2947581360"}
        Dim h, i As Integer
        Dim new_num(7) As Integer
        Dim num1, num2, num3, num4, num5 As String
        Dim num6 As String = "248799427468123456572367121494686871647949565551987454497"
        num1 = ""
        num2 = ""
        num3 = ""
        num4 = ""
        num5 = ""
        ' Here the outer loop walks num6 and the inner loop walks the input with h > i. An input
        ' character is therefore paired only with num6 characters before its own position. An
        ' input of zero or one characters leaves num1 empty, so all sums are 0.
        Dim strlong As Integer = num6.Length
        For i = 1 To strlong
            For h = 1 To str.Length
                If h > i Then
                    num1 = num1 & Mid(num6, i, 1) & Mid(str, h, 1)
                End If
            Next
        Next
        ' loc selects one of four fixed window sets. An unmatched loc leaves all eight sums at 0,
        ' which picks the first character of each hao string.
        If loc = "百/十" Then
            For i = 2 To 17
                new_num(0) = new_num(0) + Val(Mid(num1, i, 1))
            Next
            For i = 4 To 21
                new_num(1) = new_num(1) + Val(Mid(num1, i, 1))
            Next
            For i = 9 To 28
                new_num(2) = new_num(2) + Val(Mid(num1, i, 1))
            Next
            For i = 13 To 32
                new_num(3) = new_num(3) + Val(Mid(num1, i, 1))
            Next
            For i = 16 To 29
                new_num(4) = new_num(4) + Val(Mid(num1, i, 1))
            Next
            For i = 21 To 38
                new_num(5) = new_num(5) + Val(Mid(num1, i, 1))
            Next
            For i = 29 To 42
                new_num(6) = new_num(6) + Val(Mid(num1, i, 1))
            Next
            For i = 36 To 55
                new_num(7) = new_num(7) + Val(Mid(num1, i, 1))
            Next
        ElseIf loc = "十/个" Then
            For i = 1 To 15
                new_num(0) = new_num(0) + Val(Mid(num1, i, 1))
            Next
            For i = 5 To 19
                new_num(1) = new_num(1) + Val(Mid(num1, i, 1))
            Next
            For i = 7 To 27
                new_num(2) = new_num(2) + Val(Mid(num1, i, 1))
            Next
            For i = 14 To 30
                new_num(3) = new_num(3) + Val(Mid(num1, i, 1))
            Next
            For i = 17 To 36
                new_num(4) = new_num(4) + Val(Mid(num1, i, 1))
            Next
            For i = 24 To 39
                new_num(5) = new_num(5) + Val(Mid(num1, i, 1))
            Next
            For i = 31 To 44
                new_num(6) = new_num(6) + Val(Mid(num1, i, 1))
            Next
            For i = 12 To 55
                new_num(7) = new_num(7) + Val(Mid(num1, i, 1))
            Next
        ElseIf loc = "百/个" Then
            For i = 5 To 20
                new_num(0) = new_num(0) + Val(Mid(num1, i, 1))
            Next
            For i = 3 To 24
                new_num(1) = new_num(1) + Val(Mid(num1, i, 1))
            Next
            For i = 8 To 26
                new_num(2) = new_num(2) + Val(Mid(num1, i, 1))
            Next
            For i = 19 To 34
                new_num(3) = new_num(3) + Val(Mid(num1, i, 1))
            Next
            For i = 26 To 43
                new_num(4) = new_num(4) + Val(Mid(num1, i, 1))
            Next
            For i = 33 To 47
                new_num(5) = new_num(5) + Val(Mid(num1, i, 1))
            Next
            For i = 15 To 38
                new_num(6) = new_num(6) + Val(Mid(num1, i, 1))
            Next
            For i = 39 To 54
                new_num(7) = new_num(7) + Val(Mid(num1, i, 1))
            Next
        ElseIf loc = "百十个" Then
            For i = 10 To 26
                new_num(0) = new_num(0) + Val(Mid(num1, i, 1))
            Next
            For i = 3 To 19
                new_num(1) = new_num(1) + Val(Mid(num1, i, 1))
            Next
            For i = 19 To 38
                new_num(2) = new_num(2) + Val(Mid(num1, i, 1))
            Next
            For i = 23 To 39
                new_num(3) = new_num(3) + Val(Mid(num1, i, 1))
            Next
            For i = 16 To 29
                new_num(4) = new_num(4) + Val(Mid(num1, i, 1))
            Next
            For i = 28 To 43
                new_num(5) = new_num(5) + Val(Mid(num1, i, 1))
            Next
            For i = 38 To 53
                new_num(6) = new_num(6) + Val(Mid(num1, i, 1))
            Next
            For i = 26 To 49
                new_num(7) = new_num(7) + Val(Mid(num1, i, 1))
            Next
        End If
        num1 = ""
        For i = 0 To new_num.Length - 1
            ' Mod 10 keeps each index within 0-9, the valid range for the ten-character hao
            ' strings once 1 is added for Mid.
            new_num(i) = new_num(i) Mod 10
        Next
        ' ge is the number of pairs, from 1 to 4. Any other value leaves every pair empty, so the
        ' function returns "".
        If ge = 1 Then
            For i = 0 To 1
                ' With all sums at 0, ge = 2 builds "49" for num2 and "72" for num3 before
                ' F_sortstr_num orders them.
                num2 = num2 & Mid(hao(i), new_num(i) + 1, 1)
            Next
            num2 = KFun.F_sortstr_num(num2)
        ElseIf ge = 2 Then
            For i = 0 To 1
                num2 = num2 & Mid(hao(i), new_num(i) + 1, 1)
                num3 = num3 & Mid(hao(i + 2), new_num(i + 2) + 1, 1)
            Next
            num2 = KFun.F_sortstr_num(num2)
            num3 = KFun.F_sortstr_num(num3)
        ElseIf ge = 3 Then
            For i = 0 To 1
                num2 = num2 & Mid(hao(i), new_num(i) + 1, 1)
                num3 = num3 & Mid(hao(i + 2), new_num(i + 2) + 1, 1)
                num4 = num4 & Mid(hao(i + 4), new_num(i + 4) + 1, 1)
            Next
            num2 = KFun.F_sortstr_num(num2)
            num3 = KFun.F_sortstr_num(num3)
            num4 = KFun.F_sortstr_num(num4)
        ElseIf ge = 4 Then
            For i = 0 To 1
                num2 = num2 & Mid(hao(i), new_num(i) + 1, 1)
                num3 = num3 & Mid(hao(i + 2), new_num(i + 2) + 1, 1)
                num4 = num4 & Mid(hao(i + 4), new_num(i + 4) + 1, 1)
                num5 = num5 & Mid(hao(i + 6), new_num(i + 6) + 1, 1)
            Next
            num2 = KFun.F_sortstr_num(num2)
            num3 = KFun.F_sortstr_num(num3)
            num4 = KFun.F_sortstr_num(num4)
            num5 = KFun.F_sortstr_num(num5)
        End If
        ' Unused pairs are empty, and Trim drops the resulting trailing spaces. So ge = 1 returns
        ' a single pair and ge = 2 returns two pairs separated by one space.
        num1 = num2 & " " & num3 & " " & num4 & " " & num5
        Return Trim(num1)
    End Function
#End Region


End Class
