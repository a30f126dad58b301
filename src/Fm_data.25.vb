' Builds miss-tracking tables in the Dgw_v grid from the draw history in Dgw_d. Each routine puts
' every non-empty result into one of a fixed set of categories through a KFun routine, then tracks
' how many draws each category has gone without appearing. All three follow one flow: clear and
' lay out the grid, count the non-empty results, and pick a window size from Cmb_d_q. They then
' walk every history row, updating the per-category counters but adding grid rows only for the
' window, and finally sort and append summary rows. Because the counters run over the whole
' history, the gaps shown in the first window row include draws before the window.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

#Region "统计遗漏"
#Region "五星变距"
    ''' <summary>
    ''' Fills Dgw_v with one row per recent draw: issue, result, the index KFun.F_bianju gives it,
    ''' and ten columns with the number of draws since each index 0–9 last appeared. Summary rows
    ''' follow.
    ''' </summary>
    Private Sub S_5x_bianju()
        ' Clearing rows and columns first means the draw rows added below start at index 0, which
        ' the Tj_3 - 1 row indexing relies on.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim scq As String = ""
        Dim skj As String = ""
        Dim I, X As Integer
        ' Thirteen columns: issue, result, the index itself, and one column per index 0 to 9,
        ' placed at column 3 + index.
        Dim TextColumn(12) As DataGridViewTextBoxColumn

        For I = 0 To TextColumn.Length - 1
            TextColumn(I) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(TextColumn(I))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 65

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(2).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "边距"

        Dgw_v.Columns(2).DividerWidth = 1

        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue

        For I = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I).HeaderText = (I - 3).ToString
            Dgw_v.Columns(I).DefaultCellStyle.ForeColor = Color.Gray
        Next
        Dim Tj_0 As Integer = 0
        Dim Tj_1 As Integer = 0
        Dim Tj_3 As Integer = 0
        Dim Bar_value_0 As Integer = 0
        Dim Bar_value As Integer = 0
        Dim K As Integer = 0

        ' Tj_0 counts rows with a non-empty result. VB compares a string with Nothing as with an
        ' empty string, so blank results are skipped here and in the main loop.
        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_0 += 1
            End If
        Next
        Dim Tj_4 As Integer          'START 值
        ' Tj_4 is how many of the most recent non-empty draws to show: 50 when nothing or the
        ' dashes are chosen, all of them for 全部, and otherwise the leading number of the text via
        ' Val, which gives 0 when there is none.
        If Me.Cmb_d_q.Text = Nothing Or Me.Cmb_d_q.Text = "-----" Then
            Tj_4 = 50
        ElseIf Me.Cmb_d_q.Text = "全部" Then
            Tj_4 = Tj_0
        Else
            Tj_4 = Val(Me.Cmb_d_q.Text)
        End If


        Bar.Value = 0
        Bar.Visible = True
        ' One bar step per 100 source rows. For example, 250 rows gives Maximum 3, and the value
        ' reaches 2 before the bar is hidden again.
        Bar.Maximum = Int(Me.Dgw_d.RowCount / 100) + 1
        ' KW_Arr holds the running gap per index and YL_Arr the longest gap seen over the whole
        ' history. YL_Frm counts hits within the shown window only.
        Dim KW_Arr(9) As Integer
        Dim YL_Arr(9) As Integer
        Dim YL_Frm(9) As Integer
        Dim bj_arr As Integer = 0
        For I = 0 To Dgw_d.RowCount - 1
            bj_arr = 0
            Bar_value += 1

            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_1 += 1
                scq = Dgw_d.Rows(I).Cells(0).Value
                skj = Dgw_d.Rows(I).Cells(1).Value.ToString
                ' The returned index selects one of ten counters and must lie in 0 to 9.
                bj_arr = KFun.F_bianju(skj)
                ' The longest gap is taken just before the counter is reset, for gaps closed by
                ' a hit. The gap still open at the last draw is taken in before the row is shown.
                If KW_Arr(bj_arr) >= YL_Arr(bj_arr) Then
                    YL_Arr(bj_arr) = KW_Arr(bj_arr)
                End If
                ' Marking the hit index with KW lets the loop below reset it to 0 while every
                ' other counter grows by one. For example, an index hit at draws 1 and 6 reads 0,
                ' 1, 2, 3, 4 over draws 1 to 5; at draw 6 it records 4 as its gap before dropping
                ' back to 0.
                KW_Arr(bj_arr) = KW

                For X = 0 To KW_Arr.Length - 1
                    If KW_Arr(X) <> KW Then
                        KW_Arr(X) += 1
                    Else
                        KW_Arr(X) = 0
                    End If
                Next
                ' Only the last Tj_4 non-empty draws get a grid row. With Tj_0 = 200 and Tj_4 =
                ' 50, rows are added for Tj_1 from 151 to 200. A Tj_4 larger than Tj_0 shows every
                ' draw.
                If Tj_1 > Tj_0 - Tj_4 Then
                    Tj_3 += 1
                    Dgw_v.Rows.Add(scq, skj, bj_arr)
                    For X = 0 To KW_Arr.Length - 1
                        ' A zero counter means this index came up on this draw, so the cell is
                        ' marked ● in red and counted toward the 次数 row.
                        If KW_Arr(X) = 0 Then
                            YL_Frm(X) += 1
                            Dgw_v.Rows(Tj_3 - 1).Cells(X + 3).Value = "●"
                            Dgw_v.Rows(Tj_3 - 1).Cells(X + 3).Style.ForeColor = Color.Red
                        Else
                            ' Counts of 358 or more are shown as ○ instead of a number.
                            If KW_Arr(X) < 358 Then
                                Dgw_v.Rows(Tj_3 - 1).Cells(X + 3).Value = KW_Arr(X)
                            Else
                                Dgw_v.Rows(Tj_3 - 1).Cells(X + 3).Value = "○"
                            End If
                        End If
                    Next
                End If
            End If
            If Bar_value Mod 100 = 0 Then
                Bar_value_0 += 1
                Bar.Value = Bar_value_0
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False

        For I = 0 To Dgw_v.ColumnCount - 1
            ' With header sorting turned off, clicking a column cannot move the summary rows in
            ' among the draw rows.
            Dgw_v.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim sway As ComponentModel.ListSortDirection
        sway = ComponentModel.ListSortDirection.Ascending
        ' Sorting by the issue column happens before the summary rows are appended, so those rows
        ' stay at the bottom.
        Dgw_v.Sort(Dgw_v.Columns(0), sway)

        ' Four summary rows follow: a label row, the number of shown draws with the index labels,
        ' the window hit counts, and the longest gaps.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", Tj_3)
        For I = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = (I - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数→")
        For I = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Frm(I - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        ' Any longest gap above 358 is reported as 0 in the 最大遗漏 row.
        For I = 0 To YL_Arr.Length - 1
            If KW_Arr(I) > YL_Arr(I) Then YL_Arr(I) = KW_Arr(I)
            If YL_Arr(I) > 358 Then YL_Arr(I) = 0
        Next

        Dgw_v.Rows.Add("", "最大遗漏")
        For I = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Arr(I - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next
        ' Making a cell of the last row current scrolls the view to the summary rows.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region

#Region "后三位变位"
    ''' <summary>
    ''' Builds the same kind of table for nine categories from KFun.F_Pbol_3D, which compares
    ''' characters 2–4 of each result with those of the row before it.
    ''' </summary>
    Private Sub S_5x_pbol_z3w()
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim CB As String = "000"
        Dim scq As String = ""
        Dim skj As String = ""
        Dim I, X, Z, K As Integer
        Dim KK As Integer
        Dim ds As Integer
        Dim TextColumn() As DataGridViewTextBoxColumn

        ' The two nested 0–2 loops fill lb_a with the nine labels 00, 01, 02, 10 … 22, in the same
        ' order as category indexes 0–8. They are used in the headers and in the label row.
        Dim lb_a(8) As String
        KK = 0
        For I = 0 To 2
            For Z = 0 To 2
                ds += 1
                Dim a As String = I.ToString & Z.ToString
                lb_a(ds - 1) = a
            Next
        Next

        ' Eleven columns: issue, the three-character part, and one column per category at 2 +
        ' index; there is no separate index column here.
        ReDim TextColumn(10)
        For I = 0 To TextColumn.Length - 1
            TextColumn(I) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(TextColumn(I))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖" & vbCrLf & "[中三位]"
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I).HeaderText = (I - 2) & " [" & lb_a(I - 2) & "]"
            Dgw_v.Columns(I).DefaultCellStyle.ForeColor = Color.Gray
        Next
        Dim Tj_0 As Integer = 0
        Dim Tj_1 As Integer = 0
        Dim Tj_3 As Integer = 0
        Dim Bar_value_0 As Integer = 0
        Dim Bar_value As Integer = 0
        Dim K_0 As Integer = 0

        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_0 += 1
            End If
        Next

        Dim Tj_4 As Integer          'START 值
        If Me.Cmb_d_q.Text = Nothing Or Me.Cmb_d_q.Text = "-----" Then
            Tj_4 = 50
        ElseIf Me.Cmb_d_q.Text = "全部" Then
            Tj_4 = Tj_0
        Else
            Tj_4 = Val(Me.Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Me.Dgw_d.RowCount / 100) + 1
        Dim KW_Arr(8) As Integer
        Dim YL_Arr(8) As Integer
        Dim YL_Frm(8) As Integer
        K_0 = 0
        For I = 0 To Dgw_d.RowCount - 1
            Dim bj_arr As Integer = 0
            Bar_value += 1

            ' CB takes characters 2–4 of the previous row's result, so the first row is compared
            ' with 000. The previous row is read whether or not its result was empty.
            If I > 0 Then CB = Mid(Me.Dgw_d.Rows(I - 1).Cells(1).Value.ToString, 2, 3)

            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_1 += 1
                scq = Dgw_d.Rows(I).Cells(0).Value
                ' Mid is 1-based, so this takes the second, third and fourth characters of the
                ' result.
                skj = Mid(Dgw_d.Rows(I).Cells(1).Value.ToString, 2, 3)

                ' The returned index must lie in 0 to 8 to select one of the nine counters.
                bj_arr = KFun.F_Pbol_3D(skj, CB)
                '-------------------------
                If KW_Arr(bj_arr) >= YL_Arr(bj_arr) Then
                    YL_Arr(bj_arr) = KW_Arr(bj_arr)
                End If
                ' As in S_5x_bianju, KW marks the hit so the following loop resets only that
                ' counter and advances the others.
                KW_Arr(bj_arr) = KW

                For K = 0 To KW_Arr.Length - 1
                    If KW_Arr(K) <> KW Then
                        KW_Arr(K) += 1
                    Else
                        KW_Arr(K) = 0
                    End If
                Next
                ' Same window rule: only the last Tj_4 non-empty draws are shown, while the
                ' counters keep running from the first row.
                If Tj_1 > Tj_0 - Tj_4 Then
                    Tj_3 += 1
                    Dgw_v.Rows.Add(scq, skj)
                    For K = 0 To KW_Arr.Length - 1
                        ' Category columns are offset by 2 here, not 3, because the row holds only
                        ' the issue and the result part.
                        If KW_Arr(K) = 0 Then
                            YL_Frm(K) += 1
                            Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = "●"
                            Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Style.ForeColor = Color.Red
                        Else
                            If KW_Arr(K) < 358 Then
                                Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = KW_Arr(K)
                            Else
                                Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = "○"
                            End If
                        End If
                    Next
                End If
            End If
            If Bar_value Mod 100 = 0 Then
                K_0 += 1
                Bar.Value = K_0
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False

        For I = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim sway As ComponentModel.ListSortDirection
        sway = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sway)

        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", Tj_3)
        ' The label row under the draw count repeats each column header, number and bracketed
        ' label alike.
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = (I - 2) & " [" & lb_a(I - 2) & "]"
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数→")
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Frm(I - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        ' The gap still open at the last draw is folded in here before the longest gaps are
        ' written out.
        For I = 0 To YL_Arr.Length - 1
            If KW_Arr(I) > YL_Arr(I) Then YL_Arr(I) = KW_Arr(I)
            If YL_Arr(I) > 358 Then YL_Arr(I) = 0
        Next

        Dgw_v.Rows.Add("", "最大遗漏")
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Arr(I - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region

#Region "五星跨度"
    ''' <summary>
    ''' Same layout as S_5x_pbol_z3w, but the category comes from KFun.F_pbol_5x, which compares the
    ''' whole result string with the previous row's whole result.
    ''' </summary>
    Private Sub S_5x_pbol()
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim scq As String = ""
        Dim skj As String = ""
        Dim CB As String = "00000"
        Dim I, X, Z, K As Integer
        Dim KK As Integer
        Dim ds As Integer
        Dim TextColumn() As DataGridViewTextBoxColumn
        Dim skj_r As String = ""
        ' lb_a is built the same way as in S_5x_pbol_z3w, giving the nine labels 00 to 22 that
        ' match indexes 0–8.
        Dim lb_a(8) As String
        KK = 0
        For I = 0 To 2
            For Z = 0 To 2
                ds += 1
                Dim a As String = I.ToString & Z.ToString
                lb_a(ds - 1) = a
            Next
        Next
        ReDim TextColumn(10)
        For I = 0 To TextColumn.Length - 1
            TextColumn(I) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(TextColumn(I))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1

        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I).HeaderText = (I - 2) & " [" & lb_a(I - 2) & "]"
            Dgw_v.Columns(I).DefaultCellStyle.ForeColor = Color.Gray
        Next
        Dim Tj_0 As Integer = 0
        Dim Tj_1 As Integer = 0
        Dim Tj_3 As Integer = 0
        Dim Bar_value_0 As Integer = 0
        Dim Bar_value As Integer = 0
        Dim K_0 As Integer = 0

        For I = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_0 += 1
            End If
        Next
        Dim Tj_4 As Integer          'START 值
        If Me.Cmb_d_q.Text = Nothing Or Me.Cmb_d_q.Text = "-----" Then
            Tj_4 = 50
        ElseIf Me.Cmb_d_q.Text = "全部" Then
            Tj_4 = Tj_0
        Else
            Tj_4 = Val(Me.Cmb_d_q.Text)
        End If
        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Me.Dgw_d.RowCount / 100) + 1
        Dim KW_Arr(8) As Integer
        Dim YL_Arr(8) As Integer
        Dim YL_Frm(8) As Integer
        K_0 = 0
        For I = 0 To Dgw_d.RowCount - 1
            Dim bj_arr As Integer = 0
            Bar_value += 1

            ' CB starts as 00000 for the first row and afterwards holds the previous row's full
            ' result text.
            If I > 0 Then CB = Dgw_d.Rows(I - 1).Cells(1).Value.ToString

            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                Tj_1 += 1
                scq = Dgw_d.Rows(I).Cells(0).Value
                skj = Dgw_d.Rows(I).Cells(1).Value

                ' The returned index must lie in 0 to 8 to index the nine counters.
                bj_arr = KFun.F_pbol_5x(skj, CB)
                '-------------------------
                If KW_Arr(bj_arr) >= YL_Arr(bj_arr) Then
                    YL_Arr(bj_arr) = KW_Arr(bj_arr)
                End If
                KW_Arr(bj_arr) = KW

                For K = 0 To KW_Arr.Length - 1
                    If KW_Arr(K) <> KW Then
                        KW_Arr(K) += 1
                    Else
                        KW_Arr(K) = 0
                    End If
                Next
                ' Rows are added in history order, so the Tj_3-th shown draw sits at row Tj_3 - 1
                ' until the sort below.
                If Tj_1 > Tj_0 - Tj_4 Then
                    Tj_3 += 1
                    Dgw_v.Rows.Add(scq, skj)
                    For K = 0 To KW_Arr.Length - 1
                        If KW_Arr(K) = 0 Then
                            YL_Frm(K) += 1
                            Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = "●"
                            Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Style.ForeColor = Color.Red
                        Else
                            If KW_Arr(K) < 358 Then
                                Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = KW_Arr(K)
                            Else
                                Dgw_v.Rows(Tj_3 - 1).Cells(K + 2).Value = "○"
                            End If
                        End If
                    Next
                End If
            End If
            If Bar_value Mod 100 = 0 Then
                K_0 += 1
                Bar.Value = K_0
            End If
        Next
        Bar.Value = 0
        Bar.Visible = False

        For I = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim sway As ComponentModel.ListSortDirection
        sway = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), sway)

        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", Tj_3)
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = (I - 2) & " [" & lb_a(I - 2) & "]"
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        ' Of the three routines, only this one sets the height of the label row, to 35.
        Dgw_v.Rows(Dgw_v.RowCount - 1).Height = 35

        Dgw_v.Rows.Add("", "次数→")
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Frm(I - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next

        ' Longest gaps include the gap still open at the end, and any value above 358 is shown as
        ' 0.
        For I = 0 To YL_Arr.Length - 1
            If KW_Arr(I) > YL_Arr(I) Then YL_Arr(I) = KW_Arr(I)
            If YL_Arr(I) > 358 Then YL_Arr(I) = 0
        Next

        Dgw_v.Rows.Add("", "最大遗漏")
        For I = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Value = YL_Arr(I - 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(I).Style.ForeColor = Color.Black
        Next
        ' Selecting the last row moves the view down to the 最大遗漏 summary.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If
    End Sub
#End Region
#End Region

End Class
