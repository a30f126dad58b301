' Marks filter controls on the form from the values shown in a set of result labels. For each
' option checkbox that is ticked, the label's characters or segments are matched against the Text
' of a control array and each match is checked; some options instead append a row to the grid
' Dgw_duangw. The block guarded by Dkrgs = 1 handles CheckBox657 to CheckBox665, while CheckBox666
' to CheckBox669 are processed whatever Dkrgs holds. This routine only ever sets Checked to True,
' so selections made earlier stay in place. After all marking, the first checked entry of F_ycft
' decides which page of Tab_3xfilter is brought forward.
Partial Public Class Fm_main
    Inherits Form

    '优质杀号 排除小于零的部分
    Private Sub S_ycsetfilter()
        ' i and j are shared loop counters reused by every block below, so no value carries from
        ' one block to the next.
        Dim i, j As Integer
        ' The value -1 means no F_ycft entry is checked; otherwise it holds that entry's 1-based
        ' position, set in the final loop.
        Dim postion As Integer = -1
        If Dkrgs = 1 Then
            '---------获取杀号 把其他位置的杀号 
            '2杀号单
            If CheckBox657.Checked Then
                ' Each character of the label is one value; e.g. text "37" checks every F_allkill
                ' control whose Text is "3" and every one whose Text is "7". An empty label leaves
                ' the loop unrun and nothing checked.
                Dim lenk2 As Integer = Label201.Text.Length
                For i = 1 To lenk2
                    Dim k2 As String = Mid(Label201.Text, i, 1)
                    ' Matching is exact string equality on a single character taken by Mid, so
                    ' only controls whose Text is one character can ever match.
                    Dim szcommk As Integer = F_allkill.length - 1
                    For j = 0 To szcommk
                        If k2 = F_allkill(j).text Then
                            F_allkill(j).checked = True
                        End If
                    Next
                Next
            End If
            '2杀和值
            If CheckBox658.Checked Then
                ' Same per-character matching as the block above, against F_alldan.
                Dim lenk2 As Integer = Label202.Text.Length
                For i = 1 To lenk2
                    Dim k2 As String = Mid(Label202.Text, i, 1)
                    Dim szcommk As Integer = F_alldan.length - 1
                    For j = 0 To szcommk
                        If k2 = F_alldan(j).text Then
                            F_alldan(j).checked = True
                        End If
                    Next
                Next
            End If
            '3杀号单
            If CheckBox659.Checked Then
                ' Same per-character matching, against F_he_allhew.
                Dim lenk3 As Integer = Label203.Text.Length
                For i = 1 To lenk3
                    Dim k3 As String = Mid(Label203.Text, i, 1)
                    Dim szcommk As Integer = F_he_allhew.length - 1
                    For j = 0 To szcommk
                        If k3 = F_he_allhew(j).text Then
                            F_he_allhew(j).checked = True
                        End If
                    Next
                Next
            End If
            '3杀和值
            If CheckBox660.Checked Then
                ' Same per-character matching, against F_ck_3xkuad.
                Dim lenk3 As Integer = Label204.Text.Length
                For i = 1 To lenk3
                    Dim k3 As String = Mid(Label204.Text, i, 1)
                    Dim szcommk As Integer = F_ck_3xkuad.length - 1
                    For j = 0 To szcommk
                        If k3 = F_ck_3xkuad(j).text Then
                            F_ck_3xkuad(j).checked = True
                        End If
                    Next
                Next
            End If
            '7尾杀值
            If CheckBox661.Checked Then
                ' Same per-character matching, against F_chkModnum.
                Dim lenk7 As Integer = Label206.Text.Length
                For i = 1 To lenk7
                    Dim k7 As String = Mid(Label206.Text, i, 1)
                    Dim szcommk As Integer = F_chkModnum.length - 1
                    For j = 0 To szcommk
                        If k7 = F_chkModnum(j).text Then
                            F_chkModnum(j).checked = True
                        End If
                    Next
                Next
            End If
            '4杀点 三段杀+二段杀(二段处理位置) 二段杀+单独杀
            If CheckBox662.Checked Then
                Dim sdkd As String = Label205.Text
                ' Appends a row numbered as the current row count plus one, with the whole label
                ' text repeated in all three value columns, then "3" and "D".
                Dgw_duangw.Rows.Add(Dgw_duangw.RowCount + 1, sdkd, sdkd, sdkd, "3", "D")
                ' KFun.S_Delrepeat_dgw is run on the grid right after each row this routine adds.
                KFun.S_Delrepeat_dgw(Dgw_duangw)
                ' CheckBox600 is enabled whenever this block adds a row to the grid.
                CheckBox600.Enabled = True
            End If
            '4杀点 三段杀+二段杀(二段处理位置)  单独杀+二段杀
            If CheckBox663.Checked Then
                Dim sbw, sbw2, sbw3 As String
                sbw = ""
                sbw2 = ""
                sbw3 = ""
                ' Label214's text picks fixed segment widths that assume one separator character
                ' between segments: for "60" the pieces are 3, 4 and 5 characters starting at 1, 5
                ' and 10, so "abc,defg,hijkl" gives "abc", "defg", "hijkl". "120" uses 4, 5 and 6
                ' characters from 1, 6 and 12, and any other text uses 5, 6 and 7 from 1, 7 and
                ' 14.
                If Label214.Text = "60" Then
                    sbw = Mid(Label207.Text, 1, 3)
                    sbw2 = Mid(Label207.Text, 5, 4)
                    sbw3 = Mid(Label207.Text, 10, 5)
                ElseIf Label214.Text = "120" Then
                    sbw = Mid(Label207.Text, 1, 4)
                    sbw2 = Mid(Label207.Text, 6, 5)
                    sbw3 = Mid(Label207.Text, 12, 6)
                Else
                    sbw = Mid(Label207.Text, 1, 5)
                    sbw2 = Mid(Label207.Text, 7, 6)
                    sbw3 = Mid(Label207.Text, 14, 7)
                End If
                ' Unlike the row added above, each value column gets its own segment here.
                Dgw_duangw.Rows.Add(Dgw_duangw.RowCount + 1, sbw, sbw2, sbw3, "3", "D")
                KFun.S_Delrepeat_dgw(Dgw_duangw)
                CheckBox600.Enabled = True
            End If
            '条件杀号
            If CheckBox664.Checked Then
                Dim lenk8 As Integer = Label224.Text.Length
                For i = 1 To lenk8
                    Dim k8 As String = Mid(Label224.Text, i, 1)
                    ' Label237 picks the position array that receives the checks; it is tested
                    ' again for every character, and any text other than the three listed makes
                    ' this block do nothing.
                    If Label237.Text = "百位" Then
                        Dim szcommk As Integer = F_dwdan_bai.length - 1
                        For j = 0 To szcommk
                            If k8 = F_dwdan_bai(j).text Then
                                F_dwdan_bai(j).checked = True
                            End If
                        Next
                    ElseIf Label237.Text = "十位" Then
                        Dim szcommk As Integer = F_dwdan_shi.length - 1
                        For j = 0 To szcommk
                            If k8 = F_dwdan_shi(j).text Then
                                F_dwdan_shi(j).checked = True
                            End If
                        Next
                    ElseIf Label237.Text = "个位" Then
                        Dim szcommk As Integer = F_dwdan_ge.length - 1
                        For j = 0 To szcommk
                            If k8 = F_dwdan_ge(j).text Then
                                F_dwdan_ge(j).checked = True
                            End If
                        Next
                    End If
                Next
            End If
            '单位置杀号
            If CheckBox665.Checked Then
                ' Builds a row where only the column named by Label238 carries Label226's text and
                ' the other two hold "*"; e.g. position "十位" with text "58" gives *, 58, *. An
                ' unrecognised position leaves all three as "*".
                Dim dws, bc, sg, sv, pos As String
                dws = Label226.Text
                pos = Label238.Text
                bc = "*"
                sg = "*"
                sv = "*"
                If pos = "百位" Then
                    bc = dws
                ElseIf pos = "十位" Then
                    sg = dws
                ElseIf pos = "个位" Then
                    sv = dws
                End If
                ' This row carries "1" and "K" in its last two columns, where the rows added above
                ' carry "3" and "D".
                Dgw_duangw.Rows.Add(Dgw_duangw.RowCount + 1, bc, sg, sv, "1", "K")
                KFun.S_Delrepeat_dgw(Dgw_duangw)
                CheckBox600.Enabled = True
            End If
        End If
        '反杀
        If CheckBox666.Checked Then
            Dim wz As String = Label239.Text
            '获取选择处理的数据
            Dim cslist As New Collection
            ' Label228 is read in 3-character strides taking the first 2 of each, so pairs are
            ' separated by one character; e.g. "73 15" yields "73" and "15".
            For i = 1 To Label228.Text.Length Step 3
                Dim listdata As String = Mid(Label228.Text, i, 2) '获取当前数据
                ' The two digits are put in ascending order, so "73" becomes "37" and matches the
                ' same control whichever order was written. Val returns 0 for an empty string, so
                ' a trailing lone digit "5" becomes "05".
                Dim minx As Integer = Math.Min(Val(Mid(listdata, 1, 1)), Val(Mid(listdata, 2, 1)))
                Dim maxx As Integer = Math.Max(Val(Mid(listdata, 1, 1)), Val(Mid(listdata, 2, 1)))
                cslist.Add(minx.ToString & maxx.ToString)
            Next
            If wz = "百/十" Then
                Dim szcommk As Integer = cslist.Count
                For i = 1 To szcommk
                    Dim szcommk2 As Integer = F_2m_bs.length - 1
                    For j = 0 To szcommk2
                        ' cslist is a VB Collection and is indexed from 1, while the control
                        ' arrays are indexed from 0.
                        If cslist(i) = F_2m_bs(j).text Then
                            F_2m_bs(j).checked = True
                        End If
                    Next
                Next
            ElseIf wz = "十/个" Then
                Dim szcommk As Integer = cslist.Count
                For i = 1 To szcommk
                    Dim szcommk2 As Integer = F_2m_sg.length - 1
                    For j = 0 To szcommk2
                        If cslist(i) = F_2m_sg(j).text Then
                            F_2m_sg(j).checked = True
                        End If
                    Next
                Next
            ElseIf wz = "百/个" Then
                Dim szcommk As Integer = cslist.Count
                For i = 1 To szcommk
                    Dim szcommk2 As Integer = F_2m_bg.length - 1
                    For j = 0 To szcommk2
                        If cslist(i) = F_2m_bg(j).text Then
                            F_2m_bg(j).checked = True
                        End If
                    Next
                Next
            ElseIf wz = "百十个" Then
                Dim szcommk As Integer = cslist.Count
                For i = 1 To szcommk
                    ' One index range, taken from F_2m_bg's length, drives all three arrays, so
                    ' each value is matched in the 百/十, 十/个 and 百/个 arrays in the same pass.
                    Dim szcommk2 As Integer = F_2m_bg.length - 1
                    For j = 0 To szcommk2
                        If cslist(i) = F_2m_bs(j).text Then
                            F_2m_bs(j).checked = True
                        End If
                        If cslist(i) = F_2m_sg(j).text Then
                            F_2m_sg(j).checked = True
                        End If
                        If cslist(i) = F_2m_bg(j).text Then
                            F_2m_bg(j).checked = True
                        End If
                    Next
                Next
            End If
        End If
        '反杀
        If CheckBox667.Checked Then
            Dim wz As String = Label240.Text
            '获取选择处理的数据
            Dim cslist As New Collection
            ' Label230 is read in 4-character strides taking 3 characters, giving one 3-character
            ' code per item; j is borrowed as the counter here.
            For j = 1 To Label230.Text.Length Step 4
                cslist.Add(Mid(Label230.Text, j, 3)) '获取当前数据
            Next
            Dim szcommk As Integer = cslist.Count
            Dim lenn As Integer
            For i = 1 To szcommk
                ' listdata restarts empty for every item, so words built for the previous item do
                ' not carry over.
                Dim listdata As String = ""
                If wz = "奇偶" Then
                    ' Each "0" or "1" is turned into a word and any other character is dropped;
                    ' e.g. "101" becomes "奇偶奇", which must equal an F_xt_jr control's Text exactly
                    ' for it to be checked.
                    lenn = cslist(i).length
                    For j = 1 To lenn
                        If Mid(cslist(i), j, 1) = "0" Then
                            listdata += "偶"
                        ElseIf Mid(cslist(i), j, 1) = "1" Then
                            listdata += "奇"
                        End If
                    Next
                    Dim szxt As Integer = F_xt_jr.length - 1
                    For j = 0 To szxt
                        If listdata = F_xt_jr(j).text Then
                            F_xt_jr(j).checked = True
                        End If
                    Next
                End If
                If wz = "大小" Then
                    ' Same translation, with 0 as 小 and 1 as 大, matched against F_xt_dx.
                    lenn = cslist(i).length
                    For j = 1 To lenn
                        If Mid(cslist(i), j, 1) = "0" Then
                            listdata += "小"
                        ElseIf Mid(cslist(i), j, 1) = "1" Then
                            listdata += "大"
                        End If
                    Next
                    Dim szxt As Integer = F_xt_dx.length - 1
                    For j = 0 To szxt
                        If listdata = F_xt_dx(j).text Then
                            F_xt_dx(j).checked = True
                        End If
                    Next
                End If
                If wz = "质合" Then
                    ' Same translation, with 0 as 合 and 1 as 质, matched against F_xt_zh.
                    lenn = cslist(i).length
                    For j = 1 To lenn
                        If Mid(cslist(i), j, 1) = "0" Then
                            listdata += "合"
                        ElseIf Mid(cslist(i), j, 1) = "1" Then
                            listdata += "质"
                        End If
                    Next
                    Dim szxt As Integer = F_xt_zh.length - 1
                    For j = 0 To szxt
                        If listdata = F_xt_zh(j).text Then
                            F_xt_zh(j).checked = True
                        End If
                    Next
                End If
                If wz = "012" Then
                    ' The 012 mode skips translation and compares the raw 3-character code with
                    ' the F_xt_012 texts.
                    Dim szxt As Integer = F_xt_012.length - 1
                    For j = 0 To szxt
                        If cslist(i) = F_xt_012(j).text Then
                            F_xt_012(j).checked = True
                        End If
                    Next
                End If
            Next
        End If
        '二码反杀
        If CheckBox668.Checked Then
            Dim wz As String = Label241.Text
            '获取选择处理的数据
            Dim shuju As String = Label232.Text
            ' Each character of Label232 is one value. Label241 chooses the target array and is
            ' tested inside the loop, so a choice other than the three listed checks nothing.
            Dim sz As Integer = shuju.Length
            For i = 1 To sz
                If wz = "百/十" Then
                    Dim szsecon As Integer = F_he_bshew.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_he_bshew(j).text Then
                            F_he_bshew(j).checked = True
                        End If
                    Next
                ElseIf wz = "十/个" Then
                    Dim szsecon As Integer = F_he_sghew.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_he_sghew(j).text Then
                            F_he_sghew(j).checked = True
                        End If
                    Next
                ElseIf wz = "百/个" Then
                    Dim szsecon As Integer = F_he_bghew.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_he_bghew(j).text Then
                            F_he_bghew(j).checked = True
                        End If
                    Next
                End If
            Next
        End If
        '二码反杀-差值
        If CheckBox669.Checked Then
            Dim wz As String = Label242.Text
            '获取选择处理的数据
            Dim shuju As String = Label234.Text
            ' Same scheme as the block above, with Label242 choosing among F_ck_bsca, F_ck_sgca
            ' and F_ck_bgca.
            Dim sz As Integer = shuju.Length
            For i = 1 To sz
                If wz = "百/十" Then
                    Dim szsecon As Integer = F_ck_bsca.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_ck_bsca(j).text Then
                            F_ck_bsca(j).checked = True
                        End If
                    Next
                ElseIf wz = "十/个" Then
                    Dim szsecon As Integer = F_ck_sgca.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_ck_sgca(j).text Then
                            F_ck_sgca(j).checked = True
                        End If
                    Next
                ElseIf wz = "百/个" Then
                    Dim szsecon As Integer = F_ck_bgca.length - 1
                    For j = 0 To szsecon
                        If Mid(shuju, i, 1) = F_ck_bgca(j).text Then
                            F_ck_bgca(j).checked = True
                        End If
                    Next
                End If
            Next
        End If
        '获取切换到的TAB的位置
        Dim len As Integer = F_ycft.length - 1
        ' Only the first checked F_ycft entry counts because of Exit For, and its index is stored
        ' 1-based.
        For i = 0 To len
            If F_ycft(i).checked = True Then
                postion = i + 1
                Exit For
            End If
        Next
        '如果有选中的TAB位置
        If postion <> -1 Then
            '根据选择跳转到对应的TAB
            If postion < 3 Or postion = 5 Or postion = 8 Then
                ' Positions map to tab indexes as follows: 1, 2, 5 and 8 open tab 1; 3 and 12 open
                ' tab 9; 4 and 13 open tab 10; 6, 7 and 9 open tab 4; 10 opens tab 11; 11 opens
                ' tab 5. Any position above 13 leaves the current tab unchanged.
                Tab_3xfilter.SelectTab(1)
            ElseIf postion = 3 Or postion = 12 Then
                Tab_3xfilter.SelectTab(9)
            ElseIf postion = 4 Or postion = 13 Then
                Tab_3xfilter.SelectTab(10)
            ElseIf (postion > 5 And postion < 8) Or postion = 9 Then
                Tab_3xfilter.SelectTab(4)
            ElseIf postion = 10 Then
                Tab_3xfilter.SelectTab(11)
            ElseIf postion = 11 Then
                Tab_3xfilter.SelectTab(5)
            End If
        Else
            '如果没有选中到具体的TAB位置
        End If
    End Sub

End Class
