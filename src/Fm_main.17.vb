' Filters the candidate rows of D3xzi against history rows in Dgw_d, and drives the check boxes
' and labels that set up those filters. F_cal_cur_fgz finds the Dgw_d row whose first cell equals
' Cmb_q.Text and splits the digits 0-9 into three sets taken from slices of the two rows above it.
' S_cal_his_fgz tags each digit of a candidate f, g or z from those sets and acts on candidates
' whose tag string equals a checked F_his_fgz box. s_cal_hisward acts on candidates equal to a
' slice of one of the last rows before the Cmb_q row. Both take the slice start and length from
' F_bgstart, and a check box chooses between removing a matched row and adding 1 to its column 1.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "分割各位数，并选择f,g,z"

    ''' <summary>
    ''' Clears every F_his_fgz box, then checks the boxes whose text holds the number of one letter
    ''' given by the ComboBox8 choice: 复 counts f, 隔 counts g and 中 counts z. For example "2隔"
    ''' checks a box whose text is "gfg" but not one whose text is "ggg". Any other combo text
    ''' leaves all boxes cleared.
    ''' </summary>
    Private Sub S_fast_sel_fgz()
        Dim i, n, nf, ng, nz As Integer

        ' Clearing first makes a new choice replace the earlier selection instead of adding to it.
        For i = 0 To F_his_fgz.length - 1
            F_his_fgz(i).checked = False
        Next

        For i = 0 To F_his_fgz.length - 1
            nf = 0
            ng = 0
            nz = 0
            ' Characters other than f, g and z are counted nowhere.
            For n = 1 To F_his_fgz(i).text.length
                Select Case Mid(F_his_fgz(i).text, n, 1)
                    Case "f"
                        nf += 1
                    Case "g"
                        ng += 1
                    Case "z"
                        nz += 1
                End Select
            Next

            If ComboBox8.Text = "0复" Then
                If nf = 0 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "1复" Then
                If nf = 1 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "2复" Then
                If nf = 2 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "3复" Then
                If nf = 3 Then F_his_fgz(i).checked = True
            End If
            If ComboBox8.Text = "0隔" Then
                If ng = 0 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "1隔" Then
                If ng = 1 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "2隔" Then
                If ng = 2 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "3隔" Then
                If ng = 3 Then F_his_fgz(i).checked = True
            End If

            If ComboBox8.Text = "0中" Then
                If nz = 0 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "1中" Then
                If nz = 1 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "2中" Then
                If nz = 2 Then F_his_fgz(i).checked = True
            ElseIf ComboBox8.Text = "3中" Then
                If nz = 3 Then F_his_fgz(i).checked = True
            End If
        Next
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedValueChanged
        ' Empty text and the "-----" placeholder mean no choice, so the boxes keep their current
        ' state.
        If ComboBox8.Text = "" Or ComboBox8.Text = "-----" Then Exit Sub
        S_fast_sel_fgz()
    End Sub

    ''' <summary>
    ''' Returns an array of three digit strings in ascending order: B0(0) holds the digits in the
    ''' slice of the row just above the Cmb_q row; B0(1) holds the digits only in the slice two rows
    ''' above; B0(2) holds the digits in neither slice. The three strings never share a digit.
    ''' </summary>
    Private Function F_cal_cur_fgz()
        Dim i, ns, row As Integer


        '求开始分割位置，长度，只分离DAT文件
        ns = 0

        Dim n, m As Integer


        n = F_bgstart(0)
        m = F_bgstart(1)


        row = 0
        ' row stays 0 when no row matches, so an unmatched Cmb_q text also falls into the row < 2
        ' exit below.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = Cmb_q.Text Then
                row = i
                Exit For
            End If
        Next

        Dim B0(2) As String
        For i = 0 To 2
            B0(i) = ""
        Next

        ' The two rows above are both needed, so the first two rows, or no match, return three
        ' empty strings.
        If row < 2 Then Return B0

        Dim k(9) As Integer

        Dim vr1, vr2 As String
        vr1 = ""
        vr2 = ""

        If row - 2 >= 0 And Dgw_d.Rows(row - 2).Cells(1).Value.ToString <> Nothing Then vr1 = Mid(Dgw_d.Rows(row - 2).Cells(1).Value, n, m)
        If row - 1 >= 0 And Dgw_d.Rows(row - 1).Cells(1).Value.ToString <> Nothing Then vr2 = Mid(Dgw_d.Rows(row - 1).Cells(1).Value, n, m)

        If vr1 <> Nothing Then
            For i = 1 To vr1.Length
                ns = Val(Mid(vr1, i, 1))
                k(ns) = 2
            Next
        End If

        ' Runs after the row-2 pass so that a digit found in both slices ends as 1 and goes to
        ' B0(0).
        If vr2 <> Nothing Then
            For i = 1 To vr2.Length
                ns = Val(Mid(vr2, i, 1))
                k(ns) = 1
            Next
        End If

        ' Worked example: a row-2 slice of "357" and a row-1 slice of "158" give B0(0)="158",
        ' B0(1)="37" and B0(2)="02469".
        For i = 0 To 9
            If k(i) = 1 Then
                B0(0) = B0(0) & i.ToString
            ElseIf k(i) = 2 Then
                B0(1) = B0(1) & i.ToString
            ElseIf k(i) = 0 Then
                B0(2) = B0(2) & i.ToString
            End If
        Next

        Return B0

    End Function

    ''' <summary>
    ''' Toggles between checking and clearing all F_his_fgz boxes, using the button caption as the
    ''' state. Clearing also empties ComboBox8, which its handler treats as no choice.
    ''' </summary>
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        If Button81.Text = "全" Then
            KFun.S_ComSet_Chk(F_his_fgz, 1, 1000, 1000)
            Button81.Text = "清"
        ElseIf Button81.Text = "清" Then
            KFun.S_ComSet_Chk(F_his_fgz, 0, 1000, 1000)
            Button81.Text = "全"
            ComboBox8.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Needs at least one checked F_his_fgz box. Otherwise it exits and leaves D3xzi unchanged.
    ''' </summary>
    Private Sub S_cal_his_fgz()
        '结果集:历史码
        '比对：从现货结果集分解数组对比
        Dim i, n, m, c As Integer
        Dim nc As Integer = 0

        For i = 0 To F_his_fgz.length - 1
            If F_his_fgz(i).checked = True Then
                nc += 1
            End If
        Next

        If nc = 0 Then Exit Sub

        Dim bs, bsf, bs_cal As String

        '-------------
        '重新计算最后一行数据
        bs = F_cal_cur_fgz()(0)
        ' Each call recomputes the split from the current grid. All three calls read the same
        ' Dgw_d state, so the three sets stay disjoint.
        bsf = F_cal_cur_fgz()(1)
        bs_cal = F_cal_cur_fgz()(2)
        '-------------

        For i = D3xzi.Rows.Count - 1 To 0 Step -1  '因为先删除，再添加，所以相当于倒排
            Dim sha As String
            Dim sba As String

            sha = D3xzi.Rows(i)(0)
            sba = ""
            n = 0

            ' Builds one tag letter per digit of the column 0 value. With the sets "158", "37" and
            ' "02469", the value "385" becomes "gff". Because the sets are disjoint, a digit never
            ' gets two letters.
            For m = 1 To sha.Length
                Dim st As String
                st = Mid(sha, m, 1)
                For c = 1 To bs.Length
                    If st = Mid(bs, c, 1) Then sba = sba & "f"
                Next

                For c = 1 To bsf.Length
                    If st = Mid(bsf, c, 1) Then sba = sba & "g"
                Next

                For c = 1 To bs_cal.Length
                    If st = Mid(bs_cal, c, 1) Then sba = sba & "z"
                Next
            Next

            ' A match with any one checked box is enough. n is at most 1.
            For m = 0 To F_his_fgz.length - 1
                If F_his_fgz(m).checked = True And sba = F_his_fgz(m).text Then
                    n += 1
                    Exit For
                End If
            Next

            ' CheckBox292 unchecked removes the candidate. When it is checked, the candidate stays
            ' and its column 1 count goes up by 1.
            If n > 0 Then
                If CheckBox292.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next
    End Sub

#Region "选fgz"

    ''' <summary>
    ''' All 27 pattern boxes in this region make the same call with F_his_fgz and CheckBox292. A
    ''' change in that behavior belongs in the shared routine, not in one handler.
    ''' </summary>
    Private Sub Chk_fff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fff.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_ffg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ffg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_ffz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ffz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fgf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fgf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fgg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fgz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fgz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fzf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fzf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fzg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fzg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_fzz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_fzz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gff.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gfg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gfg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gfz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gfz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_ggf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ggf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gegege_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gegege.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_ggz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ggz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gzf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gzf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gzg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gzg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_gzz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gzz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zff.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zfg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zfg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zfz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zfz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zgf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zgf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zgg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zgz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zgz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zzf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zzf.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zzg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zzg.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

    Private Sub Chk_zzz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_zzz.CheckedChanged
        KFun.S_ComSet_ChkRC(F_his_fgz, CheckBox292)
    End Sub

#End Region


#End Region

#Region "历史数据"

    ''' <summary>
    ''' Builds a new array of nine labels on each call. Index 0-2 is the first group, 3-5 the second
    ''' and 6-8 the third, and S_GetHisdata relies on this order.
    ''' </summary>
    Private Function F_hisdata()
        Dim B(8) As Label

        B(0) = Label367
        B(1) = Label152
        B(2) = Label154

        B(3) = Label370
        B(4) = Label371
        B(5) = Label372
        B(6) = Label376
        B(7) = Label377
        B(8) = Label378

        Return B
    End Function

    ''' <summary>
    ''' Fills each group of three labels from one three-element result: F_cal_cur_cwh, then
    ''' F_cal_cur_clg, then F_cal_cur_fgz. Each indexed call recomputes its whole result.
    ''' </summary>
    Private Sub S_GetHisdata()
        Dim i As Integer
        For i = 0 To 2
            F_hisdata(i).text = F_cal_cur_cwh()(i)
            F_hisdata(i + 3).text = F_cal_cur_clg()(i)
            F_hisdata(i + 6).text = F_cal_cur_fgz()(i)
        Next
    End Sub

    ''' <summary>
    ''' CheckBox111 can be used only while Cmb_his holds a real choice. Otherwise it is unchecked as
    ''' well as disabled.
    ''' </summary>
    Private Sub Cmb_his_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_his.SelectedIndexChanged
        If Cmb_his.Text <> Nothing And Cmb_his.Text <> "----" Then
            CheckBox111.Enabled = True
        Else
            CheckBox111.Checked = False
            CheckBox111.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Acts on each D3xzi candidate whose column 0 equals the F_bgstart slice of one of the nearest
    ''' hang rows above the Cmb_q row. Matched candidates are removed, or counted in column 1 when
    ''' CheckBox111 is checked.
    ''' </summary>
    Private Sub s_cal_hisward()
        If Cmb_his.Text = Nothing Or Cmb_his.Text = "----" Then Exit Sub
        Dim i, m, n, bk, hang, numx As Integer
        If Cmb_his.Text = "全部" Then
            ' "全部" sets a window of every row. Any other text goes through Val, so non-numeric
            ' text gives 0 rows and nothing matches.
            hang = Dgw_d.RowCount - 1
        Else
            hang = Val(Cmb_his.Text)
        End If

        bk = 0
        numx = 0

        Dim bg_st As Integer
        Dim n1 As Integer

        bg_st = F_bgstart(0)
        n1 = F_bgstart(1)

        For m = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(m).Cells(0).Value = Cmb_q.Text Then
                bk = m
                Exit For
            End If
        Next
        ' bk = 0 covers both no match and a match in the first row. In either case there are no
        ' earlier rows to compare.
        If bk = 0 Then Exit Sub

        For i = D3xzi.Rows.Count - 1 To 0 Step -1 '排除历史中奖码##和顺序有关
            Dim sha As String

            sha = D3xzi.Rows(i)(0)
            Dim n2 As Integer
            n2 = 0
            numx = 0
            ' Walks upward from the row just above bk. With bk=5 and hang=2, only rows 4 and 3 are
            ' compared. Rows 2 to 0 are still visited but fail the numx test.
            For n = bk - 1 To 0 Step -1
                numx += 1
                If numx < hang + 1 Then
                    Dim t As String
                    t = Mid(Dgw_d.Rows(n).Cells(1).Value, bg_st, n1)
                    If sha = t Then
                        n2 += 1
                        Exit For '同一行q只计算一个数！
                    End If
                End If
            Next

            ' Each candidate is removed or counted at most once, however many rows in the window
            ' match it.
            If n2 > 0 Then
                If CheckBox111.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i)(1) = D3xzi.Rows(i)(1) + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' With empty text, s_cal_hisward exits at its first check.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Cmb_his.Text = Nothing
    End Sub

#End Region

#Region "和值"

    ''' <summary>
    ''' Returns a new array of ten check boxes where index i is C_he1_i, so array positions match
    ''' the digit suffixes.
    ''' </summary>
    Private Function F_he_anyhew()
        Dim B9(9) As CheckBox
        B9(0) = C_he1_0
        B9(1) = C_he1_1
        B9(2) = C_he1_2
        B9(3) = C_he1_3
        B9(4) = C_he1_4
        B9(5) = C_he1_5
        B9(6) = C_he1_6
        B9(7) = C_he1_7
        B9(8) = C_he1_8
        B9(9) = C_he1_9
        Return B9
    End Function

    ''' <summary>
    ''' Toggles checking and clearing all ten C_he1_ boxes, using the button caption as the state,
    ''' like Button81 but without resetting a combo box.
    ''' </summary>
    Private Sub Btn_he1_sel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_he1_sel.Click
        If Btn_he1_sel.Text = "全" Then
            KFun.S_ComSet_Chk(F_he_anyhew, 1, 1000, 1000)
            Btn_he1_sel.Text = "清"
        ElseIf Btn_he1_sel.Text = "清" Then
            KFun.S_ComSet_Chk(F_he_anyhew, 0, 1000, 1000)
            Btn_he1_sel.Text = "全"
        End If
    End Sub

#End Region


End Class
