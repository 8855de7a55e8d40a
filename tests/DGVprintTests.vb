Imports System.IO
Imports VBprinter

''' <summary>DGVprint and SimpleReport through the forms that use them: the windows they open, the
''' pages of their previews, the options they hand the table layout, the PDFs and files they write.</summary>
Public Class DGVprintTests

    Private ReadOnly captions As New List(Of String)
    ''' <summary>The document of the last preview window.</summary>
    Private doc As VB2008Print

    Private ReadOnly Property Options As TableOptions
        Get
            Return CType(doc.Tag, TableOptions)
        End Get
    End Property

    ''' <summary>
    ''' Clicks while a timer answers the window on top as a user: the settings screen gets change
    ''' (when given) and OK, a print dialog OK, and a preview window is kept in doc, has its
    ''' 修改打印参数 clicked once when editInPreview, and is closed. Records every caption.
    ''' </summary>
    Private Sub Click(ByVal button As Button, Optional ByVal change As Action(Of Object) = Nothing, Optional ByVal editInPreview As Boolean = False)
        captions.Clear()
        Using answer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                        If f Is Nothing OrElse f.Tag Is answer Then Return
                                        f.Tag = answer
                                        captions.Add(f.Text)
                                        Dim settings = f.Controls.OfType(Of PropertyGrid)().FirstOrDefault()
                                        If settings IsNot Nothing AndAlso change IsNot Nothing Then change(settings.SelectedObject)
                                        If f.AcceptButton IsNot Nothing Then
                                            CType(f.AcceptButton, Button).PerformClick()
                                            Return
                                        End If
                                        doc = f.Controls.OfType(Of VB2008Print)().First()
                                        Dim edit = f.Controls.OfType(Of ToolStrip)().SelectMany(Function(b) b.Items.Cast(Of ToolStripItem)()).FirstOrDefault(Function(i) i.Text = "修改打印参数")
                                        If editInPreview Then
                                            editInPreview = False
                                            f.Tag = Nothing
                                            f.BeginInvoke(New Action(Sub() edit.PerformClick()))
                                        Else
                                            f.BeginInvoke(New Action(AddressOf f.Close))
                                        End If
                                    End Sub
            answer.Start()
            button.PerformClick()
        End Using
    End Sub

    Private Shared Sub SetSetting(ByVal settings As Object, ByVal name As String, ByVal value As Object)
        ComponentModel.TypeDescriptor.GetProperties(settings)(name).SetValue(settings, value)
    End Sub

    ''' <summary>The texts on a page of doc, in drawing order.</summary>
    Private Function Texts(ByVal page As Integer) As List(Of String)
        Return doc.Pages(page).Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Return CType(Ui.OpenThroughStartForm(GetType(T).Name), T)
    End Function

    <Fact>
    Public Sub Form3SettingsScreenThenPreviewInTheStyleTheUserPicked()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(form.Button1, Sub(s) SetSetting(s, "PrintType", DGVprint.mytype.Columns))
                   Assert.Equal({"打印设置", "DataGrid打印预览窗口"}, captions)
                   Assert.Equal(TableKind.Columns, Options.Kind)
                   Assert.Equal("客户明细表（用户自定义打印）", Options.Title)
                   Assert.Equal("表格小标题", Options.SubTitle)
                   Assert.Equal({"页脚内容（左边）", "第1页 共" & doc.Pages.Count & "页", "页脚内容（右边）"}, Texts(0))
                   form.Close()
               End Sub)
    End Sub

End Class
