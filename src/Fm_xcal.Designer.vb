<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm_xcal
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Tbx_xcal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tbx_xcal_rc = New System.Windows.Forms.TextBox
        Me.Btn_xcal = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "算式:"
        '
        'Tbx_xcal
        '
        Me.Tbx_xcal.Location = New System.Drawing.Point(59, 12)
        Me.Tbx_xcal.Name = "Tbx_xcal"
        Me.Tbx_xcal.Size = New System.Drawing.Size(180, 21)
        Me.Tbx_xcal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "结果:"
        '
        'Tbx_xcal_rc
        '
        Me.Tbx_xcal_rc.BackColor = System.Drawing.Color.Gainsboro
        Me.Tbx_xcal_rc.ForeColor = System.Drawing.Color.Red
        Me.Tbx_xcal_rc.Location = New System.Drawing.Point(59, 41)
        Me.Tbx_xcal_rc.Name = "Tbx_xcal_rc"
        Me.Tbx_xcal_rc.ReadOnly = True
        Me.Tbx_xcal_rc.Size = New System.Drawing.Size(180, 21)
        Me.Tbx_xcal_rc.TabIndex = 4
        '
        'Btn_xcal
        '
        Me.Btn_xcal.Location = New System.Drawing.Point(245, 11)
        Me.Btn_xcal.Name = "Btn_xcal"
        Me.Btn_xcal.Size = New System.Drawing.Size(45, 23)
        Me.Btn_xcal.TabIndex = 2
        Me.Btn_xcal.Text = "="
        Me.Btn_xcal.UseVisualStyleBackColor = True
        '
        'Fm_xcal
        '
        Me.AcceptButton = Me.Btn_xcal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 76)
        Me.Controls.Add(Me.Btn_xcal)
        Me.Controls.Add(Me.Tbx_xcal_rc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tbx_xcal)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fm_xcal"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "计算器..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tbx_xcal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tbx_xcal_rc As System.Windows.Forms.TextBox
    Friend WithEvents Btn_xcal As System.Windows.Forms.Button
End Class
