' Builds a prime/composite omission chart in Dgw_v from the draw list in Dgw_d. Every non-empty
' draw updates per-position gap counters, but only the last Kn_qq draws are written as rows. The
' draws are walked oldest-to-newest in grid order, so the gaps carry history from rows that are
' never shown. After the loop, three summary rows are appended: the displayed count, the hit count
' per column, and the largest gap per column. The counters are locals, so each call starts from
' zero.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the five positions gets a pair of columns, 3+2p and 4+2p. The first column takes
    ''' digits for which KFun.F_zh_int returns 0, and the second takes all other digits.
    ''' </summary>
    Private Sub S_5x_zshi_zh()
        '五星质合
        Dim k1, k2, k3, kk As Integer
        Dim Kn_qq, Kn, Kn_tq, KN_tqq, Kn_zz As Integer
        Dim Kn_dh, kn1, kn2, kn3, kn4, kn5, kn31, kn32 As Integer
        Dim kn_q1, kn_q2, kn_q3, kn_q4, kn_q5, kn_q31, kn_q32 As Integer
        Dim kmax1, kmax2, kmax3, kmax4, kmax5, kmax31, kmax32 As Integer
        Dim Ks1 As String
        Dim Ks0, Ks_zw, Ks_z, Ks_zh As String

        ' Element 0 or 1 of each kstN array is the current gap for that position's two kinds.
        ' kst_qN keeps the largest gap seen so far. The kst_dd, kst_zz and kst_dh arrays count
        ' hits among the displayed rows only.
        Dim kst1(1), kst2(1), kst3(1), kst4(1), kst5(1), kst31(1), kst32(1) As Integer
        Dim kst_q1(1), kst_q2(1), kst_q3(1), kst_q4(1), kst_q5(1), kst_q31(1), kst_q32(1) As Integer
        Dim kst_dd1(1), kst_dd2(1), kst_zz1(1), kst_zz2(1), kst_dh1(1), kst_dh2(1) As Integer

        ' For these two klot values the chart is left unchanged.
        If klot = 0 Or klot = 3 Then Exit Sub
        ' Together with the Mid call below, these take characters 1 to 5 of the result, one per
        ' position.
        kn2 = 1 : kn3 = 5

        Dgw_v.RowCount = 0 : Dgw_v.ColumnCount = 0

        Dim kdgc(12) As DataGridViewTextBoxColumn
        Dim Kc1(9) As String

        For k1 = 0 To kdgc.Length - 1
            kdgc(k1) = New DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(kdgc(k1))
        Next

        Dgw_v.Columns(0).Width = 65
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(2).Width = 70
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1
        ' Puts a divider after columns 2, 4, 6, 8, 10 and 12, which closes off each position's
        ' pair.
        For k1 = 2 To Dgw_v.ColumnCount - 1 Step 2
            Dgw_v.Columns(k1).DividerWidth = 1
        Next
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_v.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        Dgw_v.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Dgw_v.Columns(0).HeaderText = "期号" : Dgw_v.Columns(1).HeaderText = "开奖结果"
        Dgw_v.Columns(2).HeaderText = "五星质合"
        Kc1(0) = "[万]合" : Kc1(1) = "质"
        Kc1(2) = "[千]合" : Kc1(3) = "质"
        Kc1(4) = "[百]合" : Kc1(5) = "质"
        Kc1(6) = "[十]合" : Kc1(7) = "质"
        Kc1(8) = "[个]合" : Kc1(9) = "质"
        ' Kc1 is offset by 3 because columns 0 to 2 carry issue, result and the summary string.
        For k1 = 3 To Dgw_v.Columns.Count - 1
            Dgw_v.Columns(k1).HeaderText = Kc1(k1 - 3)
            Dgw_v.Columns(k1).DefaultCellStyle.ForeColor = Color.Gray
        Next

        ' Tints columns 5-6 and 9-10 so that alternate positions stand out. The summary rows
        ' repeat this with red text.
        For k1 = 5 To 6
            Dgw_v.Columns(k1).DefaultCellStyle.BackColor = Color.LightBlue
            Dgw_v.Columns(k1 + 4).DefaultCellStyle.BackColor = Color.LightBlue
        Next

        For k1 = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(k1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim Idir As System.ComponentModel.ListSortDirection
        Idir = System.ComponentModel.ListSortDirection.Ascending : Dgw_v.Sort(Dgw_v.Columns(0), Idir)

        ' Kn is the number of draws that have a result. The display window below is measured
        ' against it.
        For k1 = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(k1).Cells(1).Value.ToString <> Nothing Then Kn = Kn + 1
        Next

        ' An empty choice or "-----" means 50 draws, and "全部" means all of them. Any other text
        ' goes through Val, so non-numeric text gives 0, and then no rows are shown.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then
            Kn_qq = 50
        ElseIf Cmb_d_q.Text = "全部" Then
            Kn_qq = Kn
        Else
            Kn_qq = Val(Cmb_d_q.Text)
        End If

        ' The bar advances once per 100 source rows. With 250 rows the maximum is 3 and the bar
        ' stops at 2.
        Bar.Value = 0 : Bar.Visible = True : Bar.Maximum = Int(Dgw_d.RowCount / 100) + 1

        For k1 = 0 To Dgw_d.RowCount - 1

            Kn_zz = Kn_zz + 1 : Ks1 = "" : Ks0 = "" : Ks_zw = "" : kk = 0

            If Dgw_d.Rows(k1).Cells(1).Value.ToString <> Nothing Then

                Kn_tq = Kn_tq + 1 : Ks1 = Dgw_d.Rows(k1).Cells(0).Value

                ' If a result is shorter than five characters, the missing positions keep kb0 = 0
                ' and count as the first kind.
                Ks0 = Mid(CType(Dgw_d.Rows(k1).Cells(1).Value, String), kn2, kn3)

                Dim kb0(4) As Integer

                For k2 = 1 To Ks0.Length
                    kn4 = Val(Mid(Ks0, k2, 1))
                    If KFun.F_zh_int(kn4) = 0 Then
                        kb0(k2 - 1) = 0
                    Else
                        kb0(k2 - 1) = 1
                    End If
                Next

                ' The gap that is about to close is compared with the recorded maximum before the
                ' counter is reset. Example: a kind absent for 7 draws and then drawn raises the
                ' max to 7 if it was 7 or less. A gap still open after the last draw is taken into
                ' these maxima before they are shown.
                If kst1(kb0(0)) >= kst_q1(kb0(0)) Then kst_q1(kb0(0)) = kst1(kb0(0))
                If kst2(kb0(1)) >= kst_q2(kb0(1)) Then kst_q2(kb0(1)) = kst2(kb0(1))
                If kst3(kb0(2)) >= kst_q3(kb0(2)) Then kst_q3(kb0(2)) = kst3(kb0(2))
                If kst4(kb0(3)) >= kst_q4(kb0(3)) Then kst_q4(kb0(3)) = kst4(kb0(3))
                If kst5(kb0(4)) >= kst_q5(kb0(4)) Then kst_q5(kb0(4)) = kst5(kb0(4))
                ' KW marks the kind just drawn. In the loop below the marked counter drops to 0
                ' and every other counter grows by 1. For example, a kind drawn now reads 0, and
                ' one absent for three draws reads 3.
                kst1(kb0(0)) = KW
                kst2(kb0(1)) = KW
                kst3(kb0(2)) = KW
                kst4(kb0(3)) = KW
                kst5(kb0(4)) = KW
                For k2 = 0 To 1
                    If kst1(k2) <> KW Then kst1(k2) = kst1(k2) + 1 Else kst1(k2) = 0

                    If kst2(k2) <> KW Then kst2(k2) = kst2(k2) + 1 Else kst2(k2) = 0

                    If kst3(k2) <> KW Then kst3(k2) = kst3(k2) + 1 Else kst3(k2) = 0

                    If kst4(k2) <> KW Then kst4(k2) = kst4(k2) + 1 Else kst4(k2) = 0

                    If kst5(k2) <> KW Then kst5(k2) = kst5(k2) + 1 Else kst5(k2) = 0
                Next

                ' Only the trailing Kn_qq draws are displayed. With Kn = 120 and Kn_qq = 50, draws
                ' 71 through 120 become rows.
                If Kn_tq > (Kn - Kn_qq) Then
                    KN_tqq = KN_tqq + 1

                    For k2 = 1 To Ks0.Length
                        Ks_zw = Ks_zw + KFun.F_zh_str(Mid(Ks0, k2, 1)).ToString
                    Next

                    ' Rows are added one per displayed draw, so row KN_tqq - 1 is the row just
                    ' added.
                    Dgw_v.Rows.Add(Ks1, Ks0, Ks_zw)
                    For k2 = 0 To 1
                        ' A zero gap means the kind hit on this draw. It shows "●" and counts
                        ' toward the "次数→" row. A gap above 358 shows "○" in place of the number.
                        If kst1(k2) = 0 Then
                            kst_dd1(k2) = kst_dd1(k2) + 1
                            Dgw_v.Rows(KN_tqq - 1).Cells(3 + k2).Value = "●"
                        Else
                            If kst1(k2) > 358 Then
                                Dgw_v.Rows(KN_tqq - 1).Cells(3 + k2).Value = "○"
                            Else
                                Dgw_v.Rows(KN_tqq - 1).Cells(3 + k2).Value = kst1(k2)
                            End If
                        End If
                        If kst2(k2) = 0 Then
                            kst_dd2(k2) = kst_dd2(k2) + 1
                            Dgw_v.Rows(KN_tqq - 1).Cells(5 + k2).Value = "●"
                        Else
                            If kst2(k2) > 358 Then
                                Dgw_v.Rows(KN_tqq - 1).Cells(5 + k2).Value = "○"
                            Else
                                Dgw_v.Rows(KN_tqq - 1).Cells(5 + k2).Value = kst2(k2)
                            End If
                        End If
                        If kst3(k2) = 0 Then
                            kst_zz1(k2) = kst_zz1(k2) + 1
                            Dgw_v.Rows(KN_tqq - 1).Cells(7 + k2).Value = "●"
                        Else
                            If kst3(k2) > 358 Then
                                Dgw_v.Rows(KN_tqq - 1).Cells(7 + k2).Value = "○"
                            Else
                                Dgw_v.Rows(KN_tqq - 1).Cells(7 + k2).Value = kst3(k2)
                            End If
                        End If
                        If kst4(k2) = 0 Then
                            kst_zz2(k2) = kst_zz2(k2) + 1
                            Dgw_v.Rows(KN_tqq - 1).Cells(9 + k2).Value = "●"
                        Else
                            If kst4(k2) > 358 Then
                                Dgw_v.Rows(KN_tqq - 1).Cells(9 + k2).Value = "○"
                            Else
                                Dgw_v.Rows(KN_tqq - 1).Cells(9 + k2).Value = kst4(k2)
                            End If
                        End If
                        If kst5(k2) = 0 Then
                            kst_dh1(k2) = kst_dh1(k2) + 1
                            Dgw_v.Rows(KN_tqq - 1).Cells(11 + k2).Value = "●"
                        Else
                            If kst5(k2) > 358 Then
                                Dgw_v.Rows(KN_tqq - 1).Cells(11 + k2).Value = "○"
                            Else
                                Dgw_v.Rows(KN_tqq - 1).Cells(11 + k2).Value = kst5(k2)
                            End If
                        End If

                    Next

                End If
            End If

            ' Kn_zz counts every source row, including empty ones, which matches the bar maximum
            ' based on RowCount.
            If Kn_zz Mod 100 = 0 Then
                kn1 = kn1 + 1
                Bar.Value = kn1
            End If

        Next

        ' This runs before the summary rows exist, so only draw rows are recoloured. In each pair,
        ' hits in the first column turn red and hits in the second turn blue.
        For k1 = 0 To Dgw_v.RowCount - 1
            For k2 = 3 To Dgw_v.ColumnCount - 2 Step 2
                If Dgw_v.Rows(k1).Cells(k2).Value.ToString = "●" Then
                    Dgw_v.Rows(k1).Cells(k2).Style.ForeColor = Color.Red
                End If
                If Dgw_v.Rows(k1).Cells(k2 + 1).Value.ToString = "●" Then
                    Dgw_v.Rows(k1).Cells(k2 + 1).Style.ForeColor = Color.Blue
                End If
            Next
        Next

        Bar.Value = 0 : Bar.Visible = False

        ' Only the row added last gets the styling and labels below, so the "开奖期" row keeps the
        ' column defaults.
        Dgw_v.Rows.Add("开奖期", "可模拟")
        Dgw_v.Rows.Add("统计期", KN_tqq)

        ' On this row, the gray column text and the column tints are replaced with black on gray.
        For k1 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.BackColor = Color.Gainsboro
        Next

        For k1 = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount() - 1).Cells(k1).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount() - 1).Cells(k1 + 4).Style.ForeColor = Color.Red
        Next

        ' The pair labels are repeated so that the counts underneath can be read without scrolling
        ' back to the header.
        For k1 = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 3).Value = Kc1(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 5).Value = Kc1(k1 + 2)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 7).Value = Kc1(k1 + 4)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 9).Value = Kc1(k1 + 6)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 11).Value = Kc1(k1 + 8)
        Next

        Dgw_v.Rows.Add("", "次数→")
        For k1 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.BackColor = Color.PaleGreen
        Next

        For k1 = 5 To 6
            Dgw_v.Rows(Dgw_v.RowCount() - 1).Cells(k1).Style.ForeColor = Color.Red
            Dgw_v.Rows(Dgw_v.RowCount() - 1).Cells(k1 + 4).Style.ForeColor = Color.Red
        Next

        ' These are hit totals over the displayed rows only, even though the gaps themselves span
        ' all draws.
        For k1 = 0 To 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 3).Value = kst_dd1(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 5).Value = kst_dd2(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 7).Value = kst_zz1(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 9).Value = kst_zz2(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 11).Value = kst_dh1(k1)
        Next

        Dgw_v.Rows.Add("最大遗漏")
        ' A gap still open after the newest draw is folded in here. Because the test is strict, a
        ' tie leaves the stored maximum as it is.
        For k1 = 0 To 1
            If kst1(k1) > kst_q1(k1) Then kst_q1(k1) = kst1(k1)
            If kst2(k1) > kst_q2(k1) Then kst_q2(k1) = kst2(k1)
            If kst3(k1) > kst_q3(k1) Then kst_q3(k1) = kst3(k1)
            If kst4(k1) > kst_q4(k1) Then kst_q4(k1) = kst4(k1)
            If kst5(k1) > kst_q5(k1) Then kst_q5(k1) = kst5(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 3).Value = kst_q1(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 5).Value = kst_q2(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 7).Value = kst_q3(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 9).Value = kst_q4(k1)
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1 + 11).Value = kst_q5(k1)
        Next

        For k1 = 3 To Dgw_v.ColumnCount - 1
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.ForeColor = Color.Black
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(k1).Style.BackColor = Color.Khaki
        Next

        ' Selecting the last summary row scrolls the grid to the bottom, where the totals are.
        If Dgw_v.RowCount > 0 Then
            Dgw_v.CurrentCell = Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(0)
        End If

    End Sub

End Class
