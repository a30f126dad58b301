<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm_data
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb_data_lot = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cmb_d_q = New System.Windows.Forms.ComboBox()
        Me.TVW = New System.Windows.Forms.TreeView()
        Me.Dgw_d = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dgw_v = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lb_wning = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Bar = New System.Windows.Forms.ToolStripProgressBar()
        CType(Me.Dgw_d, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgw_v, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "彩种:"
        '
        'Cmb_data_lot
        '
        Me.Cmb_data_lot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_data_lot.FormattingEnabled = True
        Me.Cmb_data_lot.Location = New System.Drawing.Point(44, 7)
        Me.Cmb_data_lot.Name = "Cmb_data_lot"
        Me.Cmb_data_lot.Size = New System.Drawing.Size(126, 20)
        Me.Cmb_data_lot.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "期数:"
        '
        'Cmb_d_q
        '
        Me.Cmb_d_q.FormattingEnabled = True
        Me.Cmb_d_q.Items.AddRange(New Object() {"-----", "全部", "30", "50", "100", "200", "300", "500", "1000"})
        Me.Cmb_d_q.Location = New System.Drawing.Point(44, 33)
        Me.Cmb_d_q.Name = "Cmb_d_q"
        Me.Cmb_d_q.Size = New System.Drawing.Size(126, 20)
        Me.Cmb_d_q.TabIndex = 3
        Me.Cmb_d_q.Text = "-----"
        '
        'TVW
        '
        Me.TVW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TVW.HideSelection = False
        Me.TVW.Location = New System.Drawing.Point(6, 59)
        Me.TVW.Name = "TVW"
        Me.TVW.Size = New System.Drawing.Size(164, 342)
        Me.TVW.TabIndex = 4
        '
        'Dgw_d
        '
        Me.Dgw_d.AllowUserToAddRows = False
        Me.Dgw_d.AllowUserToDeleteRows = False
        Me.Dgw_d.AllowUserToResizeRows = False
        Me.Dgw_d.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Dgw_d.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgw_d.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.Dgw_d.Location = New System.Drawing.Point(6, 407)
        Me.Dgw_d.Name = "Dgw_d"
        Me.Dgw_d.ReadOnly = True
        Me.Dgw_d.RowHeadersVisible = False
        Me.Dgw_d.RowTemplate.Height = 20
        Me.Dgw_d.Size = New System.Drawing.Size(164, 150)
        Me.Dgw_d.TabIndex = 5
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.DividerWidth = 1
        Me.Column1.HeaderText = "期号"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 80
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "号码"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 62
        '
        'Dgw_v
        '
        Me.Dgw_v.AllowUserToAddRows = False
        Me.Dgw_v.AllowUserToDeleteRows = False
        Me.Dgw_v.AllowUserToResizeRows = False
        Me.Dgw_v.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgw_v.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgw_v.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Dgw_v.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgw_v.Location = New System.Drawing.Point(176, 7)
        Me.Dgw_v.MultiSelect = True
        Me.Dgw_v.Name = "Dgw_v"
        Me.Dgw_v.ReadOnly = True
        Me.Dgw_v.RowHeadersVisible = False
        Me.Dgw_v.RowTemplate.Height = 20
        Me.Dgw_v.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Dgw_v.Size = New System.Drawing.Size(796, 550)
        Me.Dgw_v.TabIndex = 6
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lb_wning, Me.Bar})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 563)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(978, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lb_wning
        '
        Me.lb_wning.ForeColor = System.Drawing.Color.Blue
        Me.lb_wning.Name = "lb_wning"
        Me.lb_wning.Size = New System.Drawing.Size(53, 17)
        Me.lb_wning.Text = "就绪..."
        '
        'Bar
        '
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(200, 16)
        Me.Bar.Visible = False
        '
        'Fm_data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 585)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cmb_data_lot)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cmb_d_q)
        Me.Controls.Add(Me.TVW)
        Me.Controls.Add(Me.Dgw_d)
        Me.Controls.Add(Me.Dgw_v)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "Fm_data"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据分析"
        CType(Me.Dgw_d, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgw_v, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
