' Builds two frequency tables from the draw numbers in column 1 of Dgw_d and writes them into
' Dgw_v, and supplies five functions that turn an input string into short digit strings. Both
' table routines cut a substring out of each non-empty draw, using the start and length from
' F_tjcs, and classify it. They then walk the rows in grid order, tracking per class the count,
' the current and longest miss, and the current and longest run, so the current values describe
' the last rows. Each digit-string function interleaves a fixed digit table with the input, sums
' windows of digits and reduces the sums with Mod to pick output characters.
Imports System.Math

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits draws into the five zones A to E returned by Fm_main.F_cal_quduang, which must return
    ''' 0 to 4 because the result indexes five-element arrays; each zone's theoretical share is 20
    ''' percent.
    ''' </summary>
    Private Sub S_TJ_quduang()
        S_addcolu_tj(8)
        Dim Khao_col, Zt_hao, Jsq, B, C, n, Jsqj As Integer
        Jsq = 0
        ' B and C are the 1-based start and length handed to Mid, so each draw is cut down to the
        ' part these statistics cover.
        B = F_tjcs(3)(0)
        C = F_tjcs(3)(1)
        Dim Col_txt(8) As String
        Col_txt(0) = "开奖区段"
        Col_txt(1) = "出现次数"
        Col_txt(2) = "目前概率"
        Col_txt(3) = "理论概率"
        Col_txt(4) = "偏差指数"
        Col_txt(5) = "最大遗漏"
        Col_txt(6) = "当前遗漏"
        Col_txt(7) = "最大连出"
        Col_txt(8) = "当前连出"
        ' Headers are written to columns 0 to 8, so the grid must already have nine columns when
        ' this runs.
        For Khao_col = 0 To 8
            Dgw_v.Columns().Item(Khao_col).HeaderText = Col_txt(Khao_col)
            Dgw_v.Columns().Item(Khao_col).DividerWidth = 1
        Next
        Dim J_ys(4), Z_yl(4), M_llc(4), T_llc(4), Ce_llc(4) As Integer
        Dim Qd_col(4) As String
        Qd_col(0) = "A区"
        Qd_col(1) = "B区"
        Qd_col(2) = "C区"
        Qd_col(3) = "D区"
        Qd_col(4) = "E区"
        For Khao_col = 0 To Dgw_d.RowCount - 1
            ' Comparing a string with Nothing treats an empty string as equal, so blank rows are
            ' skipped and not counted in Jsq.
            If Dgw_d.Rows().Item(Khao_col).Cells(1).Value.ToString <> Nothing Then
                Jsq = Jsq + 1
                Dim Leg_hao As String = Mid(Dgw_d.Rows().Item(Khao_col).Cells(1).Value.ToString, B, C)
                Zt_hao = My.Forms.Fm_main.F_cal_quduang(Leg_hao)
                ' J_tmp marks only the zone hit in this draw; the loop below then updates every
                ' zone, hit or not, once per draw.
                Dim J_tmp(4) As Integer
                J_ys(Zt_hao) = J_ys(Zt_hao) + 1
                J_tmp(Zt_hao) = 1
                For n = 0 To J_tmp.Length - 1
                    If J_tmp(n) = 1 Then
                        ' The longest miss is updated here when the zone comes up again. A gap
                        ' still open at the last draw is taken in before the rows are shown.
                        If Z_yl(n) >= M_llc(n) Then
                            M_llc(n) = Z_yl(n)
                        Else : End If
                        Z_yl(n) = 0
                        T_llc(n) = T_llc(n) + 1
                    ElseIf J_tmp(n) = 0 Then
                        ' A missed zone ends its run, so the run length is folded into the longest
                        ' run before it is reset.
                        If T_llc(n) >= Ce_llc(n) Then
                            Ce_llc(n) = T_llc(n)
                        Else : End If
                        T_llc(n) = 0
                        Z_yl(n) = Z_yl(n) + 1
                    End If
                Next
            End If
        Next
        Dim J_jg(7) As String
        J_jg(0) = "" : J_jg(1) = "" : J_jg(2) = "" : J_jg(3) = "" : J_jg(4) = "" : J_jg(5) = "" : J_jg(6) = "" : J_jg(7) = ""
        ' Jsqj keeps the true count for the footer, while Jsq is raised to 1 on an empty grid so
        ' the rate divisions give 0 instead of NaN.
        Jsqj = Jsq
        If Jsq = 0 Then Jsq = 1
        For Khao_col = 0 To 4
            J_jg(0) = J_ys(Khao_col).ToString
            J_jg(1) = Format((J_ys(Khao_col) / Jsq) * 100, "00.000")
            J_jg(1) = Format((J_ys(Khao_col) / Jsq) * 100, "00.000")
            J_jg(2) = "20.000"
            ' Deviation is the observed share minus the 0.2 share, in percent; for 15 hits in 100
            ' draws it is (0.15 - 0.2) * 100 = -5.000, which the next loop colors green.
            J_jg(3) = Format(((J_ys(Khao_col) / Jsq) - 0.2) * 100, "0.000")
            ' Runs and gaps still open at the last draw never went through the fold-in above, so
            ' they are checked here.
            If Z_yl(Khao_col) > M_llc(Khao_col) Then M_llc(Khao_col) = Z_yl(Khao_col)
            If T_llc(Khao_col) > Ce_llc(Khao_col) Then Ce_llc(Khao_col) = T_llc(Khao_col)
            J_jg(4) = M_llc(Khao_col).ToString
            J_jg(5) = Z_yl(Khao_col).ToString
            ' Both run values are shown one lower than the number of consecutive hits: a zone hit
            ' in three draws in a row shows 2, and a single hit shows 0.
            If Ce_llc(Khao_col) > 0 Then Ce_llc(Khao_col) = Ce_llc(Khao_col) - 1
            J_jg(6) = Ce_llc(Khao_col).ToString
            If T_llc(Khao_col) > 0 Then T_llc(Khao_col) = T_llc(Khao_col) - 1
            J_jg(7) = T_llc(Khao_col).ToString
            Dgw_v.Rows.Add(Qd_col(Khao_col), J_jg(0), J_jg(1) & "%", J_jg(2) & "%", J_jg(3), J_jg(4), J_jg(5), J_jg(6), J_jg(7))
        Next
        For Khao_col = 0 To 4
            ' Rows 0 to 4 are the zone rows just added, so this relies on Dgw_v holding no rows
            ' before them; a leading minus sign means the zone is below its expected share.
            If Mid(Dgw_v.Rows().Item(Khao_col).Cells(4).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows().Item(Khao_col).Cells(4).Style.BackColor = Color.Green
            Else
            End If
        Next
        ' An empty spacer row, then a footer giving the number of draws counted.
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计期数", "最近:" & Jsqj & "期", "", "", "-为次数偏少")
    End Sub

    ''' <summary>
    ''' Classifies each draw by how many distinct absolute differences its five digits produce
    ''' across the ten digit pairs, a value from 1 to 9, and tabulates those values the same way
    ''' zones are tabulated above.
    ''' </summary>
    Private Sub S_TJ_5xAC()
        S_addcolu_tj(8)
        Dim Khao_col As Integer
        Dim A1 As Integer
        Dim B1 As Integer
        Dim B As Integer
        Dim C As Integer
        Dim Jsq As Integer
        Dim Jsqj As Integer
        Jsq = 0
        B = F_tjcs(5)(0)
        C = F_tjcs(5)(1)

        Dim Col_txt(8) As String

        Col_txt(0) = "5星AC值"
        Col_txt(1) = "出现次数"
        Col_txt(2) = "目前概率"
        Col_txt(3) = "理论概率"
        Col_txt(4) = "偏差指数"
        Col_txt(5) = "最大遗漏"
        Col_txt(6) = "当前遗漏"
        Col_txt(7) = "最大连出"
        Col_txt(8) = "当前连出"
        For Khao_col = 0 To Col_txt.Length - 1
            Dgw_v.Columns().Item(Khao_col).HeaderText = Col_txt(Khao_col)
            Dgw_v.Columns().Item(Khao_col).DividerWidth = 1
        Next
        Dim J_ys(9) As Integer
        Dim Z_yl(9) As Integer
        Dim M_llc(9) As Integer
        Dim T_llc(9) As Integer
        Dim Ce_llc(9) As Integer

        For Khao_col = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows().Item(Khao_col).Cells(1).Value.ToString <> Nothing Then
                Jsq = Jsq + 1
                Dim Leg_hao As String = Mid(Dgw_d.Rows().Item(Khao_col).Cells(1).Value, B, C)
                Dim Tmp_five, Tmp_su As Integer
                Tmp_five = 0
                ' Pod_sz holds five digits, so a cut longer than five characters overflows it, and
                ' a shorter one leaves trailing zeros that take part in the differences.
                Dim Pod_ys(9), Pod_sz(4) As Integer
                For A1 = 1 To Leg_hao.Length
                    Pod_sz(A1 - 1) = Val(Mid(Leg_hao, A1, 1))
                Next
                KFun.S_Sort_dataDX(Pod_sz)
                ' Every pair with B1 > A1 is visited once, ten pairs in all, and Abs makes each
                ' difference independent of the sort order. For 1,2,3,4,5 the differences are 1 to
                ' 4, giving 4; for 0,0,0,0,0 only 0 is marked, giving 1.
                For A1 = 0 To 3
                    For B1 = 1 To 4
                        If B1 > A1 Then
                            Tmp_su = Abs(Pod_sz(B1) - Pod_sz(A1))
                            Pod_ys(Tmp_su) = 1
                        End If
                    Next
                Next
                For A1 = 0 To 9
                    If Pod_ys(A1) = 1 Then Tmp_five = Tmp_five + 1
                Next
                Dim J_tmp(9) As Integer
                J_ys(Tmp_five) = J_ys(Tmp_five) + 1
                J_tmp(Tmp_five) = 1
                For B1 = 0 To J_tmp.Length - 1
                    If J_tmp(B1) = 1 Then
                        If Z_yl(B1) >= M_llc(B1) Then
                            M_llc(B1) = Z_yl(B1)
                        Else : End If
                        Z_yl(B1) = 0
                        T_llc(B1) = T_llc(B1) + 1
                    ElseIf J_tmp(B1) = 0 Then
                        If T_llc(B1) >= Ce_llc(B1) Then
                            Ce_llc(B1) = T_llc(B1)
                        Else : End If
                        T_llc(B1) = 0
                        Z_yl(B1) = Z_yl(B1) + 1
                    End If
                Next
            End If
        Next

        Dim J_jg(7) As String
        J_jg(0) = "" : J_jg(1) = "" : J_jg(2) = "" : J_jg(3) = "" : J_jg(4) = "" : J_jg(5) = "" : J_jg(6) = "" : J_jg(7) = ""
        ' LL_jg holds the theoretical share for each value 1 to 9; the nine entries add up to 1,
        ' and index 0 stays unused because no draw can give 0.
        Dim LL_jg(9) As Double
        Jsqj = Jsq
        If Jsq = 0 Then Jsq = 1

        LL_jg(1) = 0.0001
        LL_jg(2) = 0.0135
        LL_jg(3) = 0.03
        LL_jg(4) = 0.1884
        LL_jg(5) = 0.1584
        LL_jg(6) = 0.3
        LL_jg(7) = 0.2544
        LL_jg(8) = 0.0504
        LL_jg(9) = 0.0048
        ' Rows are added for values 1 to 9 only, so grid row r holds value r + 1 and the coloring
        ' loop covers rows 0 to 8.
        For Khao_col = 1 To 9
            J_jg(0) = J_ys(Khao_col).ToString
            J_jg(1) = Format((J_ys(Khao_col) / Jsq) * 100, "0.0000")
            J_jg(2) = Format(LL_jg(Khao_col) * 100, "0.0000")
            J_jg(3) = Format(((J_ys(Khao_col) / Jsq) - LL_jg(Khao_col)) * 100, "0.0000")
            ' The same end-of-data fold-in and minus-one display rule as in S_TJ_quduang apply
            ' here.
            If Z_yl(Khao_col) > M_llc(Khao_col) Then M_llc(Khao_col) = Z_yl(Khao_col)
            If T_llc(Khao_col) > Ce_llc(Khao_col) Then Ce_llc(Khao_col) = T_llc(Khao_col)
            J_jg(4) = M_llc(Khao_col).ToString
            J_jg(5) = Z_yl(Khao_col).ToString
            If Ce_llc(Khao_col) > 0 Then Ce_llc(Khao_col) = Ce_llc(Khao_col) - 1
            J_jg(6) = Ce_llc(Khao_col).ToString
            If T_llc(Khao_col) > 0 Then T_llc(Khao_col) = T_llc(Khao_col) - 1
            J_jg(7) = T_llc(Khao_col).ToString
            Dgw_v.Rows.Add(Khao_col, J_jg(0), J_jg(1) & "%", J_jg(2) & "%", J_jg(3), J_jg(4), J_jg(5), J_jg(6), J_jg(7))
        Next
        For Khao_col = 0 To 8
            If Mid(Dgw_v.Rows().Item(Khao_col).Cells(4).Value.ToString, 1, 1) = "-" Then
                Dgw_v.Rows().Item(Khao_col).Cells(4).Style.BackColor = Color.Green
            Else
            End If
        Next
        Dgw_v.Rows.Add()
        Dgw_v.Rows.Add("统计期数", "最近:" & Jsqj & "期", "", "", "-为次数偏低")
    End Sub

    ''' <summary>
    ''' Returns one digit as a string: the sum of characters 3 to 59 of the interleaved string, Mod
    ''' 10.
    ''' </summary>
    Public Function F_5xKill(ByVal str As String)
        Dim ii As Integer
        Dim t As Integer
        Dim s1, s2 As String
        t = 0
        s1 = "545789894689745215284674499455655624687686952373894124685"
        s2 = ""
        ' Digit ii of s1 is paired with every input character after position ii, so only the first
        ' str.Length - 1 digits of s1 are used; a five-character input yields 4 + 3 + 2 + 1 = 10
        ' pairs and a 20-character s2.
        For ii = 1 To s1.Length
            For k = 1 To str.Length
                If k > ii Then s2 = s2 & Mid(s1, ii, 1) & Mid(str, k, 1)
            Next
        Next
        For ii = 3 To 59
            ' Mid past the end of s2 returns an empty string and Val of that is 0, so positions
            ' beyond s2 add nothing; an input of one character or none gives 0.
            t = t + Val(Mid(s2, ii, 1))
        Next
        t = t Mod 10
        Return t.ToString
    End Function

    ''' <summary>
    ''' Picks one character from each of the three bh strings, passes the result through
    ''' KFun.F_Sort_Delkr with skill, 3 and the parity t, and trims it.
    ''' </summary>
    Public Function F_5xDan(ByVal str As String, ByVal skill As String)
        Dim ii As Integer
        Dim t As Integer
        Dim bh(2) As String
        Dim s2 As String
        bh(0) = "8319" : bh(1) = "254" : bh(2) = "607"
        Dim s3(2) As Integer
        Dim s1 As String
        t = 0
        s1 = "5797248892487452671367418759716578959274064975489726578791547641546745446"
        s2 = ""
        For ii = 1 To s1.Length
            For k = 1 To str.Length
                If k > ii Then s2 = s2 & Mid(s1, ii, 1) & Mid(str, k, 1)
            Next
        Next
        For ii = 9 To 28
            t = t + Val(Mid(s2, ii, 1))
        Next
        ' t is reduced to a parity, 0 or 1.
        t = t Mod 2
        For ii = 2 To 39
            s3(0) = s3(0) + Val(Mid(s2, ii, 1))
        Next
        For ii = 5 To 42
            s3(1) = s3(1) + Val(Mid(s2, ii, 1))
        Next
        For ii = 25 To 63
            s3(2) = s3(2) + Val(Mid(s2, ii, 1))
        Next
        ' s3(0) is taken Mod 4 to index the four characters of bh(0), and s3(1) and s3(2) Mod 3
        ' for the three-character bh(1) and bh(2), so every index stays in range.
        s3(0) = s3(0) Mod 4
        For ii = 1 To 2
            s3(ii) = s3(ii) Mod 3
        Next
        s2 = ""
        For ii = 0 To s3.Length - 1
            s2 = s2 & Mid(bh(ii), s3(ii) + 1, 1)
        Next
        s2 = KFun.F_Sort_Delkr(s2, skill, 3, t)
        Return Trim(s2)
    End Function

    ''' <summary>
    ''' kd selects both the sum window and the output form; it arrives as a String and is compared
    ''' to numbers through VB conversion.
    ''' </summary>
    Public Function F_5xhekua(ByVal str As String, ByVal kd As String)
        Dim hao(9) As String
        Dim ii As Integer
        Dim t As Integer
        Dim s1, s2 As String
        t = 0
        ' For kd 1 or 3, a sum ending in 0 is replaced by 3 or 8, so those modes never return 0;
        ' for kd 0 and 2 the digit is returned as is.
        If kd = 1 Then hao(0) = 3 Else If kd = 3 Then hao(0) = 8
        For ii = 1 To 9
            hao(ii) = ii.ToString
        Next
        s1 = "15968745679451356467135654674549459712647625642549741254943468779455494363413265942167497454"
        s2 = ""
        For ii = 1 To s1.Length
            For k = 1 To str.Length
                If k > ii Then s2 = s2 & Mid(s1, ii, 1) & Mid(str, k, 1)
            Next
        Next
        If kd = 0 Then
            For ii = 5 To 54
                t = t + Val(Mid(s2, ii, 1))
            Next
        ElseIf kd = 1 Then
            For ii = 13 To 44
                t = t + Val(Mid(s2, ii, 1))
            Next
        ElseIf kd = 2 Then
            For ii = 22 To 57
                t = t + Val(Mid(s2, ii, 1))
            Next
        ElseIf kd = 3 Then
            For ii = 6 To 49
                t = t + Val(Mid(s2, ii, 1))
            Next
        End If
        t = t Mod 10
        s2 = ""
        ' Any kd other than 0 to 3 leaves s2 empty.
        If kd = 0 Or kd = 2 Then
            s2 = t.ToString
        ElseIf kd = 1 Or kd = 3 Then
            s2 = hao(t)
        End If
        Return s2
    End Function
    ''' <summary>
    ''' Builds eight window sums over the interleaved string and returns two of them as a
    ''' two-character string chosen by kd.
    ''' </summary>
    Public Function F_5XT(ByVal str As String, ByVal kd As Integer)
        Dim ii As Integer
        Dim s3(7) As Integer
        Dim s1, s2 As String
        s1 = "97949874521974168798456168721694256842654357498476249821399745516456456"
        s2 = ""
        For ii = 1 To s1.Length
            For k = 1 To str.Length
                If k > ii Then s2 = s2 & Mid(s1, ii, 1) & Mid(str, k, 1)
            Next
        Next
        For ii = 2 To 16
            s3(0) = s3(0) + Val(Mid(s2, ii, 1))
        Next
        For ii = 5 To 28
            s3(1) = s3(1) + Val(Mid(s2, ii, 1))
        Next
        For ii = 17 To 48
            s3(2) = s3(2) + Val(Mid(s2, ii, 1))
        Next
        For ii = 10 To 31
            s3(3) = s3(3) + Val(Mid(s2, ii, 1))
        Next
        For ii = 19 To 44
            s3(4) = s3(4) + Val(Mid(s2, ii, 1))
        Next
        For ii = 7 To 35
            s3(5) = s3(5) + Val(Mid(s2, ii, 1))
        Next
        For ii = 27 To 58
            s3(6) = s3(6) + Val(Mid(s2, ii, 1))
        Next
        For ii = 13 To 41
            s3(7) = s3(7) + Val(Mid(s2, ii, 1))
        Next
        ' The first six sums become parities and the last two become Mod 3 values, so kd 0 to 2
        ' give strings such as 01, and any other kd gives digits 0 to 2, such as 21.
        For ii = 0 To 5
            s3(ii) = s3(ii) Mod 2
        Next
        For ii = 6 To 7
            s3(ii) = s3(ii) Mod 3
        Next
        s2 = ""
        If kd = 0 Then
            For ii = 0 To 1
                s2 = s2 & s3(ii).ToString
            Next
        ElseIf kd = 1 Then
            For ii = 2 To 3
                s2 = s2 & s3(ii).ToString
            Next
        ElseIf kd = 2 Then
            For ii = 4 To 5
                s2 = s2 & s3(ii).ToString
            Next
        Else
            For ii = 6 To 7
                s2 = s2 & s3(ii).ToString
            Next
        End If
        Return s2
    End Function
    ''' <summary>
    ''' Returns four space-separated groups, each built from two bh rows and then filtered by
    ''' KFun.F_Sort_Delkr with skill and 2.
    ''' </summary>
    Public Function F_5xZuhe(ByVal str As String, ByVal skill As String)
        Dim ii As Integer
        Dim t, t1 As Integer
        Dim bh(7) As String
        Dim s2 As String
        Dim s3(7) As Integer
        Dim zh(3) As String
        Dim s1 As String
        t = 0
        t1 = 0
        bh(0) = "2734810596" : bh(1) = "9048623751" : bh(2) = "6709243815" : bh(3) = "3681497052"
        bh(4) = "7619543820" : bh(5) = "5281697043" : bh(6) = "0319546827" : bh(7) = "4981327056"
        s1 = "24974526345748984594568941697856325648782697426689748551645974812254967785157975597554645"
        s2 = ""
        For ii = 1 To s1.Length
            For k = 1 To str.Length
                If k > ii Then s2 = s2 & Mid(s1, ii, 1) & Mid(str, k, 1)
            Next
        Next
        For ii = 13 To 29
            t = t + Val(Mid(s2, ii, 1))
        Next
        ' Downward loops start from positions counted back from the end of s2; when that start is
        ' already below the stop value, the loop does not run and the sum stays 0. With a
        ' five-character input s2 has 20 characters, so this loop goes from 19 down to 29 and t1
        ' stays 0.
        For ii = s2.Length - 1 To 29 Step -1
            t1 = t1 + Val(Mid(s2, ii, 1))
        Next
        t = t Mod 2
        t1 = t1 Mod 2
        For ii = 3 To 49
            s3(0) = s3(0) + Val(Mid(s2, ii, 1))
        Next
        For ii = s2.Length - 8 To 9 Step -1
            s3(1) = s3(1) + Val(Mid(s2, ii, 1))
        Next
        For ii = 15 To 58
            s3(2) = s3(2) + Val(Mid(s2, ii, 1))
        Next
        For ii = 12 To 55
            s3(3) = s3(3) + Val(Mid(s2, ii, 1))
        Next
        For ii = s2.Length - 3 To 15 Step -1
            s3(4) = s3(4) + Val(Mid(s2, ii, 1))
        Next
        For ii = s2.Length - 7 To 4 Step -1
            s3(5) = s3(5) + Val(Mid(s2, ii, 1))
        Next
        For ii = s2.Length - 12 To 9 Step -1
            s3(6) = s3(6) + Val(Mid(s2, ii, 1))
        Next
        For ii = 21 To s2.Length - 1
            s3(7) = s3(7) + Val(Mid(s2, ii, 1))
        Next
        s2 = ""
        For ii = 0 To s3.Length - 1
            ' Mod 10 keeps each index within the ten characters of every bh row.
            s3(ii) = s3(ii) Mod 10
        Next
        ' Group i takes one character from bh(2i) and one from bh(2i + 1), using s3(2i) and s3(2i
        ' + 1) as positions.
        For ii = 0 To 1
            zh(0) = zh(0) & Mid(bh(ii), s3(ii) + 1, 1)
            zh(1) = zh(1) & Mid(bh(ii + 2), s3(ii + 2) + 1, 1)
            zh(2) = zh(2) & Mid(bh(ii + 4), s3(ii + 4) + 1, 1)
            zh(3) = zh(3) & Mid(bh(ii + 6), s3(ii + 6) + 1, 1)
        Next
        ' The first two groups are filtered with parity t1, the last two with t.
        For ii = 0 To 1
            zh(ii) = KFun.F_Sort_Delkr(zh(ii), skill, 2, t1)
            zh(ii + 2) = KFun.F_Sort_Delkr(zh(ii + 2), skill, 2, t)
        Next
        s2 = zh(0) & " " & zh(1) & " " & zh(2) & " " & zh(3)
        Return Trim(s2)
    End Function
End Class
