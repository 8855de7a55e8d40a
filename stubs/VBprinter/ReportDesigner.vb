Imports System.IO

' Stand-in for the outside print library VBprinter: the windows EasyReport shows. Its report
' designer is a plain window: the template's text in an editor beside a live preview of the
' report with the data and variables; its wizard picks the columns of a new report; its progress
' window shows while a report is laid out.

''' <summary>The template's text on the left, the report it makes on the right; Save writes the text back to its file.</summary>
Friend Class ReportDesigner
    Inherits Form

    Friend ReadOnly Editor As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .AcceptsTab = True, .Dock = DockStyle.Fill, .Font = New Font("宋体", 10)}
    Friend ReadOnly Preview As New VB2008Print With {.Dock = DockStyle.Fill, .Zoom = 0.6}
    Friend ReadOnly SaveButton As New ToolStripButton("保存")
    Friend ReadOnly CloseButton As New ToolStripButton("关闭")
    Friend ReadOnly Status As New ToolStripStatusLabel()
    Private ReadOnly report As EasyReport
    Private ReadOnly pause As New Timer With {.Interval = 500}
    Private fileName As String

    Public Sub New(ByVal report As EasyReport, ByVal text As String, ByVal fileName As String)
        Me.report = report
        Me.fileName = fileName
        Size = New Size(1200, 800)
        StartPosition = FormStartPosition.CenterScreen
        Dim split As New SplitContainer With {.Dock = DockStyle.Fill}
        split.Panel1.Controls.Add(Editor)
        split.Panel2.Controls.Add(Preview)
        Dim tools As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
        tools.Items.AddRange({SaveButton, CloseButton})
        Dim statusBar As New StatusStrip()
        statusBar.Items.Add(Status)
        Controls.Add(split)
        Controls.Add(tools)
        Controls.Add(statusBar)
        AddHandler Load, Sub() split.SplitterDistance = 500
        Editor.Text = text
        ShowTitle()
        ShowPreview()
        AddHandler Editor.TextChanged, Sub()
                                           pause.Stop()
                                           pause.Start()
                                       End Sub
        AddHandler pause.Tick, Sub()
                                   pause.Stop()
                                   ShowPreview()
                               End Sub
        AddHandler SaveButton.Click, AddressOf Save
        AddHandler CloseButton.Click, Sub() Close()
    End Sub

    Private Sub ShowTitle()
        Text = "报表设计 - " & If(fileName = "", "新报表", fileName.Split("\"c, "/"c).Last())
    End Sub

    ''' <summary>Lays the edited template out in the preview; while the text is no valid template, says why.</summary>
    Private Sub ShowPreview()
        Try
            report.Render(ReportTemplate.Parse(Editor.Text), Preview, False, Nothing, False)
            Preview.EndDoc()
            Status.Text = "共" & Preview.Pages.Count & "页"
        Catch ex As Exception
            Status.Text = "模板有误：" & If(ex.InnerException, ex).Message
        End Try
    End Sub

    ''' <summary>Writes the text to the report's file; a new report asks for one first.</summary>
    Private Sub Save()
        If fileName = "" Then
            Using dialog As New SaveFileDialog With {.Filter = "报表文件|*.mb"}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                fileName = dialog.FileName
            End Using
            ShowTitle()
        End If
        File.WriteAllText(fileName, Editor.Text)
        Status.Text = "已保存"
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then pause.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

''' <summary>The report wizard: a title and the data source's columns to put in the report.</summary>
Friend Class ReportWizard
    Inherits Form

    Friend ReadOnly TitleBox As New TextBox With {.Text = "新报表", .Dock = DockStyle.Top}
    Friend ReadOnly ColumnList As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
    Friend ReadOnly OkButton As New Button With {.Text = "完成", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right}

    Public Sub New(ByVal headers As IEnumerable(Of String))
        Text = "报表向导"
        Size = New Size(420, 460)
        StartPosition = FormStartPosition.CenterScreen
        For Each header In headers
            ColumnList.Items.Add(header, True)
        Next
        Dim buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 32}
        buttons.Controls.Add(OkButton)
        buttons.Controls.Add(New Button With {.Text = "取消", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Left})
        Controls.Add(ColumnList)
        Controls.Add(New Label With {.Text = "报表中的列：", .Dock = DockStyle.Top, .Height = 24})
        Controls.Add(TitleBox)
        Controls.Add(New Label With {.Text = "报表标题：", .Dock = DockStyle.Top, .Height = 24})
        Controls.Add(buttons)
        AcceptButton = OkButton
    End Sub
End Class

''' <summary>A small window with a progress bar while the rows of a report are laid out.</summary>
Friend Class ReportProgress
    Inherits Form

    Private ReadOnly bar As New ProgressBar With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "正在生成报表…"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(320, 30)
        Controls.Add(bar)
    End Sub

    Friend Sub Start(ByVal rows As Integer)
        bar.Maximum = Math.Max(rows, 1)
        Show()
        Refresh()
    End Sub

    Friend Sub Advance(ByVal done As Integer)
        If done Mod 20 <> 0 Then Return
        bar.Value = Math.Min(done, bar.Maximum)
        bar.Refresh()
    End Sub
End Class
