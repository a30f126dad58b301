' Lets the user build two kinds of filter rules on the form's five-element page and apply one kind
' to the shared table D5x. Difference rules (two digit positions, a min..max range and a kind "D"
' or "K") are validated, then added to or replaced in grid Dgw_5xca. S_cal_5x_ca reads those rows
' and, for every row of D5x, counts how many rules its digit string hits. It then either deletes
' the row or increments its column 1, depending on CheckBox621 and the checked result boxes.
' Custom formulas are built the same way into Dgw_freecal from position checkboxes and operator
' combos, and CheckBox621/632 are enabled only while their grid has rows.
Imports System.IO.Path
Imports System.Object

'---------------------------------------
'本模块主要是含有数据操作的函数(计数)
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    '---------表盘计算模块如下----(包括添加,移动,公式建立,3模型等)
#Region "五行页"
#Region "通用计算函数"
    ''' <summary>
    ''' s = 0 appends a new rule row and s = 1 overwrites the first selected row; any other value
    ''' skips both and only runs the dedupe and checkbox refresh below. Every early Exit Sub leaves
    ''' the grid unchanged and focuses the offending control.
    ''' </summary>
    Private Sub S_5x_add_ca(ByVal s As Integer)
        '说明:计算模式-----差值计算-----------
        'cmb_tp_dw_caa,cmb_tp_dw_cab:指定要计算差值的两个位!
        'Cmb_tp_dwca_x,Cmb_tp_dwca_d:刮定要过滤的差值范围
        'Rad_ca_kinda,Rad_ca_kindb:过滤类型

        Dim ca1, ca2, cav1, cav2 As String
        ca1 = cmb_tp_dw_caa.Text
        ca2 = cmb_tp_dw_cab.Text
        cav1 = Cmb_tp_dwca_x.Text
        cav2 = Cmb_tp_dwca_d.Text
        Dim kind As String = ""
        '-------开始过滤条件---------
        If ca1 = "" Then
            KFunc.S_MsgA("请指定要计算差值的第一个位!") : cmb_tp_dw_caa.Focus() : Exit Sub
        End If
        '----------
        If ca2 = "" Then
            KFunc.S_MsgA("请指定要计算差值的第二个位!") : cmb_tp_dw_cab.Focus() : Exit Sub
        End If
        '-----------
        If cav1 = "" Then
            KFunc.S_MsgA("请指定要计算差值的最小值!") : Cmb_tp_dwca_x.Focus() : Exit Sub
        End If
        '-----------
        If cav2 = "" Then
            KFunc.S_MsgA("请指定要计算差值的最大值!") : Cmb_tp_dwca_d.Focus() : Exit Sub
        End If
        ' Val compares numerically, so a minimum of "3" and a maximum of "10" pass; non-numeric
        ' text reads as 0.
        If Val(Cmb_tp_dwca_x.Text) > Val(Cmb_tp_dwca_d.Text) Then
            KFunc.S_MsgA("差值范围的最小值应该小于或等于最大值!") : Cmb_tp_dwca_x.Select() : Exit Sub
        End If
        '-----------
        If Rad_ca_kinda.Checked = False And Rad_ca_kindb.Checked = False Then
            KFunc.S_MsgA("请选择一个过滤方式!") : Rad_ca_kinda.Focus() : Exit Sub
        End If
        ' The first radio maps to "K", which S_cal_5x_ca counts when the difference falls outside
        ' the range; otherwise "D", counted when it falls inside.
        If Rad_ca_kinda.Checked = True Then
            kind = "K"
        Else
            kind = "D"
        End If
        '开始添加计算项到dgw(也可以考虑直接到D5x的表格)------------
        If s = 0 Then
            '---------------添加方法--------
            '先检查是否有重复相同的,如有则不再添加!
            Dim n As Integer
            Dim sa As String = ""
            If Dgw_5xca.RowCount > 0 Then
                ' The key joins cells 1 onward (cell 0 holds the row number) in the same order as
                ' the new values, e.g. positions 1 and 3, range 0 to 2, kind D gives "1302D".
                For n = Dgw_5xca.RowCount - 1 To 0 Step -1 '下限(除去当前用于添加的行)
                    sa = ""
                    Dim j As Integer
                    For j = 1 To Dgw_5xca.ColumnCount - 1
                        sa = sa & Dgw_5xca.Rows(n).Cells(j).Value
                    Next
                    If sa = ca1 & ca2 & cav1 & cav2 & kind Then
                        KFunc.S_MsgA("已有相同设置,无需重复添加!") : Exit Sub
                    End If
                Next
            End If
            '正式执行添加-------------
            Dgw_5xca.Rows.Add(Dgw_5xca.Rows.Count + 1, ca1, ca2, cav1, cav2, kind)
        ElseIf s = 1 Then
            '---------------替换方法--------
            If Dgw_5xca.RowCount = 0 Then
                KFunc.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Exit Sub
            End If
            ' Only the first selected row found from the top is replaced.
            Dim sn As Integer = -1 '要替换的行
            Dim n As Integer
            For n = 0 To Dgw_5xca.RowCount - 1
                If Dgw_5xca.Rows(n).Selected = True Then sn = n : Exit For
            Next
            If sn = -1 Then
                KFunc.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            End If
            ' Cell 0, the row number, is kept as it was.
            Dgw_5xca.Rows(sn).Cells(1).Value = ca1
            Dgw_5xca.Rows(sn).Cells(2).Value = ca2
            Dgw_5xca.Rows(sn).Cells(3).Value = cav1
            Dgw_5xca.Rows(sn).Cells(4).Value = cav2
            Dgw_5xca.Rows(sn).Cells(5).Value = kind
        End If
        '调用删除单元格内容重复的行模块
        KFunc.S_Delrepeat_dgw(Dgw_5xca)
        '修补复选框位置
        If Dgw_5xca.RowCount > 0 Then
            ' When the grid becomes empty the box is also unchecked, so S_cal_5x_ca falls back to
            ' removing rows rather than counting them.
            CheckBox621.Enabled = True
        Else
            CheckBox621.Enabled = False : CheckBox621.Checked = False
        End If
    End Sub

    '----差值计算 函数
    Private Sub S_cal_5x_ca()
        '说明:通过dgw计算d5x表内容,类似于排列过滤.并将满足过滤条件的行显示出来
        'cmb_tp_dw_caa,cmb_tp_dw_cab:target dgw中要进行差值计算的两个位(数字格式)
        'Cmb_tp_dwca_x.Text,Cmb_tp_dwca_d.Text:target dgw中准备带入过滤的范围值上下限(应该是数字格式)
        'D5x:是一个datatable,(连同MC页,是不同页的几个统数的公用表)
        If Dgw_5xca.RowCount = 0 Then Exit Sub
        '=======================
        Dim is5x As String = ""
        ' is5x ends up as the concatenated texts of the checked result boxes, i.e. the hit counts
        ' that let a D5x row survive; empty means any hit filters the row.
        Dim sa As String = ""
        Dim n, j As Integer
        '获得已选中的复选框对象的Text
        For n = 0 To F_5x_carc().length - 1
            ' F_5x_carc returns its boxes as Object, so checked and text are resolved late-bound.
            If F_5x_carc(n).checked = True Then
                is5x = is5x & F_5x_carc(n).text
            End If
        Next
        '----------------
        '------开始各行计算
        '----------------
        '此循环可能是严重耗时!
        For j = D5x.Rows.Count - 1 To 0 Step -1
            ' sna counts the rules this row hits. Rows are walked from last to first, so removing
            ' row j never shifts rows not yet visited.
            Dim sna As Integer = 0 '累加值
            Dim sj As Integer = 0
            ' Column 0 holds the row's digit string; the position values in the grid are 1-based
            ' character indexes into it for Mid.
            sa = D5x.Rows(j)(0) '表内第0个表达式(各行表中的表达式各不同)

            For n = 0 To Dgw_5xca.RowCount - 1
                Dim g1 As Integer = Val(Dgw_5xca.Rows(n).Cells(1).Value)
                Dim g2 As Integer = Val(Dgw_5xca.Rows(n).Cells(2).Value)
                Dim xx As Integer = Val(Dgw_5xca.Rows(n).Cells(3).Value)
                Dim dd As Integer = Val(Dgw_5xca.Rows(n).Cells(4).Value)
                Dim sv As Integer = 0
                '开始进行此(n)行的判断或计算
                '获取两位的差值并与所设条件进行判断
                Dim skind As String = Dgw_5xca.Rows(n).Cells(5).Value
                ' Example: sa = "12345", g1 = 1, g2 = 4 gives |1 - 4| = 3. With range 2..5, a "D"
                ' rule counts a hit and a "K" rule does not.
                sv = Math.Abs(Val(Mid(sa, g1, 1)) - Val(Mid(sa, g2, 1)))
                '相加数目---
                If skind = "D" Then
                    If sv >= xx And sv <= dd Then '结果满足过滤条件的情况
                        sna = sna + 1
                    End If
                ElseIf skind = "K" Then
                    ' "K" counts when the difference lies outside [xx, dd]; a rule whose kind is
                    ' neither "D" nor "K" never counts.
                    If sv < xx Or sv > dd Then  '过滤失败的情况(步骤和上面一样再反做)
                        sna = sna + 1
                    End If
                End If
                '--------------------------------
            Next '-------for n止(五行数中的行数(最大干扰5行)
            '-----下面进行结果累加
            '先判断累加值是名称还是数目
            If is5x = Nothing Then
                ' An empty string also equals Nothing here, so with no result boxes checked any
                ' row with at least one hit is filtered.
                If sna > 0 Then '----有过滤的情况
                    ' With CheckBox621 checked, the row is kept and its column 1 is incremented as
                    ' a tally instead of being removed.
                    If CheckBox621.Checked Then D5x.Rows(j)(1) = D5x.Rows(j)(1) + 1 Else D5x.Rows.Remove(D5x.Rows(j))
                End If
            Else
                '---此段用于查找计算值'数值'是否已存在于'名称'值中(存在于名称中才进行过滤)
                '此段是有可能严重耗时(双循环)2011-6-7增加选项
                Dim L_is As Integer = is5x.Length
                ' The count is compared one character at a time, so only counts 0 to 9 can match.
                ' Example: is5x = "02" keeps rows with 0 or 2 hits and filters a row with 1 hit.
                For n = 1 To L_is
                    If sna.ToString = Mid(is5x, n, 1) Then sj = 1
                Next
                If sj = 0 Then
                    If CheckBox621.Checked Then D5x.Rows(j)(1) = D5x.Rows(j)(1) + 1 Else D5x.Rows.Remove(D5x.Rows(j))
                End If
            End If
        Next '-----------for j止(表达式(各行表)数)-------
        '----注:此处一般不再添加协方向排列(大循环放排列),否则系统负担过重
    End Sub

#End Region

#Region "五行刮选相关事件函数"
    Private Sub Btn_cln_cawr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cln_cawr.Click
        ' The button caption doubles as state: "全" checks all result boxes and flips to "清", which
        ' unchecks them and flips back.
        If Btn_cln_cawr.Text = "全" Then
            KFunc.S_ComSet_Chk(F_5x_carc(), 1, 1000, 1000)
            Btn_cln_cawr.Text = "清"
        ElseIf Btn_cln_cawr.Text = "清" Then
            KFunc.S_ComSet_Chk(F_5x_carc(), 0, 1000, 1000)
            Btn_cln_cawr.Text = "全"
        End If
    End Sub

    Private Sub Btn_tp_ca_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_ca_add.Click
        ' Append mode of the shared add/replace routine.
        S_5x_add_ca(0)
    End Sub

    Private Sub Btn_tp_ca_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_ca_release.Click
        ' Replace mode: overwrites the selected grid row.
        S_5x_add_ca(1)
    End Sub

    Private Sub Btn_tp_cln_ca_release_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_tp_cln_ca.Click
        ' Clears only the input controls; rules already in Dgw_5xca remain.
        cmb_tp_dw_caa.Text = "" : cmb_tp_dw_cab.Text = "" : Cmb_tp_dwca_x.Text = "" : Cmb_tp_dwca_d.Text = ""
        Rad_ca_kinda.Checked = False : Rad_ca_kindb.Checked = False
    End Sub
    Private Sub Button198_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button198.Click
        cmb_tp_dw_caa.Text = "" : cmb_tp_dw_cab.Text = "" : Cmb_tp_dwca_x.Text = "" : Cmb_tp_dwca_d.Text = ""
        Rad_ca_kinda.Checked = False : Rad_ca_kindb.Checked = False
        ' Full reset: inputs, result boxes and all rule rows, with CheckBox621 disabled and
        ' unchecked to match the empty grid.
        KFunc.S_ComSet_Chk(F_5x_carc(), 0, 1000, 1000) : Dgw_5xca.RowCount = 0 : CheckBox621.Enabled = False : CheckBox621.Checked = False
    End Sub
    Private Sub Button147_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button147.Click
        ' After rows are deleted, CheckBox621 is re-synced to the remaining row count, as in
        ' S_5x_add_ca.
        S_result_del_dgw(1, Dgw_5xca)
        If Dgw_5xca.RowCount > 0 Then
            CheckBox621.Enabled = True
        Else
            CheckBox621.Enabled = False : CheckBox621.Checked = False
        End If
    End Sub
#End Region

#Region "自定义统计部分"
    '----自定义公式函数部分定义
    Private Function F_5x_freecal() As Object
        '定义公式的几个下拉式列表框
        Dim cmbs(6) As ComboBox
        ' Index 0 stays Nothing; Opr1..Opr6 sit at 1..6, one higher than in F_5x_freecal_cmb.
        cmbs(1) = cmb_freecal_Opr1 : cmbs(2) = cmb_freecal_Opr2 : cmbs(3) = cmb_freecal_Opr3
        cmbs(4) = cmb_freecal_Opr4 : cmbs(5) = cmb_freecal_Opr5 : cmbs(6) = cmb_freecal_Opr6
        Return cmbs
    End Function
    Private Function F_5x_freecal_wei() As Object
        '定义公式的几个位复选框
        Dim chks(4) As CheckBox
        ' Position boxes 0 to 4 in left-to-right order; position i is preceded by operator combo i
        ' - 1 of F_5x_freecal_cmb.
        chks(0) = Chk_freecal_wei1 : chks(1) = Chk_freecal_wei2 : chks(2) = Chk_freecal_wei3
        chks(3) = Chk_freecal_wei4 : chks(4) = Chk_freecal_wei5
        Return chks
    End Function
    '-----获取定义的下拉列表框的数组
    Private Function F_5x_freecal_cmb() As Object
        '定义公式的几个下拉式列表框
        Dim cmbs(5) As ComboBox
        ' Indexes 0 to 3 are the operators between positions, 4 is the comparison operator and 5
        ' the result to filter out.
        cmbs(0) = cmb_freecal_Opr1 : cmbs(1) = cmb_freecal_Opr2 : cmbs(2) = cmb_freecal_Opr3
        cmbs(3) = cmb_freecal_Opr4 : cmbs(4) = cmb_freecal_Opr5 : cmbs(5) = cmb_freecal_Opr6
        Return cmbs
    End Function
    '-----获取计算结果复选框的数组
    Private Function F_5x_freecalrc() As Object
        ' Five result checkboxes, built fresh on each call like the other array getters.
        Dim chks(4) As CheckBox
        chks(0) = Chk_calwr0 : chks(1) = Chk_calwr1 : chks(2) = Chk_calwr2
        chks(3) = Chk_calwr3 : chks(4) = Chk_calwr4
        Return chks
    End Function
    '---建立含自定义公式(可函数中嵌套函数)的表达式
    Private Sub S_add_5x_freecal(ByVal s As Integer)
        ' [is] is bracketed because Is is a keyword. It counts the checked positions, and is_t5
        ' becomes the index of the first checked one.
        Dim [is], i, is_t5 As Integer
        '(1)检查是否选择有效的(千百十个,数值)位
        [is] = 0 : is_t5 = 0
        For i = 0 To F_5x_freecal_wei().length - 1
            If F_5x_freecal_wei(i).checked = True Then
                [is] = [is] + 1
            End If
        Next
        If [is] < 2 Then KFunc.S_MsgA("要进行运算必须至少选择两个位!") : Exit Sub
        '检查最后选中的位数是否有其他位数在其左侧
        For i = 0 To F_5x_freecal_wei().length - 1
            If F_5x_freecal_wei(i).checked = True Then
                is_t5 = i : Exit For
            End If
        Next
        ' Operators before the first chosen position have nothing on their left, so they are
        ' cleared rather than rejected.
        If is_t5 > 0 Then
            For i = 0 To is_t5 - 1
                F_5x_freecal_cmb(i).Text = Nothing
            Next
        End If
        ' Past the first chosen position, an operator in front of an unchecked position is
        ' cleared. A checked position with no operator in front of it aborts and focuses that
        ' combo.
        For i = is_t5 + 1 To 4
            If F_5x_freecal_wei(i).checked = False Then
                F_5x_freecal_cmb(i - 1).Text = Nothing
            ElseIf F_5x_freecal_wei(i).checked = True And F_5x_freecal_cmb(i - 1).Text = Nothing Then
                KFunc.S_MsgA("请在" & F_5x_freecal_wei(i).Text & "位之前选择一个运算符!")
                F_5x_freecal_cmb(i - 1).select() : Exit Sub
            End If
        Next
        '---------------------------------
        If F_5x_freecal_cmb(4).Text = Nothing Then
            ' The comparison and filter-result combos are both required; the first empty one is
            ' reported and focused.
            KFunc.S_MsgA("请在‘比较’列表框中选择一个比较运算符!") : F_5x_freecal_cmb(4).select() : Exit Sub
        ElseIf F_5x_freecal_cmb(5).Text = Nothing Then
            KFunc.S_MsgA("请在‘过滤结果’列表框中选择想过滤掉的结果!") : F_5x_freecal_cmb(5).select() : Exit Sub
        End If
        '---------------------------------
        Dim st1, st2, sn1, sn2 As String
        st1 = "" : st2 = ""
        ' sn1 is the comparison operator and sn2 the result value to filter, stored as separate
        ' grid columns.
        sn1 = cmb_freecal_Opr5.Text : sn2 = cmb_freecal_Opr6.Text
        Dim s1(4) As String '分别用于存放位和运算符的选择结果
        Dim s2(3) As String
        For i = 0 To 4
            If F_5x_freecal_wei(i).checked = True Then
                s1(i) = F_5x_freecal_wei(i).text
            End If
        Next
        For i = 0 To 3
            If F_5x_freecal_cmb(i).Text <> Nothing Then
                s2(i) = F_5x_freecal_cmb(i).Text
            End If
        Next
        ' Positions and operators are interleaved into nine slots. Example: positions 0, 1 and 3
        ' checked with "+" before 1 and "-" before 3 give text0 + text1 - text3, since the slots
        ' for position 2 and the operator before it stay empty.
        Dim ss(8) As String '按顺序生成 特殊的值类型串(此串可存放位和运算)
        ss(0) = s1(0) : ss(1) = s2(0) : ss(2) = s1(1)
        ss(3) = s2(1) : ss(4) = s1(2) : ss(5) = s2(2)
        ss(6) = s1(3) : ss(7) = s2(3) : ss(8) = s1(4)
        For i = 0 To 8
            ' Comparing with Nothing also treats empty strings as unset, so blank slots add
            ' nothing to st1.
            If ss(i) <> Nothing Then
                st1 = st1 & ss(i)
            End If
        Next
        '-------------
        Dim skind As String = ""  '过滤类型
        '开始获取过滤方式
        If RadioButton41.Checked = False And RadioButton42.Checked = False Then
            KFunc.S_MsgA("请选择一种过滤方式!") : Exit Sub
        Else
            ' RadioButton41 maps to "D" and RadioButton42 to "K", the same codes used by the
            ' difference rules.
            If RadioButton41.Checked Then
                skind = "D"
            ElseIf RadioButton42.Checked Then
                skind = "K"
            End If
        End If
        '-----------------------
        If s = 0 Then
            '==================添加方法====================================
            '先检查是否有重复相同的,如有则不再添加!
            Dim n As Integer
            Dim sa As String = ""
            If Dgw_freecal.RowCount > 0 Then
                For n = Dgw_freecal.RowCount - 1 To 0 Step -1 '下限(除去当前用于添加的行)
                    sa = ""
                    Dim j As Integer
                    For j = 1 To Dgw_freecal.ColumnCount - 1
                        sa = sa & Dgw_freecal.Rows(n).Cells(j).Value
                    Next
                    ' The duplicate key is the formula, operator, result and kind joined in column
                    ' order, skipping the row number in cell 0.
                    If sa = st1 & sn1 & sn2 & skind Then
                        KFunc.S_MsgA("已有相同设置,无需重复添加!") : Exit Sub
                    End If
                Next
            End If
            '正式执行添加-------------
            Dgw_freecal.Rows.Add(Dgw_freecal.Rows.Count + 1, st1, sn1, sn2, skind)
        ElseIf s = 1 Then
            '========================替换方法=======================
            If Dgw_freecal.RowCount = 0 Then
                KFunc.S_MsgA("目前还没有数据行需要替换!" & vbCrLf & "请先使用‘添加’方法!") : Exit Sub
            End If
            Dim sn As Integer = -1 '要替换的行
            Dim n As Integer
            For n = 0 To Dgw_freecal.RowCount - 1
                If Dgw_freecal.Rows(n).Selected = True Then sn = n : Exit For
            Next
            If sn = -1 Then
                KFunc.S_MsgA("请选择一个需要替换的行!") : Exit Sub
            End If
            ' Replaces the formula columns of the first selected row, keeping its row number.
            Dgw_freecal.Rows(sn).Cells(1).Value = st1
            Dgw_freecal.Rows(sn).Cells(2).Value = sn1
            Dgw_freecal.Rows(sn).Cells(3).Value = sn2
            Dgw_freecal.Rows(sn).Cells(4).Value = skind
        End If
        '调用删除单元格内容重复的行模块
        KFunc.S_Delrepeat_dgw(Dgw_freecal)
        '修补复选框位置
        If Dgw_freecal.RowCount > 0 Then
            ' CheckBox632 tracks whether Dgw_freecal has rows, and is unchecked whenever it
            ' becomes disabled.
            CheckBox632.Enabled = True
        Else
            CheckBox632.Enabled = False : CheckBox632.Checked = False
        End If
    End Sub
#End Region
#End Region

End Class
