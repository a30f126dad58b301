' Part of the main form: a handler that checks the setup before building a base set from the mode
' chosen in ComboBox10, and two functions that turn past draws into strings of digit sums. The
' handler checks the issue label, the mode, the bet rows in D3xzi and the checked prediction
' items, then hands off to S_3xOnekey, S_PowerRC or S_3xRcdadi. F_pref and F_5xpref find an issue
' in Dgw_d and take up to three earlier draws, padding to three if fewer exist. Each arranges
' these by the requested kind and adds them digit by digit to a fixed sequence for that kind.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Each failed check clears ComboBox10 so that no mode stays selected, shows a message and
    ''' returns.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged
        ' An empty selection does nothing.
        If ComboBox10.Text = Nothing Then Exit Sub
        ' Label228 must hold the next issue number before any mode can run.
        If Label228.Text = Nothing Then
            KFun.S_MsgA("请先选定下期将要开奖的期号,生成预测结果！")
            ComboBox10.Text = Nothing
            Exit Sub
        End If
        If ComboBox10.Text = "--------" Then
            KFun.S_MsgA("请选择一个有效的大底模式！")
            ComboBox10.Text = Nothing
            Exit Sub
        End If
        ' The one-key mode is tested before the D3xzi row check, so it runs even when no bets are
        ' entered; the power mode, tested after it, needs at least one bet row.
        If ComboBox10.Text = "一键中奖" Then
            S_3xOnekey()
            Exit Sub
        End If
        If D3xzi.Rows.Count = 0 Then
            KFun.S_MsgA("请先选择号码投注，然后才可进行此项操作！！")
            ComboBox10.Text = Nothing
            Exit Sub
        End If
        '超级容错
        If ComboBox10.Text = "超级容错" Then
            S_PowerRC()
            Exit Sub
        End If
        '超级容错↑
        Dim I As Integer
        Dim Zh As Integer = 0
        Dim Zr As Integer = 0
        Dim zhX As Integer = 0
        Dim zrX As Integer = 0
        Dim S As MsgBoxResult
        ' zhX counts the checked items in F_ycft and zrX counts those in F_ycrc; at least one
        ' F_ycft item is required, while zrX is only compared with Zr.
        For I = 0 To F_ycft.length - 1
            If F_ycft(I).checked = True Then
                zhX += 1
            End If
        Next
        For I = 0 To F_ycrc.length - 1
            If F_ycrc(I).checked = True Then
                zrX += 1
            End If
        Next
        ' Zh and Zr are read from fixed positions in the mode text: a text whose 3rd character is
        ' 6 and 5th is 5 gives Zh = 6, Zr = 5. A non-digit there gives 0 through Val.
        Zh = Val(Mid(ComboBox10.Text, 3, 1))
        Zr = Val(Mid(ComboBox10.Text, 5, 1))
        If zhX = 0 Then
            MsgBox("提醒:" & vbCrLf & "    请至少勾选一个预测项目后面的‘滤’选择框！", vbInformation + vbOKOnly, "请正确设置...")
            ComboBox10.Text = Nothing
            Exit Sub
        End If
        ' With fewer F_ycrc items checked than Zr, generation still runs if the user confirms with
        ' OK; Cancel only clears the selection.
        If Zr > zrX Then
            S = MsgBox("提醒:" & vbCrLf & vbCrLf & "    您想生成" & ComboBox10.Text & "的容错大底，" & vbCrLf & "    但您勾选的‘容’选择框个数少于" & Zr & "," & vbCrLf & "    这样，得到的容错结果可能不是您所预期的！" & vbCrLf & vbCrLf & "    继续还是返回重新设置？", vbQuestion + vbOKCancel, "谨慎操作...")
            If S = MsgBoxResult.Ok Then
                S_3xRcdadi(Zh, Zr)
            Else
                ComboBox10.Text = Nothing
            End If
        Else
            S_3xRcdadi(Zh, Zr)
        End If
    End Sub
    ''' <summary>
    ''' Returns a digit string for issue strq and kind skind, built from the three draws before that
    ''' issue in Dgw_d, each cut down with Mid to the part F_bgstart selects.
    ''' </summary>
    Function F_pref(ByVal strq As String, ByVal skind As String)
        '跟随计算-组传入，返回跟数
        Dim C1, C2, LEN1, LEN2, C3 As Integer
        Dim Rowsbn As Integer = 0
        Dim rlen As Integer = 0
        Dim strnum(), a, b, c As String
        Dim skind2 As String()
        ' F_bgstart is called once for the start position and once for the length used to cut each
        ' draw.
        Dim C123 As Integer = F_bgstart()(0)
        Dim LEN123 As Integer = F_bgstart()(1)
        a = ""
        b = ""
        c = ""
        ' skind2, strnum and rarr are matched by index: the kind's position picks both the fixed
        ' sequence and the draw arrangement.
        skind2 = New String() {"alldan", "allkill", "dwdankill", "xt", "hkc", _
                               "duangzu", "ermazuhe", "fs", "zix", "del60", "del75", "scat"}
        'strnum为转换后的数字序列(0-1-2-3-4-5-6-7-8-9)
        strnum = New String() {"16754897148123104819", "41041549370045024580340545409", _
                               "94544694616710422346354671", "04489291459708791045654571574104", _
                               "35449816821961424899700469025", "29170315865209714028424899700469025", _
                               "76754912358023830538412544559181", "06754912358023830538412544559181", _
                               "94544694616710422346354671", "4762890542791769134601719488125944367", _
                               "849247891257200290364265702057356438680", _
                               "467478001589+712465897061256741011235467879"}
        Dim arr As New Microsoft.VisualBasic.Collection
        Dim rarr() As String

        ' If strq is not found, Rowsbn stays 0 and no history is read.
        For C1 = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(C1).Cells(0).Value = strq Then
                Rowsbn = C1
                Exit For
            End If
        Next
        '跟码排列组合
        If Rowsbn - 3 >= 0 Then
            ' Reads the rows just above the issue, nearest first, skipping rows whose draw cell is
            ' empty.
            For C1 = Rowsbn - 1 To Rowsbn - 3 Step -1
                If Dgw_d.Rows(C1).Cells(1).Value.ToString <> Nothing Then
                    arr.Add(Mid(Dgw_d.Rows(C1).Cells(1).Value, C123, LEN123))
                End If
            Next
        End If
        ' Pads with "000" so exactly three draws are present; with fewer than three earlier rows,
        ' all three are "000".
        If arr.Count < 3 Then
            For C1 = 1 To 3 - arr.Count
                arr.Add("000")
            Next
        End If
        ' Collection is 1-based and holds exactly three items here, so C2 = 3 and Items 1 to 3 are
        ' the nearest to the oldest draw.
        C2 = arr.Count
        rarr = New String() {arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2), arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2 - 2), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2 - 1), arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2), _
                             arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 1), arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2), _
                             arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2 - 2), arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 1) & arr.Item(C2), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2 - 1), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 2), _
                             arr.Item(C2) & arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2 - 1), arr.Item(C2 - 1) & arr.Item(C2 - 2) & arr.Item(C2)}
        For C1 = 0 To skind2.Length - 1
            ' An unknown skind leaves a and b empty, so the function returns "".
            If skind = skind2(C1) Then a = strnum(C1) : b = rarr(C1)
        Next
        ' Adds digit i of a to digit i+1 of b, appending each sum as text, so a sum of 10 or more
        ' adds two characters: a = "16", b = "234" gives 1+3 = 4 and 6+4 = 10, result "410".
        For C1 = 1 To a.Length
            For C2 = 1 To b.Length
                If C1 + 1 = C2 Then
                    LEN2 = Val(Mid(a, C1, 1)) + Val(Mid(b, C2, 1))
                    c += LEN2.ToString
                End If
            Next
        Next
        Return c
    End Function

    ''' <summary>
    ''' Same lookup as F_pref, but it uses the whole draw value, pads with "01234", accepts eleven
    ''' kinds and pairs digits differently.
    ''' </summary>
    Function F_5xpref(ByVal strq As String, ByVal skind As String)
        '跟随计算-组传入，返回跟数
        Dim C1, C2 As Integer
        Dim Rowsbn As Integer = 0
        Dim rlen As Integer = 0
        Dim a, b, c As String
        a = ""
        b = ""
        c = ""
        'strnum为转换后的数字序列(0-1-2-3-4-5-6-7-8-9)
        Dim strnum As String() = New String() {"16754897148123104819", "41041549370045024580340545409", "94544694616710422346354671", _
                                               "944892914597216796879789123657684682967898668791345654571574104", _
                                               "35449816821961424899700469025", "29170315865209714028424899700469025", _
                                               "76754912358023830538412544559181", "06754912358023830538412544559181", _
                                               "94544694616710422346354671", "4762890542791769134601719488125944367", _
                                               "849247891257200290364265702057356438680"}
        Dim SS = {"alldan", "allkill", "dwdankill", "xt", "hkc", _
                     "duangzu", "ermazuhe", "fs", "zix", "del60", "del75"}
        Dim arr As New Microsoft.VisualBasic.Collection
        Dim rarr() As String

        For C1 = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(C1).Cells(0).Value = strq Then
                Rowsbn = C1
                Exit For
            End If
        Next
        '跟码排列组合
        If Rowsbn - 3 >= 0 Then
            For C1 = Rowsbn - 1 To Rowsbn - 3 Step -1
                If Dgw_d.Rows(C1).Cells(1).Value.ToString <> Nothing Then
                    ' The full cell value is kept here, with no cut from F_bgstart.
                    arr.Add(Dgw_d.Rows(C1).Cells(1).Value)
                End If
            Next
        End If

        If arr.Count < 3 Then
            For C1 = 1 To 3 - arr.Count
                arr.Add("01234")
            Next
        End If

        C2 = arr.Count
        ' Eleven arrangements, one for each entry of SS; the fourth and eighth join four draws.
        rarr = New String() {arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2), arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2 - 2), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2 - 1), arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2 - 2) _
                             & arr.Item(C2), _
                             arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 1), arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2), _
                             arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2 - 2), arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 1) _
                             & arr.Item(C2), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2 - 1) & arr.Item(C2 - 1), _
                             arr.Item(C2) & arr.Item(C2 - 2) & arr.Item(C2) & arr.Item(C2 - 2), _
                             arr.Item(C2) & arr.Item(C2 - 1) & arr.Item(C2) & arr.Item(C2 - 1)}
        For C1 = 0 To SS.Length - 1
            If skind = SS(C1) Then a = strnum(C1) : b = rarr(C1)
        Next
        For C1 = 1 To a.Length
            For C2 = 1 To b.Length
                ' Pairs every digit of a with every later-position digit of b, so the output grows
                ' roughly with the product of the lengths: a = "12", b = "345" gives 1+4, 1+5,
                ' 2+5, result "567".
                If C2 > C1 Then
                    c += (Val(Mid(a, C1, 1)) + Val(Mid(b, C2, 1))).ToString
                End If
            Next
        Next
        Return c
    End Function

End Class
