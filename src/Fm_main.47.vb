' Builds text reports on the last digits of each entry returned by `F_wn_award(2, Cmb_q.Text)`,
' and each button handler passes a mode code to a shared routine. Every routine walks the
' collection from index `Count` down to 1. For each entry it writes the full entry, a padding gap
' sized by `KLOT` and a derived value, then shows the text with `Help.ShowPopup` at an offset from
' the form's top-left corner. The derived value is one of several per-digit measures: parity,
' size, counts, pattern labels, sums and spans.
Imports Microsoft.Win32
Imports System.Data.OleDb

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "基础遗漏"

    ''' <summary>
    ''' Builds the positional-miss table by concatenating the lines that `F_weiyilou_3x` returns for
    ''' the selected position digits and the `s` flag. `strn` and `khx` are not read here.
    ''' </summary>
    Private Sub S_wn_weiylou_3x(ByVal strn As String, ByVal s As Integer)
        Dim i As Integer '设置变量
        Dim kItems As String


        Dim VarKh As String = "" '生成号码
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        Dim ts As String = "" '状态
        Dim kr As String = "" '统存
        Dim ktc_x As New Microsoft.VisualBasic.Collection
        ' The checked boxes' captions are joined in array order, so checking the first and third
        ' boxes gives a string such as "13", which `F_weiyilou_3x` receives as `VarKh`.
        For i = 0 To Me.F_ylouChk_3x.length - 1
            If Me.F_ylouChk_3x(i).checked = True Then VarKh = VarKh & Me.F_ylouChk_3x(i).text '规则选号拼字符串
        Next
        ' With no box checked, all three positions "123" are used, so the table is never built
        ' from an empty selection.
        If VarKh = "" Then VarKh = "123"
        If Me.RadioButton7.Checked = True Then
            ts = "位遗漏合"
        Else
            ts = "位遗漏和"
        End If

        kItems = Space(13) & "三星定位遗漏" & vbCrLf & vbCrLf & Space(2) & "期号" & Space(8) & "开奖结果" & Space(3) & VarKh & ts & vbCrLf '打印标头
        ktc_x = F_weiyilou_3x(VarKh, s) '计算基本遗漏

        ' The collection is indexed from 1, so the loop runs from 1 to `Count`, and each item
        ' becomes one output line.
        For i = 1 To ktc_x.Count
            kr = kr & ktc_x(i) & vbCrLf
        Next
        kItems = kItems & kr '打印表值
        Help.ShowPopup(Me, kItems, New Point(Me.Left + 275, Me.Top + 135))
    End Sub

    Private Sub Button239_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button239.Click
        S_wn_zhonghe(3)
    End Sub

    Private Sub Button257_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button257.Click
        Dim i As Integer '设置变量
        Dim s As Integer = 0
        Dim ks As String = ""


        Dim khx As String = "" '读取号码区域

        For i = 0 To Me.F_ylouChk_3x.length - 1
            If Me.F_ylouChk_3x(i).checked = True Then khx = khx & Me.F_ylouChk_3x(i).text '规则选号拼字符串
        Next
        ' If no box is checked, every box is ticked and "123" is assumed, so the checkboxes on
        ' screen match what is calculated.
        If khx = Nothing Then
            For i = 0 To Me.F_ylouChk_3x.length - 1
                Me.F_ylouChk_3x(i).checked = True
            Next
            khx = "123"
        End If
        ' `s` is 0 when `RadioButton6` is checked and 1 when `RadioButton7` is checked. If neither
        ' is checked, `RadioButton6` is selected and 0 is used.
        If Me.RadioButton6.Checked = True Then
            s = 0
            ks = "遗漏和"
        ElseIf Me.RadioButton7.Checked = True Then
            s = 1
            ks = "遗漏合"
        End If
        If ks = Nothing Then
            RadioButton6.Checked = True
            s = 0
            ks = "遗漏和"
        End If
        ks = khx & "位" & ks
        S_wn_weiylou_3x("定位遗漏", s)
    End Sub
#End Region

#Region "二星尾号"
    ''' <summary>
    ''' Shows a single digit of each entry, counted from its end by `wei`. `Mid(x, Length - wei, 1)`
    ''' gives the second-to-last character when `wei` is 1 and the last character when `wei` is 0.
    ''' For the entry "...58", `wei` = 1 gives "5" and `wei` = 0 gives "8".
    ''' </summary>
    Private Sub S_wn_2xweihao(ByVal star As Integer, ByVal strn As String, ByVal wei As Integer, ByVal sts As Integer)
        Dim i As Integer '设置变量
        Dim d As Integer = 0 '间距变量
        Dim kh As String = ""

        Dim VarKh As String = "" '生成号码
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        ' The column gap is 9 spaces when `KLOT` is below 3 and 7 spaces otherwise, so the value
        ' column stays aligned under the header.
        If KLOT < 3 Then d = 9 Else d = 7 '设置说明位数间距
        kh = Space(10) & "开奖" & strn & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(4) & strn & vbCrLf '输出标题
        For i = Me.F_wn_award(2, khx).count To 1 Step -1
            Dim k As String = Mid(Me.F_wn_award(2, khx)(i) _
            , (Me.F_wn_award(2, khx)(i).length - wei), 1)
            VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & k & vbCrLf
        Next
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 253, Me.Top + 140))
    End Sub
    Private Sub Button247_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button247.Click
        S_wn_2xweihao(2, Me.Label31.Text, 1, 0)
    End Sub

    Private Sub Button248_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button248.Click
        S_wn_2xweihao(2, Me.Label51.Text, 0, 0)
    End Sub
#End Region

#Region "二星号段"
    ''' <summary>
    ''' Counts, for each entry, how many of its last `star` digits meet the rule chosen by `kd`.
    ''' `kd` = 4 instead compares each entry with its neighbour in the collection.
    ''' </summary>
    Private Sub S_wn_2xnums(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim s As Integer
        Dim s2 As Integer
        Dim i As Integer '设置变量
        Dim d As Integer = 0 '间距变量
        Dim kh As String, VarKh As String
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        If KLOT < 3 Then d = 9 Else d = 7 '设置说明位数间距
        kh = Space(9) & "开奖" & teams & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbCrLf '输出标题
        VarKh = ""
        If kd <> 4 Then


            For i = Me.F_wn_award(2, khx).count To 1 Step -1
                ' `Mid` starting at `Length - 1` with length `star` takes the final two characters
                ' when `star` is 2. For example, "12358" gives "58".
                Dim s1 As String = Mid(Me.F_wn_award(2, khx)(i) _
                    , (Me.F_wn_award(2, khx)(i).length - 1), star) '求前二星用star等于2
                s = 0
                For s2 = 1 To s1.Length
                    ' Each character is converted with `Val`, so a non-digit character counts as
                    ' 0.
                    Dim k As Integer = Val(Mid(s1, s2, 1))
                    If kd = 1 Then
                        ' For the digits "58": `kd` = 1 counts 5 (odd) and gives 1, `kd` = 3
                        ' counts 5 and 8 (both above 4) and gives 2, and `kd` = 6 counts neither
                        ' and gives 0. Under `kd` = 6, 0 counts, because 0 Mod 3 is 0.
                        If k Mod 2 = 1 Then s = s + 1  '奇数判断
                    ElseIf kd = 2 Then
                        ' A digit is counted only when `KFun.F_zh_int` returns exactly 1 for it.
                        If KFun.F_zh_int(k) = 1 Then s = s + 1 '质数判断
                    ElseIf kd = 3 Then
                        If k > 4 Then s = s + 1 '大号数
                    ElseIf kd = 5 Then
                        If k = 1 Or k = 2 Or k = 5 Or k = 8 Or k = 9 Then s = s + 1
                    ElseIf kd = 6 Then
                        If k Mod 3 = 0 Then s = s + 1
                    End If
                Next
                VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & s & vbCrLf
            Next
        ElseIf kd = 4 Then '计算重号个数对比只在二星时启用
            ' The entry at index `Count` has no entry at `Count + 1` to compare with, so its value
            ' is printed as "-".
            VarKh = VarKh & Me.F_wn_award(2, khx)(Me.F_wn_award(2, khx).count) & Space(d) & "-" & vbCrLf
            For i = Me.F_wn_award(2, khx).count - 1 To 1 Step -1
                s = 0
                ' `zx` and `dxl` are flag arrays indexed by digit 0–9 and are declared fresh in
                ' each pass. Only the presence of a digit is recorded, so a repeated digit such as
                ' in "33" is counted once.
                Dim zx(9) As Integer
                Dim ss1 As String = Mid(Me.F_wn_award(2, khx)(i) _
                    , (Me.F_wn_award(2, khx)(i).length - 1), star) '求前二星用star等于2
                Dim dxl(9) As Integer
                For s2 = 1 To ss1.Length '计算列表
                    Dim sk As Integer = Val(Mid(ss1, s2, 1))
                    zx(sk) = 1
                Next
                ' The inner loop scans every index but acts only where `z = i + 1`, which is the
                ' entry printed on the line just above row `i`.
                For z As Integer = Me.F_wn_award(2, khx).count To 2 Step -1 '查找前一期二星
                    If z - i = 1 Then
                        Dim s1 As String = Mid(Me.F_wn_award(2, khx)(z) _
                            , (Me.F_wn_award(2, khx)(z).length - 1), star) '求前二星用star等于2
                        For s2 = 1 To s1.Length
                            Dim sk As Integer = Val(Mid(s1, s2, 1))
                            dxl(sk) = 1
                        Next
                    End If
                Next
                ' `s` is the number of distinct digits present in both entries. "37" against "73"
                ' gives 2, and "33" against "35" gives 1.
                For a As Integer = 0 To 9
                    If zx(a) = 1 And dxl(a) = 1 Then s = s + 1
                Next '统计

                VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & s & vbCrLf
            Next '号码存储循环
        End If
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 263, Me.Top + 140))
    End Sub
    Private Sub Button249_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button249.Click
        S_wn_2xnums(2, "奇号个数", 1, 0)
    End Sub

    Private Sub Button250_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button250.Click
        S_wn_2xnums(2, "质号个数", 2, 0)
    End Sub

    Private Sub Button251_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button251.Click
        S_wn_2xnums(2, "大号个数", 3, 0)
    End Sub

    Private Sub Button252_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button252.Click
        S_wn_2xnums(2, "传号个数", 4, 0)
    End Sub

    Private Sub Button253_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button253.Click
        S_wn_2xnums(2, "阳号个数", 5, 0)
    End Sub

    Private Sub Button254_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button254.Click
        S_wn_2xnums(2, "0 路个数", 6, 0)
    End Sub
#End Region

#Region "二星形态"
    ''' <summary>
    ''' Converts each of the last `star` digits into a category symbol chosen by `kd` and joins them
    ''' in digit order. `sts` only shifts the popup horizontally, and the handlers pass values from
    ''' -50 to 160.
    ''' </summary>
    Private Sub S_wn_2xxt(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim s2 As Integer
        Dim i As Integer '设置变量
        Dim d As Integer = 0 '间距变量
        Dim kh As String, VarKh As String
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        If KLOT < 3 Then d = 9 Else d = 7 '设置说明位数间距
        kh = Space(10) & "开奖" & teams & vbCrLf & vbCrLf & Space(2) & "期号" & Space(3) & "开奖结果" & Space(3) & teams & vbCrLf '输出标题
        VarKh = ""
        For i = Me.F_wn_award(2, khx).count To 1 Step -1
            Dim s1 As String = Mid(Me.F_wn_award(2, khx)(i) _
                , (Me.F_wn_award(2, khx)(i).length - 1), star) '求前二星用star等于2
            Dim s3 As String = ""
            For s2 = 1 To s1.Length
                Dim k As Integer = Val(Mid(s1, s2, 1))
                If kd = 1 Then
                    ' For example, "58" gives "奇偶" under `kd` = 1, "大大" under `kd` = 2, and "21"
                    ' under `kd` = 4 (5 Mod 3 = 2, 8 Mod 3 = 2 gives "22"; correction: "58" under
                    ' `kd` = 4 is "22").
                    If k Mod 2 = 1 Then
                        s3 = s3 & ("奇")
                    Else
                        s3 = s3 & ("偶")
                    End If
                ElseIf kd = 2 Then
                    If k > 4 Then
                        s3 = s3 & ("大")
                    Else
                        s3 = s3 & ("小")
                    End If
                ElseIf kd = 3 Then
                    If KFun.F_zh_int(k) = 1 Then
                        s3 = s3 & ("质")
                    Else
                        s3 = s3 & ("合")
                    End If
                ElseIf kd = 4 Then
                    If k Mod 3 = 0 Then
                        s3 = s3 & ("0")
                    ElseIf k Mod 3 = 1 Then
                        s3 = s3 & ("1")
                    Else
                        s3 = s3 & ("2")
                    End If
                ElseIf kd = 5 Then
                    ' This mode uses three bands: 7–9 as 大, 0–2 as 小 and 3–6 as 中. Under `kd` = 2,
                    ' by contrast, the split is 0–4 against 5–9.
                    If k > 6 Then
                        s3 = s3 & ("大")
                    ElseIf k < 3 Then
                        s3 = s3 & ("小")
                    Else
                        s3 = s3 & ("中")
                    End If
                End If
            Next
            VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & s3 & vbCrLf
        Next
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 350 + sts, Me.Top + 140))
    End Sub

    Private Sub Button225_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button225.Click
        S_wn_2xxt(2, "奇偶形态", 1, 0)
    End Sub

    Private Sub Button226_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button226.Click
        S_wn_2xxt(2, "大小形态", 2, 80)
    End Sub

    Private Sub Button227_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button227.Click
        S_wn_2xxt(2, "质合形态", 3, 160)
    End Sub

    Private Sub Button228_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button228.Click
        S_wn_2xxt(2, "012 形态", 4, -50)
    End Sub

    Private Sub Button229_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button229.Click
        S_wn_2xxt(2, "大中小形态", 5, 100)
    End Sub

    ''' <summary>
    ''' Classifies the two final digits as a pair through one of three helper functions and maps the
    ''' returned code to a label.
    ''' </summary>
    Private Sub S_wn_2xkind(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim i As Integer '设置变量
        Dim d As Integer = 0 '间距变量
        Dim kh As String, VarKh As String
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        If KLOT < 3 Then d = 9 Else d = 7 '设置说明位数间距
        kh = Space(9) & "开奖" & teams & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbCrLf '输出标题
        VarKh = ""
        For i = Me.F_wn_award(2, khx).count To 1 Step -1
            Dim s1 As String = Mid(Me.F_wn_award(2, khx)(i) _
                , (Me.F_wn_award(2, khx)(i).length - 1), star) '求前二星用star等于2
            Dim s3 As String = ""
            Dim s4 As Integer = 0
            If kd = 1 Then
                s4 = F_2x_cal_link(s1)
                ' Under `kd` = 1, codes 1–5 have their own labels and any other code falls through
                ' to "对子".
                If s4 = 1 Then
                    s3 = "不连"
                ElseIf s4 = 2 Then
                    s3 = "升连"
                ElseIf s4 = 3 Then
                    s3 = "降连"
                ElseIf s4 = 4 Then
                    s3 = "升跳"
                ElseIf s4 = 5 Then
                    s3 = "降跳"
                Else
                    s3 = "对子"
                End If
            ElseIf kd = 2 Then
                ' Under `kd` = 2, a code outside 1–5 leaves `s3` empty, so that entry's row shows
                ' no label. The same holds for `kd` = 3 with codes outside 0–2.
                s4 = F_2x_cal_quduang(s1)
                If s4 = 1 Then
                    s3 = "A"
                ElseIf s4 = 2 Then
                    s3 = "B"
                ElseIf s4 = 3 Then
                    s3 = "C"
                ElseIf s4 = 4 Then
                    s3 = "D"
                ElseIf s4 = 5 Then
                    s3 = "E"
                End If
            ElseIf kd = 3 Then
                s4 = F_2x_cal_mx(s1)
                If s4 = 0 Then
                    s3 = "对子"
                ElseIf s4 = 1 Then
                    s3 = "上升"
                ElseIf s4 = 2 Then
                    s3 = "下降"
                End If
            End If
            VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & s3 & vbCrLf
        Next
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub

    Private Sub Button260_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button260.Click
        S_wn_2xkind(2, "连号形式", 1, 190)
    End Sub

    Private Sub Button373_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button373.Click
        S_wn_2xkind(2, "码型", 3, 100)
    End Sub

    Private Sub Button261_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button261.Click
        S_wn_2xkind(2, "号码区段", 2, 250)
    End Sub
#End Region

#Region "二星和值 尾和 跨度 ，积尾"
    ''' <summary>
    ''' Computes a number from the two final digits: the sum, the sum's last digit, the absolute
    ''' difference, or the product's last digit. Each row prints it as text.
    ''' </summary>
    Private Sub S_wn_2xhe(ByVal star As Integer, ByVal teams As String, ByVal kd As Integer, ByVal sts As Integer)
        Dim s2 As Integer
        Dim i As Integer '设置变量
        Dim d As Integer = 0 '间距变量
        Dim kh As String, VarKh As String
        Dim khx As String = Me.Cmb_q.Text '读取号码区域
        If KLOT < 3 Then d = 9 Else d = 7 '设置说明位数间距
        kh = Space(9) & "开奖" & teams & vbCrLf & vbCrLf & Space(2) & "期号" & Space(5) & "开奖结果" & Space(3) & teams & vbCrLf '输出标题
        VarKh = ""
        For i = Me.F_wn_award(2, khx).count To 1 Step -1
            Dim s1 As String = Mid(Me.F_wn_award(2, khx)(i) _
                , (Me.F_wn_award(2, khx)(i).length - 1), star) '求前二星用star等于2
            ' `s3` holds exactly two digits (indexes 0 and 1), matching `star` = 2 as every
            ' handler passes it.
            Dim s3(1) As Integer
            For s2 = 1 To s1.Length
                s3(s2 - 1) = Val(Mid(s1, s2, 1))
            Next
            Dim s4 As Integer = 0
            If kd = 1 Then
                s4 = s3(0) + s3(1)
            ElseIf kd = 2 Then
                s4 = s3(0) + s3(1)
                ' `s4 - Int(s4 / 10) * 10` keeps the units digit: 7 + 8 = 15 gives 5.
                s4 = s4 - Int(s4 / 10) * 10
            ElseIf kd = 3 Then
                ' The span ignores digit order: both "29" and "92" give 7.
                s4 = Math.Abs(s3(0) - s3(1))
            ElseIf kd = 4 Then
                s4 = s3(0) * s3(1)
                ' The product's units digit is kept the same way: 7 × 8 = 56 gives 6, and any pair
                ' containing 0 gives 0.
                s4 = s4 - Int(s4 / 10) * 10
            End If

            ' Every mode writes `s4`, so a `kd` outside 1–4 prints 0.
            VarKh = VarKh & Me.F_wn_award(2, khx)(i) & Space(d) & s4.ToString & vbCrLf
        Next
        kh = kh & VarKh
        Help.ShowPopup(Me, kh, New Point(Me.Left + 250 + sts, Me.Top + 140))
    End Sub

    Private Sub Button262_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button262.Click
        S_wn_2xhe(2, "二星和值", 1, 160)
    End Sub

    Private Sub Button263_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button263.Click
        S_wn_2xhe(2, "二星和尾", 2, 15)
    End Sub

    Private Sub Button264_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button264.Click
        S_wn_2xhe(2, "二星跨度", 3, 130)
    End Sub

    Private Sub Button265_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button265.Click
        S_wn_2xhe(2, "二星积尾", 4, 240)
    End Sub
#End Region

End Class
