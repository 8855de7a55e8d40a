''' <summary>Chartlet charts drawn into ChartletTobmp's picture box from its grid.</summary>
Public Class ChartTests

    ''' <summary>
    ''' Counts the pixels that match the predicate in the left part of the picture only, so legend
    ''' swatches in the series colours add nothing. The column bound is inclusive and uses integer
    ''' division: a 500-pixel-wide picture scans columns 0 to 350 over every row.
    ''' </summary>
    Private Shared Function Count(ByVal picture As Bitmap, ByVal match As Func(Of Color, Boolean)) As Integer
        Dim n = 0
        For x = 0 To picture.Width * 7 \ 10 ' the plot; the legend sits on the right
            For y = 0 To picture.Height - 1
                If match(picture.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' The style and 3D choice are set before the click so that the redraw uses them; the picture
    ''' box's image is then the fresh chart.
    ''' </summary>
    Private Shared Function Draw(ByVal form As test.ChartletTobmp, ByVal style As RadioButton, ByVal threeD As Boolean) As Bitmap
        style.Checked = True
        form.CheckBox1.Checked = threeD
        form.Button1.PerformClick()
        Return CType(form.PictureBox1.Image, Bitmap)
    End Function

    <Fact>
    Public Sub ChartletTobmpShowsEachStyleOfTheGridsScores()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ChartletTobmp"), test.ChartletTobmp)
                   For Each style In {form.RadioButton1, form.RadioButton2, form.RadioButton3}
                       For Each threeD In {False, True}
                           Dim picture = Draw(form, style, threeD)
                           Assert.Equal(form.PictureBox1.Size, picture.Size)
                           ' Bars, slices or lines in the series' colours, not just text and axes.
                           Dim coloured = Count(picture, Function(c) Math.Max(c.R, Math.Max(c.G, c.B)) - Math.Min(c.R, Math.Min(c.G, c.B)) > 80)
                           ' The colour test counts pixels whose highest and lowest channels
                           ' differ by more than 80: (200, 60, 40) gives 160 and counts, grey
                           ' (128, 128, 128) gives 0. More than 1500 such pixels must be found in
                           ' each of the six style and 3D drawings.
                           Assert.True(coloured > 1500, style.Text & " 3D " & threeD & ": " & coloured)
                       Next
                   Next
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AHigherScoreGivesATallerBarAndALargerSlice()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ChartletTobmp"), test.ChartletTobmp)
                   ' Every score in columns 1 to 3 of the first five rows starts at 20, so the
                   ' series are equal before one cell changes.
                   For r = 0 To 4
                       For c = 1 To 3
                           form.d1.Rows(r).Cells(c).Value = 20
                       Next
                   Next
                   form.d1.Rows(4).Cells(3).Value = 100 ' keeps the value axis at 0..100
                   ' 数学 is the second series (second colour); 张三 the first slice of each pie (first colour).
                   Dim maths = VBprinter.Chartlet.Palette(1).ToArgb(), first = VBprinter.Chartlet.Palette(0).ToArgb()
                   Dim bars = Count(Draw(form, form.RadioButton1, False), Function(c) c.ToArgb() = maths)
                   Dim slices = Count(Draw(form, form.RadioButton2, False), Function(c) c.ToArgb() = first)
                   form.d1.Rows(0).Cells(2).Value = 80 ' 张三's 数学
                   Dim barsAfter = Count(Draw(form, form.RadioButton1, False), Function(c) c.ToArgb() = maths)
                   Dim slicesAfter = Count(Draw(form, form.RadioButton2, False), Function(c) c.ToArgb() = first)
                   ' In values, the second series goes from 5 × 20 = 100 to 4 × 20 + 80 = 160, 1.6
                   ' times, which is above the 1.4 asked of its pixel count. With one pie per
                   ' column, the changed pie's first slice goes from 20/100 to 80/160. The
                   ' first-slice shares of the three pies (the third is 20/180) sum from about
                   ' 0.51 to about 0.81.
                   Assert.True(barsAfter > bars * 1.4, bars & " -> " & barsAfter)
                   Assert.True(slicesAfter > slices * 1.3, slices & " -> " & slicesAfter)
                   form.Close()
               End Sub)
    End Sub
End Class
