' Filters the candidate rows held in D3xzi using digit criteria picked from groups of check boxes
' on the main form. The criteria are a per-number value from KFun.F_modnum, the first, second or
' third character of the number, and the count of odd digits or of digits that KFun.F_zh_int marks
' with 1. Each group has a builder that returns its boxes as an array, a toggle button that hands
' that array to KFun.S_ComSet_Chk with 1 or 0, and CheckedChanged handlers that pass the array and
' the group's mode box to KFun.S_ComSet_ChkRC. Each S_cal_ routine joins the checked boxes' texts
' into one string, returns at once if none is checked, then walks D3xzi from the last row to the
' first, reading the number from column 0. A row that meets the routine's condition is removed
' when the group's mode box is unchecked, or has its column 1 value raised by one when it is
' checked. Because all routines work on the same D3xzi, a routine that runs later only sees the
' rows that earlier ones left in place.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO.Ports
Imports System.Collections.Generic

Imports System.Drawing.Image
Imports System.Drawing.Drawing2D

Imports System.Xml  '使用系统的XML类

Imports System.Security.Cryptography
Imports System.Windows.Forms.TreeView

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form



    '生成-胆  清除选择
    Private Sub Button365_Click(sender As System.Object, e As System.EventArgs) Handles Button365.Click
        ' The button's own label holds the toggle state. While it reads 全, a click passes 1 for
        ' the whole group and relabels the button 清. The next click passes 0 and relabels it 全.
        ' Any other label makes the click do nothing.
        If Button365.Text = "全" Then
            KFun.S_ComSet_Chk(F_chkModnum, 1, 1000, 1000)
            Button365.Text = "清"
        ElseIf Button365.Text = "清" Then
            KFun.S_ComSet_Chk(F_chkModnum, 0, 1000, 1000)
            Button365.Text = "全"
        End If
    End Sub

    '开始查找半包胆
    '添加或删除行 半包胆
    Private Sub S_cal_kmodnum()

        ' Scans the F_chkModnum boxes and prunes or tallies every D3xzi row whose KFun.F_modnum
        ' value matches a selected box's text, using CheckBox636 as the mode box.
        Dim i, j, k As Integer
        Dim cnt, kj As Integer   '发生的次数
        Dim scmodcount As Integer
        Dim scmod1, tm1 As String

        ' cnt counts the checked boxes and scmod1 collects their texts in box order; for example,
        ' checked boxes whose texts are 1 and 4 give cnt 2 and scmod1 "14".
        cnt = 0
        kj = 0
        scmod1 = ""

        ' Indexes 0 to 9 cover every element of the ten-box array that F_chkModnum returns.
        For i = 0 To 9
            If F_chkModnum()(i).checked = True Then
                cnt = cnt + 1
                scmod1 = scmod1 & F_chkModnum()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            ' With nothing selected the table is left untouched, so no row is treated as matched
            ' or unmatched.
            Exit Sub
        End If


        ' Walking from the last index down means removing row i only shifts rows that have already
        ' been visited, so no row is skipped or visited twice.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            ' Column 0 holds the number as a string; column 1 is the counter that is raised
            ' instead of removing the row when the mode box is checked.
            tm1 = D3xzi.Rows(i)(0)   '3大定位
            scmodcount = 0

            ' The F_modnum result, turned into a string, is compared with each single character of
            ' scmod1, so a result whose string has more than one character never matches. Only
            ' whether scmodcount ends above zero is used below.
            For j = 1 To 3
                For k = 1 To scmod1.Length
                    If KFun.F_modnum(tm1).ToString = Mid(scmod1, k, 1) Then
                        scmodcount = scmodcount + 1
                        Exit For
                    End If
                Next
            Next

            ' With CheckBox636 unchecked a matching row is removed. With it checked the row stays
            ' and column 1 grows by one, so column 1 can count how many filter conditions the row
            ' met across the routines run in that mode.
            If scmodcount > 0 Then
                '计算次数
                If CheckBox636.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If

            End If

        Next

    End Sub


    '选择了一个定位
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Every box in the F_chkModnum group is wired to this same call with the group array and
        ' CheckBox636, so the same group-level handling runs whichever box changes.
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox634_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox634.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox635_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox635.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox639_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox639.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox640_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox640.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox704_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox704.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox703_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox703.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox641_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox641.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox638_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox638.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    '选择了一个定位
    Private Sub CheckBox637_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox637.CheckedChanged
        KFun.S_ComSet_ChkRC(F_chkModnum, CheckBox636)
    End Sub

    ''' <summary>
    ''' Builds a new array of the ten C_dwdan_b_ boxes on each call, with index equal to the box
    ''' suffix 0 to 9. Because the elements are the form's own controls, reading Checked or Text
    ''' through any returned array gives their current state.
    ''' </summary>
    Private Function F_dwdan_bai()
        Dim Le(9) As CheckBox
        Le(0) = C_dwdan_b_0
        Le(1) = C_dwdan_b_1
        Le(2) = C_dwdan_b_2
        Le(3) = C_dwdan_b_3
        Le(4) = C_dwdan_b_4
        Le(5) = C_dwdan_b_5
        Le(6) = C_dwdan_b_6
        Le(7) = C_dwdan_b_7
        Le(8) = C_dwdan_b_8
        Le(9) = C_dwdan_b_9
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle as Button365, applied to the C_dwdan_b_ group.
    ''' </summary>
    Private Sub Btn_dwdan_b_selcln_Click(sender As System.Object, e As System.EventArgs) Handles Btn_dwdan_b_selcln.Click
        If Btn_dwdan_b_selcln.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_bai, 1, 1000, 1000)
            Btn_dwdan_b_selcln.Text = "清"
        ElseIf Btn_dwdan_b_selcln.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_bai, 0, 1000, 1000)
            Btn_dwdan_b_selcln.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Prunes or tallies D3xzi rows whose first character in column 0 equals any selected
    ''' C_dwdan_b_ text, using CheckBox191 as the mode box.
    ''' </summary>
    Private Sub S_cal_dwdan_bai()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim tm1 As String '3大定位
        Dim cnt As Integer
        Dim strnum As String    '传递进来的比较
        Dim scmodcount As Integer   '胆码的数量
        Dim xgyjs As Boolean
        Dim num1 As String  '一小节

        cnt = 0
        strnum = ""

        ' strnum is built by concatenation; for example, checked boxes with texts 2 and 7 give
        ' "27".
        For i = 0 To 9
            If F_dwdan_bai()(i).checked = True Then
                cnt = cnt + 1
                strnum = strnum & F_dwdan_bai()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            Exit Sub
        End If

        ' Walks backwards for the same reason as S_cal_kmodnum, since rows may be removed inside
        ' the loop.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            ' Mid is 1-based, so position 1 is the leftmost character. For row "258", tm1 is "2",
            ' which matches strnum "27", so the row is removed or counted. If column 0 is empty,
            ' Mid returns an empty string, which equals none of strnum's single characters.
            tm1 = Mid(D3xzi.Rows(i)(0), 1, 1)  '3大定位
            scmodcount = 0

            ' Exit For stops at the first hit, so scmodcount is only ever 0 or 1.
            For k = 1 To strnum.Length
                If tm1 = Mid(strnum, k, 1) Then
                    scmodcount = scmodcount + 1
                    Exit For
                End If
            Next


            ' Matching rows are removed when CheckBox191 is unchecked. When it is checked the row
            ' stays and column 1 grows by one.
            If scmodcount > 0 Then
                '计算次数
                If CheckBox191.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub

    '选择了一个
    Private Sub C_dwdan_b_0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_0.CheckedChanged
        ' All ten C_dwdan_b_ handlers forward to this same call with the group array and
        ' CheckBox191.
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    Private Sub C_dwdan_b_9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_b_9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_bai, CheckBox191)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''十位胆码'''''''''''''''''''''''''''''''''''''''''''''
    Private Function F_dwdan_shi()
        ' Has the same layout as F_dwdan_bai, but for the C_dwdan_s_ boxes that S_cal_dwdan_shi
        ' tests.
        Dim Le(9) As CheckBox
        Le(0) = C_dwdan_s_0
        Le(1) = C_dwdan_s_1
        Le(2) = C_dwdan_s_2
        Le(3) = C_dwdan_s_3
        Le(4) = C_dwdan_s_4
        Le(5) = C_dwdan_s_5
        Le(6) = C_dwdan_s_6
        Le(7) = C_dwdan_s_7
        Le(8) = C_dwdan_s_8
        Le(9) = C_dwdan_s_9
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle, applied to the C_dwdan_s_ group.
    ''' </summary>
    Private Sub Btn_dwdan_s_selcln_Click(sender As System.Object, e As System.EventArgs) Handles Btn_dwdan_s_selcln.Click
        If Btn_dwdan_s_selcln.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_shi, 1, 1000, 1000)
            Btn_dwdan_s_selcln.Text = "清"
        ElseIf Btn_dwdan_s_selcln.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_shi, 0, 1000, 1000)
            Btn_dwdan_s_selcln.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Works like S_cal_dwdan_bai, but reads the second character of column 0 and uses CheckBox184
    ''' as the mode box.
    ''' </summary>
    Private Sub S_cal_dwdan_shi()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim tm1 As String '3大定位
        Dim cnt As Integer
        Dim strnum As String    '传递进来的比较
        Dim scmodcount As Integer   '胆码的数量
        Dim xgyjs As Boolean
        Dim num1 As String  '一小节

        cnt = 0
        strnum = ""

        For i = 0 To 9
            If F_dwdan_shi()(i).checked = True Then
                cnt = cnt + 1
                strnum = strnum & F_dwdan_shi()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            Exit Sub
        End If

        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            ' Position 2 is the middle character of a three-character number; row "258" gives "5",
            ' which is then compared with each selected text character.
            tm1 = Mid(D3xzi.Rows(i)(0), 2, 1)  '3大定位
            scmodcount = 0

            For k = 1 To strnum.Length
                If tm1 = Mid(strnum, k, 1) Then
                    scmodcount = scmodcount + 1
                    Exit For
                End If
            Next

            ' CheckBox184 chooses between removing the matching row and adding one to its column
            ' 1.
            If scmodcount > 0 Then
                '计算次数
                If CheckBox184.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If

        Next

    End Sub

    '选择了一个
    Private Sub C_dwdan_s_0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_0.CheckedChanged
        ' All ten C_dwdan_s_ handlers forward to this same call with the group array and
        ' CheckBox184.
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    Private Sub C_dwdan_s_9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_s_9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_shi, CheckBox184)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''个位胆码'''''''''''''''''''''''''''''''''''''
    '个位
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function F_dwdan_ge()
        ' Has the same layout as F_dwdan_bai, but for the C_dwdan_g_ boxes that S_cal_dwdan_ge
        ' tests.
        Dim Le(9) As CheckBox
        Le(0) = C_dwdan_g_0
        Le(1) = C_dwdan_g_1
        Le(2) = C_dwdan_g_2
        Le(3) = C_dwdan_g_3
        Le(4) = C_dwdan_g_4
        Le(5) = C_dwdan_g_5
        Le(6) = C_dwdan_g_6
        Le(7) = C_dwdan_g_7
        Le(8) = C_dwdan_g_8
        Le(9) = C_dwdan_g_9
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle, applied to the C_dwdan_g_ group.
    ''' </summary>
    Private Sub Btn_dwdan_g_selcln_Click(sender As System.Object, e As System.EventArgs) Handles Btn_dwdan_g_selcln.Click
        If Btn_dwdan_g_selcln.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_ge, 1, 1000, 1000)
            Btn_dwdan_g_selcln.Text = "清"
        ElseIf Btn_dwdan_g_selcln.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_ge, 0, 1000, 1000)
            Btn_dwdan_g_selcln.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Works like S_cal_dwdan_bai, but reads the third character of column 0 and uses CheckBox190
    ''' as the mode box.
    ''' </summary>
    Private Sub S_cal_dwdan_ge()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim tm1 As String '3大定位
        Dim cnt As Integer
        Dim strnum As String    '传递进来的比较
        Dim scmodcount As Integer   '胆码的数量
        Dim xgyjs As Boolean
        Dim num1 As String  '一小节

        cnt = 0
        strnum = ""

        For i = 0 To 9
            If F_dwdan_ge()(i).checked = True Then
                cnt = cnt + 1
                strnum = strnum & F_dwdan_ge()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            Exit Sub
        End If

        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            ' Row "258" gives "8". A number shorter than three characters gives an empty string
            ' and is never matched.
            tm1 = Mid(D3xzi.Rows(i)(0), 3, 1)  '3大定位
            scmodcount = 0

            For k = 1 To strnum.Length
                If tm1 = Mid(strnum, k, 1) Then
                    scmodcount = scmodcount + 1
                    Exit For
                End If
            Next

            ' CheckBox190 chooses between removing the matching row and adding one to its column
            ' 1.
            If scmodcount > 0 Then
                '计算次数
                If CheckBox190.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If

            End If

        Next

    End Sub

    '选择了一个
    Private Sub C_dwdan_g_0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_0.CheckedChanged
        ' All ten C_dwdan_g_ handlers forward to this same call with the group array and
        ' CheckBox190.
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    Private Sub C_dwdan_g_9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles C_dwdan_g_9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_ge, CheckBox190)
    End Sub

    '一键清除
    Private Sub Button241_Click(sender As System.Object, e As System.EventArgs) Handles Button241.Click
        ' Passes 0 to KFun.S_ComSet_Chk for six box groups, the same value the toggle buttons pass
        ' when labelled 清. The toggle labels are not changed here, so a button that reads 清 still
        ' passes 0 on its next click.
        KFun.S_ComSet_Chk(F_alldan, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_allkill, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_chkModnum, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_dwdan_bai, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_dwdan_shi, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_dwdan_ge, 0, 1000, 1000)
    End Sub


    '奇偶
    Private Function F_cnums_ji()
        ' Returns the four Chk_nums_sel_ji boxes. Four matches the counts 0 to 3 that a
        ' three-character number can give in S_cal_cnums_ji.
        Dim Le(3) As CheckBox
        Le(0) = Chk_nums_sel_ji0
        Le(1) = Chk_nums_sel_ji1
        Le(2) = Chk_nums_sel_ji2
        Le(3) = Chk_nums_sel_ji3
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle, applied to the Chk_nums_sel_ji group.
    ''' </summary>
    Private Sub Btn_nums_cln_ji_Click(sender As System.Object, e As System.EventArgs) Handles Btn_nums_cln_ji.Click
        If Btn_nums_cln_ji.Text = "全" Then
            KFun.S_ComSet_Chk(F_cnums_ji, 1, 1000, 1000)
            Btn_nums_cln_ji.Text = "清"
        ElseIf Btn_nums_cln_ji.Text = "清" Then
            KFun.S_ComSet_Chk(F_cnums_ji, 0, 1000, 1000)
            Btn_nums_cln_ji.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Keeps the rows whose count of odd digits appears among the selected texts, and prunes or
    ''' tallies the rest, using CheckBox192 as the mode box. Unlike the digit filters above, the
    ''' action is taken when nothing matches.
    ''' </summary>
    Private Sub S_cal_cnums_ji()
        Dim i, j, k As Integer
        Dim cnt, kj As Integer   '发生的次数
        Dim scmodcount As Integer
        Dim scmod1, tm1 As String
        Dim numju_int As Integer   '中转数据

        cnt = 0
        kj = 0
        scmod1 = ""

        For i = 0 To 3
            If F_cnums_ji()(i).checked = True Then
                cnt = cnt + 1
                scmod1 = scmod1 & F_cnums_ji()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            Exit Sub
        End If


        ' Walks backwards so that removals do not disturb rows not yet visited.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            tm1 = D3xzi.Rows(i)(0)   '3大定位
            ' kj and scmodcount are reset for every row, so each row is judged only on its own
            ' digits.
            kj = 0
            scmodcount = 0

            For j = 1 To tm1.Length
                ' Val of a non-digit character yields 0, which counts as even. For example, "357"
                ' gives an odd count of 3 and "246" gives 0.
                numju_int = Val(Mid(tm1, j, 1))
                If numju_int Mod 2 = 1 Then
                    scmodcount = scmodcount + 1
                End If
            Next

            '检查是这两个数
            For j = 1 To scmod1.Length
                ' The count is compared, as a one-character string, with each character of scmod1.
                ' With scmod1 "12", row "357" (count 3) finds no match, so kj stays 0. Row "358"
                ' (count 2) matches and is left untouched.
                If scmodcount.ToString = Mid(scmod1, j, 1) Then
                    kj = kj + 1
                    Exit For
                End If
            Next

            ' kj = 0 means the row's odd-digit count was not among the selected values.
            ' CheckBox192 then decides whether the row is removed or its column 1 is raised by
            ' one.
            If kj = 0 Then
                '计算次数
                If CheckBox192.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If

        Next
    End Sub


    Private Sub Chk_nums_sel_ji0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_ji0.CheckedChanged
        ' All four Chk_nums_sel_ji handlers forward to this same call with the group array and
        ' CheckBox192.
        KFun.S_ComSet_ChkRC(F_cnums_ji, CheckBox192)
    End Sub

    Private Sub Chk_nums_sel_ji1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_ji1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_ji, CheckBox192)
    End Sub

    Private Sub Chk_nums_sel_ji2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_ji2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_ji, CheckBox192)
    End Sub

    Private Sub Chk_nums_sel_ji3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_ji3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_ji, CheckBox192)
    End Sub


    '质合
    Private Function F_cnums_zi()
        ' Returns the four Chk_nums_sel_zi boxes, in the same layout as F_cnums_ji.
        Dim Le(3) As CheckBox
        Le(0) = Chk_nums_sel_zi0
        Le(1) = Chk_nums_sel_zi1
        Le(2) = Chk_nums_sel_zi2
        Le(3) = Chk_nums_sel_zi3
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle, applied to the Chk_nums_sel_zi group.
    ''' </summary>
    Private Sub Btn_nums_cln_zi_Click(sender As System.Object, e As System.EventArgs) Handles Btn_nums_cln_zi.Click
        If Btn_nums_cln_zi.Text = "全" Then
            KFun.S_ComSet_Chk(F_cnums_zi, 1, 1000, 1000)
            Btn_nums_cln_zi.Text = "清"
        ElseIf Btn_nums_cln_zi.Text = "清" Then
            KFun.S_ComSet_Chk(F_cnums_zi, 0, 1000, 1000)
            Btn_nums_cln_zi.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Works like S_cal_cnums_ji, except that a digit counts when KFun.F_zh_int returns 1 for it,
    ''' and CheckBox200 is the mode box.
    ''' </summary>
    Private Sub S_cal_cnums_zi()
        Dim i, j, k As Integer
        Dim cnt, kj As Integer   '发生的次数
        Dim scmodcount As Integer
        Dim scmod1, tm1 As String
        Dim numju_int As Integer   '中转数据

        cnt = 0
        kj = 0
        scmod1 = ""

        ' cnt and scmod1 are built exactly as in the other count filters; with none checked, the
        ' routine leaves D3xzi alone.
        For i = 0 To 3
            If F_cnums_zi()(i).checked = True Then
                cnt = cnt + 1
                scmod1 = scmod1 & F_cnums_zi()(i).text
            End If
        Next

        '不处理
        If cnt = 0 Then
            Exit Sub
        End If


        For i = D3xzi.Rows.Count - 1 To 0 Step -1

            tm1 = D3xzi.Rows(i)(0)   '3大定位
            kj = 0
            scmodcount = 0

            For j = 1 To tm1.Length
                numju_int = Val(Mid(tm1, j, 1))
                ' Only a return value of exactly 1 adds to the count. With scmod1 "0", a row is
                ' kept only when F_zh_int returns 1 for none of its digits.
                If KFun.F_zh_int(numju_int) = 1 Then
                    scmodcount = scmodcount + 1
                End If
            Next

            '检查是这两个数
            For j = 1 To scmod1.Length
                ' Exit For keeps kj at 0 or 1, however many selected characters equal the count.
                If scmodcount.ToString = Mid(scmod1, j, 1) Then
                    kj = kj + 1
                    Exit For
                End If
            Next


            ' A row whose count is not selected is removed, or tallied in column 1 when
            ' CheckBox200 is checked.
            If kj = 0 Then
                '计算次数
                If CheckBox200.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' All four Chk_nums_sel_zi handlers forward to this same call with the group array and
    ''' CheckBox200.
    ''' </summary>
    Private Sub Chk_nums_sel_zi0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_zi0.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_zi, CheckBox200)
    End Sub

    Private Sub Chk_nums_sel_zi1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_zi1.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_zi, CheckBox200)
    End Sub

    Private Sub Chk_nums_sel_zi2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_zi2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_zi, CheckBox200)
    End Sub

    Private Sub Chk_nums_sel_zi3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nums_sel_zi3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_cnums_zi, CheckBox200)
    End Sub

    '大小
    Private Function F_cnums_da()
        ' Returns the four Chk_nums_sel_da boxes, in the same layout as the other count groups.
        Dim Le(3) As CheckBox
        Le(0) = Chk_nums_sel_da0
        Le(1) = Chk_nums_sel_da1
        Le(2) = Chk_nums_sel_da2
        Le(3) = Chk_nums_sel_da3
        Return Le
    End Function

    ''' <summary>
    ''' Uses the same label-driven toggle, applied to the Chk_nums_sel_da group, passing 1 while
    ''' labelled 全 and 0 while labelled 清.
    ''' </summary>
    Private Sub Btn_nums_cln_da_Click(sender As System.Object, e As System.EventArgs) Handles Btn_nums_cln_da.Click
        If Btn_nums_cln_da.Text = "全" Then
            KFun.S_ComSet_Chk(F_cnums_da, 1, 1000, 1000)
            Btn_nums_cln_da.Text = "清"
        ElseIf Btn_nums_cln_da.Text = "清" Then
            KFun.S_ComSet_Chk(F_cnums_da, 0, 1000, 1000)
            Btn_nums_cln_da.Text = "全"
        End If
    End Sub


End Class
