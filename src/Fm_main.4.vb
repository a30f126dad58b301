' Handles the main form's ball buttons and the menu commands that act on the bet tables D3xzi,
' D3xzu, D2xzi and D2xzu and on their grids. Each ball button passes itself to S_ball_corlor. The
' menu handlers call shared helpers that copy bet numbers to the clipboard, delete rows from a
' DataTable and its grid, or purge rows by a KFunc test. After any change to a straight table, the
' matching S_3x_result or S_2x_result refresh runs. The function menu opens the help, settings,
' award, data, about and key windows. Before the data window opens, stale rows with an empty
' result are removed from Dgw_d and DBTB and then saved through Fm_start.S_mdbup.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    '|----继承全局模块类------------------------|
    '|------------------------------------------|
    Dim KFunc As KFUN   '定义类金属模块
    '|----继承全局模块类变量---------------------|
    '|------------------------------------------|

    Private Sub btn_g8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_g8.Click
        ' Every ball handler from here to the results region has this same one-line shape: it
        ' forwards its own button to S_ball_corlor. A new ball button therefore needs one more
        ' handler like this, with its own Handles clause.
        S_ball_corlor(btn_g8)
    End Sub
    Private Sub btn_g9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_g9.Click
        S_ball_corlor(btn_g9)
    End Sub
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        S_ball_corlor(Button64)
    End Sub
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        S_ball_corlor(Button58)
    End Sub
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        S_ball_corlor(Button66)
    End Sub
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        S_ball_corlor(Button51)
    End Sub
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        S_ball_corlor(Button69)
    End Sub
    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        S_ball_corlor(Button70)
    End Sub
    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        S_ball_corlor(Button72)
    End Sub
    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        S_ball_corlor(Button62)
    End Sub
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        S_ball_corlor(Button60)
    End Sub
    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        S_ball_corlor(Button71)
    End Sub
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        S_ball_corlor(Button67)
    End Sub
    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        S_ball_corlor(Button68)
    End Sub
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        S_ball_corlor(Button61)
    End Sub
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        S_ball_corlor(Button57)
    End Sub
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        S_ball_corlor(Button56)
    End Sub
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        S_ball_corlor(Button53)
    End Sub
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        S_ball_corlor(Button63)
    End Sub
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        S_ball_corlor(Button49)
    End Sub
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        S_ball_corlor(Button65)
    End Sub
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        S_ball_corlor(Button59)
    End Sub
    Private Sub Button355_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button355.Click
        S_ball_corlor(Button355)
    End Sub
    Private Sub Button358_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button358.Click
        S_ball_corlor(Button358)
    End Sub
    Private Sub Button354_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button354.Click
        S_ball_corlor(Button354)
    End Sub
    Private Sub Button359_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button359.Click
        S_ball_corlor(Button359)
    End Sub
    Private Sub Button353_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button353.Click
        S_ball_corlor(Button353)
    End Sub
    Private Sub Button352_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button352.Click
        S_ball_corlor(Button352)
    End Sub
    Private Sub Button292_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button292.Click
        S_ball_corlor(Button292)
    End Sub
    Private Sub Button356_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button356.Click
        S_ball_corlor(Button356)
    End Sub
    Private Sub Button357_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button357.Click
        S_ball_corlor(Button357)
    End Sub
    Private Sub Button351_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button351.Click
        S_ball_corlor(Button351)
    End Sub
    Private Sub Btn_w0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w0.Click
        S_ball_corlor(Btn_w0)
    End Sub
    Private Sub Btn_w1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w1.Click
        S_ball_corlor(Btn_w1)
    End Sub
    Private Sub Btn_w2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w2.Click
        S_ball_corlor(Btn_w2)
    End Sub
    Private Sub Btn_w3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w3.Click
        S_ball_corlor(Btn_w3)
    End Sub
    Private Sub Btn_w4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w4.Click
        S_ball_corlor(Btn_w4)
    End Sub
    Private Sub Btn_w5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w5.Click
        S_ball_corlor(Btn_w5)
    End Sub
    Private Sub Btn_w6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w6.Click
        S_ball_corlor(Btn_w6)
    End Sub
    Private Sub Btn_w7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w7.Click
        S_ball_corlor(Btn_w7)
    End Sub
    Private Sub Btn_w8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w8.Click
        S_ball_corlor(Btn_w8)
    End Sub
    Private Sub Btn_w9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_w9.Click
        S_ball_corlor(Btn_w9)
    End Sub
    Private Sub Btn_q0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q0.Click
        S_ball_corlor(Btn_q0)
    End Sub
    Private Sub Btn_q1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q1.Click
        S_ball_corlor(Btn_q1)
    End Sub
    Private Sub Btn_q2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q2.Click
        S_ball_corlor(Btn_q2)
    End Sub
    Private Sub Btn_q3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q3.Click
        S_ball_corlor(Btn_q3)
    End Sub
    Private Sub Btn_q4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q4.Click
        S_ball_corlor(Btn_q4)
    End Sub
    Private Sub Btn_q5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q5.Click
        S_ball_corlor(Btn_q5)
    End Sub
    Private Sub Btn_q6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q6.Click
        S_ball_corlor(Btn_q6)
    End Sub
    Private Sub Btn_q7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q7.Click
        S_ball_corlor(Btn_q7)
    End Sub
    Private Sub Btn_q8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q8.Click
        S_ball_corlor(Btn_q8)
    End Sub
    Private Sub Btn_q9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_q9.Click
        S_ball_corlor(Btn_q9)
    End Sub
    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button100.Click
        S_ball_corlor(Button100)
    End Sub
    Private Sub Button92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button92.Click
        S_ball_corlor(Button92)
    End Sub
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        S_ball_corlor(Button87)
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        S_ball_corlor(Button10)
    End Sub
    Private Sub Button99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button99.Click
        S_ball_corlor(Button99)
    End Sub
    Private Sub Button91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button91.Click
        S_ball_corlor(Button91)
    End Sub
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        S_ball_corlor(Button83)
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        S_ball_corlor(Button6)
    End Sub
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        S_ball_corlor(Button34)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        S_ball_corlor(Button5)
    End Sub
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        S_ball_corlor(Button101)
    End Sub
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        S_ball_corlor(Button105)
    End Sub
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        S_ball_corlor(Button107)
    End Sub
    Private Sub Button98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button98.Click
        S_ball_corlor(Button98)
    End Sub
    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button110.Click
        S_ball_corlor(Button110)
    End Sub
    Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button109.Click
        S_ball_corlor(Button109)
    End Sub
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        S_ball_corlor(Button108)
    End Sub
    Private Sub Button90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button90.Click
        S_ball_corlor(Button90)
    End Sub
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        S_ball_corlor(Button106)
    End Sub
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        S_ball_corlor(Button35)
    End Sub
    Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button112.Click
        S_ball_corlor(Button112)
    End Sub
    Private Sub Button113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button113.Click
        S_ball_corlor(Button113)
    End Sub
    Private Sub Button120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button120.Click
        S_ball_corlor(Button120)
    End Sub
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        S_ball_corlor(Button103)
    End Sub
    Private Sub Button121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button121.Click
        S_ball_corlor(Button121)
    End Sub
    Private Sub Button122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button122.Click
        S_ball_corlor(Button122)
    End Sub
    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button111.Click
        S_ball_corlor(Button111)
    End Sub
    Private Sub Button97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button97.Click
        S_ball_corlor(Button97)
    End Sub
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        S_ball_corlor(Button104)
    End Sub
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        S_ball_corlor(Button47)
    End Sub
    '|================================================================================|
    '| 过滤结果 操作(键盘操作)                                                        |
    '|================================================================================|
#Region "所有结果操作"
    ''' <summary>
    ''' Builds a plain-text list of bet numbers and puts it on the clipboard. w = 0 takes rows from
    ''' the DataTable and w = 1 takes the selected grid rows. With s = 10 the numbers are separated
    ''' by line breaks, and any other s separates them with single spaces. Every call in this file
    ''' leaves s at 10.
    ''' </summary>
    Private Sub S_result_cp(ByVal w As Integer, ByVal Sdgw As DataGridView, ByVal Dtb As DataTable, Optional ByVal s As Integer = 10)      '(w=0 复制所有，1 复制选择)
        Dim i As Integer, n As Integer
        Dim sqnum As String, bakn As String, leftn As String
        Dim tp As TextDataFormat

        ' Both guards show a KFunc message and exit without touching the clipboard, so a failed
        ' copy leaves the clipboard's previous content in place.
        If Dtb.Rows.Count = 0 Then
            KFunc.S_MsgA("没有可以复制的投注!" & vbCrLf & vbCrLf & "最佳操作:" & vbCrLf & "    先投注,再左键单击或拖动选中要复制的行!")
            Exit Sub
        End If
        ' A grid selection is required even for w = 0, although the copy-all branch never reads
        ' the selection.
        If Sdgw.SelectedRows.Count = 0 Then
            KFunc.S_MsgA("没有选中要复制的投注!" & vbCrLf & vbCrLf & "最佳操作:" & vbCrLf & "    左键单击或拖动选中要复制的行!")
            Exit Sub
        End If
        ' For w = 1, n becomes the count that drives the reverse loop over SelectedRows. The
        ' copy-all branch loops over Dtb.Rows directly.
        If w = 0 Then
            n = Dtb.Rows.Count - 1
        ElseIf w = 1 Then
            n = Sdgw.SelectedRows.Count
        End If
        leftn = ""
        sqnum = ""
        bakn = ""
        If w = 0 Then                                                '复制所有
            For i = 0 To Dtb.Rows.Count - 1
                leftn = ""
                ' In the DataTable the bet number sits in column 0. The inner loop keeps every
                ' character except "-" and space, so "1-2 3" becomes "123".
                sqnum = Dtb.Rows.Item(i).Item(0)
                For ii = 1 To sqnum.Length
                    If Mid(sqnum, ii, 1) <> "-" And Mid(sqnum, ii, 1) <> " " Then leftn += Mid(sqnum, ii, 1)
                Next
                ' Only the first 15 table rows (i = 0 to 14) are written to the clipboard, however
                ' many rows the table holds.
                If i < 15 Then
                    If s <> 10 Then
                        bakn = bakn + leftn + Space(1)
                    Else
                        ' Only the table's final row skips the line break. With three rows
                        ' "1-2-3", "4-5-6" and "7-8-9" the text is "123", CrLf, "456", CrLf,
                        ' "789".
                        If i <> Dtb.Rows.Count - 1 Then
                            bakn = bakn + leftn + vbCrLf       '换行
                        Else
                            bakn = bakn + leftn                '结尾不换行s
                        End If
                    End If
                End If
            Next
        ElseIf w = 1 Then                                         '只复制选择
            ' The selection is walked from its last index down to 0, so the entry at index 0 is
            ' appended last and is the one written without a trailing line break.
            For i = n - 1 To 0 Step -1
                ' In the grid the bet number is read from column 1, because column 0 holds the
                ' row's sequence number, as the delete helpers below rely on.
                sqnum = Sdgw.SelectedRows(i).Cells(1).Value
                leftn = ""
                For ii = 1 To sqnum.Length
                    If Mid(sqnum, ii, 1) <> "-" And Mid(sqnum, ii, 1) <> " " Then leftn += Mid(sqnum, ii, 1)
                Next
                If s <> 10 Then
                    bakn = bakn + leftn + Space(1)
                Else
                    If i <> 0 Then                                              '结尾不换行
                        bakn = bakn + leftn + vbCrLf
                    Else
                        bakn = bakn + leftn
                    End If
                End If
            Next
        End If
        ' Trim removes the single trailing space left by the space-separated mode. For example,
        ' "123 456 " becomes "123 456".
        bakn = Trim(bakn)                                                               '去掉末尾换行
        ' tp is never assigned, so it keeps the enum default of 0, which is TextDataFormat.Text.
        ' The clipboard therefore receives plain text.
        My.Computer.Clipboard.SetText(bakn, tp)
    End Sub
    ''' <summary>
    ''' Deletes bets from a DataTable through its grid. w = 0 clears the table, and w = 1 removes
    ''' only the selected rows. Both modes stop with a message when the table is empty or nothing is
    ''' selected.
    ''' </summary>
    Private Sub S_result_del(ByVal w As Integer, ByVal Sdgw As DataGridView, ByVal Dtb As DataTable)
        If Dtb.Rows.Count = 0 Then
            KFunc.S_MsgA("没有可以删除的行!")
            Exit Sub
        End If
        If Sdgw.SelectedRows.Count = 0 Then
            KFunc.S_MsgA("请选择要操作的行!")
            Exit Sub
        End If
        ' The whole-table clear goes through DataTable.Reset and does not touch grid rows here.
        If w = 0 Then
            Dtb.Reset()
        ElseIf w = 1 Then
            ' The collection gathers the grid's column 0 value for each selected row, scanning
            ' from the top. That value is read as the row's 1-based position in Dtb.
            Dim c As New Collection
            Dim i As Integer, n As Integer
            n = Sdgw.SelectedRows.Count
            For i = 0 To Sdgw.RowCount - 1
                If Sdgw.Rows(i).Selected Then c.Add(Sdgw.Rows(i).Cells(0).Value)
            Next
            ' Selected grid rows are removed from the highest SelectedRows index downward, so each
            ' removal leaves the indexes not yet visited valid.
            For i = n - 1 To 0 Step -1
                Sdgw.Rows.Remove(Sdgw.SelectedRows(i))
            Next
            ' Collection items are 1-based and are taken from last to first, so higher table
            ' positions are removed before lower ones. For example, if the selected sequence
            ' numbers are 2 and 5, table index 4 is removed first, then index 1, and index 1 still
            ' points at the intended row.
            For i = c.Count To 1 Step -1
                Dtb.Rows.Remove(Dtb.Rows(CInt(Val(c.Item(i)) - 1)))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Deletes rows from a grid that has no table behind it. w = 0 clears every row, and any other
    ''' w removes the selected rows and renumbers what remains. Both modes stop with a message on an
    ''' empty grid or an empty selection.
    ''' </summary>
    Private Sub S_result_del_dgw(ByVal w As Integer, ByVal Sdgw As DataGridView)
        If Sdgw.Rows.Count = 0 Then
            KFunc.S_MsgA("没有可以删除的行!")
            Exit Sub
        End If
        If Sdgw.SelectedRows.Count = 0 Then
            KFunc.S_MsgA("请选择要操作的行!")
            Exit Sub
        End If
        If w = 0 Then
            ' Setting RowCount to 0 drops every row in one step.
            Sdgw.RowCount = 0
        Else
            Dim c As New Collection
            Dim i As Integer, n As Integer
            n = Sdgw.SelectedRows.Count
            For i = 0 To Sdgw.RowCount - 1
                If Sdgw.Rows(i).Selected Then c.Add(Sdgw.Rows(i).Cells(0).Value)
            Next
            ' Removal runs from the highest SelectedRows index downward so that the shrinking
            ' selection collection keeps valid indexes.
            For i = n - 1 To 0 Step -1
                Sdgw.Rows.Remove(Sdgw.SelectedRows(i))
            Next
            ' Column 0 is rewritten as 1, 2, 3 and so on, keeping the sequence numbers continuous.
            ' For example, rows 1 to 5 with 2 and 4 deleted become 1, 2, 3.
            If Sdgw.RowCount > 0 Then
                For i = 0 To Sdgw.RowCount - 1
                    Sdgw.Rows(i).Cells(0).Value = i + 1                             '设置序号行
                Next
            End If
        End If
        ' Focus moves to Dgw_d whichever grid was passed in.
        Dgw_d.Focus()
    End Sub
#End Region
#Region "垃圾清理 ..."
    ''' <summary>
    ''' Removes from D3xzi every bet for which KFunc.F_zx36 returns s, then refreshes through
    ''' S_3x_result. The menu passes 2 for cTool_delzu3 and 3 for cTool_delzu6.
    ''' </summary>
    Private Sub S_result_delzx36(ByVal s As Integer)
        Dim i As Integer, n As Integer
        Dim sqnum As String
        ' An empty table shows a message and skips both the scan and the refresh.
        If D3xzi.Rows.Count = 0 Then
            KFunc.S_MsgA("没有投注需要删除!")
            Exit Sub
        End If
        ' The loop runs from the last row to the first, so removing a row never shifts a row that
        ' has not been checked yet.
        For i = D3xzi.Rows.Count - 1 To 0 Step -1
            sqnum = D3xzi.Rows(i).Item(0)
            n = KFunc.F_zx36(sqnum)
            If n = s Then D3xzi.Rows.Remove(D3xzi.Rows(i))
        Next
        S_3x_result()
    End Sub
#End Region

#Region "所有菜单栏事件..."
#Region "功能菜单区..."
    ''' <summary>
    ''' Opens the compiled help file from the program's startup folder, or shows a critical message
    ''' box when the file is not there.
    ''' </summary>
    Private Sub S_helps()
        ' A new, unplaced Control is enough to act as the parent argument that Help.ShowHelp
        ' requires.
        Dim thisform As New Control
        Dim FileName As String
        FileName = Application.StartupPath & "\killnumhelp.chm"
        If My.Computer.FileSystem.FileExists(FileName) = True Then
            Help.ShowHelp(thisform, FileName)
        Else
            ' This path uses MsgBox directly instead of KFunc.S_MsgA.
            MsgBox("帮助文件损坏或不存在!" & ControlChars.CrLf & "请重新安装程序后再试！", MsgBoxStyle.Critical, "抱歉...")
        End If
    End Sub
    Private Sub cToolS_hlps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_hlps.Click
        S_helps()
    End Sub
    ''' <summary>
    ''' Before the settings dialog opens, the text of every combo in Fm_set.F_set_cmb is captured
    ''' into the shared strset.
    ''' </summary>
    Private Sub ToolS_set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolS_set.Click
        Dim i As Integer
        strset = ""
        For i = 0 To Fm_set.F_set_cmb.length - 1
            ' Each text is followed by vbNullChar, so empty entries stay countable. For example,
            ' combos "A", "" and "B" give "A", NUL, NUL, "B", NUL.
            strset = strset & Fm_set.F_set_cmb(i).text & vbNullChar
        Next

        ' ShowDialog is modal, so strset still holds the values from before the dialog for as long
        ' as the dialog is open.
        Fm_set.ShowDialog()
    End Sub
    Private Sub ToolS_xcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolS_xcal.Click
        Fm_xcal.Show()
    End Sub
    ''' <summary>
    ''' Opens the award dialog unless the selected filter tab and the chosen lottery type are
    ''' incompatible.
    ''' </summary>
    Private Sub Tools_award_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tools_award.Click
        Dim f As Integer = Tab_filter.SelectedIndex
        ' For the two lottery types tested here, filter tab index 2 is refused: the message
        ' describes its bets as five-digit, so they cannot match these types, and the dialog does
        ' not open.
        If (Cmb_lot.Text = "福彩3D" Or Cmb_lot.Text = "时时乐") And f = 2 Then       '单式 3
            KFunc.S_MsgA("无法兑奖!" & vbCrLf & "因为当前投注为五星,与当前彩种不会匹配," & vbCrLf & "请另选彩种,或切换到其它过滤选项卡后再试!")
            Exit Sub
        End If
        Fm_award.ShowDialog()
    End Sub
    Private Sub Tools_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tools_about.Click
        Fm_about.ShowDialog()
    End Sub
    ''' <summary>
    ''' When the shared KLOT is above 2, stale grid rows are removed and the result is saved before
    ''' the data window opens. Otherwise the data window opens directly.
    ''' </summary>
    Private Sub cTools_datas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTools_datas.Click
        If KLOT > 2 Then
            ' Today is formatted as six digits, yyMMdd, to match the first six characters of each
            ' row's column 0 value.
            Dim today As String = Format(Now, "yyMMdd")
            Dim dgwday As String
            Dim i As Integer
            ' The grid is scanned from its last row to its first, because rows are removed during
            ' the scan.
            For i = Dgw_d.RowCount - 1 To 0 Step -1
                dgwday = Mid(Dgw_d.Rows(i).Cells(0).Value, 1, 6)
                ' Both operands are fixed-width yyMMdd digit strings, so the string comparison
                ' orders them the same way as the days they encode, and "<" selects only rows from
                ' earlier days.
                If dgwday < today Then
                    ' Only earlier rows whose column 1 is empty are removed. Rows that have a
                    ' result, and rows dated today, stay.
                    If Dgw_d.Rows(i).Cells(1).Value.ToString = "" Then                     '未知 结果删除
                        ' The period's row in DBTB is deleted too, so S_mdbup removes it from knums.mdb.
                        For Each r As DataRow In DBTB.Select("", "", DataViewRowState.CurrentRows)
                            ' Select returns an array, so marking rows with Delete inside the loop
                            ' does not disturb the iteration. Delete only flags the row as
                            ' deleted.
                            If r.Item(0).ToString = Dgw_d.Rows(i).Cells(0).Value.ToString Then r.Delete()
                        Next
                        ' The grid row is removed after its table rows are flagged, because the
                        ' match reads this row's column 0 value.
                        Dgw_d.Rows.Remove(Dgw_d.Rows(i))
                    End If
                End If
            Next
            ' Fm_start.S_mdbup runs whenever KLOT is above 2, even when the scan removed nothing.
            Fm_start.S_mdbup()
        End If
        Fm_data.Show()
        ' Restoring the window state before Activate brings back a minimized data window that Show
        ' alone would leave minimized.
        Fm_data.WindowState = FormWindowState.Normal
        Fm_data.Activate()
    End Sub
    Private Sub cTools_mov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cToolS_mov.Click
        ' Passing a web address to Process.Start hands it to the system's default browser.
        Dim shellStr As String = "http://www.lottofilter.example"
        Call Process.Start(shellStr)
    End Sub
    Private Sub Tools_key_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tools_key.Click
        fm_zhregs.ShowDialog()
    End Sub
#End Region

#Region "三星直选菜单栏"
    Private Sub cTool_3xzi_op_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_op.Click
        ' S_files_open receives 3 here and 2 in the two-digit straight menu, which selects the
        ' target per bet type.
        S_files_open(3)                                                          '3指直选
    End Sub
    Private Sub cTool_3xzi_svs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_svs.Click
        ' The suggested file name joins the lottery combo text, a bet-type label and the current
        ' row count. For example, 25 rows give the lottery text followed by "直选_25注".
        Dim da As String = Cmb_lot.Text & "直选_" & D3xzi.Rows.Count & "注"
        S_files_save(da, D3xzi, 10)
    End Sub
    Private Sub cTool_3xzi_svh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_svh.Click
        Dim da As String = Cmb_lot.Text & "直选_" & D3xzi.Rows.Count & "注"
        ' The svs handlers pass 10 to S_files_save and the svh handlers pass 3. The rest of each
        ' pair is identical.
        S_files_save(da, D3xzi, 3)
    End Sub
    Private Sub cTool_3xzi_cpselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_cpselc.Click
        S_result_cp(1, Dgw_3xzi, D3xzi)                                            '单次复制程序
    End Sub
    Private Sub cTool_3xzi_cpall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_cpall.Click
        S_result_cp(0, Dgw_3xzi, D3xzi)
    End Sub
    Private Sub cTool_3xzi_delre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_delre.Click
        ' Each change to D3xzi below is followed by S_3x_result, so the view is refreshed only
        ' after the table has been changed.
        KFunc.S_Delrepeat(D3xzi)                                               '去重操作
        S_3x_result()
    End Sub
    Private Sub cTool_3xzi_sort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_sort.Click
        S_Dtb_sort(D3xzi, Dgw_3xzi)                                       '投注排序
        S_3x_result()
    End Sub
    Private Sub cTool_3xzi_delselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_delselc.Click
        ' Delete-selected uses w = 1 and clean-all uses w = 0 of S_result_del on the same grid and
        ' table pair.
        S_result_del(1, Dgw_3xzi, D3xzi)
        S_3x_result()
    End Sub
    Private Sub cTool_3xzi_clnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzi_clnall.Click
        S_result_del(0, Dgw_3xzi, D3xzi)
        S_3x_result()
    End Sub
    Private Sub cTool_delzu3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_delzu3.Click
        ' Argument 2 and argument 3 are the values compared with KFunc.F_zx36 in S_result_delzx36.
        S_result_delzx36(2)
    End Sub
    Private Sub cTool_delzu6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_delzu6.Click
        S_result_delzx36(3)
    End Sub
#End Region
#Region "三星组选菜单栏"
    ''' <summary>
    ''' The group table menus offer only save and copy, so these handlers call no refresh.
    ''' </summary>
    Private Sub cTool_3xzu_svs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzu_svs.Click
        Dim da As String = Cmb_lot.Text & "组选_" & D3xzu.Rows.Count & "注"
        S_files_save(da, D3xzu, 10)
    End Sub
    Private Sub cTool_3xzu_svh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzu_svh.Click
        Dim da As String = Cmb_lot.Text & "组选_" & D3xzu.Rows.Count & "注"
        S_files_save(da, D3xzu, 3)
    End Sub
    Private Sub cTool_3xzu_cpselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzu_cpselc.Click
        S_result_cp(1, Dgw_3xzu, D3xzu)                                            '单次复制程序
    End Sub
    Private Sub cTool_3xzu_cpall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_3xzu_cpall.Click
        S_result_cp(0, Dgw_3xzu, D3xzu)
    End Sub
#End Region
#Region "二星直选菜单栏"
    Private Sub cTool_2xzi_op_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_op.Click
        ' These two-digit straight handlers mirror the three-digit ones with D2xzi, Dgw_2xzi and
        ' S_2x_result.
        S_files_open(2)
    End Sub
    Private Sub cTool_2xzi_svs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_svs.Click
        Dim da As String = Cmb_lot.Text & "二星直选_" & D2xzi.Rows.Count & "注"
        S_files_save(da, D2xzi, 10)
    End Sub
    Private Sub cTool_2xzi_svh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_svh.Click
        Dim da As String = Cmb_lot.Text & "二星直选_" & D2xzi.Rows.Count & "注"
        S_files_save(da, D2xzi, 3)
    End Sub
    Private Sub cTool_2xzi_cpselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_cpselc.Click
        S_result_cp(1, Dgw_2xzi, D2xzi)                                            '单次复制程序
    End Sub
    Private Sub cTool_2xzi_cpall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_cpall.Click
        S_result_cp(0, Dgw_2xzi, D2xzi)
    End Sub
    Private Sub cTool_2xzi_delre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_delre.Click
        KFunc.S_Delrepeat(D2xzi)                                               '去重操作
        S_2x_result()
    End Sub
    Private Sub cTool_2xzi_sort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_sort.Click
        S_Dtb_sort(D2xzi, Dgw_2xzi)                                       '投注排序
        S_2x_result()
    End Sub
    Private Sub cTool_2xzi_delselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_delselc.Click
        S_result_del(1, Dgw_2xzi, D2xzi)
        S_2x_result()
    End Sub
    ''' <summary>
    ''' This handler is attached to the cTool_2xzi_delall menu item and clears the whole two-digit
    ''' straight table.
    ''' </summary>
    Private Sub cTool_2xzi_clnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzi_delall.Click
        S_result_del(0, Dgw_2xzi, D2xzi)
        S_2x_result()
    End Sub
#End Region
#Region "二星组选菜单栏"
    ''' <summary>
    ''' These two-digit group handlers mirror the three-digit group save and copy with D2xzu and
    ''' Dgw_2xzu.
    ''' </summary>
    Private Sub cTool_2xzu_svs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzu_svs.Click
        Dim da As String = Cmb_lot.Text & "二星组选_" & D2xzu.Rows.Count & "注"
        S_files_save(da, D2xzu, 10)
    End Sub
    Private Sub cTool_2xzu_svh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzu_svh.Click
        Dim da As String = Cmb_lot.Text & "二星组选_" & D2xzu.Rows.Count & "注"
        S_files_save(da, D2xzu, 3)
    End Sub
    Private Sub cTool_2xzu_cpselc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzu_cpselc.Click
        S_result_cp(1, Dgw_2xzu, D2xzu)                                            '单次复制程序
    End Sub
    Private Sub cTool_2xzu_cpall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTool_2xzu_cpall.Click
        S_result_cp(0, Dgw_2xzu, D2xzu)
    End Sub
#End Region
#End Region

End Class
