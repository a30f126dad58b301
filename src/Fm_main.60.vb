' Part of the main form that turns predicted values into filter conditions for five-position
' number combinations. S_YC_5X finds the row of Dgw_d for the issue chosen in Cmb_q and builds a
' seed string from earlier rows. It passes that seed to Fm_data for twelve results, puts the first
' four into the F_5xyc_lb labels and P5xyc, and sets the remaining labels to a fixed text.
' S_5x_SetYcFilter reads Label312 to Label338 wherever their check boxes are ticked, adds rows to
' the filter grids or ticks kill and dan boxes, then enables the row-count boxes and switches the
' filter tab.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Source labels for S_5x_SetYcFilter; each one's text is applied only while its paired check
    ''' box is ticked.
    ''' </summary>
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label338 As System.Windows.Forms.Label

    ''' <summary>
    ''' Each add is followed by a call to KFun.S_Delrepeat_dgw on the same grid; the new row's first
    ''' cell is the grid's row count before the add, plus one.
    ''' </summary>
    Private Sub S_5x_SetYcFilter()
        Dim I, J As Integer
        ' If no F_5xyc_fter box is checked, IA stays 0 and tab 5 is selected.
        Dim IA As Integer = 0
        Dim V1 As String
        Dim V2 As String
        '第3位，奇偶
        If CheckBox681.Checked = True Then
            ' Only the first two characters are used, so label text "13" gives the pattern
            ' "1***3".
            V1 = Mid(Label312.Text, 1, 1)
            V2 = Mid(Label312.Text, 2, 1)
            Dgw_5x_xt.Rows.Add(Dgw_5x_xt.Rows.Count + 1, "奇偶", V1 & "***" & V2, "01", "K")
            KFun.S_Delrepeat_dgw(Dgw_5x_xt)
        End If

        '第4位，质合
        If CheckBox683.Checked = True Then
            V1 = Mid(Label314.Text, 1, 1)
            V2 = Mid(Label314.Text, 2, 1)
            Dgw_5x_xt.Rows.Add(Dgw_5x_xt.Rows.Count + 1, "质合", V1 & "***" & V2, "01", "K")
            KFun.S_Delrepeat_dgw(Dgw_5x_xt)
        End If
        '第5位，大小
        If CheckBox685.Checked = True Then
            V1 = Mid(Label316.Text, 1, 1)
            V2 = Mid(Label316.Text, 2, 1)
            Dgw_5x_xt.Rows.Add(Dgw_5x_xt.Rows.Count + 1, "大小", V1 & "***" & V2, "01", "K")
            KFun.S_Delrepeat_dgw(Dgw_5x_xt)
        End If
        '第6位，012
        If CheckBox687.Checked = True Then
            V1 = Mid(Label318.Text, 1, 1)
            V2 = Mid(Label318.Text, 2, 1)
            Dgw_5x_xt.Rows.Add(Dgw_5x_xt.Rows.Count + 1, "012", V1 & "***" & V2, "01", "K")
            KFun.S_Delrepeat_dgw(Dgw_5x_xt)
        End If


        '【杀码】
        '第1位,杀码
        If CheckBox689.Checked = True Then
            For I = 0 To F_5x_allkill.length - 1
                ' The whole label text must equal a check box caption; matching boxes are ticked
                ' and no box is ever unticked here.
                If Label320.Text = F_5x_allkill(I).text Then
                    F_5x_allkill(I).checked = True
                End If
            Next
        End If

        '【胆码】
        '第2位,胆码
        If CheckBox691.Checked = True Then
            For I = 0 To F_5x_alldan.length - 1
                ' Each character is compared on its own, so "37" ticks the boxes captioned "3" and
                ' "7".
                For J = 1 To Label322.Text.Length
                    If Mid(Label322.Text, J, 1) = F_5x_alldan(I).text Then
                        F_5x_alldan(I).checked = True
                    End If
                Next
            Next
        End If


        '【直接总和】
        If CheckBox693.Checked = True Then
            ' The same label text fills both value columns of the sum row.
            Dgw_5xhe.Rows.Add(Dgw_5xhe.Rows.Count + 1, "合", "1+2+3+4+5", Label324.Text, Label324.Text, "D")
            KFun.S_Delrepeat_dgw(Dgw_5xhe)
        End If

        If CheckBox695.Checked = True Then
            ' Dgw_5x_spec rows carry one column fewer than Dgw_5xhe rows.
            Dgw_5x_spec.Rows.Add(Dgw_5x_spec.Rows.Count + 1, "五星跨", Label326.Text, Label326.Text, "D")
            KFun.S_Delrepeat_dgw(Dgw_5x_spec)
        End If
        '【组三跨】
        If CheckBox697.Checked = True Then
            '处理和值
            Dgw_5xhe.Rows.Add(Dgw_5xhe.Rows.Count + 1, "合", "2+3+4", Label328.Text, Label328.Text, "D")
            KFun.S_Delrepeat_dgw(Dgw_5xhe)
        End If
        If CheckBox699.Checked = True Then
            '处理跨
            Dgw_5x_spec.Rows.Add(Dgw_5x_spec.Rows.Count + 1, "中三跨", Label330.Text, Label330.Text, "D")
            KFun.S_Delrepeat_dgw(Dgw_5x_spec)
        End If

        If CheckBox714.Checked = True Then
            ' The text is read in three-character groups: characters 1, 4, 7, 10 go to X(0..3) and
            ' characters 2, 5, 8, 11 go to X(4..7); for example "12 34 56 78" gives 1,3,5,7 and
            ' 2,4,6,8. This holds for up to four groups.
            Dim X(7) As String
            Dim P As Integer = 0
            For I = 1 To Label338.Text.Length Step 3
                P = P + 1
                X(P - 1) = Mid(Label338.Text, I, 1)
            Next
            P = 0
            For I = 2 To Label338.Text.Length Step 3
                P = P + 1
                X(P + 3) = Mid(Label338.Text, I, 1)
            Next

            ' Each pair is added in both orders, with the first digit in position one and the
            ' second in position five, then swapped.
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(0), "*", "*", "*", X(4), "01", "K")
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(4), "*", "*", "*", X(0), "01", "K")

            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(1), "*", "*", "*", X(5), "01", "K")
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(5), "*", "*", "*", X(1), "01", "K")

            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(2), "*", "*", "*", X(6), "01", "K")
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(6), "*", "*", "*", X(2), "01", "K")

            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(3), "*", "*", "*", X(7), "01", "K")
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X(7), "*", "*", "*", X(3), "01", "K")

            KFun.S_Delrepeat_dgw(Dgw_5x_duangw)
        End If

        '【趋势判断】
        If CheckBox701.Checked = True Then
            ' The text is cut into five five-character pieces starting at 1, 7, 13, 19 and 25, so
            ' one separator character is skipped between pieces.
            Dim X1 As String = Mid(Label332.Text, 1, 5)
            Dim X2 As String = Mid(Label332.Text, 7, 5)
            Dim X3 As String = Mid(Label332.Text, 13, 5)
            Dim X4 As String = Mid(Label332.Text, 19, 5)
            Dim X5 As String = Mid(Label332.Text, 25, 5)
            Dgw_5x_duangw.Rows.Add(Dgw_5x_duangw.RowCount + 1, X1, X2, X3, X4, X5, "01234", "K")
            KFun.S_Delrepeat_dgw(Dgw_5x_duangw)
        End If

        '打开复选框，默认保留所有的
        '重新处理，复选框，应保留是否第1个，所有默认保留
        For I = 0 To F_5xdgw.length - 1
            ' The grid and its row-count box share an index; a grid with no rows has its box
            ' disabled and cleared.
            If F_5xdgw(I).rowcount > 0 Then
                F_5xDgwRC(I).enabled = True '先选择，即保留

            Else
                F_5xDgwRC(I).enabled = False
                F_5xDgwRC(I).checked = False
            End If
        Next

        '增加胆码后，重新确定保留哪一个合法性过滤
        For I = 0 To F_5xyc_fter.length - 1
            ' The first checked filter decides the tab.
            If F_5xyc_fter(I).checked = True Then
                IA = I
                Exit For
            End If
        Next

        ' Indices 0–3 go to tab 5, 4–5 to tab 1, 6 and 8 to tab 6, 7 and 9 to tab 15, 10 to tab 3
        ' and 11 to tab 4; any higher index leaves the tab as it is.
        If IA < 4 Then
            Tab_5xfilter.SelectTab(5)
        ElseIf IA = 4 Or IA = 5 Then
            Tab_5xfilter.SelectTab(1)
        ElseIf IA = 6 Or IA = 8 Then
            Tab_5xfilter.SelectTab(6)
        ElseIf IA = 7 Or IA = 9 Then
            Tab_5xfilter.SelectTab(15)
        ElseIf IA = 10 Then
            Tab_5xfilter.SelectTab(3)
        ElseIf IA = 11 Then
            Tab_5xfilter.SelectTab(4)
        End If

    End Sub

    Private Sub S_YC_5X() '此函数使用绝密函数，5.38期，广东11选5
        Dim I As Integer
        Dim J, K As Integer
        Dim P4 As String = "23484697889659743254675268421597528423458791563879113267497465"
        Dim YCZ(11) As String
        ' The search runs bottom-up; if no first cell equals Cmb_q.Text, K ends at -1.
        For K = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(K).Cells(0).Value.ToString = Cmb_q.Text Then
                J = K
                Exit For
            End If
        Next
        ' Only when the matched row has at least three rows above it does P4 become the second
        ' cells of rows K-2, K-3 and K-1, in that order; otherwise the built-in string is kept.
        If K > 2 Then
            P4 = Dgw_d.Rows(K - 2).Cells(1).Value.ToString & Dgw_d.Rows(K - 3).Cells(1).Value.ToString & Dgw_d.Rows(K - 1).Cells(1).Value.ToString '取2，3，5位，期，不是顺序
        End If
        ' For KLOT 0 or 3 the method returns before any label is changed.
        If KLOT = 0 Or KLOT = 3 Then
            Exit Sub
        End If
        '处理和值第1位过滤
        For I = 0 To 3
            YCZ(I) = Fm_data.F_5XT(P4, I)
        Next

        ' The kill result is passed on to the dan, Zuhe and Laji calls, so it must be computed
        ' first.
        YCZ(4) = Fm_data.F_5xKill(P4) '杀码
        YCZ(5) = Fm_data.F_5xDan(P4, YCZ(4)) '胆码

        For I = 6 To 9
            YCZ(I) = Fm_data.F_5xhekua(P4, CStr(I - 6))
        Next
        YCZ(10) = Fm_data.F_5xZuhe(P4, YCZ(4))
        YCZ(11) = Fm_data.F_5xLaji(P4, YCZ(4))

        ' P5xyc is filled from index 1, so YCZ(0) lands in P5xyc(1).
        For I = 0 To 3
            F_5xyc_lb(I).text = YCZ(I)
            P5xyc(I + 1) = YCZ(I) '赋值平台数组
        Next

        ' From index 4 on, every label gets this fixed text instead of a computed value.
        For I = 4 To F_5xyc_lb.Length - 1
            F_5xyc_lb(I).text = "未注册"
        Next

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer components are released only on an explicit dispose; Finally makes sure
            ' the base Dispose still runs if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
