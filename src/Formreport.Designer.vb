<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formreport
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.d1 = New System.Windows.Forms.DataGridView()
        Me.产品名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.供应商名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.产品BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.d2 = New System.Windows.Forms.DataGridView()
        Me.产品TableAdapter = New test.NorthwindDataSetTableAdapters.产品TableAdapter()
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button16)
        Me.Panel1.Controls.Add(Me.Button15)
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button14)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 327)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 109)
        Me.Panel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(173, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 97)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "用报表向导创建报表（CreateWizard函数）"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(790, 7)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(78, 83)
        Me.Button16.TabIndex = 1
        Me.Button16.Text = "重新指定报表打印页边距打印（即不使用报表本身的页边距大小）"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(638, 50)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(146, 38)
        Me.Button15.TabIndex = 0
        Me.Button15.Text = "不预览直接打印到打印机（马上打印）"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(530, 50)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(107, 38)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "有图片与复选框列的DGV报表预览"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(235, 50)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(115, 38)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "分组报表预览2（每组换新页打印）"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(88, 71)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(78, 33)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "分组报表预览1"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(88, 37)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 33)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "计算公式报表预览"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(88, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(78, 33)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "普通报表预览"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(638, 7)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(146, 39)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "不预览直接打印到打印机（先显示选择打印机）"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(530, 7)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(107, 39)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "有图片与复选框列的DGV报表设计"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(235, 7)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(115, 39)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "分组报表设计2(每组换新页）"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(351, 54)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(179, 36)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "计算字段报表预览"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(8, 71)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 33)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "分组报表设计1"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(351, 7)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(179, 39)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "计算字段报表设计（增加了一个数量*单价=金额的计算列）"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(8, 37)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(78, 33)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "计算公式报表设计"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "普通报表设计"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.d1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.d2)
        Me.SplitContainer1.Size = New System.Drawing.Size(871, 327)
        Me.SplitContainer1.SplitterDistance = 444
        Me.SplitContainer1.TabIndex = 1
        '
        'd1
        '
        Me.d1.AutoGenerateColumns = False
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.产品名, Me.供应商名称, Me.单价, Me.数量})
        Me.d1.DataSource = Me.产品BindingSource
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(444, 327)
        Me.d1.TabIndex = 0
        '
        '产品名
        '
        Me.产品名.DataPropertyName = "产品名称"
        Me.产品名.HeaderText = "产品名称"
        Me.产品名.Name = "产品名"
        '
        '供应商名称
        '
        Me.供应商名称.DataPropertyName = "供应商"
        Me.供应商名称.HeaderText = "供应商"
        Me.供应商名称.Name = "供应商名称"
        '
        '单价
        '
        Me.单价.DataPropertyName = "单价"
        Me.单价.HeaderText = "单价"
        Me.单价.Name = "单价"
        '
        '数量
        '
        Me.数量.DataPropertyName = "订购量"
        Me.数量.HeaderText = "订购量"
        Me.数量.Name = "数量"
        '
        '产品BindingSource
        '
        Me.产品BindingSource.DataMember = "产品"
        Me.产品BindingSource.DataSource = Me.NorthwindDataSet
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'd2
        '
        Me.d2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d2.Location = New System.Drawing.Point(0, 0)
        Me.d2.Name = "d2"
        Me.d2.RowTemplate.Height = 23
        Me.d2.Size = New System.Drawing.Size(423, 327)
        Me.d2.TabIndex = 0
        '
        '产品TableAdapter
        '
        Me.产品TableAdapter.ClearBeforeFill = True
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
        'Formreport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 436)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Formreport"
        Me.Text = "报表设计及打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents d2 As System.Windows.Forms.DataGridView
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 产品BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 产品TableAdapter As test.NorthwindDataSetTableAdapters.产品TableAdapter
    Friend WithEvents TableAdapterManager As test.NorthwindDataSetTableAdapters.TableAdapterManager
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 产品名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 供应商名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
