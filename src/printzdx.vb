''' <summary>
''' Configures the myp print component to draw a ZDX line on a test page and shows the result in its
''' preview. Load switches myp to millimetre units, turns ZDX drawing on and refreshes the preview.
''' The PrintDocument handler then builds the page and copies position, text, side and dash style
''' from the form's controls. Font and colour buttons write straight into myp, and the refresh
''' button redraws the preview.
''' </summary>
Public Class printzdx

    Private Sub 刷新打印预览结果_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新打印预览结果.Click
        myp.InvalidatePreview()
    End Sub

    Private Sub printzdx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        myp.IsDrawZDX = True
        myp.InvalidatePreview()
    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage()

        ' A non-numeric position stops the handler after NewPage, so that page gets no text. myp
        ' keeps the ZDX settings from the previous run.
        If Not IsNumeric(zdxposition.Text) Then
            MsgBox("无法打印装订线，装订线位置不正确，不是有效的数字")
            zdxposition.Focus()
            Exit Sub
        Else
            ' The text is converted implicitly to the property's type. IsNumeric guards this line,
            ' so the conversion will not fail on text such as "abc".
            myp.ZDXPosition = zdxposition.Text
        End If

        myp.DrawText("装订线打印测试。控件5.1版增加了对装订线打印的支持，允许您设置各种装订线", New Font("宋体", 20), 0)

        myp.ZDXText = zdxtext.Text
        ' If no side option is checked, ZDXType keeps its earlier value.
        If zdxtype_left.Checked Then
            myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠左边装订
        ElseIf zdxtype_top.Checked Then
            myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠上边装订
        ElseIf zdxtype_right.Checked Then
            myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠右边装订
        ElseIf zdxtype_bottom.Checked Then
            myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠下边装订
        End If

        ' As with the side, an unchecked style group leaves the previous line style in place.
        If zdx_dash.Checked Then
            myp.ZDXLineStyle = Drawing.Drawing2D.DashStyle.Dash
        ElseIf zdx_dashdot.Checked Then
            myp.ZDXLineStyle = Drawing.Drawing2D.DashStyle.DashDot
        ElseIf zdx_dashdotdot.Checked Then
            myp.ZDXLineStyle = Drawing.Drawing2D.DashStyle.DashDotDot
        ElseIf zdx_dot.Checked Then
            myp.ZDXLineStyle = Drawing.Drawing2D.DashStyle.Dot
        ElseIf zdx_solid.Checked Then
            myp.ZDXLineStyle = Drawing.Drawing2D.DashStyle.Solid
        End If

    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        ' The text box mirrors the chosen font, so the user sees it before printing.
        FontDialog1.Font = zdxtext.Font
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            zdxtext.Font = FontDialog1.Font
            myp.ZDXFont = FontDialog1.Font
        End If
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ColorDialog1.Color = zdxtext.ForeColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            zdxtext.ForeColor = ColorDialog1.Color
            myp.ZDXTextColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub zdxlinecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zdxlinecolor.Click
        ' The button's text colour doubles as a swatch of the current line colour.
        ColorDialog1.Color = myp.ZDXLinecoLor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            myp.ZDXLinecoLor = ColorDialog1.Color
            zdxlinecolor.ForeColor = myp.ZDXLinecoLor
        End If
    End Sub
End Class
