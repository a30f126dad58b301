' Maintains a grid of per-digit trait rules and uses it to filter the number list in D3xzi, plus
' helpers that fill and clear the related combo boxes. S_add_powercal writes rules into Dgw_cal as
' five text cells: hundreds, tens, ones, a sum trait, and a mode of D or K. S_cal_powercal walks
' D3xzi, counts how many rules each number satisfies and then deletes it or bumps its column 1.
' CheckBox603 selects between those two actions, so every routine that changes the rule count
' re-enables or disables it. The weighted-sum and gap functions each turn a digit string into one
' integer.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses how many entries S_addItem3xZh loads. Zero loads the first 42, and any other value
    ''' loads all 44.
    ''' </summary>
    Public Custm As Integer

    ''' <summary>
    ''' One of the five check boxes that F_zhongherc hands out as a group.
    ''' </summary>
    Friend WithEvents CheckBox112 As System.Windows.Forms.CheckBox

#Region "☆☆号码相关操作☆☆"

    ''' <summary>
    ''' 位特征添加、替换等方法处理 0=添加 1=替换
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub S_add_powercal(ByVal s As Integer)
        ' str0 to str3 hold the four trait texts and str4 holds the mode letter. Together they
        ' make the five data cells of a rule row.
        Dim str0 As String = "", str1 As String = "", str2 As String = "", str3 As String = "", str4 As String = ""
        Dim i As Integer, kk As Integer
        kk = 0
        ' Blank trait fields become "*" (any value). After that, kk can count the wildcards and
        ' refuse a rule made only of "*".
        For i = 0 To 3
            If F_powercal(i).text = "" Then F_powercal(i).text = "*"
        Next
        For i = 0 To 3
            If F_powercal(i).text = "*" Then kk = kk + 1
        Next
        If kk = 4 Then KFun.S_MsgA("请至少选择一个位特征值！") : Exit Sub
        If Rad_xt_d.Checked = False And Rad_xt_k.Checked = False Then KFun.S_MsgA("请选择一种‘过滤方式’！") : Exit Sub
        str0 = Cmb_xt_bai.Text
        str1 = Cmb_xt_shi.Text
        str2 = Cmb_xt_ge.Text
        str3 = Cmb_xt_he.Text

        If Rad_xt_d.Checked = True Then
            str4 = "D"
        ElseIf Rad_xt_k.Checked = True Then
            str4 = "K"
        End If
        If s = 0 Then
            Dim strr As String = ""
            Dim c As Integer
            If Dgw_cal.RowCount > 0 Then
                ' The duplicate check joins cells 1 to ColumnCount-1 of each row and compares the
                ' result with the new rule's text. For example, 奇,*,大,*,D gives "奇*大*D". Column 0
                ' holds the row number and is left out.
                For i = Dgw_cal.RowCount - 1 To 0 Step -1
                    strr = ""
                    For c = 1 To Dgw_cal.ColumnCount - 1
                        strr = strr & Dgw_cal.Rows(i).Cells(c).Value
                    Next
                    If strr = str0 & str1 & str2 & str3 & str4 Then
                        KFun.S_MsgA("已有相同设置,无需重复添加!")
                        Exit Sub
                    End If
                Next i
            End If
            ' Column 0 gets a running number, one more than the current row count.
            Dgw_cal.Rows.Add(Dgw_cal.Rows.Count + 1, str0, str1, str2, str3, str4) '添加行=开奖号码 处理方式
        ElseIf s = 1 Then
            If Dgw_cal.RowCount = 0 Then KFun.S_MsgA("目前还没有数据行需要替换!" + vbCrLf + "请先使用添加方法!") : Exit Sub
            Dim hs As Integer = -1
            ' Only the first selected row, scanning top-down, is overwritten. Any other selected
            ' rows are left as they are.
            For i = 0 To Dgw_cal.RowCount - 1
                If Dgw_cal.Rows(i).Selected = True Then hs = i : Exit For
            Next
            If hs = -1 Then KFun.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            Dgw_cal.Rows(hs).Cells(1).Value = str0
            Dgw_cal.Rows(hs).Cells(2).Value = str1
            Dgw_cal.Rows(hs).Cells(3).Value = str2
            Dgw_cal.Rows(hs).Cells(4).Value = str3
            Dgw_cal.Rows(hs).Cells(5).Value = str4
        End If
        ' Runs after both adding and replacing, because a replace can make two rows identical.
        KFun.S_Delrepeat_dgw(Dgw_cal) '调用函数-重复值清理
        ' CheckBox603 is only usable while at least one rule exists. With no rules it is also
        ' unchecked, so filtering cannot be left in counting mode.
        If Dgw_cal.RowCount > 0 Then
            CheckBox603.Enabled = True
        Else
            CheckBox603.Enabled = False : CheckBox603.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' 位特征统计计算 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub S_cal_powercal()
        If Dgw_cal.RowCount = 0 Then Exit Sub
        Dim str0 As String = ""
        Dim str9 As String
        Dim str2 As String = "" '=开奖号码
        Dim i As Integer, j As Integer, m As Integer, k As Integer
        ' str0 joins the texts of every checked F_powercalrc entry into a set of allowed hit
        ' counts. It stays empty if none is checked.
        For m = 0 To F_powercalrc.length - 1 '多级判断处理后的结构比较
            If F_powercalrc(m).checked = True Then
                str0 = str0 & F_powercalrc(m).text
            End If
        Next
        ' Walks backwards so that removing row m does not shift rows not yet visited. Column 0
        ' must hold a digit string, and its first three characters are read as hundreds, tens and
        ' ones.
        For m = D3xzi.Rows.Count - 1 To 0 Step -1 '开始过滤
            str2 = D3xzi.Rows(m)(0)
            Dim zhh As Integer = 0, zhw As Integer = 0
            Dim k9 As Integer = 0, k08 As Integer = 0
            Dim bai As Integer, shi As Integer, ge As Integer
            For k = 1 To str2.Length
                zhh = zhh + Val(Mid(str2, k, 1)) '=和值
            Next
            ' Takes the last digit of the sum. For "358", zhh = 16 and zhw = 6.
            zhw = zhh - Int(zhh / 10) * 10 '和值尾
            bai = Val(Mid(str2, 1, 1))
            shi = Val(Mid(str2, 2, 1))
            ge = Val(Mid(str2, 3, 1))
            ' Each rule gives one "1" or "0" per position. A position marked "*" always gives "1".
            ' A trait text not listed leaves its flag empty, which does not count as a miss.
            For j = 0 To Dgw_cal.RowCount - 1 Step 1
                Dim str4 As String = "", str5 As String = "", str6 As String = "", str7 As String = "", str8 As String = ""
                Dim strk0 As String = Dgw_cal.Rows(j).Cells(1).Value
                Dim strk1 As String = Dgw_cal.Rows(j).Cells(2).Value
                Dim strk2 As String = Dgw_cal.Rows(j).Cells(3).Value
                Dim strk3 As String = Dgw_cal.Rows(j).Cells(4).Value
                Dim strk4 As String = Dgw_cal.Rows(j).Cells(5).Value
                ' Odd/even uses Mod 2, 大 means above 4, 小 means below 5, and n路 means the digit
                ' Mod 3 equals n. 质/合 test whether KFun.F_zh_int returns 1 or 0. The same pattern
                ' repeats for tens and ones.
                If strk0 = "*" Then
                    str4 = "1"
                Else
                    If strk0 = "奇" Then
                        If bai Mod 2 = 1 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "偶" Then
                        If bai Mod 2 = 0 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "质" Then
                        If KFun.F_zh_int(bai) = 1 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "合" Then
                        If KFun.F_zh_int(bai) = 0 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "大" Then
                        If bai > 4 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "小" Then
                        If bai < 5 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "0路" Then
                        If bai Mod 3 = 0 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "1路" Then
                        If bai Mod 3 = 1 Then str4 = "1" Else str4 = "0"
                    ElseIf strk0 = "2路" Then
                        If bai Mod 3 = 2 Then str4 = "1" Else str4 = "0"
                    End If
                End If
                If strk1 = "*" Then
                    str5 = "1"
                Else
                    If strk1 = "奇" Then
                        If shi Mod 2 = 1 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "偶" Then
                        If shi Mod 2 = 0 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "质" Then
                        If KFun.F_zh_int(shi) = 1 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "合" Then
                        If KFun.F_zh_int(shi) = 0 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "大" Then
                        If shi > 4 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "小" Then
                        If shi < 5 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "0路" Then
                        If shi Mod 3 = 0 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "1路" Then
                        If shi Mod 3 = 1 Then str5 = "1" Else str5 = "0"
                    ElseIf strk1 = "2路" Then
                        If shi Mod 3 = 2 Then str5 = "1" Else str5 = "0"
                    End If
                End If
                If strk2 = "*" Then
                    str6 = "1"
                Else
                    If strk2 = "奇" Then
                        If ge Mod 2 = 1 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "偶" Then
                        If ge Mod 2 = 0 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "质" Then
                        If KFun.F_zh_int(ge) = 1 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "合" Then
                        If KFun.F_zh_int(ge) = 0 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "大" Then
                        If ge > 4 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "小" Then
                        If ge < 5 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "0路" Then
                        If ge Mod 3 = 0 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "1路" Then
                        If ge Mod 3 = 1 Then str6 = "1" Else str6 = "0"
                    ElseIf strk2 = "2路" Then
                        If ge Mod 3 = 2 Then str6 = "1" Else str6 = "0"
                    End If
                End If
                ' The sum trait works on either the full sum zhh or its last digit zhw. The
                ' integers assigned here turn into "1" or "0" when stored in the string.
                If strk3 = "*" Then
                    str7 = 1
                Else
                    If strk3 = "和值奇" Then
                        If zhh Mod 2 = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值偶" Then
                        If zhh Mod 2 = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾奇" Then
                        If zhw Mod 2 = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾偶" Then
                        If zhw Mod 2 = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾大" Then
                        If zhw > 4 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾小" Then
                        If zhw < 5 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值质" Then
                        If KFun.F_zh_int(zhh) = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值合" Then
                        If KFun.F_zh_int(zhh) = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾质" Then
                        If KFun.F_zh_int(zhw) = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾合" Then
                        If KFun.F_zh_int(zhw) = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值0路" Then
                        If zhh Mod 3 = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值1路" Then
                        If zhh Mod 3 = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和值2路" Then
                        If zhh Mod 3 = 2 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾0路" Then
                        If zhw Mod 3 = 0 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾1路" Then
                        If zhw Mod 3 = 1 Then str7 = 1 Else str7 = 0
                    ElseIf strk3 = "和尾2路" Then
                        If zhw Mod 3 = 2 Then str7 = 1 Else str7 = 0
                    End If
                End If
                Dim powercount As Integer = 0
                ' powercount is the number of positions that failed. Trace for rule 奇,*,大,和值偶,D on
                ' "358": the flags are 1,1,1,1, so powercount is 0 and the D branch counts a hit.
                str9 = str4 + str5 + str6 + str7
                For i = 1 To str9.Length
                    If Mid(str9, i, 1) = "0" Then powercount = powercount + 1
                Next
                ' D counts a hit only when all four traits match. K counts a hit when at least one
                ' trait fails. k9 ends as the number of rules hit by this number.
                If strk4 = "D" Then
                    If powercount = 0 Then k9 = k9 + 1
                ElseIf strk4 = "K" Then
                    If powercount > 0 Then k9 = k9 + 1
                End If
            Next j
            ' An empty string equals Nothing in Visual Basic comparisons, so this branch runs when
            ' no count box is checked. Then any single hit triggers the action.
            If str0 = Nothing Then
                If k9 > 0 Then
                    If Me.CheckBox603.Checked = True Then
                        D3xzi.Rows(m)(1) = D3xzi.Rows(m)(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(m)) '删行
                    End If
                End If
            Else
                ' Compares the decimal text of k9 with each single character of str0. With "01"
                ' checked and k9 = 2, nothing matches and the number is acted on.
                For i = 1 To str0.Length
                    If k9.ToString = Mid(str0, i, 1) Then k08 = 1
                Next
                If k08 = 0 Then '多级判断印证处理后 没有发现 action
                    ' When checked, the number stays and its column 1 counter goes up by one
                    ' instead of the row being deleted.
                    If CheckBox603.Checked = True Then
                        D3xzi.Rows(m)(1) = D3xzi.Rows(m)(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(m)) '删行
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' 位特征相关清理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub S_cln_powercal()
        Dim vi As Integer
        ' Blanked fields are later read as "*" by S_add_powercal.
        For vi = 0 To 3
            F_powercal(vi).text = ""
        Next
        Rad_xt_d.Checked = False
        Rad_xt_k.Checked = False
    End Sub
    ''' <summary>
    ''' 位特征设置-添加按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Btn_xt_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_xt_add.Click
        Call S_add_powercal(0)
    End Sub
    ''' <summary>
    ''' 位特征设置-替换按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Btn_xt_releas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_xt_releas.Click
        Call S_add_powercal(1)
    End Sub
    ''' <summary>
    ''' 位特征设置-全部按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Button173_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button173.Click
        ' The button's caption stores the toggle state. 全 passes 1 to KFun.S_ComSet_Chk and 清
        ' passes 0, and the caption flips so the next click does the opposite.
        If Button173.Text = "全" Then
            KFun.S_ComSet_Chk((F_powercalrc), 1, 1000, 1000)
            Button173.Text = "清"
        ElseIf Button173.Text = "清" Then
            KFun.S_ComSet_Chk((F_powercalrc), 0, 1000, 1000)
            Button173.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' 位特征设置-清理按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Btn_xt_cln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_xt_cln.Click
        Call S_cln_powercal()
    End Sub
    ''' <summary>
    ''' 位特征设置-全部清理按钮
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Button174_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button174.Click
        ' Resets everything at once: the trait fields, the count boxes and all rules. CheckBox603
        ' is then disabled, as it is whenever the grid is empty.
        Call S_cln_powercal()
        KFun.S_ComSet_Chk((F_powercalrc), 0, 1000, 1000)
        Me.Dgw_cal.RowCount = 0
        CheckBox603.Enabled = False
        CheckBox603.Checked = False
    End Sub
    ''' <summary>
    ''' 位特征设置 删行功能按钮
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_xt_clnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_xt_clnline.Click
        ' After deleting rows, CheckBox603 follows the same rows-exist rule used in
        ' S_add_powercal.
        Call S_result_del_dgw(1, Dgw_cal)
        If Dgw_cal.RowCount > 0 Then
            CheckBox603.Enabled = True
        Else
            CheckBox603.Enabled = False : CheckBox603.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' 重合特征相关 值添加处理
    ''' </summary>
    ''' <param name="s"></param>
    ''' <remarks></remarks>
    Private Sub S_additem_zhonghe(ByVal s As Integer)
        ' Both bound lists are rebuilt from scratch, so earlier items never pile up.
        Cmb_speche_max.Items.Clear() : Cmb_speche_min.Items.Clear()
        Dim k As String = Cmb_speche_item.Text, i As Integer
        Dim kstart As Integer = 0, kend As Integer = 0
        ' The mode s sets the range: 1 gives 0..9, 2 depends on the selected item, 3 gives 0..150
        ' and 4 gives 0..2. An s=2 item not listed here, or an unknown s, leaves the range at
        ' 0..0, which is a single 0.
        If s = 1 Then kstart = 0 : kend = 9
        If s = 2 Then
            If k = "投注和" Then kstart = 0 : kend = 27
            If k = "大码和" Then kstart = 0 : kend = 27
            If k = "小码和" Then kstart = 0 : kend = 12
            If k = "奇码和" Then kstart = 0 : kend = 27
            If k = "偶码和" Then kstart = 0 : kend = 24
            If k = "质码和" Then kstart = 0 : kend = 21
            If k = "合码和" Then kstart = 0 : kend = 27
            If k = "码距值" Then kstart = 0 : kend = 20
            If k = "超级和" Or k = "超级差" Then kstart = 0 : kend = 81
            If k = "间距和" Or k = "位积和" Or k = "反位积和" Then kstart = 0 : kend = 54
        End If
        If s = 3 Then kstart = 0 : kend = 150
        If s = 4 Then kstart = 0 : kend = 2
        For i = kstart To kend
            Cmb_speche_min.Items.Add(i)
            Cmb_speche_max.Items.Add(i)
        Next
    End Sub
    ''' <summary>
    ''' 位和
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function F_powerhe(ByVal str As String)
        ' k is the digit sum and h weights each digit by its 1-based position, so the result is
        ' the sum of digit×(position+1). For "358": k = 16, h = 3+10+24 = 37, result 53. The
        ' return type is undeclared, so callers receive an Object.
        Dim i As Integer, k As Integer, h As Integer, hs As Integer = 0
        k = 0
        h = 0
        For i = 1 To str.Length
            hs = Val(Mid(str, i, 1))
            k = k + hs
            h = h + hs * i
        Next
        hs = h + k
        Return hs
    End Function
    ''' <summary>
    ''' 位差
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function F_powerca(ByVal str As String)
        ' The weights run 4, 3, 2, … from the left, and subtracting the plain sum leaves weights
        ' 3, 2, 1. For "358": h = 12+15+16 = 43, k = 16, result 27.
        Dim i As Integer, k As Integer, h As Integer, hs As Integer = 0
        k = 0 '低位
        h = 0 '高位
        For i = 1 To str.Length
            hs = Val(Mid(str, i, 1))
            k = k + hs
            h = h + hs * (5 - i)
        Next
        hs = Math.Abs(h - k)
        Return hs
    End Function
    ''' <summary>
    ''' 码距
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function F_maju(ByVal str As String)
        ' Nothing, including the empty string, returns 0. Otherwise at least three characters are
        ' expected, because strOne(2) is read.
        If str = Nothing Then Return 0
        Dim strOne(str.Length - 1), j, p As Integer, maxy As Integer = -1
        Dim strArr(2) As Integer, a1 As Integer, a2 As Integer
        For j = 1 To str.Length
            strOne(j - 1) = Val(Mid(str, j, 1))
        Next
        ' strArr(0) adds the room below the first digit (digit−1, floored at 0) to the room above
        ' the third digit (8−digit, floored at 0). For "358" that is 2+0 = 2.
        If strOne(0) < 2 Then
            a1 = 0
        Else
            a1 = strOne(0) - 1
        End If
        If strOne(2) > 7 Then
            a2 = 0
        Else
            a2 = 9 - strOne(2) - 1
        End If
        strArr(0) = a1 + a2
        ' The two inner gaps are the absolute difference of neighbouring digits minus one, floored
        ' at 0. For "358" they are 1 and 2, so the function returns the largest value, 2.
        If Math.Abs(strOne(0) - strOne(1)) < 2 Then
            strArr(1) = 0
        Else
            strArr(1) = Math.Abs(strOne(0) - strOne(1)) - 1
        End If
        If Math.Abs(strOne(1) - strOne(2)) < 2 Then
            strArr(2) = 0
        Else
            strArr(2) = Math.Abs(strOne(1) - strOne(2)) - 1
        End If
        For p = 0 To 2
            ' maxy starts at -1, so the first value always replaces it and the result is never
            ' negative.
            If strArr(p) >= maxy Then maxy = strArr(p)
        Next
        Return maxy
    End Function
    ''' <summary>
    ''' 重合相关名称 调取
    ''' </summary>
    ''' <returns></returns>
    Private Function F_zhonghe()
        ' Returns the item, minimum and maximum combo boxes in that order. S_cln_zhonghe indexes
        ' the result by position.
        Dim Cob(2) As ComboBox
        Cob(0) = Cmb_speche_item
        Cob(1) = Cmb_speche_min
        Cob(2) = Cmb_speche_max
        Return Cob
    End Function
    ''' <summary>
    ''' 重合相关 checked控件
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function F_zhongherc()
        Dim CheckBox(4) As CheckBox
        CheckBox(0) = CheckBox112
        CheckBox(1) = CheckBox477
        CheckBox(2) = CheckBox478
        CheckBox(3) = CheckBox479
        CheckBox(4) = CheckBox480
        Return CheckBox
    End Function
    ''' <summary>
    '''  重合相关 设置清理功能
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub S_cln_zhonghe()
        Dim vi As Integer
        For vi = 0 To 2
            ' Calls F_zhonghe on each pass and takes element vi. The returned array is not
            ' declared, so .text is resolved at run time.
            F_zhonghe(vi).text = ""
        Next
        Rad_spec_kinda.Checked = False
        Rad_spec_kindb.Checked = False
    End Sub

#End Region

    Private Sub S_addItem3xZh()
        ' The 44 entries include "---------" separators that are added as ordinary items. A blank
        ' item is added first, so index 0 of the list is empty.
        Dim inu(43) As String '号码特征Item
        inu(0) = "投注和"
        inu(1) = "投注合"
        inu(2) = "---------"
        inu(3) = "超级和"
        inu(4) = "超级合"
        inu(5) = "超级差"
        inu(6) = "---------"
        inu(7) = "积尾合"
        inu(8) = "码距值"
        inu(9) = "---------"
        inu(10) = "位积和"
        inu(11) = "位积合"
        inu(12) = "反位积和"
        inu(13) = "反位积合"
        inu(14) = "---------"

        inu(15) = "大码和"
        inu(16) = "大码合"
        inu(17) = "小码和"
        inu(18) = "小码合"
        inu(19) = "---------"
        inu(20) = "奇码和"
        inu(21) = "奇码合"
        inu(22) = "偶码和"
        inu(23) = "偶码合"
        inu(24) = "---------"
        inu(25) = "质码和"
        inu(26) = "质码合"
        inu(27) = "合码和"
        inu(28) = "合码合"
        inu(29) = "---------"
        inu(30) = "散度"
        inu(31) = "偏度"
        inu(32) = "边距"
        inu(33) = "---------"
        inu(34) = "向心指数"
        inu(35) = "对称指数"
        inu(36) = "聚合指数"
        inu(37) = "---------"
        inu(38) = "同位波动指数"
        inu(39) = "综合复杂指数"
        inu(40) = "---------"
        inu(41) = "号遗总值"
        inu(42) = "---------"
        inu(43) = "聚波组合"
        Me.Cmb_speche_item.Items.Clear() : Me.Cmb_speche_item.Items.Add("")
        If Custm = 0 Then
            ' Index 41 (号遗总值) is the last entry in this branch, so the trailing separator and 聚波组合
            ' are left out.
            For i As Integer = 0 To 41 '正式
                Me.Cmb_speche_item.Items.Add(inu(i))
            Next
        Else
            For i As Integer = 0 To inu.Length - 1 '测试
                Me.Cmb_speche_item.Items.Add(inu(i))
            Next
        End If

    End Sub

End Class
