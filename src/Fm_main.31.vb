' Handles one part of the main form's filtering: checkbox picks, imported grids and highlighted
' buttons become conditions that remove, count or add rows in the shared table D2xzi or in the
' grid Dgw_2xcuwei. S_cal_2x_zux2m reads the checked boxes of F_2x_zux2m and removes or tallies
' rows whose first two characters match, in either order. S_cal_2x_jj applies three grids to the
' same table in a set order: delete, then keep, then merge. The array-builder functions return
' controls in a fixed order, and the position in that order carries meaning for the code that
' walks them by index. S_add_2xcuwei checks the form's selections, then adds them to Dgw_2xcuwei
' as a new condition row or writes them over the selected row.
Imports System.Data.OleDb
Imports System.Math
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The nine handlers up to CheckBox593 all pass the F_2x_hckj_jw group and CheckBox587 to
    ''' S_ComSet_ChkRC, so a change to any one box runs the same routine on the whole group, not on
    ''' the sender.
    ''' </summary>
    Private Sub CheckBox591_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox591.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox590_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox590.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox589_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox589.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox588_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox588.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox592_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox592.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox594_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox594.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox596_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox596.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox595_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox595.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    Private Sub CheckBox593_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox593.CheckedChanged
        S_ComSet_ChkRC(F_2x_hckj_jw(), CheckBox587)
    End Sub

    ''' <summary>
    ''' Runs S_ComSet_Chk with mode 0 on four groups and sets each group's button caption back to
    ''' "全", so every caption is reset in the same click as its group.
    ''' </summary>
    Private Sub Button288_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button288.Click
        S_ComSet_Chk(F_2x_hckj_he, 0, 1000, 1000)
        Button88.Text = "全"
        S_ComSet_Chk(F_2x_hckj_hew, 0, 1000, 1000)
        Button89.Text = "全"
        S_ComSet_Chk(F_2x_hckj_kuad, 0, 1000, 1000)
        Button96.Text = "全"
        S_ComSet_Chk(F_2x_hckj_jw, 0, 1000, 1000)
        Button93.Text = "全"
    End Sub
    ''' <summary>
    ''' Returns a new array on each call holding the 55 boxes in a fixed order, which S_cal_2x_zux2m
    ''' walks by index. With no As clause the return type is Object, so callers index it late-bound,
    ''' as in F_2x_zux2m()(bb).checked.
    ''' </summary>
    Private Function F_2x_zux2m()
        Dim ary(54) As CheckBox
        ary(0) = CheckBox721
        ary(1) = CheckBox754
        ary(2) = CheckBox746
        ary(3) = CheckBox756
        ary(4) = CheckBox760

        ary(5) = CheckBox730
        ary(6) = CheckBox728
        ary(7) = CheckBox742
        ary(8) = CheckBox758
        ary(9) = CheckBox750

        ary(10) = CheckBox744
        ary(11) = CheckBox732
        ary(12) = CheckBox724
        ary(13) = CheckBox736
        ary(14) = CheckBox752

        ary(15) = CheckBox738
        ary(16) = CheckBox734
        ary(17) = CheckBox723
        ary(18) = CheckBox748
        ary(19) = CheckBox726

        ary(20) = CheckBox740
        ary(21) = CheckBox757
        ary(22) = CheckBox759
        ary(23) = CheckBox770
        ary(24) = CheckBox761

        ary(25) = CheckBox769
        ary(26) = CheckBox749
        ary(27) = CheckBox763
        ary(28) = CheckBox751
        ary(29) = CheckBox753

        ary(30) = CheckBox774
        ary(31) = CheckBox768
        ary(32) = CheckBox764
        ary(33) = CheckBox773
        ary(34) = CheckBox765

        ary(35) = CheckBox775
        ary(36) = CheckBox772
        ary(37) = CheckBox771
        ary(38) = CheckBox767
        ary(39) = CheckBox747

        ary(40) = CheckBox755
        ary(41) = CheckBox762
        ary(42) = CheckBox766
        ary(43) = CheckBox725
        ary(44) = CheckBox733

        ary(45) = CheckBox729
        ary(46) = CheckBox737
        ary(47) = CheckBox735
        ary(48) = CheckBox741
        ary(49) = CheckBox745

        ary(50) = CheckBox722
        ary(51) = CheckBox731
        ary(52) = CheckBox739
        ary(53) = CheckBox727
        ary(54) = CheckBox743

        Return ary
    End Function
    ''' <summary>
    ''' The caption also holds the toggle state: under "全" the click runs mode 1 and shows "清",
    ''' under "清" it runs mode 2 and shows "全". Any other caption makes the click do nothing.
    ''' </summary>
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        If Button102.Text = "全" Then
            S_ComSet_Chk(F_2x_zux2m, 1, 1000, 1000)
            Button102.Text = "清"
        ElseIf Button102.Text = "清" Then
            S_ComSet_Chk(F_2x_zux2m, 2, 1000, 1000)
            Button102.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' A row matches when the first two characters of its column-0 value, after dashes are removed,
    ''' equal the text of a checked box, in either order. With CheckBox720 clear the row is removed.
    ''' With it checked, column 1 of the row goes up by 1, once per row however many boxes match.
    ''' </summary>
    Private Sub S_cal_2x_zux2m()
        Dim shu As Collection, ge, gee, shi, zx, xx As String '小心变量与窗体控件同名，这样会输出内部
        Dim bb, cc, dd As Integer
        Dim s As Integer = 0
        bb = 0
        shu = New Collection
        ' Collects the text of every checked box; s counts them.
        For bb = 0 To F_2x_zux2m().length - 1
            If F_2x_zux2m()(bb).checked = True Then
                s += 1
                shu.Add(F_2x_zux2m()(bb).text)
            End If
        Next
        ' With no box checked there is no condition, so the table is left untouched.
        If s = 0 Then Exit Sub
        zx = ""
        xx = ""
        shi = ""
        ' Walking from the last row down means a removal shifts only rows already visited, so bb
        ' still points at the next unvisited row.
        For bb = D2xzi.Rows.Count - 1 To 0 Step -1 ' 从最后一行循环到第一行
            zx = D2xzi.Rows(bb)(0)
            shi = ""
            ' Mid is 1-based. Every character except "-" is copied, e.g. "3-8-1" becomes "381".
            For cc = 1 To zx.Length
                If Mid(zx, cc, 1) <> "-" Then shi = shi & Mid(zx, cc, 1)
            Next
            dd = 0 'dd从0当有命中时，加1
            ' For "381", ge is "38" and gee is "83", so a checked box reading "38" or "83" is a
            ' hit. A value shorter than two characters gives what exists: "5" gives "5" for both.
            ge = Mid(shi, 1, 2) '取得前两码
            gee = Mid(shi, 2, 1) & Mid(shi, 1, 1) '取得前两码的对倒
            ' Collection indexes start at 1, so cc runs from 1 to Count. dd counts hits, but below
            ' only whether it is above 0 matters.
            For cc = 1 To shu.Count
                If (ge = shu(cc) Or gee = shu(cc)) Then dd = dd + 1
            Next
            If dd > 0 Then
                ' CheckBox720 is also passed to S_ComSet_ChkRC for this group. Here it decides
                ' between removing matched rows and counting hits in column 1, which must hold a
                ' value that += 1 can add to.
                If CheckBox720.Checked = False Then
                    D2xzi.Rows.Remove(D2xzi.Rows(bb))
                Else
                    D2xzi.Rows(bb)(1) += 1
                End If
            End If
        Next
    End Sub

    Private Sub CheckBox721_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox721.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox754_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox754.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox746_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox746.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox756_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox756.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox760_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox760.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox730_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox730.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox728_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox728.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox742_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox742.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox758_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox758.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox750_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox750.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox744_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox744.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox732_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox732.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox724_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox724.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox736_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox736.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox752_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox752.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox738_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox738.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox734_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox734.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox723_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox723.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox748_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox748.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox726_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox726.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox740_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox740.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox757_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox757.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox759_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox759.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox770_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox770.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox761_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox761.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox769_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox769.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox749_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox749.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox763_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox763.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox751_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox751.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox753_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox753.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox774_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox774.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox768_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox768.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox764_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox764.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox773_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox773.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox765_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox765.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox775_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox775.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox772_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox772.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox771_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox771.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox767_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox767.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox747_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox747.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox755_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox755.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox762_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox762.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox766_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox766.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox725_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox725.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox733_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox733.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox729_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox729.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox737_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox737.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox735_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox735.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox741_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox741.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox745_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox745.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox722_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox722.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox731_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox731.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox739_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox739.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox727_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox727.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    Private Sub CheckBox743_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox743.CheckedChanged
        S_ComSet_ChkRC(F_2x_zux2m(), CheckBox720)
    End Sub

    ''' <summary>
    ''' Each import button passes its own grid and count label to S_files_import with the same first
    ''' argument 2. S_cal_2x_jj uses these grids as the delete, keep and merge lists.
    ''' </summary>
    Private Sub Button118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button118.Click
        S_files_import(2, Dgw_2xdel, Label111)
    End Sub

    Private Sub Button116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button116.Click
        S_files_import(2, Dgw_2xsv, Label104)
    End Sub

    Private Sub Button114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button114.Click
        S_files_import(2, Dgw_2xmeg, Label101)
    End Sub

    Private Sub Button119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button119.Click
        ' Setting RowCount to 0 empties the grid, which makes S_cal_2x_jj skip that list. The
        ' label is reset to match.
        Dgw_2xdel.RowCount = 0
        Label111.Text = "0"
    End Sub

    Private Sub Button117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button117.Click
        Dgw_2xsv.RowCount = 0
        Label104.Text = "0"
    End Sub

    Private Sub Button115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button115.Click
        Dgw_2xmeg.RowCount = 0
        Label101.Text = "0"
    End Sub
    ''' <summary>
    ''' Each step compares a row's column-0 value, with dashes removed, against cell 1 of each grid
    ''' row. Rows listed in Dgw_2xdel are removed. If Dgw_2xsv has rows, only the rows listed there
    ''' are kept. Finally, values in Dgw_2xmeg that are missing from D2xzi are appended. Because the
    ''' merge runs last, appended values escape the delete and keep steps of this call. An empty
    ''' grid skips its step, and with all three empty nothing runs.
    ''' </summary>
    Private Sub S_cal_2x_jj()
        If Dgw_2xdel.RowCount = 0 And Dgw_2xsv.RowCount = 0 And Dgw_2xmeg.RowCount = 0 Then Exit Sub
        Dim zx, shi, xx As String
        Dim yy, zz As Integer
        zx = ""
        xx = ""
        shi = ""
        If Dgw_2xdel.RowCount > 0 Then
            For yy = D2xzi.Rows.Count - 1 To 0 Step -1 ' 从最后一行循环到第一行
                zx = D2xzi.Rows(yy)(0)
                shi = ""
                For z As Integer = 1 To zx.Length
                    If Mid(zx, z, 1) <> "-" Then shi = shi & Mid(zx, z, 1)
                Next
                Dim Nums As Integer = 0
                For zz = 0 To Dgw_2xdel.RowCount - 1
                    ' resval is read as a String. An empty cell gives Nothing, which VB's = treats
                    ' as equal to "", so it matches a row whose value is made only of dashes.
                    Dim resval As String = Dgw_2xdel.Rows(zz).Cells(1).Value
                    ' Exit For stops at the first hit, so Nums is only 0 or 1 and duplicates in
                    ' the grid change nothing.
                    If shi = resval Then Nums += 1 : Exit For
                Next
                If Nums > 0 Then D2xzi.Rows.Remove(D2xzi.Rows(yy))
            Next
        End If
        If Dgw_2xsv.RowCount > 0 Then
            For yy = D2xzi.Rows.Count - 1 To 0 Step -1 ' 从最后一行循环到第一行
                zx = D2xzi.Rows(yy)(0)
                shi = ""
                For z As Integer = 1 To zx.Length
                    If Mid(zx, z, 1) <> "-" Then shi = shi & Mid(zx, z, 1)
                Next
                Dim Nums As Integer = 0
                For zz = 0 To Dgw_2xsv.RowCount - 1
                    Dim resval As String = Dgw_2xsv.Rows(zz).Cells(1).Value
                    If shi = resval Then Nums += 1 : Exit For
                Next
                ' Unlike the delete step, a row is dropped here when no entry matches, so a
                ' non-empty keep grid acts as a whitelist. For example, a keep list of only "38"
                ' leaves just the rows whose stripped value is "38".
                If Nums = 0 Then D2xzi.Rows.Remove(D2xzi.Rows(yy))
            Next
        End If
        If Dgw_2xmeg.RowCount > 0 Then
            ' Here the outer loop walks the merge list. The inner backward loop only reads D2xzi
            ' and stops at the first matching row.
            For zz = 0 To Dgw_2xmeg.RowCount - 1
                Dim resval As String = Dgw_2xmeg.Rows(zz).Cells(1).Value
                Dim Nums As Integer = 0
                For yy = D2xzi.Rows.Count - 1 To 0 Step -1 ' 从最后一行循环到第一行
                    zx = D2xzi.Rows(yy)(0)
                    shi = ""
                    For z As Integer = 1 To zx.Length
                        If Mid(zx, z, 1) <> "-" Then shi = shi & Mid(zx, z, 1)
                    Next
                    If shi = resval Then Nums += 1 : Exit For
                Next
                ' The added row holds the undashed value and a count of 0. Later entries compare
                ' with dashes stripped, so they still see it, and a value repeated in the list is
                ' added once.
                If Nums = 0 Then D2xzi.Rows.Add(resval, 0)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns 20 buttons in a fixed order. S_add_2xcuwei reads indices 0 to 9 as the first group
    ''' and 10 to 19 as the second, so a button's position here decides which group it feeds.
    ''' </summary>
    Private Function F_2xcuwei()
        Dim ary(19) As Button
        ary(0) = Button313
        ary(1) = Button325
        ary(2) = Button333
        ary(3) = Button314
        ary(4) = Button334

        ary(5) = Button338
        ary(6) = Button337
        ary(7) = Button319
        ary(8) = Button329
        ary(9) = Button335

        ary(10) = Button328
        ary(11) = Button324
        ary(12) = Button322
        ary(13) = Button317
        ary(14) = Button318

        ary(15) = Button316
        ary(16) = Button330
        ary(17) = Button310
        ary(18) = Button321
        ary(19) = Button331
        Return (ary)
    End Function
    Private Function F_2xcuwei_rc()
        Dim ary(4) As CheckBox
        ary(0) = CheckBox653
        ary(1) = CheckBox652
        ary(2) = CheckBox651
        ary(3) = CheckBox650
        ary(4) = CheckBox649
        Return ary
    End Function
    ''' <summary>
    ''' Three checkboxes; S_add_2xcuwei joins the texts of the checked ones, in this order, into the
    ''' third condition field.
    ''' </summary>
    Private Function F_2xcuwei_selcw()
        Dim ary(2) As CheckBox
        ary(0) = CheckBox654
        ary(1) = CheckBox655
        ary(2) = CheckBox656
        Return ary
    End Function
    ''' <summary>
    ''' With s = 0 it appends a numbered row unless an identical one exists. With s = 1 it
    ''' overwrites columns 1 to 4 of the first selected row. Any other s skips both branches but
    ''' still runs the steps at the end. All checks come first, and any failure shows a message and
    ''' exits before the grid changes.
    ''' </summary>
    Private Sub S_add_2xcuwei(ByVal s As Integer)
        Dim yy As Integer
        Dim first_txt, scd_txt, thr_txt, ffr_txt As String
        first_txt = "" : scd_txt = "" : thr_txt = "" : ffr_txt = ""
        ' A button counts as picked when its BackColor is HotPink, so the colour is the selection
        ' state. Texts are joined in array order, e.g. picked buttons reading "1" and "2" in the
        ' first group give "12".
        For yy = 0 To 9
            If F_2xcuwei()(yy).BackColor = Color.HotPink Then first_txt = first_txt & F_2xcuwei()(yy).text
            If F_2xcuwei()(yy + 10).BackColor = Color.HotPink Then scd_txt = scd_txt & F_2xcuwei()(yy + 10).text
        Next
        ' At least one of the two groups needs a pick; the other may stay empty and is then stored
        ' as "".
        If first_txt = "" And scd_txt = "" Then S_MsgA("请至少在一个位上选择号码！") : Exit Sub
        For yy = 0 To F_2xcuwei_selcw().length - 1
            If F_2xcuwei_selcw()(yy).checked = True Then thr_txt = thr_txt & F_2xcuwei_selcw()(yy).text
        Next
        If thr_txt = "" Then S_MsgA("请至少指定一个出位数！") : Exit Sub
        If Not RadioButton55.Checked And Not RadioButton54.Checked Then S_MsgA("请指定一种过滤方式！") : Exit Sub
        ' This is a single-line If with a nested If after Else: RadioButton55 gives "K", otherwise
        ' RadioButton54 gives "D". The check above ensures one of them is set.
        If RadioButton55.Checked Then ffr_txt = "K" Else If RadioButton54.Checked Then ffr_txt = "D"

        If s = 0 Then
            Dim dgw_txt As String = ""
            If Dgw_2xcuwei.RowCount > 0 Then
                For yy = Dgw_2xcuwei.RowCount - 1 To 0 Step -1
                    dgw_txt = ""
                    ' Column 0 holds the row number and is left out. Columns 1 to the end are
                    ' joined with "|" after each cell, and an empty cell adds only "|". The result
                    ' is compared with the new condition joined the same way, e.g. "12", "5",
                    ' "12", "K" gives "12|5|12|K|".
                    For dd As Integer = 1 To Dgw_2xcuwei.ColumnCount - 1
                        If Dgw_2xcuwei.Rows(yy).Cells(dd).Value = Nothing Then
                            dgw_txt = dgw_txt & "|"
                        Else
                            dgw_txt = dgw_txt & Dgw_2xcuwei.Rows(yy).Cells(dd).Value & "|"
                        End If
                    Next
                    ' A match shows a message and leaves the method, so the add, the
                    ' S_Delrepeat_dgw call and the CheckBox605 update below all do not run.
                    If dgw_txt = first_txt & "|" & scd_txt & "|" & thr_txt & "|" & ffr_txt & "|" Then S_MsgA("已有相同条件,无需重复添加!") : Exit Sub
                Next
            End If
            ' Column 0 gets RowCount + 1, e.g. 3 when two rows exist. Rows are not renumbered
            ' anywhere in this method.
            Dgw_2xcuwei.Rows.Add(Dgw_2xcuwei.RowCount + 1, first_txt, scd_txt, thr_txt, ffr_txt)
        ElseIf s = 1 Then
            If Dgw_2xcuwei.RowCount = 0 Then S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Exit Sub
            Dim hs_row As Integer = -1
            For yy = 0 To Dgw_2xcuwei.RowCount - 1
                ' When several rows are selected, only the first one found is replaced.
                If Dgw_2xcuwei.Rows(yy).Selected = True Then hs_row = yy : Exit For
            Next
            If hs_row = -1 Then S_MsgA("请选择一个需要替换的行!") : Exit Sub
            ' Only columns 1 to 4 change; the number in column 0 stays. No duplicate comparison is
            ' made in this branch before S_Delrepeat_dgw runs.
            Dgw_2xcuwei.Rows(hs_row).Cells(1).Value = first_txt
            Dgw_2xcuwei.Rows(hs_row).Cells(2).Value = scd_txt
            Dgw_2xcuwei.Rows(hs_row).Cells(3).Value = thr_txt
            Dgw_2xcuwei.Rows(hs_row).Cells(4).Value = ffr_txt
        End If
        S_Delrepeat_dgw(Dgw_2xcuwei)
        ' In a single-line If the Else covers every statement after it, so CheckBox605 is both
        ' disabled and unchecked only when the grid is empty. When rows exist it is enabled and
        ' keeps its checked state.
        If Dgw_2xcuwei.RowCount > 0 Then CheckBox605.Enabled = True Else CheckBox605.Enabled = False : CheckBox605.Checked = False
    End Sub

End Class
