' Builds per-digit miss tables from the draw history in Dgw_d and writes them into Dgw_v, with Bar
' showing progress. Both methods read each non-empty result in column 1 and take a two-character
' slice chosen by klot. They then keep a running miss count for each digit, using the shared KW
' value to reset hit digits to zero. S_2x_zshi_wyl tracks the two positions separately across 22
' columns, while S_2x_zshi_hyl merges them into one 12-column table where a digit hits if it
' appears in either position. Counting runs over every row, but only the last dq non-empty draws,
' chosen from Cmb_d_q, are written out, followed by summary rows of hit counts and longest misses.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written into a digit's miss counter when it is hit; the pass that follows turns KW into 0
    ''' and adds 1 to every other entry, so KW must stay outside the range 0 and up that real counts
    ''' take.
    ''' </summary>
    Dim KW As Integer = -1 '命中标记: 不同于任何遗漏值

    Friend WithEvents Bar As System.Windows.Forms.ToolStripProgressBar

#Region "大小统计"
    ''' <summary>
    ''' Tracks the first and second character of the slice separately: columns 2-11 show the miss
    ''' count of the first digit 0-9 and columns 12-21 that of the second. Zsz_k_md/Zsz_k_js_md hold
    ''' the current and longest run for the first digit, Zsz_md/Zsz_js_md for the second; Zsz and
    ''' Zsz_k count hits only within the shown draws.
    ''' </summary>
    Private Sub S_2x_zshi_wyl()
        Dim dq, Hh1, Hh2, fors, sdq, hhi, hhi_k, hyi, k1, k2, k3, k4 As Integer
        Dim Kh, KM, hym As String
        Dim Zsz(9) As Integer
        Dim Zsz_k(9) As Integer
        Dim Zsz_md(9) As Integer
        Dim Zsz_k_md(9) As Integer
        Dim Zsz_js_md(9) As Integer
        Dim Zsz_k_js_md(9) As Integer

        ' Mid start and length for the result slice: klot 2, 4, 6, 8 or 10 reads characters 4-5,
        ' any other value characters 2-3.
        If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            Hh1 = 4 : Hh2 = 2
        Else
            Hh1 = 2 : Hh2 = 2
        End If

        Kh = ""
        KM = ""
        hym = ""

        If klot = 0 Or klot = 3 Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            hym = "十/个位"
        Else
            hym = "千/百位"
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        ' 22 columns: issue, slice, ten first-digit columns and ten second-digit columns.
        Dim zl(21) As DataGridViewTextBoxColumn
        Dim i, ii As Integer

        For i = 0 To zl.Length - 1
            zl(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(zl(i))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1

        Dgw_v.Columns(11).DividerWidth = 1
        Dgw_v.Columns(21).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise

        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" + ControlChars.CrLf + hym

        For i = 2 To 11
            Dgw_v.Columns(i).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
            Dgw_v.Columns(i + 10).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i + 10).DefaultCellStyle.ForeColor = Color.Gray
            Dgw_v.Columns(i + 10).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For ii = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(ii).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim directionWindow As New ComponentModel.ListSortDirection
        directionWindow = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), directionWindow)

        ' fors counts rows that have a result; empty results are skipped everywhere below, so the
        ' draw number sdq can lag the row index in Dgw_d.
        fors = 0

        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then fors = fors + 1
        Next

        ' dq is how many trailing draws to show: 50 when nothing is chosen, all of them for 全部,
        ' else the leading number of the text as read by Val.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            dq = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            dq = fors
        Else
            dq = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' One tick per 100 rows; e.g. 250 rows gives Maximum 3 and values 1 and 2 at rows 100 and
        ' 200, so Value stays within Maximum.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        hhi = 0

        For i = 0 To Dgw_d.RowCount - 1
            hhi = hhi + 1
            Kh = ""
            KM = ""
            k2 = 0
            k3 = 0

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                sdq = sdq + 1
                Kh = Dgw_d.Rows(i).Cells(0).Value
                ' If the result is too short for the slice, Mid returns less text and Val of an
                ' empty piece gives 0, so digit 0 takes the hit.
                KM = Mid(Dgw_d.Rows(i).Cells(1).Value, Hh1, Hh2)
                k2 = Val(Mid(KM, 1, 1))
                k3 = Val(Mid(KM, 2, 1))

                ' Before resetting, the run that is ending for the hit digit is compared with the
                ' longest so far; only hit digits are checked here, so runs still open at the end
                ' are folded in after the loop.
                If Zsz_k_md(k2) < Zsz_k_js_md(k2) Then
                Else
                    Zsz_k_js_md(k2) = Zsz_k_md(k2)
                End If

                If Zsz_md(k3) < Zsz_js_md(k3) Then
                Else
                    Zsz_js_md(k3) = Zsz_md(k3)
                End If

                Zsz_k_md(k2) = KW
                Zsz_md(k3) = KW

                ' Advance all ten counters: the hit digit goes from KW to 0 and every other digit
                ' grows by 1. E.g. a digit that had missed 3 draws and is not hit now becomes 4.
                For k1 = 0 To Zsz_k_md.Length - 1

                    If Zsz_k_md(k1) <> KW Then
                        Zsz_k_md(k1) = Zsz_k_md(k1) + 1
                    Else
                        Zsz_k_md(k1) = 0
                    End If

                    If Zsz_md(k1) <> KW Then
                        Zsz_md(k1) = Zsz_md(k1) + 1
                    Else
                        Zsz_md(k1) = 0
                    End If
                Next

                ' Only the last dq draws are shown: with fors 200 and dq 50, draws with sdq 151 to
                ' 200 are added. Counting above still ran for earlier draws, so the first shown
                ' miss values include history before the window.
                If sdq > fors - dq Then '----------------直接到达指定期开始读取填值
                    hyi = hyi + 1
                    ' hyi counts shown rows; the grid was emptied above, so row hyi - 1 is the one
                    ' just added.
                    Dgw_v.Rows.Add(Kh, KM)

                    For k4 = 2 To 11
                        If k2 = k4 - 2 Then
                            ' Already 0 from the advance loop; hit cells show a dot instead of the
                            ' number.
                            Zsz_k_md(k4 - 2) = 0
                            Zsz(k2) = Zsz(k2) + 1
                            Dgw_v.Rows(hyi - 1).Cells(k4).Value = "●"
                            Dgw_v.Rows(hyi - 1).Cells(k4).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(hyi - 1).Cells(k4).Value = Zsz_k_md(k4 - 2)
                        End If

                        If k3 = k4 - 2 Then
                            Zsz_md(k4 - 2) = 0
                            Zsz_k(k3) = Zsz_k(k3) + 1
                            Dgw_v.Rows(hyi - 1).Cells(k4 + 10).Value = "●"
                            Dgw_v.Rows(hyi - 1).Cells(k4 + 10).Style.ForeColor = Color.Blue
                        Else
                            Dgw_v.Rows(hyi - 1).Cells(k4 + 10).Value = Zsz_md(k4 - 2)
                        End If
                    Next
                End If
            End If

            '------------------进度条

            If hhi Mod 100 = 0 Then
                hhi_k = hhi_k + 1
                Bar.Value = hhi_k
            End If
        Next

        '---------------------------------开奖期
        Bar.Value = 0
        Bar.Visible = False
        ' Footer: a label row, then 统计期 with the number of shown draws, with the digit labels 0-9
        ' written into that same last row.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", hyi)

        For i = 2 To 11
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = (i - 2).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Value = (i - 2).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.ForeColor = Color.Red
        Next

        '--------------------次数
        Dgw_v.Rows.Add("", "次数→")

        ' Hit counts cover the shown draws only, not the whole history.
        For i = 2 To 11
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Zsz(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Value = Zsz_k(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.ForeColor = Color.Red
        Next

        '--------------------最大遗漏

        Dgw_v.Rows.Add("最大遗漏")

        ' A digit not hit since its last appearance still has an open run in the current counter;
        ' folding it in here makes the longest miss include it, e.g. a digit unseen for the final
        ' 12 draws reports at least 12.
        For i = 2 To 11
            If Zsz_k_md(i - 2) > Zsz_k_js_md(i - 2) Then Zsz_k_js_md(i - 2) = Zsz_k_md(i - 2)
            If Zsz_md(i - 2) > Zsz_js_md(i - 2) Then Zsz_js_md(i - 2) = Zsz_md(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Zsz_k_js_md(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black

            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Value = Zsz_js_md(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 10).Style.ForeColor = Color.Black
        Next

        ' Selecting a cell in the last row scrolls the grid to the summary.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub

    ''' <summary>
    ''' Merged form: a digit is hit when it appears in either position of the slice, and one set of
    ''' counters, Zsz_md/Zsz_js_md, feeds columns 2-11. Window, progress and footer logic match
    ''' S_2x_zshi_wyl.
    ''' </summary>
    Private Sub S_2x_zshi_hyl()
        Dim dq, Hh1, Hh2, fors, sdq, hhi, hhi_k, hyi, k1, k2, k3 As Integer
        Dim Kh, KM, hym As String
        Dim Zsz(9) As Integer
        Dim Zsz_md(9) As Integer
        Dim Zsz_js_md(9) As Integer

        ' klot 0 or an odd value up to 11 reads characters 2-3; any other value reads characters
        ' 4-5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            Hh1 = 2 : Hh2 = 2
        Else
            Hh1 = 4 : Hh2 = 2
        End If

        Kh = ""
        KM = ""
        hym = ""

        If klot = 0 Or klot = 3 Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            hym = "十/个位"
        Else
            hym = "千/百位"
        End If

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        Dim zl(11) As DataGridViewTextBoxColumn
        Dim i, ii As Integer

        For i = 0 To zl.Length - 1
            zl(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(zl(i))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise

        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果" + ControlChars.CrLf + hym

        For i = 2 To 11
            Dgw_v.Columns(i).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For ii = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(ii).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim directionWindow As New ComponentModel.ListSortDirection
        directionWindow = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), directionWindow)

        fors = 0

        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then fors = fors + 1
        Next

        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            dq = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            dq = fors
        Else
            dq = Val(Cmb_d_q.Text)
        End If

        For i = 2 To 11
            Dgw_v.Columns(i).HeaderText = (i - 2).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        hhi = 0

        For i = 0 To Dgw_d.RowCount - 1
            hhi = hhi + 1
            Kh = ""
            KM = ""
            k2 = 0

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                sdq = sdq + 1
                Kh = Dgw_d.Rows(i).Cells(0).Value
                KM = Mid(Dgw_d.Rows(i).Cells(1).Value, Hh1, Hh2)

                ' Re-created for each row, so it flags only this row's digits; a pair like 33
                ' flags digit 3 once, and its hit count rises by one, not two.
                Dim kma(9) As Integer

                ' Each character's digit has its ending run compared with the longest before any
                ' digit is marked.
                For k1 = 1 To KM.Length
                    k2 = Val(Mid(KM, k1, 1))
                    kma(k2) = 1

                    If Zsz_md(k2) < Zsz_js_md(k2) Then
                    Else
                        Zsz_js_md(k2) = Zsz_md(k2)
                    End If
                Next

                ' Marking waits until both characters are read, so the longest-run check above
                ' sees the old count for both digits.
                For k3 = 0 To kma.Length - 1

                    If kma(k3) = 1 Then Zsz_md(k3) = KW
                Next
                ' Hit digits go from KW to 0; all others add 1.
                For k1 = 0 To Zsz_md.Length - 1

                    If Zsz_md(k1) <> KW Then
                        Zsz_md(k1) = Zsz_md(k1) + 1
                    Else
                        Zsz_md(k1) = 0
                    End If
                Next

                If sdq > fors - dq Then '----------------直接到达指定期开始读取填值
                    hyi = hyi + 1
                    Dgw_v.Rows.Add(Kh, KM)

                    For k1 = 0 To 9

                        ' A zero here means the digit was hit in this draw, since any missed digit
                        ' has just been raised to at least 1.
                        If Zsz_md(k1) = 0 Then
                            Zsz(k1) = Zsz(k1) + 1
                            Dgw_v.Rows(hyi - 1).Cells(k1 + 2).Value = "●"
                            Dgw_v.Rows(hyi - 1).Cells(k1 + 2).Style.ForeColor = Color.Red
                        Else
                            Dgw_v.Rows(hyi - 1).Cells(k1 + 2).Value = Zsz_md(k1)
                        End If
                    Next
                End If
            End If

            '------------------进度条

            If hhi Mod 100 = 0 Then
                hhi_k = hhi_k + 1
                Bar.Value = hhi_k
            End If
        Next

        '---------------------------------开奖期
        Bar.Value = 0
        Bar.Visible = False
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", hyi)

        For i = 2 To 11
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = (i - 2).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        '--------------------次数
        Dgw_v.Rows.Add("", "次数→")

        For i = 2 To 11
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Zsz(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        '--------------------最大遗漏

        Dgw_v.Rows.Add("最大遗漏")

        ' Open runs at the end are folded into the longest miss, as in S_2x_zshi_wyl.
        For i = 2 To 11
            If Zsz_md(i - 2) > Zsz_js_md(i - 2) Then Zsz_js_md(i - 2) = Zsz_md(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = Zsz_js_md(i - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub
#End Region

End Class
