''' <summary>
''' A settings form with 32 combo boxes for prediction parameters, split into a three-star group at
''' indices 0–18 and a two-star group at 19–31. F_set_cmb fixes the index order and F_setstr holds
''' one default text per index, so the two lists must stay aligned. Fm_main fills blanks with
''' S_cal_default and counts them with F_SetYN for the chosen star count. The buttons restore
''' defaults, clear all boxes, save, open or show help. On closing, the joined combo texts are
''' compared with Fm_main.strset to decide whether Fm_main must refresh.
''' </summary>
Public Class Fm_set

    Private Sub Fm_set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These three styles together turn on double buffering, so the form repaints with less
        ' flicker.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Private Sub Fm_set_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Shown with ShowDialog, closing only hides this form, so it keeps its settings and can be
        ' shown again.
        Dim tmps As String = "", i As Integer
        ' The signature is every combo's text, each followed by a separator, in F_set_cmb order.
        For i = 0 To F_set_cmb.length - 1
            tmps &= F_set_cmb(i).text & vbNullChar
        Next
        ' S_yc_clnlrv runs only when some combo text changed since the stored signature, and the
        ' new signature is stored after it. Two unchanged closes in a row therefore trigger it
        ' once at most.
        If tmps <> Fm_main.strset Then
            Fm_main.S_yc_clnlrv()
            Fm_main.strset = tmps
        End If

        ' Unlike the change check, these two calls run on every close.
        Fm_data.Close()
        Fm_main.S_YC_all(1)

    End Sub
    '-----------获取combo对象数组
    Function F_set_cmb()
        ' A new 32-slot array (0 to 31) is built on each call. Loops elsewhere call this function
        ' once per step, so every index lookup rebuilds it.
        Dim cmb(31) As ComboBox
        cmb(0) = ComboBox8
        cmb(1) = ComboBox10
        cmb(2) = ComboBox17
        cmb(3) = ComboBox34
        cmb(4) = ComboBox19
        cmb(5) = ComboBox52
        cmb(6) = ComboBox50
        cmb(7) = ComboBox13
        cmb(8) = ComboBox15
        cmb(9) = ComboBox16
        cmb(10) = ComboBox18
        cmb(11) = ComboBox35
        cmb(12) = ComboBox48
        cmb(13) = ComboBox41
        cmb(14) = ComboBox47
        cmb(15) = ComboBox40
        cmb(16) = ComboBox46
        cmb(17) = ComboBox43
        cmb(18) = ComboBox49
        cmb(19) = ComboBox6
        cmb(20) = ComboBox7
        cmb(21) = ComboBox5
        cmb(22) = ComboBox1
        cmb(23) = ComboBox2
        cmb(24) = ComboBox11
        cmb(25) = ComboBox9
        cmb(26) = ComboBox3
        cmb(27) = ComboBox4
        cmb(28) = ComboBox12
        cmb(29) = ComboBox42
        cmb(30) = ComboBox39
        cmb(31) = ComboBox14

        Return cmb
    End Function
    '-----------获取默认设置字符串
    Function F_setstr()
        ' Index i is the default text for F_set_cmb(i). Indices 13–18 and 29–31 hold position or
        ' category names, and the others hold numbers as text.
        Dim setstr(31) As String
        setstr(0) = "1"
        setstr(1) = "5"
        setstr(2) = "1"
        setstr(3) = "1"
        setstr(4) = "1"
        setstr(5) = "5"
        setstr(6) = "120"
        setstr(7) = "1"
        setstr(8) = "6"
        setstr(9) = "3"
        setstr(10) = "1"
        setstr(11) = "1"
        setstr(12) = "1"

        setstr(13) = "百位"
        setstr(14) = "十位"
        setstr(15) = "百十个"
        setstr(16) = "大小"
        setstr(17) = "百/十"
        setstr(18) = "十/个"

        setstr(19) = "1"
        setstr(20) = "1"
        setstr(21) = "3"
        setstr(22) = "1"
        setstr(23) = "5"
        setstr(24) = "5"
        setstr(25) = "12"
        setstr(26) = "1"
        setstr(27) = "6"
        setstr(28) = "1"

        setstr(29) = "十位"
        setstr(30) = "个位"
        setstr(31) = "大小"
        Return setstr
    End Function
    '-----------设置默认参数
    Public Sub S_cal_default(ByVal star) '默认设置参数

        ' Only blank boxes in the group are filled, and typed values are kept. A star value other
        ' than 2 or 3 changes nothing. For example, with star = 3 and ComboBox13 (index 7) empty,
        ' it gets "1".
        If star = 3 Then
            For i = 0 To 18

                ' In Visual Basic a string compared with Nothing is also equal when empty, so an
                ' empty text counts as blank here.
                If F_set_cmb(i).text = Nothing Then
                    F_set_cmb(i).text = F_setstr(i)
                End If

            Next
        ElseIf star = 2 Then
            For i = 19 To 31

                If F_set_cmb(i).text = Nothing Then
                    F_set_cmb(i).text = F_setstr(i)
                End If

            Next
        End If

    End Sub
    '-----------确定那些选项被设置
    Public Function F_SetYN(ByVal star)
        ' The result is the count of blank boxes, not a yes/no flag, so 0 means the whole group is
        ' set. For example, star = 3 with two empty boxes in 0–18 returns 2, and any star other
        ' than 2 or 3 returns 0.
        Dim i As Integer, nums As Integer = 0
        If star = 3 Then
            For i = 0 To 18
                If F_set_cmb(i).text = Nothing Then
                    nums += 1
                End If
            Next
        ElseIf star = 2 Then
            For i = 19 To 31
                If F_set_cmb(i).text = Nothing Then
                    nums += 1
                End If
            Next
        End If
        Return nums
    End Function
    '-----------设置默认参数
    Public Sub S_set_default() '恢复默认设置
        Dim i As Integer
        ' Every box is overwritten, even filled ones. This relies on F_setstr and F_set_cmb both
        ' having 32 entries.
        For i = 0 To F_setstr.Length - 1
            F_set_cmb(i).text = F_setstr(i)
        Next
    End Sub

    Private Sub S_set_cln() '全部清空设置
        Dim i As Integer
        For i = 0 To F_set_cmb.length - 1
            F_set_cmb(i).text = Nothing
        Next
    End Sub
    Private Sub S_set_sv() '保存文件

        Dim i As Integer, nums As Integer = 0, t As Collection = New Collection
        For i = 0 To F_set_cmb.length - 1
            ' A blank box is written as an empty line, so the file always has 32 lines in index
            ' order and the blank item is chosen again on import.
            If F_set_cmb(i).text = Nothing Then
                t.Add("") : nums += 1
            Else
                t.Add(F_set_cmb(i).text)
            End If
        Next
        ' Saving is refused only when all 32 boxes are blank. One filled box is enough to write
        ' the file.
        If nums = F_set_cmb.length Then
            MsgBox("目前无任何有效的设置需要保存！", MsgBoxStyle.OkOnly, "操作有误")
        Else
            Dim tmps As String = ""
            ' A Collection is indexed from 1, and the last item gets no trailing line break.
            For i = 1 To t.Count
                If i <> t.Count Then
                    tmps = tmps & t(i) & vbCrLf
                Else
                    tmps = tmps & t(i)
                End If

            Next
            ' Trim removes only spaces at the two ends, so empty lines from blank boxes stay in
            ' place.
            tmps = Trim(tmps)
            Fm_main.S_files_save_str("预测设置", tmps)
        End If
    End Sub
    '----------帮助
    Private Sub S_hlp()
        Dim content As String, t1 As String
        t1 = "1.定位:" & vbCrLf & _
                    "      二星:后三位_十/个位;前三位_千/百位;" & vbCrLf & _
                    "      三星:后三位_百/十/个位;前三位_万/千/百位;" & vbCrLf & _
            "2.位/类:" & vbCrLf & _
                    "      设置预测项针对的具体位置或类别;" & vbCrLf & _
            "3.长度:" & vbCrLf & _
                    "      设置每个预测项产生的结果的个数;" & vbCrLf

        content = Space(16) & "参数设置帮助" & vbCrLf & vbCrLf & t1
        ' Left and Top of this form are screen coordinates, so the popup opens 150 and 75 pixels
        ' inside its top-left corner.
        Help.ShowPopup(Me, content, New System.Drawing.Point(Me.Left + 150, Me.Top + 75))
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        S_set_default()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        S_set_cln()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        S_set_sv()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Loading a saved settings file is handed to Fm_main with the argument 9.
        Fm_main.S_files_open(9)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        S_hlp()
    End Sub
End Class
