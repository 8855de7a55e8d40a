Imports VBprinter
''' <summary>
''' Demonstration buttons: two print a two-page sample directly, and three open Form11 with the row
''' count taken from TextBox1.
''' </summary>
Public Class Form14

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim printer As New VB2008Print
        printer.IsImmediatePrintNotPreview = True 'This property will decide you print then first show preview then print,or immediately print not show preview.
        printer.IsImmediatePrintNotPreviewShowPrintDialog = True 'This property will decide you must show print dialog,if you set "IsImmediatePrintNotPreview" property as true.

        ' Between NewDoc and EndDoc, each NewPage starts a new page, so the two calls below give a
        ' two-page document.
        printer.NewDoc()

        'start page 1
        printer.NewPage()

        printer.DrawText("这是一个简单的演示（第一页）", New Font("黑体", 40), Color.Blue, 0)
        'end page one

        printer.NewPage()

        printer.DrawText("这是第二页", New Font("华文行楷", 23), 0)
        'end page two
        printer.EndDoc()

        ' Disposed only after EndDoc has closed the document.
        printer.Dispose()
        printer = Nothing
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim newform As New Form11

        ' The box text is passed on as entered; nothing here checks that it holds a number.
        newform.rowstoprint = TextBox1.Text()

        newform.isimmediateprint = False 'This property will decide you print the document then first show preview then print,or immediately print not show preview.

        ' ShowDialog returns only after the preview window closes, so the Dispose below runs once
        ' the user is done with it.
        newform.ShowDialog()
        newform.Dispose()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim newform As New Form11

        newform.rowstoprint = TextBox1.Text()

        newform.isimmediateprint = True 'This property will decide you print the document then first show preview then print,or immediately print not show preview.
        newform.IsImmediatePrintNotPreviewShowPrintDialog = True 'This property will decide you must show print dialog,if you set "IsImmediatePrintNotPreview" property as true.
        newform.Show()
        newform.Dispose()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim newform As New Form11

        newform.rowstoprint = TextBox1.Text()

        newform.isimmediateprint = True 'This property will decide you print the document then first show preview then print,or immediately print not show preview.
        newform.IsImmediatePrintNotPreviewShowPrintDialog = False 'This property will decide you must show print dialog,if you set "IsImmediatePrintNotPreview" property as true.

        newform.Show()
        newform.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim printer As New VB2008Print
        printer.IsImmediatePrintNotPreview = True 'This property will decide you print then first show preview then print,or immediately print not show preview.
        printer.IsImmediatePrintNotPreviewShowPrintDialog = False 'This property will decide you must show print dialog,if you set "IsImmediatePrintNotPreview" property as true.
        ' Unlike Button1, no print dialog, progress or status window is shown, so printing begins
        ' on the click with no further input.
        printer.IsShowProgess = False
        printer.IsShowPrintStatusDialog = False 'This property will decide whether show the print status dialog.
        printer.NewDoc()

        'start page 1
        printer.NewPage()

        printer.DrawText("这是一个简单的演示（第一页）", New Font("黑体", 40), Color.Blue, 0)
        'end page one

        printer.NewPage()

        printer.DrawText("这是第二页", New Font("华文行楷", 23), 0)
        'end page two
        printer.EndDoc()

        printer.Dispose()
        printer = Nothing
    End Sub
End Class
