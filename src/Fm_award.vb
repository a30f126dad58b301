' Looks up the draw result for an issue number chosen from the main form's draw grid and totals
' what the bet tables held by the main form would win against it. Loading fills the issue list
' from Fm_main.Dgw_d and calls s_datawar, which cuts the part of the result that fits the filter
' tab selected on the main form into Tbx_award. The button then runs s_sql_award, which reads
' Tbx_award and matches it against the main form's bet tables. s_datawar must therefore fill
' Tbx_award before s_sql_award runs, and "?" in that box means no result was found.
Option Explicit On

Public Class Fm_award
    Dim KFunc As New KFUN
    Private Sub Fm_award_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Call S_qnum()
        ' The award grid stays empty until the button is pressed.
        Dgw_award.RowCount = 0
    End Sub

    Private Sub S_qnum()
        Dim I As Integer

        Cmb_award_qnum.Items.Clear()

        ' Column 0 of Dgw_d holds the issue numbers, and s_datawar reads the draw result from
        ' column 1 of the same rows.
        For I = 0 To Fm_main.Dgw_d.RowCount - 1
            Cmb_award_qnum.Items.Add(Fm_main.Dgw_d.Rows(I).Cells(0).Value.ToString)
        Next

        Cmb_award_qnum.Text = Fm_main.Cmb_q.Text
        ' Called directly so the result box is filled as soon as the form opens.
        s_datawar(Cmb_award_qnum.Text)
    End Sub

    Private Sub Cmb_award_qnum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_award_qnum.SelectedIndexChanged
        s_datawar(Cmb_award_qnum.Text)
    End Sub

    Public Sub s_datawar(ByVal str As String)
        ' In VB an empty string equals Nothing, so an empty issue also exits here.
        If str = Nothing Then Exit Sub

        Dim I As Integer
        Dim intlot As Integer = 0
        Dim intz As Integer = 0
        Dim intlen As Integer = 0
        ' Tab 0 is three-star, tab 1 is two-star and tab 2 is five-star, and each sets its own
        ' slice of the result below.
        Dim Tlen As Integer = Fm_main.Tab_filter.SelectedIndex
        Dim lotname() As String = F_lotAbbrevia()

        ' If no abbreviation matches, intlot stays 0 and the non-five-digit offsets apply.
        For I = 0 To lotname.Length - 1
            If Fm_main.Cmb_lot.Text = lotname(I) Then
                intlot = I
                Exit For
            End If
        Next

        ' Mid is 1-based. Indexes 2, 4, 6, 8 and 10 take the last three of five digits: for
        ' "12345", tab 0 gives Mid(,3,3) = "345" and tab 1 gives Mid(,4,2) = "45". Other games give
        ' "123" and "23".
        If Tlen = 0 Then
            If intlot = 2 Or intlot = 4 Or intlot = 6 Or intlot = 8 Or intlot = 10 Then
                intz = 3
            Else
                intz = 1
            End If

            intlen = 3
        ElseIf Tlen = 1 Then
            If intlot = 2 Or intlot = 4 Or intlot = 6 Or intlot = 8 Or intlot = 10 Then
                intz = 4
            Else
                intz = 2
            End If

            intlen = 2
        ElseIf Tlen = 2 Then
            intz = 1
            intlen = 5
        End If

        ' With no draws the method returns without touching Tbx_award.
        If Fm_main.Dgw_d.RowCount = 0 Then Exit Sub

        Dim kjh As String = "?"

        ' The loop does not stop at a match, so the last row with this issue number decides kjh.
        For I = 0 To Fm_main.Dgw_d.RowCount - 1
            If Fm_main.Dgw_d.Rows(I).Cells(0).Value = str Then
                If Fm_main.Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                    kjh = Mid(CStr(Fm_main.Dgw_d.Rows(I).Cells(1).Value), intz, intlen)
                End If
            End If
        Next

        ' Mid returns an empty string when the result is shorter than intz, and that case is shown
        ' as "?".
        If kjh = Nothing Then kjh = "?"
        Tbx_award.Text = kjh
    End Sub

    Public Sub s_sql_award()
        If Tbx_award.Text = "?" Then
            KFunc.S_MsgA("所选兑奖期号无开奖结果!" & vbNewLine & "请更新数据后重新选择正确的期号。")
            Exit Sub
        End If

        Dim Tlen As Integer = Fm_main.Tab_filter.SelectedIndex
        Dim Dt As DataTable = Nothing
        Dim Dt2 As DataTable = Nothing

        ' Tabs 0 and 1 have a direct-bet table and a group-bet table, while tab 2 has only Dt.
        If Tlen = 0 Then
            Dt = Fm_main.D3xzi
            Dt2 = Fm_main.D3xzu
        ElseIf Tlen = 1 Then
            Dt = Fm_main.D2xzi
            Dt2 = Fm_main.D2xzu
        ElseIf Tlen = 2 Then
            Dt = Fm_main.D5x
        End If

        If Dt.Rows.Count = 0 Then
            KFunc.S_MsgA("当前过滤选项卡页面中无投注结果!" & vbNewLine & "请先投注或选择有投注结果的过滤选项卡再试。")
            Exit Sub
        End If

        Dgw_award.RowCount = 0

        Dim num As Integer, ii As Integer, zjzs As Integer, zsyy As Integer
        Dim zs As Integer, zu As Integer, zxe As Integer, ze As Integer, dy As Integer

        ' These are the payouts per winning bet. Each bet row costs 2, which is why every cost
        ' below is Rows.Count * 2.
        Dim one3 As Integer = 1000
        Dim zux3 As Integer = 320

        Dim one2 As Integer = 100
        Dim zu2 As Integer = 50

        Dim one5 As Integer = 100000

        Dim int36 As Integer = CInt(KFunc.F_zx36(Tbx_award.Text))
        ' Group bets are stored sorted, so the draw is sorted the same way before it is compared.
        Dim sort1 As String = CStr(KFunc.F_SortStr_Ndel(Tbx_award.Text))
        Dim s2 As String = Tbx_award.Text
        Dim str3 As String = CStr(KFunc.F_sortstr_num(s2))

        Dim intz As Integer = 0
        Dim str As String = ""

        ' F_zx36 counts distinct digits: a draw with fewer than 3 (a pair, or 豹子) is treated as a
        ' group-three draw and pays zux3; 3 distinct digits pay 160 as group-six.
        If int36 < 3 Then
            intz = zux3
            str = "三星组三"
        Else
            intz = 160
            str = "三星组六"
        End If

        If Tlen = 0 Then
            For num = 0 To Dt.Rows.Count - 1
                If Dt.Rows(num).Item(0).ToString = Tbx_award.Text Then
                    zs = zs + 1
                End If
            Next

            ' The columns are type, hits, payout, prize, cost and profit. For example, 3 hits
            ' against 500 rows give 3000 prize, 1000 cost and 2000 profit.
            Dgw_award.Rows.Add("三星直选", zs, one3, (zs * one3), (Dt.Rows.Count * 2), ((zs * one3) - (Dt.Rows.Count * 2)))

            For num = 0 To Dt2.Rows.Count - 1
                If Dt2.Rows(num).Item(0).ToString = sort1 Then
                    zu = zu + 1
                End If
            Next

            Dgw_award.Rows.Add(str, zu, intz, zu * intz, (Dt2.Rows.Count * 2), ((zu * intz) - (Dt2.Rows.Count * 2)))
        End If

        If Tlen = 1 Then
            For num = 0 To Dt.Rows.Count - 1
                Dim Crs As String = CStr(Dt.Rows(num).Item(0))
                Dim wch As String = ""
                Dim clen As Integer = Crs.Length

                ' Dashes are removed so that a stored "4-5" compares equal to the draw "45".
                For ii = 1 To clen
                    If Mid(Crs, ii, 1) <> "-" Then
                        wch = wch & Mid(Crs, ii, 1)
                    End If
                Next

                If wch = s2 Then zxe = zxe + 1
            Next

            Dgw_award.Rows.Add("二星直选", zxe, one2, (zxe * one2), (Dt.Rows.Count * 2), ((zxe * one2) - (Dt.Rows.Count * 2)))

            For num = 0 To Dt2.Rows.Count - 1
                If Dt2.Rows(num).Item(0).ToString = str3 Then
                    ze = ze + 1
                End If
            Next

            Dgw_award.Rows.Add("二星组选", ze, zu2, (ze * zu2), (Dt2.Rows.Count * 2), ((ze * zu2) - (Dt2.Rows.Count * 2)))
        End If

        If Tlen = 2 Then
            For num = 0 To Dt.Rows.Count - 1
                If Dt.Rows(num).Item(0).ToString = Tbx_award.Text Then dy = dy + 1
            Next

            Dgw_award.Rows.Add("五星直选", dy, one5, (dy * one5), (Dt.Rows.Count * 2), ((dy * one5) - (Dt.Rows.Count * 2)))
        End If

        ' Any row with at least one hit shows its hit count in red.
        For num = 0 To Dgw_award.RowCount - 1
            If Val(Dgw_award.Rows(num).Cells(1).Value.ToString) > 0 Then
                Dgw_award.Rows(num).Cells(1).Style.ForeColor = Color.Red
            End If
        Next

        ' Only the bet rows added above are summed, because the blank rows and the total row are
        ' added after this loop.
        For num = 0 To Dgw_award.RowCount - 1
            zjzs = CInt(zjzs + Val(Dgw_award.Rows(num).Cells(3).Value.ToString))
            zsyy = CInt(zsyy + Val(Dgw_award.Rows(num).Cells(4).Value.ToString))
        Next

        dy = zjzs - zsyy
        ' The two empty rows separate the totals from the bet rows.
        Dgw_award.Rows.Add()
        Dgw_award.Rows.Add()
        Dgw_award.Rows.Add("", "", "总计:", zjzs, zsyy, dy)

        If dy > 0 Then
            ' A positive overall profit is shown in red.
            Dgw_award.Rows(Dgw_award.RowCount - 1).Cells(5).Style.ForeColor = Color.Red
        End If
    End Sub

    Private Sub Btn_yn_award_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_yn_award.Click
        Call s_sql_award()
        Label6.Focus()
    End Sub
End Class
