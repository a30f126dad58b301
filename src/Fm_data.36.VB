Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Public Function F_JH_Kxt_2x(ByVal str As String, ByVal ge As Integer, ByVal loc As String)
        Dim Ikr As Integer, kr As Integer = 0    '运算中所用的空格用I开头，如果不是空格则用S开头
        Dim a(3) As String
        ReDim a(3) : a(0) = "00" : a(1) = "01" : a(2) = "10" : a(3) = "11" '任2
        Dim b(4) As String
        ReDim b(4) : b(0) = "00 01" : b(1) = "10 11" : b(2) = "10 01" : b(3) = "00 10" : b(4) = "11 01" '准2
        Dim c(3) As String
        ReDim c(3) : c(0) = "00 01 10" : c(1) = "00 11 01" : c(2) = "11 00 10" : c(3) = "01 10 11" '组3
        Dim d(8) As String
        ReDim d(8) : d(0) = "00" : d(1) = "01" : d(2) = "02" : d(3) = "10" : d(4) = "11" : d(5) = "12" : d(6) = "20" : d(7) = "21" : d(8) = "22" '任选二码
        Dim a1(1) As String
        ReDim a1(1) : a1(0) = "00 02 11 20 22" : a1(1) = "01 10 12 21" '兼包二码
        Dim b1(2) As String
        ReDim b1(2) : b1(0) = "00 10 20" : b1(1) = "01 11 21" : b1(2) = "02 12 22" '兼包二码
        Dim szkr(2) As Integer

        Dim str_1 As String = "0547829715497542132679815781249416367165916879854872687165943265445469515755"
        Dim Sz_2 As String = "", str_v As String = "", str_c As String = "", str_time As String = ""
        '          1         2         3         4         5         6         7         8         9         0
        '123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
        For Ikr = 1 To str_1.Length
            For kr = 1 To str.Length
                If kr > Ikr Then Sz_2 = Sz_2 + Mid(str_1, Ikr, 1) + Mid(str, kr, 1)
            Next
        Next

        If loc = "奇偶" Then
            For Ikr = 3 To 48
                szkr(0) += Val(Mid(Sz_2, Ikr, 1))
            Next
        ElseIf loc = "大小" Then
            For Ikr = 4 To 63
                szkr(0) += Val(Mid(Sz_2, Ikr, 1))
            Next
        ElseIf loc = "质合" Then
            For Ikr = 13 To 58
                szkr(0) += Val(Mid(Sz_2, Ikr, 1))
            Next
        ElseIf loc = "012" Then
            For Ikr = 1 To 55
                szkr(0) += Val(Mid(Sz_2, Ikr, 1))
            Next
            For Ikr = 6 To 67
                szkr(1) += Val(Mid(Sz_2, Ikr, 1))
            Next
            For Ikr = 15 To 52
                szkr(2) += Val(Mid(Sz_2, Ikr, 1))
            Next
        End If
        Sz_2 = ""

        If loc <> "012" Then
            If ge = 1 Then
                str_v = a(szkr(0) Mod 4)
            ElseIf ge = 2 Then
                str_v = b(szkr(0) Mod 5)
            Else
                str_v = c(szkr(0) Mod 4)
            End If
        Else
            If ge = 1 Then
                str_v = d(szkr(0) Mod 9)

            ElseIf ge = 2 Then
                kr = 0
                kr = szkr(0) Mod 6
                str_v = Mid(a1(0), kr * 2 + (kr - 2), 2)
                kr = 0
                kr = szkr(1) Mod 5
                str_c = Mid(a1(1), kr * 2 + (kr - 2), 2)
            Else
                kr = 0
                kr = szkr(0) Mod 4
                str_v = Mid(b1(0), kr * 2 + (kr - 2), 2)
                kr = 0
                kr = szkr(1) Mod 4
                str_c = Mid(b1(1), kr * 2 + (kr - 2), 2)
                kr = 0
                kr = szkr(2) Mod 4
                str_time = Mid(b1(2), kr * 2 + (kr - 2), 2)
            End If
        End If

        Sz_2 = str_v + " " + str_c + " " + str_time
        Return (Trim(Sz_2))
    End Function
    Public Function F_JH_Fushi_2x(ByVal str As String, ByVal skill As String, ByVal ge As Integer)
        Dim Ikr As Integer, kr As Integer = 0    '运算中所用的空格用I开头，如果不是空格则用S开头
        Dim Jkr As Integer
        Dim a(3) As String
        ReDim a(3) : a(0) = "804" : a(1) = "195" : a(2) = "62" : a(3) = "73" '任2
        Dim b(4) As String
        ReDim b(4) : b(0) = "85" : b(1) = "63" : b(2) = "27" : b(3) = "14" : b(4) = "09" '准2
        Dim c(5) As String
        ReDim c(5) : c(0) = "60" : c(1) = "17" : c(2) = "82" : c(3) = "39" : c(4) = "4" : c(5) = "5"  '组3单式
        Dim d(6) As String
        ReDim d(6) : d(0) = "81" : d(1) = "07" : d(2) = "29" : d(3) = "3" : d(4) = "4" : d(5) = "5" : d(6) = "6"  '任选二码
        Dim szkr(6) As Integer
        Dim Sz_2 As String = ""

        Dim str_1 As String = "4997569785697883697497564978126465925467987543224697887559684126489859557244115578522544"
        For Ikr = 1 To str_1.Length
            For Jkr = 1 To str.Length
                If Jkr > Ikr Then Sz_2 = Sz_2 + Mid(str_1, Ikr, 1) + Mid(str, Jkr, 1)
            Next
        Next

        For Ikr = 11 To 48
            kr += Val(Mid(Sz_2, Ikr, 1))
        Next
        kr = kr Mod 2
        For Ikr = 2 To 18
            szkr(0) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 6 To 25
            szkr(1) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 14 To 37
            szkr(2) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 16 To 39
            szkr(3) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 25 To 46
            szkr(4) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 34 To 59
            szkr(5) += Val(Mid(Sz_2, Ikr, 1))
        Next
        For Ikr = 11 To 49
            szkr(6) += Val(Mid(Sz_2, Ikr, 1))
        Next

        Sz_2 = ""
        If ge = 4 Then
            For Ikr = 0 To 1
                szkr(Ikr) = szkr(Ikr) Mod 3
            Next
            For Ikr = 2 To 3
                szkr(Ikr) = szkr(Ikr) Mod 2
            Next
            For Ikr = 0 To 3
                Sz_2 += Mid(a(Ikr), szkr(Ikr) + 1, 1)
            Next
        ElseIf ge = 5 Then
            For Ikr = 0 To 4
                szkr(Ikr) = szkr(Ikr) Mod 2
                Sz_2 += Mid(b(Ikr), szkr(Ikr) + 1, 1)
            Next
        ElseIf ge = 6 Then
            For Ikr = 0 To 3
                szkr(Ikr) = szkr(Ikr) Mod 2
                Sz_2 += Mid(c(Ikr), szkr(Ikr) + 1, 1)
            Next
            For Ikr = 4 To 5
                Sz_2 += c(Ikr)
            Next
        ElseIf ge = 7 Then
            For Ikr = 0 To 2
                szkr(Ikr) = szkr(Ikr) Mod 2
                Sz_2 += Mid(d(Ikr), szkr(Ikr) + 1, 1)
            Next
            For Ikr = 3 To 6
                Sz_2 += d(Ikr)
            Next
        End If
        Sz_2 = KFun.F_Sort_Delkr(Sz_2, skill, ge, kr)

        Return (Trim(Sz_2))
    End Function

    Public Function F_JH_Laji_2x(ByVal str As String, ByVal akill As String, ByVal ge As Integer)
        Dim Ikr As Integer, kr As Integer = 0    '运算中所用的空格用I开头，如果不是空格则用S开头
        Dim kr_2 As Integer = 0
        Dim Jkr As Integer, Jkr_2 As Integer
        Dim a(2) As String
        ReDim a(2) : a(0) = "9163" : a(1) = "418" : a(2) = "507" '三洄拒和值单式               
        Dim a1(3) As String
        ReDim a1(3) : a1(0) = "480" : a1(1) = "915" : a1(2) = "62" : a1(3) = "37" '三洄拒斝单式
        Dim b(4) As String
        ReDim b(4) : b(0) = "05" : b(1) = "61" : b(2) = "47" : b(3) = "38" : b(4) = "92" '任选二码复式 
        Dim c(4) As Integer
        Dim c1(4) As Integer

        Dim str_1 As String = "213898794329672445645445464454974216789931543594564359278231468791"
        Dim str_2 As String = "668912487894568895624943646716864123537497421457446746449697894647"
        Dim str_v As String = "", str_c As String = ""
        Dim Sz_3 As String = "", Sz_2 As String = ""
        '          1         2         3         4         5         6         7         8         9         0
        '123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789
        For Ikr = 1 To str.Length
            For Jkr = 1 To str_1.Length
                If Jkr > Ikr Then str_v = str_v + Mid(str, Ikr, 1) + Mid(str_1, Jkr, 1)
            Next
            For Jkr_2 = 1 To str_2.Length
                If Jkr_2 > Ikr Then str_c = str_c + Mid(str_2, Jkr_2, 1) + Mid(str, Ikr, 1)
            Next
        Next

        For Ikr = 9 To 18
            kr += Val(Mid(str_v, Ikr, 1))
        Next
        For Ikr = 21 To 36
            kr_2 += Val(Mid(str_v, Ikr, 1))
        Next
        kr = kr Mod 2
        kr_2 = kr_2 Mod 2
        For Ikr = 1 To 16
            c(0) += Val(Mid(str_v, Ikr, 1))
        Next
        For Ikr = 6 To 27
            c(1) += Val(Mid(str_v, Ikr, 1))
        Next
        For Ikr = 17 To 29
            c(2) += Val(Mid(str_v, Ikr, 1))
        Next
        For Ikr = 28 To 39
            c(3) += Val(Mid(str_v, Ikr, 1))
        Next
        For Ikr = 32 To 49
            c(4) += Val(Mid(str_v, Ikr, 1))
        Next

        For Ikr = 3 To 18
            c1(0) += Val(Mid(str_c, Ikr, 1))
        Next
        For Ikr = 8 To 31
            c1(1) += Val(Mid(str_c, Ikr, 1))
        Next
        For Ikr = 19 To 58
            c1(2) += Val(Mid(str_c, Ikr, 1))
        Next
        For Ikr = 28 To 47
            c1(3) += Val(Mid(str_c, Ikr, 1))
        Next
        For Ikr = 6 To 53
            c1(4) += Val(Mid(str_c, Ikr, 1))
        Next

        If ge = 12 Then
            c(0) = c(0) Mod 4
            For Ikr = 1 To 2
                c(Ikr) = c(Ikr) Mod 3
            Next
            For Ikr = 0 To 2
                Sz_3 += Mid(a(Ikr), c(Ikr) + 1, 1)
            Next

            For Ikr = 0 To 1
                c1(Ikr) = c1(Ikr) Mod 3
                Sz_2 += Mid(a1(Ikr), c1(Ikr) + 1, 1)
            Next
            For Ikr = 2 To 2
                c1(Ikr) = c1(Ikr) Mod 2
                Sz_2 += Mid(a1(Ikr), c1(Ikr) + 1, 1)
            Next
            Sz_3 = KFun.F_Sort_Delkr(Sz_3, akill, 3, kr)
            Sz_2 = KFun.F_Sort_Delkr(Sz_2, akill, 4, kr_2)
        ElseIf ge = 20 Then
            For Ikr = 0 To 1
                c(Ikr) = c(Ikr) Mod 3
            Next
            For Ikr = 2 To 3
                c(Ikr) = c(Ikr) Mod 2
            Next
            For Ikr = 0 To 3
                Sz_3 += Mid(a1(Ikr), c(Ikr) + 1, 1)
            Next

            For Ikr = 0 To 4
                c1(Ikr) = c1(Ikr) Mod 2
                Sz_2 += Mid(b(Ikr), c1(Ikr) + 1, 1)
            Next
            Sz_3 = KFun.F_Sort_Delkr(Sz_3, akill, 4, kr)
            Sz_2 = KFun.F_Sort_Delkr(Sz_2, akill, 5, kr_2)
        End If

        Sz_3 = Sz_3 + "-" + Sz_2
        Return (Trim(Sz_3))
    End Function
End Class
