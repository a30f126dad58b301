' Shows the draw history of a chosen lottery in Dgw_d, builds a three-branch tree of trend,
' statistics and prediction items in TVW, and turns digit strings into pattern indexes. On load,
' the lottery list is filled according to Fm_start.Softn and the main window's lottery is
' selected. Each change of lottery sets klot, clears Dgw_v, refills Dgw_d through S_DataSource and
' rebuilds the tree. The F_Txt* classifiers map a digit string to its position in a fixed pattern
' table. F_TxtCWH also reads the seven Dgw_d rows above a given period, so it depends on
' S_DataSource having filled and sorted the grid and on klot being set first. ZiTzu is one shared
' table that S_2x_touzu and S_3x_touzu rebuild from scratch.
Imports System.Data.OleDb

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its text, from the sixth character on, is compared against trend item names in
    ''' Dgw_v_CellCliCLK to decide whether a click on Dgw_v may place marks.
    ''' </summary>
    Friend WithEvents lb_wning As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TVW As System.Windows.Forms.TreeView
    Friend WithEvents Cmb_data_lot As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each row holds a period in column 0 and the drawn numbers in column 1. F_TxtCWH matches
    ''' periods against column 0 and reads digits from column 1.
    ''' </summary>
    Friend WithEvents Dgw_d As System.Windows.Forms.DataGridView
    Friend WithEvents Dgw_v As System.Windows.Forms.DataGridView

    ''---调用类
    Private klot As Integer 'lot
    ''' <summary>
    ''' Holds one row per possible number, with columns zix (the number text) and rong (an integer).
    ''' Each rebuild starts by clearing it through S_Cln_ZixTzu.
    ''' </summary>
    Private ZiTzu As New DataTable

    ''' <summary>
    ''' Toggles a marker in the fourth row from the bottom of Dgw_v, but only for selected cells at
    ''' or right of the first pale-green cell in the last row. It does this only while the status
    ''' label names a listed trend item.
    ''' </summary>
    Private Sub Dgw_v_CellCliCLK(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgw_v.CellClick
        Dim i, sta51, sta52 As Integer
        sta51 = 0
        sta52 = 0
        ' Mid from position 6 drops the first five characters of the label, leaving only the item
        ' name to compare.
        Dim str_lb As String = Mid(lb_wning.Text, 6, lb_wning.Text.Length)
        ' Names accepted as markable trend views. Many of them are the same strings added as
        ' leaves under the first branch in S_addvtreeiteam.
        Dim strlog As String() = _
                        {"二星位遗", "二星号遗", "二星形态", "二星连号", "二星和", "二星合", "二星跨度", "二星积尾合", "二星位积合", "三星位遗", _
                         "三星号遗", "号码个数", "连号类型", "凹凸特征", "号码区段", "三星跨度", "三星散度", "三星偏度", "大小", "奇偶", _
                         "质合", "余数", "定位大小", "定位奇偶", "定位质合", "定位余数", "大中小", "冷温热", "传邻孤", "复隔中", _
                         "定位大中小", "定位冷温热", "定位传邻孤", "定位复隔中", "三星和值", "三星合", "百十合", "十个合", "百个合", "三星积尾合", _
                         "三星位积合", "百十差", "十个差", "百个差", "中等号", "3星_向心指数", "3星_对称指数", "3星_聚合指数", "3星_同位波动指数", "3星_综合复杂指数", _
                         "五星号遗", "万位", "千位", "百位", "十位", "个位", "五星个数", "五星AC值", "五星散度", "五星偏度", _
                         "五星大小", "五星奇偶", "五星质合", "五星余数", "五星合", "五星前三合", "五星中三合", "五星后三合", "五星首尾合", "五星跨度", _
                         "前三跨度", "中三跨度", "后三跨度", "五星位积合", "五星间距合", "向心指数", "对称指数", "聚合指数", "同位波动指数", "综合复杂指数", "边距", "五星边距"}
        For i = 0 To strlog.Length - 1
            If str_lb = strlog(i) Then
                sta51 = sta51 + 1
                Exit For
            End If
        Next
        ' The mark row is RowCount - 4, so fewer than four rows would give a negative row index.
        If Dgw_v.RowCount < 4 Then Exit Sub
        If sta51 > 0 Then
            ' The first column whose last-row cell is PaleGreen becomes the starting column. If no
            ' cell is PaleGreen, sta52 stays 0 and every column is eligible.
            For i = 0 To Dgw_v.ColumnCount - 1
                If Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(i).Style.BackColor = Color.PaleGreen Then
                    sta52 = i
                    Exit For
                End If
            Next
        End If

        If sta51 > 0 Then
            For i = sta52 To Dgw_v.ColumnCount - 1
                ' For example, with 10 rows the marks go into row index 6. Each selected cell is
                ' deselected after toggling, so the same cell is not toggled again until it is
                ' reselected.
                If Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Selected = True Then
                    ' An empty cell gets a magenta dot, and a cell holding anything is emptied. A
                    ' second click on the same cell therefore undoes the first.
                    If Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Value = Nothing Then
                        Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Value = "●"
                        Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Style.ForeColor = Color.Magenta
                        Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Selected = False
                    Else
                        Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Value = Nothing
                        Dgw_v.Rows(Dgw_v.RowCount - 4).Cells(i).Selected = False
                    End If
                End If
            Next
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills the lottery combo from str_lot0 according to s. A value of 0 lists all twelve entries,
    ''' 1 to 10 each list a fixed subset, and any other value leaves the combo empty.
    ''' </summary>
    Public Sub S_datalotiteam(ByVal s As Integer)
        Dim str_lot0 As String() = {"福彩3D", "排列三", "排列五后3位", "时时乐", "重庆时时彩后3位", "重庆时时彩前3位", "天津时时彩后3位", "天津时时彩前3位", "内蒙时时彩后3位", "内蒙时时彩前3位", "新疆时时彩后3位", "新疆时时彩前3位"}
        Dim str_lot1 As String() = {"福彩3D", "排列五", "时时乐", "重庆时时彩", "天津时时彩", "内蒙时时彩", "新疆时时彩"}
        Dim i As Integer
        Cmb_data_lot.Items.Clear()
        If s = 0 Then
            For i = 0 To str_lot0.Length - 1
                Cmb_data_lot.Items.Add(str_lot0(i))
            Next
        ElseIf s = 1 Then
            Cmb_data_lot.Items.Add(str_lot0(0))
        ElseIf s = 2 Then
            Cmb_data_lot.Items.Add(str_lot0(1))
            Cmb_data_lot.Items.Add(str_lot0(2))
        ElseIf s = 3 Then
            Cmb_data_lot.Items.Add(str_lot0(1))
        ElseIf s = 4 Then
            Cmb_data_lot.Items.Add(str_lot0(0))
            Cmb_data_lot.Items.Add(str_lot0(1))
        ElseIf s = 5 Then
            Cmb_data_lot.Items.Add(str_lot0(3))
        ElseIf s = 6 Then
            ' Indexes 4 to 7 give four entries, the most of any single choice apart from s = 0.
            For i = 4 To 7
                Cmb_data_lot.Items.Add(str_lot0(i))
            Next

        ElseIf s = 7 Then
            Cmb_data_lot.Items.Add(str_lot0(4))
            Cmb_data_lot.Items.Add(str_lot0(5))
        ElseIf s = 8 Then
            Cmb_data_lot.Items.Add(str_lot0(6))
            Cmb_data_lot.Items.Add(str_lot0(7))
        ElseIf s = 9 Then
            Cmb_data_lot.Items.Add(str_lot0(8))
            Cmb_data_lot.Items.Add(str_lot0(9))
        ElseIf s = 10 Then
            Cmb_data_lot.Items.Add(str_lot0(10))
            Cmb_data_lot.Items.Add(str_lot0(11))
        End If


    End Sub
    ''' <summary>
    ''' The combo must be filled before SelectedIndex is set. IndexOf gives -1 when the main
    ''' window's lottery is not in the list, which leaves nothing selected.
    ''' </summary>
    Private Sub Fm_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        S_datalotiteam(Fm_start.Softn)
        Cmb_data_lot.SelectedIndex = Cmb_data_lot.Items.IndexOf(Fm_main.Cmb_lot.Text) '随主窗口彩种
    End Sub
    '切换彩种
    Private Sub Cmb_data_lot_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_data_lot.SelectedIndexChanged
        ' klot is assigned before anything else here, so later calls to F_TxtCWH see the code of
        ' the lottery now shown.
        klot = KFun.F_reLotCode(Cmb_data_lot.Text)
        ' Setting both counts to zero removes every row and column of the view grid, so no view
        ' from the previous lottery remains.
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        S_DataSource()
        ' The tree is rebuilt from the data code of the new lottery. S_addvtreeiteam adds
        ' five-star branches unless that code is 0 or 2.
        S_addvtreeiteam(KFun.F_reDataCode(Cmb_data_lot.Text))
    End Sub
    '切换期数
    Private Sub Cmb_d_q_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_d_q.TextChanged
        ' Reloads the view named by the selected tree node whenever the period text changes. With
        ' no node selected, nothing happens.
        If TVW.SelectedNode IsNot Nothing Then S_changcLOT(TVW.SelectedNode.Text)
    End Sub
    ''' <summary>
    ''' Lists the chosen lottery's table of Fm_start's data set in Dgw_d, sorted by period, the way
    ''' Fm_main.S_view does. Before a lottery is chosen here, Fm_main's lottery is read.
    ''' </summary>
    Public Sub S_DataSource()
        Dim lot As String = Cmb_data_lot.Text
        If lot = "" Then lot = Fm_main.Cmb_lot.Text
        ' The table is picked from the data set by the lottery's data code, so the two lists must
        ' agree on that code.
        Dim DBTB As DataTable = Fm_start.F_dbTb()(KFun.F_reDataCode(lot))
        Dim i As Integer
        ' Clearing first keeps rows from an earlier lottery from mixing with the new ones.
        Dgw_d.RowCount = 0
        For i = 0 To DBTB.Rows.Count - 1
            Dgw_d.Rows.Add(DBTB.Rows(i).Item(0), DBTB.Rows(i).Item(1))
        Next
        ' F_TxtCWH treats the rows just above a period as its predecessors, so it relies on this
        ' ascending order by column 0.
        Dgw_d.Sort(Dgw_d.Columns(0), ComponentModel.ListSortDirection.Ascending)
    End Sub
    ''' <summary>
    ''' Builds three root nodes, 走势, 统计 and 预测, reached later by index 0 to 2. When s is 0 or 2,
    ''' each root gets two-star and three-star groups. Otherwise each root also gets a five-star
    ''' group. The separator strings are added as ordinary nodes.
    ''' </summary>
    Private Sub S_addvtreeiteam(ByVal s As Integer)
        Dim i As Integer
        Dim a1 As Integer = 0
        Dim a2 As Integer = 0
        ' a1 and a2 are the last indexes taken from strtree2 and strtree3. strtree2 has 56
        ' entries, so 55 takes all of them, while 53 stops at 3星_综合复杂指数 and leaves out the final
        ' separator and 聚波组合. strtree3 has 43 entries, so 42 takes all of them, while 39 stops at
        ' 综合复杂指数 and leaves out the last separator and both 聚波组合 items.
        If Fm_main.Custm = 1 Then
            a1 = 55
            a2 = 42
        Else
            a1 = 53
            a2 = 39
        End If
        TVW.Nodes.Clear()

        Dim strtree1 As String() = {"二星位遗", "二星号遗", "----------", "二星形态", "二星连号", "----------", _
                                     "二星和", "二星合", "----------", "二星跨度", "二星积尾合", "二星位积合"}
        Dim strtree2 As String() = {"三星位遗", "三星号遗", "----------", "号码个数", "连号类型", "凹凸特征", "号码区段", "----------", _
                                     "三星跨度", "三星散度", "三星偏度", "----------", "大小", "奇偶", "质合", "余数", "----------", "定位大小", "定位奇偶", _
                                     "定位质合", "定位余数", "----------", "大中小", "冷温热", "传邻孤", "复隔中", "----------", "定位大中小", "定位冷温热", _
                                     "定位传邻孤", "定位复隔中", "----------", "三星和值", "三星合", "百十合", "十个合", "百个合", "----------", "三星积尾合", _
                                     "三星位积合", "----------", "百十差", "十个差", "百个差", "----------", "中等号", "边距", _
                                     "----------", "3星_向心指数", "3星_对称指数", "3星_聚合指数", "---------------", "3星_同位波动指数", "3星_综合复杂指数", "---------------", _
                                     "聚波组合"}

        Dim strtree3 As String() = {"五星号遗", "----------", "万位", "千位", "百位", "十位", "个位", "----------", _
                                     "五星个数", "五星边距", "五星AC值", "----------", "五星散度", "五星偏度", "----------", "五星大小", "五星奇偶", "五星质合", _
                                     "五星余数", "----------", "五星合", "五星前三合", "五星中三合", "五星后三合", "五星首尾合", "----------", "五星跨度", "前三跨度", _
                                     "中三跨度", "后三跨度", "----------", "五星位积合", "五星间距合", "----------", "向心指数", "对称指数", "聚合指数", _
                                     "---------------", "同位波动指数", "综合复杂指数", "---------------", "中三聚波组合", "五星聚波组合"}
        Dim strtree4 As String() = {"2星出号", "----------", "二星十位", "二星个位", "----------", "2星重现", "2星组选重现", "----------", "2星和", "2星合", _
                                     "2星跨", "----------", "2星奇偶", "2星大小", "2星质合", "2星012", "----------", "四码定式", "五码定式", "六码定式", "七码定式", "八码定式"}

        Dim strtree5 As String() = {"3星出号", "3星组选", "----------", "三星百位", "三星十位", "三星个位", "----------", "3星重现", "3星组选重现", "----------", _
                                     "3星大小", "3星奇偶", "3星质合", "3星012", "----------", "三星区段", "----------", "3星和", "3星合", "3星跨", _
                                     "----------", "3星百十合", "3星十个合", "3星百个合", "----------", "3星百十差", "3星十个差", "3星百个差"}

        Dim strtree6 As String() = {"5星出号", "----------", "五星万位", "五星千位", "五星百位", "五星十位", "五星个位", "----------", "两位和", "三位和", _
                                     "四位和", "---------------", "两位合", "三位合", "四位合", "---------------", "两位遗漏和", "三位遗漏和", "四位遗漏和", "---------------", _
                                     "两位遗漏合", "三位遗漏合", "四位遗漏合", "---------------", "5星跨", "5星AC值", "----------", "5星重现", "5星尾组重现"}

        Dim strcod1 As String() = {"2星第1-3项", "2星第4-10项", "----------", "2星预测总容错", "----------", "2星一键中奖"}
        Dim strcod2 As String() = {"3星第123489项", "3星第5-7项", "3星第10-13项", "----------", "3星预测总容错", "----------", "3星一键中奖"}
        Dim strcod3 As String() = {"5星第1-4项", "5星第5-10项", "5星第11-12项", "----------", "5星预测总容错"}

        TVW.Nodes.Add("走势")
        TVW.Nodes.Add("统计")
        TVW.Nodes.Add("预测")
        If s = 0 Or s = 2 Then
            TVW.Nodes(0).Nodes.Add("二星走势")
            TVW.Nodes(0).Nodes.Add("三星走势")
            For i = 0 To strtree1.Length - 1
                TVW.Nodes(0).Nodes(0).Nodes.Add(strtree1(i))
            Next

            ' The limit a1 applies only in this branch. The five-star branch below always adds
            ' strtree2 in full.
            For i = 0 To a1
                TVW.Nodes(0).Nodes(1).Nodes.Add(strtree2(i))
            Next
            TVW.Nodes(1).Nodes.Add("二星统计")
            TVW.Nodes(1).Nodes.Add("三星统计")
            For i = 0 To strtree4.Length - 1
                TVW.Nodes(1).Nodes(0).Nodes.Add(strtree4(i))
            Next

            For i = 0 To strtree5.Length - 1
                TVW.Nodes(1).Nodes(1).Nodes.Add(strtree5(i))
            Next
            TVW.Nodes(2).Nodes.Add("二星预测")
            TVW.Nodes(2).Nodes.Add("三星预测")
            For i = 0 To strcod1.Length - 1
                TVW.Nodes(2).Nodes(0).Nodes.Add(strcod1(i))
            Next
            For i = 0 To strcod2.Length - 1
                TVW.Nodes(2).Nodes(1).Nodes.Add(strcod2(i))
            Next
        Else
            TVW.Nodes(0).Nodes.Add("二星走势")
            TVW.Nodes(0).Nodes.Add("三星走势")
            TVW.Nodes(0).Nodes.Add("五星走势")
            For i = 0 To strtree1.Length - 1
                TVW.Nodes(0).Nodes(0).Nodes.Add(strtree1(i))
            Next
            For i = 0 To strtree2.Length - 1
                TVW.Nodes(0).Nodes(1).Nodes.Add(strtree2(i))
            Next
            ' Here the five-star trend list is limited by a2, in the same way a1 limits the
            ' three-star list above.
            For i = 0 To a2
                TVW.Nodes(0).Nodes(2).Nodes.Add(strtree3(i))
            Next

            TVW.Nodes(1).Nodes.Add("二星统计")
            TVW.Nodes(1).Nodes.Add("三星统计")
            TVW.Nodes(1).Nodes.Add("五星统计")
            For i = 0 To strtree4.Length - 1
                TVW.Nodes(1).Nodes(0).Nodes.Add(strtree4(i))
            Next

            For i = 0 To strtree5.Length - 1
                TVW.Nodes(1).Nodes(1).Nodes.Add(strtree5(i))
            Next
            For i = 0 To strtree6.Length - 1
                TVW.Nodes(1).Nodes(2).Nodes.Add(strtree6(i))
            Next
            TVW.Nodes(2).Nodes.Add("二星预测")
            TVW.Nodes(2).Nodes.Add("三星预测")
            TVW.Nodes(2).Nodes.Add("五星预测")
            For i = 0 To strcod1.Length - 1
                TVW.Nodes(2).Nodes(0).Nodes.Add(strcod1(i))
            Next
            For i = 0 To strcod2.Length - 1
                TVW.Nodes(2).Nodes(1).Nodes.Add(strcod2(i))
            Next
            For i = 0 To strcod3.Length - 1
                TVW.Nodes(2).Nodes(2).Nodes.Add(strcod3(i))
            Next
        End If
    End Sub
    ''' <summary>
    ''' DataTable.Reset removes all rows and columns. The two columns are therefore added again each
    ''' time, and re-adding them without the reset would fail on duplicate column names.
    ''' </summary>
    Private Sub S_Cln_ZixTzu()
        ZiTzu.Reset()
        ZiTzu.Columns.Add("zix", Type.GetType("System.String")) '---添加两个列
        ZiTzu.Columns.Add("rong", Type.GetType("System.Int32"))
    End Sub
    ''' <summary>
    ''' Fills ZiTzu with the 100 two-digit numbers 00 to 99. Only zix is given, so rong stays DBNull
    ''' in these rows.
    ''' </summary>
    Private Sub S_2x_touzu()
        Dim i, i1 As Integer
        S_Cln_ZixTzu()
        For i = 0 To 9
            For i1 = 0 To 9
                ZiTzu.Rows.Add(New Object() {i.ToString & i1.ToString})
            Next
        Next

    End Sub
    ''' <summary>
    ''' Fills ZiTzu with the 1000 three-digit numbers 000 to 999, each with rong set to 0.
    ''' </summary>
    Private Sub S_3x_touzu()
        Dim i, i1, i2 As Integer
        S_Cln_ZixTzu()
        For i = 0 To 9
            For i1 = 0 To 9
                For i2 = 0 To 9
                    ZiTzu.Rows.Add(New Object() {i.ToString & i1.ToString & i2.ToString, 0})
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Classifies the step from the first digit to the second. Equal digits give 0. A difference
    ''' (first minus second) of -1 or -9 gives 1, +1 or +9 gives 2, -2 gives 3, +2 gives 4, and any
    ''' other gap gives 5. For example, "34" gives 1, "09" gives 1, "90" gives 2 and "37" gives 5.
    ''' </summary>
    Public Function F_Tlink(ByVal str As String)
        Dim num1, num2 As Integer
        Dim sn As Integer = 0

        ' Missing or non-digit characters read as 0 through Val. A one-character string therefore
        ' compares its digit with 0.
        num1 = Val(Mid(str, 1, 1))
        num2 = Val(Mid(str, 2, 1))
        If num1 - num2 = 0 Then
            sn = 0
        ElseIf num1 - num2 = -1 Or num1 - num2 = -9 Then
            sn = 1
        ElseIf num1 - num2 = 1 Or num1 - num2 = 9 Then
            sn = 2
        ElseIf num1 - num2 = -2 Then
            sn = 3
        ElseIf num1 - num2 = 2 Then
            sn = 4
        ElseIf Math.Abs(num1 - num2) > 2 And Not Math.Abs(num1 - num2) = 9 Then
            sn = 5
        End If
        Return sn
    End Function
    ''' <summary>
    ''' Counts the distinct digits the two strings share, so repeated digits count once. For
    ''' example, "112" and "203" share only 2 and give 1.
    ''' </summary>
    Public Function F_TSame(ByVal str1 As String, ByVal str2 As String)
        Dim i, o_n As Integer
        Dim string1(9), string2(9) As Integer
        o_n = 0
        For i = 1 To str1.Length
            ' Val turns a non-digit character into 0, so such a character marks digit 0 as
            ' present.
            If Val(Mid(str1, i, 1)) <= 9 Then
                string1(Val(Mid(str1, i, 1))) = 1
            End If
        Next

        For i = 1 To str2.Length
            If Val(Mid(str2, i, 1)) <= 9 Then
                string2(Val(Mid(str2, i, 1))) = 1
            End If
        Next
        For i = 0 To 9
            If string1(i) = 1 And string2(i) = 1 Then
                o_n = o_n + 1
            End If
        Next
        Return o_n
    End Function
    ''' <summary>
    ''' Marks each digit above 4 as 1 and every other digit as 0. The table lists 111 down to 000,
    ''' so the result is 7 minus the binary value. For example, "508" becomes "101" and gives 2.
    ''' </summary>
    Public Function F_TxtDX(ByVal str As String)
        Dim oo(7) As String
        oo(0) = "111"
        oo(1) = "110"
        oo(2) = "101"
        oo(3) = "100"
        oo(4) = "011"
        oo(5) = "010"
        oo(6) = "001"
        oo(7) = "000"

        Dim i As Integer
        Dim an As Integer = 0
        Dim stro As String = ""

        For i = 1 To str.Length
            If Val(Mid(str, i, 1)) > 4 Then
                stro = stro & "1"
            Else
                stro = stro & "0"
            End If
        Next

        ' A string that is not exactly three characters matches nothing and returns 0, the same
        ' index as "111".
        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an = i
                Exit For
            End If
        Next

        Return an
    End Function
    ''' <summary>
    ''' Same table and lookup as F_TxtDX, but an odd digit becomes 1. For example, "135" becomes
    ''' "111" and gives 0, and "246" becomes "000" and gives 7.
    ''' </summary>
    Public Function F_TxtJR(ByVal str As String)
        Dim oo(7) As String

        oo(0) = "111"
        oo(1) = "110"
        oo(2) = "101"
        oo(3) = "100"
        oo(4) = "011"
        oo(5) = "010"
        oo(6) = "001"
        oo(7) = "000"

        Dim i As Integer
        Dim an As Integer = 0
        Dim stro As String = ""

        For i = 1 To str.Length
            If Val(Mid(str, i, 1)) Mod 2 = 1 Then
                stro = stro & "1"
            Else
                stro = stro & "0"
            End If
        Next

        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an = i
                Exit For
            End If
        Next

        Return an
    End Function
    ''' <summary>
    ''' Same table and lookup as F_TxtDX. A digit becomes 1 when KFun.F_zh_str returns 1 for it, and
    ''' 0 otherwise.
    ''' </summary>
    Public Function F_TxtZH(ByVal str As String)
        Dim oo(7) As String

        oo(0) = "111"
        oo(1) = "110"
        oo(2) = "101"
        oo(3) = "100"
        oo(4) = "011"
        oo(5) = "010"
        oo(6) = "001"
        oo(7) = "000"

        Dim i As Integer
        Dim an As Integer = 0
        Dim stro As String = ""

        For i = 1 To str.Length
            If KFun.F_zh_str(Mid(str, i, 1)) = 1 Then
                stro = stro & "1"
            Else
                stro = stro & "0"
            End If
        Next

        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an = i
                Exit For
            End If
        Next

        Return an
    End Function
    ''' <summary>
    ''' Writes each digit's remainder mod 3 as one character. The table lists 000 to 222 in counting
    ''' order, so the index equals that base-3 value. For example, "147" becomes "111", which is 9 +
    ''' 3 + 1 = 13.
    ''' </summary>
    Public Function F_TxtYS(ByVal str As String)
        Dim oo(26) As String

        oo(0) = "000"
        oo(1) = "001"
        oo(2) = "002"
        oo(3) = "010"
        oo(4) = "011"
        oo(5) = "012"
        oo(6) = "020"
        oo(7) = "021"
        oo(8) = "022"
        oo(9) = "100"
        oo(10) = "101"
        oo(11) = "102"
        oo(12) = "110"
        oo(13) = "111"
        oo(14) = "112"
        oo(15) = "120"
        oo(16) = "121"
        oo(17) = "122"
        oo(18) = "200"
        oo(19) = "201"
        oo(20) = "202"
        oo(21) = "210"
        oo(22) = "211"
        oo(23) = "212"
        oo(24) = "220"
        oo(25) = "221"
        oo(26) = "222"

        Dim i As Integer
        Dim an As Integer = 0
        Dim stro As String = ""

        For i = 1 To str.Length
            If Val(Mid(str, i, 1)) Mod 3 = 1 Then
                stro = stro & "1"
            ElseIf Val(Mid(str, i, 1)) Mod 3 = 0 Then
                stro = stro & "0"
            Else
                stro = stro & "2"
            End If
        Next

        ' No match, for example from a string whose length is not 3, returns 0, the same index as
        ' "000".
        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an = i
                Exit For
            End If
        Next
        Return an
    End Function
    ''' <summary>
    ''' Bands each digit as 0 for 0 to 2, 1 for 3 to 6, and 2 for 7 to 9, then looks the result up
    ''' in the base-3 table. For example, "259" becomes "012" and gives 5.
    ''' </summary>
    Public Function F_TxtDZX(ByVal str As String)
        Dim oo(26) As String

        oo(0) = "000"
        oo(1) = "001"
        oo(2) = "002"
        oo(3) = "010"
        oo(4) = "011"
        oo(5) = "012"
        oo(6) = "020"
        oo(7) = "021"
        oo(8) = "022"
        oo(9) = "100"
        oo(10) = "101"
        oo(11) = "102"
        oo(12) = "110"
        oo(13) = "111"
        oo(14) = "112"
        oo(15) = "120"
        oo(16) = "121"
        oo(17) = "122"
        oo(18) = "200"
        oo(19) = "201"
        oo(20) = "202"
        oo(21) = "210"
        oo(22) = "211"
        oo(23) = "212"
        oo(24) = "220"
        oo(25) = "221"
        oo(26) = "222"
        Dim i As Integer
        Dim an As Integer = 0
        Dim stro As String = ""

        For i = 1 To str.Length
            If Val(Mid(str, i, 1)) > 6 Then
                stro = stro & "2"
            ElseIf Val(Mid(str, i, 1)) < 3 Then
                stro = stro & "0"
            Else
                stro = stro & "1"
            End If
        Next

        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an = i
                Exit For
            End If
        Next
        Return an
    End Function
    ''' <summary>
    ''' Finds the Dgw_d row whose period equals strq and counts how many of the seven rows above it
    ''' contain each digit. Each digit of strw is then banded by that count: 0 for fewer than two
    ''' draws, 1 for exactly two, 2 for more. The banded string is looked up in the base-3 table.
    ''' </summary>
    Public Function F_TxtCWH(ByVal strq As String, ByVal strw As String)
        Dim oo(26) As String
        oo(0) = "000"
        oo(1) = "001"
        oo(2) = "002"
        oo(3) = "010"
        oo(4) = "011"
        oo(5) = "012"
        oo(6) = "020"
        oo(7) = "021"
        oo(8) = "022"
        oo(9) = "100"
        oo(10) = "101"
        oo(11) = "102"
        oo(12) = "110"
        oo(13) = "111"
        oo(14) = "112"
        oo(15) = "120"
        oo(16) = "121"
        oo(17) = "122"
        oo(18) = "200"
        oo(19) = "201"
        oo(20) = "202"
        oo(21) = "210"
        oo(22) = "211"
        oo(23) = "212"
        oo(24) = "220"
        oo(25) = "221"
        oo(26) = "222"

        Dim C1, C2, i, i1, i2 As Integer
        Dim an1 As Integer = 0
        Dim an2 As Integer = 0
        ' The klot value decides which three characters of a draw are read. Codes 0, 1, 3, 5, 7, 9
        ' and 11 use characters 1 to 3, and codes 2, 4, 6, 8 and 10 use characters 3 to 5.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            C1 = 1
            C2 = 3
        ElseIf klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            C1 = 3
            C2 = 3
        End If

        Dim c(9) As Integer
        Dim c0(2) As String
        For i = 0 To 2
            c0(i) = ""
        Next
        Dim stro As String = ""
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then
                an1 = i
                Exit For
            End If
        Next
        ' An unmatched strq leaves an1 at 0 and also lands here. In both cases the caller gets
        ' index 0, as for "000".
        If an1 < 7 Then
            Return an2
        Else
            ' The rows an1 - 7 to an1 - 1 are the seven periods just before strq in the ascending
            ' order S_DataSource sets. Rows with an empty draw cell are skipped.
            For i = an1 - 7 To an1 - 1
                If Not Dgw_d.Rows(i).Cells(1).Value.ToString = Nothing Then
                    Dim [cstr] As String = Mid(Dgw_d.Rows(i).Cells(1).Value, C1, C2)
                    ' cc records each digit once per draw, so c(d) ends up counting draws
                    ' containing d, from 0 to 7, rather than how often d occurs.
                    Dim cc(9) As Integer
                    For i1 = 1 To [cstr].Length

                        Dim cstr1 As Integer = Val(Mid([cstr], i1, 1))
                        cc(cstr1) = 1
                    Next
                    For i2 = 0 To 9
                        c(i2) = c(i2) + cc(i2)
                    Next
                End If
            Next
            ' Every digit 0 to 9 lands in exactly one group. For example, counts of 0 for 3, 2 for
            ' 5 and 4 for 8 put 3 in c0(0), 5 in c0(1) and 8 in c0(2).
            For i = 0 To 9
                If c(i) < 2 Then
                    c0(0) = c0(0) & i.ToString
                ElseIf c(i) = 2 Then
                    c0(1) = c0(1) & i.ToString
                ElseIf c(i) > 2 Then
                    c0(2) = c0(2) & i.ToString
                End If
            Next

        End If
        ' Each digit of strw adds one band character. With the counts above, "358" becomes "012"
        ' and returns 5. A non-digit character adds nothing, so the string is too short to match
        ' and 0 is returned.
        For i = 1 To strw.Length
            Dim cstr0 As String = Mid(strw, i, 1)
            For i1 = 1 To c0(0).Length
                If cstr0 = Mid(c0(0), i1, 1) Then
                    stro = stro & "0"
                End If
            Next
            For i1 = 1 To c0(1).Length
                If cstr0 = Mid(c0(1), i1, 1) Then
                    stro = stro & "1"
                End If
            Next
            For i1 = 1 To c0(2).Length
                If cstr0 = Mid(c0(2), i1, 1) Then
                    stro = stro & "2"
                End If
            Next
        Next
        For i = 0 To oo.Length - 1
            If stro = oo(i) Then
                an2 = i
                Exit For
            End If
        Next
        Return an2
    End Function

End Class
