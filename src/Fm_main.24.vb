' Filters and measures three-digit candidate strings held in the table D3xzi, where column 0 is
' the candidate and column 1 is a counter. Break-group conditions are typed into three digit
' boxes, checked for validity, and stored as rows of Dgw_duanzu; S_cal_duangzu then tests every
' candidate against every stored row. Imported lists in Dgw_jjcln, Dgw_jjsv and Dgw_meg remove
' candidates, keep only listed candidates, or add candidates. Each filter has a paired checkbox:
' when it is checked, a failing candidate stays in the table and its column-1 counter goes up by
' one. When it is clear, the candidate is removed. S_YL_anyHE_3x works apart from these filters:
' it reads the history grid Dgw_d and fills Dgw_3xyl with gap sums.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds Dgw_3xyl from the history rows in Dgw_d. For each of the three digit positions it
    ''' keeps a running count, per digit 0-9, of how many rows have passed since that digit last
    ''' appeared there. q1 ends up holding the gaps that the three digits of the last processed row
    ''' had just before they appeared. w = 0 adds the sum of all three gaps plus each pair sum, w =
    ''' 2 adds only the pair sums, and any other w adds no rows.
    ''' </summary>
    Private Sub S_YL_anyHE_3x(ByVal strq As String, ByVal w As Integer)
        Dgw_3xyl.RowCount = 0

        Dim t, I, II, III As Integer
        Dim Spos As Integer = 0
        Dim alocate As Integer = 0
        III = 0
        ' KLOT values 2, 4, 6, 8 and 10 read the three digits starting at character 3 of the
        ' history string. Every other value reads them starting at character 1.
        If KLOT = 2 Or KLOT = 4 Or KLOT = 6 Or KLOT = 8 Or KLOT = 10 Then
            Spos = 3
        Else
            Spos = 1
        End If
        Dim strCHe, le As String
        Dim q1(), q2(), q3(), q4() As Integer

        ' alocate becomes the index just before the first row, past row 0, whose column 0 equals
        ' strq. A match on row 0 is ignored. If nothing matches, alocate stays 0 and only row 0 is
        ' counted.
        For I = 0 To Dgw_d.RowCount - 1
            If (Dgw_d.Rows(I).Cells(0).Value = strq) Then
                If (I - 1 >= 0) Then
                    alocate = I - 1
                    Exit For
                End If
            End If
        Next
        strCHe = ""
        le = ""
        ReDim q1(2) : ReDim q2(9) : ReDim q3(9) : ReDim q4(9)
        ' Rows 0 to alocate are walked in order, so the gaps are measured up to the row that comes
        ' before the one named by strq. Rows whose column 1 is empty are skipped and do not move
        ' any counter.
        For I = 0 To alocate
            strCHe = ""
            If Dgw_d.Rows(I).Cells(1).Value.ToString <> Nothing Then
                strCHe = Mid(Dgw_d.Rows(I).Cells(1).Value, Spos, 3)
                II = Val(Mid(strCHe, 1, 1))
                t = Val(Mid(strCHe, 2, 1))
                III = Val(Mid(strCHe, 3, 1))
                ' Worked example: digit 5 first sits in position one at row 0, which sets q2(5) to
                ' 0. Rows 1 and 2 lack it, which raises q2(5) to 1 and then 2. At row 3 it
                ' reappears, so q1(0) becomes 2 and q2(5) resets to 0. The other nine counters
                ' rise in the same pass.
                For y = 0 To 9
                    If y = II Then
                        q1(0) = q2(II)
                        q2(II) = 0
                    Else
                        q2(y) += 1
                    End If

                    If y = t Then
                        q1(1) = q3(t)
                        q3(t) = 0
                    Else
                        q3(y) += 1
                    End If
                    If y = III Then
                        q1(2) = q4(III)
                        q4(III) = 0
                    Else
                        q4(y) += 1
                    End If
                Next
            End If
        Next
        ' The previous selection in F_ylouRC_3x and the select-all button label are reset. This
        ' keeps them from referring to rows that are being rebuilt.
        For I = 0 To F_ylouRC_3x.length - 1
            F_ylouRC_3x(I).checked = False
        Next
        Button259.Text = "全"
        CheckBox706.Enabled = False
        CheckBox706.Checked = False
        Dim tt = 0
        ' For w = 0 the first row is "1+2+3" with q1(0)+q1(1)+q1(2). The pairs 1+2, 1+3 and 2+3
        ' follow, each from the two matching q1 entries. For example, gaps 2, 0 and 5 give 7, then
        ' 2, 7 and 5.
        If w = 0 Then
            For I = 1 To 3
                tt += q1(I - 1)
            Next
            le = "1+2+3 "
            Dgw_3xyl.Rows.Add(Dgw_3xyl.RowCount + 1, "H", le, tt, tt, "D")
            '===================
            For I = 1 To 3
                tt = 0
                For y = 1 To 3
                    If y > I Then
                        tt = q1(I - 1) + q1(y - 1)
                        le = I & "+" & y
                        Dgw_3xyl.Rows.Add(Dgw_3xyl.RowCount + 1, "H", le, tt, tt, "D")
                    End If
                Next
            Next
        End If
        If w = 2 Then
            For I = 1 To 3
                tt = 0
                For y = 1 To 3
                    If y > I Then
                        tt = q1(I - 1) + q1(y - 1)
                        le = I & "+" & y
                        Dgw_3xyl.Rows.Add(Dgw_3xyl.RowCount + 1, "H", le, tt, tt, "D")
                    End If
                Next
            Next
        End If
        ' Duplicate rows are removed before CheckBox706 is enabled. The checkbox is left unchecked
        ' either way, so a new grid never starts out selected.
        S_Delrepeat_dgw(Dgw_3xyl)
        If Dgw_3xyl.RowCount > 0 Then
            CheckBox706.Enabled = True
            CheckBox706.Checked = False
        Else
            CheckBox706.Enabled = False
            CheckBox706.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Both radio buttons rebuild the same item set, so switching between them always refreshes it.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

        S_Set_YlouItems_3x()

    End Sub
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        S_Set_YlouItems_3x()
    End Sub



#Region "断组相关"

    Private Sub Tbx_dz1_0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_0.GotFocus
        s_ime(Tbx_dz1_0)
    End Sub
    Private Sub Tbx_dz1_1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_1.GotFocus
        s_ime(Tbx_dz1_1)

    End Sub

    Private Sub Tbx_dz1_2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_2.GotFocus

        s_ime(Tbx_dz1_2)

    End Sub

    ''' <summary>
    ''' These helpers return untyped arrays. Callers index them through late binding, as in
    ''' F_duangzu_tbx(A).text. Each call builds a fresh array of the same controls, in a fixed order
    ''' that the break-group code depends on.
    ''' </summary>
    Private Function F_duangzu_tbx()
        Dim q(2) As TextBox
        q(0) = Tbx_dz1_0
        q(1) = Tbx_dz1_1
        q(2) = Tbx_dz1_2
        Return q
    End Function
    Private Function F_duangzu()
        Dim s(2) As CheckBox
        s(0) = C_dz1_0
        s(1) = C_dz1_1
        s(2) = C_dz1_2
        Return s
    End Function
    ''' <summary>
    ''' The five checkboxes here give the allowed counts of matching conditions. S_cal_duangzu reads
    ''' their captions as digits.
    ''' </summary>
    Private Function F_duangzu_rc()
        Dim s(4) As CheckBox
        s(0) = CheckBox492
        s(1) = CheckBox491
        s(2) = CheckBox488
        s(3) = CheckBox274
        s(4) = CheckBox273
        Return s
    End Function
    '将文本中不符合的字符排除，只保留所设置的数组中的符号
    Private Sub S_Text_delre(ByVal C As TextBox)

        Dim A As Integer
        Dim st() As Integer
        Dim strBox As String = ""
        ReDim st(9)
        '将文本中存在的不符合的代号去除
        For A = 1 To C.Text.Length
            ' One non-digit character clears the entire box after the message; it is not just
            ' dropped.
            If Asc(Mid(C.Text, A, 1)) < 48 Or Asc(Mid(C.Text, A, 1)) > 57 Then
                S_MsgA("只能输入0-9之间的数字！")
                C.Text = ""
                Exit For
            End If
        Next
        ' The surviving digits are marked in a 0-9 table and written back in ascending order
        ' without repeats. For example, "5313" becomes "135". Because the result is already sorted
        ' and unique, filtering it again gives the same text.
        For A = 1 To C.Text.Length
            Dim H As Integer = CInt(Mid(C.Text, A, 1))
            st(H) = 1
        Next

        For A = 0 To st.Length - 1
            If st(A) = 1 Then
                strBox = strBox & A.ToString
            End If
        Next
        C.Text = strBox
        C.SelectionStart = C.Text.Length
    End Sub

    ''' <summary>
    ''' Counts the filled digit boxes and enables break-count checkboxes to match. All three are
    ''' disabled and unchecked first. Two filled boxes enable only the first two checkboxes, three
    ''' enable all of them, and fewer than two leave them all disabled.
    ''' </summary>
    Private Sub S_sel_duanzu()
        Dim A, T As Integer
        T = 0
        For A = 0 To 2
            If F_duangzu_tbx(A).text <> Nothing Then
                T = T + 1
            End If
        Next
        For A = 0 To F_duangzu.length - 1
            F_duangzu(A).enabled = False
            F_duangzu(A).checked = False
        Next
        If T = 2 Then
            For A = 0 To T - 1
                F_duangzu(A).enabled = True
            Next
        ElseIf T = 3 Then
            For A = 0 To F_duangzu.length - 1
                F_duangzu(A).enabled = True
                F_duangzu(A).checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds one condition row from the current inputs: the three digit groups, the concatenated
    ''' captions of the checked break checkboxes, and "K" or "D" from the radio buttons. s = 0
    ''' appends the row after a duplicate check. s = 1 overwrites the first selected row. Any other
    ''' s only runs the closing clean-up.
    ''' </summary>
    Private Sub S_add_duanzu(ByVal s As Integer)

        Dim A, T As Integer
        T = 0
        Dim w_1 As String = "" : Dim w_2 As String = "" : Dim w_3 As String = ""
        Dim le As String = "" : Dim g As String = ""

        For A = 0 To F_duangzu_tbx.length - 1
            If F_duangzu_tbx(A).text <> Nothing Then
                T = T + 1
            End If
        Next
        If T < 2 Then
            S_MsgA("请至少输入两组号码！")
            Exit Sub
        End If

        w_1 = Tbx_dz1_0.Text : w_2 = Tbx_dz1_1.Text : w_3 = Tbx_dz1_2.Text
        ' At least two boxes are filled by this point, so at most one is empty. That one is stored
        ' as "*", which never matches a digit in S_cal_duangzu.
        If w_1 = Nothing Then
            w_1 = "*"
        ElseIf w_2 = Nothing Then
            w_2 = "*"
        ElseIf w_3 = Nothing Then
            w_3 = "*"
        End If

        For A = 0 To F_duangzu.length - 1
            If F_duangzu(A).checked = True Then
                g = g & F_duangzu(A).Text
            End If
        Next
        If g = "" Then
            S_MsgA("请至少指定一个断组数！")
            Exit Sub
        End If

        If RadioButton43.Checked = False And RadioButton44.Checked = False Then
            S_MsgA("请指定过滤方式！")
            Exit Sub
        Else
            If RadioButton43.Checked = True Then
                le = "K"
            ElseIf RadioButton44.Checked = True Then
                le = "D"
            End If
        End If

        If s = 0 Then
            Dim yl As String = ""
            ' The duplicate check joins cells 1 onward of each existing row, using "|" for an
            ' empty cell. It compares the result with the new row's fields joined the same way.
            If Dgw_duanzu.RowCount > 0 Then
                For A = Dgw_duanzu.RowCount - 1 To 0 Step -1
                    yl = ""
                    For y = 1 To Dgw_duanzu.ColumnCount - 1
                        If Dgw_duanzu.Rows(A).Cells(y).Value = Nothing Then
                            yl = yl + "|"
                        Else
                            yl = yl & Dgw_duanzu.Rows(A).Cells(y).Value
                        End If
                    Next
                    If yl = w_1 & w_2 & w_3 & g & le Then
                        S_MsgA("已有相同条件,无需重复添加!")
                        Exit Sub
                    End If
                Next

            End If

            Me.Dgw_duanzu.Rows.Add(Me.Dgw_duanzu.RowCount + 1, w_1, w_2, w_3, g, le)
        ElseIf s = 1 Then
            ' Replacing needs at least one existing row and a selected row. Only the first
            ' selected row found is overwritten.
            If Dgw_duanzu.RowCount = 0 Then
                S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                Exit Sub
            End If
            Dim br As Integer = -1
            For A = 0 To Dgw_duanzu.RowCount - 1

                If Dgw_duanzu.Rows(A).Selected = True Then
                    br = A
                    Exit For
                End If
            Next
            If br = -1 Then
                S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            End If
            Dgw_duanzu.Rows(br).Cells(1).Value = w_1
            Dgw_duanzu.Rows(br).Cells(2).Value = w_2
            Dgw_duanzu.Rows(br).Cells(3).Value = w_3
            Dgw_duanzu.Rows(br).Cells(4).Value = g
            Dgw_duanzu.Rows(br).Cells(5).Value = le

        End If
        ' CheckBox602 is usable only while conditions exist. With no rows it is also unchecked, so
        ' the filter cannot be left in counting mode.
        S_Delrepeat_dgw(Dgw_duanzu)
        If Dgw_duanzu.RowCount > 0 Then
            CheckBox602.Enabled = True
        Else
            CheckBox602.Enabled = False
            CheckBox602.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' For every candidate, it counts how many condition rows fire, and stores that count in C16.
    ''' It checks whether any candidate digit appears in each of the three groups, and JG is the
    ''' number of groups with no hit. A "K" row fires when JG is not among its listed break counts.
    ''' A "D" row fires when JG is listed.
    ''' </summary>
    Private Sub S_cal_duangzu()
        If Dgw_duanzu.RowCount = 0 Then Exit Sub

        Dim I, y, II, yy As Integer
        Dim stb As String = "" : Dim tz As String = ""
        For I = 0 To F_duangzu_rc.length - 1
            If F_duangzu_rc(I).Checked = True Then
                stb = stb & F_duangzu_rc(I).Text
            End If
        Next
        ' Candidates are walked from the last row to the first. Removing a row therefore never
        ' shifts the index of a row that has not been visited yet.
        For I = D3xzi.Rows.Count - 1 To 0 Step -1
            tz = D3xzi.Rows(I).Item(0)
            Dim C16 As Integer = 0
            Dim CZ As Integer = 0
            For y = 0 To Dgw_duanzu.RowCount - 1
                Dim JG As Integer
                Dim TA As Integer = 0
                Dim TB As Integer = 0
                Dim TC As Integer = 0
                Dim TR As Integer = 0
                JG = 0


                Dim T1 As String = Dgw_duanzu.Rows(y).Cells(1).Value
                Dim T2 As String = Dgw_duanzu.Rows(y).Cells(2).Value
                Dim T3 As String = Dgw_duanzu.Rows(y).Cells(3).Value
                Dim T4 As String = Dgw_duanzu.Rows(y).Cells(4).Value
                Dim T5 As String = Dgw_duanzu.Rows(y).Cells(5).Value
                For II = 1 To tz.Length
                    Dim YS = Mid(tz, II, 1)
                    For yy = 1 To T1.Length
                        If YS = Mid(T1, yy, 1) Then
                            TA = 1
                            Exit For
                        End If
                    Next
                    For yy = 1 To T2.Length
                        If YS = Mid(T2, yy, 1) Then
                            TB = 1
                            Exit For
                        End If
                    Next
                    For yy = 1 To T3.Length
                        If YS = Mid(T3, yy, 1) Then
                            TC = 1
                            Exit For
                        End If
                    Next
                Next
                ' Worked example: candidate "135" with groups "12", "47" and "*" hits only the
                ' first group. So JG = 3 - 1 = 2. If the condition lists "1" and is "D", then 2 is
                ' not listed, TR stays 0, and the row does not fire.
                JG = 3 - (TA + TB + TC)
                For II = 1 To T4.Length
                    If JG.ToString = Mid(T4, II, 1) Then
                        TR = 1
                        Exit For
                    End If
                Next
                If T5 = "K" Then
                    If TR = 0 Then
                        C16 = C16 + 1
                    End If

                ElseIf T5 = "D" Then
                    If TR > 0 Then
                        C16 = C16 + 1
                    End If
                End If

            Next
            ' With no count checkbox ticked, a candidate fails as soon as any condition fires.
            ' Otherwise it fails when C16 is not among the ticked captions. A count of 10 or more
            ' can never equal a single character, so it always fails.
            If stb = Nothing Then
                If C16 > 0 Then
                    If Me.CheckBox602.Checked = True Then
                        D3xzi.Rows(I).Item(1) = D3xzi.Rows(I).Item(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    End If
                End If
            Else
                For II = 1 To stb.Length
                    If C16.ToString = Mid(stb, II, 1) Then
                        CZ = 1
                    End If
                Next
                If CZ = 0 Then
                    If Me.CheckBox602.Checked = True Then
                        D3xzi.Rows(I).Item(1) = D3xzi.Rows(I).Item(1) + 1
                    Else
                        D3xzi.Rows.Remove(D3xzi.Rows(I))
                    End If
                End If
            End If

        Next

    End Sub

#End Region


    ''' <summary>
    ''' The button caption holds the toggle state. "全" selects every break checkbox and changes the
    ''' caption to "清". "清" clears them and changes it back.
    ''' </summary>
    Private Sub Button188_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button188.Click

        If Button188.Text = "全" Then
            S_ComSet_Chk(F_duangzu, 1, 1000, 1000)
            Button188.Text = "清"
        ElseIf Button188.Text = "清" Then
            S_ComSet_Chk(F_duangzu, 0, 1000, 1000)
            Button188.Text = "全"
        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        If Button11.Text = "全" Then
            S_ComSet_Chk(F_duangzu_rc, 1, 1000, 1000)
            Button11.Text = "清"
        ElseIf Button11.Text = "清" Then
            S_ComSet_Chk(F_duangzu_rc, 0, 1000, 1000)
            Button11.Text = "全"
        End If

    End Sub

    ''' <summary>
    ''' Clears only the input boxes, the radio choice and the break checkboxes; stored conditions
    ''' are kept. Button177 also clears the allowed-count boxes and the condition grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Tbx_dz1_0.Text = "" : Tbx_dz1_1.Text = "" : Tbx_dz1_2.Text = ""
        RadioButton43.Checked = False : RadioButton44.Checked = False
        S_ComSet_Chk(F_duangzu, 0, 1000, 1000)

    End Sub

    Private Sub Button177_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button177.Click
        Tbx_dz1_0.Text = "" : Tbx_dz1_1.Text = "" : Tbx_dz1_2.Text = ""
        RadioButton43.Checked = False : RadioButton44.Checked = False
        S_ComSet_Chk(F_duangzu, 0, 1000, 1000)
        S_ComSet_Chk(F_duangzu_rc, 0, 1000, 1000)
        Dgw_duanzu.RowCount = 0
        CheckBox602.Enabled = False
        CheckBox602.Checked = False

    End Sub

    ''' <summary>
    ''' After rows are deleted, CheckBox602 is synced again, with the same rule used after adding.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        S_result_del_dgw(1, Dgw_duanzu)
        If Dgw_duanzu.RowCount > 0 Then
            CheckBox602.Enabled = True
        Else
            CheckBox602.Enabled = False
            CheckBox602.Checked = False
        End If

    End Sub

    Private Sub Button176_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button176.Click
        S_add_duanzu(0)
    End Sub

    Private Sub Button175_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button175.Click
        S_add_duanzu(1)
    End Sub

#Region "3X各种条件过滤"
    ''' <summary>
    ''' Each change first normalises the box to unique sorted digits and then recounts filled boxes.
    ''' This keeps the enabled break checkboxes in line with the groups.
    ''' </summary>
    Private Sub Tbx_dz1_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_0.TextChanged
        S_Text_delre(Tbx_dz1_0)
        S_sel_duanzu()

    End Sub

    Private Sub Tbx_dz1_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_1.TextChanged
        S_Text_delre(Tbx_dz1_1)
        S_sel_duanzu()

    End Sub

    Private Sub Tbx_dz1_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_dz1_2.TextChanged
        S_Text_delre(Tbx_dz1_2)
        S_sel_duanzu()

    End Sub
#Region "截间"
    ''' <summary>
    ''' Candidates that exactly equal any value in column 1 of Dgw_jjcln fail. They are removed, or
    ''' counted when CheckBox643 is checked.
    ''' </summary>
    Private Sub S_cal_jjdel()
        If Dgw_jjcln.RowCount = 0 Then Exit Sub
        Dim I, y As Integer
        For I = D3xzi.Rows.Count - 1 To 0 Step -1
            Dim C16 As Integer = 0
            Dim B1 As String = D3xzi.Rows(I).Item(0)
            For y = 0 To Dgw_jjcln.RowCount - 1
                Dim B2 As String = Dgw_jjcln.Rows(y).Cells(1).Value
                If B1 = B2 Then
                    C16 = C16 + 1
                    Exit For
                End If

            Next
            If C16 > 0 Then
                If Me.CheckBox643.Checked = True Then
                    D3xzi.Rows(I).Item(1) = D3xzi.Rows(I).Item(1) + 1
                Else
                    D3xzi.Rows.Remove(D3xzi.Rows(I))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' This is the reverse of S_cal_jjdel. Here a candidate fails when it is absent from column 1
    ''' of Dgw_jjsv, and CheckBox642 selects counting over removal.
    ''' </summary>
    Private Sub S_cal_jjsv()
        If Dgw_jjsv.RowCount = 0 Then Exit Sub
        Dim I, y As Integer
        For I = D3xzi.Rows.Count - 1 To 0 Step -1
            Dim C16 As Integer = 0
            Dim B1 As String = D3xzi.Rows(I).Item(0)
            For y = 0 To Dgw_jjsv.RowCount - 1
                Dim B2 As String = Dgw_jjsv.Rows(y).Cells(1).Value
                If B1 = B2 Then
                    C16 = C16 + 1
                    Exit For
                End If

            Next
            If C16 = 0 Then
                If Me.CheckBox642.Checked = True Then
                    D3xzi.Rows(I).Item(1) = D3xzi.Rows(I).Item(1) + 1
                Else
                    D3xzi.Rows.Remove(D3xzi.Rows(I))
                End If
            End If
        Next
    End Sub

#End Region


    ''' <summary>
    ''' Adds each value from column 1 of Dgw_meg to D3xzi unless an equal candidate exists. Newly
    ''' added rows are searched as well, so a value repeated in Dgw_meg is added only once. Only
    ''' column 0 of an added row is set.
    ''' </summary>
    Private Sub S_cal_jjmeg()
        If Dgw_meg.RowCount = 0 Then Exit Sub
        If Dgw_meg.RowCount > 0 Then
            Dim I, y As Integer
            For I = 0 To Dgw_meg.RowCount - 1
                Dim X_1 As String = Dgw_meg.Rows(I).Cells(1).Value
                Dim D_1 As Integer = 0
                For y = D3xzi.Rows.Count - 1 To 0 Step -1
                    Dim X_2 As String = D3xzi.Rows(y).Item(0)
                    If X_2 = X_1 Then
                        D_1 = D_1 + 1
                        Exit For
                    End If
                Next
                If D_1 = 0 Then
                    D3xzi.Rows.Add(X_1)
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' The three import buttons share S_files_import with the same first argument. They differ only
    ''' in the target grid and in the label that displays its row count.
    ''' </summary>
    Private Sub Btn_imp_jjdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_imp_jjdel.Click

        S_files_import(3, Dgw_jjcln, Lb_jj_del)

    End Sub

    Private Sub Btn_imp_jjres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_imp_jjres.Click

        S_files_import(3, Dgw_jjsv, Lb_jj_sv)

    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click

        S_files_import(3, Dgw_meg, Label33)

    End Sub

    ''' <summary>
    ''' The count label is reset together with the grid. Its TextChanged handler then disables and
    ''' unchecks the paired mode checkbox.
    ''' </summary>
    Private Sub Btn_cln_jjdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_jjdel.Click
        Dgw_jjcln.RowCount = 0
        Lb_jj_del.Text = "0"
    End Sub

    Private Sub Btn_cln_jjres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_jjres.Click
        Dgw_jjsv.RowCount = 0
        Lb_jj_sv.Text = "0"
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Dgw_meg.RowCount = 0
        Label33.Text = "0"
    End Sub

    ''' <summary>
    ''' This runs on TextChanged, not on Click. Whenever the imported count becomes positive or
    ''' drops to zero, the mode checkbox is enabled or disabled to match.
    ''' </summary>
    Private Sub Lb_jj_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_jj_del.TextChanged
        If Val(Lb_jj_del.Text) > 0 Then
            CheckBox643.Enabled = True
        Else
            CheckBox643.Checked = False
            CheckBox643.Enabled = False
        End If
    End Sub

    Private Sub Lb_jj_sv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_jj_sv.TextChanged
        If Val(Lb_jj_sv.Text) > 0 Then
            CheckBox642.Enabled = True
        Else
            CheckBox642.Checked = False
            CheckBox642.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the four selectors in a fixed order: 百 (hundreds), 十 (tens), 个 (units) and then 和
    ''' (sum). Callers index by that position.
    ''' </summary>
    Private Function F_powercal()
        Dim q(3) As ComboBox
        q(0) = Cmb_xt_bai
        q(1) = Cmb_xt_shi
        q(2) = Cmb_xt_ge
        q(3) = Cmb_xt_he
        Return q
    End Function
    Private Function F_powercalrc()
        Dim q(4) As CheckBox
        q(0) = CheckBox487
        q(1) = CheckBox486
        q(2) = CheckBox484
        q(3) = CheckBox482
        q(4) = CheckBox481
        Return q
    End Function

End Class
