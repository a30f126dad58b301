' Filters the rows of D3xzi by two-character pairs taken from the code in each row's first column,
' using the captions of checked boxes as the pairs to look for. S_cal_2m_sg tests the second and
' third characters and S_cal_2m_bg the first and third, each in either order. CheckBox268 and
' CheckBox269 decide whether a matching row is removed or has its column-1 value raised. Every
' CheckedChanged handler here forwards to KFun.S_ComSet_ChkRC with one group array and that
' group's switch box, and buttons pass whole groups to KFun.S_ComSet_Chk. A separate pair of text
' boxes shows which digits 0 to 9 are missing from the typed text.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    '2码时三重号拖、胆
    Private Sub S_cal_2m_sg()
        ' Holds the captions of the checked boxes. It is a VB Collection, so the loop below reads
        ' it with indexes starting at 1, not 0.
        Dim jlt As New Collection ''建立拖\胆集合
        Dim i, j As Integer
        For i = 0 To F_2m_sg.length - 1
            ' Only checked boxes contribute. Their Text is compared for exact equality with a
            ' two-character string, so a caption of any other length can never match.
            If F_2m_sg(i).checked = True Then
                jlt.Add(F_2m_sg(i).text)
            End If
        Next
        ' With nothing checked the table is left as it is: no rows are removed and no counts
        ' change.
        If jlt.Count < 1 Then Exit Sub
        ' Walks from the last row to the first so that removing row i does not shift rows that are
        ' still to be visited. A forward loop would skip the row that follows each removal.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            ' Per-row match flag, reset for every row; only whether it became 1 matters.
            Dim z As Integer = 0
            Dim ztm As String = D3xzi.Rows(i).Item(0)
            ' Second and third characters of the code, for example "23" from "123".
            Dim st1 As String = Mid(ztm, 2, 2)
            ' The same two characters reversed, "32" for "123", so a checked "23" or "32" both
            ' catch this row. A code shorter than three characters gives strings shorter than two
            ' characters, which cannot equal a two-character caption.
            Dim st2 As String = Mid(ztm, 3, 1) & Mid(ztm, 2, 1)
            ' Stops at the first caption that matches, so a row is acted on at most once per call,
            ' however many checked pairs it contains.
            For j = 1 To jlt.Count
                ' Or evaluates both comparisons; either one being equal is enough.
                If st1 = jlt(j) Or st2 = jlt(j) Then
                    z = 1
                    Exit For
                End If
            Next
            ' Rows with no matching pair are left untouched in both modes.
            If z > 0 Then
                ' CheckBox268 unchecked: a matched row is deleted. Checked: the row stays and its
                ' column-1 value goes up by one, so repeated runs add up hits.
                If CheckBox268.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    D3xzi.Rows(i).Item(1) += 1
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Each handler in this run ignores which box fired and passes the same group array and switch
    ''' box to KFun.S_ComSet_ChkRC, so they all behave alike. A box added to the group needs its own
    ''' handler of this form to trigger the same call.
    ''' </summary>
    Private Sub CheckBox34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox34.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox36.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox40.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox38.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox37.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox39_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox39.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox50.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox41_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox41.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox49_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox49.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox43_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox43.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox33.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox54.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox48_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox48.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox44_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox44.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox53.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox45_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox45.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox112_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox112.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox55_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox55.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox52_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox52.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox51_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox51.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox47_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox47.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox35.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox42.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox46_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox46.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_sg, CheckBox268)
    End Sub

    ''' <summary>
    ''' Builds a new 55-element array of the second pair group's boxes in a fixed order. With no
    ''' declared return type it returns Object, so callers reach length, checked and text through
    ''' late binding. This order is the order S_cal_2m_bg collects captions in and the order KFun
    ''' receives the boxes.
    ''' </summary>
    Private Function F_2m_bg()
        Dim cka() As System.Windows.Forms.CheckBox
        ' Upper bound 54 gives 55 slots, and every one is filled below. Adding a box means raising
        ' this bound as well as adding an assignment.
        ReDim cka(54)
        ' Indexes follow this list, not the numbers in the control names.
        cka(0) = CheckBox56
        cka(1) = CheckBox89
        cka(2) = CheckBox81
        cka(3) = CheckBox91
        cka(4) = CheckBox95
        cka(5) = CheckBox65
        cka(6) = CheckBox63
        cka(7) = CheckBox77
        cka(8) = CheckBox93
        cka(9) = CheckBox85
        cka(10) = CheckBox79
        cka(11) = CheckBox67
        cka(12) = CheckBox59
        cka(13) = CheckBox71
        cka(14) = CheckBox87
        cka(15) = CheckBox73
        cka(16) = CheckBox69
        cka(17) = CheckBox58
        cka(18) = CheckBox83
        cka(19) = CheckBox61
        cka(20) = CheckBox75
        cka(21) = CheckBox92
        cka(22) = CheckBox94
        cka(23) = CheckBox105
        cka(24) = CheckBox96
        cka(25) = CheckBox104
        cka(26) = CheckBox84
        cka(27) = CheckBox98
        cka(28) = CheckBox86
        cka(29) = CheckBox88
        cka(30) = CheckBox109
        cka(31) = CheckBox103
        cka(32) = CheckBox99
        cka(33) = CheckBox108
        cka(34) = CheckBox100
        cka(35) = CheckBox110
        cka(36) = CheckBox107
        cka(37) = CheckBox106
        cka(38) = CheckBox102
        cka(39) = CheckBox82
        cka(40) = CheckBox90
        cka(41) = CheckBox97
        cka(42) = CheckBox101
        cka(43) = CheckBox60
        cka(44) = CheckBox68
        cka(45) = CheckBox64
        cka(46) = CheckBox72
        cka(47) = CheckBox70
        cka(48) = CheckBox76
        cka(49) = CheckBox80
        cka(50) = CheckBox57
        cka(51) = CheckBox66
        cka(52) = CheckBox74
        cka(53) = CheckBox62
        cka(54) = CheckBox78
        ' The array holds references to the form's own boxes, so setting Checked through it
        ' changes the controls themselves. Each call builds a fresh array.
        Return cka
    End Function


    ''' <summary>
    ''' The caption serves as the button's state. "全" calls KFun.S_ComSet_Chk on F_2m_bg with 1, "清"
    ''' with 0, and the caption then flips so the next click takes the other branch.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Button16.Text = "全" Then
            ' The two 1000 arguments are the same in both branches; only the second argument
            ' differs between them.
            KFun.S_ComSet_Chk(F_2m_bg, 1, 1000, 1000)
            Button16.Text = "清"
        ElseIf Button16.Text = "清" Then
            KFun.S_ComSet_Chk(F_2m_bg, 0, 1000, 1000)
            Button16.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' The same filter as S_cal_2m_sg, but on the first and third characters and with CheckBox269
    ''' as the remove-or-count switch. Running both in turn applies both pair rules to the same
    ''' rows.
    ''' </summary>
    Private Sub S_cal_2m_bg()
        ' Captions of the checked F_2m_bg boxes, read with 1-based indexes.
        Dim jlt As New Collection ''建立拖\胆集合
        Dim i, j As Integer
        ' F_2m_bg is called once for the loop bound and again for each element read, building a
        ' new array every time. The lowercase member names resolve at run time because the
        ' function returns Object.
        For i = 0 To F_2m_bg.length - 1
            If F_2m_bg(i).checked = True Then
                jlt.Add(F_2m_bg(i).text)
            End If
        Next
        ' No checked boxes means no filtering and no counting.
        If jlt.Count < 1 Then Exit Sub
        ' Backwards, as in S_cal_2m_sg, so that removals do not move rows not yet visited.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            Dim z As Integer = 0
            Dim ztm As String = D3xzi.Rows(i).Item(0)
            ' Outer characters of the code, for example "13" from "123".
            Dim st1 As String = Mid(ztm, 1, 1) & Mid(ztm, 3, 1)
            ' Reversed outer pair, "31" for "123". The middle character plays no part, so "103"
            ' and "193" match the same captions.
            Dim st2 As String = Mid(ztm, 3, 1) & Mid(ztm, 1, 1)
            For j = 1 To jlt.Count
                If st1 = jlt(j) Or st2 = jlt(j) Then
                    z = 1
                    Exit For
                End If
            Next
            If z > 0 Then
                ' Unchecked deletes the matched row; checked keeps it and counts the hit.
                If CheckBox269.Checked = False Then
                    D3xzi.Rows.Remove(D3xzi.Rows(i))
                Else
                    ' This is the same column S_cal_2m_sg raises, so with both switches checked a
                    ' row matching both rules gains two.
                    D3xzi.Rows(i).Item(1) += 1
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' One handler per F_2m_bg element, in the same order as the array, each passing F_2m_bg with
    ''' CheckBox269, the switch S_cal_2m_bg reads. KFun gets a new array on each call, but it always
    ''' holds the same boxes.
    ''' </summary>
    Private Sub CheckBox56_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox56.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox89_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox89.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox81_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox81.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox91_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox91.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox95_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox95.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox65_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox65.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox63_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox63.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox77_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox77.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox93_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox93.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox85.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox79_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox79.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox67.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox59_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox59.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox71_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox71.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox87_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox87.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox73_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox73.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox69_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox69.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox58_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox58.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox83_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox83.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox61.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox75_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox75.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox92_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox92.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox94_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox94.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox105_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox105.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox96_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox96.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox104_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox104.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox84_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox84.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox98_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox98.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox86_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox86.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox88_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox88.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox109_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox109.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox103_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox103.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox99_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox99.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox108_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox108.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox100.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox110_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox110.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox107_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox107.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox106_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox106.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox102.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox82_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox82.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox90.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox97_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox97.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox101_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox101.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox60_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox60.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox68_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox68.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox64_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox64.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox72_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox72.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox70_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox70.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox76_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox76.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox80_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox80.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox57_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox57.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox66.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox74_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox74.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox62_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox62.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    Private Sub CheckBox78_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox78.CheckedChanged
        KFun.S_ComSet_ChkRC(F_2m_bg, CheckBox269)
    End Sub

    ''' <summary>
    ''' Calls KFun.S_ComSet_Chk with 0 on three groups: F_2m_bs, F_2m_sg and F_2m_bg. For F_2m_bg
    ''' this is the same call as Button16's "清" branch. Button16's caption is not changed here, so
    ''' it keeps whatever it last showed.
    ''' </summary>
    Private Sub Button246_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button246.Click
        KFun.S_ComSet_Chk(F_2m_bs, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2m_sg, 0, 1000, 1000)
        KFun.S_ComSet_Chk(F_2m_bg, 0, 1000, 1000)
    End Sub


    ''' <summary>
    ''' Returns, in ascending order, the digits 0 to 9 that do not occur in cr. ara marks each digit
    ''' seen, so "137" marks 1, 3 and 7 and returns "0245689". A repeated digit simply marks the
    ''' same slot again.
    ''' </summary>
    Private Function F_renums(ByVal cr As String)
        Dim ara() As Integer
        ' Ten slots, one per digit, all starting at 0 (not seen).
        ReDim ara(9)
        Dim i, j As Integer
        Dim dst As String = ""
        For i = 1 To cr.Length
            ' Val of a single character is that digit for 0 to 9 and 0 for anything else. So a
            ' letter, space or sign marks 0 as present, and "1a" returns "23456789"; the index
            ' also stays within 0 to 9.
            j = Val(Mid(cr, i, 1))
            ara(j) = 1
        Next
        ' Scanning by index makes the output sorted whatever order the input digits came in.
        For i = 0 To ara.Length - 1
            If ara(i) = 0 Then
                dst &= i.ToString
            End If
        Next

        ' With empty input nothing is marked, so the loop above would return all ten digits. This
        ' line makes the result "" instead.
        If cr = "" Then dst = ""
        Return dst
    End Function

    ''' <summary>
    ''' Returns CheckBox470 down to CheckBox466 in that order, as a new array on each call. ck(4)
    ''' has upper bound 4, so there are five slots, and with no declared return type the result is
    ''' Object.
    ''' </summary>
    Private Function F_danzu_rc()
        Dim ck(4) As CheckBox
        ck(0) = CheckBox470
        ck(1) = CheckBox469
        ck(2) = CheckBox468
        ck(3) = CheckBox467
        ck(4) = CheckBox466
        Return ck
    End Function

    ''' <summary>
    ''' S_Text_delre runs on the box first, so the complement is worked out from the text it leaves.
    ''' Tbx_fj1_1 is then overwritten, never appended to.
    ''' </summary>
    Private Sub Tbx_fj1_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbx_fj1_0.TextChanged
        S_Text_delre(Tbx_fj1_0)
        ' Runs on every text change, so the second box always shows the digits missing from the
        ' current input.
        Tbx_fj1_1.Text = F_renums(Tbx_fj1_0.Text)
    End Sub

    ''' <summary>
    ''' When the box held text, emptying it raises TextChanged, which by F_renums's empty-input rule
    ''' also empties Tbx_fj1_1. Focus then returns to the box for new input.
    ''' </summary>
    Private Sub Btn_cln_fjstxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_fjstxt.Click
        Tbx_fj1_0.Text = ""
        Tbx_fj1_0.Focus()
    End Sub


End Class
