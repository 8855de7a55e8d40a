''' <summary>
''' The start form: lists every form of the program by caption and class name, and opens the
''' chosen one on a double-click or with the button below the list.
''' </summary>
Public Class Form1
    Inherits Form

    Friend WithEvents FormList As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents OpenButton As New Button With {.Dock = DockStyle.Bottom, .Text = "打开所选窗体", .Height = 36}
    Friend ReadOnly FormTypes As New List(Of Type)

    Public Sub New()
        Me.Text = "VBprinter打印组件演示程序"
        Me.Size = New Size(720, 760)
        Me.Controls.Add(FormList)
        Me.Controls.Add(OpenButton)
        For Each formType In GetType(Form1).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Form)) AndAlso t IsNot GetType(Form1)).OrderBy(Function(t) t.Name)
            Using shown As Form = CType(Activator.CreateInstance(formType), Form)
                FormList.Items.Add(shown.Text.Trim() & "  (" & formType.Name & ")")
            End Using
            FormTypes.Add(formType)
        Next
    End Sub

    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenButton.Click, FormList.DoubleClick
        If FormList.SelectedIndex >= 0 Then CType(Activator.CreateInstance(FormTypes(FormList.SelectedIndex)), Form).Show()
    End Sub
End Class
