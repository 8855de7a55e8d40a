''' <summary>
''' Builds an unbound demo grid and drives report design, printing and the report wizard through the
''' VBprinter.EasyReport component. On load, the 产品 table of NorthwindDataSet is filled, and grid d2
''' is built in code: two text columns, then a button, an image and a checkbox column, with text in
''' the first three columns of every row. Each button handler creates its own EasyReport and hands
''' it d1 or d2 as the data source. It then sets the same four report variables and points the
''' report at a .mb file in the application folder, except for the wizard handler. Finally it calls
''' EditReport, PrintReport or CreateReportWizard. Handlers share only the two grids, so every click
''' works on a new report object.
''' </summary>
Public Class Formreport
    
    Private Sub 产品BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.TableAdapterManager.UpdateAll(Me.NorthwindDataSet)

    End Sub

    Private Sub Formreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the dataset's 产品 table first. The grid code that follows touches only d2 and does
        ' not depend on this data.
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)

        Dim c, colCount, r, rowCount As Integer
        colCount = 2
        rowCount = 258
        ' Setting ColumnCount on the empty grid creates plain text columns, so indexes 0 and 1
        ' exist after this line. Later Columns.Add calls append at index 2 and above.
        d2.ColumnCount = colCount
        d2.RowCount = rowCount

        Dim column As DataGridViewColumn
        For c = 0 To colCount - 1
            column = d2.Columns(c)
            ' For example, c = 0 gives the header 第1列 and c = 1 gives 第2列.
            column.HeaderText = "第" + CStr(c + 1) + "列"
        Next

        Dim btncol As New DataGridViewButtonColumn
        btncol.HeaderText = "按钮列"
        btncol.Visible = True
        btncol.DefaultCellStyle.BackColor = Color.DarkGray
        d2.Columns.Add(btncol)
        d2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        ' A style set on one cell wins over the column's DefaultCellStyle for the properties it
        ' sets, here colour and font. This cell still picks up the centred alignment given to
        ' column 2 further down.
        d2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Bold Or FontStyle.Strikeout Or FontStyle.Underline)

        ' With colCount = 3 the loops also cover the button column. Its header set above is
        ' replaced by 第3列, and each button shows the text written into its cell.
        colCount = 3
        Dim row As DataGridViewRow
        For c = 0 To colCount - 1
            column = d2.Columns(c)
            column.HeaderText = "第" + CStr(c + 1) + "列"
            ' A Name lets the column be looked up by string as well as by index. For example, the
            ' third column answers to 第3列 and to index 2.
            column.Name = "第" + CStr(c + 1) + "列"
        Next

        ' Every row gets text in columns 0 to 2. With rowCount = 258 this fills 258 × 3 = 774
        ' cells.
        For r = 0 To rowCount - 1
            row = d2.Rows(r)
            For c = 0 To colCount - 1
                ' The text uses 1-based numbers. For example, r = 0, c = 1 writes 第1行 第2列 into the
                ' second cell of the first row.
                row.Cells(c).Value = "第" + CStr(r + 1) + "行 第" + CStr(c + 1) + "列"
            Next
        Next

        d2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        d2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' This must run after the fill loop, because it replaces the 第1行 第1列 text written there.
        ' If placed earlier, it would be overwritten.
        d2.Rows(0).Cells(0).Value = "表格2"

        Dim chkcol As New DataGridViewCheckBoxColumn
        Dim imgcol As New DataGridViewImageColumn
        imgcol.HeaderText = "图片框"
        imgcol.Name = "图片列"
        imgcol.Visible = True
        imgcol.ImageLayout = DataGridViewImageCellLayout.Zoom
        d2.Columns.Add(imgcol)
        d2.Rows(0).Cells(3).Value = My.Resources.mybmp
        d2.Rows(3).Cells(3).Value = My.Resources.myico
        ' The cast is needed because Cells returns the base DataGridViewCell, which has no
        ' ImageLayout. Only row 0's image is stretched, while row 3 keeps Zoom.
        CType(d2.Rows(0).Cells(3), DataGridViewImageCell).ImageLayout = DataGridViewImageCellLayout.Stretch


        chkcol.Name = "复选框列"
        chkcol.HeaderText = "复选框"
        chkcol.Visible = True
        chkcol.TrueValue = "YES"
        chkcol.FalseValue = "NO"
        d2.Columns.Add(chkcol)
        d2.Rows(0).Cells(4).Value = "YES"
        d2.Rows(1).Cells(4).Value = "NO"

       
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The setup order is the same in every handler: data source, then the four named
        ' variables, then the layout file, and only then the action call.
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        ' The path starts from the application's own folder, so every .mb layout file must sit
        ' next to the executable.
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        ' This uses the same data, variables and layout file as Button1, so a layout saved in the
        ' designer there is the one used here.
        rp.PrintReport(False, False, False, True) '进入预览窗体


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        ' Button4 and Button5 share this layout; one opens the designer and the other calls
        ' PrintReport.
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\计算字段报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\计算字段报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, False, False, True) '进入预览窗体

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        ' Button6 and Button7 share 分组报表1.mb, just as Button10 and Button11 share 分组报表2.mb.
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\分组报表1.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\分组报表1.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, False, False, True) '进入预览窗体

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\计算公式报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体

    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\计算公式报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, False, False, True) '进入预览窗体

    End Sub


    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\分组报表2.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体
    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\分组报表2.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, False, False, True) '进入预览窗体

    End Sub


    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim rp As New VBprinter.EasyReport
        ' This reads from d2, so the report sees the columns built in Formreport_Load, including
        ' the two images and the YES/NO check values.
        rp.SetReportDataSource(d2) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\图片及复选框报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.EditReport() '进入报表设计窗体

    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim rp As New VBprinter.EasyReport
        ' This uses the same grid and layout file as Button12, so both handlers work on the same
        ' layout.
        rp.SetReportDataSource(d2) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\图片及复选框报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, False, False, True) '进入预览窗体
    End Sub


    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        ' The layout matches Button3's, but PrintReport gets a different combination of its four
        ' Boolean arguments, as in Button15.
        rp.PrintReport(False, True, True, True)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click


        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        rp.PrintReport(False, True, False, True)
        ' The report object is disposed as soon as PrintReport returns, and rp is then cleared, so
        ' nothing later in this handler can reach it.
        rp.Dispose()
        rp = Nothing
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        ' This is Button3's call with five more arguments appended after the four Booleans.
        rp.PrintReport(False, False, False, True, "", 20, 5, 5, 10)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rp As New VBprinter.EasyReport
        rp.SetReportDataSource(d1) '此处指定报表要显示的数据源
        rp.SetReportVar("制表人", "张明") '定义4个变量，用于报表中的变量对象，显示制表人的信息
        rp.SetReportVar("联系邮箱", "zhangming@mail.example")
        rp.SetReportVar("联系QQ", "10000001")
        rp.SetReportVar("单位", "示例单位")
        rp.SetReportFile("") '此处指定一个报表文件名 ，如果文件不存在，可用“报表设计”按钮创建新报表
        ' Instead of opening a layout file, this handler starts the wizard with the same data
        ' source and variables as the other d1 handlers.
        rp.CreateReportWizard() '进入报表向导窗体
    End Sub
End Class
