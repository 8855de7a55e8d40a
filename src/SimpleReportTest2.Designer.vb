<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimpleReportTest2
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.D1 = New System.Windows.Forms.DataGridView
        Me.供应商IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公司名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.联系人姓名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.联系人职务DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.地址DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.城市DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.地区DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.邮政编码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.国家DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.电话DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.传真DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.主页DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.供应商BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New NorthwindDataSet
        Me.D2 = New System.Windows.Forms.DataGridView
        Me.供应商TableAdapter = New test.NorthwindDataSetTableAdapters.供应商TableAdapter
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(830, 346)
        Me.SplitContainer1.SplitterDistance = 54
        Me.SplitContainer1.TabIndex = 14
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(551, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(267, 42)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "用SimpleReport以自定义复杂表头打印表格一（不预览直接打印，打印前显示打印机选择框）"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(277, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(268, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "用SimpleReport组件使用默认方案打印表格2(直接发送到打印机打印，不显示打印机选择框）"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(11, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(260, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "用SimpleReport组件使用默认方案直接打印表格1，打印前先显示打印机选择"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.D1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.D2)
        Me.SplitContainer2.Size = New System.Drawing.Size(830, 288)
        Me.SplitContainer2.SplitterDistance = 466
        Me.SplitContainer2.TabIndex = 0
        '
        'D1
        '
        Me.D1.AllowUserToAddRows = False
        Me.D1.AllowUserToOrderColumns = True
        Me.D1.AutoGenerateColumns = False
        Me.D1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.D1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.供应商IDDataGridViewTextBoxColumn, Me.公司名称DataGridViewTextBoxColumn, Me.联系人姓名DataGridViewTextBoxColumn, Me.联系人职务DataGridViewTextBoxColumn, Me.地址DataGridViewTextBoxColumn, Me.城市DataGridViewTextBoxColumn, Me.地区DataGridViewTextBoxColumn, Me.邮政编码DataGridViewTextBoxColumn, Me.国家DataGridViewTextBoxColumn, Me.电话DataGridViewTextBoxColumn, Me.传真DataGridViewTextBoxColumn, Me.主页DataGridViewTextBoxColumn})
        Me.D1.DataSource = Me.供应商BindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D1.DefaultCellStyle = DataGridViewCellStyle1
        Me.D1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D1.Location = New System.Drawing.Point(0, 0)
        Me.D1.Name = "D1"
        Me.D1.RowTemplate.Height = 23
        Me.D1.Size = New System.Drawing.Size(466, 288)
        Me.D1.TabIndex = 0
        '
        '供应商IDDataGridViewTextBoxColumn
        '
        Me.供应商IDDataGridViewTextBoxColumn.DataPropertyName = "供应商ID"
        Me.供应商IDDataGridViewTextBoxColumn.HeaderText = "供应商ID"
        Me.供应商IDDataGridViewTextBoxColumn.Name = "供应商IDDataGridViewTextBoxColumn"
        '
        '公司名称DataGridViewTextBoxColumn
        '
        Me.公司名称DataGridViewTextBoxColumn.DataPropertyName = "公司名称"
        Me.公司名称DataGridViewTextBoxColumn.HeaderText = "公司名称"
        Me.公司名称DataGridViewTextBoxColumn.Name = "公司名称DataGridViewTextBoxColumn"
        '
        '联系人姓名DataGridViewTextBoxColumn
        '
        Me.联系人姓名DataGridViewTextBoxColumn.DataPropertyName = "联系人姓名"
        Me.联系人姓名DataGridViewTextBoxColumn.HeaderText = "联系人姓名"
        Me.联系人姓名DataGridViewTextBoxColumn.Name = "联系人姓名DataGridViewTextBoxColumn"
        '
        '联系人职务DataGridViewTextBoxColumn
        '
        Me.联系人职务DataGridViewTextBoxColumn.DataPropertyName = "联系人职务"
        Me.联系人职务DataGridViewTextBoxColumn.HeaderText = "联系人职务"
        Me.联系人职务DataGridViewTextBoxColumn.Name = "联系人职务DataGridViewTextBoxColumn"
        '
        '地址DataGridViewTextBoxColumn
        '
        Me.地址DataGridViewTextBoxColumn.DataPropertyName = "地址"
        Me.地址DataGridViewTextBoxColumn.HeaderText = "地址"
        Me.地址DataGridViewTextBoxColumn.Name = "地址DataGridViewTextBoxColumn"
        '
        '城市DataGridViewTextBoxColumn
        '
        Me.城市DataGridViewTextBoxColumn.DataPropertyName = "城市"
        Me.城市DataGridViewTextBoxColumn.HeaderText = "城市"
        Me.城市DataGridViewTextBoxColumn.Name = "城市DataGridViewTextBoxColumn"
        '
        '地区DataGridViewTextBoxColumn
        '
        Me.地区DataGridViewTextBoxColumn.DataPropertyName = "地区"
        Me.地区DataGridViewTextBoxColumn.HeaderText = "地区"
        Me.地区DataGridViewTextBoxColumn.Name = "地区DataGridViewTextBoxColumn"
        '
        '邮政编码DataGridViewTextBoxColumn
        '
        Me.邮政编码DataGridViewTextBoxColumn.DataPropertyName = "邮政编码"
        Me.邮政编码DataGridViewTextBoxColumn.HeaderText = "邮政编码"
        Me.邮政编码DataGridViewTextBoxColumn.Name = "邮政编码DataGridViewTextBoxColumn"
        '
        '国家DataGridViewTextBoxColumn
        '
        Me.国家DataGridViewTextBoxColumn.DataPropertyName = "国家"
        Me.国家DataGridViewTextBoxColumn.HeaderText = "国家"
        Me.国家DataGridViewTextBoxColumn.Name = "国家DataGridViewTextBoxColumn"
        '
        '电话DataGridViewTextBoxColumn
        '
        Me.电话DataGridViewTextBoxColumn.DataPropertyName = "电话"
        Me.电话DataGridViewTextBoxColumn.HeaderText = "电话"
        Me.电话DataGridViewTextBoxColumn.Name = "电话DataGridViewTextBoxColumn"
        '
        '传真DataGridViewTextBoxColumn
        '
        Me.传真DataGridViewTextBoxColumn.DataPropertyName = "传真"
        Me.传真DataGridViewTextBoxColumn.HeaderText = "传真"
        Me.传真DataGridViewTextBoxColumn.Name = "传真DataGridViewTextBoxColumn"
        '
        '主页DataGridViewTextBoxColumn
        '
        Me.主页DataGridViewTextBoxColumn.DataPropertyName = "主页"
        Me.主页DataGridViewTextBoxColumn.HeaderText = "主页"
        Me.主页DataGridViewTextBoxColumn.Name = "主页DataGridViewTextBoxColumn"
        '
        '供应商BindingSource
        '
        Me.供应商BindingSource.DataMember = "供应商"
        Me.供应商BindingSource.DataSource = Me.NorthwindDataSet
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'D2
        '
        Me.D2.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.D2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.D2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.D2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D2.Location = New System.Drawing.Point(0, 0)
        Me.D2.Name = "D2"
        Me.D2.RowTemplate.Height = 23
        Me.D2.Size = New System.Drawing.Size(360, 288)
        Me.D2.TabIndex = 0
        '
        '供应商TableAdapter
        '
        Me.供应商TableAdapter.ClearBeforeFill = True
        '
        'SimpleReportTest2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 346)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "SimpleReportTest2"
        Me.Text = "SimpleReport报表组件不预览直接打印到打印机"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents D1 As System.Windows.Forms.DataGridView
    Friend WithEvents D2 As System.Windows.Forms.DataGridView
    Friend WithEvents NorthwindDataSet As NorthwindDataSet
    Friend WithEvents 供应商BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 供应商TableAdapter As test.NorthwindDataSetTableAdapters.供应商TableAdapter
    Friend WithEvents 供应商IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 公司名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人姓名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人职务DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 地址DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 城市DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 地区DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 邮政编码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 国家DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 电话DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 传真DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 主页DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
