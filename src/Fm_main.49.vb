' Shows two pop-up tables for the five-digit lottery types, drawn from the same history list
' `F_wn_award(5, Cmb_q.Text)`: the absolute difference between two chosen digit positions, and how
' many digits fall into each remainder class for a chosen divisor. Each button handler checks its
' inputs and then calls its worker with `star` set to 5. Each worker rejects `KLOT` 0 and 3,
' builds one line per draw and hands the text to `Help.ShowPopup` beside the form.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

        '五码快速查询

        Private Sub S_wn_5xca(ByVal star As Integer, ByVal ta As Integer, ByVal tb As Integer)
            '定差查询

            Dim Msg As String, sMsg As String
            Dim a As Integer, b As Integer
            Dim c As Integer = 0
            Dim wk As Integer
            Dim mr As String
            Dim kjh As String

            kjh = Cmb_q.Text


            ' Both workers stop here before any history is read, so no pop-up appears for these
            ' two lottery types.
            If KLOT = 0 Or KLOT = 3 Then
                KFun.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
                Exit Sub
            End If

            '大乐透基本号8码，计分位置偏后，顾移动2位
            If KLOT < 3 Then c = 7 Else c = 5

            Msg = Space(9) & "开奖" & ta.ToString & "-" & tb.ToString & "值" & vbCrLf & vbCrLf
            Msg = Msg & Space(3) & "期号" & Space(7) _
                & "开奖结果" & Space(3) & ta.ToString & "-" & tb.ToString & "值" & vbCrLf

            sMsg = ""

            ' Walks the history from its last entry down to index 1. For each entry, `Mid` starts
            ' at `length - 4`, so with `star` = 5 it takes the last five characters. A
            ' 12-character record, for example, gives characters 8 to 12.
            For a = F_wn_award(5, kjh).count To 1 Step -1

                '开奖结果
                mr = Mid(F_wn_award(5, kjh)(a), (F_wn_award(5, kjh)(a).length - 4), star)


                '将开奖结果赋予数组，用于定差的比较
                Dim o(4) As Integer '开奖结果数组,
                ' Any character that is not a digit becomes 0 through `Val`. If the slice is
                ' shorter than five characters, the unfilled slots stay 0.
                For b = 1 To mr.Length
                    o(b - 1) = Val(Mid(mr, b, 1))
                Next

                ' `ta` and `tb` are 1-based positions. For the digits 3,8,1,0,5 with `ta` = 1 and
                ' `tb` = 4, the result is |3-0| = 3.
                wk = Math.Abs(o(ta - 1) - o(tb - 1))  '按用户选择计算定位差

                ' `c` only pads the space between the record and its value so the value lines up
                ' under the header column.
                sMsg = sMsg & F_wn_award(5, kjh)(a) & Space(c) & wk.ToString & (vbCrLf)

            Next

            Msg = Msg & sMsg
            '调整出现的具体位置
            Help.ShowPopup(Me, Msg, New Point(Me.Left + 400, Me.Top + 135))
        End Sub

        Private Sub Button279_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button279.Click
            '定差查询
            Dim ta As Integer = 0
            Dim tb As Integer = 0

            If cmb_tp_dw_caa.Text = Nothing Or cmb_tp_dw_cab.Text = Nothing Then
                KFun.S_MsgA("请分别指定要计算差值的两个位！")
            Else

                ' The two combo texts are compared by numeric value, so the same position typed
                ' two ways is still caught.
                If Val(cmb_tp_dw_caa.Text) = Val(cmb_tp_dw_cab.Text) Then
                    KFun.S_MsgA("要计算差值的两个位不能相同！")
                Else

                    ta = Val(cmb_tp_dw_caa.Text)
                    tb = Val(cmb_tp_dw_cab.Text)

                    S_wn_5xca(5, ta, tb)

                End If

            End If
        End Sub

        Private Sub S_wn_5xyu(ByVal star As Integer, ByVal ta As Integer)
            '某位数除余数比

            Dim Msg As String, sMsg As String
            Dim a As Integer, b As Integer, c As Integer = 0
            Dim bkw As String
            Dim kjh As String
            Dim wd As Integer
            Dim yu As String
            Dim w_len As Integer

            yu = ""
            kjh = Cmb_q.Text

            ' Only divisors 2, 3 and 4 set a header label and a pop-up offset. Any other divisor
            ' leaves `yu` empty and `w_len` at 0.
            If ta = 2 Then
                yu = "余:   0 1"
                w_len = 249
            ElseIf ta = 3 Then
                yu = "余: 0 1 2"
                w_len = 253
            ElseIf ta = 4 Then
                yu = "余: 0 1 2 3"
                w_len = 264
            End If

            If KLOT = 0 Or KLOT = 3 Then
                KFun.S_MsgA("五码快速查询不支持福彩3D、时时乐， " & vbCrLf & "请选择正确的彩种后再试！")
                Exit Sub
            End If

            '大乐透基本号8码，计分位置偏后，顾移动2位
            If KLOT < 4 Then c = 9 Else c = 7

            Msg = Space(9) & "开奖除" & ta.ToString & "余数比" & vbCrLf & vbCrLf
            Msg = Msg & Space(3) & "期号" & Space(7) _
                & "开奖结果" & Space(3) & yu & vbCrLf

            sMsg = ""

            For a = F_wn_award(5, kjh).count To 1 Step -1

                '开奖结果
                bkw = Mid(F_wn_award(5, kjh)(a), (F_wn_award(5, kjh)(a).length - 4), star)

                Dim jg As String = ""
                ' The array is allocated again on each pass, so the remainder counts start from
                ' zero for every draw.
                Dim o(ta - 1) As Integer '开奖结果数组,

                For b = 1 To bkw.Length
                    wd = Val(Mid(bkw, b, 1))
                    ' With divisor 3 and the digits 3,8,1,0,5, the remainders are 0,2,1,0,2. The
                    ' counts come out as 2|1|2.
                    o(wd Mod ta) = o(wd Mod ta) + 1
                Next

                ' The separator goes between counts only, with none after the last one.
                For b = 0 To o.Length - 1
                    If b <> o.Length - 1 Then
                        jg = jg & o(b).ToString & "|"
                    Else
                        jg = jg & o(b).ToString
                    End If
                Next

                sMsg = sMsg & F_wn_award(5, kjh)(a) & Space(c) & jg & (vbCrLf)

            Next

            Msg = Msg & sMsg
            ' The pop-up's horizontal position moves with the label width chosen for the divisor.
            Help.ShowPopup(Me, Msg, New Point(Me.Left + w_len + 110, Me.Top + 135))
        End Sub

        Private Sub Button280_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button280.Click
            '某位余数比
            Dim a As Integer
            Dim ta As Integer = 0
            Dim ch As Integer = 0

            ' Counts every checked control but keeps the text of the last one checked as the
            ' divisor.
            For a = 0 To F_5x_ysb_cu.length - 1
                If F_5x_ysb_cu(a).checked = True Then
                    ch += 1
                    ta = Val(F_5x_ysb_cu(a).text)
                End If
            Next

            ' The divisor is needed because the worker sizes its count array from it.
            If ch = 0 Then
                KFun.S_MsgA("请指定一个除数！")
                Exit Sub
            End If

            S_wn_5xyu(5, ta)

        End Sub

End Class
