Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "三星投注"

    ''' <summary>
    ''' A ball's BackColor is its state: HotPink is picked and WhiteSmoke is not. A click flips the
    ''' one ball as KFUN.S_ComSet_Btn mode 2 does; the S_sel_* and touzu routines read the colours.
    ''' </summary>
    Private Sub S_ball_corlor(ByVal btn As Button)
        KFun.S_ComSet_Btn(New Button() {btn}, 2)
    End Sub

    ''' <summary>
    ''' Puts every 百 × 十 × 个 combination of the HotPink balls into D3xzi as "ddd" rows with count
    ''' 0. F_3xball holds digit d of 百, 十 and 个 at d, 10 + d and 20 + d.
    ''' </summary>
    Private Sub S_3x_touzu() '三星投注
        Dim a1, a2, a3 As Integer
        Dim n1 As Integer = 0, n2 As Integer = 0, n3 As Integer = 0

        For a1 = 0 To 9
            If F_3xball(a1).backcolor = Color.HotPink Then n1 = n1 + 1
            If F_3xball(a1 + 10).backcolor = Color.HotPink Then n2 = n2 + 1
            If F_3xball(a1 + 20).backcolor = Color.HotPink Then n3 = n3 + 1
        Next
        ' Every position needs a ball, or no bet can be made; the old bets are kept.
        If n1 = 0 Or n2 = 0 Or n3 = 0 Then
            KFun.S_MsgA("请在百、十、个位上都选择号码!")
            Exit Sub
        End If

        S_Cln_D3xzi()
        For a1 = 0 To 9
            If F_3xball(a1).backcolor = Color.HotPink Then
                For a2 = 0 To 9
                    If F_3xball(a2 + 10).backcolor = Color.HotPink Then
                        For a3 = 0 To 9
                            If F_3xball(a3 + 20).backcolor = Color.HotPink Then
                                D3xzi.Rows.Add(a1.ToString & a2.ToString & a3.ToString, 0)
                            End If
                        Next
                    End If
                Next
            End If
        Next
        S_3x_result()
        Dgw_3xzi.Focus()
    End Sub

#End Region

#Region "三星过滤容错"

    ''' <summary>
    ''' Every count box of F_3xTRC enables or clears the overall range through S_rc_nums.
    ''' </summary>
    Private Sub F_3xTRC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            CheckBox173.CheckedChanged, CheckBox180.CheckedChanged, CheckBox191.CheckedChanged, CheckBox184.CheckedChanged, _
            CheckBox190.CheckedChanged, CheckBox192.CheckedChanged, CheckBox200.CheckedChanged, CheckBox205.CheckedChanged, _
            CheckBox206.CheckedChanged, CheckBox207.CheckedChanged, CheckBox551.CheckedChanged, CheckBox599.CheckedChanged, _
            CheckBox600.CheckedChanged, Chk_rc_jr.CheckedChanged, Chk_rc_dx.CheckedChanged, Chk_rc_zh.CheckedChanged, _
            Chk_rc_012.CheckedChanged, Chk_rc_dzx.CheckedChanged, CheckBox254.CheckedChanged, CheckBox281.CheckedChanged, _
            CheckBox286.CheckedChanged, CheckBox252.CheckedChanged, CheckBox253.CheckedChanged, CheckBox255.CheckedChanged, _
            CheckBox287.CheckedChanged, CheckBox291.CheckedChanged, CheckBox292.CheckedChanged, CheckBox111.CheckedChanged, _
            CheckBox133.CheckedChanged, CheckBox260.CheckedChanged, CheckBox261.CheckedChanged, CheckBox262.CheckedChanged, _
            CheckBox258.CheckedChanged, CheckBox259.CheckedChanged, CheckBox134.CheckedChanged, CheckBox263.CheckedChanged, _
            CheckBox264.CheckedChanged, CheckBox265.CheckedChanged, CheckBox266.CheckedChanged, CheckBox166.CheckedChanged, _
            CheckBox267.CheckedChanged, CheckBox268.CheckedChanged, CheckBox269.CheckedChanged, CheckBox601.CheckedChanged, _
            CheckBox602.CheckedChanged, CheckBox643.CheckedChanged, CheckBox642.CheckedChanged, CheckBox603.CheckedChanged, _
            CheckBox604.CheckedChanged, CheckBox636.CheckedChanged, CheckBox706.CheckedChanged
        S_rc_nums()
    End Sub

#End Region

#Region "三星遗漏"

    ''' <summary>
    ''' Per-position omission up to the draw before issue strq: wts(j)(d) is how many draws digit d
    ''' has been missing at position j (0 = 百, 1 = 十, 2 = 个). As in F_3x_cal_totalylou, a row
    ''' with empty draw text counts as a miss for every digit.
    ''' </summary>
    Private Function F_3x_cal_weiylou(ByVal strq As String) As Integer()()
        Dim zz As Integer = 0
        Dim d1 As Integer = F_bgstart()(0)
        For i As Integer = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                If Not (i - 1) < 0 Then zz = i - 1
                Exit For
            End If
        Next
        Dim wts(2)() As Integer
        For j As Integer = 0 To 2
            wts(j) = New Integer(9) {}
        Next
        For iii As Integer = 0 To zz
            Dim bstr As String = ""
            If Dgw_d.Rows(iii).Cells(1).Value.ToString <> Nothing Then bstr = Dgw_d.Rows(iii).Cells(1).Value
            For j As Integer = 0 To 2
                ' -1 matches no digit, so an empty row adds one to every count.
                Dim bzi As Integer = -1
                If bstr <> Nothing Then bzi = Val(Mid(bstr, d1 + j, 1))
                For ii As Integer = 0 To 9
                    If ii = bzi Then wts(j)(ii) = 0 Else wts(j)(ii) = wts(j)(ii) + 1
                Next
            Next
        Next
        Return wts
    End Function

    ''' <summary>
    ''' One line per draw up to the draw before Cmb_q, the last 20 non-empty ones, with the sum of
    ''' the digit omissions (号遗总值): each digit drawn adds the number of draws since it last came
    ''' up in any position. A repeated digit is added once.
    ''' </summary>
    Private Function F_haoyilou(ByVal star As Integer)
        Dim i, j, k, h As Integer
        Dim st As Integer = F_bgstart()(0)
        Dim ch(9) As Integer
        Dim bk As New Collection

        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows.Item(i).Cells(0).Value.ToString = Cmb_q.Text Then
                If i > 0 Then
                    j = i - 1
                    Exit For
                End If
            End If
        Next
        For i = 0 To j
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then k = k + 1
        Next
        For i = 0 To j
            If Dgw_d.Rows.Item(i).Cells(1).Value.ToString <> "" Then
                h = h + 1
                Dim a1 As String = Mid(Dgw_d.Rows(i).Cells(1).Value, st, star)
                Dim pdo(9) As Integer, zsum As Integer = 0
                For m As Integer = 1 To a1.Length
                    pdo(Val(Mid(a1, m, 1))) = 1
                Next
                For m As Integer = 0 To 9
                    If pdo(m) > 0 Then
                        zsum = zsum + ch(m)
                        ch(m) = 0
                    Else
                        ch(m) = ch(m) + 1
                    End If
                Next
                If k - h < 20 Then
                    bk.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & a1 & Space(8) & zsum.ToString)
                End If
            End If
        Next
        Return bk
    End Function

#End Region

#Region "开奖 传邻孤 复隔中"

    ''' <summary>
    ''' One line per draw, in grid order: the period, the three digits and one mark per digit
    ''' against the draw before it, by the rules of F_cal_cur_clg: c for a digit of that draw, l for
    ''' a digit next to one of them (no wrap from 9 to 0) and g for the rest. An empty earlier draw
    ''' counts as "000". Rows are kept on the same rule as F_wn_cwh.
    ''' </summary>
    Private Function F_wn_lgc()
        Dim i, k As Integer, n As Int32 = 0, tns As Integer = 0, wh As String, hlcz As String
        Dim th As New Collection
        Dim h1 As Integer = F_bgstart()(0), h2 As Integer = F_bgstart()(1)

        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then n = n + 1
        Next

        For i = 1 To Dgw_d.RowCount - 1
            wh = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, h1, h2)
            If Not wh = vbNullString Then
                tns = tns + 1
                hlcz = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, h1, h2)
                If hlcz = vbNullString Then hlcz = "000"
                Dim gasc(9) As Integer, lgc_tmp As String = ""
                For k = 1 To hlcz.Length
                    gasc(Val(Mid(hlcz, k, 1))) = 1
                Next
                For k = 0 To 9
                    If gasc(k) = 1 Then
                        If k < 9 Then If gasc(k + 1) = 0 Then gasc(k + 1) = 2
                        If k > 0 Then If gasc(k - 1) = 0 Then gasc(k - 1) = 2
                    End If
                Next
                For k = 1 To wh.Length
                    Dim ss As Integer = Val(Mid(wh, k, 1))
                    If gasc(ss) = 1 Then
                        lgc_tmp = lgc_tmp & "c"
                    ElseIf gasc(ss) = 2 Then
                        lgc_tmp = lgc_tmp & "l"
                    Else
                        lgc_tmp = lgc_tmp & "g"
                    End If
                Next
                If (n - tns) <= 25 Then
                    th.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & wh & Space(8) & lgc_tmp)
                End If
            End If
        Next

        Return th
    End Function

    ''' <summary>
    ''' Same shape as F_wn_lgc, with the rules of F_cal_cur_fgz: f for a digit of the draw before,
    ''' g for a digit only of the draw two before, z for the rest.
    ''' </summary>
    Private Function F_wn_fgz()
        Dim i, k As Integer, n As Int32 = 0, tns As Integer = 0, wh As String, vr1 As String, vr2 As String
        Dim th As New Collection
        Dim h1 As Integer = F_bgstart()(0), h2 As Integer = F_bgstart()(1)

        For i = 0 To Dgw_d.RowCount - 1
            If Not Dgw_d.Rows(i).Cells(1).Value.ToString = vbNullString Then n = n + 1
        Next

        For i = 2 To Dgw_d.RowCount - 1
            wh = Mid(Dgw_d.Rows(i).Cells(1).Value.ToString, h1, h2)
            If Not wh = vbNullString Then
                tns = tns + 1
                vr1 = Mid(Dgw_d.Rows(i - 2).Cells(1).Value.ToString, h1, h2)
                vr2 = Mid(Dgw_d.Rows(i - 1).Cells(1).Value.ToString, h1, h2)
                Dim kf(9) As Integer, fgz_tmp As String = ""
                For k = 1 To vr1.Length
                    kf(Val(Mid(vr1, k, 1))) = 2
                Next
                For k = 1 To vr2.Length
                    kf(Val(Mid(vr2, k, 1))) = 1
                Next
                For k = 1 To wh.Length
                    Dim ss As Integer = Val(Mid(wh, k, 1))
                    If kf(ss) = 1 Then
                        fgz_tmp = fgz_tmp & "f"
                    ElseIf kf(ss) = 2 Then
                        fgz_tmp = fgz_tmp & "g"
                    Else
                        fgz_tmp = fgz_tmp & "z"
                    End If
                Next
                If (n - tns) <= 25 Then
                    th.Add(Dgw_d.Rows(i).Cells(0).Value & Space(6) & wh & Space(8) & fgz_tmp)
                End If
            End If
        Next

        Return th
    End Function

    Private Sub Button283_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button283.Click
        S_wn_cwh("冷温热")
    End Sub

    Private Sub Button284_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button284.Click
        S_wn_lgc("传邻孤")
    End Sub

    Private Sub Button285_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button285.Click
        S_wn_fgz("复隔中")
    End Sub

#End Region

#Region "开奖 三星和值 和尾"

    ''' <summary>
    ''' The three-digit twin of S_wn_2xhe over the draws of F_wn_award(3): kd 1, 2 and 3 are the sum
    ''' tails of 百十, 十个 and 百个, 4 the tail of the three-digit sum and 5 the sum itself.
    ''' </summary>
    Private Sub S_wn_3xhe(ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i As Integer, d As Integer = 0
        Dim kh As String, VarKh As String = ""
        Dim khx As String = Me.Cmb_q.Text
        If KLOT < 3 Then d = 9 Else d = 7
        kh = Space(9) & "开奖" & teams & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbCrLf
        For i = Me.F_wn_award(3, khx).count To 1 Step -1
            Dim s1 As String = Mid(Me.F_wn_award(3, khx)(i), Me.F_wn_award(3, khx)(i).length - 2, 3)
            Dim b As Integer = Val(Mid(s1, 1, 1)), s As Integer = Val(Mid(s1, 2, 1)), g As Integer = Val(Mid(s1, 3, 1))
            Dim s4 As Integer = 0
            If kd = 1 Then
                s4 = (b + s) Mod 10
            ElseIf kd = 2 Then
                s4 = (s + g) Mod 10
            ElseIf kd = 3 Then
                s4 = (b + g) Mod 10
            ElseIf kd = 4 Then
                s4 = (b + s + g) Mod 10
            ElseIf kd = 5 Then
                s4 = b + s + g
            End If
            VarKh = VarKh & Me.F_wn_award(3, khx)(i) & Space(d) & s4.ToString & vbCrLf
        Next
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub

    Private Sub Button230_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button230.Click
        S_wn_3xhe("百十合尾", 1, 15)
    End Sub

    Private Sub Button231_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button231.Click
        S_wn_3xhe("十个合尾", 2, 130)
    End Sub

    Private Sub Button232_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button232.Click
        S_wn_3xhe("百个合尾", 3, 240)
    End Sub

    Private Sub Button233_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button233.Click
        S_wn_3xhe("三星和尾", 4, 160)
    End Sub

    Private Sub Button240_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button240.Click
        S_wn_3xhe("三星和值", 5, 160)
    End Sub

#End Region

End Class
