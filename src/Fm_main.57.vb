' Turns the values shown in a set of result labels into selections on the two-digit filter tabs.
' For each ticked option checkbox from 670 to 679, it either ticks the matching controls in one of
' the F_2x_ control arrays or appends a row to Dgw_2xcuwei. Matching is by exact text, and the
' routine only ever sets Checked to True, so earlier selections stay in place. Finally, the first
' ticked entry of F_2x_ycft decides which page of Tab_2xfilter is brought to the front.
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Win32


Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The routine reads only label text and never writes back to the labels. It therefore has an
    ''' effect only once those labels hold values, and it never unticks a box or removes a grid row.
    ''' </summary>
    Private Sub S_2xycsetfilter()
        Dim i, i2 As Integer

        ''=========================================缓存判断值
        Dim tCNum As Integer = 0

        ''-----------------------------------------------
        If CheckBox670.Checked Then
            Dim dw1 As String
            ' Each single character of the label is compared with every control's text. A
            ' character with no matching caption, such as a separator, ticks nothing, and a
            ' repeated character just ticks the same box again.
            For i = 1 To Me.Label277.Text.Length
                dw1 = Mid(Me.Label277.Text, i, 1)
                For i2 = 0 To Me.F_2x_hckj_hew.length - 1
                    If dw1 = Me.F_2x_hckj_hew()(i2).text Then
                        Me.F_2x_hckj_hew()(i2).checked = True
                    End If
                Next
            Next
        End If

        ''-----------------------------------------------
        If CheckBox671.Checked Then
            Dim dw1 As String
            For i = 1 To Me.Label278.Text.Length
                dw1 = Mid(Me.Label278.Text, i, 1)
                For i2 = 0 To Me.F_2x_hckj_kuad.length - 1
                    If dw1 = Me.F_2x_hckj_kuad()(i2).text Then
                        Me.F_2x_hckj_kuad()(i2).checked = True
                    End If
                Next
            Next
        End If

        ''-----------------------------------------------
        If CheckBox672.Checked Then
            Dim str_tum As String = Me.Label279.Text
            Dim Cyu_tmp As New Collection
            Dim RR, R, k As Integer
            RR = Me.Label279.Text.Length
            ''生成数组(按3位截取，返回数组)
            For i = 1 To RR Step 3
                ' The bounded Dim runs anew on every pass, so each pair starts with a fresh set of
                ' flags for the digits 0 to 9. Val turns a non-digit character into 0, which flags
                ' the digit 0.
                Dim Str_Values(0 To 9) As Integer
                Dim k1 As Integer = 0
                Dim dw1, tmp_sva As String
                ' Pairs are read two characters at a time with a step of three, which skips one
                ' separator. For example, "72 33" gives "72" and then "33". A trailing single
                ' character gives a one-character piece.
                dw1 = Mid(Me.Label279.Text, i, 2)
                tmp_sva = ""
                For R = 1 To dw1.Length
                    k = Val(Mid(dw1, R, 1))
                    Str_Values(k) = 1
                Next
                ''查找一样的数，返回
                For k = 0 To 9
                    If Str_Values(k) = 1 Then
                        k1 = k1 + 1
                    End If
                Next
                ' A piece with one distinct digit is written doubled, and any other piece is
                ' written as its digits in ascending order. So "33" stays "33", "72" becomes "27",
                ' and a lone "5" becomes "55".
                If k1 = 1 Then
                    For k = 0 To 9
                        If Str_Values(k) = 1 Then
                            tmp_sva = k.ToString & k.ToString
                        End If
                    Next
                Else
                    For k = 0 To 9
                        If Str_Values(k) = 1 Then
                            tmp_sva &= k.ToString
                        End If
                    Next
                End If
                Cyu_tmp.Add(tmp_sva)
            Next

            ' Collection indexes start at 1, hence this loop bound. Each normalised pair is
            ' compared with the captions of F_2x_zux2m.
            For i = 1 To Cyu_tmp.Count
                For i2 = 0 To Me.F_2x_zux2m.length - 1
                    If Cyu_tmp.Item(i) = Me.F_2x_zux2m()(i2).text Then
                        Me.F_2x_zux2m()(i2).checked = True
                    End If
                Next
            Next
        End If

        ''-----------------------------------------------
        If CheckBox673.Checked Then
            Dim dw1 As String
            For i = 1 To Me.Label280.Text.Length
                dw1 = Mid(Me.Label280.Text, i, 1)
                For i2 = 0 To Me.F_2x_allkill.length - 1
                    If dw1 = Me.F_2x_allkill()(i2).text Then
                        Me.F_2x_allkill()(i2).checked = True
                    End If
                Next
            Next
        End If

        ''-----------------------------------------------
        If CheckBox674.Checked Then
            Dim dw1 As String
            For i = 1 To Me.Label281.Text.Length
                dw1 = Mid(Me.Label281.Text, i, 1)
                For i2 = 0 To Me.F_2x_alldan.length - 1
                    If dw1 = Me.F_2x_alldan()(i2).text Then
                        Me.F_2x_alldan()(i2).checked = True
                    End If
                Next
            Next
        End If

        ''-----------------------------------------------
        If CheckBox675.Checked Then
            Dim dw1 As String = Me.Label282.Text
            ' The row columns are a running number, the same label text in both position columns,
            ' then "2" and "D".
            Me.Dgw_2xcuwei.Rows.Add(Me.Dgw_2xcuwei.RowCount + 1, dw1, dw1, "2", "D")
            ' Called after every Rows.Add in this routine, with the whole grid passed in.
            KFunObj.S_Delrepeat_dgw(Me.Dgw_2xcuwei)
        End If

        ''-----------------------------------------------
        If CheckBox676.Checked Then
            Dim dw1, dw2 As String
            ' When Label276 reads "12", the code takes 3 characters from position 1 and 4 from
            ' position 5. Otherwise it takes 4 from position 1 and 5 from position 6. Either way,
            ' the single character between the two parts is skipped.
            If Me.Label276.Text = "12" Then
                dw1 = Mid(Me.Label283.Text, 1, 3)
                dw2 = Mid(Me.Label283.Text, 5, 4)
            Else
                dw1 = Mid(Me.Label283.Text, 1, 4)
                dw2 = Mid(Me.Label283.Text, 6, 5)
            End If
            Me.Dgw_2xcuwei.Rows.Add(Me.Dgw_2xcuwei.RowCount + 1, dw1, dw2, "2", "D")
            KFunObj.S_Delrepeat_dgw(Me.Dgw_2xcuwei)
        End If

        ''-----------------------------------------------
        If CheckBox677.Checked Then
            Dim dw1 As String
            For i = 1 To Me.Label263.Text.Length
                dw1 = Mid(Me.Label263.Text, i, 1)
                ' Label261 picks which array gets ticked: 十位 (tens) goes to F_2x_dwdan_a and 个位
                ' (units) to F_2x_dwdan_b. Any other text ticks nothing, even though the loop
                ' still runs over every character.
                If Me.Label261.Text = "十位" Then
                    For i2 = 0 To Me.F_2x_dwdan_a.length - 1
                        If dw1 = Me.F_2x_dwdan_a()(i2).text Then
                            Me.F_2x_dwdan_a()(i2).checked = True
                        End If
                    Next
                ElseIf Me.Label261.Text = "个位" Then
                    For i2 = 0 To Me.F_2x_dwdan_b.length - 1
                        If dw1 = Me.F_2x_dwdan_b()(i2).text Then
                            Me.F_2x_dwdan_b()(i2).checked = True
                        End If
                    Next
                End If
            Next
        End If
        ''-----------------------------------------------
        If CheckBox678.Checked Then
            Dim dwa As String = Me.Label264.Text
            Dim dwb As String = Me.Label266.Text
            Dim dwca, dwcb As String
            ' The position not named by Label266 stays "*". If Label266 holds neither 十位 nor 个位,
            ' both columns are "*".
            dwca = "*"
            dwcb = "*"
            If dwb = "十位" Then
                dwca = dwa
            ElseIf dwb = "个位" Then
                dwcb = dwa
            End If
            Me.Dgw_2xcuwei.Rows.Add(Me.Dgw_2xcuwei.RowCount + 1, dwca, dwcb, "1", "K")
            KFunObj.S_Delrepeat_dgw(Me.Dgw_2xcuwei)
        End If
        ''-----------------------------------------------
        If CheckBox679.Checked Then
            Dim ddw As String = Me.Label269.Text
            Dim Cyu_tmp As New Collection
            Dim RR As Integer
            Dim Cyu_ys As Integer
            Dim dw_str As String
            RR = Me.Label267.Text.Length
            ''''生成数组(按3位截取，返回数组)
            For i2 = 1 To RR Step 3
                ' This uses the same two-characters-with-step-three split as the block above, but
                ' the pairs are kept as read, without sorting.
                Cyu_tmp.Add(Mid(Me.Label267.Text, i2, 2))
            Next
            Cyu_ys = Cyu_tmp.Count
            For i = 1 To Cyu_ys
                dw_str = ""
                ' Each 0 or 1 in a pair becomes a word of the chosen kind, so with 奇偶 the pair
                ' "01" becomes 偶奇. Other characters add nothing, and the built text must equal a
                ' caption exactly to tick it.
                If ddw = "奇偶" Then
                    For i2 = 1 To Cyu_tmp.Item(i).length
                        If Mid(Cyu_tmp.Item(i), i2, 1) = "0" Then
                            dw_str &= "偶"
                        ElseIf Mid(Cyu_tmp.Item(i), i2, 1) = "1" Then
                            dw_str &= "奇"
                        End If
                    Next
                    For i2 = 0 To Me.F_2x_xt_jr.length - 1
                        If dw_str = Me.F_2x_xt_jr()(i2).text Then
                            Me.F_2x_xt_jr()(i2).checked = True
                        End If
                    Next
                End If
                If ddw = "大小" Then
                    For i2 = 1 To Cyu_tmp.Item(i).length
                        If Mid(Cyu_tmp.Item(i), i2, 1) = "0" Then
                            dw_str &= "小"
                        ElseIf Mid(Cyu_tmp.Item(i), i2, 1) = "1" Then
                            dw_str &= "大"
                        End If
                    Next
                    For i2 = 0 To Me.F_2x_xt_dx.length - 1
                        If dw_str = Me.F_2x_xt_dx()(i2).text Then
                            Me.F_2x_xt_dx()(i2).checked = True
                        End If
                    Next
                End If
                If ddw = "质合" Then
                    For i2 = 1 To Cyu_tmp.Item(i).length
                        If Mid(Cyu_tmp.Item(i), i2, 1) = "0" Then
                            dw_str &= "合"
                        ElseIf Mid(Cyu_tmp.Item(i), i2, 1) = "1" Then
                            dw_str &= "质"
                        End If
                    Next
                    For i2 = 0 To Me.F_2x_xt_zh.length - 1
                        If dw_str = Me.F_2x_xt_zh()(i2).text Then
                            Me.F_2x_xt_zh()(i2).checked = True
                        End If
                    Next
                End If
                ' For 012 the raw pair is compared with the captions directly, with no conversion.
                If ddw = "012" Then
                    For i2 = 0 To Me.F_2x_xt_012.length - 1
                        If Cyu_tmp.Item(i) = Me.F_2x_xt_012()(i2).text Then
                            Me.F_2x_xt_012()(i2).checked = True
                        End If
                    Next
                End If
            Next
        End If
        ''----------------------------------------------
        For i = 0 To Me.F_2x_ycft.length - 1
            ' Only the first ticked index counts. tCNum stays 0 when nothing is ticked, so having
            ' no selection and ticking index 0 both lead to tab 5.
            If Me.F_2x_ycft()(i).checked = True Then
                tCNum = i
                Exit For
            End If
        Next

        ' Indexes map to tabs as follows: 0 or 1 gives 5, 2 gives 6, 3, 4 or 7 gives 1, 5, 6 or 8
        ' gives 7, and 9 gives 3. An index of 10 or more leaves the current tab unchanged.
        If tCNum < 2 Then
            Me.Tab_2xfilter.SelectTab(5)
        ElseIf tCNum = 2 Then
            Me.Tab_2xfilter.SelectTab(6)
        ElseIf tCNum = 3 Or tCNum = 4 Or tCNum = 7 Then
            Me.Tab_2xfilter.SelectTab(1)
        ElseIf tCNum = 5 Or tCNum = 6 Or tCNum = 8 Then
            Me.Tab_2xfilter.SelectTab(7)
        ElseIf tCNum = 9 Then
            Me.Tab_2xfilter.SelectTab(3)
        End If
    End Sub
End Class
