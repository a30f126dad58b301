' Runs two filter panels of the main form over a table of five-digit numbers. S_cal_5x_ysb walks
' D5x from the bottom up and scores each number against every rule row in Dgw_yushu. It then
' deletes the number, or adds 1 to its column 1 when CheckBox622 is ticked, based on that score
' and the hit counts ticked in F_5x_ysb_rc. The second region builds the Dgw_yl rule rows from
' check boxes, radio buttons and two combo boxes, and loads a clicked row back into them. Some
' button captions switch between "全" and "清" and hold the select-all state, and CheckBox622 and
' CheckBox705 stay enabled only while their grids have rows.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "5x遗漏赋值"
    ''' <summary>
    ''' Each rule row gives a modulus (cell 1), a pattern (cell 2) and a type (cell 3). The digits
    ''' are grouped by remainder, and the count for each remainder forms one character of a string
    ''' that is compared with the pattern.
    ''' </summary>
    Private Sub S_cal_5x_ysb()
        If Dgw_yushu.RowCount = 0 Then Exit Sub
        '合格追加次数
        Dim a As Integer
        Dim i As Integer
        Dim c As Integer
        Dim rst As String = ""
        ' rst gathers the texts of the ticked hit-count boxes. Each character is later compared
        ' with DelCnt.
        For a = 0 To F_5x_ysb_rc.length - 1
            If F_5x_ysb_rc(a).checked = True Then rst = rst & F_5x_ysb_rc(a).text
        Next
        '以数据表为主体进行计算
        For i = D5x.Rows.Count - 1 To 0 Step -1
            '将5位数字号码放入数组
            Dim Arr(4) As Integer
            For j = 1 To 5
                ' Mid takes the j-th character of column 0. Val turns a non-digit or missing
                ' character into 0.
                Arr(j - 1) = Val(Mid(D5x.Rows(i).Item(0), j, 1))
            Next
            ' DelCnt counts the rule rows this number fails: a full match on a "D" row, or
            ' anything short of a full match on a "K" row.
            Dim DelCnt As Integer = 0
            Dim DelRCnt As Integer = 0
            For c = 0 To Dgw_yushu.RowCount - 1
                Dim CheckMtd As Integer = Val(Dgw_yushu.Rows(c).Cells(1).Value)
                Dim CheckVal As String = Dgw_yushu.Rows(c).Cells(2).Value.ToString
                Dim ValType As String = Dgw_yushu.Rows(c).Cells(3).Value.ToString
                Dim HeChkCnt As Integer = 0
                Dim vStr As String = ""
                ' The digit remainders fall in 0 to CheckMtd-1, so WS has one slot per remainder.
                ' For 12345 with CheckMtd 3, the remainders are 1,2,0,1,2, so WS = [1,2,2] and
                ' vStr = "122".
                Dim WS(CheckMtd - 1) As Integer
                For h = 0 To Arr.Length - 1
                    Dim d = Arr(h) Mod CheckMtd
                    WS(d) = WS(d) + 1
                Next
                For h = 0 To WS.Length - 1
                    vStr = vStr + WS(h).ToString
                Next
                ' The comparison goes position by position, and "*" in the pattern matches any
                ' count. HeChkCnt reaches CheckMtd only when every position agrees, e.g. pattern
                ' "1*2" against "122".
                For d = 1 To CheckMtd
                    '方案与号码全部相等比较通过O.K
                    If (Mid(vStr, d, 1) = Mid(CheckVal, d, 1)) Or (Mid(CheckVal, d, 1) = "*") Then
                        HeChkCnt = HeChkCnt + 1
                    End If
                Next
                '根据每行选择的排除类别标识以及相等次数和目标对比 -----
                If ValType = "D" Then
                    '排除标识的情况
                    If HeChkCnt = CheckMtd Then DelCnt = DelCnt + 1
                ElseIf ValType = "K" Then
                    '保留标识的情况
                    If HeChkCnt = CheckMtd Then '数量相等的处理
                    Else
                        '不相等的计数器累加
                        DelCnt = DelCnt + 1
                    End If
                End If
            Next
            '所有排除行都比较完毕?
            '任意组合中
            If rst = Nothing Then
                '合格启用追加对排除计数一个或者多个都要考虑
                If DelCnt > 0 Then
                    ' When CheckBox622 is ticked, the number stays and column 1 keeps a running
                    ' count of failures instead.
                    If CheckBox622.Checked = True Then
                        D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Else
                '排除号合格以后如果仍然没有达到既定次数则...如果指定的合格次数为0则也要删除他的啦!
                '如果数组中所填写的几个数都不能够进行筛选则合格

                Dim u As Integer
                ' The number survives only if DelCnt, written as text, equals one of the ticked
                ' characters. For rst "02", DelCnt 2 keeps it and DelCnt 1 removes it. A DelCnt of
                ' 10 or more never equals a single character.
                For u = 1 To rst.Length
                    '当前计算合格次数是否和合格号合格次数（包括0要删除的）
                    If DelCnt.ToString = Mid(rst, u, 1) Then
                        DelRCnt = 1
                    End If
                Next
                If DelRCnt = 0 Then
                    If CheckBox622.Checked = True Then
                        D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            End If
        Next
    End Sub
    '自动化跳转焦点掩码
    Private Sub S_yushu_auto_input(Optional s As Integer = 10)
        '最大0123 如果不是就什么也不做
        If s < 3 Then
            If F_5x_ysb_yu(s).TextLength = F_5x_ysb_yu(s).MaxLength Then
                If F_5x_ysb_yu(s + 1).Text <> "" And F_5x_ysb_yu(s + 1).enabled = True Then
                    F_5x_ysb_yu(s + 1).SelectAll()
                End If
                F_5x_ysb_yu(s + 1).focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus is advanced before S_sel_5x_ysb runs. The same pair of calls follows an edit to any of
    ''' the four boxes.
    ''' </summary>
    Private Sub Tbx_yushu0_TextChanged(sender As Object, e As EventArgs) Handles Tbx_yushu0.TextChanged
        S_yushu_auto_input(0)
        S_sel_5x_ysb()
    End Sub

    Private Sub Tbx_yushu1_TextChanged(sender As Object, e As EventArgs) Handles Tbx_yushu1.TextChanged
        S_yushu_auto_input(1)
        S_sel_5x_ysb()
    End Sub

    Private Sub Tbx_yushu2_TextChanged(sender As Object, e As EventArgs) Handles Tbx_yushu2.TextChanged
        S_yushu_auto_input(2)
        S_sel_5x_ysb()
    End Sub

    Private Sub Tbx_yushu3_TextChanged(sender As Object, e As EventArgs) Handles Tbx_yushu3.TextChanged
        S_yushu_auto_input(3)
        S_sel_5x_ysb()
    End Sub

    Private Sub Btn_yushu_add_Click(sender As Object, e As EventArgs) Handles Btn_yushu_add.Click
        S_add_5x_ysb(0)
    End Sub

    Private Sub Btn_yushu_release_Click(sender As Object, e As EventArgs) Handles Btn_yushu_release.Click
        S_add_5x_ysb(1)
    End Sub

    ''' <summary>
    ''' Clears only the input controls. Rows already added to Dgw_yushu stay.
    ''' </summary>
    Private Sub Btn_yushu_clnall_Click(sender As Object, e As EventArgs) Handles Btn_yushu_clnall.Click
        KFunc.S_ComSet_Rad(F_5x_ysb_cu(), 0, 1000, 1000)
        Dim a As Integer
        For a = 0 To F_5x_ysb_yu.length - 1
            F_5x_ysb_yu(a).text = ""
        Next
        Rad_yushu_kinda.Checked = Nothing
        Rad_yushu_kindb.Checked = Nothing
    End Sub

    ''' <summary>
    ''' Full reset: inputs, the ticked hit counts and every Dgw_yushu row. CheckBox622 is disabled
    ''' because no rule rows remain.
    ''' </summary>
    Private Sub Button200_Click(sender As Object, e As EventArgs) Handles Button200.Click
        KFunc.S_ComSet_Rad(F_5x_ysb_cu(), 0, 1000, 1000)
        KFunc.S_ComSet_Chk(F_5x_ysb_rc, 0, 1000, 1000)
        Dim a As Integer
        For a = 0 To F_5x_ysb_yu.length - 1
            F_5x_ysb_yu(a).text = ""
        Next
        Rad_yushu_kinda.Checked = Nothing
        Rad_yushu_kindb.Checked = Nothing
        Dgw_yushu.RowCount = Nothing
        CheckBox622.Enabled = False
        CheckBox622.Checked = Nothing
    End Sub

    ''' <summary>
    ''' The caption itself is the toggle state. "全" ticks all hit-count boxes, and "清" unticks them.
    ''' </summary>
    Private Sub Btn_cln_ywr_Click(sender As Object, e As EventArgs) Handles Btn_cln_ywr.Click
        If Btn_cln_ywr.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_ysb_rc(), 1, 1000, 1000)
            Btn_cln_ywr.Text = "清"
        ElseIf Btn_cln_ywr.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_ysb_rc(), 0, 1000, 1000)
            Btn_cln_ywr.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' After the row deletion, CheckBox622 is kept in step with the row count and unticked when the
    ''' grid is empty.
    ''' </summary>
    Private Sub Button142_Click(sender As Object, e As EventArgs) Handles Button142.Click
        S_result_del_dgw(1, Dgw_yushu)
        If Dgw_yushu.RowCount > 0 Then
            CheckBox622.Enabled = True
        Else
            CheckBox622.Enabled = False
            CheckBox622.Checked = Nothing
        End If
    End Sub
#End Region

#Region "遗漏筛选"
    ''' <summary>
    ''' Each call builds a new array of the same five controls. With no declared return type it
    ''' returns Object, so callers use late-bound members such as .length and .checked.
    ''' </summary>
    Private Function F_ylouChk()
        Dim t(4) As CheckBox
        t(0) = Chk_ysp_w1
        t(1) = Chk_ysp_w2
        t(2) = Chk_ysp_w3
        t(3) = Chk_ysp_w4
        t(4) = Chk_ysp_w5
        Return t
    End Function
    Private Function F_ylouRad()
        Dim t(3) As RadioButton
        t(0) = Rad_yl_he
        t(1) = Rad_yl_hew
        t(2) = Rad_yl_del
        t(3) = Rad_yl_sv
        Return t
    End Function
    Private Function F_ylouRC()
        Dim t(4) As CheckBox
        t(0) = Chk_w_ysp0
        t(1) = Chk_w_ysp1
        t(2) = Chk_w_ysp2
        t(3) = Chk_w_ysp3
        t(4) = Chk_w_ysp4
        Return t
    End Function

    Private Function F_ylouV()
        Dim t(1) As ComboBox
        t(0) = Cmb_yl_va
        t(1) = Cmb_yl_vb
        Return t
    End Function

    Private Sub Btn_cln_yl_w_Click(sender As Object, e As EventArgs) Handles Btn_cln_yl_w.Click
        If Btn_cln_yl_w.Text = "全" Then
            KFunc.S_ComSet_Chk(F_ylouChk(), 1, 1000, 1000)
            Btn_cln_yl_w.Text = "清"
        ElseIf Btn_cln_yl_w.Text = "清" Then
            KFunc.S_ComSet_Chk(F_ylouChk(), 0, 1000, 1000)
            Btn_cln_yl_w.Text = "全"
        End If
    End Sub
    Private Sub Btn_cln_yl_rc_Click(sender As Object, e As EventArgs) Handles Btn_cln_yl_rc.Click
        If Btn_cln_yl_rc.Text = "全" Then
            KFunc.S_ComSet_Chk(F_ylouRC(), 1, 1000, 1000)
            Btn_cln_yl_rc.Text = "清"
        ElseIf Btn_cln_yl_rc.Text = "清" Then
            KFunc.S_ComSet_Chk(F_ylouRC(), 0, 1000, 1000)
            Btn_cln_yl_rc.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Unlike S_cln_yilou, this leaves the F_ylouRC boxes and the grid rows as they are.
    ''' </summary>
    Private Sub Btn_cln_yl_all_Click(sender As Object, e As EventArgs) Handles Btn_cln_yl_all.Click
        KFunc.S_ComSet_Chk(F_ylouChk(), 0, 1000, 1000)
        Btn_cln_yl_w.Text = "全"
        KFunc.S_ComSet_Rad(F_ylouRad(), 0, 1000, 1000)
        Cmb_yl_va.Text = Nothing
        Cmb_yl_vb.Text = Nothing
    End Sub
    Private Sub Button255_Click(sender As Object, e As EventArgs) Handles Button255.Click
        S_result_del_dgw(1, Dgw_yl)
        If Dgw_yl.RowCount > 0 Then
            CheckBox705.Enabled = True
        Else
            CheckBox705.Enabled = False
            CheckBox705.Checked = Nothing
        End If
    End Sub
    Private Sub Button209_Click(sender As Object, e As EventArgs) Handles Button209.Click
        S_cln_yilou()
    End Sub
    Private Sub Btn_yl_add_Click(sender As Object, e As EventArgs) Handles Btn_yl_add.Click
        S_add_ylou(0)
    End Sub
    Private Sub Btn_yl_release_Click(sender As Object, e As EventArgs) Handles Btn_yl_release.Click
        S_add_ylou(1)
    End Sub
    ''' <summary>
    ''' The grid columns come from S_add_ylou: 0 is the row number, then type, positions, start, end
    ''' and filter. The row whose first cell is selected fills TArr(0) to TArr(4).
    ''' </summary>
    Private Sub Dgw_yl_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgw_yl.CellClick
        '取全部单元格内容
        Dim a As Integer, b As Integer
        Dim TArr(4) As String
        For a = 0 To Dgw_yl.RowCount - 1
            If Dgw_yl.Rows(a).Cells(0).Selected = True Then
                For b = 1 To Dgw_yl.ColumnCount - 1
                    TArr(b - 1) = Dgw_yl.Rows(a).Cells(b).Value
                Next
            End If
        Next
        ' An empty TArr(1) means no row had its first cell selected, so the controls are left
        ' untouched.
        If TArr(1) Is Nothing Then
            Exit Sub
        End If
        KFunc.S_ComSet_Chk(F_ylouChk(), 0, 1000, 1000)
        KFunc.S_ComSet_Rad(F_ylouRad(), 0, 1000, 1000)
        Cmb_yl_va.Text = Nothing
        Cmb_yl_vb.Text = Nothing
        ' Any type other than "H" is shown as "W".
        If TArr(0) = "H" Then
            Rad_yl_he.Checked = True
        Else
            Rad_yl_hew.Checked = True
        End If

        For a = 0 To F_ylouChk.length - 1
            ' Positions are stored as texts joined by "+", such as "1+3+5", so stepping by 2 reads
            ' only the position characters. This holds only while each position text is one
            ' character long.
            For b = 1 To TArr(1).Length Step 2
                If Mid(TArr(1), b, 1) = F_ylouChk(a).text Then
                    F_ylouChk(a).checked = True
                End If
            Next
        Next
        Cmb_yl_va.Text = TArr(2)
        Cmb_yl_vb.Text = TArr(3)
        ' Any filter other than "D" selects keep.
        If TArr(4) = "D" Then
            Rad_yl_del.Checked = True
        Else
            Rad_yl_sv.Checked = True
        End If
    End Sub
    Private Sub S_cln_yilou()
        KFunc.S_ComSet_Chk(F_ylouChk(), 0, 1000, 1000)
        Btn_cln_yl_w.Text = "全"
        KFunc.S_ComSet_Rad(F_ylouRad(), 0, 1000, 1000)
        KFunc.S_ComSet_Chk(F_ylouRC(), 0, 1000, 1000)
        Btn_cln_yl_rc.Text = "全"
        Cmb_yl_va.Text = Nothing
        Cmb_yl_vb.Text = Nothing
        ' Setting RowCount to Nothing sets it to 0, which clears every rule row.
        If Dgw_yl.RowCount > 0 Then Dgw_yl.RowCount = Nothing
        CheckBox705.Checked = Nothing
        CheckBox705.Enabled = False
    End Sub
    ''' <summary>
    ''' Gives both range combos a blank first item, then 0 to 200 for type H or 0 to 9 for type W.
    ''' With neither radio checked, h stays 0 and the items are then cleared, leaving both combos
    ''' empty.
    ''' </summary>
    Private Sub S_Set_YlouItems()
        Dim a, b As Integer
        Dim h As Integer = 0
        For a = 0 To F_ylouV.length - 1
            F_ylouV(a).Items.Clear()
            F_ylouV(a).items.add("")
        Next
        If Rad_yl_he.Checked = True Then
            h = 200
        ElseIf Rad_yl_hew.Checked = True Then
            h = 9
        End If

        For a = 0 To F_ylouV.length - 1
            For b = 0 To h
                F_ylouV(a).items.add(b)
            Next
        Next
        If Rad_yl_hew.Checked = False And Rad_yl_he.Checked = False Then
            For a = 0 To F_ylouV.length - 1
                F_ylouV(a).Items.Clear()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first missing one with a message. s = 0
    ''' appends a new row, and s = 1 overwrites the first selected row.
    ''' </summary>
    Private Sub S_add_ylou(ByVal s As Integer)
        Dim a, b, c As String
        Dim f, g As String
        Dim i As Integer
        a = ""
        b = ""
        c = ""
        f = ""
        g = ""
        For i = 0 To F_ylouChk.length - 1
            If F_ylouChk(i).checked = True Then
                a = a & F_ylouChk(i).text & "+"
            End If
        Next
        If a = Nothing Then
            KFunc.S_MsgA("请至少选择一个位!")
            Exit Sub
        End If
        ' Removes the trailing "+" left by the loop, so "1+3+" becomes "1+3".
        If a.Length > 1 Then a = Mid(a, 1, a.Length - 1)

        If Rad_yl_he.Checked = True Then
            b = "H"
        ElseIf Rad_yl_hew.Checked = True Then
            b = "W"
        End If
        If b = Nothing Then
            KFunc.S_MsgA("请选择遗漏值的类别!")
            Exit Sub
        End If

        If Cmb_yl_va.Text = Nothing Then
            KFunc.S_MsgA("请指定范围的起始值!")
            Cmb_yl_va.Focus()
            Exit Sub
        End If
        If Cmb_yl_vb.Text = Nothing Then
            KFunc.S_MsgA("请指定范围的终止值!")
            Cmb_yl_vb.Focus()
            Exit Sub
        End If
        ' Val compares the values as numbers, so "10" is correctly larger than "9". A non-numeric
        ' text counts as 0.
        If Val(Cmb_yl_vb.Text) < Val(Cmb_yl_va.Text) Then
            KFunc.S_MsgA("范围的终止值应该大于或等于起始值!")
            Cmb_yl_vb.Focus()
            Exit Sub
        End If
        f = Cmb_yl_va.Text
        g = Cmb_yl_vb.Text

        If Rad_yl_del.Checked = True Then
            c = "D"
        ElseIf Rad_yl_sv.Checked = True Then
            c = "K"
        End If
        If c = Nothing Then
            KFunc.S_MsgA("请选择一种过滤方式!")
            Exit Sub
        End If
        If s = 0 Then
            '将之填充到滚动表格的内容
            ' 新添加的行的索引号和总行数的相同性
            Dim vstr As String = ""
            If Dgw_yl.RowCount > 0 Then
                '数值有效,从最后一行向上逐一的排查
                For i = Dgw_yl.RowCount - 1 To 0 Step -1
                    vstr = ""
                    For a0 = 1 To Dgw_yl.ColumnCount - 1
                        vstr = vstr & Dgw_yl.Rows(i).Cells(a0).Value
                    Next
                    ' Cells 1 to 5 are joined in the same order as b, a, f, g, c, so an identical
                    ' rule is caught before it is added.
                    If vstr = b + a + f + g + c Then
                        KFunc.S_MsgA("已有相同设置,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            ' The first cell is a 1-based sequence number taken from the current row count.
            Dgw_yl.Rows.Add(Dgw_yl.Rows.Count + 1, b, a, f, g, c)

        ElseIf s = 1 Then
            '替换
            If Dgw_yl.RowCount = 0 Then
                KFunc.S_MsgA("目前还没有数据行需要替换!" + vbCrLf + "请先使用添加方法!")
                Exit Sub
            End If
            ' Only the first selected row is replaced, even when several rows are selected.
            Dim nc As Integer = -1
            For i = 0 To Dgw_yl.RowCount - 1
                If Dgw_yl.Rows(i).Selected = True Then
                    nc = i
                    Exit For
                End If
            Next
            If nc = -1 Then
                KFunc.S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            End If
            Dgw_yl.Rows(nc).Cells(1).Value = b
            Dgw_yl.Rows(nc).Cells(2).Value = a
            Dgw_yl.Rows(nc).Cells(3).Value = f
            Dgw_yl.Rows(nc).Cells(4).Value = g
            Dgw_yl.Rows(nc).Cells(5).Value = c
        End If
        ' Both paths end here: the grid goes through KFunc.S_Delrepeat_dgw, then CheckBox705 is
        ' enabled only if rows remain.
        KFunc.S_Delrepeat_dgw(Dgw_yl)
        If Dgw_yl.RowCount > 0 Then
            CheckBox705.Enabled = True
        Else
            CheckBox705.Enabled = False
            CheckBox705.Checked = Nothing
        End If
    End Sub
#End Region

End Class
