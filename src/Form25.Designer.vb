<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form25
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
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager
        Me.产品TableAdapter = New test.NorthwindDataSetTableAdapters.产品TableAdapter
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.产品BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.d1 = New System.Windows.Forms.DataGridView
        Me.产品名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.供应商DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.单价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.订购量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = test.NorthwindDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.产品TableAdapter = Me.产品TableAdapter
        Me.TableAdapterManager.供应商TableAdapter = Nothing
        Me.TableAdapterManager.客户TableAdapter = Nothing
        Me.TableAdapterManager.类别TableAdapter = Nothing
        Me.TableAdapterManager.订单TableAdapter = Nothing
        '
        '产品TableAdapter
        '
        Me.产品TableAdapter.ClearBeforeFill = True
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '产品BindingSource
        '
        Me.产品BindingSource.DataMember = "产品"
        Me.产品BindingSource.DataSource = Me.NorthwindDataSet
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.d1)
        Me.SplitContainer1.Size = New System.Drawing.Size(720, 418)
        Me.SplitContainer1.SplitterDistance = 57
        Me.SplitContainer1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(167, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 37)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "打印预览"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(49, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "多栏报表设计"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'd1
        '
        Me.d1.AutoGenerateColumns = False
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.产品名称DataGridViewTextBoxColumn, Me.供应商DataGridViewTextBoxColumn, Me.单价DataGridViewTextBoxColumn, Me.订购量DataGridViewTextBoxColumn})
        Me.d1.DataSource = Me.产品BindingSource
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(720, 357)
        Me.d1.TabIndex = 0
        '
        '产品名称DataGridViewTextBoxColumn
        '
        Me.产品名称DataGridViewTextBoxColumn.DataPropertyName = "产品名称"
        Me.产品名称DataGridViewTextBoxColumn.HeaderText = "产品名称"
        Me.产品名称DataGridViewTextBoxColumn.Name = "产品名称DataGridViewTextBoxColumn"
        '
        '供应商DataGridViewTextBoxColumn
        '
        Me.供应商DataGridViewTextBoxColumn.DataPropertyName = "供应商"
        Me.供应商DataGridViewTextBoxColumn.HeaderText = "供应商"
        Me.供应商DataGridViewTextBoxColumn.Name = "供应商DataGridViewTextBoxColumn"
        '
        '单价DataGridViewTextBoxColumn
        '
        Me.单价DataGridViewTextBoxColumn.DataPropertyName = "单价"
        Me.单价DataGridViewTextBoxColumn.HeaderText = "单价"
        Me.单价DataGridViewTextBoxColumn.Name = "单价DataGridViewTextBoxColumn"
        '
        '订购量DataGridViewTextBoxColumn
        '
        Me.订购量DataGridViewTextBoxColumn.DataPropertyName = "订购量"
        Me.订购量DataGridViewTextBoxColumn.HeaderText = "订购量"
        Me.订购量DataGridViewTextBoxColumn.Name = "订购量DataGridViewTextBoxColumn"
        '
        'Form25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 418)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form25"
        Me.Text = "多栏报表演示"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableAdapterManager As test.NorthwindDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 产品TableAdapter As test.NorthwindDataSetTableAdapters.产品TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 产品BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents 产品名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 供应商DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单价DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 订购量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
