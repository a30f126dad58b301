' Screens the candidate codes in table D3xzi over four rounds. Each round runs several tests on
' every row's column-0 string and adds one to that row's column-1 counter for each test the row
' hits. S_RCCln then removes the rows whose counter is above one and zeroes the rest, so a row
' survives a round when at most one of that round's tests counted against it. The test settings
' come from the P3xyc strings and from labels that pick a digit position or a pair of positions.
' After the last round S_3x_result runs and focus moves to Dgw_d.
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Data
Imports System.Drawing.Image
Partial Public Class Fm_main
    '---------------------------
    '=================================================================================================RC 组选（ 乘法MDD ）
    Private Sub S_PowerRC()
        Dim zht As Integer = 0, zht2 As Integer = 0
        Dim ccc As String = "", ccc2 As String = "", ccc3 As String = ""
        Dim ccc14 As String = "", ccc15 As String = "", ccc16 As String = "", ccc17 As String = ""
        Dim zhr_max As Integer = D3xzi.Rows.Count - 1
        For i As Integer = zhr_max To 0 Step -1 '条码预判1 - 和数单双
            ccc = D3xzi.Rows(i)(0)
            zht = 0
            For i2 As Integer = 1 To ccc.Length
                For i3 As Integer = 1 To P3xyc(2).Length
                    If Mid(ccc, i2, 1) = Mid(P3xyc(2), i3, 1) Then
                        zht = 1 : Exit For
                    End If
                Next
            Next
            ' Counts when no digit of the code occurs in P3xyc(2). Exit For leaves only the inner
            ' loop, but zht stays 1 once any digit has matched.
            If zht = 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            ccc2 = Label238.Text : zht = 0  '条码预判2 - 第2码单双
            ccc3 = ""
            ' If Label238 holds none of the three position words, ccc3 stays empty. A
            ' one-character Mid never equals an empty string, so this test then counts for every
            ' row.
            If ccc2 = "百位" Then
                ccc3 = Mid(ccc, 1, 1)
            ElseIf ccc2 = "十位" Then
                ccc3 = Mid(ccc, 2, 1)
            ElseIf ccc2 = "个位" Then
                ccc3 = Mid(ccc, 3, 1)
            End If
            For i2 As Integer = 1 To P3xyc(9).Length
                If Mid(P3xyc(9), i2, 1) = ccc3 Then
                    zht = 1 : Exit For
                End If
            Next
            If zht = 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            ccc2 = Label240.Text : zht = 0  '条码预判3 - 两位和组态
            ccc3 = KFunc.F_StrXT(ccc, ccc2)
            ' P3xyc(11) is read as three-character entries, each followed by one separator
            ' character, so entries start at 1, 5, 9 and so on. Unlike the two tests above, this
            ' one counts on a match.
            For i2 As Integer = 1 To P3xyc(11).Length Step 4
                If ccc3 = Mid(P3xyc(11), i2, 3) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
        Next
        ' Ends round one: rows with two or more hits are dropped and every counter is reset before
        ' round two begins.
        S_RCCln()
        zhr_max = D3xzi.Rows.Count - 1
        For i As Integer = zhr_max To 0 Step -1 '条码预判4 - 1码个数判断
            ccc = D3xzi.Rows(i)(0) : zht = 0
            For i2 As Integer = 1 To ccc.Length
                For i3 As Integer = 1 To P3xyc(1).Length
                    If Mid(ccc, i2, 1) = Mid(P3xyc(1), i3, 1) Then
                        zht = 1 : Exit For
                    End If
                Next
            Next
            ' From here on the tests count a match rather than a miss. This one counts when any
            ' digit of the code appears in P3xyc(1).
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            zht = 0 : ccc2 = Label237.Text
            ccc3 = ""
            ' With no position word in Label237, ccc3 stays empty and never matches, so this test
            ' then never counts.
            If ccc2 = "百位" Then
                ccc3 = Mid(ccc, 1, 1)
            ElseIf ccc2 = "十位" Then
                ccc3 = Mid(ccc, 2, 1)
            ElseIf ccc2 = "个位" Then
                ccc3 = Mid(ccc, 3, 1)
            End If
            For i2 As Integer = 1 To P3xyc(8).Length
                Dim ccv As String = Mid(P3xyc(8), i2, 1)
                If ccv = ccc3 Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            ' The F_modnum result is compared as text against single characters of P3xyc(5), so
            ' only a one-character result can match.
            zht = 0 : zht2 = KFunc.F_modnum(ccc)
            For i2 As Integer = 1 To P3xyc(5).Length
                If zht2.ToString = Mid(P3xyc(5), i2, 1) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
        Next
        S_RCCln()
        zhr_max = D3xzi.Rows.Count - 1
        For i As Integer = zhr_max To 0 Step -1 '条码预判7 - 和数形态
            ccc = D3xzi.Rows(i)(0)
            zht = 0 : zht2 = 0
            For i2 As Integer = 1 To ccc.Length
                zht2 += Val(Mid(ccc, i2, 1))
            Next
            ' Digit sum reduced mod 10. For example, code 379 gives 3+7+9=19, so "9" is looked up.
            ' Val turns a non-digit character into 0.
            zht2 = zht2 Mod 10
            For i2 As Integer = 1 To P3xyc(3).Length
                If zht2.ToString = Mid(P3xyc(3), i2, 1) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            ' F_Kuadu is applied to the raw cell value with argument 2. As in the other tests,
            ' only a one-character result can match P3xyc(4).
            zht = 0 : zht2 = KFunc.F_Kuadu(D3xzi.Rows(i)(0), 2)
            For i2 As Integer = 1 To P3xyc(4).Length
                If zht2.ToString = Mid(P3xyc(4), i2, 1) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            ccc2 = Label241.Text : zht = 0 : zht2 = 0
            ' Sums the two digits that Label241 selects, then reduces the sum mod 10. For example,
            ' 379 with 百/个 gives 3+9=12, so "2" is looked up. Unrecognised label text leaves the
            ' sum at 0, so "0" is looked up.
            If ccc2 = "百/十" Then
                zht2 = Val(Mid(ccc, 1, 1)) + Val(Mid(ccc, 2, 1))
            ElseIf ccc2 = "十/个" Then
                zht2 = Val(Mid(ccc, 2, 1)) + Val(Mid(ccc, 3, 1))
            ElseIf ccc2 = "百/个" Then
                zht2 = Val(Mid(ccc, 1, 1)) + Val(Mid(ccc, 3, 1))
            End If
            zht2 = zht2 Mod 10
            For i2 As Integer = 1 To P3xyc(12).Length
                If zht2.ToString = Mid(P3xyc(12), i2, 1) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
            zht = 0 : zht2 = 0 : ccc2 = Label242.Text
            ' Absolute difference of the chosen pair. For example, 379 with 十/个 gives |7-9|=2.
            ' Unrecognised label text leaves 0.
            If ccc2 = "百/十" Then
                zht2 = Abs(Val(Mid(ccc, 1, 1)) - Val(Mid(ccc, 2, 1)))
            ElseIf ccc2 = "十/个" Then
                zht2 = Abs(Val(Mid(ccc, 2, 1)) - Val(Mid(ccc, 3, 1)))
            ElseIf ccc2 = "百/个" Then
                zht2 = Abs(Val(Mid(ccc, 1, 1)) - Val(Mid(ccc, 3, 1)))
            End If
            For i2 As Integer = 1 To P3xyc(13).Length
                If zht2.ToString = Mid(P3xyc(13), i2, 1) Then
                    zht = 1 : Exit For
                End If
            Next
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
        Next
        S_RCCln()
        zhr_max = D3xzi.Rows.Count - 1
        For i As Integer = zhr_max To 0 Step -1 '条码预判？ - 码型判断
            ccc = D3xzi.Rows(i)(0) : ccc17 = KFunc.F_sortstr(ccc, 2)
            ccc14 = "" : ccc15 = "" : ccc16 = ""
            zht = 0
            ' Counts every equal pair between the characters of P3xyc(6) and the F_sortstr result
            ' ccc17.
            For i2 As Integer = 1 To P3xyc(6).Length
                For i3 As Integer = 1 To ccc17.Length
                    If Mid(P3xyc(6), i2, 1) = Mid(ccc17, i3, 1) Then
                        zht += 1
                    End If
                Next
            Next
            ' When P3xyc(6) has no repeated characters, the count equals ccc17's length only if
            ' every character of ccc17 occurs in P3xyc(6).
            If zht = ccc17.Length Then
                D3xzi.Rows(i)(1) += 1
            End If
            '-------------------------------------------------------
            If Label214.Text = "60" Then
                ' Splits P3xyc(7) into three fields separated by one character. The field lengths
                ' depend on Label214: 3/4/5 for "60", 4/5/6 for "120", and 5/6/7 otherwise.
                ccc14 = Mid(P3xyc(7), 1, 3) : ccc15 = Mid(P3xyc(7), 5, 4) : ccc16 = Mid(P3xyc(7), 10, 5)
            ElseIf Label214.Text = "120" Then
                ccc14 = Mid(P3xyc(7), 1, 4) : ccc15 = Mid(P3xyc(7), 6, 5) : ccc16 = Mid(P3xyc(7), 12, 6)
            Else
                ccc14 = Mid(P3xyc(7), 1, 5) : ccc15 = Mid(P3xyc(7), 7, 6) : ccc16 = Mid(P3xyc(7), 14, 7)
            End If
            zht = 0
            For i2 As Integer = 1 To ccc14.Length
                If Mid(ccc, 1, 1) = Mid(ccc14, i2, 1) Then
                    zht += 1 : Exit For
                End If
            Next
            For i2 As Integer = 1 To ccc15.Length
                If Mid(ccc, 2, 1) = Mid(ccc15, i2, 1) Then
                    zht += 1 : Exit For
                End If
            Next
            For i2 As Integer = 1 To ccc16.Length
                If Mid(ccc, 3, 1) = Mid(ccc16, i2, 1) Then
                    zht += 1 : Exit For
                End If
            Next
            ' Counts only when the first, second and third digits each lie in their own field.
            If zht = 3 Then
                D3xzi.Rows(i)(1) += 1
            End If
            '=================================================
            zht = 0 : ccc2 = Label239.Text
            ' Holds both orderings of each digit pair. For example, 379 gives
            ' {"37","73","79","97","39","93"}: indexes 0–1 are 百/十, 2–3 are 十/个 and 4–5 are 百/个.
            Dim abc() As String = {Mid(ccc, 1, 2), Mid(ccc, 2, 1) & Mid(ccc, 1, 1), Mid(ccc, 2, 2), Mid(ccc, 3, 1) & Mid(ccc, 2, 1), Mid(ccc, 1, 1) & Mid(ccc, 3, 1), Mid(ccc, 3, 1) & Mid(ccc, 1, 1)}
            If ccc2 = "百/十" Then
                For i2 As Integer = 0 To 1
                    ' P3xyc(10) is read as two-character entries, each followed by one separator,
                    ' starting at 1, 4, 7 and so on.
                    For i3 As Integer = 1 To P3xyc(10).Length Step 3
                        If abc(i2) = Mid(P3xyc(10), i3, 2) Then
                            zht = 1 : Exit For
                        End If
                    Next
                Next
            ElseIf ccc2 = "十/个" Then
                For i2 As Integer = 2 To 3
                    For i3 As Integer = 1 To P3xyc(10).Length Step 3
                        If abc(i2) = Mid(P3xyc(10), i3, 2) Then
                            zht = 1 : Exit For
                        End If
                    Next
                Next
            ElseIf ccc2 = "百/个" Then
                For i2 As Integer = 4 To 5
                    For i3 As Integer = 1 To P3xyc(10).Length Step 3
                        If abc(i2) = Mid(P3xyc(10), i3, 2) Then
                            zht = 1 : Exit For
                        End If
                    Next
                Next
            ElseIf ccc2 = "百十个" Then
                ' 百十个 tries all six orderings. Any match sets zht to 1, so the test counts at most
                ' once per row.
                For i2 As Integer = 0 To 5
                    For i3 As Integer = 1 To P3xyc(10).Length Step 3
                        If abc(i2) = Mid(P3xyc(10), i3, 2) Then
                            zht = 1 : Exit For
                        End If
                    Next
                Next
            End If
            If zht > 0 Then
                D3xzi.Rows(i)(1) += 1
            End If
        Next
        ' A final S_RCCln is needed before S_3x_result, so that the last round's rows with two or
        ' more hits are gone.
        S_RCCln() : S_3x_result()
        Dgw_d.Focus()
    End Sub
    ''' <summary>
    ''' Removes each row whose column-1 count, read through Val, exceeds 1, then sets the count of
    ''' every remaining row to 0 so the next round starts fresh. An empty table is left untouched.
    ''' </summary>
    Private Sub S_RCCln() '删除 rc>1的行
        If D3xzi.Rows.Count > 0 Then
            Dim hjc As Integer = D3xzi.Rows.Count - 1
            ' Walks backwards so that removing a row does not shift the indexes still to be
            ' visited.
            For zi As Integer = hjc To 0 Step -1
                If Val(D3xzi.Rows(zi)(1)) > 1 Then
                    D3xzi.Rows.Remove(D3xzi.Rows(zi))
                End If
            Next
            For i As Integer = 0 To D3xzi.Rows.Count - 1
                D3xzi.Rows(i)(1) = 0
            Next
        End If
    End Sub
    '---------------------------
End Class
