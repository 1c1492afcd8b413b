Imports System.Drawing.Drawing2D

' The rules the image and text layers rest on: TextOnPath's pictures and scaleImage's fitting.
<Collection("Program")>
Public Class TextOnPathTests

    ''' <summary>
    ''' Everything but the path and the two outline widths is fixed, so the tests can compare the
    ''' sizes and colours of the pictures.
    ''' </summary>
    Private Shared Function Picture(path As GraphicsPath, outline1 As Single, outline2 As Single) As Bitmap
        Dim text As New TextOnPath(outline1, outline2) With {
            .PathDataTOP = path.PathData, .FontTOP = New Font(FontFamily.GenericSansSerif, 20),
            .FillColorTOP = Color.Blue, .ColorTOP1 = Color.Red, .ColorTOP2 = Color.Lime, .TextTOP = "PICKOFF",
            .ShowPath = False, .PathAlignTOP = PathAlign.Center, .LetterSpacePercentage = 100, .TextPathPosition = TextPosition.CenterPath}
        Return TrimBitmap(text.TextOnPathBitmap())
    End Function

    Private Shared Function Line() As GraphicsPath
        Dim path As New GraphicsPath()
        ' A level line at y 75, long enough that the seven letters do not run past its end.
        path.AddLine(New Point(1, 75), New Point(750, 75))
        Return path
    End Function

    <Fact>
    Public Sub StraightText_HoldsTheFillColourAndNothingElse()
        Ui.Run(Sub()
                   Dim text As Bitmap = Picture(Line(), 0, 0)
                   Dim solid As Integer = 0
                   For x As Integer = 0 To text.Width - 1
                       For y As Integer = 0 To text.Height - 1
                           Dim pixel As Color = text.GetPixel(x, y)
                           If pixel.A = 255 AndAlso SameColour(pixel, Color.Blue) Then solid += 1
                           ' With both outlines at 0, no red or lime may appear; an edge pixel
                           ' blended from blue has low red and green, so it passes.
                           Assert.True(pixel.A = 0 OrElse (pixel.R < 100 AndAlso pixel.G < 100), "not the fill colour at " & x & "," & y)
                       Next
                   Next
                   Assert.True(solid > 100)
                   Assert.InRange(text.Width, 60, 200)
               End Sub)
    End Sub

    <Fact>
    Public Sub CurvedPath_BendsTheText()
        Ui.Run(Sub()
                   Dim curve As New GraphicsPath()
                   ' The curve rises from y 150 to 60 and falls back, so letters laid along it
                   ' span about 90 pixels more height than on the straight line.
                   curve.AddCurve({New PointF(1, 150), New PointF(100, 60), New PointF(200, 60), New PointF(300, 150)})
                   Assert.True(Picture(curve, 0, 0).Height > Picture(Line(), 0, 0).Height + 5)
               End Sub)
    End Sub

    <Fact>
    Public Sub WiderOutline_WidensThePicture()
        Ui.Run(Sub()
                   Dim plain As Bitmap = Picture(Line(), 0, 0)
                   ' Outline widths of 4 and 10 must add at least 8 pixels in each direction, and
                   ' the lime second outline must show on the middle row.
                   Dim outlined As Bitmap = Picture(Line(), 4, 10)
                   Assert.True(outlined.Width >= plain.Width + 8)
                   Assert.True(outlined.Height >= plain.Height + 8)
                   Assert.Contains(Color.Lime.ToArgb(), Enumerable.Range(0, outlined.Width).Select(Function(x) outlined.GetPixel(x, outlined.Height \ 2).ToArgb()))
               End Sub)
    End Sub

    <Fact>
    Public Sub ScaleImage_FitsTheSizeAndCentresTheFirstTime()
        Ui.Run(Sub()
                   ' An empty location and zero sizes make scaleImage treat this as the first fit.
                   logoLocation = Rectangle.Empty
                   newWidth = 0
                   newHeight = 0
                   ' The 300 by 100 image keeps its 3:1 ratio and is fitted to 120 by 40.
                   scaleImage(New Bitmap(300, 100), 1)
                   Assert.Equal(New Rectangle(15, 55, 120, 40), logoLocation)
                   Assert.Equal(New Size(120, 40), curLogo.Size)
                   ' Moved to (25,55,120,40), the box's centre is (85,75); with width 60 the
                   ' height becomes 20, and centring 60 by 20 on (85,75) gives (55,65).
                   logoLocation.Offset(10, 0)
                   newWidth = 60
                   scaleImage(New Bitmap(300, 100), 1)
                   Assert.Equal(New Rectangle(55, 65, 60, 20), logoLocation)
               End Sub)
    End Sub

End Class
