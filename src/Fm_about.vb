''' <summary>
''' Shows an about dialog that splits the main form's title at its first "v" into name and version,
''' sets a registration line from a main-form label, and opens fixed mail and web targets through
''' the shell when their links are clicked.
''' </summary>
Public Class Fm_about

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Dim str As String = Fm_main.Text
        Dim i As Integer, iv As Integer
        ' iv ends as the first "v" position, e.g. "Tool v1.2" gives 6, name "Tool " and version
        ' "v1.2"; with no "v", iv is 0 and Mid throws.
        For i = 1 To str.Length
            iv = InStr(str, "v")
        Next
        Lb_softname.Text = Mid(str, 1, iv - 1)
        lb_vesion.Text = Mid(str, iv, str.Length)
        ' Registration is judged only by that label showing this exact text.
        If Fm_main.Lb_r.Text = "近期开奖" Then
            L_reg.Text = "授权状态:已注册."
        Else
            L_reg.Text = "授权状态:未注册."
        End If


        Me.Pbox_about.Select() '不选择任何控件

    End Sub
    Private Sub Link_email_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_email.LinkClicked
        Dim str_email As String
        str_email = "mailto:contact@lottery-tools.example"
        ' Process.Start hands the mailto URI to the shell's associated program.
        System.Diagnostics.Process.Start(str_email)
    End Sub
    Private Sub Link_web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_web.LinkClicked
        Dim str_web As String
        str_web = "http://www.lottery-tools.example"
        System.Diagnostics.Process.Start(str_web)
    End Sub
    Private Sub Link_taobao_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_taobao.LinkClicked
        Dim str_2 As String
        str_2 = "http://shop.lottery-tools.example/"
        System.Diagnostics.Process.Start(str_2)

    End Sub

End Class
