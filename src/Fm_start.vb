Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.IO
Imports System.Net
Imports System.Threading

Public Class Fm_start
    ''' <summary>
    ''' The thread body only calls Invoke, so the fills themselves run on the UI thread. A Thread
    ''' object can be started once, so Load must start it only once.
    ''' </summary>
    Dim MyThread As New Thread(AddressOf DataFill)
    Private Delegate Sub myDelegate()

    Dim KFUN As New KFUN
    ''' <summary>
    ''' Field initialisers run in declaration order, so KFUN must be declared above this line. Softn
    ''' indexes KFUN's per-edition arrays and picks the branch in S_lotcmb.
    ''' </summary>
    Public Softn As Integer = KFUN.F_SN()
    Public SoftName As String = KFUN.F_softFullName()(Softn)
    ''' <summary>
    ''' Compared numerically with the remote version string. For example, a remote "9.01" gives 9.01
    ''' - 8.95 &gt; 0, which triggers the new-version notice.
    ''' </summary>
    Public Softversion As String = "8.95"

    ''' <summary>
    ''' Tick counter read by TimerA_Tick.
    ''' </summary>
    Public tmsA As Integer = 0

    Dim p2 As String = Application.StartupPath & "\knums.mdb"
    Private Sub Fmstart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = KFUN.F_windText()(Softn)
        ' GetResponse inside S_upSoft is synchronous, so Load waits for the version check. The
        ' check runs before the database test, so it also runs when the app then exits.
        S_upSoft()
        If My.Computer.FileSystem.FileExists(p2) = False Then
            TimerA.Stop()
            MsgBox("程序的相关文件已损坏或不存在!" & vbCrLf & "请重新安装程序后再试,或与作者联系!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "抱歉...")
            Application.Exit()
            ' Returning here keeps MyThread from starting after Application.Exit.
            Exit Sub
        End If
        ' Invoke needs the window handle, which already exists when Load runs, so the thread is
        ' started here, after knums.mdb is known to exist, rather than in a constructor.
        MyThread.Start()
    End Sub

    Private Sub DataFill()
        ' Invoke blocks this thread until SetFill has finished on the UI thread.
        Me.Invoke(New myDelegate(AddressOf SetFill))
    End Sub

    Private Sub SetFill()
        ' The tables fill in the same order as the indexes used by S_Datasource and F_dbTb.
        Me.K3dTableAdapter.Fill(Me.KnumsDataSet.k3d)
        Me.Kp5TableAdapter.Fill(Me.KnumsDataSet.kp5)
        Me.CalrofenTableAdapter.Fill(Me.KnumsDataSet.calrofen)
        Me.KcqTableAdapter.Fill(Me.KnumsDataSet.kcq)
        Me.KtjTableAdapter.Fill(Me.KnumsDataSet.ktj)
        Me.KlmTableAdapter.Fill(Me.KnumsDataSet.klm)
        Me.KxjTableAdapter.Fill(Me.KnumsDataSet.kxj)
    End Sub
    ''' <summary>
    ''' Indexes 0 to 6 match SetFill's order. Any other s raises IndexOutOfRangeException.
    ''' </summary>
    Public Function S_Datasource(ByVal s As Integer)
        Dim bd(6) As BindingSource
        bd(0) = K3dBindingSource
        bd(1) = Kp5BindingSource
        bd(2) = CalrofenBindingSource
        bd(3) = KcqBindingSource
        bd(4) = KtjBindingSource
        bd(5) = KlmBindingSource
        bd(6) = KxjBindingSource
        Return bd(s)
    End Function

    ''' <summary>
    ''' Returns all seven tables at once. Index i names the same table as S_Datasource(i).
    ''' </summary>
    Public Function F_dbTb()
        Dim db(6) As Object
        db(0) = KnumsDataSet.k3d
        db(1) = KnumsDataSet.kp5
        db(2) = KnumsDataSet.calrofen
        db(3) = KnumsDataSet.kcq
        db(4) = KnumsDataSet.ktj
        db(5) = KnumsDataSet.klm
        db(6) = KnumsDataSet.kxj
        Return db
    End Function 
    ''' <summary>
    ''' Both combo boxes always receive the same names. s = 0 adds all twelve, and s = 1 to 10 adds
    ''' a fixed subset (for example, s = 6 adds indexes 4 to 7). Any other s leaves both lists
    ''' empty, and Items(0) below then throws.
    ''' </summary>
    Public Sub S_lotcmb(ByVal s As Integer)
        Dim lota(11) As String
        lota(0) = "福彩3D" : lota(1) = "排列三" : lota(2) = "排列五后3位" : lota(3) = "时时乐" : lota(4) = "重庆时时彩后3位" : lota(5) = "重庆时时彩前3位" : lota(6) = "天津时时彩后3位" : lota(7) = "天津时时彩前3位" : lota(8) = "内蒙时时彩后3位" : lota(9) = "内蒙时时彩前3位" : lota(10) = "新疆时时彩后3位" : lota(11) = "新疆时时彩前3位"
        Fm_main.Cmb_lot.Items.Clear() : fm_data.Cmb_data_lot.Items.Clear()
        Dim n As Integer
        If s = 0 Then
            For n = 0 To lota.Length - 1
                Fm_main.Cmb_lot.Items.Add(lota.GetValue(n))
                Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(n))
            Next
        ElseIf s = 1 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(0))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(0))
        ElseIf s = 2 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(1))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(2))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(1))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(2))
        ElseIf s = 3 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(1))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(1))
        ElseIf s = 4 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(0))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(1))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(0))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(1))
        ElseIf s = 5 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(3))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(3))
        ElseIf s = 6 Then
            For n = 4 To 7
                Fm_main.Cmb_lot.Items.Add(lota.GetValue(n))
                Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(n))
            Next
        ElseIf s = 7 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(4))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(5))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(4))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(5))
        ElseIf s = 8 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(6))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(7))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(6))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(7))
        ElseIf s = 9 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(8))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(9))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(8))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(9))
        ElseIf s = 10 Then
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(10))
            Fm_main.Cmb_lot.Items.Add(lota.GetValue(11))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(10))
            Fm_data.Cmb_data_lot.Items.Add(lota.GetValue(11))
        End If
        ' Only Fm_main's combo gets a selection. The fm_data combo is left unselected.
        Fm_main.Cmb_lot.Text = Fm_main.Cmb_lot.Items(0)
    End Sub

    Private Sub TimerA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerA.Tick
        ' tmsA starts at 0, so the switch happens on the 91st tick. The splash therefore lasts 91
        ' TimerA intervals.
        If tmsA = 90 Then
            S_lotcmb(Softn)
            Fm_main.Visible = True
            Me.PictureBox1.Enabled = False
            Me.Visible = False : Me.TimerA.Enabled = False
        End If
        tmsA += 1
    End Sub

    Public Sub S_mdbup()
        ' Validate commits the focused control's edit, and EndEdit pushes each source's pending
        ' row into the DataSet. Without EndEdit, UpdateAll would miss the current row's changes.
        Me.Validate()
        Me.K3dBindingSource.EndEdit()
        Me.Kp5BindingSource.EndEdit()
        Me.CalrofenBindingSource.EndEdit()
        Me.KcqBindingSource.EndEdit()
        Me.KtjBindingSource.EndEdit()
        Me.KlmBindingSource.EndEdit()
        Me.KxjBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.KnumsDataSet)
    End Sub
    
    Public Sub S_upSoft()
        Fm_main.Text = KFUN.F_softFullName()(Softn) & Space(1) & "v" & Softversion

        ' The edition key is used as a regex prefix: it must be followed by one whitespace
        ' character and at least two more characters.
        Dim y As String = KFUN.F_softVesionUpName()(Softn)

        Dim u As String = "http://203.0.113.10:8011/softupdate/sfvsion.htm"

        Dim s, xx, yy, s2 As String
        Dim txt As Match = Nothing

        s = "" : s2 = ""

        Dim httpReq As System.Net.HttpWebRequest = Nothing
        Dim HttpResp As System.Net.HttpWebResponse = Nothing
        Dim stream As System.IO.Stream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            ' Any network or read error, or a version that is not a number, is ignored and no
            ' version check happens.
            httpReq = System.Net.HttpWebRequest.Create(u)
            HttpResp = httpReq.GetResponse()

            If HttpResp.StatusCode = 200 Then
                stream = HttpResp.GetResponseStream()
            End If

            sr = New System.IO.StreamReader(stream)

            ' Every matching line overwrites s2, so the last match wins. yy removes everything
            ' from the first '<' to the end of the line.
            While sr.Peek() >= 0
                s = sr.ReadLine()
                xx = (y & "\s{1}.{2,}")
                yy = "[<].{2,}"
                txt = System.Text.RegularExpressions.Regex.Match(Trim(s), xx)
                If txt.Success Then
                    s2 = System.Text.RegularExpressions.Regex.Replace(txt.Value, yy, "")
                End If
            End While
            sr.Close()
            HttpResp.Close()

        ' IndexOf is 0-based and Mid is 1-based, so +2 starts just after the first "v". For
        ' example, "name v9.01" becomes "9.01".
        s2 = Mid(s2, s2.IndexOf("v") + 2, s2.Length)
        ' An empty s2 equals Nothing in VB, so the comparison is skipped when no line matched.
        If s2 <> Nothing Then
            ' A non-numeric s2 makes CSng throw, and the empty Catch ends the check.
            Dim vv As Single = CSng(s2) - CSng(Softversion)
            If vv > 0 Then
                MsgBox("大亨提醒:" & vbCrLf & vbCrLf & "新版[v" & s2 & "]已发布,请及时更新!" & vbCrLf & vbCrLf & "    注册用户请从注册邮箱收取邮件;" & vbCrLf & "    试用版可从官网直接下载。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "新版可用...")
            End If
        End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub S_regSoft()
        Dim s, sub_1, us As String
        Dim it As String = ""
        s = fm_zhregs.T_rg1.Text
        sub_1 = KFUN.F_softVesionUpName()(Softn)
        us = "http://203.0.113.10:8011/softupdate/regblack.htm"
        Dim a, aa As String
        ' a is relative to HKLM for CreateSubKey, and aa is the full path that Registry.GetValue
        ' and SetValue need. Both name the same key.
        a = "software\microsoft\windows\CurrentVersion\" & sub_1 & "\version"
        aa = "hkey_local_machine\software\microsoft\windows\CurrentVersion\" & sub_1 & "\version"
        Dim bname As String = ""
        ' zz matches 15 or more digits, the letter l and 2 or more digits, followed by '<'. zz2
        ' matches k, then non-digits, then 8 or more digits, followed by '<'. Removing z leaves
        ' the bare code to compare with s.
        Dim zz As String = "\b\d{15,}[l]\d{2,}[<].{2,}"
        Dim zz2 As String = "\b[k]\D{1,}\d{8,}[<].{2,}"
        Dim z As String = "[<].{2,}"
        Dim h As System.Net.HttpWebRequest = Nothing
        Dim rp As System.Net.HttpWebResponse = Nothing
        Dim stream As System.IO.Stream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Dim txt As Match = Nothing
        Dim txt2 As Match = Nothing
        Dim ctlA As Integer = 0
        Try
            bname = My.Computer.Registry.GetValue(aa, "novison", Nothing)
        Catch ex As Exception

        End Try
        ' When the registry already stores this code, ctlA is set directly and no request is made.
        If bname = s Then
            ctlA = 1
        Else
            Try
                h = System.Net.HttpWebRequest.Create(us)
                rp = h.GetResponse()

                If rp.StatusCode = 200 Then
                    stream = rp.GetResponseStream()
                End If

                sr = New System.IO.StreamReader(stream)

                ' The loop stops at the first line whose code, under either pattern, equals s.
                While sr.Peek() >= 0
                    it = Trim(sr.ReadLine())
                    txt = System.Text.RegularExpressions.Regex.Match(it, zz)
                    txt2 = System.Text.RegularExpressions.Regex.Match(it, zz2)
                    If txt.Success Then
                        If Trim(System.Text.RegularExpressions.Regex.Replace(txt.Value, z, "")) = s Then
                            ctlA = 1
                            Exit While
                        End If
                    End If
                    If txt2.Success Then
                        If Trim(System.Text.RegularExpressions.Regex.Replace(txt2.Value, z, "")) = s Then
                            ctlA = 1
                            Exit While
                        End If
                    End If
                End While
            Catch ex As Exception

            End Try
        End If
        ' The closes sit outside both branches because either one may leave the reader and
        ' response open or set to Nothing.
        If sr IsNot Nothing Then sr.Close()
        If rp IsNot Nothing Then rp.Close()
        ' Besides disabling Fm_main's controls and timers, the code is written to the registry. On
        ' the next run, the registry comparison alone then triggers this block.
        If ctlA > 0 Then
            Fm_main.Timer1.Stop()
            Fm_main.Timer2.Stop()
            Fm_main.Panel1.Enabled = False
            Fm_main.Panel2.Enabled = False
            Fm_main.ToolStrip1.Enabled = False
            My.Computer.Registry.LocalMachine.CreateSubKey(a)
            My.Computer.Registry.SetValue(aa, "novison", s)
            KFUN.S_MsgA("此机器的注册码已经注销," & vbCrLf & "如需注册,可与作者联系!")

        End If
    End Sub

End Class
