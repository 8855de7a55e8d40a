<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class checkprint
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
        Me.skr = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.bank = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.rq = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.je = New System.Windows.Forms.NumericUpDown
        Me.yt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.zh = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.je, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "收款人："
        '
        'skr
        '
        Me.skr.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.skr.Location = New System.Drawing.Point(85, 137)
        Me.skr.Name = "skr"
        Me.skr.Size = New System.Drawing.Size(458, 26)
        Me.skr.TabIndex = 1
        Me.skr.Text = "示例科技有限公司"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "付款行名称："
        '
        'bank
        '
        Me.bank.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.bank.Location = New System.Drawing.Point(85, 174)
        Me.bank.Name = "bank"
        Me.bank.Size = New System.Drawing.Size(458, 26)
        Me.bank.TabIndex = 1
        Me.bank.Text = "工行株洲市分行"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(172, 256)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(123, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "进入支票设计"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(43, 256)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "支票打印预览"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(301, 256)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "支票套打预览"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(43, 285)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(288, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "不预览立即套打支票（打印前显示打印机选择）"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(43, 314)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(288, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "用默认打印机立即打印（不显示打印机选择框）"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "日期："
        '
        'rq
        '
        Me.rq.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rq.Location = New System.Drawing.Point(85, 26)
        Me.rq.Name = "rq"
        Me.rq.Size = New System.Drawing.Size(200, 26)
        Me.rq.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "金额："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "用途："
        '
        'je
        '
        Me.je.DecimalPlaces = 2
        Me.je.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.je.Location = New System.Drawing.Point(85, 59)
        Me.je.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.je.Name = "je"
        Me.je.Size = New System.Drawing.Size(200, 26)
        Me.je.TabIndex = 3
        Me.je.Value = New Decimal(New Integer() {135202378, 0, 0, 131072})
        '
        'yt
        '
        Me.yt.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.yt.Location = New System.Drawing.Point(85, 86)
        Me.yt.Multiline = True
        Me.yt.Name = "yt"
        Me.yt.Size = New System.Drawing.Size(456, 42)
        Me.yt.TabIndex = 1
        Me.yt.Text = "合同款"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "出票人账号："
        '
        'zh
        '
        Me.zh.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.zh.Location = New System.Drawing.Point(85, 212)
        Me.zh.Name = "zh"
        Me.zh.Size = New System.Drawing.Size(458, 26)
        Me.zh.TabIndex = 1
        Me.zh.Text = "123456789123456789"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 351)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(557, 63)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "注意：这只是本控件实现套打的一个简单演示，本控件完全可以实现类似进账单、电汇单、托收单等的套打，如果您在设计过程中有任何疑问，请与我联系。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      有一点需要注意，在使用" & _
            "套打时，原则上您在设计报表时应当将整个报表的对齐方式设置为""居左""打印（默认是""居中""打印），不然的话，您在调整页边距时，可能会有点困惑哦。"
        '
        'checkprint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 406)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.je)
        Me.Controls.Add(Me.rq)
        Me.Controls.Add(Me.zh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.bank)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.yt)
        Me.Controls.Add(Me.skr)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "checkprint"
        Me.Text = "支票套打测试"
        CType(Me.je, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bank As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents skr As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents je As System.Windows.Forms.NumericUpDown
    Friend WithEvents yt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents zh As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
