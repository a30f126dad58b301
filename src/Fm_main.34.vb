' Filters the rows of the D5x table, where column 0 holds a string of at least five characters and
' column 1 holds a numeric counter. Each group of ten check boxes stands for one character
' position (first to fifth). Each S_cal_dwdan_* routine acts on rows whose character at that
' position matches the text of a checked box. S_cal_5x_cnums_ji instead counts odd digits per row
' and acts on rows whose count matches none of the checked boxes. A per-group mode box decides
' whether an affected row is deleted or has its counter raised by one, so the routines can run in
' any order over the same table.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Xml.XPath
Imports  Microsoft.VisualBasic
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    '五星：单0  单1
    Private Sub CheckBox374_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox374.CheckedChanged
        ' Any change to this box passes the group returned by F_5x_allkill and the mode box
        ' CheckBox372 to KFun.S_ComSet_ChkRC, the same call the digit groups below make with their
        ' own group and mode box.
        KFun.S_ComSet_ChkRC(F_5x_allkill(), CheckBox372)
    End Sub
    ''' <summary>
    ''' Same call as the CheckBox374 handler, so toggling either box triggers an identical refresh.
    ''' </summary>
    Private Sub CheckBox373_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox373.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_allkill(), CheckBox372)
    End Sub
    ''' <summary>
    ''' Builds a new ten-element array of check boxes on every call, so callers may index it
    ''' directly, as in F_dwdan_w()(i). The element order sets the order in which box texts are
    ''' joined in S_cal_dwdan_w. Matching uses each box's Text, not its index, so the order does not
    ''' change which rows match.
    ''' </summary>
    Private Function F_dwdan_w()
        Dim al_dan(9) As CheckBox
        al_dan(0) = CheckBox310
        al_dan(1) = CheckBox325
        al_dan(2) = CheckBox320
        al_dan(3) = CheckBox330
        al_dan(4) = CheckBox338
        al_dan(5) = CheckBox328
        al_dan(6) = CheckBox347
        al_dan(7) = CheckBox350
        al_dan(8) = CheckBox341
        al_dan(9) = CheckBox339
        Return al_dan
    End Function
    '五星-------------
    Private Sub Button137_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button137.Click
        ' Toggles the whole group: when the caption is "全" the group goes to KFun.S_ComSet_Chk
        ' with 1 and the caption becomes "清"; when it is "清" the group goes with 0 and the caption
        ' reverts. Any other caption leaves everything unchanged.
        If Button137.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_w(), 1, 1000, 1000)
            Button137.Text = "清"
        ElseIf Button137.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_w(), 0, 1000, 1000)
            Button137.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Applies the first-position filter. For each row of D5x it takes the first character of
    ''' column 0 and, if that character appears among the texts of the checked boxes, deletes the
    ''' row or adds one to column 1, depending on CheckBox296.
    ''' </summary>
    Private Sub S_cal_dwdan_w()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        ' Joins the texts of all checked boxes into s, in array order. Matching below compares one
        ' character of s at a time, so a multi-character box text contributes each of its
        ' characters separately.
        For i = 0 To 9
            If F_dwdan_w()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_dwdan_w()(i).text
            End If
        Next
        ' With no box checked the routine returns before touching D5x, so an empty selection never
        ' removes or counts any row.
        If cnt = 0 Then Exit Sub
        ' Walks the rows from last to first. Removing row i then only shifts rows that have
        ' already been visited, so no row is skipped. A forward loop would miss the row that
        ' slides into position i after each removal.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim chabit As String
            Dim jhvalue As Integer = 0
            ' Mid is one-based, so start 1 takes the first character of column 0. The sibling
            ' routines use starts 2 to 5 for the other positions.
            chabit = Mid(D5x.Rows(i).Item(0), 1, 1)
            ' A linear search over s stops at the first equal character, so jhvalue ends as 0 or 1
            ' even if the same digit was checked twice. Example: s = "37" and column 0 = "35012"
            ' gives chabit "3", which matches at j = 1.
            For j = 1 To s.Length
                If chabit = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            ' A match marks the row. Rows whose character is not in s are left unchanged.
            If jhvalue > 0 Then                    '后验证通过
                ' With the mode box unchecked the marked row is deleted. With it checked the row
                ' stays and its column 1 value rises by one, so repeated filters accumulate a
                ' count instead of shrinking the table.
                If CheckBox296.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    ' Option Strict Off lets this addition run late-bound on whatever value column
                    ' 1 holds.
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each of the ten boxes in this group calls the same routine with the whole group and mode box
    ''' CheckBox296. A change to any single box therefore leads to one identical call.
    ''' </summary>
    Private Sub CheckBox310_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox310.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox325_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox325.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox320_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox320.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)

    End Sub
    Private Sub CheckBox330_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox330.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox338_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox338.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox328_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox328.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox347_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox347.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox350_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox350.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
    Private Sub CheckBox341_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox341.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub
 
    Private Sub CheckBox339_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox339.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_w(), CheckBox296)
    End Sub

    ''' <summary>
    ''' Same construction as F_dwdan_w, for the second-position group. It returns a fresh array on
    ''' every call.
    ''' </summary>
    Private Function F_dwdan_q()
        Dim al_dan(9) As CheckBox
        al_dan(0) = CheckBox355
        al_dan(1) = CheckBox359
        al_dan(2) = CheckBox356
        al_dan(3) = CheckBox361
        al_dan(4) = CheckBox315
        al_dan(5) = CheckBox318
        al_dan(6) = CheckBox335
        al_dan(7) = CheckBox354
        al_dan(8) = CheckBox364
        al_dan(9) = CheckBox363
        Return al_dan
    End Function
    '五星_千-------------
    Private Sub Button136_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button136.Click
        ' Same "全"/"清" toggle as Button137, applied to the F_dwdan_q group.
        If Button136.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_q(), 1, 1000, 1000)
            Button136.Text = "清"
        ElseIf Button136.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_q(), 0, 1000, 1000)
            Button136.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Identical to S_cal_dwdan_w except that it tests the second character of column 0 and uses
    ''' CheckBox298 as its mode box.
    ''' </summary>
    Private Sub S_cal_dwdan_q()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        For i = 0 To 9
            If F_dwdan_q()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_dwdan_q()(i).text
            End If
        Next
        If cnt = 0 Then Exit Sub
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim chabit As String
            Dim jhvalue As Integer = 0
            ' Start 2 selects the second character. Example: column 0 = "35012" gives "5".
            chabit = Mid(D5x.Rows(i).Item(0), 2, 1)
            For j = 1 To s.Length
                If chabit = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            If jhvalue > 0 Then                    '后验证通过
                ' The mode box chooses between deleting the row and adding one to its counter,
                ' exactly as in the first-position routine.
                If CheckBox298.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All ten second-position boxes forward the group and CheckBox298 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox355_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox355.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox359_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox359.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox356_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox356.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox361_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox361.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox315_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox315.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox318_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox318.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox335_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox335.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub
    Private Sub CheckBox354_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox354.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub


    Private Sub CheckBox364_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox364.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub

    Private Sub CheckBox363_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox363.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_q(), CheckBox298)
    End Sub

    ''' <summary>
    ''' Ten-box group for the third position, rebuilt on each call.
    ''' </summary>
    Private Function F_dwdan_b()
        Dim al_dan(9) As CheckBox
        al_dan(0) = CheckBox345
        al_dan(1) = CheckBox357
        al_dan(2) = CheckBox358
        al_dan(3) = CheckBox348
        al_dan(4) = CheckBox307
        al_dan(5) = CheckBox317
        al_dan(6) = CheckBox327
        al_dan(7) = CheckBox337
        al_dan(8) = CheckBox340
        al_dan(9) = CheckBox343
        Return al_dan
    End Function
    '五星-百位------------
    Private Sub Button135_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button135.Click
        ' Same "全"/"清" toggle as the other groups, applied to the F_dwdan_b group.
        If Button135.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_b(), 1, 1000, 1000)
            Button135.Text = "清"
        ElseIf Button135.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_b(), 0, 1000, 1000)
            Button135.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Third-position filter with the same flow as S_cal_dwdan_w: gather the checked texts, return
    ''' if none, then walk D5x backwards.
    ''' </summary>
    Private Sub S_cal_dwdan_b()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        For i = 0 To 9
            If F_dwdan_b()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_dwdan_b()(i).text
            End If
        Next
        If cnt = 0 Then Exit Sub
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim chabit As String
            Dim jhvalue As Integer = 0
            ' Start 3 selects the third character. For "35012" that is "0", which matches only if
            ' some checked box's text contains "0".
            chabit = Mid(D5x.Rows(i).Item(0), 3, 1)
            For j = 1 To s.Length
                If chabit = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            If jhvalue > 0 Then                    '后验证通过
                ' CheckBox276 is this group's mode box: unchecked deletes the matching row,
                ' checked increments column 1.
                If CheckBox276.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Every third-position box calls KFun.S_ComSet_ChkRC with the group and CheckBox276.
    ''' </summary>
    Private Sub CheckBox345_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox345.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox357_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox357.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox358_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox358.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox348_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox348.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox307_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox307.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox317_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox317.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox327_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox327.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
    Private Sub CheckBox337_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox337.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub


    Private Sub CheckBox340_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox340.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub

    Private Sub CheckBox343_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox343.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_b(), CheckBox276)
    End Sub
   
    ''' <summary>
    ''' Ten-box group for the fourth position, rebuilt on each call.
    ''' </summary>
    Private Function F_dwdan_s()
        Dim al_dan(9) As CheckBox
        al_dan(0) = CheckBox407
        al_dan(1) = CheckBox405
        al_dan(2) = CheckBox404
        al_dan(3) = CheckBox406
        al_dan(4) = CheckBox420
        al_dan(5) = CheckBox417
        al_dan(6) = CheckBox416
        al_dan(7) = CheckBox414
        al_dan(8) = CheckBox413
        al_dan(9) = CheckBox408
        Return al_dan
    End Function
    '五星-十位------------
    Private Sub Button140_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button140.Click
        ' Same "全"/"清" toggle, applied to the F_dwdan_s group.
        If Button140.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_s(), 1, 1000, 1000)
            Button140.Text = "清"
        ElseIf Button140.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_s(), 0, 1000, 1000)
            Button140.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Fourth-position filter, following the same steps as the other S_cal_dwdan_* routines.
    ''' </summary>
    Private Sub S_cal_dwdan_s()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        For i = 0 To 9
            If F_dwdan_s()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_dwdan_s()(i).text
            End If
        Next
        If cnt = 0 Then Exit Sub
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim chabit As String
            Dim jhvalue As Integer = 0
            ' Start 4 selects the fourth character. For "35012" that is "1".
            chabit = Mid(D5x.Rows(i).Item(0), 4, 1)
            For j = 1 To s.Length
                If chabit = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            If jhvalue > 0 Then                    '后验证通过
                ' CheckBox421 is the mode box for this position.
                If CheckBox421.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' All fourth-position boxes forward the group and CheckBox421 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox407_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox407.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox405_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox405.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox404_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox404.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox406_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox406.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox420_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox420.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox417_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox417.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox416_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox416.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox414_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox414.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    Private Sub CheckBox413_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox413.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub

    Private Sub CheckBox408_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox408.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_s(), CheckBox421)
    End Sub
    
    ''' <summary>
    ''' Ten-box group for the fifth position, rebuilt on each call.
    ''' </summary>
    Private Function F_dwdan_g()
        Dim al_dan(9) As CheckBox
        al_dan(0) = CheckBox432
        al_dan(1) = CheckBox425
        al_dan(2) = CheckBox424
        al_dan(3) = CheckBox431
        al_dan(4) = CheckBox439
        al_dan(5) = CheckBox438
        al_dan(6) = CheckBox437
        al_dan(7) = CheckBox436
        al_dan(8) = CheckBox434
        al_dan(9) = CheckBox433
        Return al_dan
    End Function
    '五星-个位------------
    Private Sub Button141_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button141.Click
        ' Same "全"/"清" toggle, applied to the F_dwdan_g group.
        If Button141.Text = "全" Then
            KFun.S_ComSet_Chk(F_dwdan_g(), 1, 1000, 1000)
            Button141.Text = "清"
        ElseIf Button141.Text = "清" Then
            KFun.S_ComSet_Chk(F_dwdan_g(), 0, 1000, 1000)
            Button141.Text = "全"
        End If
    End Sub
    ''' <summary>
    ''' Fifth-position filter, following the same steps as the other S_cal_dwdan_* routines.
    ''' </summary>
    Private Sub S_cal_dwdan_g()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        For i = 0 To 9
            If F_dwdan_g()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_dwdan_g()(i).text
            End If
        Next
        If cnt = 0 Then Exit Sub
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim chabit As String
            Dim jhvalue As Integer = 0
            ' Start 5 selects the fifth character. For "35012" that is "2". Column 0 must be at
            ' least five characters long for this position to be able to match.
            chabit = Mid(D5x.Rows(i).Item(0), 5, 1)
            For j = 1 To s.Length
                If chabit = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            If jhvalue > 0 Then                    '后验证通过
                ' CheckBox446 is the mode box for this position.
                If CheckBox446.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All fifth-position boxes forward the group and CheckBox446 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox432_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox432.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox425_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox425.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox424_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox424.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox431_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox431.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox439_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox439.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox438_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox438.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox437_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox437.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox436_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox436.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox434_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox434.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
    Private Sub CheckBox433_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox433.CheckedChanged
        KFun.S_ComSet_ChkRC(F_dwdan_g(), CheckBox446)
    End Sub
   
    ''' <summary>
    ''' Six-box group used by S_cal_5x_cnums_ji. Each box's text is compared with a row's odd-digit
    ''' count, so a single-character text lets one box select one count.
    ''' </summary>
    Private Function F_5x_cnums_ji()
        Dim cs(5) As CheckBox
        cs(0) = CheckBox168
        cs(1) = CheckBox169
        cs(2) = CheckBox170
        cs(3) = CheckBox171
        cs(4) = CheckBox297
        cs(5) = CheckBox300
        Return cs
    End Function
    '五星-奇数个数
    Private Sub Button127_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button127.Click
        ' Same "全"/"清" toggle, applied to the six boxes of F_5x_cnums_ji.
        If Button127.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_cnums_ji(), 1, 1000, 1000)
            Button127.Text = "清"
        ElseIf Button127.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_cnums_ji(), 0, 1000, 1000)
            Button127.Text = "全"
        End If
    End Sub

    ''' <summary>
    ''' Odd-count filter. Unlike the position filters, it acts on rows whose count of odd digits is
    ''' NOT among the checked texts, deleting them or adding one to column 1 according to
    ''' CheckBox238.
    ''' </summary>
    Private Sub S_cal_5x_cnums_ji()
        Dim i As Integer, j As Integer, cnt As Integer
        Dim s As String
        cnt = 0
        s = ""
        ' Loops by the array's actual length instead of a fixed 9, because this group has six
        ' boxes.
        For i = 0 To F_5x_cnums_ji.length - 1
            If F_5x_cnums_ji()(i).checked = True Then
                cnt = cnt + 1
                s = s & F_5x_cnums_ji()(i).text
            End If
        Next
        If cnt = 0 Then Exit Sub
        ' Walks backwards for the same reason as the position filters: deleting row i must not
        ' shift an unvisited row into slot i.
        For i = D5x.Rows.Count - 1 To 0 Step -1
            Dim snum As String = D5x.Rows(i).Item(0)
            Dim myval, cval, jhvalue As Integer
            myval = 0
            cval = 0
            ' Counts over the whole length of column 0, not just five characters, so a longer
            ' string adds its extra digits to the count.
            For j = 1 To snum.Length
                ' Val turns the single character into a number, so each digit 1, 3, 5, 7 or 9 has
                ' a remainder of 1 below.
                cval = Val(Mid(snum, j, 1))
                ' Example: "35012" has odd digits 3, 5 and 1, so myval becomes 3.
                If cval Mod 2 = 1 Then myval = myval + 1  '求出奇数的数量
            Next
            jhvalue = 0
            ' Compares the count as text with one character of s at a time. A count of 10 or more
            ' has two characters and can never equal a single character of s.
            For j = 1 To s.Length
                If myval.ToString = Mid(s, j, 1) Then       '找到相应的数字
                    jhvalue = jhvalue + 1
                    Exit For
                End If
            Next
            ' The condition is inverted relative to the position filters: only a row whose count
            ' was not found is affected. Example: checked texts "2" and "3" give s = "23", and
            ' "35012" (count 3) is kept, while "13579" (count 5) is deleted or counted.
            If jhvalue = 0 Then   '后验证通过
                ' CheckBox238 is the mode box: unchecked deletes the row, checked adds one to
                ' column 1.
                If CheckBox238.Checked = False Then
                    D5x.Rows.Remove(D5x.Rows(i))
                Else
                    D5x.Rows(i).Item(1) = D5x.Rows(i).Item(1) + 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' All six boxes of this group forward the group and CheckBox238 to KFun.S_ComSet_ChkRC.
    ''' </summary>
    Private Sub CheckBox168_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox168.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
    Private Sub CheckBox169_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox169.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
    Private Sub CheckBox170_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox170.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
    Private Sub CheckBox171_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox171.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
    Private Sub CheckBox297_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox297.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
    Private Sub CheckBox300_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox300.CheckedChanged
        KFun.S_ComSet_ChkRC(F_5x_cnums_ji(), CheckBox238)
    End Sub
  
    ''' <summary>
    ''' A second six-box group, built the same way as F_5x_cnums_ji and returned fresh on each call.
    ''' </summary>
    Private Function F_5x_cnums_zi()
        Dim cs(5) As CheckBox
        cs(0) = CheckBox148
        cs(1) = CheckBox149
        cs(2) = CheckBox150
        cs(3) = CheckBox151
        cs(4) = CheckBox305
        cs(5) = CheckBox308
        Return cs
    End Function
    Private Sub Button126_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button126.Click
        ' Same "全"/"清" toggle, applied to the F_5x_cnums_zi group. Any caption other than those
        ' two leaves the boxes unchanged.
        If Button126.Text = "全" Then
            KFun.S_ComSet_Chk(F_5x_cnums_zi(), 1, 1000, 1000)
            Button126.Text = "清"
        ElseIf Button126.Text = "清" Then
            KFun.S_ComSet_Chk(F_5x_cnums_zi(), 0, 1000, 1000)
            Button126.Text = "全"
        End If
    End Sub
  
End Class
