' Keeps a table of draw results keyed by period code for the chosen lottery, adds blank rows for
' nearby periods, shows them in a grid and lets the user type results or fetch them from the web.
' Choosing a lottery sets KLOT and dataCode, swaps DBTB, relabels positions, adds blank periods,
' redraws, and on the first visit for that dataCode starts Timer1. After 100 Timer1 ticks s_UpHis
' fetches full history, and for dataCode above 1 it turns on Timer2, which every 20 ticks fetches
' the latest result on BackgroundWorker1. Both fetches fill the shared C_Updt through S_Updata,
' and S_UpdataSave writes it into matching DBTB rows.
Imports System.Text.RegularExpressions
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Helper instance used for lottery and data codes, fetch URLs, match patterns, message boxes
    ''' and period counts.
    ''' </summary>
    Dim KFun As New KFUN
    Friend D3xzi As New DataTable("T3xzi")
    Friend D2xzi As New DataTable("T2xzi")
    Friend D5x As New DataTable("T5x")
    Friend D3xzu As New DataTable("Dzu")
    Friend D2xzu As New DataTable("Dzu")
    ''' <summary>
    ''' Table for the current dataCode, taken from Fm_start.F_dbTb on each lottery switch; every
    ''' edit, prune and redraw here works on it, and it is Nothing until a lottery is chosen.
    ''' </summary>
    Dim DBTB As DataTable = Nothing
    ''' <summary>
    ''' KLOT only picks the position captions in S_lbmodfy; dataCode picks result length,
    ''' period-code format, fetch URL and parsing branch, and indexes UPONETIME.
    ''' </summary>
    Dim KLOT As Integer = 0, dataCode As Integer = 0
    Friend strset As String = ""
    ''' <summary>
    ''' Timer1 tick counter; the full fetch runs when it reaches 100.
    ''' </summary>
    Dim upT As Integer = 0
    ''' <summary>
    ''' Timer2 tick counter, wrapped at 2000; a quick fetch starts on each multiple of 20.
    ''' </summary>
    Dim autoT As Integer = 0
    ''' <summary>
    ''' Attempt number of the full fetch, starting at 1; S_OnlineUpdate gives up once it passes 3.
    ''' </summary>
    Dim Lb_relink As Integer = 1
    ''' <summary>
    ''' One flag per dataCode 0 to 6, set after a successful full fetch so switching back to that
    ''' lottery does not start Timer1 again.
    ''' </summary>
    Dim UPONETIME(6) As Integer
    ''' <summary>
    ''' Filled by S_Updata with "period result" strings and read by S_UpdataSave and
    ''' S_saveUpTimeData; S_Updata writes it on the worker thread when called from S_UpTime.
    ''' </summary>
    Dim C_Updt As New Collection
    ''' <summary>
    ''' newdata is the last entry of the latest quick fetch and olddata the last one merged; when
    ''' they match there is nothing new to write.
    ''' </summary>
    Dim newdata As String = "", olddata As String = ""
    Dim httpWebReq As System.Net.HttpWebRequest = Nothing
    Dim httpWebResp As System.Net.HttpWebResponse = Nothing
    Dim SReader As System.IO.StreamReader = Nothing
    Dim P3xyc(13), P2xyc(10), P5xyc(12) As String

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = KFun.F_softIco(Fm_start.Softn)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Fm_set.S_set_default()

        fmrg_ch()
        Fm_start.S_regSoft()
        S_addItem3xZh()
        S_5xZh_addItem()
    End Sub

    Private Sub Fm1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The close is cancelled and the app exits by itself after pruning and saving, so the
        ' table that is saved is the pruned one. Application.Exit raises Closing again: that
        ' second time the form just closes.
        Static ending As Boolean
        If ending Then Exit Sub
        ending = True
        e.Cancel = True
        Fm_data.Hide()
        Fm_award.Hide()
        Me.Hide()
        S_Deldata()
        Fm_start.S_mdbup()
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Takes the period code of the first row whose first cell is selected; a click that leaves
    ''' only a result cell selected sets Cmb_q to an empty string.
    ''' </summary>
    Private Sub Dgw_d_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgw_d.CellClick
        Dim i As Integer
        Dim SP As String = ""
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Selected Then
                SP = Dgw_d.Rows(i).Cells(0).Value
                Exit For
            End If
        Next
        Cmb_q.Text = SP
    End Sub

#Region "输入开奖数据的部分"
    Sub New()
        KeyPreview = True                    '注意：这句是必需的      
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim k As String
        k = e.KeyChar
        Select Case k
            Case Chr(13)
                If Btn_dataadd.Focused Then
                End If
            Case Else
        End Select
    End Sub
    '处理输入法
    Public Sub s_ime(ByVal s As TextBox)
        ' Focus returns True only if the box actually received focus, and only then is the input
        ' method switched off.
        If s.Focus Then
            s.ImeMode = ImeMode.Off
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the add button as soon as the typed length reaches the length S_addWard
    ''' accepts: 3 digits for dataCode 0 and 2, otherwise 5.
    ''' </summary>
    Private Sub Tbx_DataWar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_DataWar.TextChanged
        If dataCode = 0 Or dataCode = 2 Then
            If Tbx_DataWar.TextLength = 3 Then
                Btn_dataadd.Focus()
            End If
        Else
            If Tbx_DataWar.TextLength = 5 Then
                Btn_dataadd.Focus()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Only captions change: KLOT 0, 2, 3, 4 and 6 name the three tracked positions hundreds, tens
    ''' and units; any other value names them ten-thousands, thousands and hundreds.
    ''' </summary>
    Private Sub S_lbmodfy(ByVal s As Integer)
        If s = 0 Or s = 2 Or s = 3 Or s = 4 Or s = 6 Then
            Me.Label15.Text = "百位"
            Me.Label16.Text = "十位"
            Me.Label17.Text = "个位"
            Me.chk_lk_bs2.Text = "百十两连"
            Me.chk_lk_sg2.Text = "十个两连"
            Me.chk_lk_bg2.Text = "百个两连"

            Me.Label45.Text = "百/十位"
            Me.Label41.Text = "十/个位"
            Me.Label42.Text = "百/个位"

            Me.Label30.Text = "百/十位"
            Me.Label32.Text = "十/个位"
            Me.Label29.Text = "百/个位"

            Me.GroupBox3.Text = "百/十位"
            Me.GroupBox4.Text = "十/个位"
            Me.GroupBox5.Text = "百/个位"

            Me.Dgw_duangw.Columns(1).HeaderText = "百位号"
            Me.Dgw_duangw.Columns(2).HeaderText = "十位号"
            Me.Dgw_duangw.Columns(3).HeaderText = "个位号"

            Me.Label156.Text = "百"
            Me.Label158.Text = "十"
            Me.Label155.Text = "个"

            Me.Dgw_cal.Columns(1).HeaderText = "百位"
            Me.Dgw_cal.Columns(2).HeaderText = "十位"
            Me.Dgw_cal.Columns(3).HeaderText = "个位"

            Me.Label10.Text = "百位"
            Me.Label9.Text = "十位"
            Me.Label8.Text = "个位"

            Me.Lb_touzuwei_a.Text = "百"
            Me.Lb_touzuwei_b.Text = "十"
            Me.Lb_touzuwei_c.Text = "个"

            '仅配置示标
            Me.Label27.Text = "百"
            Me.Label25.Text = "十"
            Me.Label386.Text = "个"
            Me.RadioButton51.Text = "百/十位"
            Me.RadioButton52.Text = "十/个位"
            Me.RadioButton53.Text = "百/个位"
            Me.RadioButton1.Text = "百/十"
            Me.RadioButton2.Text = "十/个"
            Me.RadioButton3.Text = "百/个"
        Else
            Me.Label15.Text = "万位"
            Me.Label16.Text = "千位"
            Me.Label17.Text = "百位"
            Me.chk_lk_bs2.Text = "万千两连"
            Me.chk_lk_sg2.Text = "千百两连"
            Me.chk_lk_bg2.Text = "万百两连"

            Me.Label45.Text = "万/千位"
            Me.Label41.Text = "千/百位"
            Me.Label42.Text = "万/百位"

            Me.Label30.Text = "万/千位"
            Me.Label32.Text = "千/百位"
            Me.Label29.Text = "万/百位"

            Me.GroupBox3.Text = "万/千位"
            Me.GroupBox4.Text = "千/百位"
            Me.GroupBox5.Text = "万/百位"


            Me.Dgw_duangw.Columns(1).HeaderText = "万位号"
            Me.Dgw_duangw.Columns(2).HeaderText = "千位号"
            Me.Dgw_duangw.Columns(3).HeaderText = "百位号"

            Me.Label156.Text = "万"
            Me.Label158.Text = "千"
            Me.Label155.Text = "百"

            Me.Dgw_cal.Columns(1).HeaderText = "万位"
            Me.Dgw_cal.Columns(2).HeaderText = "千位"
            Me.Dgw_cal.Columns(3).HeaderText = "百位"

            Me.Label10.Text = "万位"
            Me.Label9.Text = "千位"
            Me.Label8.Text = "百位"

            Me.Lb_touzuwei_a.Text = "万"
            Me.Lb_touzuwei_b.Text = "千"
            Me.Lb_touzuwei_c.Text = "百"

            '仅配置示标
            Me.Label27.Text = "万"
            Me.Label25.Text = "千"
            Me.Label386.Text = "百"
            Me.RadioButton51.Text = "万/千位"
            Me.RadioButton52.Text = "千/百位"
            Me.RadioButton53.Text = "万/百位"
            Me.RadioButton1.Text = "万/千"
            Me.RadioButton2.Text = "千/百"
            Me.RadioButton3.Text = "万/百"
        End If
    End Sub
    '切换彩种
    Private Sub Cmb_lot_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_lot.SelectedIndexChanged
        ' The other form is closed before DBTB is swapped, so it does not go on showing the
        ' previous lottery's table.
        Fm_data.Close()
        KLOT = KFun.F_reLotCode(Me.Cmb_lot.Text)
        dataCode = KFun.F_reDataCode(Me.Cmb_lot.Text)
        DBTB = Fm_start.F_dbTb(dataCode)
        ' Resetting the counters and both data strings lets polling for the new lottery start
        ' fresh, and its first quick result always counts as new.
        upT = 0
        autoT = 0
        Lb_relink = 1
        newdata = ""
        olddata = ""
        S_lbmodfy(KLOT)
        ' Blank periods are added before S_view so the grid and Cmb_q include them.
        S_addqnums()
        '试聚3,只有最后一等奖打底才启用
        If KFun.F_SN = 1 Or KFun.F_SN = 3 Or KFun.F_SN = 4 Or KFun.F_SN = 5 Then
            Me.Tab_filter.TabPages(2).Enabled = False
            Me.Label94.Visible = True
        Else
            Me.Tab_filter.TabPages(2).Enabled = True
            Me.Label94.Visible = False
        End If

        ' Label94's final visibility is decided here from KLOT, after the F_SN branch above has
        ' set it.
        If KLOT = 0 Or KLOT = 3 Then
            Me.Label94.Visible = True
        Else
            Me.Label94.Visible = False
        End If
        S_view()
        ' The full fetch runs only once per dataCode per session; Timer2 is stopped so the quick
        ' poll does not run alongside it.
        If UPONETIME(dataCode) = 0 Then
            Timer2.Stop()
            lb_m_wning.Text = "更新中..."
            Timer1.Start()
        End If
    End Sub

    Private Sub cmb_q_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_q.SelectedIndexChanged
        ' The analysis routines rerun for the newly chosen period before its stored result is
        ' loaded into the entry box.
        S_2x_yc_clnlrv()             '二星运算
        S_yc_clnlrv()
        S_5xyc_clnfter()
        S_GetHisdata()
        Dim i As Integer
        ' If no grid row matches the chosen period, Tbx_DataWar keeps whatever text it had.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value.ToString = Cmb_q.Text Then
                Tbx_DataWar.Text = Dgw_d.Rows(i).Cells(1).Value.ToString
                Exit For
            End If
        Next
        S_YC_all(0)


    End Sub

#Region "从指定日期之后开始，删除此前数据"
    '删除昨天之前的
    Private Sub R_Tool_svyday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_Tool_svyday.Click
        s_cln_dataYday(0)
    End Sub
    '删除今天之前的
    Private Sub R_Tool_svtoday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_Tool_svtoday.Click
        s_cln_dataYday(1)
    End Sub

    '删除指定日期之前的数据,同时得到此前数据的统计形態
    Private Sub s_cln_dataYday(ByVal S As Integer)
        ' dataCode 0 and 1 use year-plus-number period codes, which cannot be compared with a
        ' yyMMdd prefix.
        If dataCode < 2 Then
            KFun.S_MsgA("本功能仅对时时乐、时时彩有效！")
            Exit Sub
        End If
        Dim i As Integer
        Dim Q As String = ""
        If S = 0 Then
            Q = Format(Now.AddDays(-1), "yyMMdd")          '昨日
        ElseIf S = 1 Then
            Q = Format(Now, "yyMMdd")                      '今天
        End If
        ' Runs backwards so deleting a row does not shift rows not yet visited. The first six
        ' characters are compared as strings, which gives date order because yyMMdd is fixed-width
        ' digits: with S=1, a code starting with yesterday's yyMMdd sorts below today's and is
        ' removed.
        For i = DBTB.Rows.Count - 1 To 0 Step -1
            Dim X As String = Mid(DBTB.Rows(i).Item(0).ToString, 1, 6)
            If X < Q Then
                DBTB.Rows(i).Delete()
            End If
        Next
        ' Delete only marks the rows, so the save runs before S_view reads the table.
        Fm_start.S_mdbup()
        S_view()
    End Sub
#End Region

    '删除过期数据,返回编辑
    Private Sub S_Deldata()
        Dim i As Integer
        Dim n As Integer = 0
        Dim daQ As String = Format(Now, "yyMMdd") '今天日期
        For i = DBTB.Rows.Count - 1 To 0 Step -1
            ' First pass drops rows dated before today that still have no result, which are the
            ' blank placeholders left by S_addqnums.
            If Mid(DBTB.Rows(i).Item(0).ToString, 1, 6) < daQ And DBTB.Rows(i).Item(1).ToString = Nothing Then
                DBTB.Rows(i).Delete()
            End If
        Next
        '保留4000条最近的记录
        If DBTB.Rows.Count > 4000 Then
            For i = DBTB.Rows.Count - 1 To 0 Step -1
                If DBTB.Rows(i).RowState <> DataRowState.Deleted AndAlso DBTB.Rows(i).Item(1).ToString <> Nothing Then
                    n = n + 1
                    If n > 3996 Then            '倒数,只留3996条
                        DBTB.Rows(i).Delete()
                    End If
                End If
            Next
        End If
    End Sub

#Region "自动将指定日期的排段填网表,并排序,第一行定位:断定是昨天!"
    '断定第一行是昨天的冲行日期,是第二天加上排段星期几,是前一年则加上年度
    Private Sub S_addqnums()
        Dim i, j As Integer
        Dim o_Q As Integer = 0          '缺省期号无记录
        Dim t_Q As Integer = 0
        Dim y_Q As Integer = 0
        Dim n_Year, face_year, daQ, y_Q_daQ, t_Q_daQ As String
        Dim mm_daQ As String = ""
        Dim my_Q_daQ As String = ""
        Dim mt_Q_daQ As String = ""
        '取当年年度
        n_Year = Format(Now, "yyyy")
        face_year = Format(Now.AddYears(-1), "yyyy")
        '生成手录的单日投码网表
        daQ = Format(Now, "yyMMdd")                    '今天日期
        y_Q_daQ = Format(Now.AddDays(-1), "yyMMdd")   '昨日
        t_Q_daQ = Format(Now.AddDays(1), "yyMMdd")    '明天日期

        With KFun
            ' dataCode 2 uses yyMMdd plus a two-digit number for yesterday, today and tomorrow, so
            ' j=7 gives the code ending in "07".
            If dataCode = 2 Then  '十分彩比较特殊,统计有遗漏的3天
                Dim Qnum As Integer = .F_dbQnum(2)
                For j = 1 To Qnum
                    y_Q = 0
                    o_Q = 0                                       '查到相符记录+1
                    t_Q = 0
                    mm_daQ = y_Q_daQ & j.ToString("#00")
                    my_Q_daQ = daQ & j.ToString("#00")
                    mt_Q_daQ = t_Q_daQ & j.ToString("#00")
                    For i = 0 To DBTB.Rows.Count - 1
                        If DBTB.Rows(i).Item(0) = mm_daQ Then
                            y_Q = y_Q + 1
                        ElseIf DBTB.Rows(i).Item(0) = my_Q_daQ Then
                            o_Q = o_Q + 1
                        ElseIf DBTB.Rows(i).Item(0) = mt_Q_daQ Then
                            t_Q = t_Q + 1
                        End If
                    Next
                    If y_Q = 0 Then
                        DBTB.Rows.Add(mm_daQ)
                    End If
                    If o_Q = 0 Then
                        DBTB.Rows.Add(my_Q_daQ)
                    End If
                    If t_Q = 0 Then
                        DBTB.Rows.Add(mt_Q_daQ)
                    End If
                Next
            ElseIf dataCode < 2 Then
                Dim Qnum As Integer = .F_dbQnum(dataCode)
                For j = 1 To Qnum
                    o_Q = 0                                       '查到相符记录+1
                    y_Q = 0
                    mm_daQ = n_Year & j.ToString("#000")
                    my_Q_daQ = face_year & j.ToString("#000")
                    For i = 0 To DBTB.Rows.Count - 1
                        If DBTB.Rows(i).Item(0) = mm_daQ Then
                            o_Q = o_Q + 1
                        End If
                        If DBTB.Rows(i).Item(0) = my_Q_daQ Then
                            y_Q = y_Q + 1
                        End If

                    Next
                    If o_Q = 0 Then
                        DBTB.Rows.Add(mm_daQ)
                    End If
                    If y_Q = 0 Then
                        DBTB.Rows.Add(my_Q_daQ)
                    End If
                Next
                '填入当天
            ElseIf dataCode > 2 Then
                Dim Qnum As Integer = .F_dbQnum(dataCode)
                For j = 1 To Qnum
                    y_Q = 0
                    o_Q = 0                                       '查到相符记录+1
                    t_Q = 0
                    mm_daQ = y_Q_daQ & j.ToString("#000")
                    my_Q_daQ = daQ & j.ToString("#000")
                    mt_Q_daQ = t_Q_daQ & j.ToString("#000")
                    For i = 0 To DBTB.Rows.Count - 1
                        If DBTB.Rows(i).Item(0) = mm_daQ Then
                            y_Q = y_Q + 1
                        ElseIf DBTB.Rows(i).Item(0) = my_Q_daQ Then
                            o_Q = o_Q + 1
                        ElseIf DBTB.Rows(i).Item(0) = mt_Q_daQ Then
                            t_Q = t_Q + 1
                        End If
                    Next
                    If y_Q = 0 Then
                        DBTB.Rows.Add(mm_daQ)
                    End If
                    If o_Q = 0 Then
                        DBTB.Rows.Add(my_Q_daQ)
                    End If
                    If t_Q = 0 Then
                        DBTB.Rows.Add(mt_Q_daQ)
                    End If
                Next
            End If
        End With
    End Sub
#End Region

#Region "显示近期开奖数据"
    '显示近期开奖数据,留下1期空白为今日报码的备选
    Public Sub S_view()
        Dgw_d.RowCount = 0
        Dim i As Integer
        Dim k As Integer = 0                                 '记录空白出现的行数
        Dgw_d.Columns(0).DividerWidth = 1
        Dgw_d.Columns(1).DividerWidth = 1
        Dgw_d.Columns(0).DefaultCellStyle.BackColor = Color.PaleTurquoise
        Dgw_d.Columns(1).DefaultCellStyle.ForeColor = Color.Red
        Dgw_d.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Dgw_d.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim sortOrder As ComponentModel.ListSortDirection
        For i = 0 To DBTB.Rows.Count - 1
            Dgw_d.Rows.Add(DBTB.Rows(i).Item(0), DBTB.Rows(i).Item(1))
        Next
        '排序    
        For i = 0 To Dgw_d.ColumnCount - 1
            Dgw_d.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Dgw_d.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        sortOrder = ComponentModel.ListSortDirection.Ascending
        ' Sorting happens before Cmb_q is refilled so the combo lists periods in grid order.
        Dgw_d.Sort(Dgw_d.Columns(0), sortOrder)
        Cmb_q.Items.Clear()
        For i = 0 To Dgw_d.RowCount - 1
            Cmb_q.Items.Add(Dgw_d.Rows(i).Cells(0).Value)
        Next
        '定位
        For i = Dgw_d.RowCount - 1 To 0 Step -1
            If Dgw_d.Rows(i).Cells(1).Value.ToString <> Nothing Then
                k = i + 1
                Exit For
            End If
        Next
        If k <= Dgw_d.RowCount - 1 Then
            Cmb_q.Text = Dgw_d.Rows(k).Cells(0).Value           '定位于最后一个有效记录的下一行
            Dgw_d.CurrentCell = Dgw_d.Rows(k).Cells(0)
        Else
            Cmb_q.Text = Dgw_d.Rows(0).Cells(0).Value
        End If
        lb_m_wning.Text = "就绪..."
        Me.Refresh()        'flush msg
    End Sub
#End Region

#Region "1分钟读取一次,每读取100次,只到有修改数，等于用了3,3000秒则结束"
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Adds a ">" to the status text every third tick as a progress marker.
        If upT Mod 3 = 0 Then
            lb_m_wning.Text = lb_m_wning.Text & ">"
        End If
        ' At 100 ticks the timer stops and the full fetch runs; an exception counts as a failed
        ' attempt and hands over to S_OnlineUpdate. After a success upT ends at 1, because the
        ' increment below still runs.
        If upT = 100 Then
            Timer1.Stop()
            upT = 0
            Try
                s_UpHis()
            Catch ex As Exception
                Lb_relink = Lb_relink + 1
                upT = 0
                Timer1.Stop()
                S_OnlineUpdate()
                Exit Sub
            End Try
        End If
        upT = upT + 1
    End Sub
#End Region

#Region "读取当前彩种的当期开奖状态,只到有了,或判断为停售,每20秒读取1次"
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If autoT = 2000 Then
            autoT = 0
        End If
        ' Fetches run on ticks 0, 20, 40 and so on, and only when the worker is idle.
        If autoT Mod 20 = 0 Then           '20秒读取一次
            If Not Me.BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync(dataCode)
            End If
            ' Messages keep being pumped while the worker runs, so the form stays responsive and
            ' this tick does not return until the fetch ends.
            While (BackgroundWorker1.IsBusy)                '等待时，刷新消息处理
                Application.DoEvents()
            End While
        End If
        autoT = autoT + 1
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. dataCode is passed through as the result so the completion
    ''' handler can tell whether the lottery changed during the fetch.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        S_UpTime()
        e.Result = e.Argument
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Timer2 is restarted only after a successful run. S_UpTime stops it, so a failed run
        ' leaves polling stopped. A result fetched for the lottery shown before a switch is not
        ' saved, and while Timer1's full fetch runs, that fetch starts Timer2 itself.
        If e.Error Is Nothing Then
            If BackgroundWorker1.WorkerSupportsCancellation Then
                BackgroundWorker1.CancelAsync()
            End If
            If e.Result = dataCode Then S_saveUpTimeData()
            If Not Timer1.Enabled Then Timer2.Start()
        End If
    End Sub
#End Region

#Region " 添加开奖号 "
    ''' <summary>
    ''' A lottery must be chosen first, since dataCode and DBTB come from that choice.
    ''' </summary>
    Private Sub Btn_dataadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_dataadd.Click
        If Cmb_lot.Text = Nothing Then
            KFun.S_MsgA("请先指定一个彩种！")
            Cmb_lot.Focus()
            Exit Sub
        End If
        Call S_addWard(dataCode)
    End Sub
    ''' <summary>
    ''' Checks that a period is chosen and a result typed, that each character is an ASCII digit
    ''' (codes 48 to 57), and that the length is 3 for dataCode 0 and 2 or 5 otherwise. The result
    ''' then goes into every DBTB row with that period code; it reaches storage only when
    ''' Fm_start.S_mdbup runs. For example, "12a" gives n=1 and is rejected.
    ''' </summary>
    Private Sub S_addWard(ByVal s As Integer)
        If Cmb_q.Text = Nothing Then
            KFun.S_MsgA("必须选定一个开奖期号！")
            Cmb_q.Focus()
        ElseIf Tbx_DataWar.Text = Nothing Then
            KFun.S_MsgA("请输入有效的开奖数据！")
            Tbx_DataWar.Focus()
        Else                         '检查开奖数据构成及长度
            Dim i As Integer
            Dim n As Integer = 0
            For i = 1 To Tbx_DataWar.Text.Length
                Dim x As String = Mid(Tbx_DataWar.Text, i, 1)
                If Asc(x) < 48 Or Asc(x) > 57 Then
                    n = n + 1
                End If
            Next
            If n > 0 Then
                KFun.S_MsgA("开奖数据只能是数字字符！")
                Tbx_DataWar.Focus()
                Exit Sub
            End If
            If s = 0 Or s = 2 Then
                If Tbx_DataWar.Text.Length <> 3 Then
                    KFun.S_MsgA(Cmb_lot.Text & "开奖数据的长度只能是3位！")
                    Tbx_DataWar.Focus()
                    Exit Sub
                End If
            Else
                If Tbx_DataWar.Text.Length <> 5 Then
                    KFun.S_MsgA(Cmb_lot.Text & "开奖数据的长度只能是5位！")
                    Tbx_DataWar.Focus()
                    Exit Sub
                End If
            End If
            For i = 0 To DBTB.Rows.Count - 1
                If DBTB.Rows(i).Item(0).ToString = Cmb_q.Text Then
                    DBTB.Rows(i).Item(1) = Tbx_DataWar.Text
                End If
            Next
            S_view()
        End If
    End Sub
#End Region

#Region "尝试再次更新开奖数据，最多重试3次，仍无更新则终止之"
    ''' <summary>
    ''' Stops the quick poll and clears both data strings, so the next quick result is always
    ''' merged. Lb_relink starts at 1 and each failure adds 1, so attempts 1 to 3 are retried
    ''' through Timer1, and the third failure raises it to 4, shows the message and resets it.
    ''' </summary>
    Public Sub S_OnlineUpdate()
        Timer2.Stop()
        If BackgroundWorker1.WorkerSupportsCancellation Then
            BackgroundWorker1.CancelAsync()
        End If
        newdata = Nothing
        olddata = Nothing

        upT = 0
        lb_m_wning.Text = "更新中..."
        If Lb_relink > 3 Then
            MsgBox("已重试3次,但网络访问异常," & vbCrLf & "本次更新失败!" & vbCrLf & vbCrLf _
                   & "最佳操作:" & vbCrLf & "    手动录入数据,或检查网络后再试!", MsgBoxStyle.Critical, "请检查网络...")
            Lb_relink = 1
            upT = 0
            lb_m_wning.Text = "请稍后再试..."
        Else
            Timer1.Start()
        End If
    End Sub
#End Region

#Region "连线读取网络数据"
    '从网络取数据赋值到StrT
    Private Sub S_Updata(ByVal UR As String)
        C_Updt.Clear()
        Dim rY As New Collection
        Dim rQ As New Collection
        Dim strContent As String = ""
        Dim strReg As String = KFun.F_matchReguler(dataCode)
        Dim strZu As String = "\D{4}(\d,){4}\d{1}\D{5}"
        Dim strT As String = ""
        Dim uzi As Match = Nothing
        Dim uzu As Match = Nothing

        Dim webUri As Uri = New Uri(UR) '将网址传入URI
        ' Any exception in the request or parsing is swallowed; whatever was gathered stays, and
        ' the count check below decides whether anything is used.
        Try
            httpWebReq = DirectCast(System.Net.WebRequest.Create(webUri), System.Net.HttpWebRequest)
            httpWebReq.Method = "GET" '获取数据方式，此处采用Get方式
            httpWebResp = DirectCast(httpWebReq.GetResponse(), System.Net.HttpWebResponse)
            httpWebReq.KeepAlive = False
            SReader = New System.IO.StreamReader(httpWebResp.GetResponseStream, System.Text.Encoding.GetEncoding("UTF-8"))
            ' dataCode 0: the period is 7 characters from position 18 of the match, and the result
            ' is 5 characters from position 39 with spaces removed.
            If dataCode = 0 Then
                Do While SReader.Peek >= 0               '按行读取
                    strContent = Trim(SReader.ReadLine)
                    uzi = System.Text.RegularExpressions.Regex.Match(strContent, strReg)
                    If uzi.Success Then
                        rY.Add(Mid(uzi.Value, 18, 7))
                        rQ.Add((System.Text.RegularExpressions.Regex.Replace(Mid(uzi.Value, 39, 5), " ", "")))
                    End If

                Loop
            ElseIf dataCode = 1 Then
                Do While SReader.Peek >= 0               '按行读取
                    strContent = Trim(SReader.ReadLine)
                    uzi = System.Text.RegularExpressions.Regex.Match(strContent, strReg)
                    If uzi.Success Then
                        ' dataCode 1: "20" is prefixed to a 5-character period, and the result is
                        ' 9 characters from position 37 with spaces removed.
                        rY.Add("20" & Mid(uzi.Value, 18, 5))
                        rQ.Add((System.Text.RegularExpressions.Regex.Replace(Mid(uzi.Value, 37, 9), " ", "")))
                        uzi.NextMatch()
                    End If
                Loop
            ElseIf dataCode = 2 Then
                ' dataCode 2: the whole page is read, and the pattern is tried on a 58-character
                ' window starting at every character position, so the cost grows with page length.
                strT = SReader.ReadToEnd
                For j As Integer = 1 To strT.Length
                    Dim daA = Mid(strT, j, 58)
                    uzi = System.Text.RegularExpressions.Regex.Match(daA, strReg)
                    If uzi.Success Then
                        rY.Add(Mid(uzi.Value, 20, 8))
                        rQ.Add(Mid(uzi.Value, 51, 3))
                    End If
                Next
            ElseIf dataCode > 2 Then
                Do While SReader.Peek >= 0               '按行读取
                    strContent = Trim(SReader.ReadLine)
                    uzi = System.Text.RegularExpressions.Regex.Match(strContent, strReg)
                    uzu = System.Text.RegularExpressions.Regex.Match(strContent, strZu)
                    If uzi.Success Then
                        rY.Add(Mid(uzi.Value, 27, 9))
                    End If
                    If uzu.Success Then
                        rQ.Add(System.Text.RegularExpressions.Regex.Replace(Mid(uzu.Value, 5, 9), ",", ""))
                    End If
                Loop
            End If
            SReader.Close()
        Catch ex As System.Exception
        End Try

        ' Periods and results are paired by position, so the counts must match; otherwise nothing
        ' is added, and an empty C_Updt is what callers treat as a failed fetch.
        If rY.Count > 0 And rY.Count = rQ.Count Then
            For j As Integer = 1 To rY.Count
                C_Updt.Add(rY.Item(j) & " " & rQ.Item(j))
            Next
        End If
    End Sub
    '与原数据表对照存储数据
    Private Sub S_UpdataSave()
        If C_Updt.Count < 1 Then
            Exit Sub
        End If
        Dim j, p As Integer
        Dim Mz As Integer = 0
        Dim TZ As String = ""
        Dim txq As String = ""
        Dim tza As String = ""
        For j = 1 To C_Updt.Count
            TZ = C_Updt.Item(j)
            Mz = TZ.IndexOf(" ")
            txq = Mid(TZ, 1, Mz)
            tza = Mid(TZ, Mz + 2, TZ.Length)
            For p = 0 To DBTB.Rows.Count - 1
                If txq = DBTB.Rows(p).Item(0) Then
                    DBTB.Rows(p).Item(1) = tza
                    Exit For
                End If
            Next
        Next
        Fm_data.S_DataSource()
        S_view()
    End Sub

#Region "手工输入,更新历史记录"
    ''' <summary>
    ''' An empty fetch counts as a failed attempt and retries through S_OnlineUpdate. On success the
    ''' dataCode is marked done; dataCode above 1 then polls through Timer2, while 0 and 1 stop
    ''' Timer2 and dispose the worker.
    ''' </summary>
    Private Sub s_UpHis()
        S_Updata(KFun.F_upDataUrl(dataCode))
        If C_Updt.Count < 1 Then
            Lb_relink = Lb_relink + 1
            S_OnlineUpdate()
        Else
            S_UpdataSave()
            UPONETIME(dataCode) = 1                        '试聚3需多一次
            If dataCode > 1 Then
                If Timer2.Enabled = False Then
                    Timer2.Enabled = True
                End If
            Else
                Timer2.Enabled = False                    '关闭定时器
                BackgroundWorker1.Dispose()       '注销后台运行的背景事件
            End If
        End If

    End Sub
#End Region

#Region "更新最新开奖信息"
    ''' <summary>
    ''' Runs on the worker thread, fills C_Updt from the latest-result URL and stops Timer2; only
    ''' the completion handler starts it again.
    ''' </summary>
    Private Sub S_UpTime()
        S_Updata(KFun.F_timeUpUrl(dataCode))
        Timer2.Stop()
    End Sub
    ''' <summary>
    ''' The last C_Updt entry is taken as the newest draw. The whole collection is merged only when
    ''' that entry differs from the one merged before, and the status then shows the first two
    ''' characters of the lottery name with the entry.
    ''' </summary>
    Private Sub S_saveUpTimeData()
        If C_Updt.Count < 1 Then
            Exit Sub
        Else
            newdata = C_Updt.Item(C_Updt.Count)
            If newdata <> olddata Then
                S_UpdataSave()
                olddata = newdata
                lb_m_wning.Text = Mid(Cmb_lot.Text, 1, 2) & "_最新开奖:" & newdata
            End If
        End If
    End Sub
#End Region


#End Region

    '切换人工录入遗漏
    Private Sub fmrg_ch()
        Tools_key.Visible = True
        Lb_r.Text = "近期开奖."
        Dkrgs = 0
    End Sub

End Class
