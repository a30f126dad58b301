' Filters the hundred two-digit candidates held in the D2xzi table and manages a panel of paired
' checkboxes. S_2xRcdadi runs up to ten optional digit tests, each reading its criteria string
' from P2xyc by index. Each test either deletes a matching row at once or adds one to its count in
' column 1. Rows whose final count falls outside A..B are then dropped and counts reset before
' S_2x_result is called. S_2xOnekey rebuilds D2xzi with rows "-00" to "-99" and deletes candidates
' using recent values from Dgw_d for the period chosen in Cmb_q; the region's helpers return
' control arrays that two toggle buttons set or clear in bulk.
Imports System.Data.OleDb


Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A and B bound the hit count a row may collect from the counting filters. Each filter block
    ''' is gated by its own checkbox and reads its criteria from P2xyc(1) to P2xyc(10). Its paired
    ''' checkbox picks between deleting a hit row and incrementing its column 1 counter. Blocks run
    ''' in order on whatever rows earlier blocks left, so a row deleted by one test is never seen by
    ''' later ones.
    ''' </summary>
    Private Sub S_2xRcdadi(ByVal A As Integer, ByVal B As Integer)
        Dim I, J, K As Integer
        Dim G As Integer = 0
        Dim M As Integer = 0
        Dim N1 As String = ""
        Dim F1 As String
        Dim F3 As String = ""
        F1 = ""
        ' Sum test: the first two digits are added and reduced mod 10, e.g. "-37" gives 3+7=10,
        ' then 0, which is a hit if F1 contains the character "0".
        If CheckBox670.Checked = True Then
            F1 = P2xyc(1)
            ' Rows are walked from last to first so Rows.Remove does not shift the index of rows
            ' still to be visited; every block below relies on this.
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                M = 0
                G = 0
                F3 = ""
                N1 = D2xzi.Rows(I).Item(0)
                ' Row keys carry a leading "-", so dashes are stripped to leave the bare digits,
                ' e.g. "-37" becomes "37".
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                For k = 1 To 2
                    G += Val(Mid(F3, k, 1))
                Next
                ' The mod keeps G a single digit, so G.ToString() can be compared with single
                ' characters of F1.
                G = G Mod 10
                For k = 1 To F1.Length
                    If G.ToString() = Mid(F1, k, 1) Then
                        M = 1
                        Exit For
                    End If
                Next
                If M > 0 Then
                    If CheckBox623.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        ' In counting mode the row stays and its hit total in column 1 grows; the
                        ' total is judged against A and B at the end.
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        G = 0
        If CheckBox671.Checked = True Then
            F1 = P2xyc(2)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                M = 0
                ' G comes from KFun.F_Kuadu on the digits; since it is compared one character at a
                ' time, only a result from 0 to 9 can ever match.
                G = KFun.F_Kuadu(F3, 2)
                For k = 1 To F1.Length
                    If G.ToString() = Mid(F1, k, 1) Then
                        M = 1
                        Exit For
                    End If
                Next
                If M > 0 Then
                    If CheckBox624.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        G = 0
        If CheckBox672.Checked = True Then
            F1 = P2xyc(3)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                M = 0
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                ' Order-free pair test: both the digits as written and reversed are tried, so "37"
                ' also checks "73".
                Dim F40(1) As String
                F40(0) = Mid(F3, 1, 2)
                F40(1) = Mid(F3, 2, 1) & Mid(F3, 1, 1)
                For k = 0 To 1
                    ' F1 is read as two-character entries starting at positions 1, 4, 7 and so on,
                    ' so one separator character is expected between entries.
                    For J = 1 To F1.Length Step 3
                        If F40(k) = Mid(F1, J, 2) Then
                            M = 1
                            Exit For
                        End If
                    Next
                Next
                If M > 0 Then
                    If CheckBox625.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox673.Checked = True Then
            F1 = P2xyc(4)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                N1 = D2xzi.Rows(I).Item(0)
                M = 0
                F3 = ""
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                ' Any-digit test: a row is hit if at least one of its digits appears anywhere in
                ' F1.
                For k = 1 To F3.Length
                    For J = 1 To F1.Length
                        If Mid(F3, k, 1) = Mid(F1, J, 1) Then
                            M = 1
                            Exit For
                        End If
                    Next
                Next
                If M > 0 Then
                    If CheckBox626.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox674.Checked = True Then
            F1 = P2xyc(5)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                M = 0
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                For k = 1 To F3.Length
                    For J = 1 To F1.Length
                        If Mid(F3, k, 1) = Mid(F1, J, 1) Then
                            M = 1
                            Exit For
                        End If
                    Next
                Next
                ' Inverse of the previous block: the row is hit only when none of its digits occur
                ' in F1, e.g. "37" against F1 "1258" is hit.
                If M = 0 Then
                    If CheckBox580.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox675.Checked = True Then
            F1 = P2xyc(6)
            ' F40 holds each character of P2xyc(6), one per slot, so its length matches the
            ' string.
            Dim F40(P2xyc(6).Length - 1) As String
            For k = 1 To F1.Length
                F40(k - 1) = Mid(F1, k, 1)
            Next
            Dim F41 As New Collection
            ' Every ordered pair of the chosen characters is built, including doubles, e.g. "38"
            ' yields "33", "38", "83" and "88".
            For I = 0 To F40.Length - 1
                For J1 As Integer = 0 To F40.Length - 1
                    F41.Add(F40(I) & F40(J1))
                Next
            Next
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                M = 0
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                For k = 1 To F41.Count
                    ' Exact match of the whole two-digit string against the built pairs; the jump
                    ' leaves the scan at the first hit.
                    If F3 = F41(k) Then
                        M = 1
                        GoTo line675
                    End If
                Next
line675:
                If M > 0 Then
                    If CheckBox628.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If

        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox676.Checked = True Then
            Dim F40, F50 As String
            F40 = ""
            F50 = ""
            ' Label276 decides how P2xyc(7) is split into two character sets read from fixed
            ' offsets; the first set applies to the first digit and the second set to the second
            ' digit.
            If Label276.Text = "12" Then
                F40 = Mid(P2xyc(7), 1, 3)
                F50 = Mid(P2xyc(7), 5, 4)
            Else
                F40 = Mid(P2xyc(7), 1, 4)
                F50 = Mid(P2xyc(7), 6, 5)
            End If
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                M = 0
                For k = 1 To F40.Length
                    If Mid(F3, 1, 1) = Mid(F40, k, 1) Then
                        M += 1
                        Exit For
                    End If
                Next
                For k = 1 To F50.Length
                    If Mid(F3, 2, 1) = Mid(F50, k, 1) Then
                        M += 1
                        Exit For
                    End If
                Next
                ' M reaches 2 only when the first digit is in F40 and the second digit is in F50;
                ' one match alone is no hit.
                If M = 2 Then
                    If CheckBox629.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox677.Checked = True Then
            Dim F40 As String
            F40 = Label261.Text
            F1 = P2xyc(8)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                Dim F41 As String = ""
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                M = 0
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                ' Label261 picks the digit position: "十位" selects the first digit and "个位" the
                ' second. Any other caption leaves F41 empty, which matches no single character,
                ' so no row is hit.
                If F40 = "十位" Then
                    F41 = Mid(F3, 1, 1)
                ElseIf F40 = "个位" Then
                    F41 = Mid(F3, 2, 1)
                End If
                For k = 1 To F1.Length
                    If F41 = Mid(F1, k, 1) Then
                        M = 1
                        Exit For
                    End If
                Next
                If M > 0 Then
                    If CheckBox630.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If

        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox678.Checked = True Then
            Dim F40 As String
            F40 = Label266.Text
            F1 = P2xyc(9)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                Dim F41 As String = ""
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                M = 0
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                If F40 = "十位" Then
                    F41 = Mid(F3, 1, 1)
                ElseIf F40 = "个位" Then
                    F41 = Mid(F3, 2, 1)
                End If
                For k = 1 To F1.Length
                    If F41 = Mid(F1, k, 1) Then
                        M = 1
                        Exit For
                    End If
                Next
                ' Inverse position test: the selected digit is a hit when it is absent from F1.
                If M = 0 Then
                    If CheckBox627.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If
        N1 = ""
        F3 = ""
        F1 = ""
        M = 0
        If CheckBox679.Checked = True Then
            Dim F40 As String
            F40 = Label269.Text
            F1 = P2xyc(10)
            For I = D2xzi.Rows.Count - 1 To 0 Step -1
                M = 0
                Dim F41 As String = ""
                N1 = D2xzi.Rows(I).Item(0)
                F3 = ""
                For k = 1 To N1.Length
                    If Mid(N1, k, 1) <> "-" Then
                        F3 = F3 & Mid(N1, k, 1)
                    End If
                Next
                ' Each digit is mapped to one pattern character according to Label269: "奇偶" gives
                ' mod 2, "大小" gives 1 above 4 else 0, "质合" takes KFun.F_zh_int, "012" gives mod 3.
                ' For example "37" becomes "11", "01" and "01" under the first, second and fourth
                ' modes.
                For k = 1 To F3.Length
                    Dim F42 As Integer = Val(Mid(F3, k, 1))
                    If F40 = "奇偶" Then
                        F41 &= (F42 Mod 2).ToString
                    ElseIf F40 = "大小" Then
                        If F42 > 4 Then
                            F41 &= "1"
                        Else
                            F41 &= "0"
                        End If
                    ElseIf F40 = "质合" Then
                        F41 &= KFun.F_zh_int(F42).ToString
                    ElseIf F40 = "012" Then
                        F41 &= (F42 Mod 3).ToString
                    End If
                Next
                ' The pattern is matched against two-character entries of F1 at positions 1, 4, 7
                ' and so on, like the pair test above.
                For k = 1 To F1.Length Step 3
                    If F41 = Mid(F1, k, 2) Then
                        M = 1
                        Exit For
                    End If
                Next
                If M > 0 Then
                    If CheckBox631.Checked = False Then
                        D2xzi.Rows.Remove(D2xzi.Rows(I))
                    Else
                        D2xzi.Rows(I).Item(1) += 1
                    End If
                End If
            Next
        End If

        ' Final range check on the counters: with A=1 and B=2, a row hit by three counting filters
        ' or by none is removed. Rows only touched by delete-mode filters are already gone.
        For I = D2xzi.Rows.Count - 1 To 0 Step -1
            If Val(D2xzi.Rows(I).Item(1)) < A Or Val(D2xzi.Rows(I).Item(1)) > B Then
                D2xzi.Rows.Remove(D2xzi.Rows(I))
            End If
        Next
        ' Counters are zeroed so the next run starts from clean totals.
        For I = 0 To D2xzi.Rows.Count - 1
            D2xzi.Rows(I).Item(1) = 0
        Next
        S_2x_result()
        Dgw_d.Focus()
    End Sub


    ''' <summary>
    ''' Starts from an empty candidate table and grids, adds all 100 pairs, and derives several
    ''' exclusion sets from draw rows in Dgw_d around the period selected in Cmb_q. A candidate is
    ''' deleted as soon as any one exclusion applies.
    ''' </summary>
    Private Sub S_2xOnekey()
        S_Cln_D2xzi()
        S_Cln_D2xzu()
        S_Cln_Dgw(Dgw_2xzi)
        S_Cln_Dgw(Dgw_2xzu)

        Dim J As Integer = 0
        Dim I, Q, W, K, E, S As Integer
        Dim Z As Integer
        E = 0
        W = 0
        S = 2
        Z = 0
        For I = 0 To 9
            For Q = 0 To 9
                ' Keys are "-" plus two digits, e.g. "-07", with a count of 0 so they match the
                ' layout the filter routine expects.
                D2xzi.Rows.Add(New Object() {"-" + I.ToString + Q.ToString, 0})
            Next
        Next
        ' Z is the start offset used to cut digits out of the draw strings in column 1. KLOT 0 and
        ' odd values up to 11 use 1, even values 2 to 10 use 3, and any other value leaves it at
        ' 0.
        If KLOT = 0 Or KLOT = 1 Or KLOT = 3 Or KLOT = 5 Or KLOT = 7 Or KLOT = 9 Or KLOT = 11 Then
            Z = 1
        ElseIf KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            Z = 3
        End If
        Dim N1, N2, N3, N4, N5 As String
        N1 = ""
        N2 = ""
        ' N3 keeps this fixed default unless the selected period has at least three rows before
        ' it.
        N3 = "1654842146541254"
        N4 = ""
        N5 = ""
        ' This loop does not exit, so with repeated period labels the last matching row supplies
        ' N4 and N3. N4 takes two digits of the previous draw, and N3 joins three-character slices
        ' of the three previous draws.
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(0).Value.ToString = Cmb_q.Text Then
                If I > 0 Then
                    N4 = Mid(Dgw_d.Rows(I - 1).Cells(1).Value.ToString, Z + 1, 2)
                End If
                If I > 2 Then
                    N3 = Mid(Dgw_d.Rows(I - 3).Cells(1).Value.ToString, Z, 3) & Mid(Dgw_d.Rows(I - 2).Cells(1).Value.ToString, Z, 3) & Mid(Dgw_d.Rows(I - 1).Cells(1).Value.ToString, Z, 3)
                End If
            End If
        Next
        ' N5 is the mod-3 pattern of the previous draw's two digits, e.g. "58" gives "21".
        For K = 1 To N4.Length
            N5 &= (Val(Mid(N4, K, 1)) Mod 3).ToString
        Next
        ' W is set to the row just before the first row matching the period. If none matches or
        ' the match is row 0, W stays 0.
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(0).Value = Cmb_q.Text Then
                If I > 0 Then
                    W = I - 1
                    Exit For
                End If
            End If
        Next
        J = 0
        Dim F1 As New Collection
        ' Collects the two-digit slice of up to 25 non-empty rows from W back to row 0, the most
        ' recent first; these pairs are excluded outright.
        For I = W To 0 Step -1
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                J += 1
                If J < 26 Then
                    F1.Add(Mid(Dgw_d.Rows(I).Cells(1).Value, Z + 1, 2))
                End If
            End If
        Next
        N1 = Cmb_q.Text
        ' Only the first and second characters of N2 are used below, as digits to exclude from the
        ' first and second positions respectively.
        N2 = Fm_data.F_JH_DWKill(N3, 1, "个位")
        For I = D2xzi.Rows.Count - 1 To 0 Step -1
            Dim F2, F3, F4 As String
            ' The key's leading "-" is skipped to get the bare pair, e.g. "-58" gives "58".
            N4 = Mid(D2xzi.Rows(I).Item(0), 2, 2)
            E = 0
            J = 0
            F2 = ""
            F3 = Mid(N4, 1, 1)
            F4 = Mid(N4, 2, 1)
            For k = 1 To N4.Length
                F2 &= (Val(Mid(N4, k, 1)) Mod 3).ToString
            Next
            J = 0
            For k = 1 To F1.Count
                Dim F11 As String
                F11 = F1.Item(k)
                If N4 = F11 Then
                    J = 1
                    Exit For
                End If
            Next
            ' A candidate is tested in order: match with a recent pair, then its first digit
            ' against N2's first character, then its second digit against N2's second, and finally
            ' its mod-3 pattern against N5. The first test that passes sets J.
            If J > 0 Then
            Else
                J = 0
                If F3 = Mid(N2, 1, 1) Then
                    J = 1
                Else
                    J = 0
                    If F4 = Mid(N2, 2, 1) Then
                        J = 1
                    Else
                        J = 0
                        If F2 = N5 Then
                            J = 1
                        Else
                        End If
                    End If
                End If
            End If
            ' Any exclusion hit deletes the row outright; unlike S_2xRcdadi, there is no counting
            ' mode here.
            If J > 0 Then
                D2xzi.Rows.Remove(D2xzi.Rows(I))
            End If
        Next
        S_2x_result()
    End Sub

#Region "   5星左(中)右定C     "


    ''' <summary>
    ''' Returns twelve labels in a fixed order for callers that address them by index.
    ''' </summary>
    Private Function F_5xyc_lb()
        Dim G(11) As Label
        G(0) = Label312
        G(1) = Label314
        G(2) = Label316
        G(3) = Label318
        G(4) = Label320
        G(5) = Label322
        G(6) = Label324
        G(7) = Label326
        G(8) = Label328
        G(9) = Label330
        G(10) = Label338
        G(11) = Label332
        Return G
    End Function
    ''' <summary>
    ''' Returns the twelve left-hand checkboxes of the panel; Button312 sets or clears all of them
    ''' together.
    ''' </summary>
    Private Function F_5xyc_fter()       '选择显示区控件数组  .
        Dim G(11) As CheckBox
        G(0) = CheckBox681
        G(1) = CheckBox683
        G(2) = CheckBox685
        G(3) = CheckBox687
        G(4) = CheckBox689
        G(5) = CheckBox691
        G(6) = CheckBox693
        G(7) = CheckBox695
        G(8) = CheckBox697
        G(9) = CheckBox699
        G(10) = CheckBox714
        G(11) = CheckBox701
        Return G
    End Function
    ''' <summary>
    ''' Returns the twelve right-hand checkboxes of the panel; Button315 sets or clears all of them
    ''' together.
    ''' </summary>
    Private Function F_5xyc_rc()       '选择显示区控件数组
        Dim G(11) As CheckBox
        G(0) = CheckBox682
        G(1) = CheckBox684
        G(2) = CheckBox686
        G(3) = CheckBox688
        G(4) = CheckBox690
        G(5) = CheckBox692
        G(6) = CheckBox694
        G(7) = CheckBox696
        G(8) = CheckBox698
        G(9) = CheckBox700
        G(10) = CheckBox702
        G(11) = CheckBox715
        Return G
    End Function

    ''' <summary>
    ''' Each left-hand checkbox passes itself and its right-hand partner to S_CHK_AB. Like every
    ''' checkbox change in this panel, it also clears ComboBox13's text.
    ''' </summary>
    Private Sub CheckBox681_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox681.CheckedChanged
        S_CHK_AB(CheckBox681, CheckBox682)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox683_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox683.CheckedChanged
        S_CHK_AB(CheckBox683, CheckBox684)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox685_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox685.CheckedChanged
        S_CHK_AB(CheckBox685, CheckBox686)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox687_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox687.CheckedChanged
        S_CHK_AB(CheckBox687, CheckBox688)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox689_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox689.CheckedChanged
        S_CHK_AB(CheckBox689, CheckBox690)
        ComboBox13.Text = Nothing
    End Sub

    Private Sub CheckBox691_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox691.CheckedChanged
        S_CHK_AB(CheckBox691, CheckBox692)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox693_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox693.CheckedChanged
        S_CHK_AB(CheckBox693, CheckBox694)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox695_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox695.CheckedChanged
        S_CHK_AB(CheckBox695, CheckBox696)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox697_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox697.CheckedChanged
        S_CHK_AB(CheckBox697, CheckBox698)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox699_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox699.CheckedChanged
        S_CHK_AB(CheckBox699, CheckBox700)
        ComboBox13.Text = Nothing
    End Sub

    Private Sub CheckBox714_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox714.CheckedChanged
        S_CHK_AB(CheckBox714, CheckBox715)
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox701_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox701.CheckedChanged
        S_CHK_AB(CheckBox701, CheckBox702)
        ComboBox13.Text = Nothing
    End Sub
    ''' <summary>
    ''' Right-hand checkboxes only clear ComboBox13's text and do not touch their partner.
    ''' </summary>
    Private Sub CheckBox682_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox682.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox684_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox684.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox686_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox686.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox688_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox688.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox690_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox690.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub

    Private Sub CheckBox692_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox692.CheckedChanged
        ComboBox13.Text = Nothing

    End Sub

    Private Sub CheckBox694_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox694.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox696_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox696.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox698_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox698.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox700_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox700.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox715_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox715.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub
    Private Sub CheckBox702_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox702.CheckedChanged
        ComboBox13.Text = Nothing
    End Sub


    ''' <summary>
    ''' The caption doubles as state: "全" checks every left-hand box via S_ComSet_Chk with 1 and
    ''' flips to "清", which clears them with 0 and flips back. Any other caption does nothing.
    ''' </summary>
    Private Sub Button312_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button312.Click
        If Button312.Text = "全" Then
            KFun.S_ComSet_Chk(F_5xyc_fter(), 1, 1000, 1000)
            Button312.Text = "清"
        ElseIf Button312.Text = "清" Then
            KFun.S_ComSet_Chk(F_5xyc_fter(), 0, 1000, 1000)
            Button312.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Same caption-driven toggle as Button312, applied to the right-hand checkboxes.
    ''' </summary>
    Private Sub Button315_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button315.Click
        If Button315.Text = "全" Then
            KFun.S_ComSet_Chk(F_5xyc_rc(), 1, 1000, 1000)
            Button315.Text = "清"
        ElseIf Button315.Text = "清" Then
            KFun.S_ComSet_Chk(F_5xyc_rc(), 0, 1000, 1000)
            Button315.Text = "全"
        End If
    End Sub


#End Region


End Class
