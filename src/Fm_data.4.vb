' Builds the statistic views shown in the Dgw_v grid. S_changcLOT maps a display name to one of
' many statistic routines, passing numbers that pick a variant. S_addcolu_jh and S_addcolu_tj
' clear Dgw_v and rebuild its columns. S_addcolu_jh also copies draw periods and result digits
' from Dgw_d, limited by Cmb_d_q, and ends with a pending "?" row. F_tjcs gives the start and
' length of the digits to cut from a result. Both S_addcolu_jh and F_tjcs choose their digit
' window from the shared klot value.
Imports System.ComponentModel

Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its text sets how many recent draws S_addcolu_jh lists: blank or "-----" gives 50, "全部"
    ''' gives every draw that has a result, and anything else is read with Val.
    ''' </summary>
    Friend WithEvents Cmb_d_q As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Each If tests a different literal, so at most one routine runs per call, and an unknown name
    ''' does nothing. Names must match exactly: "二星合" and "2星合" reach different routines. Shared
    ''' routines get a variant index, e.g. "三星跨度" calls S_3X_zshi_allhew(7) and "百十合" calls it with
    ''' 1.
    ''' </summary>
    Public Sub S_changcLOT(ByVal str As String) '按名称切换统计项目
        If str = "二星位遗" Then S_2x_zshi_wyl() Else If str = "二星号遗" Then S_2x_zshi_hyl()
        If str = "二星形态" Then S_2x_zshi_xt() Else If str = "二星连号" Then S_2x_zshi_link()
        If str = "二星和" Then S_2x_zshi_he()
        If str = "二星合" Then S_2X_zshi_allhew(0) Else If str = "二星跨度" Then S_2X_zshi_allhew(1) Else If str = "二星积尾合" Then S_2X_zshi_allhew(2) Else If str = "二星位积合" Then S_2X_zshi_allhew(3)
        If str = "三星位遗" Then S_3x_zshi_dwei() Else If str = "三星号遗" Then S_3x_zshi_hyl()
        If str = "号码个数" Then S_3x_zshi_nums() Else If str = "连号类型" Then S_3x_zshi_link() Else If str = "凹凸特征" Then S_3x_zshi_updn() Else If str = "号码区段" Then S_3x_zshi_quduang()
        If str = "三星跨度" Then S_3X_zshi_allhew(7) Else If str = "三星散度" Then S_3X_zshi_allhew(8) Else If str = "三星偏度" Then S_3X_zshi_allhew(9)
        If str = "大小" Then S_3x_zshi_XT(0) Else If str = "奇偶" Then S_3x_zshi_XT(1) Else If str = "质合" Then S_3x_zshi_XT(2) Else If str = "余数" Then S_3x_zshi_012()
        If str = "定位大小" Then S_3x_zshi_DWxt(0) Else If str = "定位奇偶" Then S_3x_zshi_DWxt(1) Else If str = "定位质合" Then S_3x_zshi_DWxt(2) Else If str = "定位余数" Then S_3x_zshi_W012()
        If str = "大中小" Then S_3x_zshi_Kind(0) Else If str = "冷温热" Then S_3x_zshi_Kind(1) Else If str = "传邻孤" Then S_3x_zshi_Kind(2) Else If str = "复隔中" Then S_3x_zshi_Kind(3)
        If str = "定位大中小" Then S_3x_zshi_weidzx() Else If str = "定位冷温热" Then S_3x_zshi_weicwh() Else If str = "定位传邻孤" Then S_3x_zshi_weiclg() Else If str = "定位复隔中" Then S_3x_zshi_weifgz()
        If str = "三星和值" Then S_3x_zshi_he() Else If str = "三星积尾合" Then S_3X_zshi_allhew(10) Else If str = "三星位积合" Then S_3X_zshi_allhew(11)
        If str = "三星合" Then S_3X_zshi_allhew(0) Else If str = "百十合" Then S_3X_zshi_allhew(1) Else If str = "十个合" Then S_3X_zshi_allhew(2) Else If str = "百个合" Then S_3X_zshi_allhew(3)
        If str = "百十差" Then S_3X_zshi_allhew(4) Else If str = "十个差" Then S_3X_zshi_allhew(5) Else If str = "百个差" Then S_3X_zshi_allhew(6)
        If str = "中等号" Then S_3x_zshi_modnum() Else If str = "边距" Then S_3x_bianju()
        If str = "3星_向心指数" Then S_3x_ToHeart(0) Else If str = "3星_对称指数" Then S_3x_ToHeart(1) Else If str = "3星_聚合指数" Then S_3x_ToHeart(2) Else If str = "3星_同位波动指数" Then S_3x_ToHeart(3) Else If str = "3星_综合复杂指数" Then S_3x_ToHeart(4)
        If str = "聚波组合" Then S_3x_pbol()
        If str = "五星号遗" Then S_5x_zshi_hyl()
        ' S_5x_zshi_dingw takes the position counted from the left, 万位 = 1 through 个位 = 5.
        If str = "万位" Then S_5x_zshi_dingw(1) Else If str = "千位" Then S_5x_zshi_dingw(2) Else If str = "百位" Then S_5x_zshi_dingw(3) Else If str = "十位" Then S_5x_zshi_dingw(4) Else If str = "个位" Then S_5x_zshi_dingw(5)
        If str = "五星个数" Then S_5x_zshi_nums() Else If str = "五星AC值" Then S_5x_zshi_allhew(13) Else If str = "五星边距" Then S_5x_bianju()
        If str = "五星散度" Then S_5x_zshi_allhew(11) Else If str = "五星偏度" Then S_5x_zshi_allhew(12)
        If str = "五星大小" Then S_5x_zshi_dx() Else If str = "五星奇偶" Then S_5x_zshi_jr() Else If str = "五星质合" Then S_5x_zshi_zh() Else If str = "五星余数" Then S_5x_zshi_012()
        If str = "五星合" Then S_5x_zshi_allhew(0) Else If str = "五星前三合" Then S_5x_zshi_allhew(1) Else If str = "五星中三合" Then S_5x_zshi_allhew(2) Else If str = "五星后三合" Then S_5x_zshi_allhew(3) Else If str = "五星首尾合" Then S_5x_zshi_allhew(4)
        If str = "五星跨度" Then S_5x_zshi_allhew(5) Else If str = "前三跨度" Then S_5x_zshi_allhew(6) Else If str = "中三跨度" Then S_5x_zshi_allhew(7) Else If str = "后三跨度" Then S_5x_zshi_allhew(8)
        If str = "五星间距合" Then S_5x_zshi_allhew(9) Else If str = "五星位积合" Then S_5x_zshi_allhew(10)
        If str = "向心指数" Then S_5x_ToHeart(0) Else If str = "对称指数" Then S_5x_ToHeart(1) Else If str = "聚合指数" Then S_5x_ToHeart(2) Else If str = "同位波动指数" Then S_5x_ToHeart(3) Else If str = "综合复杂指数" Then S_5x_ToHeart(4)
        If str = "中三聚波组合" Then S_5x_pbol_z3w() Else If str = "五星聚波组合" Then S_5x_pbol()
        ' The first argument is the star count. The second is a separate code, 0 to 5, one for
        ' each of the six names.
        If str = "2星重现" Then S_TJ_hiscwei(2, 0) Else If str = "2星组选重现" Then S_TJ_hiscwei(2, 1) Else If str = "3星重现" Then S_TJ_hiscwei(3, 2) Else If str = "3星组选重现" Then S_TJ_hiscwei(3, 3) Else If str = "5星重现" Then S_TJ_hiscwei(5, 4) Else If str = "5星尾组重现" Then S_TJ_hiscwei(5, 5)
        ' S_TJ_anynum takes a position inside the star window and then the star count. Position 0
        ' is used for the whole-window "出号" names. Otherwise positions count from the left, so
        ' "三星百位" is (1, 3) and "五星百位" is (3, 5).
        If str = "2星出号" Then S_TJ_anynum(0, 2) Else If str = "3星出号" Then S_TJ_anynum(0, 3) Else If str = "5星出号" Then S_TJ_anynum(0, 5)
        If str = "3星组选" Then S_TJ_zuxian(3)
        If str = "二星十位" Then S_TJ_anynum(1, 2) Else If str = "三星十位" Then S_TJ_anynum(2, 3) Else If str = "五星十位" Then S_TJ_anynum(4, 5)
        If str = "二星个位" Then S_TJ_anynum(2, 2) Else If str = "三星个位" Then S_TJ_anynum(3, 3) Else If str = "五星个位" Then S_TJ_anynum(5, 5)
        If str = "三星百位" Then S_TJ_anynum(1, 3) Else If str = "五星百位" Then S_TJ_anynum(3, 5)
        If str = "五星千位" Then S_TJ_anynum(2, 5)
        If str = "五星万位" Then S_TJ_anynum(1, 5)
        If str = "两位和" Then S_TJ_weiHe(2, 0) Else If str = "三位和" Then S_TJ_weiHe(3, 0) Else If str = "四位和" Then S_TJ_weiHe(4, 0)
        If str = "两位合" Then S_TJ_weiHe(2, 1) Else If str = "三位合" Then S_TJ_weiHe(3, 1) Else If str = "四位合" Then S_TJ_weiHe(4, 1)
        If str = "两位遗漏和" Then S_TJ_weiylHe(2, 0) Else If str = "三位遗漏和" Then S_TJ_weiylHe(3, 0) Else If str = "四位遗漏和" Then S_TJ_weiylHe(4, 0)
        If str = "两位遗漏合" Then S_TJ_weiylHe(2, 1) Else If str = "三位遗漏合" Then S_TJ_weiylHe(3, 1) Else If str = "四位遗漏合" Then S_TJ_weiylHe(4, 1)
        If str = "2星和" Then S_TJ_he(0, 2) Else If str = "3星和" Then S_TJ_he(0, 3) Else If str = "5星和" Then S_TJ_he(0, 5)
        If str = "2星合" Then S_TJ_he(4, 2) Else If str = "3星合" Then S_TJ_he(4, 3) Else If str = "5星合" Then S_TJ_he(4, 5)
        If str = "3星百十合" Then S_TJ_he(1, 3) Else If str = "3星十个合" Then S_TJ_he(2, 3) Else If str = "3星百个合" Then S_TJ_he(3, 3)
        If str = "2星跨" Then S_TJ_ca(0, 2) Else If str = "3星跨" Then S_TJ_ca(0, 3) Else If str = "5星跨" Then S_TJ_ca(0, 5)
        If str = "3星百十差" Then S_TJ_ca(1, 3) Else If str = "3星十个差" Then S_TJ_ca(2, 3) Else If str = "3星百个差" Then S_TJ_ca(3, 3)
        If str = "2星奇偶" Then S_TJ_xt(0, 2) Else If str = "2星大小" Then S_TJ_xt(1, 2) Else If str = "2星质合" Then S_TJ_xt(2, 2) Else If str = "2星012" Then S_TJ_xt(3, 2)
        If str = "3星奇偶" Then S_TJ_xt(0, 3) Else If str = "3星大小" Then S_TJ_xt(1, 3) Else If str = "3星质合" Then S_TJ_xt(2, 3) Else If str = "3星012" Then S_TJ_xt(3, 3)
        If str = "四码定式" Then S_TJ_fs(4) Else If str = "五码定式" Then S_TJ_fs(5) Else If str = "六码定式" Then S_TJ_fs(6) Else If str = "七码定式" Then S_TJ_fs(7) Else If str = "八码定式" Then S_TJ_fs(8)
        If str = "三星区段" Then S_TJ_quduang() Else If str = "5星AC值" Then S_TJ_5xAC()
        If str = "2星第1-3项" Then S_2xJH_N123() Else If str = "2星第4-10项" Then S_2xJH_Nsec() Else If str = "2星预测总容错" Then S_2X_RC() Else If str = "2星一键中奖" Then S_JH_2xOnekey()
        If str = "3星第123489项" Then S_3xJH_N123489() Else If str = "3星第5-7项" Then S_3xJH_N567() Else If str = "3星第10-13项" Then S_3xJH_Nreg() Else If str = "3星预测总容错" Then S_3X_RC() Else If str = "3星一键中奖" Then S_JH_3xOnekey()
        If str = "5星第1-4项" Then S_5xJH_N1234() Else If str = "5星第5-10项" Then S_5xJH_N510() Else If str = "5星第11-12项" Then S_5xJH_N1112() Else If str = "5星预测总容错" Then S_5X_RC()
    End Sub

    ''' <summary>
    ''' colu is the highest column index, so colu + 1 columns are made. Columns 0 (period) and 1
    ''' (result) are always styled, so colu must be at least 1.
    ''' </summary>
    Private Sub S_addcolu_jh(ByVal colu As Integer, ByVal star As Integer) '加行函数
        Dim int_y, int_w, int_e As Integer
        Dim int_lrow As Integer = 0
        Dim int_n As Integer
        Dim int_fkjg As Integer = 0
        Dim int_forc As Integer = 0

        Dim str_Y, str_result, kkbgg As String

        int_n = 0
        kkbgg = ""
        ' The Mid window for the result text is chosen here. For 2 or 3 stars it is always three
        ' characters: with klot 2, 4, 6, 8 or 10 it starts at character 3, so "12345" gives "345";
        ' otherwise it starts at 1, giving "123".
        If star = 2 Or star = 3 Then
            If klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                int_w = 3 : int_e = 3
            Else
                int_w = 1 : int_e = 3
            End If
        ElseIf star = 5 Then ' 五星
            ' For five stars with klot 0 or 3, the sub returns before Dgw_v is cleared, so the
            ' grid keeps its previous contents.
            If klot = 0 Or klot = 3 Then Exit Sub
            int_w = 1 : int_e = 5
        End If
        ' This only sets the header label for two stars. The extracted text is still the
        ' three-character window chosen above.
        If star = 2 Then
            If klot = 0 Or klot = 3 Or klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
                kkbgg = "十/个位"
            Else : kkbgg = "千/百位"
            End If
        End If
        '加列，两个等于或者大于1都行
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        ' Dim str(colu) makes indexes 0..colu, which is one more column than the number passed.
        Dim str(colu) As DataGridViewTextBoxColumn '加列
        For int_y = 0 To str.Length - 1
            str(int_y) = New DataGridViewTextBoxColumn()
            Dgw_v.Columns.Add(str(int_y))
        Next

        Dgw_v.Columns(0).Width = 70
        Dgw_v.Columns(1).Width = 65
        Dgw_v.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_v.Columns(0).DividerWidth = 1 ' 列间隔
        Dgw_v.Columns(1).DividerWidth = 1
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_v.Columns(1).DefaultCellStyle.BackColor = Color.Bisque

        Dgw_v.Columns(0).HeaderText = "期号"
        If star = 2 Then
            Dgw_v.Columns(1).HeaderText = "开奖结果" & vbCrLf & kkbgg
        Else : Dgw_v.Columns(1).HeaderText = "开奖结果"
        End If
        ' In VB, a string compared with Nothing equals it when the string is empty, so blank
        ' result cells are not counted.
        For int_y = 0 To Dgw_d.RowCount - 1 ' 代码一->求出有开奖号码行的总个数(int_fkjg)
            If Not Dgw_d.Rows(int_y).Cells(1).Value.ToString = Nothing Then int_fkjg = int_fkjg + 1
        Next
        ' int_forc is the number of most recent draws to list. A Val result larger than int_fkjg
        ' simply lists them all.
        If Cmb_d_q.Text = Nothing Or Cmb_d_q.Text = "-----" Then ' 是判断底层控件Cmb_d_q的取值范围是多少，别与Dgw_d控件的混了，他只决定最上面底层排列的期到底有多少个，)
            int_forc = 50
        ElseIf Cmb_d_q.Text = "全部" Then : int_forc = int_fkjg
        Else : int_forc = Val(Cmb_d_q.Text) '求出要显示的期数上限
        End If
        ' Scanning from the bottom finds the last row with a result. Result rows need not be
        ' contiguous, so this can differ from int_fkjg - 1.
        For int_y = Dgw_d.RowCount - 1 To 0 Step -1 ' 代码二->求出最后一个开奖号码所在的行(int_lrow)，要与上面int_fkjg的作用区分开，很重要
            If Not Dgw_d.Rows(int_y).Cells(1).Value.ToString = Nothing Then int_lrow = int_y : Exit For
        Next
        ' If no row has a result, row 0 is used. On the last row
        ' of Dgw_d it cannot move further.
        If int_fkjg > 0 Then
            ' The pending row takes the period of the row after the last result, or the last row
            ' itself when nothing follows.
            If Not int_lrow + 1 > Dgw_d.RowCount - 1 Then int_lrow = int_lrow + 1 Else int_lrow = Dgw_d.RowCount - 1
        End If


        For int_y = 0 To Dgw_d.RowCount - 1  '代码三的循环是所有开奖结果加入到具有N个期及公共开奖号码去
            str_Y = ""
            str_result = ""

            If Not Dgw_d.Rows(int_y).Cells(1).Value.ToString = Nothing Then ' 只有号码列不等于空才开始
                ' int_n numbers the draws that have results, counting from 1. Only the last
                ' int_forc are added: with 120 results and int_forc 50, draws 71 to 120 are
                ' listed.
                int_n = int_n + 1  '用于在后面的一个判断
                str_Y = Dgw_d.Rows(int_y).Cells(0).Value
                str_result = Mid(Dgw_d.Rows(int_y).Cells(1).Value, int_w, int_e)
                '下面是当期的N个期数遗漏处理

                If int_n > int_fkjg - int_forc Then

                    Dgw_v.Rows.Add(str_Y, str_result)
                End If
            End If
        Next

        ' The row for the next, undrawn period shows "?" as its result.
        Dgw_v.Rows.Add(Dgw_d.Rows(int_lrow).Cells(0).Value, "?")
        ' int_forc is no longer needed as a count, so it is reused here as the column index to
        ' colour every cell of the new last row.
        For int_forc = 0 To Dgw_v.ColumnCount - 1 '在Forc作为int故充当循环量来改变底层一行的颜色
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(int_forc).Style.BackColor = Color.PaleGreen
            Dgw_v.Rows(Dgw_v.RowCount - 1).Cells(int_forc).Style.ForeColor = Color.Black
        Next

        Dim SortDirect As ListSortDirection
        For int_y = 0 To Dgw_v.ColumnCount - 1   '相对排序MODE要是数据表不为空，否则出错
            Dgw_v.Columns(int_y).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(int_y).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' Rows are ordered by the stored period values in column 0. The "?" row stays last only if
        ' its period sorts after the others.
        SortDirect = ListSortDirection.Ascending  '按第一列升序排列
        Dgw_v.Sort(Dgw_v.Columns(0), SortDirect)

    End Sub

    ''' <summary>
    ''' This makes colu + 1 blank columns that cannot be sorted by clicking a header. Only column 0
    ''' gets a width and colours; headers and rows are left to the caller.
    ''' </summary>
    Private Sub S_addcolu_tj(ByVal colu As Integer) '追加列
        Dgw_v.RowCount = 0
        Dgw_v.ColumnCount = 0
        Dim int_x As Integer
        Dim str(colu) As DataGridViewTextBoxColumn
        For int_x = 0 To str.Length - 1
            str(int_x) = New System.Windows.Forms.DataGridViewTextBoxColumn
            Dgw_v.Columns.Add(str(int_x))
        Next

        For int_x = 0 To Dgw_v.ColumnCount - 1
            Dgw_v.Columns(int_x).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_v.Columns(int_x).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Dgw_v.Columns(0).Width = 70
        Dgw_v.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
        Dgw_v.Columns(0).DefaultCellStyle.ForeColor = Color.Red

    End Sub


    ''' <summary>
    ''' Returns a two-element Integer array {start, length} for Mid. No return type is declared, so
    ''' callers receive it as Object. Any ma other than 2, 3 or 5 returns {0, 0}.
    ''' </summary>
    Private Function F_tjcs(ByVal ma As Integer) ' 求截取号码的起始位与长度
        Dim int_y, int_w As Integer
        Dim int_fh(1) As Integer
        If ma = 2 Then ' 二星
            ' For two stars the length is 2: klot 0, 1, 3, 5, 7, 9 or 11 starts at character 2,
            ' any other klot at 4. On "12345" these give "23" or "45".
            If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
                int_y = 2 : int_w = 2
            Else : int_y = 4 : int_w = 2
            End If
        ElseIf ma = 3 Then ' 三星
            ' For three stars the length is 3, starting at 1 for the same klot values and at 3
            ' otherwise ("123" or "345" on "12345"). This klot grouping is not the one
            ' S_addcolu_jh uses.
            If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
                int_y = 1 : int_w = 3
            Else : int_y = 3 : int_w = 3
            End If
        ElseIf ma = 5 Then ' 五星
            int_y = 1 : int_w = 5
        End If
        ' Element 0 holds the start position and element 1 the length.
        int_fh(0) = int_y : int_fh(1) = int_w
        Return int_fh
    End Function

End Class
