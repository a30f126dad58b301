<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm_start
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
        Me.components = New System.ComponentModel.Container
        Me.TimerA = New System.Windows.Forms.Timer(Me.components)
        Me.KnumsDataSet = New renvetia.knumsDataSet
        Me.K3dBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.K3dTableAdapter = New renvetia.knumsDataSetTableAdapters.k3dTableAdapter
        Me.TableAdapterManager = New renvetia.knumsDataSetTableAdapters.TableAdapterManager
        Me.KcqTableAdapter = New renvetia.knumsDataSetTableAdapters.kcqTableAdapter
        Me.KlmTableAdapter = New renvetia.knumsDataSetTableAdapters.klmTableAdapter
        Me.Kp5TableAdapter = New renvetia.knumsDataSetTableAdapters.kp5TableAdapter
        Me.CalrofenTableAdapter = New renvetia.knumsDataSetTableAdapters.calrofenTableAdapter
        Me.KtjTableAdapter = New renvetia.knumsDataSetTableAdapters.ktjTableAdapter
        Me.KxjTableAdapter = New renvetia.knumsDataSetTableAdapters.kxjTableAdapter
        Me.KcqBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KlmBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Kp5BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CalrofenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KtjBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KxjBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.KnumsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.K3dBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KcqBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KlmBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kp5BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalrofenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KtjBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KxjBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerA
        '
        Me.TimerA.Enabled = True
        '
        'KnumsDataSet
        '
        Me.KnumsDataSet.DataSetName = "knumsDataSet"
        Me.KnumsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'K3dBindingSource
        '
        Me.K3dBindingSource.DataMember = "k3d"
        Me.K3dBindingSource.DataSource = Me.KnumsDataSet
        '
        'K3dTableAdapter
        '
        Me.K3dTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.k3dTableAdapter = Me.K3dTableAdapter
        Me.TableAdapterManager.kcqTableAdapter = Me.KcqTableAdapter
        Me.TableAdapterManager.klmTableAdapter = Me.KlmTableAdapter
        Me.TableAdapterManager.kp5TableAdapter = Me.Kp5TableAdapter
        Me.TableAdapterManager.calrofenTableAdapter = Me.CalrofenTableAdapter
        Me.TableAdapterManager.ktjTableAdapter = Me.KtjTableAdapter
        Me.TableAdapterManager.kxjTableAdapter = Me.KxjTableAdapter
        Me.TableAdapterManager.UpdateOrder = renvetia.knumsDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'KcqTableAdapter
        '
        Me.KcqTableAdapter.ClearBeforeFill = True
        '
        'KlmTableAdapter
        '
        Me.KlmTableAdapter.ClearBeforeFill = True
        '
        'Kp5TableAdapter
        '
        Me.Kp5TableAdapter.ClearBeforeFill = True
        '
        'CalrofenTableAdapter
        '
        Me.CalrofenTableAdapter.ClearBeforeFill = True
        '
        'KtjTableAdapter
        '
        Me.KtjTableAdapter.ClearBeforeFill = True
        '
        'KxjTableAdapter
        '
        Me.KxjTableAdapter.ClearBeforeFill = True
        '
        'KcqBindingSource
        '
        Me.KcqBindingSource.DataMember = "kcq"
        Me.KcqBindingSource.DataSource = Me.KnumsDataSet
        '
        'KlmBindingSource
        '
        Me.KlmBindingSource.DataMember = "klm"
        Me.KlmBindingSource.DataSource = Me.KnumsDataSet
        '
        'Kp5BindingSource
        '
        Me.Kp5BindingSource.DataMember = "kp5"
        Me.Kp5BindingSource.DataSource = Me.KnumsDataSet
        '
        'CalrofenBindingSource
        '
        Me.CalrofenBindingSource.DataMember = "calrofen"
        Me.CalrofenBindingSource.DataSource = Me.KnumsDataSet
        '
        'KtjBindingSource
        '
        Me.KtjBindingSource.DataMember = "ktj"
        Me.KtjBindingSource.DataSource = Me.KnumsDataSet
        '
        'KxjBindingSource
        '
        Me.KxjBindingSource.DataMember = "kxj"
        Me.KxjBindingSource.DataSource = Me.KnumsDataSet
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.kStart
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 230)
        Me.PictureBox1.TabIndex = 290
        Me.PictureBox1.TabStop = False
        '
        'Fm_start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 230)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Fm_start"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "killnumssl5205"
        CType(Me.KnumsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.K3dBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KcqBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KlmBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kp5BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalrofenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KtjBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KxjBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerA As System.Windows.Forms.Timer
    Friend WithEvents KnumsDataSet As renvetia.knumsDataSet
    Friend WithEvents K3dBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents K3dTableAdapter As renvetia.knumsDataSetTableAdapters.k3dTableAdapter
    Friend WithEvents TableAdapterManager As renvetia.knumsDataSetTableAdapters.TableAdapterManager
    Friend WithEvents KcqTableAdapter As renvetia.knumsDataSetTableAdapters.kcqTableAdapter
    Friend WithEvents KcqBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KlmTableAdapter As renvetia.knumsDataSetTableAdapters.klmTableAdapter
    Friend WithEvents KlmBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Kp5TableAdapter As renvetia.knumsDataSetTableAdapters.kp5TableAdapter
    Friend WithEvents Kp5BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CalrofenTableAdapter As renvetia.knumsDataSetTableAdapters.calrofenTableAdapter
    Friend WithEvents CalrofenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KtjTableAdapter As renvetia.knumsDataSetTableAdapters.ktjTableAdapter
    Friend WithEvents KtjBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KxjTableAdapter As renvetia.knumsDataSetTableAdapters.kxjTableAdapter
    Friend WithEvents KxjBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
