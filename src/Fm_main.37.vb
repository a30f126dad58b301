' Builds and applies five-position pattern filters for the form. Handlers collect a pattern type,
' a per-position code, a set of allowed match counts and a K or D mode, then store them as rows of
' Dgw_5x_xt. S_cal_5x_xt reads those rows and the checked F_5x_xt_rc boxes, then scores every row
' of D5x against them. It either deletes failing D5x rows or increments their column 1 when
' CheckBox608 is checked. CheckBox608 is kept enabled only while Dgw_5x_xt holds rows, so marking
' is offered only when rules exist.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

#Region "五项形态"
    ''' <summary>
    ''' Returns a fresh array of the five count checkboxes on each call, typed as Object, so callers
    ''' such as S_cal_5x_xt index and take Length late-bound.
    ''' </summary>
    Private Function F_5x_xt_rc()
        Dim i(4) As CheckBox
        i(0) = Chk_xtwr0
        i(1) = Chk_xtwr1
        i(2) = Chk_xtwr2
        i(3) = Chk_xtwr3
        i(4) = Chk_xtwr4
        Return i
    End Function
    Private Sub Button202_Click(sender As Object, e As EventArgs) Handles Button202.Click
        Call S_cln_xt_kind(1)
    End Sub
    Private Sub Button203_Click(sender As Object, e As EventArgs) Handles Button203.Click
        ' A type other than "*" is required before S_5x_xt_last runs with it.
        If Cmb_weixt.Text = Nothing Or Cmb_weixt.Text = "*" Then
            KFun.S_MsgA("请先选择一个形态类型!")
            Exit Sub
        End If
        Call S_5x_xt_last(Cmb_weixt.Text)
    End Sub
    Private Sub Button340_Click(sender As Object, e As EventArgs) Handles Button340.Click
        Call S_5x_xt_qx(0)
    End Sub
    Private Sub Button341_Click(sender As Object, e As EventArgs) Handles Button341.Click
        Call S_5x_xt_qx(1)
    End Sub
    Private Sub Button342_Click(sender As Object, e As EventArgs) Handles Button342.Click
        Call S_5x_xt_qx(2)
    End Sub
    Private Sub Chk_xt_ccln_Click(sender As Object, e As EventArgs) Handles Chk_xt_ccln.Click
        ' The caption holds the toggle state: the set call with 1 runs while it reads "全", the
        ' call with 0 while it reads "清", and each branch flips the caption and exits so only one
        ' branch runs per click.
        If Chk_xt_ccln.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_xt_gonum, 1, 1000, 1000)
            Chk_xt_ccln.Text = "清"
            Exit Sub
        End If
        If Chk_xt_ccln.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_xt_gonum, 0, 1000, 1000)
            Chk_xt_ccln.Text = "全"
            Exit Sub
        End If
    End Sub
    Private Sub Btn_cln_xtwr_Click(sender As Object, e As EventArgs) Handles Btn_cln_xtwr.Click
        If Btn_cln_xtwr.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_xt_rc, 1, 1000, 1000)
            Btn_cln_xtwr.Text = "清"
            Exit Sub
        End If
        If Btn_cln_xtwr.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_xt_rc, 0, 1000, 1000)
            Btn_cln_xtwr.Text = "全"
            Exit Sub
        End If
    End Sub
    Private Sub btn_cln_weixt_Click(sender As Object, e As EventArgs) Handles btn_cln_weixt.Click
        ' Resets the selectors, checkboxes and mode radios but keeps the stored rule rows, unlike
        ' Button195, which also empties the grid.
        Call S_cln_xt_kind(10)
        KFun.S_ComSet_Chk(F_5x_xt_gonum, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_5x_xt_rc, 0, 1000, 1000)
        RadioButton49.Checked = False
        RadioButton50.Checked = False
    End Sub
    Private Sub Button195_Click(sender As Object, e As EventArgs) Handles Button195.Click
        Call S_cln_xt_kind(10)
        KFun.S_ComSet_Chk(F_5x_xt_gonum, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_5x_xt_rc, 0, 1000, 1000)
        Dgw_5x_xt.RowCount = 0
        CheckBox608.Enabled = False
        CheckBox608.Checked = False
    End Sub
    Private Sub Button144_Click(sender As Object, e As EventArgs) Handles Button144.Click
        Call S_result_del_dgw(1, Dgw_5x_xt)
        ' Re-syncs CheckBox608 after the delete, so it cannot stay checked with an empty rule
        ' grid.
        If Dgw_5x_xt.RowCount > 0 Then
            CheckBox608.Enabled = True
        Else
            CheckBox608.Enabled = False
            CheckBox608.Checked = False
        End If
    End Sub
    Private Sub btn_add_weixt_Click(sender As Object, e As EventArgs) Handles btn_add_weixt.Click
        S_5x_xt_add(0)
    End Sub
    Private Sub btn_release_weixt_Click(sender As Object, e As EventArgs) Handles btn_release_weixt.Click
        Call S_5x_xt_add(1)
    End Sub
    Private Sub Cmb_weixt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_weixt.SelectedIndexChanged
        Call S_5x_xt_additem()
    End Sub
    ''' <summary>
    ''' With s = 1, only positions 1 and up are reset and element 0 keeps its type; any other value
    ''' also resets element 0.
    ''' </summary>
    Private Sub S_cln_xt_kind(Optional ByVal s As Integer = 10)
        Dim i As Integer
        If s = 1 Then
            For i = 1 To F_5x_xt_kind.length - 1
                F_5x_xt_kind(i).text = "*"
            Next
            Exit Sub
        End If
        For i = 0 To F_5x_xt_kind.length - 1
            F_5x_xt_kind(i).text = "*"
        Next
    End Sub
    Private Sub S_5x_xt_additem()
        Dim i As Integer
        ' Each position list is rebuilt from the type shown in element 0, always starting with
        ' "*"; an unrecognised type leaves only "*".
        For i = 1 To F_5x_xt_kind.length - 1
            F_5x_xt_kind(i).items.clear()
            F_5x_xt_kind(i).items.add("*")
            If F_5x_xt_kind(0).text = "大小" Then
                F_5x_xt_kind(i).items.add("大")
                F_5x_xt_kind(i).items.add("小")
            ElseIf F_5x_xt_kind(0).text = "奇偶" Then
                F_5x_xt_kind(i).items.add("奇")
                F_5x_xt_kind(i).items.add("偶")
            ElseIf F_5x_xt_kind(0).text = "质合" Then
                F_5x_xt_kind(i).items.add("质")
                F_5x_xt_kind(i).items.add("合")
            ElseIf F_5x_xt_kind(0).text = "012" Then
                F_5x_xt_kind(i).items.add("0")
                F_5x_xt_kind(i).items.add("1")
                F_5x_xt_kind(i).items.add("2")
            End If
        Next
    End Sub
    Private Sub S_5x_xt_add(ByVal s As Integer)
        If Cmb_weixt.Text = Nothing Then KFun.S_MsgA("必须选择一个类型!") : Cmb_weixt.Focus() : Exit Sub
        Dim i, j As Integer, k1 = 0, k2 = 0
        Dim sxt As String = "", syc As String = "", sedittype As String = ""
        ' Positions 1 to 5 are read, so F_5x_xt_kind needs at least six elements; a rule whose
        ' positions are all "*" or empty is rejected.
        For i = 1 To 5
            If F_5x_xt_kind(i).text = "*" Or F_5x_xt_kind(i).text = Nothing Then k1 = k1 + 1
        Next i
        If k1 = 5 Then KFun.S_MsgA("不能所有位的值都为‘*’或者都未设置!") : Cmb_xt_w1.Focus() : Exit Sub
        ' Encodes each position as one character: 大, 质, 奇 and "1" give "1"; 小, 合, 偶 and "0" give
        ' "0"; "*" or empty gives "*"; anything else, such as "2" under 012, gives "2". For
        ' example, 奇 * 偶 * * becomes "1*0**".
        For i = 1 To 5
            If F_5x_xt_kind(i).text = "大" Or F_5x_xt_kind(i).text = "质" Or F_5x_xt_kind(i).text = "奇" Or F_5x_xt_kind(i).text = "1" Then
                sxt = sxt + "1"
            ElseIf F_5x_xt_kind(i).text = "小" Or F_5x_xt_kind(i).text = "合" Or F_5x_xt_kind(i).text = "偶" Or F_5x_xt_kind(i).text = "0" Then
                sxt = sxt + "0"
            ElseIf F_5x_xt_kind(i).text = "*" Or F_5x_xt_kind(i).text = Nothing Then
                sxt = sxt + "*"
            Else
                sxt = sxt + "2"
            End If
        Next
        ' syc concatenates the captions of the checked count boxes, so its characters are the
        ' accepted match counts.
        For i = 0 To F_5x_xt_gonum.length - 1
            If F_5x_xt_gonum(i).checked = True Then
                k2 = k2 + 1
                syc = syc + F_5x_xt_gonum(i).Text
            End If
        Next
        If k2 = 0 Then KFun.S_MsgA("请至少选择一个‘可同出位’!") : Chk_xt_c0.Focus() : Exit Sub
        If RadioButton49.Checked = False And RadioButton50.Checked = False Then KFun.S_MsgA("请选择一种过滤方式！") : Exit Sub
        ' RadioButton49 gives mode "K"; otherwise RadioButton50 is the one checked and the mode is
        ' "D".
        If RadioButton49.Checked = True Then sedittype = "K" Else sedittype = "D"
        If s = 0 Then
            Dim ss As String = ""
            If Dgw_5x_xt.RowCount > 0 Then
                For i = Dgw_5x_xt.RowCount - 1 To 0 Step -1
                    ss = ""
                    ' Duplicates are found by concatenating cells 1 to the last column and
                    ' comparing with the new values joined the same way, so column 0, the serial
                    ' number, is skipped.
                    For j = 1 To Dgw_5x_xt.ColumnCount - 1
                        ss = ss + Dgw_5x_xt.Rows(i).Cells(j).Value
                    Next
                    If ss = Cmb_weixt.Text + sxt + syc + sedittype Then KFun.S_MsgA("已有相同设置,无需重复添加!") : Exit Sub
                Next
            End If
            ' The first cell is a 1-based serial taken from the row count before the add.
            Dgw_5x_xt.Rows.Add((Dgw_5x_xt.Rows.Count() + 1), Cmb_weixt.Text, sxt, syc, sedittype)
        ElseIf s = 1 Then
            If Dgw_5x_xt.RowCount = 0 Then KFun.S_MsgA("目前还没有数据行需要替换!" + vbCrLf + "请先使用添加方法!") : Exit Sub
            Dim IX = -1
            ' Replace mode overwrites only the first selected row; the serial in column 0 is left
            ' as it was.
            For i = 0 To Dgw_5x_xt.RowCount - 1
                If Dgw_5x_xt.Rows(i).Selected = True Then IX = i : Exit For
            Next
            If IX = -1 Then KFun.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            Dgw_5x_xt.Rows(IX).Cells(1).Value = Cmb_weixt.Text
            Dgw_5x_xt.Rows(IX).Cells(2).Value = sxt
            Dgw_5x_xt.Rows(IX).Cells(3).Value = syc
            Dgw_5x_xt.Rows(IX).Cells(4).Value = sedittype
        End If
        KFun.S_Delrepeat_dgw(Dgw_5x_xt)
        If Dgw_5x_xt.RowCount > 0 Then
            CheckBox608.Enabled = True
        Else
            CheckBox608.Enabled = False
            CheckBox608.Checked = False
        End If
    End Sub
    Private Sub S_cal_5x_xt()
        If Dgw_5x_xt.RowCount = 0 Then Exit Sub
        Dim i, j, k, s As Integer
        Dim xz As String = "", sbh As String = "", sqt As String = ""
        Dim sbh_o As String = ""
        Dim sq_o As String = "", sotdw1 As String = ""

        ' xz collects the captions of the checked count boxes; when it is empty, any violated rule
        ' fails a row.
        For i = 0 To F_5x_xt_rc.length - 1
            If F_5x_xt_rc(i).checked = True Then xz = xz + F_5x_xt_rc(i).Text
        Next
        Dim kind(3) As String
        kind(0) = "奇偶"
        kind(1) = "大小"
        kind(2) = "质合"
        kind(3) = "012"
        ' Walks D5x from the last row down, so removing row i never shifts rows still to be
        ' visited.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim cx As Integer = 0
            Dim kk As Integer = 0
            sbh = D5x.Rows(i)(0)
            sqt = ""
            sbh_o = ""
            sq_o = ""
            sotdw1 = ""
            ' Builds four codes per digit string, each indexed like the kind array: parity, big
            ' (above 4) as 1, KFun.F_zh_int, and digit Mod 3. For "38215" these give "10011",
            ' "01001", the F_zh_int codes and "02212".
            For j = 1 To sbh.Length
                Dim sz As Integer = CInt(Val(Mid(sbh, j, 1)))
                sqt = sqt + (sz Mod 2).ToString
                If sz > 4 Then
                    sbh_o = sbh_o + "1"
                Else
                    sbh_o = sbh_o + "0"
                End If
                sq_o = sq_o + KFun.F_zh_int(sz).ToString
                sotdw1 = sotdw1 + (sz Mod 3).ToString
            Next
            Dim slist(3) As String
            slist(0) = sqt
            slist(1) = sbh_o
            slist(2) = sq_o
            slist(3) = sotdw1
            For k = 0 To Dgw_5x_xt.RowCount - 1
                Dim sxt1 As String = "", syc As String = "", sdw As String = "", sedit As String = ""
                Dim tj As Integer = 0
                Dim xs As Integer = 0
                ' Local names are shifted: syc here holds the pattern from cell 2 and sdw holds
                ' the accepted counts from cell 3.
                sxt1 = Dgw_5x_xt.Rows(k).Cells(1).Value
                syc = Dgw_5x_xt.Rows(k).Cells(2).Value
                sdw = Dgw_5x_xt.Rows(k).Cells(3).Value
                sedit = Dgw_5x_xt.Rows(k).Cells(4).Value
                For s = 0 To 3
                    If sxt1 = kind(s) Then
                        ' xs counts the non-"*" positions whose code equals the number's code.
                        ' Rule 奇偶 "1*0**" against "10011" matches positions 1 and 3, so xs = 2.
                        For j = 1 To syc.Length
                            If Mid(syc, j, 1) <> "*" And Mid(syc, j, 1) = Mid(slist(s), j, 1) Then xs = xs + 1
                        Next
                    End If
                Next
                ' tj becomes 1 when xs equals any single digit in the count string; with counts
                ' "01" and xs = 2, tj stays 0.
                For j = 1 To sdw.Length
                    If xs = Val(Mid(sdw, j, 1)) Then
                        tj = 1
                    End If
                Next
                ' cx counts violated rules: a D rule is violated when the count matched, and a K
                ' rule when it did not. The example above, under D, adds nothing.
                If sedit = "D" Then
                    If tj > 0 Then
                        cx = cx + 1
                    End If
                ElseIf sedit = "K" Then
                    If tj = 0 Then
                        cx = cx + 1
                    End If
                End If
            Next
            ' Without count boxes checked, one violation fails the row; marking adds 1 to column 1
            ' instead of removing the row.
            If xz = Nothing Then
                If cx > 0 Then
                    If CheckBox608.Checked Then
                        D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            Else
                ' With count boxes checked, the row passes only if cx, as text, equals one checked
                ' caption; a cx of 10 or more matches none.
                For s = 1 To xz.Length
                    If cx.ToString = Mid(xz, s, 1) Then kk = 1
                Next
                If kk = 0 Then
                    If CheckBox608.Checked Then
                        D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                    Else
                        D5x.Rows.Remove(D5x.Rows(i))
                    End If
                End If
            End If
        Next
    End Sub
#End Region
End Class
