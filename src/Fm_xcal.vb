Public Class Fm_xcal

    Private Sub Fm_xcal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub
    '-----------计算表达式
    Private Sub S_xcal()
        ' The expression is worked out by DataTable.Compute, as the free-formula filter does, so
        ' it takes + - * / % and brackets, e.g. "1+2*3" gives 7.
        Dim Dcomps As New Data.DataTable
        Try
            Tbx_xcal_rc.Text = Dcomps.Compute(Tbx_xcal.Text, "").ToString
        Catch ex As Exception
            Tbx_xcal_rc.Text = ""
            S_MsgA("表达式有误,无法计算!" & vbCrLf & "请检查后重新输入。")
            Tbx_xcal.Select()
        End Try
    End Sub

    Private Sub Btn_xcal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_xcal.Click
        S_xcal()
    End Sub
End Class
