' Filters a table of five-digit candidate numbers (D5x) against predicted features held in P5xyc,
' and manages the checkbox groups that steer that filtering. The combo box handler checks the form
' state, reads a lower and upper hit count from the selected text and runs S_5xRcDadi. S_5xRcDadi
' runs up to twelve feature tests over D5x; each either counts a hit in column 1 or deletes the
' row. It then keeps only rows whose hit count lies in that range and resets the counts. Button208
' routes to the filter-setting routines after asking whether earlier settings should be cleared,
' and the two reset helpers put the F_5xyc_fter boxes and the Button312/Button315 captions back to
' a known state.
Imports System

Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Math
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label312 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each odd-numbered box from CheckBox681 to CheckBox701, plus CheckBox714, switches one
    ''' section of S_5xRcDadi on; the box numbered one higher (682 up to 702, and 715) decides
    ''' whether a matching row gains a hit or is deleted.
    ''' </summary>
    Friend WithEvents CheckBox681 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox702 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox698 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox696 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox694 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox692 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox690 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox688 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox686 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox684 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox701 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox682 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox699 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox697 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox695 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox693 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox691 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox689 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox687 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox685 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox683 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Captions of Button312 and Button315 are set to 清 by S_5xyc_disCHK and back to 全 by
    ''' S_5xyc_clnfter.
    ''' </summary>
    Friend WithEvents Button315 As System.Windows.Forms.Button
    Friend WithEvents Button312 As System.Windows.Forms.Button
    Friend WithEvents CheckBox715 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox714 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Applies prediction-based filter settings once a target issue label exists and at least one
    ''' F_5xyc_fter box is checked.
    ''' </summary>
    Private Sub Button208_Click(sender As Object, e As EventArgs) Handles Button208.Click
        If KLOT = 0 Or KLOT = 3 Then KFunc.S_MsgA("五星玩法不支持3D或时时乐！") : ComboBox13.Text = "" : Exit Sub
        If Label312.Text = "" Then KFunc.S_MsgA("请先选定下期将要开奖的期号,生成预测结果！") : Exit Sub
        If KLOT = 0 Or KLOT = 3 Then KFunc.S_MsgA("五码过滤功能不支持福彩3D、时时乐，" & vbCrLf & "请选择其它彩种后再试！") : Exit Sub

        Dim i As Integer, n As Integer = 0

        ' Counts checked filter boxes; a zero count stops the handler before any setting is
        ' touched.
        For i = 0 To F_5xyc_fter.length - 1
            If F_5xyc_fter(i).checked = True Then n += 1
        Next
        If n = 0 Then KFunc.S_MsgA("请至少勾选一个预测项后的‘滤’选择框！") : Exit Sub
        If F_5x_filter_set_yn() > 0 Then '已有设置了的过滤项目，询问是否清空？
            ' The style flags add up, so AbortRetryIgnore (2) plus OKCancel (1) gives 3, which
            ' shows Yes/No/Cancel buttons. The Case branches depend on that Yes/No/Cancel sum.
            Select Case MsgBox("提醒:" & vbCrLf & vbCrLf & "    发现您已经设置了一些过滤项目！" & vbCrLf & vbCrLf &
          "    设置前是否清除已有的设置？" & vbCrLf & vbCrLf & "  ●先清除再添加，请按‘是’，" & vbCrLf &
          "  ●不清除，继续添加，请按‘否’，" & vbCrLf & "  ●我想考虑清楚了再决定下一步，请按‘取消’!",
          vbAbortRetryIgnore + vbOKCancel + vbQuestion, "谨慎操作...")
                Case vbYes
                    ' Yes clears the existing filter settings first, so the new ones replace
                    ' rather than add to them; No skips the clearing.
                    S_5x_cln_filter()
                    S_5x_SetYcFilter()
                Case vbNo
                    S_5x_SetYcFilter()
                Case vbCancel
                    Exit Sub
            End Select
        Else
            S_5x_SetYcFilter()
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, derives a hit-count range from the chosen mode text and runs S_5xRcDadi
    ''' over D5x.
    ''' </summary>
    Private Sub ComboBox13_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox13.SelectedIndexChanged
        If KLOT = 0 Or KLOT = 3 Then KFunc.S_MsgA("五星玩法不支持3D或时时乐！") : ComboBox13.Text = "" : Exit Sub
        ' The handler clears ComboBox13.Text itself on every rejection, which can raise this event
        ' again; returning on empty text stops that second pass from showing messages.
        If ComboBox13.Text = "" Then Exit Sub
        If Label312.Text = "" Then KFunc.S_MsgA("请先选定下期将要开奖的期号,生成预测结果！") : ComboBox13.Text = "" : Exit Sub
        If ComboBox13.Text = "--------" Then KFunc.S_MsgA("请选择一个有效的大底模式！") : ComboBox13.Text = "" : Exit Sub
        Dim i As Integer, k1 As Integer = 0, k2 As Integer = 0, k3 As Integer = 0, k4 As Integer = 0
        If D5x.Rows.Count = 0 Then KFunc.S_MsgA("请先选择号码投注，然后才可进行此项操作！！") : ComboBox13.Text = "" : Exit Sub
        ' This mode passes the earlier checks but gets no further work in this handler.
        If ComboBox13.Text = "一键中奖" Then Exit Sub
        For i = 0 To F_5xyc_fter.length - 1
            If F_5xyc_fter(i).checked = True Then k1 += 1
        Next
        For i = 0 To F_5xyc_rc.length - 1
            If F_5xyc_rc(i).checked = True Then k2 += 1
        Next
        If k1 = 0 Then KFunc.S_MsgA("请至少勾选一个预测项后的‘滤’选择框！") : ComboBox13.Text = "" : Exit Sub
        ' The third and fifth characters of the mode text give the hit range; e.g. a text with '3'
        ' at position 3 and '5' at position 5 calls S_5xRcDadi(3, 5). A non-digit there yields 0
        ' through Val.
        k3 = Val(Mid(ComboBox13.Text, 3, 1))
        k4 = Val(Mid(ComboBox13.Text, 5, 1))
        ' k2 is the number of checked tolerance (F_5xyc_rc) boxes; asking for a higher upper bound
        ' than that needs confirmation, and Cancel clears the mode text.
        If k4 > k2 Then
            Select Case MsgBox("提醒:" & vbCrLf & vbCrLf & "    您想生成" & ComboBox13.Text & "的容错大底，" & vbCrLf &
"    但您勾选的‘容’选择框个数少于" & k4 & "," & vbCrLf & "    这样，得到的容错结果可能不是您所预期的！" & vbCrLf & vbCrLf & "    继续还是返回重新设置？",
vbQuestion + vbOKCancel, "谨慎操作...")
                Case vbOK
                    S_5xRcDadi(k3, k4)
                Case vbCancel
                    ComboBox13.Text = ""
            End Select
        Else
            S_5xRcDadi(k3, k4)
        End If
    End Sub
    ''' <summary>
    ''' Runs up to twelve feature tests over every row of D5x, where column 0 holds the number
    ''' string and column 1 its hit count. In each enabled section a row whose feature equals the
    ''' matching P5xyc entry either gains one hit (paired box checked) or is deleted (paired box
    ''' unchecked); non-matching rows are left alone. Afterwards rows with a hit count outside
    ''' s1..s2 are removed and the remaining counts are reset to 0.
    ''' </summary>
    Private Sub S_5xRcDadi(ByVal s1 As Integer, ByVal s2 As Integer)


        Dim i As Integer, k As Integer, kz As String = "", E1 As String = "", E2 As Integer = 0, y1 As Integer = 0
        Dim j As Integer, yc As String = ""
        E2 = 0
        bar1.Value = 0
        bar1.Visible = True
        bar1.Maximum = 15

        '====(1)奇偶组选形态
        If CheckBox681.Checked = True Then
            ' Rows are walked from last to first so deleting row i does not shift the rows still
            ' to be visited.
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ' Only the first and fifth digits are tested; e.g. "12345" becomes "15", whose
                ' parity string is "11".
                kz = Mid(kz, 1, 1) & Mid(kz, 5, 1)
                E1 = ""
                For j = 1 To kz.Length
                    E1 += (Val(Mid(kz, j, 1)) Mod 2).ToString
                Next
                ' A match counts toward tolerance when CheckBox682 is checked; otherwise the
                ' matching row itself is dropped.
                If E1 = P5xyc(1) Then
                    If CheckBox682.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next

        End If
        ' Progress advances once per section whether or not that section ran.
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '====(2)大小组选形态
        If CheckBox683.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                kz = Mid(kz, 1, 1) & Mid(kz, 5, 1)
                E1 = ""
                For j = 1 To kz.Length
                    ' Each of the two digits is mapped through KFunc.F_zh_str and the results are
                    ' concatenated before comparing with P5xyc(2).
                    E1 = E1 & KFunc.F_zh_str(Mid(kz, j, 1))
                Next
                If E1 = P5xyc(2) Then
                    If CheckBox684.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()

        '====(3)单双组选形态
        If CheckBox685.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                kz = Mid(kz, 1, 1) & Mid(kz, 5, 1)
                E1 = ""
                For j = 1 To kz.Length
                    y1 = Val(Mid(kz, j, 1))
                    ' Digits 5 to 9 give "1" and 0 to 4 give "0"; e.g. "15" becomes "01".
                    If y1 > 4 Then
                        E1 = E1 & "1"
                    Else
                        E1 = E1 & "0"
                    End If
                Next
                If E1 = P5xyc(3) Then
                    If CheckBox686.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(4)012路
        If CheckBox687.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                kz = Mid(kz, 1, 1) & Mid(kz, 5, 1)
                E1 = ""
                For j = 1 To kz.Length
                    ' Remainder by 3 per digit; e.g. "15" gives "1" and "2", so "12".
                    E1 = E1 & (Val(Mid(kz, j, 1)) Mod 3).ToString
                Next
                If E1 = P5xyc(4) Then
                    If CheckBox688.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(5)质合
        If CheckBox689.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                y1 = 0
                For j = 1 To kz.Length
                    ' A single digit equal to the one-character P5xyc(5) is enough for the row to
                    ' count as matching.
                    If Mid(kz, j, 1) = P5xyc(5) Then y1 = 1 : Exit For '有“质”（质数）则定为“质”,有0,1为非质;
                Next
                If y1 > 0 Then
                    If CheckBox690.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(6)奇偶
        If CheckBox691.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                y1 = 0
                For j = 1 To kz.Length
                    ' y1 becomes 1 when any digit of the number appears anywhere in P5xyc(6); only
                    ' rows with no such digit are treated as matching below.
                    For k = 1 To P5xyc(6).Length
                        If Mid(kz, j, 1) = Mid(P5xyc(6), k, 1) Then y1 = 1 : Exit For '有0（偶数）则定为“偶”,有1,3,5,7,9为奇;
                    Next
                Next
                If y1 = 0 Then
                    If CheckBox692.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(7)和
        If CheckBox693.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                y1 = 0
                For j = 1 To kz.Length
                    y1 += Val(Mid(kz, j, 1))
                Next
                ' Sum of all five digits modulo 10, compared as text; e.g. "12345" sums to 15,
                ' giving "5".
                y1 = y1 Mod 10
                If y1.ToString = P5xyc(7) Then
                    If CheckBox694.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(8)跨度
        If CheckBox695.Checked = True Then
            y1 = 0
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ' The KFunc.F_Kuadu result is compared with P5xyc(8) as a string, so both must use
                ' the same plain digit form.
                y1 = KFunc.F_Kuadu(kz, 2)
                If y1.ToString = P5xyc(8) Then
                    If CheckBox696.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(9)和(中)
        If CheckBox697.Checked = True Then
            y1 = 0
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ' Middle three digits only; e.g. "12345" gives "234", summing to 9, so "9".
                kz = Mid(kz, 2, 3)  '使用中 3个 码
                y1 = 0
                For j = 1 To kz.Length
                    y1 += Val(Mid(kz, j, 1))
                Next
                y1 = y1 Mod 10
                If y1.ToString = P5xyc(9) Then
                    If CheckBox698.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If

        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(10)跨度（中）
        If CheckBox699.Checked = True Then
            y1 = 0
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ' Same comparison as section (8), but over digits 2 to 4 and against P5xyc(10).
                y1 = KFunc.F_Kuadu(Mid(kz, 2, 3), 2) ''2,3,4码跨度
                If y1.ToString = P5xyc(10) Then
                    If CheckBox700.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '====(11)--组选百位与十位和、跨模式过滤
        If CheckBox714.Checked = True Then
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ' E1 comes from KFunc.F_sortstr_num applied to the first and fifth digits.
                E1 = KFunc.F_sortstr_num(Mid(kz, 1, 1) & Mid(kz, 5, 1))
                k = 0
                ' P5xyc(11) is read as two-character entries starting at positions 1, 4, 7, …,
                ' i.e. one separator character between entries.
                For j = 1 To P5xyc(11).Length Step 3
                    If E1 = Mid(P5xyc(11), j, 2) Then k = 1 : Exit For
                Next
                If k > 0 Then
                    If CheckBox715.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If


            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        '(12)快码、慢码  ---------------------   **保底开
        If CheckBox701.Checked = True Then
            Dim s1a As String, s2b As String, s3c As String, s4d As String, s5e As String
            Dim ga As String, gb As String, gc As String, gd As String, ge As String
            ' P5xyc(12) holds five five-character digit groups starting at 1, 7, 13, 19 and 25,
            ' one group per position of the number.
            s1a = Mid(P5xyc(12), 1, 5)
            s2b = Mid(P5xyc(12), 7, 5)
            s3c = Mid(P5xyc(12), 13, 5)
            s4d = Mid(P5xyc(12), 19, 5)
            s5e = Mid(P5xyc(12), 25, 5)
            For i = D5x.Rows.Count - 1 To 0 Step -1
                kz = D5x.Rows(i).Item(0)
                ga = Mid(kz, 1, 1) : gb = Mid(kz, 2, 1) : gc = Mid(kz, 3, 1) : gd = Mid(kz, 4, 1) : ge = Mid(kz, 5, 1)
                ' k counts positions whose digit appears in that position's group; each inner loop
                ' adds at most 1.
                k = 0
                For j = 1 To s1a.Length
                    If ga = Mid(s1a, j, 1) Then k += 1 : Exit For
                Next
                For j = 1 To s2b.Length
                    If gb = Mid(s2b, j, 1) Then k += 1 : Exit For
                Next
                For j = 1 To s3c.Length
                    If gc = Mid(s3c, j, 1) Then k += 1 : Exit For
                Next
                For j = 1 To s4d.Length
                    If gd = Mid(s4d, j, 1) Then k += 1 : Exit For
                Next

                For j = 1 To s5e.Length
                    If ge = Mid(s5e, j, 1) Then k += 1 : Exit For
                Next
                ' Only a number with all five digits inside their groups counts as matching.
                If k = 5 Then
                    If CheckBox702.Checked = True Then
                        D5x.Rows(i).Item(1) += 1  '中奖则累加奖金；
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Next
        End If
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()


        '--------上面的过滤之后，要进行容错率部分的过滤：
        For i = D5x.Rows.Count - 1 To 0 Step -1
            ' Range filter on hit counts; e.g. with s1 = 3 and s2 = 5 a row hit by 2 sections is
            ' removed and one hit by 4 is kept, and rows never hit (count 0) fall out whenever s1
            ' is above 0.
            If Val(D5x.Rows(i).Item(1)) < s1 Or Val(D5x.Rows(i).Item(1)) > s2 Then D5x.Rows.Remove(D5x.Rows(i))
        Next
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()

        '容错后的中奖状态清零，留作下一步容错处理：
        For i = 0 To D5x.Rows.Count - 1
            ' Counts are zeroed so a later run starts from nothing instead of adding to this run's
            ' hits.
            D5x.Rows(i).Item(1) = 0
        Next
        E2 += 1
        bar1.Value = E2
        bar1.PerformStep()
        ' Shows the filtered D5x before the progress bar is hidden.
        S_5x_result()    '带下列计时器结果的显示
        bar1.Value = 0
        bar1.Visible = False
        Dgw_d.Focus() '保持焦点；


    End Sub

    Private Sub S_5x_OneKey()

    End Sub
    ''' <summary>
    ''' Unchecks and disables every filter box, then re-enables and checks the first four (Dkrgs =
    ''' 0) or all of them (Dkrgs = 1), ticking the tolerance box at each same index; any other Dkrgs
    ''' leaves all disabled.
    ''' </summary>
    Private Sub S_5xyc_disCHK()
        Dim i As Integer
        For i = 0 To F_5xyc_fter.length - 1
            F_5xyc_fter(i).checked = False
            F_5xyc_fter(i).enabled = False
        Next
        ' F_5xyc_rc is indexed with the same indices as F_5xyc_fter, so it needs at least as many
        ' entries as are enabled here.
        If Dkrgs = 0 Then  '进行快选，如福彩3d、时时乐；
            For i = 0 To 3 '仅过滤万、千、百、十4个位；指定4码（万千百十个）“■”，
                F_5xyc_fter(i).enabled = True
                F_5xyc_fter(i).checked = True
                F_5xyc_rc(i).checked = True
            Next
        ElseIf Dkrgs = 1 Then
            For i = 0 To F_5xyc_fter.length - 1
                F_5xyc_fter(i).enabled = True
                F_5xyc_fter(i).checked = True
                F_5xyc_rc(i).checked = True
            Next
        End If
        Button312.Text = "清" : Button315.Text = "清"
    End Sub
    ''' <summary>
    ''' Unchecks and disables all filter boxes, clears their labels and the mode combo box, and
    ''' restores the 全 captions.
    ''' </summary>
    Private Sub S_5xyc_clnfter()

        Dim i As Integer
        For i = 0 To F_5xyc_fter.length - 1
            F_5xyc_fter(i).enabled = False
            F_5xyc_fter(i).checked = False
        Next
        Button312.Text = "全" : Button315.Text = "全"
        ' Each label in F_5xyc_lb is emptied, which also removes any prediction text shown beside
        ' the boxes.
        For i = 0 To F_5xyc_lb.length - 1
            F_5xyc_lb(i).text = Nothing
        Next
        ComboBox13.Text = Nothing

    End Sub


End Class
