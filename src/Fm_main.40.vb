' Filters the D5x table of five-digit numbers against user-built rules and edits the two rule
' grids that drive such filters. S_cal_5x_freecal evaluates each Dgw_freecal rule on each number's
' digits and counts hits. Depending on CheckBox632, a number whose hit count is rejected is either
' removed or has its column 1 counter raised. The buttons in the first region reset, clear or add
' free-calculation rules. The second region keeps the remainder text boxes in step with the chosen
' divisor, then validates them into a divisor/remainder/mode row in Dgw_yushu.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Math


Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region " 自由计算_第5位 "
    ''' <summary>
    ''' Walks D5x from the last row to the first so that removing row Ii never shifts a row still to
    ''' be visited.
    ''' </summary>
    Private Sub S_cal_5x_freecal()
        If Dgw_freecal.RowCount = 0 Then : Return : End If
        Dim Dcomps As New Data.DataTable
        Dim Calstr, rcstr As String
        Dim Ii, Jj As Integer
        Dim Kk As String
        Dim I5 As Integer
        Dim A5() As Integer
        Dim Rcd, Cnt As Integer
        Dim Ir As String
        Dim C5s, C5f As String
        C5s = ""
        ' C5s gathers the captions of the checked count boxes, giving the set of hit counts that
        ' let a number stay.
        For Ii = 0 To Me.F_5x_freecalrc.length - 1
            If Me.F_5x_freecalrc(Ii).checked = True Then
                C5s = C5s & Me.F_5x_freecalrc(Ii).text
            End If
        Next
        For Ii = D5x.Rows.Count - 1 To 0 Step -1
            ' ReDim zeroes A5 on every row, so A5(0) is always 0 and A5(1..5) receive the five
            ' digits of column 0.
            ReDim A5(5)
            I5 = 0
            Rcd = 0
            For Jj = 1 To 5
                A5(Jj) = Val(Mid(D5x.Rows(Ii).Item(0), Jj, 1))
            Next
            For Cnt = 0 To Dgw_freecal.RowCount - 1
                Calstr = ""
                ' Each rule row holds an expression in cell 1, an operator in cell 2, a digit
                ' reference in cell 3 (only its second character is used) and mode D or K in cell
                ' 4.
                rcstr = Dgw_freecal.Rows(Cnt).Cells(1).Value
                C5f = Dgw_freecal.Rows(Cnt).Cells(2).Value
                Ir = Mid(Dgw_freecal.Rows(Cnt).Cells(3).Value, 2, 1)
                Kk = Dgw_freecal.Rows(Cnt).Cells(4).Value
                Dim Maxj As Integer = rcstr.Length
                Dim Rcdig As String
                ' Replaces each digit character n in the expression with A5(n) and leaves other
                ' characters alone. For example, "1+2" on the number 34567 becomes "3+4", which
                ' DataTable.Compute evaluates to 7.
                For Jj = 1 To Maxj
                    Rcdig = Mid(rcstr, Jj, 1)
                    If Asc(Rcdig) >= 48 And Asc(Rcdig) <= 57 Then
                        Calstr = Calstr & A5(Val(Rcdig)).ToString
                    Else
                        Calstr = Calstr & Rcdig
                    End If
                Next
                ' Mode D counts a hit when the absolute result satisfies the operator against the
                ' referenced digit. With cell 3 "X3" and 34567, the right side is A5(3)=5, so
                ' "3+4" with ">" gives 7 > 5 and a hit.
                If Kk = "D" Then
                    If C5f = "<" Then
                        If Abs(Dcomps.Compute(Calstr, "")) < A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "<=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) <= A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = ">" Then
                        If Abs(Dcomps.Compute(Calstr, "")) > A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = ">=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) >= A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) = A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "<>" Then
                        If Abs(Dcomps.Compute(Calstr, "")) <> A5(Val(Ir)) Then : I5 += 1 : End If
                    End If
                ElseIf Kk = "K" Then
                    If C5f = "<" Then
                        If Abs(Dcomps.Compute(Calstr, "")) >= A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "<=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) > A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = ">" Then
                        If Abs(Dcomps.Compute(Calstr, "")) <= A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = ">=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) < A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "=" Then
                        If Abs(Dcomps.Compute(Calstr, "")) <> A5(Val(Ir)) Then : I5 += 1 : End If
                    ElseIf C5f = "<>" Then
                        If Abs(Dcomps.Compute(Calstr, "")) = A5(Val(Ir)) Then : I5 += 1 : End If
                    End If
                End If
            Next
            ' With no count boxes checked, any hit at all rejects the number.
            If C5s = vbNullString Then
                If I5 > 0 Then
                    ' When CheckBox632 is checked the row is kept and column 1 is incremented
                    ' instead of the row being removed.
                    If CheckBox632.Checked = True Then
                        D5x.Rows.Item(Ii).Item(1) += 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(Ii))
                    End If
                End If
            Else
                ' Otherwise the number is rejected unless its hit count equals one of the single
                ' characters in C5s. A count of ten or more, whose string has two characters, can
                ' never match.
                For Jj = 1 To C5s.Length
                    If I5.ToString = Mid(C5s, Jj, 1) Then : Rcd = 1
                    End If
                Next
                If Rcd = 0 Then
                    If CheckBox632.Checked = True Then
                        D5x.Rows.Item(Ii).Item(1) += 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(Ii))
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Toggles every count box through KFun.S_ComSet_Chk, passing 1 when the caption reads 全 and 0
    ''' when it reads 清, then swaps the caption so repeated clicks alternate.
    ''' </summary>
    Private Sub Btn_cln_calwr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_calwr.Click
        If Btn_cln_cawr.Text = "全" Then
            Call KFun.S_ComSet_Chk(Me.F_5x_freecalrc, 1, 1000, 1000)
            Btn_cln_cawr.Text = "清"
        ElseIf Btn_cln_cawr.Text = "清" Then
            Call KFun.S_ComSet_Chk(Me.F_5x_freecalrc, 0, 1000, 1000)
            Btn_cln_cawr.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Clears the rule-entry controls only: the position boxes, both radio buttons and every combo
    ''' text. The rule grid is left intact.
    ''' </summary>
    Private Sub Btn_freecal_clnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_freecal_clnall.Click
        Call KFun.S_ComSet_Chk(Me.F_5x_freecal_wei, 0, 1000, 1000)
        RadioButton41.Checked = False
        RadioButton42.Checked = False
        Dim Cnt As Integer
        For Cnt = 0 To F_5x_freecal_cmb.length - 1
            F_5x_freecal_cmb(Cnt).text = ""
        Next
    End Sub
    ''' <summary>
    ''' Does the same reset as Btn_freecal_clnall and also empties Dgw_freecal. With no rules left,
    ''' the counting option is disabled and unchecked.
    ''' </summary>
    Private Sub Btutton199_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button199.Click
        Call KFun.S_ComSet_Chk(Me.F_5x_freecal_wei, 0, 1000, 1000)
        RadioButton41.Checked = False
        RadioButton42.Checked = False
        Dim Cnt As Integer
        For Cnt = 0 To F_5x_freecal_cmb.length - 1
            F_5x_freecal_cmb(Cnt).text = ""
        Next
        Dgw_freecal.RowCount = 0
        CheckBox632.Enabled = False
        CheckBox632.Checked = False
    End Sub
    ''' <summary>
    ''' After S_result_del_dgw removes rows from the rule grid, CheckBox632 stays usable only while
    ''' at least one rule remains.
    ''' </summary>
    Private Sub Btutton148_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button148.Click
        Call S_result_del_dgw(1, Dgw_freecal)
        If Me.Dgw_freecal.RowCount > 0 Then
            CheckBox632.Enabled = True
        Else
            CheckBox632.Enabled = False
            CheckBox632.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Add and replace share S_add_5x_freecal and differ only in the 0 or 1 flag passed.
    ''' </summary>
    Private Sub Btn_freecal_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_freecal_add.Click
        Call S_add_5x_freecal(0)
    End Sub
    Private Sub Btn_freecal_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_freecal_release.Click
        Call S_add_5x_freecal(1)
    End Sub
#End Region

#Region " 第五位除数余数方法 "
    ''' <summary>
    ''' Each of these helpers builds a fresh control array on every call. Callers such as
    ''' F_5x_ysb_yu(I) therefore index a new array through late binding each time.
    ''' </summary>
    Private Function F_5x_ysb_cu()
        Dim Rds(2) As RadioButton
        Rds(0) = Rad_cu2
        Rds(1) = Rad_cu3
        Rds(2) = Rad_cu4
        Return Rds
    End Function
    Private Function F_5x_ysb_yu()
        Dim Tbx(3) As TextBox
        Tbx(0) = Tbx_yushu0
        Tbx(1) = Tbx_yushu1
        Tbx(2) = Tbx_yushu2
        Tbx(3) = Tbx_yushu3
        Return Tbx
    End Function
    Private Function F_5x_ysb_rc()
        Dim Tbx(4) As CheckBox
        Tbx(0) = Chk_ywr0
        Tbx(1) = Chk_ywr1
        Tbx(2) = Chk_ywr2
        Tbx(3) = Chk_ywr3
        Tbx(4) = Chk_ywr4
        Return Tbx
    End Function
    Private Sub Rad_cu2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_cu2.CheckedChanged
        Call S_sel_5x_ysb()
    End Sub
    Private Sub Rad_cu3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_cu3.CheckedChanged
        Call S_sel_5x_ysb()
    End Sub
    Private Sub Rad_cu4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_cu4.CheckedChanged
        Call S_sel_5x_ysb()
    End Sub
    ''' <summary>
    ''' Enables as many remainder boxes as the chosen divisor: two for Rad_cu2, three for Rad_cu3,
    ''' four for Rad_cu4. It clears and disables the rest, and S_add_5x_ysb depends on this.
    ''' </summary>
    Private Sub S_sel_5x_ysb()
        Dim I As Integer
        If Rad_cu2.Checked = True Then
            For I = 0 To 1
                F_5x_ysb_yu(I).enabled = True
            Next
            For I = 2 To 3
                F_5x_ysb_yu(I).enabled = False
                F_5x_ysb_yu(I).text = ""
            Next
        ElseIf Rad_cu3.Checked = True Then
            For I = 0 To 2
                F_5x_ysb_yu(I).enabled = True
            Next
            F_5x_ysb_yu(3).text = ""
            F_5x_ysb_yu(3).enabled = False
        ElseIf Rad_cu4.Checked = True Then
            For I = 0 To 3
                F_5x_ysb_yu(I).enabled = True
            Next
        Else
            For I = 0 To 3
                F_5x_ysb_yu(I).enabled = False
                F_5x_ysb_yu(I).text = ""
            Next
        End If
    End Sub
    Private Sub S_add_5x_ysb(ByVal s As Integer)
        Dim Yushu, Yuji, Lbri As String
        Dim I, ECnt As Integer
        Yushu = "" : Yuji = "" : Lbri = ""
        ECnt = 0
        ' The divisor comes from the checked radio button's caption, not from its index.
        For I = 0 To 2
            If F_5x_ysb_cu(I).checked = True Then
                Yushu = F_5x_ysb_cu(I).text
                Exit For
            End If
        Next
        If Yushu = "" Then
            KFun.S_MsgA("必须选择一个除数!")
            Exit Sub
        End If
        ' Because the enabled box count equals the divisor, an empty count equal to the divisor
        ' text means every enabled box is blank.
        For I = 0 To F_5x_ysb_yu.length - 1
            If F_5x_ysb_yu(I).Enabled = True Then
                If F_5x_ysb_yu(I).text = "" Then ECnt += 1
            End If
        Next
        If ECnt.ToString = Yushu Then
            KFun.S_MsgA("必须至少录入一个相应除数的余数个数!")
            Exit Sub
        End If
        ' Blank boxes, and boxes whose first character is not a digit, become "*". Only the first
        ' character is tested.
        For I = 0 To F_5x_ysb_yu.length - 1
            If F_5x_ysb_yu(I).Enabled = True Then
                If F_5x_ysb_yu(I).text = "" Then
                    F_5x_ysb_yu(I).text = "*"
                Else
                    If Asc(F_5x_ysb_yu(I).text) < 48 Or Asc(F_5x_ysb_yu(I).text) > 57 Then
                        F_5x_ysb_yu(I).text = "*"
                    End If
                End If
            End If
        Next
        ' Yuji concatenates the enabled boxes in order; with divisor 3 and boxes "2", "" and "x"
        ' it becomes "2**".
        For I = 0 To F_5x_ysb_yu.length - 1
            If F_5x_ysb_yu(I).Enabled = True Then
                Yuji = Yuji & F_5x_ysb_yu(I).text
            End If
        Next
        ECnt = 0
        For I = 1 To Yuji.Length
            If Mid(Yuji, I, 1) = "*" Then : ECnt += 1 : End If
        Next
        ' Rejects a setting in which every character of Yuji is a "*".
        If ECnt = Yuji.Length Then
            KFun.S_MsgA("不能全为‘*’," & vbCrLf & "必须至少录入一个有效的相应除数的余数个数!")
            Exit Sub
        End If
        If Rad_yushu_kinda.Checked = False And Rad_yushu_kindb.Checked = False Then
            KFun.S_MsgA("请选择一个过滤方式!")
            Exit Sub
        Else
            If Rad_yushu_kinda.Checked = True Then
                Lbri = "D"
            ElseIf Rad_yushu_kindb.Checked = True Then
                Lbri = "K"
            End If
        End If
        ' Mode 0 appends a row unless an existing row's cells from column 1 onward concatenate to
        ' the same text as the new row. In the example that text is "32**D" for divisor 3 and
        ' filter mode D. Column 0 holds a running sequence number.
        If s = 0 Then
            Dim behstr As String = ""
            If Dgw_yushu.RowCount > 0 Then
                For I = Dgw_yushu.RowCount - 1 To 0 Step -1
                    behstr = ""
                    For J As Integer = 1 To Dgw_yushu.ColumnCount - 1
                        behstr = behstr & Dgw_yushu.Rows(I).Cells(J).Value
                    Next
                    If behstr = Yushu & Yuji & Lbri Then
                        KFun.S_MsgA("已有相同设置,无需重复添加!")
                        Exit Sub
                    End If
                Next
            End If
            Dgw_yushu.Rows.Add(Dgw_yushu.Rows.Count + 1, Yushu, Yuji, Lbri)
        ElseIf s = 1 Then
            If Dgw_yushu.RowCount = 0 Then
                KFun.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!")
                Exit Sub
            End If
            Dim IsR As Integer = -1
            For I = 0 To Dgw_yushu.RowCount - 1
                If Dgw_yushu.Rows(I).Selected = True Then
                    IsR = I
                    Exit For
                End If
            Next
            If IsR = -1 Then
                KFun.S_MsgA("请选择一个需要替换的行!")
                Exit Sub
            End If
            Dgw_yushu.Rows(IsR).Cells(1).Value = Yushu
            Dgw_yushu.Rows(IsR).Cells(2).Value = Yuji
            Dgw_yushu.Rows(IsR).Cells(3).Value = Lbri
        End If
        ' Whichever mode ran, repeated rows are passed to KFun.S_Delrepeat_dgw. CheckBox622 is
        ' then enabled only while Dgw_yushu has rows.
        KFun.S_Delrepeat_dgw(Dgw_yushu)
        If Me.Dgw_yushu.RowCount > 0 Then
            CheckBox622.Enabled = True
        Else
            CheckBox622.Enabled = False
            CheckBox622.Checked = False
        End If
    End Sub

#End Region

End Class
