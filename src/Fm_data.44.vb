' Scores three-digit number strings against filter settings and derives a five-character digit
' string from an input string. F_3xRC runs thirteen independent checks on strw, each reading one
' digit list from ycv(1) to ycv(13), with local() choosing digit positions and leng(6) choosing
' how ycv(7) is sliced. Each check adds one to the score, so the result ranges from 0 to 13. Two
' of the checks, for repeats and for the six-position list, score when no match is found. F_KeyDan
' is self-contained: it interleaves a fixed digit table with its input and turns parities of digit
' sums into a pick from fixed digit pairs.
Partial Public Class Fm_data
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Expects strw to be three digits, ycv filled at indexes 1 to 13, local at 0 to 5 and leng at
  ''' index 6. Each check resets he and ff before reusing them.
  ''' </summary>
  Private Function F_3xRC(ByVal strw As String, ByVal local() As String, ByVal ycv() As String, ByVal leng() As Integer)

    Dim i, j As Integer
    Dim kszd As Integer = 0
    Dim ff As Integer = 0
    Dim he As Integer = 0
    Dim k As String = ""
    Dim wew As String = ""
    Dim c1, c2, d1A As String
    Dim t() As String
    '胆码
    Dim ln As Integer = strw.Length
    ' Any digit of strw that appears in ycv(1) scores the point. For example, "123" against "58"
    ' gives ff = 0 and no point.
    For i = 1 To ln
      Dim ln1 As Integer = ycv(1).Length
      For j = 1 To ln1
        If Mid(strw, i, 1) = Mid(ycv(1), j, 1) Then
          ff += 1
          Exit For
        End If
      Next j
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '有无重号
    ff = 0
    Dim ln2 As Integer = strw.Length
    For i = 1 To ln2
      Dim ln1 As Integer = ycv(2).Length
      For j = 1 To ln1
        If Mid(strw, i, 1) = Mid(ycv(2), j, 1) Then
          ff = 1
          Exit For
        End If
      Next j
    Next i
    ' Inverted test: the point is scored only when strw shares no digit with ycv(2).
    If ff = 0 Then
      kszd = kszd + 1
    End If
    '和值尾数
    he = 0 : ff = 0
    Dim ln3 As Integer = strw.Length
    For i = 1 To ln3
      he = he + Val(Mid(strw, i, 1))
    Next i
    ' Example: "479" sums to 20, and 20 Mod 10 = 0, so ycv(3) must contain "0".
    he = he Mod 10
    Dim ln4 As Integer = ycv(3).Length
    For i = 1 To ln4
      If he.ToString = Mid(ycv(3), i, 1) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '跨度
    he = 0 : ff = 0
    he = KFun.F_Kuadu(strw, 2)
    Dim ln5 As Integer = ycv(4).Length
    For i = 1 To ln5
      ' The value is compared with one character at a time, so only results from 0 to 9 can ever
      ' match.
      If he.ToString = Mid(ycv(4), i, 1) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '独胆码
    he = 0 : ff = 0
    he = KFun.F_modnum(strw)
    Dim ln6 As Integer = ycv(5).Length
    For i = 1 To ln6
      If he.ToString = Mid(ycv(5), i, 1) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '全码
    he = 0 : ff = 0
    wew = KFun.F_sortstr(strw, 2)
    Dim ln7 As Integer = ycv(6).Length
    For i = 1 To ln7
      Dim ln1 As Integer = wew.Length
      For j = 1 To ln1
        If Mid(ycv(6), i, 1) = Mid(wew, j, 1) Then
          he = he + 1
        End If
      Next j
    Next i
    ' he counts every pair of equal characters between ycv(6) and wew, so repeated digits in
    ' ycv(6) add more than once. Example: wew "12" against ycv(6) "1357" gives he = 1, which is
    ' not 2, so there is no point.
    If he = wew.Length Then
      ff = 1
    End If
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '三同号
    he = 0 : ff = 0
    c1 = "" : c2 = "" : d1A = ""
    k = leng(6).ToString
    ' leng(6) fixes the slice widths of ycv(7): 60 gives 3, 4 and 5 characters starting at 1, 5
    ' and 10, with one character skipped between slices. The hundreds, tens and units digits must
    ' each be found in their own slice.
    If k = "60" Then
      c1 = Mid(ycv(7), 1, 3)
      c2 = Mid(ycv(7), 5, 4)
      d1A = Mid(ycv(7), 10, 5)
    ElseIf k = "120" Then
      c1 = Mid(ycv(7), 1, 4)
      c2 = Mid(ycv(7), 6, 5)
      d1A = Mid(ycv(7), 12, 6)
    Else
      c1 = Mid(ycv(7), 1, 5)
      c2 = Mid(ycv(7), 7, 6)
      d1A = Mid(ycv(7), 14, 7)
    End If
    Dim ln14 As Integer = c1.Length
    For i = 1 To ln14
      If Mid(strw, 1, 1) = Mid(c1, i, 1) Then
        he = he + 1
        Exit For
      End If
    Next i
    ln2 = c2.Length
    For i = 1 To ln2
      If Mid(strw, 2, 1) = Mid(c2, i, 1) Then
        he = he + 1
        Exit For
      End If
    Next i
    ln3 = d1A.Length
    For i = 1 To ln3
      If Mid(strw, 3, 1) = Mid(d1A, i, 1) Then
        he = he + 1
        Exit For
      End If
    Next i
    If he = 3 Then
      ff = 1
    End If
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '百十个位
    he = 0 : ff = 0
    k = "" : wew = ""
    k = local(0)
    ' An unrecognised label leaves wew empty, and an empty string never equals a one-character
    ' Mid, so no point is scored.
    If k = "百位" Then
      wew = Mid(strw, 1, 1)
    ElseIf k = "十位" Then
      wew = Mid(strw, 2, 1)
    ElseIf k = "个位" Then
      wew = Mid(strw, 3, 1)
    End If
    Dim ln8 As Integer = ycv(8).Length
    For i = 1 To ln8
      Dim ccw As String = Mid(ycv(8), i, 1)
      If ccw = wew Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '直六位
    he = 0 : ff = 0
    k = "" : wew = ""
    k = local(1)
    If k = "百位" Then
      wew = Mid(strw, 1, 1)
    ElseIf k = "十位" Then
      wew = Mid(strw, 2, 1)
    ElseIf k = "个位" Then
      wew = Mid(strw, 3, 1)
    End If
    Dim ln9 As Integer = ycv(9).Length
    For i = 1 To ln9
      If Mid(ycv(9), i, 1) = wew Then
        ff = 1
        Exit For
      End If
    Next i
    ' Like the repeat check, this scores when the selected digit is absent from ycv(9).
    If ff = 0 Then
      kszd = kszd + 1
    End If
    '前后和
    he = 0 : ff = 0
    k = "" : wew = ""
    k = local(2)
    ' t holds each digit pair in both orders. For "123" it holds 12, 21, 23, 32, 13 and 31.
    ' ycv(10) is read as two-character entries every three characters.
    t = New String(5) {}
    t(0) = Mid(strw, 1, 2)
    t(1) = Mid(strw, 2, 1) & Mid(strw, 1, 1)
    t(2) = Mid(strw, 2, 2)
    t(3) = Mid(strw, 3, 1) & Mid(strw, 2, 1)
    t(4) = Mid(strw, 1, 1) & Mid(strw, 3, 1)
    t(5) = Mid(strw, 3, 1) & Mid(strw, 1, 1)
    If k = "百/十" Then
      For i = 0 To 1
        Dim ln10 As Integer = ycv(10).Length
        For j = 1 To ln10 Step 3
          If t(i) = Mid(ycv(10), j, 2) Then
            ff = 1
            ' Exit For leaves only the j loop, but ff stays 1, so the outer loop cannot undo a
            ' hit.
            Exit For
          End If
        Next j
      Next i
    ElseIf k = "十/个" Then
      For i = 2 To 3
        Dim ln10 As Integer = ycv(10).Length
        For j = 1 To ln10 Step 3
          If t(i) = Mid(ycv(10), j, 2) Then
            ff = 1
            Exit For
          End If
        Next j
      Next i
    ElseIf k = "百/个" Then
      For i = 4 To 5
        Dim ln10 As Integer = ycv(10).Length
        For j = 1 To ln10 Step 3
          If t(i) = Mid(ycv(10), j, 2) Then
            ff = 1
            Exit For
          End If
        Next j
      Next i
    ElseIf k = "百十个" Then
      For i = 0 To 5
        Dim ln10 As Integer = ycv(10).Length
        For j = 1 To ln10 Step 3
          If t(i) = Mid(ycv(10), j, 2) Then
            ff = 1
            Exit For
          End If
        Next j
      Next i
    End If
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '形态
    he = 0 : ff = 0
    k = "" : wew = ""
    Dim lm As Integer
    k = local(3)
    ln = strw.Length
    ' Builds one pattern character per digit. For example, 奇偶 turns "123" into "101". It is then
    ' matched against three-character entries of ycv(11), taken every four characters.
    For i = 1 To ln
      lm = Val(Mid(strw, i, 1))
      If k = "奇偶" Then
        wew = wew & (lm Mod 2).ToString
      ElseIf k = "大小" Then
        If lm > 4 Then
          wew = wew & "1"
        Else
          wew = wew & "0"
        End If
      ElseIf k = "质合" Then
        wew = wew & KFun.F_zh_int(lm).ToString
      ElseIf k = "012" Then
        wew = wew & (lm Mod 3).ToString
      ElseIf k = "大中小" Then
        If lm > 6 Then
          wew = wew & "2"
        ElseIf lm < 3 Then
          wew = wew & "0"
        Else
          wew = wew & "1"
        End If
      End If
    Next i
    Dim ln11 As Integer = ycv(11).Length
    For i = 1 To ln11 Step 4
      If wew = Mid(ycv(11), i, 3) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '和尾/前&后
    he = 0 : ff = 0
    k = "" : wew = ""
    k = local(4)
    If k = "百/十" Then
      he = Val(Mid(strw, 1, 1)) + Val(Mid(strw, 2, 1))
    ElseIf k = "十/个" Then
      he = Val(Mid(strw, 2, 1)) + Val(Mid(strw, 3, 1))
    ElseIf k = "百/个" Then
      he = Val(Mid(strw, 1, 1)) + Val(Mid(strw, 3, 1))
    End If
    ' With an unrecognised local(4) label, he stays 0, so only a "0" in ycv(12) can match.
    he = he Mod 10
    Dim ln12 As Integer = ycv(12).Length
    For i = 1 To ln12
      If he.ToString = Mid(ycv(12), i, 1) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    '差
    he = 0 : ff = 0
    k = "" : wew = ""
    k = local(5)
    ' The absolute difference of two digits is 0 to 9, so it fits the single-character comparison.
    If k = "百/十" Then
      he = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 2, 1)))
    ElseIf k = "十/个" Then
      he = Math.Abs(Val(Mid(strw, 2, 1)) - Val(Mid(strw, 3, 1)))
    ElseIf k = "百/个" Then
      he = Math.Abs(Val(Mid(strw, 1, 1)) - Val(Mid(strw, 3, 1)))
    End If
    Dim ln13 As Integer = ycv(13).Length
    For i = 1 To ln13
      If he.ToString = Mid(ycv(13), i, 1) Then
        ff = 1
        Exit For
      End If
    Next i
    If ff > 0 Then
      kszd = kszd + 1
    End If
    Return kszd
  End Function

  Public Function F_KeyDan(ByVal str As String)
    Dim i, j As Integer
    Dim c1 As Integer = 0
    Dim s(1) As String
    s(0) = "26840" : s(1) = "71539"
    Dim t(3) As String
    t(0) = "408" : t(1) = "951" : t(2) = "62" : t(3) = "37"
    Dim t1(4) As String
    t1(0) = "05" : t1(1) = "61" : t1(2) = "27" : t1(3) = "83" : t1(4) = "49"
    Dim u(4) As Integer
    Dim str1 As String = "16467897324659673721234987646436796742787151210096497126"
    Dim str2 As String = ""
    Dim ln As Integer = str1.Length
    For i = 1 To ln
      Dim ln1 As Integer = str.Length
      For j = 1 To ln1
        ' For each i, the character at position i of str1 is paired with each character of str
        ' after position i. For "123" this gives "12", "13" and then "63", so str2 is "121363".
        If j > i Then str2 = str2 & Mid(str1, i, 1) & Mid(str, j, 1)
      Next j
    Next i
    For i = 23 To 39
      ' Positions past the end of str2 give an empty Mid, and Val of that is 0, so short inputs
      ' just contribute less to each sum.
      c1 = c1 + Val(Mid(str2, i, 1))
    Next i
    c1 = c1 Mod 2
    For i = 3 To 9
      u(0) = u(0) + Val(Mid(str2, i, 1))
    Next i
    For i = 5 To 23
      u(1) = u(1) + Val(Mid(str2, i, 1))
    Next i
    For i = 8 To 25
      u(2) = u(2) + Val(Mid(str2, i, 1))
    Next i
    For i = 7 To 19
      u(3) = u(3) + Val(Mid(str2, i, 1))
    Next i
    For i = 17 To 56
      u(4) = u(4) + Val(Mid(str2, i, 1))
    Next i
    str2 = ""
    For i = 0 To 4
      ' Each parity of 0 or 1 picks the first or second character of t1(i), so the result is
      ' always five characters, one from each pair.
      u(i) = u(i) Mod 2
    Next i
    For i = 0 To 4
      str2 = str2 & Mid(t1(i), u(i) + 1, 1)
    Next i
    Return Trim(str2)
  End Function

End Class
