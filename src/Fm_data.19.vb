' Builds trend tables in the Dgw_v grid from the rows held in Dgw_d, where column 0 holds an issue
' label and column 1 a result string whose first five characters are read as digits.
' S_5x_zshi_nums tracks five per-row counts over those digits, and S_5x_zshi_dingw tracks the
' single digit at one chosen position. Both keep a gap counter for each possible value; it resets
' to 0 when that value occurs and grows by one on every other non-empty row. Each method rebuilds
' Dgw_v's columns from scratch, scans all Dgw_d rows while stepping the Bar progress control,
' shows only the trailing rows chosen in Cmb_d_q, and appends summary rows for hit counts and
' longest gaps. Both return at once, leaving the grid untouched, when klot is 0 or 3.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out 32 columns: issue, result, then five groups of six columns starting at 2, 8, 14, 20
    ''' and 26. The column at group start + c stands for a count c (0 to 5) of digits in the
    ''' five-digit result that pass the group's test.
    ''' </summary>
    Private Sub S_5x_zshi_nums()
        Dim i, j1, j2, Jsj As Integer
        Dim n_jsj, Lg_z, Lg_c, Lg_t, Lg_jsj As Integer
        Dim k_jsj, Jg, mj As Integer
        Dim Dx() As Integer
        Dim words As String = ""
        Dim hm As String = ""
        ' Holds the previous non-empty result, which F_TSame compares with the current one; the
        ' first row is compared with this starting value.
        Dim YLsj As String = "00000"
        ' For each group there are three arrays, each indexed by the count 0 to 5: the current gap
        ' since that count last occurred (Its*), the longest gap seen (_cz), and the hits inside
        ' the displayed window (_n).
        Dim ItsGy(5), ItsZf(5), ItsDx(5), ItsBz(5), ItsDz(5) As Integer
        Dim ItsGy_cz(5), ItsZf_cz(5), ItsDx_cz(5), ItsBz_cz(5), ItsDz_cz(5) As Integer
        Dim ItsGy_n(5), ItsZf_n(5), ItsDx_n(5), ItsBz_n(5), ItsDz_n(5) As Integer

        If klot = 0 Or klot = 3 Then Exit Sub
        j1 = 1
        j2 = 5
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        Dim Tcol(31) As DataGridViewTextBoxColumn
        For i = 0 To Tcol.Length - 1
            Tcol(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(Tcol(i))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        ' Dividers go on columns 1, 7, 13, 19, 25 and 31, so a line falls after the result column
        ' and after the last column of each six-column group.
        For i = 1 To Dgw_v.Columns.Count - 1 Step 6
            Dgw_v.Columns(i).DividerWidth = 1
        Next

        For i = 0 To 5
            Dgw_v.Columns(i + 2).HeaderText = i.ToString
            Dgw_v.Columns(i + 8).HeaderText = i.ToString
            Dgw_v.Columns(i + 14).HeaderText = i.ToString
            Dgw_v.Columns(i + 20).HeaderText = i.ToString
            Dgw_v.Columns(i + 26).HeaderText = i.ToString
        Next
        Dgw_v.Columns(2).HeaderText = "奇" & Dgw_v.Columns(2).HeaderText
        Dgw_v.Columns(8).HeaderText = "质" & Dgw_v.Columns(8).HeaderText
        Dgw_v.Columns(14).HeaderText = "大" & Dgw_v.Columns(14).HeaderText
        Dgw_v.Columns(20).HeaderText = "传" & Dgw_v.Columns(20).HeaderText
        Dgw_v.Columns(26).HeaderText = "阳" & Dgw_v.Columns(26).HeaderText

        For i = 2 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        ' Shades the second and fourth groups (columns 8–13 and 20–25) so adjacent groups can be
        ' told apart.
        For i = 8 To 13
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(i + 12).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        Dim direction As System.ComponentModel.ListSortDirection
        direction = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direction)


        ' Lg_z counts rows with a non-empty result (VB compares Nothing as an empty string); rows
        ' with an empty result are skipped below and do not advance any gap.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                Lg_z = Lg_z + 1
            End If
        Next


        ' Lg_c is how many trailing non-empty rows to display: 50 for no choice or the dash
        ' placeholder, all of them for 全部, otherwise Val of the text. Non-numeric text gives 0,
        ' which shows no rows.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            Lg_c = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Lg_c = Lg_z
        Else
            Lg_c = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        ' The bar takes one step per 100 scanned rows: with 250 rows the maximum is Int(2.5) + 1 =
        ' 3 and the value reaches 2.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1


        For i = 0 To Dgw_d.RowCount - 1
            n_jsj = n_jsj + 1
            words = "" : hm = "" : k_jsj = 0

            ' An empty previous row leaves YLsj unchanged, so it keeps the last non-empty result.
            If i > 0 Then
                If Dgw_d.Rows(i - 1).Cells(1).Value.ToString <> Nothing Then
                    YLsj = Mid(Dgw_d.Rows(i - 1).Cells(1).Value, j1, j2)
                End If
            End If

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                Lg_t = Lg_t + 1
                words = Dgw_d.Rows(i).Cells(0).Value
                hm = Mid(Dgw_d.Rows(i).Cells(1).Value, j1, j2)

                ' ReDim without Preserve zeroes the tallies for each row. Dx(0) counts odd digits,
                ' Dx(1) digits for which KFun.F_zh_int returns 1, Dx(2) digits 5–9, and Dx(4)
                ' digits among 1, 2, 5, 8, 9. A non-digit character reads as 0 through Val. For
                ' result 13579: Dx(0)=5, Dx(2)=3, Dx(4)=3.
                ReDim Dx(4)
                For Jg = 1 To hm.Length
                    mj = Val(Mid(hm, Jg, 1))
                    If mj Mod 2 = 1 Then Dx(0) = Dx(0) + 1
                    If KFun.F_zh_int(mj) = 1 Then Dx(1) = Dx(1) + 1
                    If mj > 4 Then Dx(2) = Dx(2) + 1
                    If mj = 1 Or mj = 2 Or mj = 5 Or mj = 8 Or mj = 9 Then Dx(4) = Dx(4) + 1
                Next
                ' Dx(3) comes from F_TSame against the previous result and must fall within 0 to 5
                ' to index the six-slot arrays.
                Dx(3) = F_TSame(YLsj, hm)

                ' Before the reset, the gap of each value occurring now is the streak that just
                ' ended, so it is folded into the longest-gap record here. This runs for every
                ' scanned row, not only displayed ones.
                If ItsGy(Dx(0)) >= ItsGy_cz(Dx(0)) Then ItsGy_cz(Dx(0)) = ItsGy(Dx(0))
                If ItsZf(Dx(1)) >= ItsZf_cz(Dx(1)) Then ItsZf_cz(Dx(1)) = ItsZf(Dx(1))
                If ItsDx(Dx(2)) >= ItsDx_cz(Dx(2)) Then ItsDx_cz(Dx(2)) = ItsDx(Dx(2))
                If ItsBz(Dx(3)) >= ItsBz_cz(Dx(3)) Then ItsBz_cz(Dx(3)) = ItsBz(Dx(3))
                If ItsDz(Dx(4)) >= ItsDz_cz(Dx(4)) Then ItsDz_cz(Dx(4)) = ItsDz(Dx(4))

                ' KW marks the slots that occur now; the loop then adds one to every other slot
                ' and turns the marked ones to 0, so KW must differ from any real gap. Example: if
                ' the odd count is 3, ItsGy(3) becomes 0 and the other five slots each grow by
                ' one.
                ItsGy(Dx(0)) = KW
                ItsZf(Dx(1)) = KW
                ItsDx(Dx(2)) = KW
                ItsBz(Dx(3)) = KW
                ItsDz(Dx(4)) = KW
                For Jg = 0 To 5
                    If ItsGy(Jg) <> KW Then ItsGy(Jg) = ItsGy(Jg) + 1 Else ItsGy(Jg) = 0
                    If ItsZf(Jg) <> KW Then ItsZf(Jg) = ItsZf(Jg) + 1 Else ItsZf(Jg) = 0
                    If ItsDx(Jg) <> KW Then ItsDx(Jg) = ItsDx(Jg) + 1 Else ItsDx(Jg) = 0
                    If ItsBz(Jg) <> KW Then ItsBz(Jg) = ItsBz(Jg) + 1 Else ItsBz(Jg) = 0
                    If ItsDz(Jg) <> KW Then ItsDz(Jg) = ItsDz(Jg) + 1 Else ItsDz(Jg) = 0
                Next


                ' Only the last Lg_c non-empty rows are shown: with Lg_z = 200 and Lg_c = 50, rows
                ' whose running count Lg_t is 151 to 200 are added, while gaps still reflect all
                ' earlier rows. Row Lg_jsj - 1 is the one just added, because the grid was emptied
                ' at the start.
                If Lg_t > (Lg_z - Lg_c) Then
                    Lg_jsj = Lg_jsj + 1
                    Dgw_v.Rows.Add(words, hm)
                    For Jg = 0 To 5
                        ' A gap of 0 means the value occurred in this row, so it is marked and
                        ' tallied. Gaps above 358 show a hollow mark instead of the number.
                        If ItsGy(Jg) = 0 Then
                            ItsGy_n(Jg) = ItsGy_n(Jg) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 2).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 2).Style.ForeColor = Color.SeaGreen
                        ElseIf ItsGy(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 2).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 2).Value = ItsGy(Jg)
                        End If

                        If ItsZf(Jg) = 0 Then
                            ItsZf_n(Jg) = ItsZf_n(Jg) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 8).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 8).Style.ForeColor = Color.Blue
                        ElseIf ItsZf(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 8).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 8).Value = ItsZf(Jg)
                        End If

                        If ItsDx(Jg) = 0 Then
                            ItsDx_n(Jg) = ItsDx_n(Jg) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 14).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 14).Style.ForeColor = Color.Red
                        ElseIf ItsDx(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 14).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 14).Value = ItsDx(Jg)
                        End If

                        If ItsBz(Jg) = 0 Then
                            ItsBz_n(Jg) = ItsBz_n(Jg) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 20).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 20).Style.ForeColor = Color.Black
                        ElseIf ItsBz(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 20).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 20).Value = ItsBz(Jg)
                        End If

                        If ItsDz(Jg) = 0 Then
                            ItsDz_n(Jg) = ItsDz_n(Jg) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 26).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 26).Style.ForeColor = Color.LightSeaGreen
                        ElseIf ItsDz(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 26).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 26).Value = ItsDz(Jg)
                        End If
                    Next
                End If
            End If
            ' n_jsj counts every scanned row, empty or not, so the bar advances once per 100 rows.
            If n_jsj Mod 100 = 0 Then
                Jsj = Jsj + 1
                Bar.Value = Jsj
            End If
        Next
        Bar.Value = 0 : Bar.Visible = False


        ' Footer rows follow the data rows, and each styling loop below targets the row just added
        ' at RowCount - 1.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' This row carries the number of displayed rows and repeats the value labels 0 to 5 under
        ' each group.
        Dgw_v.Rows.Add("统计期", Lg_jsj)

        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        For i = 8 To 13
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 12).Style.ForeColor = Color.Red
        Next
        For i = 0 To 5
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 2).Value = i.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 8).Value = i.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 14).Value = i.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = i.ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 26).Value = i.ToString
        Next

        ' Hit counts per value, taken from displayed rows only.
        Dgw_v.Rows.Add("", "次数→")
        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next
        For i = 8 To 13
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 12).Style.ForeColor = Color.Red
        Next
        For i = 0 To 5
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 2).Value = ItsGy_n(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 8).Value = ItsZf_n(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 14).Value = ItsDx_n(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = ItsBz_n(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 26).Value = ItsDz_n(i)
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For i = 2 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next
        ' Gaps still open after the last row have no closing hit, so they are compared with the
        ' recorded maximum before the longest gaps are written.
        For i = 0 To 5
            If ItsGy(i) > ItsGy_cz(i) Then ItsGy_cz(i) = ItsGy(i)
            If ItsZf(i) > ItsZf_cz(i) Then ItsZf_cz(i) = ItsZf(i)
            If ItsDx(i) > ItsDx_cz(i) Then ItsDx_cz(i) = ItsDx(i)
            If ItsBz(i) > ItsBz_cz(i) Then ItsBz_cz(i) = ItsBz(i)
            If ItsDz(i) > ItsDz_cz(i) Then ItsDz_cz(i) = ItsDz(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 2).Value = ItsGy_cz(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 8).Value = ItsZf_cz(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 14).Value = ItsDx_cz(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 20).Value = ItsBz_cz(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 26).Value = ItsDz_cz(i)
        Next


        ' Selecting the first cell of the last row brings the summary rows into view.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub

    ''' <summary>
    ''' Runs the same scan for one digit position. s from 1 to 5 picks the character of the result
    ''' and the header name from nml, and gaps are kept per digit 0 to 9 in columns 3 to 12. An s
    ''' outside 1 to 5 raises an index error at the header lookup.
    ''' </summary>
    Private Sub S_5x_zshi_dingw(ByVal s As Integer)
        Dim i, j1, j2, Jsj As Integer
        Dim n_jsj, Lg_z, Lg_c, Lg_t, Lg_jsj As Integer
        Dim k_jsj, Jg As Integer
        Dim words As String = ""
        Dim hm As String = ""
        ' For each digit 0 to 9 there are three arrays: the current gap, the longest gap over all
        ' scanned rows, and the hits within the displayed window.
        Dim It_wz(9), It_wz_cz(9), It_wz_n(9) As Integer

        If klot = 0 Or klot = 3 Then Exit Sub
        j1 = 1
        j2 = 5

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        ' Sets up 13 columns: issue, result, the selected digit, then one column per digit at
        ' index digit + 3.
        Dim Tcol(12) As DataGridViewTextBoxColumn
        For i = 0 To Tcol.Length - 1
            Tcol(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(Tcol(i))
        Next
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 45

        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red

        Dgw_v.Columns(0).DividerWidth = 1
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue

        Dim nml() As String = {"万位", "千位", "百位", "十位", "个位"}
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = nml(s - 1)
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).HeaderText = (i - 3).ToString
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next

        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim direction As System.ComponentModel.ListSortDirection
        direction = System.ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), direction)


        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                Lg_z = Lg_z + 1
            End If
        Next

        ' Uses the same window rule as the count table: 50 by default, all rows for 全部, else Val
        ' of the text.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            Lg_c = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Lg_c = Lg_z
        Else
            Lg_c = Val(Cmb_d_q.Text)
        End If

        Bar.Value = 0
        Bar.Visible = True
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For i = 0 To Dgw_d.RowCount - 1
            n_jsj = n_jsj + 1
            words = "" : hm = "" : k_jsj = 0

            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                Lg_t = Lg_t + 1
                words = Dgw_d.Rows(i).Cells(0).Value
                hm = Mid(Dgw_d.Rows(i).Cells(1).Value, j1, j2)

                ' Takes the digit at position s; for result 40718 with s = 3 this is 7. A result
                ' shorter than s gives an empty string from Mid, which Val turns into 0.
                k_jsj = Val(Mid(hm, s, 1))

                ' Records the streak that ends now for the current digit, before its gap is reset.
                If It_wz(k_jsj) >= It_wz_cz(k_jsj) Then It_wz_cz(k_jsj) = It_wz(k_jsj)


                ' Only the current digit is marked with KW, so after the loop exactly one slot is
                ' 0 and every other slot grew by one.
                It_wz(k_jsj) = KW
                For Jg = 0 To It_wz.Length - 1
                    If It_wz(Jg) <> KW Then It_wz(Jg) = It_wz(Jg) + 1 Else It_wz(Jg) = 0
                Next


                ' Rows are displayed only past Lg_z - Lg_c, so earlier rows feed the gaps and
                ' longest gaps but not the hit counts.
                If Lg_t > (Lg_z - Lg_c) Then
                    Lg_jsj = Lg_jsj + 1
                    Dgw_v.Rows.Add(words, hm, k_jsj)

                    For Jg = 0 To 9
                        ' Only the current digit's slot can be 0 here, so tallying It_wz_n(k_jsj)
                        ' counts the same digit as Jg.
                        If It_wz(Jg) = 0 Then
                            It_wz_n(k_jsj) = It_wz_n(k_jsj) + 1
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 3).Value = "●"
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 3).Style.ForeColor = Color.Blue
                        ElseIf It_wz(Jg) > 358 Then
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 3).Value = "○"
                        Else
                            Dgw_v.Rows(Lg_jsj - 1).Cells(Jg + 3).Value = It_wz(Jg)
                        End If
                    Next
                End If
            End If
            If n_jsj Mod 100 = 0 Then
                Jsj = Jsj + 1
                Bar.Value = Jsj
            End If
        Next
        Bar.Value = 0 : Bar.Visible = False

        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' This row carries the number of displayed rows and labels columns 3 to 12 with their
        ' digits.
        Dgw_v.Rows.Add("统计期", Lg_jsj)
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = (i - 3).ToString
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("", "次数→")
        For i = 3 To Dgw_v.ColumnCount - 1
            ' Hit count of each digit over the displayed rows.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = It_wz_n(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        Dgw_v.Rows.Add("最大遗漏")
        For i = 3 To Dgw_v.ColumnCount - 1
            ' Streaks still running after the last row are counted toward the longest gap.
            If It_wz(i - 3) > It_wz_cz(i - 3) Then It_wz_cz(i - 3) = It_wz(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Value = It_wz_cz(i - 3)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
        Next

        ' Selecting the first cell of the last row scrolls the grid to the summary rows.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
    End Sub

End Class
