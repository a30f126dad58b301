Imports System.Data.SqlClient
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    '------------------五星大小统计-------------------
    Private Sub S_5x_zshi_dx()
        '变量
        Dim i As Integer, n As Integer, n2 As Integer
        Dim qs As Integer = 0
        Dim tj_q As Integer = 0
        Dim n1 As Integer = 0
        Dim j As Integer
        Dim n5 As Integer = 0
        Dim n3 As Integer = 0
        Dim n4 As Integer = 0
        Dim qh As String = ""
        Dim temp1 As String = ""
        Dim dxs As String = ""
        Dim m1(1), m2(1), m3(1), m4(1), m5(1) As Integer
        Dim mj1(1), mj2(1), mj3(1), mj4(1), mj5(1) As Integer
        Dim yl1(1), yl2(1), yl3(1), yl4(1), yl5(1) As Integer

        '处理
        If klot = 0 Or klot = 3 Then Exit Sub
        n = 1  '开始
        n2 = 5  '长度

        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0

        '创建数据值列
        Dim col_v(12) As DataGridViewTextBoxColumn
        For i = 0 To col_v.Length - 1
            col_v(i) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(col_v(i))
        Next

        '设置大小
        '宽度(块)
        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 70
        '前景色(数据块)
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        '分隔块(数据块)
        Dgw_v.Columns(0).DividerWidth = 1
        For i = 2 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Columns(i).DividerWidth = 1
        Next
        '背景色(Head)
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        '前景色(Head)
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        '表头文字
        Dgw_v.Columns(0).HeaderText = "期号"
        Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "五星大小"

        ' Columns 3..12 hold a small/big pair for each position: position p uses 3 + 2p for small
        ' and 4 + 2p for big.
        Dim zb_dx() As String = {"[万]小", "大", "[千]小", "大", "[百]小", "大", "[十]小", "大", "[个]小", "大"}
        For i = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(i).HeaderText = zb_dx(i - 3)
            Dgw_v.Columns(i).DefaultCellStyle.ForeColor = Color.Gray
        Next
        ' Thousands (5,6) and tens (9,10) are shaded to band alternate positions.
        For i = 5 To 6
            Dgw_v.Columns(i).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(i + 4).DefaultCellStyle.BackColor = Color.LightBlue
        Next
        '关闭排序
        For i = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '排序
        Dim s_md As System.ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Ascending
        Dgw_v.Sort(Dgw_v.Columns(0), s_md)

        ' A first pass counts the rows with a non-empty result into qs, because the display window
        ' below is measured back from the last such row.
        For i = 0 To Dgw_d.RowCount - 1
            ' Comparing a string with Nothing in VB treats Nothing as "", so this counts rows
            ' whose result is not empty.
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then qs += 1
        Next

        '当前统计期
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            tj_q = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            tj_q = qs
        Else
            ' Val reads the leading number of the text, so a value that does not start with digits
            ' gives 0 and no data rows are displayed.
            tj_q = Val(Cmb_d_q.Text)
        End If


        Bar.Value = 0
        Bar.Visible = True
        ' The bar steps once every 100 rows. 250 rows give a maximum of 3.
        Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1
        For i = 0 To Dgw_d.RowCount - 1

            ' n3 counts every source row, empty ones included, so the bar tracks rows scanned
            ' rather than rows used.
            n3 += 1
            qh = "" : temp1 = "" : dxs = ""


            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                ' n1 is the 1-based position of this row among the non-empty rows. The window test
                ' further down compares it with qs.
                n1 += 1
                qh = Dgw_d.Rows(i).Cells(0).Value
                ' n and n2 take the first five characters of the result, so "382719" becomes
                ' "38271".
                temp1 = Mid(Dgw_d.Rows(i).Cells(1).Value, n, n2)

                ' Positions past the end of a short result keep 0 and count as small. Val gives 0
                ' for a non-digit, which also counts as small.
                Dim b(4) As Integer
                For j = 1 To temp1.Length
                    Dim a As Integer = Val(Mid(temp1, j, 1))
                    ' Digits 0-4 are small (0) and 5-9 are big (1), so "38271" gives 0,1,0,1,0.
                    If a < 5 Then
                        b(j - 1) = 0
                    Else
                        b(j - 1) = 1
                    End If
                Next

                '遗漏次数重置-------
                If m1(b(0)) >= yl1(b(0)) Then yl1(b(0)) = m1(b(0))
                If m2(b(1)) >= yl2(b(1)) Then yl2(b(1)) = m2(b(1))
                If m3(b(2)) >= yl3(b(2)) Then yl3(b(2)) = m3(b(2))
                If m4(b(3)) >= yl4(b(3)) Then yl4(b(3)) = m4(b(3))
                If m5(b(4)) >= yl5(b(4)) Then yl5(b(4)) = m5(b(4))


                ' The digit just drawn is flagged with KW so the loop below zeroes its miss count,
                ' while the other side of the same position grows by one.
                m1(b(0)) = KW : m2(b(1)) = KW : m3(b(2)) = KW
                m4(b(3)) = KW : m5(b(4)) = KW

                ' Worked case for the ten-thousands position: m1 is {0, 2} and a big digit is
                ' drawn. m1(1) is flagged, then this loop turns m1 into {1, 0}. Small has now
                ' missed once and big has just hit.
                For j = 0 To 1 Step 1
                    '遗漏次数加_
                    If m1(j) <> KW Then m1(j) += 1 Else m1(j) = 0
                    If m2(j) <> KW Then m2(j) += 1 Else m2(j) = 0
                    If m3(j) <> KW Then m3(j) += 1 Else m3(j) = 0
                    If m4(j) <> KW Then m4(j) += 1 Else m4(j) = 0
                    If m5(j) <> KW Then m5(j) += 1 Else m5(j) = 0
                Next

                '开始统计_________________

                If n1 > qs - tj_q Then
                    ' n4 counts the rows written to Dgw_v. It is used both as the row index and as
                    ' the "统计期" total.
                    n4 += 1

                    '大小显示
                    For j = 1 To temp1.Length
                        ' dxs uses the same 0-4 / 5-9 split as b, one character per digit, so
                        ' "38271" shows as "01010". A result shorter than five digits gives a
                        ' shorter string.
                        If Val(Mid(temp1, j, 1)) > 4 Then dxs &= "1" Else dxs &= "0"
                    Next

                    Dgw_v.Rows.Add(qh, temp1, dxs)
                    ' j = 0 is the small side and j = 1 the big side, so position p writes to
                    ' columns 3 + 2p + j. A zero count means that side was drawn in this row. Only
                    ' rows inside the window add to the hit totals mj1 to mj5.
                    For j = 0 To 1 Step 1
                        '遗漏值次数
                        If m1(j) = 0 Then
                            mj1(j) += 1
                            ' n4 - 1 is the row just added, since the grid was emptied at the
                            ' start and rows are only added here.
                            Dgw_v.Rows(n4 - 1).Cells(j + 3).Value = "●"
                        Else
                            ' Misses above 358 show as "○" instead of a number.
                            If m1(j) > 358 Then
                                Dgw_v.Rows(n4 - 1).Cells(j + 3).Value = "○"
                            Else
                                Dgw_v.Rows(n4 - 1).Cells(j + 3).Value = m1(j)
                            End If
                        End If

                        If m2(j) = 0 Then
                            mj2(j) += 1
                            Dgw_v.Rows(n4 - 1).Cells(j + 5).Value = "●"
                        Else
                            If m2(j) > 358 Then
                                Dgw_v.Rows(n4 - 1).Cells(j + 5).Value = "○"
                            Else
                                Dgw_v.Rows(n4 - 1).Cells(j + 5).Value = m2(j)
                            End If

                        End If
                        If m3(j) = 0 Then
                            mj3(j) += 1
                            Dgw_v.Rows(n4 - 1).Cells(j + 7).Value = "●"
                        Else
                            If m3(j) > 358 Then
                                Dgw_v.Rows(n4 - 1).Cells(j + 7).Value = "○"
                            Else
                                Dgw_v.Rows(n4 - 1).Cells(j + 7).Value = m3(j)
                            End If

                        End If
                        If m4(j) = 0 Then
                            mj4(j) += 1
                            Dgw_v.Rows(n4 - 1).Cells(j + 9).Value = "●"
                        Else
                            If m4(j) > 358 Then
                                Dgw_v.Rows(n4 - 1).Cells(j + 9).Value = "○"
                            Else
                                Dgw_v.Rows(n4 - 1).Cells(j + 9).Value = m4(j)
                            End If
                        End If
                        If m5(j) = 0 Then
                            mj5(j) += 1
                            Dgw_v.Rows(n4 - 1).Cells(j + 11).Value = "●"
                        Else
                            If m5(j) > 358 Then
                                Dgw_v.Rows(n4 - 1).Cells(j + 11).Value = "○"
                            Else
                                Dgw_v.Rows(n4 - 1).Cells(j + 11).Value = m5(j)
                            End If
                        End If
                    Next
                End If

            End If

            If n3 Mod 100 = 0 Then
                n5 += 1
                Bar.Value = n5
            End If


        Next

        '数据颜色
        For i = 0 To Dgw_v.RowCount - 1
            ' Stopping at ColumnCount - 2 keeps j + 1 in range, so j runs 3, 5 ... 11 over each
            ' pair.
            For j = 3 To Dgw_v.ColumnCount - 2 Step 2
                ' The small side's hit mark turns red and the big side's turns blue, so the two
                ' sides can be told apart within a pair.
                If Dgw_v.Rows(i).Cells(j).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(j).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(i).Cells(j + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(i).Cells(j + 1).Style.ForeColor = Color.Blue
                End If
            Next
        Next
        '添加末尾数据
        Bar.Value = 0
        Bar.Visible = False
        ' Summary rows follow the data: labels, hit counts, then longest miss.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        ' The "统计期" row takes n4 in the result column, and its pair cells are filled with the
        ' position/side labels just below.
        Dgw_v.Rows.Add("统计期", n4)
        '前景色
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Gainsboro
        Next
        ' Red text on the thousands and tens columns follows the same alternate-position banding
        ' as the column shading.
        For i = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 4).Style.ForeColor = Color.Red
        Next

        ' Offset 2p in zb_dx matches column 3 + 2p, so each label lands over its own column.
        For i = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = zb_dx(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 5).Value = zb_dx(i + 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 7).Value = zb_dx(i + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = zb_dx(i + 6)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 11).Value = zb_dx(i + 8)
        Next

        ' This row holds the hit totals for each side, counted only over the displayed window.
        Dgw_v.Rows.Add("", "次数→")
        '前景色
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen
        Next
        For i = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 4).Style.ForeColor = Color.Red
        Next
        ' mj1 to mj5 are indexed by side (0 small, 1 big), so the values follow the same column
        ' pattern as the labels.
        For i = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = mj1(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 5).Value = mj2(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 7).Value = mj3(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = mj4(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 11).Value = mj5(i)
        Next

        '追加最大遗漏
        Dgw_v.Rows.Add("最大遗漏")
        '前景色
        For i = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.Khaki
        Next

        ' Streaks still open after the last row were never folded into ylX inside the loop, so
        ' they are compared here. A side that has not appeared since its last hit can therefore
        ' still set the record.
        For i = 0 To 1
            If m1(i) > yl1(i) Then yl1(i) = m1(i)
            If m2(i) > yl2(i) Then yl2(i) = m2(i)
            If m3(i) > yl3(i) Then yl3(i) = m3(i)
            If m4(i) > yl4(i) Then yl4(i) = m4(i)
            If m5(i) > yl5(i) Then yl5(i) = m5(i)
            ' ylX(i) is written to the same columns as the matching labels and hit totals, so each
            ' column reads label, count, longest miss from top to bottom.
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 3).Value = yl1(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 5).Value = yl2(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 7).Value = yl3(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 9).Value = yl4(i)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i + 11).Value = yl5(i)
        Next

        ' Making the last row current scrolls the summary into view.
        If Dgw_v.RowCount > 0 Then Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)

    End Sub

End Class
