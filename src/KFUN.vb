' Shared helpers for analysing lottery draw digits: conversions and set operations on digit
' strings, numeric indicators computed from one draw or from a draw and its predecessor,
' three-level buckets that combine into codes 0 to 8, bulk state changes for WinForms controls,
' duplicate-row removal, and fixed lookup tables. Most indicator functions take kd, where 1 reads
' two-digit numbers at positions 1, 4, 7 (a layout like "03 11 27") and 2 reads each character as
' one digit. Digits are parsed with Mid and Val, so a non-digit character reads as 0. The lookup
' tables are parallel arrays that share an index range: the eleven-entry tables use 0 to 10, the
' twelve names use 0 to 11, and the seven address and pattern lists use 0 to 6. The class holds no
' fields, so its members share no state and can be called in any order.
Imports System.Math

''杀号选号函数模块
''0123456789 
Public Class KFUN
    ''''软件序列号
    Shared Function F_SN()
        ' No return type is declared, so the constant 5 comes back boxed as Object.
        F_SN = 5
    End Function

#Region "数据声明"
    ''' <summary>
    ''' One of several eleven-entry string tables indexed 0 to 10, the same range as F_softFullName,
    ''' F_softIco and F_softVesionUpName, so one index picks matching entries across them. Each call
    ''' builds a new array, so a caller may change its copy freely.
    ''' </summary>
    Shared Function F_H_strd()
        Dim s(10) As String
        s(0) = "KTZZ"
        s(1) = "TYUI"
        s(2) = "LINE"
        s(3) = "TYUI"
        s(4) = "KDPL"
        s(5) = "KSLR"
        s(6) = "NSAO"
        s(7) = "MSCW"
        s(8) = "TJWP"
        s(9) = "LMCP"
        s(10) = "XJOK"
        F_H_strd = s
    End Function

    Shared Function F_H_strH()
        Dim s(10) As String
        s(0) = "ZHB"
        s(1) = "KTD"
        s(2) = "KLIN"
        s(3) = "PK3S"
        s(4) = "KDP"
        s(5) = "MYN"
        s(6) = "ONE"
        s(7) = "SSC"
        s(8) = "YTU"
        s(9) = "LMK"
        s(10) = "XJC"
        F_H_strH = s
    End Function

    Shared Function F_H_stroneky()
        Dim s(10) As String
        s(0) = "ktzznxp"
        s(1) = "Threed"
        s(2) = "lines"
        s(3) = "newp3s"
        s(4) = "kdplines"
        s(5) = "calrofen2009s"
        s(6) = "knewall"
        s(7) = "kmysscok"
        s(8) = "kuresctj"
        s(9) = "ksxsdglm"
        s(10) = "kheyyrxj"
        F_H_stroneky = s
    End Function

    ''' <summary>
    ''' F_H_strONE, F_H_strTWO, F_H_strTHR and F_H_strFOR form four parallel sets read with the same
    ''' 0 to 10 index as the other tables.
    ''' </summary>
    Shared Function F_H_strONE()
        Dim s(10) As String
        s(0) = "swiwqioh"
        s(1) = "ktdt"
        s(2) = "niusq"
        s(3) = "niusqp"
        s(4) = "kdpa"
        s(5) = "ksslwp"
        s(6) = "sscallq"
        s(7) = "ssckeysq"
        s(8) = "tjvbfhsfq"
        s(9) = "lmghgfiwq"
        s(10) = "xjdjtywgq"
        F_H_strONE = s
    End Function

    Shared Function F_H_strTWO()
        Dim s(10) As String
        s(0) = "swiwqioj"
        s(1) = "ktdy"
        s(2) = "niusw"
        s(3) = "niusws"
        s(4) = "kdpb"
        s(5) = "ksslwl"
        s(6) = "sscalle"
        s(7) = "ssckeyse"
        s(8) = "tjvbfhsfe"
        s(9) = "lmghgfiwe"
        s(10) = "xjdjtywge"
        F_H_strTWO = s
    End Function

    Shared Function F_H_strTHR()
        Dim s(10) As String
        s(0) = "swiwqiok"
        s(1) = "ktdu"
        s(2) = "niuse"
        s(3) = "niusey"
        s(4) = "kdpc"
        s(5) = "ksslwm"
        s(6) = "sscallt"
        s(7) = "ssckeyst"
        s(8) = "tjvbfhsft"
        s(9) = "lmghgfiwt"
        s(10) = "xjdjtywgt"
        F_H_strTHR = s
    End Function

    Shared Function F_H_strFOR()
        Dim s(10) As String
        s(0) = "swiwqiol"
        s(1) = "ktdi"
        s(2) = "linesb"
        s(3) = "niusrh"
        s(4) = "kdpd"
        s(5) = "ksslwn"
        s(6) = "sscallu"
        s(7) = "ssckeysu"
        s(8) = "tjvbfhsfu"
        s(9) = "lmghgfiwu"
        s(10) = "xjdjtywgu"
        F_H_strFOR = s
    End Function

    ''' <summary>
    ''' F_H_sONE through F_H_sFOR are a second group of four parallel eleven-entry tables with the
    ''' same index range.
    ''' </summary>
    Shared Function F_H_sONE()
        Dim s(10) As String
        s(0) = "ktznx"
        s(1) = "kthreedt"
        s(2) = "linesx"
        s(3) = "linesxp"
        s(4) = "kdp001"
        s(5) = "rsslw"
        s(6) = "ksalla"
        s(7) = "ktznxa"
        s(8) = "hjafta"
        s(9) = "lmgjwa"
        s(10) = "xjsaga"
        F_H_sONE = s
    End Function

    Shared Function F_H_sTWO()
        Dim s(10) As String
        s(0) = "ktznc"
        s(1) = "kthreedy"
        s(2) = "linesc"
        s(3) = "linesxck"
        s(4) = "kdp002"
        s(5) = "rssld"
        s(6) = "ksallb"
        s(7) = "ktznxb"
        s(8) = "hjaftb"
        s(9) = "lmgjwb"
        s(10) = "xjsagb"
        F_H_sTWO = s
    End Function

    Shared Function F_H_sTHR()
        Dim s(10) As String
        s(0) = "ktznv"
        s(1) = "kthreedu"
        s(2) = "linesv"
        s(3) = "linesv3"
        s(4) = "kdp003"
        s(5) = "rsslv"
        s(6) = "ksallc"
        s(7) = "ktznxc"
        s(8) = "hjaftc"
        s(9) = "lmgjwc"
        s(10) = "xjsagc"
        F_H_sTHR = s
    End Function

    Shared Function F_H_sFOR()
        Dim s(10) As String
        s(0) = "ktznb"
        s(1) = "kthreedi"
        s(2) = "linesb"
        s(3) = "linesbs"
        s(4) = "kdp004"
        s(5) = "rsslg"
        s(6) = "ksalld"
        s(7) = "ktznxd"
        s(8) = "hjaftd"
        s(9) = "lmgjwd"
        s(10) = "xjsagd"
        F_H_sFOR = s
    End Function
    Shared Function F_H_sKone()
        Dim s(10) As String
        s(0) = "kttznsetting"
        s(1) = "kthreed"
        s(2) = "lines"
        s(3) = "newplines"
        s(4) = "kdpsetting"
        s(5) = "ksslrsting"
        s(6) = "ksscsallsetting"
        s(7) = "ksscgjsetting"
        s(8) = "ktjscsets"
        s(9) = "klmsscsetting"
        s(10) = "kxjsscsetting"
        F_H_sKone = s
    End Function

    Shared Function F_H_sKEYNUM()
        Dim s(10) As String
        s(0) = "tzinoums"
        s(1) = "ktdrsed"
        s(2) = "tzlines"
        s(3) = "knewp3s"
        s(4) = "kdp2009s"
        s(5) = "ksslgoods"
        s(6) = "ksscalye"
        s(7) = "ksscye"
        s(8) = "ktjscy"
        s(9) = "klmksjf"
        s(10) = "kxjsgset"
        F_H_sKEYNUM = s
    End Function

    Shared Function F_H_sKEYV()
        Dim s(10) As String
        s(0) = "ktzznsuig"
        s(1) = "ktding"
        s(2) = "tclinesniu"
        s(3) = "tclinesniu"
        s(4) = "kdptemps"
        s(5) = "ksslkiup"
        s(6) = "ksscallo"
        s(7) = "ksscseven"
        s(8) = "ktjscospng"
        s(9) = "klmshehhu"
        s(10) = "kxjdfhfgh"
        F_H_sKEYV = s
    End Function
#End Region

#Region "基础函数"

    '素数求余
    Shared Function F_zh_str(ByVal s As String) As Object
        ' Val reads the leading numeric part of s, so "7a" gives 7 and text with no leading number
        ' gives 0. Assigning the Double to an Integer rounds any fraction.
        Dim i, c, m As Integer
        m = Val(s)
        c = 0
        ' 1 and 2 are handled first because the trial-division loop below needs m above 2 to run;
        ' 1 is treated as prime here.
        If m = 1 Or m = 2 Then
            F_zh_str = 1
        ElseIf m = 0 Then
            F_zh_str = 0
        Else
            If m > 2 Then

                ' Trial division counts every divisor between 2 and m - 1 rather than stopping at
                ' the first, so the cost grows with m. For m = 9 the loop finds 3 and c becomes 1;
                ' for m = 7 it finds none.
                For i = 2 To m - 1

                    If m Mod i = 0 Then
                        c += 1

                    End If
                Next

            End If
            ' A negative m skips the loop, leaves c at 0 and so also yields 1.
            If c = 0 Then
                F_zh_str = 1
            Else
                F_zh_str = 0
            End If
        End If

    End Function

    '素数求余
    Shared Function F_zh_int(ByVal s As Integer) As Object
        ' Same prime test on an Integer with no parsing. F_StrXT calls it per digit, which gives 1
        ' for 1, 2, 3, 5 and 7, and 0 for 0, 4, 6, 8 and 9.
        Dim i, c As Integer
        c = 0
        If s = 1 Or s = 2 Then
            F_zh_int = 1
        ElseIf s = 0 Then
            F_zh_int = 0
        Else
            If s > 2 Then
                For i = 2 To s - 1
                    If s Mod i = 0 Then
                        c += 1

                    End If
                Next

            End If
            If c = 0 Then
                F_zh_int = 1
            Else
                F_zh_int = 0
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the distinct values of str in ascending order using a presence array. With lot 1 it
    ''' reads two-digit fields at positions 1, 4, 7 and returns them zero-padded and
    ''' space-separated, so "12 03 12" gives "03 12". With lot 2 it reads single digits and joins
    ''' them, so "5532" gives "235". Any other lot keeps num and len at 1 and sizes arr to a single
    ''' slot.
    ''' </summary>
    Shared Function F_sortstr(ByVal str As String, ByVal lot As Integer) As Object
        Dim i As Integer
        Dim numstart As Integer = 0
        Dim num As Integer = 1
        Dim len As Integer = 1
        len = 1
        If lot = 1 Then
            numstart = 35
            num = 3
            len = 2
        ElseIf lot = 2 Then
            numstart = 9
        End If

        ' Dim arr(numstart) makes indices 0 to numstart, so 0 to 35 for lot 1 and 0 to 9 for lot
        ' 2; every value read must fall in that range.
        Dim arr(numstart) As Integer

        Dim median As String = ""
        Dim lenghtpd As Integer
        lenghtpd = str.Length
        i = 1

        Do While i <= lenghtpd


            Dim x As Integer
            x = Val(Mid(str, i, len))

            ' A repeated value sets the same flag again, which is what removes duplicates.
            arr(x) = 1
            i += num
        Loop
        i = 0
        Do While i <= arr.Length - 1
            If arr(i) = 1 Then

                If lot = 1 Then
                    ' "#00" pads each value to two digits, and the trailing space after each one
                    ' is stripped by the final Trim.
                    median += i.ToString("#00") & " "
                ElseIf lot = 2 Then
                    median += i.ToString
                End If
            End If


            i += 1

        Loop


        F_sortstr = Trim(median)
    End Function

    ''' <summary>
    ''' Uses the same presence-array approach for single digits only. When just one distinct digit
    ''' is present it is doubled, so "555" gives "55", while "5532" gives "235".
    ''' </summary>
    Shared Function F_sortstr_num(ByVal str As String) As Object '分析9位数中存在哪些号
        Dim lenghtpd As Integer
        Dim arr(9) As Integer
        Dim median As String = ""
        lenghtpd = str.Length
        Dim i As Integer
        i = 1
        Do While i <= lenghtpd
            Dim x As Integer
            x = Val(Mid(str, i, 1))

            arr(x) = 1
            i += 1
        Loop
        i = 0
        Do While i <= arr.Length - 1
            If arr(i) = 1 Then
                median += i.ToString
            End If
            i += 1
        Loop
        If median.Length = 1 Then
            median += median
        End If

        F_sortstr_num = median
    End Function
    ''' <summary>
    ''' Sorts the characters of s by bubble sort and keeps duplicates, so "5325" gives "2355".
    ''' Strings shorter than two characters come back unchanged. Characters are compared as strings,
    ''' which for digits matches numeric order.
    ''' </summary>
    Shared Function F_SortStr_Ndel(ByVal s As String) As Object

        If s.Length < 2 Then
            F_SortStr_Ndel = s
        Else
            Dim i, j As Integer
            Dim t As String = ""
            Dim sz As String = ""
            Dim h(s.Length - 1) As String
            Dim ti As Boolean
            For i = 1 To s.Length
                h(i - 1) = Mid(s, i, 1)

            Next

            For i = 0 To h.Length - 1
                ti = False
                ' Each pass walks from the end toward the front and carries the smallest remaining
                ' character forward. A pass with no swap means the array is already sorted, so the
                ' loop exits early.
                For j = h.Length - 2 To 0 Step -1
                    If h(j + 1) < h(j) Then
                        t = h(j + 1)
                        h(j + 1) = h(j)
                        h(j) = t
                        ti = True
                    End If
                Next
                If Not ti Then
                    Exit For
                End If
            Next
            For i = 0 To h.Length - 1
                sz += h(i)

            Next
            F_SortStr_Ndel = sz

        End If

    End Function

    ''' <summary>
    ''' Sorts R ascending in place with the same backward bubble pass. The array object is shared
    ''' with the caller, so the caller sees the sorted order. An empty array skips the loops.
    ''' </summary>
    Shared Sub S_Sort_dataDX(ByVal R() As Integer)
        If R.Length = 1 Then Exit Sub
        Dim i, j, t As Integer
        Dim tk As Boolean
        For i = 0 To R.Length - 1
            tk = False
            For j = R.Length - 2 To 0 Step -1
                If R(j + 1) < R(j) Then
                    t = R(j + 1)
                    R(j + 1) = R(j)
                    R(j) = t
                    tk = True
                End If
            Next
            If Not tk Then Exit For
        Next

    End Sub

    ''' <summary>
    ''' Maps each digit of str to one category character chosen by skd. The parity key gives x Mod
    ''' 2; the two-way size key gives 1 for 5 to 9; the prime key uses F_zh_int; the "012" key gives
    ''' x Mod 3; the three-way key gives 0 for 0 to 2, 1 for 3 to 6 and 2 for 7 to 9. For "507" with
    ''' "012" the result is "201". An unrecognised skd yields an empty string.
    ''' </summary>
    Shared Function F_StrXT(ByVal str As String, ByVal skd As String) As Object
        Dim h, i As Integer
        Dim ss As String = ""
        h = str.Length
        For i = 1 To h


            Dim x As Integer
            x = Val(Mid(str, i, 1))
            If skd = "奇偶" Then
                ss += (x Mod 2).ToString
            ElseIf skd = "大小" Then
                If x > 4 Then
                    ss += "1"
                Else
                    ss += "0"
                End If
            ElseIf skd = "质合" Then
                ss += F_zh_int(x).ToString
            ElseIf skd = "012" Then
                ss += (x Mod 3).ToString
            ElseIf skd = "大中小" Then
                If x > 6 Then
                    ss += "2"
                ElseIf x < 3 Then
                    ss += "0"
                Else
                    ss += "1"
                End If
            End If

        Next


        F_StrXT = ss
    End Function

    ''' <summary>
    ''' Starts from the digits of str, removes those in ks, then pads with unused digits until s
    ''' digits are marked. It takes the largest unused digits first when y is 0 and the smallest
    ''' first otherwise. Example: str "13", ks "9", s 4, y 0 marks 1 and 3, blocks 9, needs z = 2
    ''' more, takes 8 and 7, and returns "1378".
    ''' </summary>
    Shared Function F_Sort_Delkr(ByVal str As String, ByVal ks As String, ByVal s As Integer, ByVal y As Integer) As Object
        Dim arr(9) As Integer
        Dim h, i, j, x, z As Integer
        Dim ss As String = ""
        h = str.Length
        For i = 1 To h


            arr(Val(Mid(str, i, 1))) = 1
        Next

        h = ks.Length
        For i = 1 To h

            ' Marking excluded digits as 2 overrides a 1 set above, so a digit found in both
            ' strings is dropped and is also never chosen as padding.
            arr(Val(Mid(ks, i, 1))) = 2
        Next
        j = 0
        For i = 0 To 9
            If arr(i) = 1 Then
                j += 1
            End If
        Next
        ' When str already holds s or more digits, z is not positive and nothing is added; the
        ' result is not trimmed down to s.
        z = s - j
        i = 0
        If z > 0 Then
            If y = 0 Then
                For i = 9 To 0 Step -1
                    If arr(i) = 0 Then
                        x += 1
                        ' x counts free digits in scan order, and only the first z of them are
                        ' marked.
                        If x <= z Then
                            arr(i) = 1
                        End If
                    End If
                Next
            Else
                For i = 0 To 9
                    If arr(i) = 0 Then
                        x += 1
                        If x <= z Then
                            arr(i) = 1
                        End If
                    End If
                Next
            End If

        End If

        For i = 0 To arr.Length - 1
            If arr(i) = 1 Then
                ss += i.ToString
            End If
        Next
        F_Sort_Delkr = ss

    End Function


    ''' <summary>
    ''' Returns the smallest distinct digit when str has one or two distinct digits, and the second
    ''' smallest when it has three or more. For "739" the sorted set is 3, 7, 9, so the result is 7;
    ''' for "55" it is 5. An empty str finds no digit and returns 0.
    ''' </summary>
    Shared Function F_modnum(ByVal str As String) As Object
        Dim ytt As Integer
        Dim y As Integer = 0
        Dim j As Integer = 0
        Dim z As Integer = 0
        ' F_sortstr with lot 2 collapses str to its distinct digits in order, so the presence
        ' array below sees each digit once.
        str = F_sortstr(str, 2)
        Dim arr(9) As Integer
        Dim h, i As Integer

        h = str.Length
        For i = 1 To h


            Dim x As Integer
            x = Val(Mid(str, i, 1))
            arr(x) = 1
        Next

        For i = 0 To arr.Length - 1
            If arr(i) = 1 Then
                j += 1
            End If
        Next
        For i = 0 To arr.Length - 1
            ' j is fixed before this loop, so the same branch runs on every pass; z counts the
            ' present digits met so far, scanning up from 0.
            If j < 3 Then


                If arr(i) = 1 Then
                    z += 1
                End If
                If z = 1 Then
                    y = i
                    Exit For
                End If
            ElseIf j > 2 Then
                If arr(i) = 1 Then
                    z += 1
                End If
                If z = 2 Then
                    y = i
                    Exit For
                End If
            End If
        Next

        ytt = y
        F_modnum = ytt
    End Function

    ''' <summary>
    ''' Counts the distinct digits in str: "112" gives 2 and "123" gives 3.
    ''' </summary>
    Shared Function F_zx36(ByVal str As String) As Object
        Dim h, i, z, x As Integer
        Dim arr(9) As Integer
        z = 0
        h = str.Length
        For i = 1 To h


            x = Val(Mid(str, i, 1))
            arr(x) = 1
        Next


        For i = 0 To arr.Length - 1
            If arr(i) > 0 Then
                z += 1
            End If
        Next
        F_zx36 = z
    End Function

#End Region

#Region "计算函数"

    ''' <summary>
    ''' Computes 9 - max + min over the digits, which is the room left at both ends of the 0 to 9
    ''' range. "27" gives 9 - 7 + 2 = 4. An empty string keeps the sentinels -1 and 100 and yields
    ''' 110.
    ''' </summary>
    Shared Function F_bianju(ByVal str As String) As Object
        Dim i, z, x, j As Integer
        j = 0
        z = -1
        x = 100
        For i = 1 To str.Length

            If Val(Mid(str, i, 1)) > z Then

                z = Val(Mid(str, i, 1))
            End If
            If Val(Mid(str, i, 1)) < x Then

                x = Val(Mid(str, i, 1))
            End If


        Next
        j = 9 - z + x
        F_bianju = j
    End Function

    ''' <summary>
    ''' Returns max minus min of the numbers read in the kd layout. "05 12 33" with kd 1 gives 33 -
    ''' 5 = 28, and "385" with kd 2 gives 5. Any kd other than 1 keeps the single-digit settings.
    ''' With no numbers the sentinels give -101.
    ''' </summary>
    Shared Function F_Kuadu(ByVal str As String, ByVal kd As Integer) As Object
        Dim i, z, x, num, j, flg, pk As Integer
        num = 1
        j = 0
        flg = 1
        z = -1
        x = 100
        If kd = 1 Then
            num = 3
            flg = 2
        ElseIf kd = 2 Then
            num = 1
            flg = 1

        End If
        For i = 1 To str.Length Step num

            pk = Val(Mid(str, i, flg))
            If pk < z Then

            Else
                z = pk
            End If
            If pk > x Then

            Else
                x = pk
            End If


        Next
        j = z - x
        F_Kuadu = j
    End Function

    ''' <summary>
    ''' Counts the distinct absolute differences over all pairs of positions; equal values at
    ''' different positions add the difference 0. With kd 2, "135" yields differences 2 and 4, so
    ''' the result is 2. With kd 1 the count is reduced by num - 1, so num should be the number of
    ''' fields: "01 02 04" with num 3 gives differences 1, 2 and 3, so 3 - 2 = 1. arr covers
    ''' differences 0 to 34.
    ''' </summary>
    Shared Function F_AC(ByVal str As String, ByVal kd As Integer, Optional num As Integer = 5) As Object
        Dim pk, ytt, i, j, mts As Integer
        pk = 1

        Dim z As Integer = 0
        Dim x As Integer = 0

        If kd = 1 Then
            pk = 3
            z = 2
        ElseIf kd = 2 Then
            pk = 1
            z = 1

        End If
        Dim arr(34) As Integer
        For i = 1 To str.Length Step pk
            For j = 1 To str.Length Step pk

                If Not i = j Then
                    mts = Abs(Val(Mid(str, i, z)) - Val(Mid(str, j, z)))

                    arr(mts) = 1
                End If

            Next
        Next
        For i = 0 To arr.Length - 1
            If arr(i) = 1 Then
                x += 1
            End If
        Next
        If kd = 1 Then
            x -= num - 1
        End If
        ytt = x
        F_AC = ytt
    End Function

    ''' <summary>
    ''' Counts distinct differences over the first five characters read as digits, taking each pair
    ''' once (j &lt; i) with no adjustment. "12345" gives differences 1 to 4, so 4, and "11111"
    ''' gives only 0, so 1.
    ''' </summary>
    Shared Function F_AC_5x(ByVal str As String) As Object
        Dim ytt As Integer
        Dim x As Integer = 0
        Dim i, j As Integer

        Dim arr(9) As Integer
        For j = 1 To 4
            For i = 2 To 5
                If i > j Then
                    Dim h As Integer
                    h = Abs(Val(Mid(str, i, 1)) - Val(Mid(str, j, 1)))
                    arr(h) = 1

                End If
            Next

        Next
        For i = 0 To 9
            If arr(i) = 1 Then
                x += 1
            End If
        Next
        ytt = x
        F_AC_5x = ytt
    End Function

    ''' <summary>
    ''' Finds, for each number, the distance to its nearest other number, then returns the largest
    ''' of those nearest distances. "159" gives nearest distances 4, 4 and 4, so 4; "115" gives 0, 0
    ''' and 4, so 4. A single number has no partner, keeps the start value 100 and returns 100.
    ''' </summary>
    Shared Function F_scatter(ByVal str As String, ByVal kd As Integer) As Object
        Dim i, j, pk, ytt, x, flg, n1, num As Integer
        num = 1
        flg = 0
        n1 = 0
        x = 0
        ytt = -1
        If kd = 1 Then
            num = 3
            flg = 2
        ElseIf kd = 2 Then
            num = 1
            flg = 1

        End If
        ' The first pass only counts the numbers, so arr can be sized to one slot for each.
        For i = 1 To str.Length Step num
            n1 += 1
        Next
        Dim arr(n1 - 1) As Integer
        For i = 0 To arr.Length - 1
            arr(i) = 100
        Next
        n1 = 0
        For i = 1 To str.Length Step num
            n1 += 1
            For j = 1 To str.Length Step num
                If Not i = j Then
                    pk = Abs(Val(Mid(str, i, flg)) - Val(Mid(str, j, flg)))
                    If pk <= arr(n1 - 1) Then
                        arr(n1 - 1) = pk
                    End If

                End If


            Next
        Next
        For i = 0 To arr.Length - 1
            If arr(i) >= ytt Then
                ytt = arr(i)
            End If
        Next
        F_scatter = ytt
    End Function

    ''' <summary>
    ''' Works like F_scatter, but each number of tstr is measured against every number of ystr. The
    ''' result is the largest, over tstr, of the smallest distance to ystr: tstr "28" against ystr
    ''' "27" gives 0 and 1, so 1. An empty ystr leaves 100 in every slot.
    ''' </summary>
    Shared Function F_slant(ByVal tstr As String, ByVal ystr As String, ByVal kd As Integer) As Object
        Dim i, j, ta, tb, ytt, x, flg, n1, num As Integer
        num = 1
        flg = 0
        n1 = 0
        x = 0
        ytt = -1
        If kd = 1 Then
            num = 3
            flg = 2
        ElseIf kd = 2 Then
            num = 1
            flg = 1

        End If
        For i = 1 To tstr.Length Step num
            n1 += 1
        Next
        Dim arr(n1 - 1) As Integer
        For i = 0 To arr.Length - 1
            arr(i) = 100
        Next
        n1 = 0
        For i = 1 To tstr.Length Step num
            n1 += 1
            ta = Val(Mid(tstr, i, flg))
            For j = 1 To ystr.Length Step num
                tb = Val(Mid(ystr, j, flg))
                ' Not (d > current) keeps the minimum and is equivalent to d <= current.
                If Not Abs(ta - tb) > arr(n1 - 1) Then
                    arr(n1 - 1) = Abs(ta - tb)
                End If
            Next
        Next
        For i = 0 To arr.Length - 1
            If arr(i) >= ytt Then
                ytt = arr(i)
            End If
        Next
        F_slant = ytt
    End Function

    ''' <summary>
    ''' With kd 1 it sums next - previous - 1 over consecutive fields, which telescopes to last -
    ''' first - (count - 1): "03 07 12" gives 3 + 4 = 7. With kd 2 it sums the absolute steps
    ''' between adjacent digits: "385" gives 5 + 3 = 8. Any other kd leaves a at 0.
    ''' </summary>
    Shared Function F_jianqu(ByVal str As String, ByVal s As Integer, ByVal kd As Integer) As Object
        Dim pk, ytt, i, j, a, flg As Integer
        pk = 1
        flg = 0

        a = 0
        j = 0

        If kd = 1 Then
            pk = 3
            flg = 2
        ElseIf kd = 2 Then
            pk = 1
            flg = 1

        End If
        For i = 1 To str.Length Step pk
            j += 1
        Next
        Dim arr(j - 1) As Integer
        j = 0
        For i = 1 To str.Length Step pk
            j += 1
            ytt = Val(Mid(str, i, flg))
            arr(j - 1) = ytt

        Next
        If kd = 1 Then
            For i = 0 To arr.Length - 2
                a = a + (arr(i + 1) - arr(i) - 1)
            Next
        ElseIf kd = 2 Then
            For i = 0 To arr.Length - 2
                a = a + Abs(arr(i + 1) - arr(i))
            Next
        End If
        ' s = 1 keeps only the last digit through a - Int(a / 10) * 10. Int rounds down, so a
        ' negative kd 1 total such as -3 becomes 7.
        If s = 1 Then
            a = a - Int(a / 10) * 10
        End If
        F_jianqu = a


    End Function

    ''' <summary>
    ''' Computes a weighted sum of digits, each multiplied by its 1-based order. With kd 1 the loop
    ''' starts at position 2 and steps by 3, reading the units digit of each two-digit field, so "05
    ''' 12" reads 5 and 2. With kd 2 it reads every digit, so "123" gives 1 + 4 + 9 = 14, and s = 1
    ''' reduces that to its last digit, 4.
    ''' </summary>
    Shared Function F_WeiWeijihe(ByVal str As String, ByVal s As Integer, ByVal kd As Integer) As Object
        Dim ytt, i, j, a, b, flg As Integer
        j = 1

        a = 0
        b = 0
        flg = 0
        ytt = 0
        If kd = 1 Then
            flg = 2
            j = 3
        ElseIf kd = 2 Then
            j = 1
            flg = 1

        End If
        For i = flg To str.Length Step j
            b += 1
            ytt = Val(Mid(str, i, 1))
            a = a + ytt * b

        Next
        If s = 1 Then
            a = a - Int(a / 10) * 10
        End If
        F_WeiWeijihe = a

    End Function


#End Region

    ''' <summary>
    ''' Sets Checked on r(start) through r(length), where length is an inclusive end index rather
    ''' than a count; 1000 is the sentinel for each and means index 0 or the last index. Mode 0
    ''' clears every box in range. Mode 1 checks only boxes that are both enabled and visible, and
    ''' mode 2 inverts those same boxes. Any other mode, including the default 10, changes nothing.
    ''' Example: start 2 and length 4 touch r(2), r(3) and r(4).
    ''' </summary>
    Shared Sub S_ComSet_Chk(ByVal r() As CheckBox, Optional ByVal i As Integer = 10, Optional ByVal start As Integer = 1000, Optional ByVal length As Integer = 1000) '设置复选框

        Dim a, z, z1 As Integer
        If start <> 1000 Then
            z = start
        Else
            z = 0
        End If
        If length <> 1000 Then
            z1 = length
        Else
            z1 = r.Length - 1
        End If

        For a = z To z1

            If i = 0 Then
                r(a).Checked = False
            ElseIf i = 1 Then
                If r(a).Enabled And r(a).Visible Then
                    r(a).Checked = True
                End If
            ElseIf i = 2 Then
                '取反

                If r(a).Enabled And r(a).Visible Then

                    If r(a).Checked Then
                        r(a).Checked = False
                    ElseIf r(a).Checked = False Then
                        r(a).Checked = True

                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Follows the same range and mode rules as S_ComSet_Chk, but modes 1 and 2 require only
    ''' Enabled, not Visible. Mode 0 sets Checked to False and mode 1 sets it to True.
    ''' </summary>
    Shared Sub S_ComSet_Rad(ByVal r() As RadioButton, Optional ByVal i As Integer = 10, Optional ByVal start As Integer = 1000, Optional ByVal length As Integer = 1000)  '设置 单选按钮 0 全部选择  1 全部取消 2 全部反选
        Dim a, z, z1 As Integer
        If start <> 1000 Then
            z = start
        Else
            z = 0
        End If
        If length <> 1000 Then
            z1 = length
        Else
            z1 = r.Length - 1
        End If

        For a = z To z1

            If i = 0 Then
                r(a).Checked = False
            ElseIf i = 1 Then
                If r(a).Enabled Then
                    r(a).Checked = True
                End If
            ElseIf i = 2 Then
                '取反

                If r(a).Enabled Then

                    If r(a).Checked Then
                        r(a).Checked = False
                    ElseIf r(a).Checked = False Then
                        r(a).Checked = True

                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Uses BackColor as the selection state, with HotPink for selected and WhiteSmoke for
    ''' unselected, under the same range and mode rules; modes 1 and 2 require only Enabled. Mode 0
    ''' resets every button in range to WhiteSmoke. Mode 2 swaps only buttons whose colour is
    ''' exactly one of the two, so any other colour is left as it is.
    ''' </summary>
    Shared Sub S_ComSet_Btn(ByVal r() As Button, Optional ByVal i As Integer = 10, Optional ByVal start As Integer = 1000, Optional ByVal length As Integer = 1000)
        Dim a, z, z1 As Integer
        If start <> 1000 Then
            z = start
        Else
            z = 0
        End If
        If length <> 1000 Then
            z1 = length
        Else
            z1 = r.Length - 1
        End If

        For a = z To z1

            If i = 0 Then
                r(a).BackColor = Color.WhiteSmoke

            ElseIf i = 1 Then
                If r(a).Enabled Then
                    r(a).BackColor = Color.HotPink
                End If
            ElseIf i = 2 Then
                '取反

                If r(a).Enabled Then

                    If r(a).BackColor = Color.HotPink Then
                        r(a).BackColor = Color.WhiteSmoke
                    ElseIf r(a).BackColor = Color.WhiteSmoke Then
                        r(a).BackColor = Color.HotPink

                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' r holds controls as Object, so Checked and forecolor are resolved late-bound at run time and
    ''' each element must expose both. Checked items turn red and the others black. rc is enabled
    ''' while at least one item is checked; when none is checked it is disabled and also unchecked.
    ''' </summary>
    Shared Sub S_ComSet_ChkRC(ByVal r() As Object, ByVal rc As CheckBox)
        Dim i As Integer
        Dim c As Integer = 0
        For i = 0 To r.Length - 1
            If r(i).Checked = True Then
                c += 1
                r(i).forecolor = Color.Red
            Else
                r(i).forecolor = Color.Black
            End If


        Next
        If c > 0 Then
            rc.Enabled = True
        Else
            rc.Enabled = False
            rc.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Removes rows whose first column repeats. For each i from the bottom, the inner scan finds
    ''' the highest-index other row with the same text and removes it, so at most one copy goes per
    ''' step. Removing a row below i shifts the current row down to index i - 1, where the next step
    ''' checks it again, so further copies are caught: rows A, A, A end as a single A. With fewer
    ''' than two rows there is no work.
    ''' </summary>
    Shared Sub S_Delrepeat(ByVal Dtb As DataTable)
        If Dtb.Rows.Count < 2 Then Exit Sub


        For i As Integer = Dtb.Rows.Count - 1 To 0 Step -1

            Dim cs As Integer = 0
            Dim sj As Integer = 0
            Dim str As String = Dtb.Rows(i).Item(0)
            For j As Integer = Dtb.Rows.Count - 1 To 0 Step -1
                Dim str1 As String = Dtb.Rows(j).Item(0)
                If Not i = j And str = str1 Then
                    cs += 1
                    sj = j
                    Exit For

                End If
            Next

            If cs > 0 Then
                '删除
                Dtb.Rows.Remove(Dtb.Rows(sj))
            End If
        Next


    End Sub

    ''' <summary>
    ''' Applies the S_Delrepeat scheme to grid rows, comparing the joined key of columns 1 onward
    ''' instead of column 0. After removals, column 0 is rewritten as 1, 2, 3 and so on so the row
    ''' numbers stay continuous, and focus returns to the grid. With one column or fewer, the keys
    ''' are never compared and no row is removed.
    ''' </summary>
    Shared Sub S_Delrepeat_dgw(ByVal s As DataGridView)
        If s.Rows.Count < 2 Then Exit Sub
        For i As Integer = s.Rows.Count - 1 To 0 Step -1

            Dim cs As Integer = 0
            Dim sj As Integer = 0

            Dim str As String = ""
            Dim j1 As Integer

            ' The key joins columns 1 onward, each followed by "|", and leaves out column 0, which
            ' is renumbered below. A cell whose Value is Nothing adds "*|", so it matches a cell
            ' that holds "*".
            If s.ColumnCount > 1 Then

                For j1 = 1 To s.ColumnCount - 1
                    If s.Rows(i).Cells(j1).Value = Nothing Then
                        str += "*|"
                    Else
                        str &= s.Rows(i).Cells(j1).Value & "|"
                    End If

                Next
            End If


            ' The inner loop rebuilds the key of every candidate row, so each outer step costs
            ' rows times columns.
            For j As Integer = s.Rows.Count - 1 To 0 Step -1
                Dim str1 As String = ""

                If s.ColumnCount > 1 Then

                    For j2 As Integer = 1 To s.ColumnCount - 1
                        If s.Rows(j).Cells(j2).Value = Nothing Then
                            str1 += "*|"
                        Else
                            str1 &= s.Rows(j).Cells(j2).Value & "|"
                        End If

                    Next

                    If Not i = j And str = str1 Then
                        cs += 1
                        sj = j

                        Exit For

                    End If
                End If

            Next

            If cs > 0 Then
                '删除

                s.Rows.Remove(s.Rows(sj))
            End If
        Next
        If s.Rows.Count > 0 And s.ColumnCount > 1 Then
            For i As Integer = 0 To s.Rows.Count - 1
                s.Rows(i).Cells(0).Value = (i + 1).ToString
            Next
        End If
        s.Focus()

    End Sub

    ''' <summary>
    ''' Shows s below a fixed prefix in a modal message box with the critical icon and a fixed
    ''' caption, returning once the user closes it.
    ''' </summary>
    Shared Sub S_MsgA(ByVal s As String)
        MsgBox("提醒:" & vbCrLf & vbCrLf & s, MsgBoxStyle.Critical, "谨慎操作...")


    End Sub
    ''' <summary>
    ''' Shows a fixed exclamation-icon warning that the running copy is not licensed and that its
    ''' functions are limited.
    ''' </summary>
    Shared Sub S_Msg_regdeviant()
        MsgBox("发现您使用的是未正式授权的版本！" & vbCrLf & vbCrLf & "如果您已经得到授权,请仔细检查以下项目:" & vbCrLf & vbCrLf & "    1.是否插入了加密锁?" & vbCrLf & "    2.程序是否与加密锁配套?" & vbCrLf & vbCrLf & "○ 未授权版功能将受到限制!" & vbCrLf & vbCrLf & "● 如有必要,请联系作者获取技术支持!" _
            , MsgBoxStyle.Exclamation, "警告:未正式授权,功能受限...")
    End Sub

    ''' <summary>
    ''' Holds eleven display names at indices 0 to 10, parallel to the icon, key and text tables of
    ''' the same size. No return type is declared, so the array comes back as Object.
    ''' </summary>
    Shared Function F_softFullName()
        Dim arr(10) As String
        arr(0) = "大亨数字彩综合算号器"
        arr(1) = "大亨福彩3D高级算号器"
        arr(2) = "大亨数字排列高级算号器"
        arr(3) = "大亨排列三高级算号器"
        arr(4) = "大亨3D排列三高级算号器"
        arr(5) = "大亨时时乐高级算号器"
        arr(6) = "大亨时时彩高级算号器"
        arr(7) = "大亨重庆时时彩高级算号器"
        arr(8) = "大亨天津时时彩高级算号器"
        arr(9) = "大亨内蒙时时彩高级算号器"
        arr(10) = "大亨新疆时时彩高级算号器"
        F_softFullName = arr
    End Function


    ''' <summary>
    ''' Returns the position of str in the twelve-name list, which has the same order as
    ''' F_lotAbbrevia. A name that is not found also returns 0, so it cannot be told apart from the
    ''' first entry.
    ''' </summary>
    Shared Function F_reLotCode(ByVal str As String) As Object '由名称返回代码
        Dim i, j As Integer
        j = 0

        Dim key(11) As String
        key(0) = "福彩3D"
        key(1) = "排列三"
        key(2) = "排列五后3位"
        key(3) = "时时乐"
        key(4) = "重庆时时彩后3位"
        key(5) = "重庆时时彩前3位"
        key(6) = "天津时时彩后3位"
        key(7) = "天津时时彩前3位"
        key(8) = "内蒙时时彩后3位"
        key(9) = "内蒙时时彩前3位"
        key(10) = "新疆时时彩后3位"
        key(11) = "新疆时时彩前3位"
        For i = 0 To key.Length - 1
            If str = key(i) Then
                j = i
                Exit For
            End If

        Next

        F_reLotCode = j
    End Function

    ''' <summary>
    ''' Looks up the same list and then groups positions: 0 gives 0, 1 and 2 give 1, 3 gives 2, 4
    ''' and 5 give 3, 6 and 7 give 4, 8 and 9 give 5, and 10 and 11 give 6. The name at position 2
    ''' therefore gives 1, and an unknown name gives 0. Results fall in 0 to 6, the index range of
    ''' F_upDataUrl, F_timeUpUrl, F_matchReguler and F_dbQnum.
    ''' </summary>
    Shared Function F_reDataCode(ByVal str As String) As Object
        '由名称返回代码
        Dim i, j, h As Integer
        j = 0
        h = 0
        Dim key(11) As String
        key(0) = "福彩3D"
        key(1) = "排列三"
        key(2) = "排列五后3位"
        key(3) = "时时乐"
        key(4) = "重庆时时彩后3位"
        key(5) = "重庆时时彩前3位"
        key(6) = "天津时时彩后3位"
        key(7) = "天津时时彩前3位"
        key(8) = "内蒙时时彩后3位"
        key(9) = "内蒙时时彩前3位"
        key(10) = "新疆时时彩后3位"
        key(11) = "新疆时时彩前3位"
        For i = 0 To key.Length - 1
            If str = key(i) Then
                j = i
                Exit For
            End If

        Next
        If j > 0 And j < 3 Then
            h = 1
        ElseIf j = 3 Then
            h = 2
        ElseIf j > 3 And j < 6 Then
            h = 3
        ElseIf j > 5 And j < 8 Then
            h = 4
        ElseIf j > 7 And j < 10 Then
            h = 5
        ElseIf j > 9 Then
            h = 6
        Else
            h = 0
        End If

        F_reDataCode = h
    End Function

    ''' <summary>
    ''' Returns the twelve names used by the two lookups above, in the same order, so a position
    ''' from F_reLotCode indexes this array.
    ''' </summary>
    Shared Function F_lotAbbrevia()
        Dim key(11) As String
        key(0) = "福彩3D"
        key(1) = "排列三"
        key(2) = "排列五后3位"
        key(3) = "时时乐"
        key(4) = "重庆时时彩后3位"
        key(5) = "重庆时时彩前3位"
        key(6) = "天津时时彩后3位"
        key(7) = "天津时时彩前3位"
        key(8) = "内蒙时时彩后3位"
        key(9) = "内蒙时时彩前3位"
        key(10) = "新疆时时彩后3位"
        key(11) = "新疆时时彩前3位"

        F_lotAbbrevia = key


    End Function

    ''' <summary>
    ''' Loads eleven icons from the project resources into indices 0 to 10, parallel to
    ''' F_softFullName.
    ''' </summary>
    Shared Function F_softIco()
        Dim icoarr(10) As Icon
        icoarr(0) = My.Resources.ikillnum
        icoarr(1) = My.Resources.i3d
        icoarr(2) = My.Resources.ip3
        icoarr(3) = My.Resources.iline
        icoarr(4) = My.Resources.ikdp
        icoarr(5) = My.Resources.issl
        icoarr(6) = My.Resources.issc

        icoarr(7) = My.Resources.issccq
        icoarr(8) = My.Resources.issctj
        icoarr(9) = My.Resources.issclm
        icoarr(10) = My.Resources.isscxj
        F_softIco = icoarr
    End Function

    ''' <summary>
    ''' Holds eleven keys at indices 0 to 10, in the same order as F_softFullName.
    ''' </summary>
    Shared Function F_softVesionUpName()
        Dim key(10) As String
        key(0) = "klot"
        key(1) = "k3d"
        key(2) = "kp3"
        key(3) = "kline"
        key(4) = "kdp"
        key(5) = "calrofen"
        key(6) = "kssc"

        key(7) = "kssccq"
        key(8) = "kssctj"
        key(9) = "kssclm"
        key(10) = "ksscxj"

        F_softVesionUpName = key
    End Function

    ''' <summary>
    ''' Index 5 is never assigned, so that slot holds Nothing and a caller reading it gets no
    ''' string.
    ''' </summary>
    Shared Function F_windText()
        Dim key(10) As String
        key(0) = "killnumssl5205"
        key(1) = "killnumss2009k3ds"
        key(2) = "killnumsslkline"
        key(3) = "knewp3slinep3"
        key(4) = "kdp5205"

        key(6) = "knumsallsscones"
        key(7) = "killnumssl5205wsscyes"
        key(8) = "knumssscjxsjskfpoft"

        key(9) = "knmssggdyhadtsfdwtlm"

        key(10) = "knumsgesttwetgbxtexj"

        F_windText = key
    End Function

    ''' <summary>
    ''' Holds seven integers at indices 0 to 6, the same range as the address and pattern lists
    ''' below.
    ''' </summary>
    Shared Function F_dbQnum()
        Dim key(6) As Integer
        key(0) = 359
        key(1) = 359
        key(2) = 23
        key(3) = 120
        key(4) = 84
        key(5) = 73
        key(6) = 90
        F_dbQnum = key
    End Function

    ''' <summary>
    ''' Builds seven address strings and returns the one at index s; an s outside 0 to 6 makes the
    ''' List indexer throw ArgumentOutOfRangeException. The list is rebuilt on every call, so the
    ''' embedded years follow the current clock.
    ''' </summary>
    Shared Function F_upDataUrl(ByVal s As Integer) As Object
        Dim url As New List(Of String)
        ' Format with "yy" gives the two-digit year of the date one year back and of now. The
        ' first address places them after a literal "20" to form four-digit years, and the second
        ' uses them as they are.
        Dim s_url As String = Format(Now.AddYears(-1), "yy")
        Dim e_url As String = Format(Now, "yy")
        url.Add("http://trend.caipiao.163.com/x3d/?beginPeriod=20" & s_url & "001&endPeriod=20" & e_url & "359")
        url.Add("http://trend.caipiao.163.com/pl5/sum.html?beginPeriod=" & s_url & "001&endPeriod=" & e_url & "359")
        url.Add("http://www.ffcp.cn/zs/SCW98/SHSSLHEZ.html")
        url.Add("http://ssc.icaile.com/cqssc.php?op=hzkd5&num=j2")
        url.Add("http://ssc.icaile.com/tjssc.php?op=hzkd5&num=j2")
        url.Add("http://ssc.icaile.com/nmgssc.php?op=jb5&num=j2")
        url.Add("http://ssc.icaile.com/xjssc.php?op=hzkd5&num=j2")

        F_upDataUrl = url(s)
    End Function

    ''' <summary>
    ''' Has the same shape as F_upDataUrl, but every year part is the current year and several query
    ''' values differ.
    ''' </summary>
    Shared Function F_timeUpUrl(ByVal s As Integer) As Object
        Dim url As New List(Of String)
        Dim e_url As String = Format(Now, "yy")
        url.Add("http://trend.caipiao.163.com/x3d/?beginPeriod=20" & e_url & "001&endPeriod=20" & e_url & "358")
        url.Add("http://trend.caipiao.163.com/pl5/sum.html?beginPeriod=" & e_url & "001&endPeriod=" & e_url & "358")
        url.Add("http://www.ffcp.cn/zs/SCW98/SHSSLHEZ.html")
        url.Add("http://ssc.icaile.com/cqssc.php?op=hzkd5&num=30")
        url.Add("http://ssc.icaile.com/tjssc.php?op=hzkd5&num=30")
        url.Add("http://ssc.icaile.com/nmgssc.php?op=hzkd5&num=30")
        url.Add("http://ssc.icaile.com/xjssc.php?op=hzkd5&num=30")



        F_timeUpUrl = url(s)
    End Function

    ''' <summary>
    ''' Returns one of seven regular-expression patterns by the same 0 to 6 index. Each pattern
    ''' matches a fixed-width run of characters and digit groups: entry 0 is 17 characters, 7
    ''' digits, 14 characters, three digits separated by single whitespace characters, then 2
    ''' characters. Entries 3 to 6 are the same pattern.
    ''' </summary>
    Shared Function F_matchReguler(ByVal s As Integer) As Object '匹配规则
        Dim url As New List(Of String)
        url.Add(".{17}\d{7}.{14}(\d\s{1}){2}\d.{2}")
        url.Add(".{17}\d{5}.{14}(\d\s{1}){4}\d.{2}")
        url.Add(".{17}\d{10}.{23}\d{3}.{5}")
        url.Add(".{24}\d{11}.{5}")
        url.Add(".{24}\d{11}.{5}")
        url.Add(".{24}\d{11}.{5}")
        url.Add(".{24}\d{11}.{5}")
        F_matchReguler = url(s)
    End Function


#Region "五杯计算"

    ''' <summary>
    ''' Sums each digit's distance from 5 and buckets the total: below 8 gives 0, 8 to 17 gives 1,
    ''' and 18 or more gives 2. "12345" sums 4 + 3 + 2 + 1 + 0 = 10, so the result is 1.
    ''' </summary>
    Shared Function F_ToHeart(ByVal str As String) As Object
        Dim i As Integer

        Dim y As Integer = 0
        Dim a As Integer = 0
        For i = 1 To str.Length
            y += Math.Abs(Val(Mid(str, i, 1)) - 5)
        Next
        If y < 8 Then
            a = 0
        ElseIf y > 7 And y < 18 Then
            a = 1
        Else
            a = 2
        End If

        F_ToHeart = a
    End Function

    ''' <summary>
    ''' Adds the mirrored-pair distances |d1 - d5| and |d2 - d4| to the middle digit's distance from
    ''' 5. Below 4 gives 0, 4 to 14 gives 1, and 15 or more gives 2; "12345" gives 4 + 2 + 2 = 8, so
    ''' 1. Positions past the end of str read as 0.
    ''' </summary>
    Shared Function F_symmetry(ByVal str As String) As Object
        Dim y As Integer = 0
        Dim a As Integer = 0
        y = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 5, 1))) + Math.Abs(Val(Mid(str, 2, 1)) - Val(Mid(str, 4, 1))) + Math.Abs(Val(Mid(str, 3, 1)) - 5)
        If y < 4 Then
            a = 0
        ElseIf y > 3 And y < 15 Then
            a = 1
        Else
            a = 2

        End If
        F_symmetry = a
    End Function

    ''' <summary>
    ''' Adds the F_ToHeart total and the F_symmetry total before bucketing with its own thresholds:
    ''' below 14 gives 0, 14 to 31 gives 1, and 32 or more gives 2. "12345" gives 10 + 8 = 18, so 1.
    ''' </summary>
    Shared Function F_Polymerize(ByVal str As String) As Object
        Dim z, y, s As Integer
        Dim z1 As Integer = 0
        Dim y1 As Integer = 0
        s = 0
        y = 0

        For z = 1 To str.Length
            z1 += Math.Abs(Val(Mid(str, z, 1)) - 5)
        Next

        y1 = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 5, 1))) + Math.Abs(Val(Mid(str, 2, 1)) - Val(Mid(str, 4, 1))) + Math.Abs(Val(Mid(str, 3, 1)) - 5)
        s = z1 + y1
        If s < 14 Then
            y = 0
        ElseIf s > 13 And s < 32 Then
            y = 1
        Else
            y = 2
        End If
        F_Polymerize = y
    End Function

    ''' <summary>
    ''' Adds F_AC_5x, F_slant and F_scatter with kd 2 and buckets the sum: below 12 gives 0, 12 to
    ''' 20 gives 1, and 21 or more gives 2. For "12345" after "12345" the parts are 4, 0 and 1,
    ''' giving 5 and bucket 0.
    ''' </summary>
    Shared Function F_Acss(ByVal strw As String, ByVal strlst As String) As Object
        Dim ytt As Integer = 0
        Dim z1 As Integer = 0
        ytt = F_AC_5x(strw) + F_slant(strw, strlst, 2) + F_scatter(strw, 2)
        If ytt < 12 Then
            z1 = 0
        ElseIf ytt > 11 And ytt < 21 Then
            z1 = 1
        Else
            z1 = 2
        End If
        F_Acss = z1
    End Function

    ''' <summary>
    ''' Sums the position-by-position distances between strw and the previous draw strlst. Below 17
    ''' gives 0, 17 to 28 gives 1, and 29 or more gives 2; "12345" against "54321" gives 4 + 2 + 0 +
    ''' 2 + 4 = 12, so 0. Missing positions in strlst read as 0.
    ''' </summary>
    Shared Function F_boli(ByVal strw As String, ByVal strlst As String) As Object

        Dim i As Integer
        Dim v As Integer = 0
        Dim c As Integer = 0




        For i = 1 To strw.Length

            v += Math.Abs(Val(Mid(strw, i, 1)) - Val(Mid(strlst, i, 1)))

        Next


        If v < 17 Then
            c = 0
        ElseIf v > 16 And v < 29 Then
            c = 1
        Else
            c = 2
        End If


        F_boli = c
    End Function

    ''' <summary>
    ''' Combines the F_Polymerize bucket d with the F_boli bucket y, using the same thresholds, into
    ''' one code. arr lists "00" to "22" in order, so the position of the two-character string
    ''' equals 3 * d + y: d 1 and y 2 give "12" at position 5.
    ''' </summary>
    Shared Function F_pbol_5x(ByVal strw As String, ByVal strlst As String) As Object
        Dim i, j, z, y, d, e As Integer


        Dim s1 As Integer = 0
        Dim s2 As Integer = 0

        e = 0
        d = 0
        y = 0
        z = 0


        Dim arr(8) As String
        ' y serves first as the fill counter for arr and is reassigned by the bucket test further
        ' down, so its earlier value does not reach the result.
        For i = 0 To 2
            For j = 0 To 2
                y += 1
                Dim str As String = i.ToString & j.ToString
                arr(y - 1) = str
            Next

        Next
        Dim s As String = ""
        For i = 1 To strw.Length

            s1 += Math.Abs(Val(Mid(strw, i, 1)) - 5)

        Next

        s2 = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 5, 1))) + Math.Abs(Val(Mid(strw, 2, 1)) - Val(Mid(strw, 4, 1))) + Math.Abs(Val(Mid(strw, 3, 1)) - 5)
        e = s1 + s2
        If e < 14 Then
            d = 0
        ElseIf e > 13 And e < 32 Then
            d = 1
        Else
            d = 2
        End If

        For i = 1 To strw.Length

            z += Math.Abs(Val(Mid(strw, i, 1)) - Val(Mid(strlst, i, 1)))

        Next


        If z < 17 Then
            y = 0
        ElseIf z > 16 And z < 29 Then
            y = 1
        Else
            y = 2
        End If

        s = d.ToString & y.ToString

        F_pbol_5x = 0
        For i = 0 To arr.Length - 1

            If s = arr(i) Then

                F_pbol_5x = i
                Exit For

            End If
        Next
    End Function

    ''' <summary>
    ''' Three-digit form of F_ToHeart with thresholds below 6, 6 to 9, and 10 or more. "123" sums 4
    ''' + 3 + 2 = 9, so the result is 1.
    ''' </summary>
    Shared Function F_ToHeart_3d(ByVal str As String) As Object
        Dim i As Integer

        Dim y As Integer = 0
        Dim a As Integer = 0
        For i = 1 To str.Length
            y += Math.Abs(Val(Mid(str, i, 1)) - 5)
        Next
        If y < 6 Then
            a = 0
        ElseIf y > 5 And y < 10 Then
            a = 1
        Else
            a = 2
        End If

        F_ToHeart_3d = a
    End Function

    ''' <summary>
    ''' Adds |d1 - d3| to the middle digit's distance from 5. Below 3 gives 0, 3 to 7 gives 1, and 8
    ''' or more gives 2; "123" gives 2 + 3 = 5, so 1.
    ''' </summary>
    Shared Function F_symmetry_3d(ByVal str As String) As Object
        Dim y As Integer = 0
        Dim a As Integer = 0
        y = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 3, 1))) + Math.Abs(Val(Mid(str, 2, 1)) - 5)
        If y < 3 Then
            a = 0
        ElseIf y > 2 And y < 8 Then
            a = 1
        Else
            a = 2

        End If
        F_symmetry_3d = a
    End Function

    ''' <summary>
    ''' Adds the F_ToHeart_3d and F_symmetry_3d totals. Below 10 gives 0, 10 to 19 gives 1, and 20
    ''' or more gives 2; "123" gives 9 + 5 = 14, so 1.
    ''' </summary>
    Shared Function F_Polymerize_3D(ByVal str As String) As Object
        Dim z, y, s As Integer
        Dim z1 As Integer = 0
        Dim y1 As Integer = 0
        s = 0
        y = 0

        For z = 1 To str.Length
            z1 += Math.Abs(Val(Mid(str, z, 1)) - 5)
        Next

        y1 = Math.Abs(Val(Mid(str, 1, 1)) - Val(Mid(str, 3, 1))) + Math.Abs(Val(Mid(str, 2, 1)) - 5)
        s = z1 + y1
        If s < 10 Then
            y = 0
        ElseIf s > 9 And s < 20 Then
            y = 1
        Else
            y = 2
        End If
        F_Polymerize_3D = y
    End Function

    ''' <summary>
    ''' Totals the positional distances against the previous draw with three-digit thresholds: below
    ''' 9 gives 0, 9 to 18 gives 1, and 19 or more gives 2.
    ''' </summary>
    Shared Function F_boli_3d(ByVal strw As String, ByVal strlst As String) As Object

        Dim i As Integer
        Dim v As Integer = 0
        Dim c As Integer = 0




        For i = 1 To strw.Length

            v += Math.Abs(Val(Mid(strw, i, 1)) - Val(Mid(strlst, i, 1)))

        Next


        If v < 9 Then
            c = 0
        ElseIf v > 8 And v < 19 Then
            c = 1
        Else
            c = 2
        End If


        F_boli_3d = c
    End Function

    ''' <summary>
    ''' Unlike F_Acss, uses the digit sum of strw plus F_slant against the previous draw. Below 18
    ''' gives 0, 18 to 26 gives 1, and 27 or more gives 2; "123" after "456" gives 6 + 3 = 9, so 0.
    ''' x starts at 0 because Visual Basic zero-initialises local Integers.
    ''' </summary>
    Shared Function F_Acss_3d(ByVal strw As String, ByVal strlst As String) As Object
        Dim ytt As Integer = 0
        Dim z1 As Integer = 0
        Dim x As Integer

        For i As Integer = 1 To strw.Length

            x += Val(Mid(strw, i, 1))

        Next
        ytt = x + F_slant(strw, strlst, 2)
        If ytt < 18 Then
            z1 = 0
        ElseIf ytt > 17 And ytt < 27 Then
            z1 = 1
        Else
            z1 = 2
        End If
        F_Acss_3d = z1
    End Function

    ''' <summary>
    ''' Three-digit counterpart of F_pbol_5x. z is the F_Polymerize_3D bucket and h the F_boli_3d
    ''' bucket, with identical thresholds, and the result is their position in "00" to "22", which
    ''' is 3 * z + h; z 2 and h 0 give "20" at position 6. e and f hold the heart and symmetry
    ''' totals.
    ''' </summary>
    Shared Function F_Pbol_3D(ByVal strw As String, ByVal strlst As String) As Object
        Dim i, j, z, y, d, e, f As Integer



        Dim arr(8) As String
        For i = 0 To 2
            For j = 0 To 2
                y += 1
                Dim str As String = i.ToString & j.ToString
                arr(y - 1) = str
            Next

        Next
        Dim s As String = ""
        e = 0
        f = 0
        d = 0
        z = 0
        y = 0
        Dim h As Integer = 0
        Dim g As Integer = 0
        For i = 1 To strw.Length

            e += Math.Abs(Val(Mid(strw, i, 1)) - 5)

        Next

        f = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 3, 1))) + Math.Abs(Val(Mid(strw, 2, 1)) - 5)
        d = e + f
        If d < 10 Then
            z = 0
        ElseIf d > 9 And d < 20 Then
            z = 1
        Else
            z = 2
        End If
        ' d is reset because it is reused to accumulate the positional distance to strlst.
        d = 0
        For i = 1 To strw.Length

            d += Math.Abs(Val(Mid(strw, i, 1)) - Val(Mid(strlst, i, 1)))

        Next


        If d < 9 Then
            h = 0
        ElseIf d > 8 And d < 19 Then
            h = 1
        Else
            h = 2
        End If

        s = z.ToString & h.ToString

        For i = 0 To arr.Length - 1

            If s = arr(i) Then

                g = i
                Exit For

            End If
        Next
        F_Pbol_3D = g
    End Function
#End Region

End Class
