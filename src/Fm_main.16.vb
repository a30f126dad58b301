' Sorts the digits 0–9 into three classes from a reference value and filters the rows of D3xzi by
' the class pattern of their digits. F_cal_cur_clg finds the grid row whose first cell equals
' Cmb_q.Text and takes a slice of the row before it. Digits in that slice become class "c", their
' ±1 neighbours class "l", and the rest class "g". S_cal_his_clg turns each D3xzi number into a
' c/l/g string and removes or counts the rows whose string equals the Text of a checked box in the
' 27-box set from F_his_clg. S_fast_sel_clg and Button52 set those boxes in bulk, and every box
' change is passed to KFunLib together with the whole set.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Helper that each event handler in this part calls, passing a whole checkbox array.
    ''' </summary>
    Dim KFunLib As KFUN

    ''' <summary>
    ''' The seven TP_h* handlers are identical: whichever one changes, the full F_his_cwh array and
    ''' CheckBox287 are passed on, so the helper always sees the complete set.
    ''' </summary>
    Private Sub TP_hch_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hch.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hwc_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hwc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hww_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hww.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hwh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hwh.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hhc_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hhc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hhw_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hhw.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    Private Sub TP_hhh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TP_hhh.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_cwh(), CheckBox287)
    End Sub

    ''' <summary>
    ''' Builds a new array on every call, holding the 27 pattern checkboxes in a fixed order. The
    ''' first letter varies slowest (l, g, c), then the second, then the third. Callers index into
    ''' it and read .length late-bound, because the function has no declared return type.
    ''' </summary>
    Private Function F_his_clg()
        Dim lknum As Windows.Forms.CheckBox() = New Windows.Forms.CheckBox(26) {}
        lknum(0) = chk_lll
        lknum(1) = chk_llg
        lknum(2) = chk_llc
        lknum(3) = chk_lgl
        lknum(4) = chk_lgg
        lknum(5) = chk_lgc
        lknum(6) = chk_lcl
        lknum(7) = chk_lcg
        lknum(8) = chk_lcc
        lknum(9) = chk_gll
        lknum(10) = chk_glg
        lknum(11) = Chk_glc
        lknum(12) = chk_ggl
        lknum(13) = chk_ggg
        lknum(14) = chk_ggc
        lknum(15) = chk_gcl
        lknum(16) = chk_gcg
        lknum(17) = chk_gcc
        lknum(18) = chk_cll
        lknum(19) = chk_clg
        lknum(20) = chk_clc
        lknum(21) = chk_cgl
        lknum(22) = chk_cgg
        lknum(23) = chk_cgc
        lknum(24) = chk_ccl
        lknum(25) = chk_ccg
        lknum(26) = chk_ccc
        F_his_clg = lknum
    End Function

    ''' <summary>
    ''' Quick selection from ComboBox7. All boxes are cleared first, so only boxes matching the
    ''' current choice stay checked. The match is on each box's Text, not its control name.
    ''' </summary>
    Private Sub S_fast_sel_clg()
        Dim ih, ihh, gib, gob, gplc As Integer
        Dim gepl As String
        For ih = 0 To F_his_clg.length - 1
            F_his_clg(ih).checked = False
        Next
        ' The three counters are reset for each box. gib counts "c", gob counts "l" and gplc
        ' counts "g" in that box's Text.
        For ih = 0 To F_his_clg.length - 1
            gib = 0 : gob = 0 : gplc = 0
            For ihh = 1 To F_his_clg(ih).text.length
                gepl = Mid(F_his_clg(ih).text, ihh, 1)
                If gepl = "c" Then
                    gib = gib + 1
                ElseIf gepl = "l" Then
                    gob = gob + 1
                ElseIf gepl = "g" Then
                    gplc = gplc + 1
                End If
            Next
            ' Each combo entry names a count and a letter class, so only one of the three
            ' If-chains below can fire. For example, with "2传" a box whose Text is "clc" (gib = 2)
            ' is checked, while "ccc" (gib = 3) stays clear.
            If ComboBox7.Text = "0传" Then
                If gib = 0 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "1传" Then
                If gib = 1 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "2传" Then
                If gib = 2 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "3传" Then
                If gib = 3 Then F_his_clg(ih).checked = True
            End If

            ' Same rule as above, but compares the "l" count.
            If ComboBox7.Text = "0邻" Then
                If gob = 0 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "1邻" Then
                If gob = 1 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "2邻" Then
                If gob = 2 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "3邻" Then
                If gob = 3 Then F_his_clg(ih).checked = True
            End If

            ' Same rule again, comparing the "g" count.
            If ComboBox7.Text = "0孤" Then
                If gplc = 0 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "1孤" Then
                If gplc = 1 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "2孤" Then
                If gplc = 2 Then F_his_clg(ih).checked = True
            ElseIf ComboBox7.Text = "3孤" Then
                If gplc = 3 Then F_his_clg(ih).checked = True
            End If
        Next
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedValueChanged
        ' Empty text and the "-----" separator are ignored. This is also why Button52 can blank
        ' the combo without re-running the selection.
        If ComboBox7.Text = "" Or ComboBox7.Text = "-----" Then Exit Sub
        S_fast_sel_clg()
    End Sub

    ''' <summary>
    ''' The button toggles between "全" and "清". Its own caption is the state, so each click applies
    ''' one mode and then flips the caption to the other.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        If Button52.Text = "全" Then
            KFunLib.S_ComSet_Chk(F_his_clg(), 1, 1000, 1000)
            Button52.Text = "清"
        ElseIf Button52.Text = "清" Then
            KFunLib.S_ComSet_Chk(F_his_clg(), 0, 1000, 1000)
            Button52.Text = "全"
            ' Blanking the combo leaves no quick-selection entry shown after all boxes are
            ' cleared.
            ComboBox7.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Returns three digit strings: digits in the reference slice, digits adjacent to them but not
    ''' in it, and all other digits. Each digit 0–9 lands in exactly one string. If Cmb_q.Text is
    ''' missing from Dgw_d or sits in row 0, there is no previous row, and three empty strings are
    ''' returned.
    ''' </summary>
    Private Function F_cal_cur_clg()
        Dim ih As Integer
        Dim gib, gob, gplc As Integer

        gplc = 0
        ' F_bgstart supplies the start position and length for the Mid slice below; Mid needs the
        ' start to be at least 1.
        gib = F_bgstart()(0)
        gob = F_bgstart()(1)
        For ih = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(ih).Cells(0).Value = Cmb_q.Text Then
                gplc = ih : Exit For
            End If
        Next

        Dim ghm(2) As String
        For ih = 0 To 2 : ghm(ih) = "" : Next
        If gplc < 1 Then Return ghm

        Dim gasc(9) As Integer
        Dim hlcz As String = ""
        ' VB treats an empty string as equal to Nothing, so an empty cell falls back to "000".
        ' That marks only digit 0.
        If Dgw_d.Rows(gplc - 1).Cells(1).Value.ToString <> Nothing Then
            hlcz = Mid(Dgw_d.Rows(gplc - 1).Cells(1).Value, gib, gob)
        Else
            hlcz = "000"
        End If

        For ih = 1 To hlcz.Length
            ' Val returns 0 for a non-digit character, so any such character also marks digit 0.
            Dim gz As Integer = CInt(Val(Mid(hlcz, ih, 1)))
            gasc(gz) = 1
        Next

        ' This pass marks the digit above each present digit as a neighbour (2). It only tests
        ' cells equal to 1, so a freshly set 2 never spreads further, and digit 9 has no upper
        ' neighbour.
        For ih = 0 To 9
            If gasc(ih) = 1 Then
                If ih < 9 Then If gasc(ih + 1) = 0 Then gasc(ih + 1) = 2
            End If
        Next

        ' This mirror pass marks the digit below each present digit, stopping at 0 without
        ' wrapping. For "358": the forward pass marks 4, 6 and 9, and the backward pass marks 7
        ' and 2. That gives "358", "24679" and "01".
        For ih = 9 To 0 Step -1
            If gasc(ih) = 1 Then
                If ih > 0 Then If gasc(ih - 1) = 0 Then gasc(ih - 1) = 2
            End If
        Next

        For ih = 0 To 9
            If gasc(ih) = 1 Then
                ghm(0) = ghm(0) + ih.ToString
            ElseIf gasc(ih) = 2 Then
                ghm(1) = ghm(1) + ih.ToString
            Else
                ghm(2) = ghm(2) + ih.ToString
            End If
        Next
        Return ghm
    End Function

    ''' <summary>
    ''' Applies the checked patterns to D3xzi. It does nothing when no box is checked, so unchecked
    ''' boxes never filter anything.
    ''' </summary>
    Private Sub S_cal_his_clg()
        Dim ih, ihh As Integer
        Dim cgas As Integer = 0
        For ih = 0 To F_his_clg.length - 1
            If F_his_clg(ih).checked = True Then cgas = cgas + 1
        Next
        If cgas = 0 Then Exit Sub

        Dim hcur, hlite, hgre As String
        ' The three classes are fetched by three separate calls, so all three rest on the same
        ' grid state at that moment.
        hcur = F_cal_cur_clg()(0) : hlite = F_cal_cur_clg()(1) : hgre = F_cal_cur_clg()(2)

        ' Walking the rows backward lets the Remove below delete rows without shifting the index
        ' of any row not yet visited.
        For ih = D3xzi.Rows.Count - 1 To 0 Step -1
            Dim hnum As String = D3xzi.Rows(ih)(0)
            Dim gcj As String = "" : Dim gjs As Integer = 0
            Dim hpl As String, ihc As Integer
            ' Each character of the number adds one letter: "c", "l" or "g", from the class that
            ' holds it. With the "358" classes, "381" becomes "ccg". gcj therefore has one letter
            ' per digit, and only a box Text of the same length can match.
            For ihh = 1 To hnum.Length
                hpl = Mid(hnum, ihh, 1)
                For ihc = 1 To hcur.Length
                    If hpl = Mid(hcur, ihc, 1) Then gcj = gcj + "c"
                Next
                For ihc = 1 To hlite.Length
                    If hpl = Mid(hlite, ihc, 1) Then gcj = gcj + "l"
                Next
                For ihc = 1 To hgre.Length
                    If hpl = Mid(hgre, ihc, 1) Then gcj = gcj + "g"
                Next
            Next

            ' A single checked box with the same Text is enough; the loop stops at the first
            ' match.
            For ihh = 0 To F_his_clg.length - 1
                If F_his_clg(ihh).checked = True And gcj = F_his_clg(ihh).text Then
                    gjs = gjs + 1 : Exit For
                End If
            Next
            If gjs > 0 Then
                ' CheckBox291 picks the action for a match. Unchecked, the row is deleted;
                ' checked, the row stays and its second column is increased by one.
                If CheckBox291.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(ih))
                Else
                    D3xzi.Rows(ih)(1) = D3xzi.Rows(ih)(1) + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' All 27 pattern handlers are identical: any change passes the whole F_his_clg set and
    ''' CheckBox291 to the helper. That includes changes made by S_fast_sel_clg and Button52.
    ''' </summary>
    Private Sub chk_lll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lll.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_llg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_llg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_llc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_llc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lgl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lgl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lgg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lgc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lgc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lcl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lcl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lcg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lcg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_lcc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_lcc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_gll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_gll.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_glg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_glg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub Chk_glc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_glc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ggl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ggl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ggg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ggg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ggc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ggc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_gcl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_gcl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_gcg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_gcg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_gcc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_gcc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_cll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_cll.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_clg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_clg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_clc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_clc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_cgl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_cgl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_cgg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_cgg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_cgc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_cgc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ccl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ccl.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ccg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ccg.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    Private Sub chk_ccc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ccc.CheckedChanged
        KFunLib.S_ComSet_ChkRC(F_his_clg, CheckBox291)
    End Sub

    ''' <summary>
    ''' Builds a second 27-checkbox array with the same layout as F_his_clg, using the letters f, g
    ''' and z, with the first letter varying slowest.
    ''' </summary>
    Private Function F_his_fgz()
        Dim lknum As Windows.Forms.CheckBox() = New Windows.Forms.CheckBox(26) {}
        lknum(0) = Chk_fff
        lknum(1) = Chk_ffg
        lknum(2) = Chk_ffz
        lknum(3) = Chk_fgf
        lknum(4) = Chk_fgg
        lknum(5) = Chk_fgz
        lknum(6) = Chk_fzf
        lknum(7) = Chk_fzg
        lknum(8) = Chk_fzz
        lknum(9) = Chk_gff
        lknum(10) = Chk_gfg
        lknum(11) = Chk_gfz
        lknum(12) = Chk_ggf
        ' Position 13 holds Chk_gegege, where the pattern order would otherwise lead to a "ggg"
        ' name.
        lknum(13) = Chk_gegege
        lknum(14) = Chk_ggz
        lknum(15) = Chk_gzf
        lknum(16) = Chk_gzg
        lknum(17) = Chk_gzz
        lknum(18) = Chk_zff
        lknum(19) = Chk_zfg
        lknum(20) = Chk_zfz
        lknum(21) = Chk_zgf
        lknum(22) = Chk_zgg
        lknum(23) = Chk_zgz
        lknum(24) = Chk_zzf
        lknum(25) = Chk_zzg
        lknum(26) = Chk_zzz
        F_his_fgz = lknum
    End Function
End Class
