' Drives a registration dialog where a code is typed into four text boxes. Each box's TextChanged
' handler runs the same chain: Fm_main.s_ime on the box, then S_BtnEnb to enable the register
' button once every box holds 4 characters, then S_Tcheck to move focus on when that box is full.
' Load clears the boxes through S_Rfails, which fires those handlers too. The register button
' shows a critical message box, and the help button shows a popup listing registration routes.
Imports System.Runtime.InteropServices

Public Class fm_zhregs

    '窗体载入
    Private Sub R_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        ' Passing 1 clears all four boxes but keeps the form visible; only 0 hides it. Each
        ' cleared box fires its TextChanged handler, so the register button ends up disabled.
        S_Rfails(1)
        ' Runs after the clearing, so the first focus lands on the close button and not wherever
        ' the handlers moved it.
        Btn_rg2.Select()
    End Sub


    ''' <summary>
    ''' The popup is placed 330 pixels left of the form's right edge and 30 pixels below its top.
    ''' </summary>
    Private Sub help2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_help2.Click
        '注册号提示
        Help.ShowPopup(Me, "以下途径均可完成注册:" & Chr(13) & Chr(10) & "   1.工、农行(含网银)" & _
 Chr(13) & Chr(10) & "   2.星河淘宝店" & Chr(13) & Chr(10) & "   3.财富通" & Chr(13) & Chr(10) & "   4.支付宝" & Chr(13) & Chr(10) & _
 Chr(13) & Chr(10) & "账号及注册流程可查阅:" & Chr(13) & Chr(10) & "   a.官网 www.lotto-helper.example" & Chr(13) & Chr(10) & _
 "   b.程序帮助文档" & Chr(13) & Chr(10), New Point(Me.Right - 330, Me.Top + 30))
    End Sub

    Private Sub Btn_rg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_rg2.Click
        ' Closing a dialog only hides it, which keeps this instance and anything typed in it. Load
        ' does not run again on the next Show, so the boxes are not cleared.
        Me.Close()
    End Sub

    ''*****以下为注册********************************************************

    '注册文本变化
    Private Sub S_Tcheck(ByVal s As Integer)
        ' Slot 0 is left empty so the index equals the s the handlers pass, 1 for T_rg2 through 4
        ' for T_rg5.
        Dim _tx(4) As TextBox
        _tx(1) = T_rg2
        _tx(2) = T_rg3
        _tx(3) = T_rg4
        _tx(4) = T_rg5
        Select Case s
            Case 4 : Exit Sub
            Case Else
                ' A box counts as full at its MaxLength, while S_BtnEnb checks a fixed length of
                ' 4. Text already in the next box is selected so new typing replaces it.
                If _tx(s).TextLength = _tx(s).MaxLength Then
                    If _tx(s + 1).Text <> "" Then _tx(s + 1).SelectAll()
                    _tx(s + 1).Focus()
                    Exit Sub
                End If
        End Select
        If s = 4 Then
            If _tx(s).TextLength = _tx(s).MaxLength Then
                If _tx(s).Text <> "" Then _tx(s).SelectAll()
                _tx(s).Focus()

            End If
        End If
    End Sub

    '注册 - 使能
    Private Sub S_BtnEnb()
        ' The button is disabled again as soon as any box drops below 4 characters.
        If T_rg2.TextLength = 4 And T_rg3.TextLength = 4 And _
              T_rg4.TextLength = 4 And T_rg5.TextLength = 4 Then
            Btn_rg1.Enabled = True
            Btn_rg1.Focus()
        Else
            Btn_rg1.Enabled = False
        End If
    End Sub

    '注册 - 清空
    Private Sub S_Rfails(ByVal s As Integer)
        T_rg2.Text = ""
        T_rg3.Text = ""
        T_rg4.Text = ""
        T_rg5.Text = ""
        If s = 0 Then Me.Visible = False
    End Sub

    Private Sub T_rg2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_rg2.TextChanged
        Fm_main.s_ime(T_rg2)
        ' Runs before S_Tcheck, so when the box just filled is not the last one, the focus given
        ' to the button is taken back. Example: with T_rg3 to T_rg5 full, filling T_rg2 enables
        ' and focuses Btn_rg1, then S_Tcheck(1) moves focus to T_rg3 with its text selected,
        ' assuming a MaxLength of 4.
        S_BtnEnb()
        S_Tcheck(1)
    End Sub

    Private Sub T_rg3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_rg3.TextChanged
        Fm_main.s_ime(T_rg3)
        S_BtnEnb()
        S_Tcheck(2)
    End Sub

    Private Sub T_rg4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_rg4.TextChanged
        Fm_main.s_ime(T_rg4)
        S_BtnEnb()
        S_Tcheck(3)
    End Sub

    Private Sub T_rg5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_rg5.TextChanged
        Fm_main.s_ime(T_rg5)
        S_BtnEnb()
        S_Tcheck(4)
    End Sub

    '注册按钮
    Private Sub Btn_rg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_rg1.Click
        ' Shown on every click of the enabled button; the text in the boxes is not read here.
        MsgBox("操作有误:" & vbNewLine & vbNewLine & _
               "● 可能没有注意区分大小写;" & vbNewLine & _
              "● 也可能录入了错误的注册序列号!" & vbNewLine & _
                "● 如有必要,请与作者联系获得技术支持!" & vbNewLine & _
               "   欢迎您继续试用本程序!" & vbNewLine & vbNewLine & _
              "★ 特别提醒:" & vbNewLine & _
              "   如果您是注册用户," & vbNewLine & _
              "   请从您注册时登记的邮箱(一般是QQ邮箱)中收取正式版! ", MsgBoxStyle.Critical, "抱歉...")
    End Sub
End Class
