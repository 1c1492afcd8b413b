' Keeps the shared placement state for a logo and two texts, and scales, turns, pads and trims
' their bitmaps. Each of eight slots has a target box, a placed rectangle and a current bitmap in
' module fields. scaleImage passes one slot's fields ByRef to fitImage, which updates them in
' place, so the next call for that slot keeps its box and centre. For angled text, RotateImage
' first pads the picture to a square with SquareRectangle and CenterBitmap, then turns it about
' the centre. TrimBitmap crops a rendered picture to its visible pixels and returns Nothing when
' there are none, which scaleImage accepts.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module ResizeModule
    Public selFontStyle As FontStyle
    Public selFontStyle2 As FontStyle
    Public selFontSize As Single = 24
    ''' <summary>
    ''' Built once when the module starts, from selFontSize and the style's default value 0
    ''' (Regular). Assigning selFontSize or selFontStyle later leaves this Font as it is, so a new
    ''' Font must be assigned for a change to show.
    ''' </summary>
    Public selFont As Font = New Font("Courier New", selFontSize, selFontStyle, GraphicsUnit.Pixel)
    Public selFont2 As Font = New Font("Courier New", selFontSize, selFontStyle2, GraphicsUnit.Pixel)
    Public selTextPath As Byte = 1
    Public selTextPath2 As Byte = 1
    Public selTextAngle As Single
    Public selTextAngle2 As Single
    Public FontOutlineSize1 As Byte
    Public FontOutlineSize2 As Byte
    Public FontOutlineSize1_2 As Byte
    Public FontOutlineSize2_2 As Byte
    
    ''' <summary>
    ''' Slot 0 fields, written by fitImage: newWidthSave and newHeightSave are the box, newSaveX,
    ''' newSaveY, bmpSaveW and bmpSaveH the placed top-left and scaled size, and logoLocationSave
    ''' holds the same four as one rectangle. The numbered groups below follow this pattern for
    ''' slots 1 to 7.
    ''' </summary>
    Public newSaveX As Integer
    Public newSaveY As Integer
    Public bmpSaveW As Integer
    Public bmpSaveH As Integer
    Public logoLocationSave As Rectangle
    Public newWidthSave As Integer
    Public newHeightSave As Integer

    Public newX As Integer
    Public newY As Integer
    Public bmpW As Integer
    Public bmpH As Integer
    Public logoLocation As Rectangle
    Public newWidth As Integer
    Public newHeight As Integer

    Public newX2 As Integer
    Public newY2 As Integer
    Public bmpW2 As Integer
    Public bmpH2 As Integer
    Public logoLocation2 As Rectangle
    Public newWidth2 As Integer
    Public newHeight2 As Integer

    Public newX3 As Integer
    Public newY3 As Integer
    Public bmpW3 As Integer
    Public bmpH3 As Integer
    Public logoLocation3 As Rectangle
    Public newWidth3 As Integer
    Public newHeight3 As Integer

    Public newX4 As Integer
    Public newY4 As Integer
    Public bmpW4 As Integer
    Public bmpH4 As Integer
    Public logoLocation4 As Rectangle
    Public newWidth4 As Integer
    Public newHeight4 As Integer

    Public newX5 As Integer
    Public newY5 As Integer
    Public bmpW5 As Integer
    Public bmpH5 As Integer
    Public logoLocation5 As Rectangle
    Public newWidth5 As Integer
    Public newHeight5 As Integer

    Public newX6 As Integer
    Public newY6 As Integer
    Public bmpW6 As Integer
    Public bmpH6 As Integer
    Public logoLocation6 As Rectangle
    Public newWidth6 As Integer
    Public newHeight6 As Integer

    Public newX7 As Integer
    Public newY7 As Integer
    Public bmpW7 As Integer
    Public bmpH7 As Integer
    Public logoLocation7 As Rectangle
    Public newWidth7 As Integer
    Public newHeight7 As Integer

    Public oBitmap As Bitmap

    Public ElipticalTextHeightTop As Integer = 24
    Public ElipticalTextHeightBottom As Integer = 24

    Public originalLogo1Save As Bitmap
    Public curLogoSave As Bitmap
    Public originalLogo1 As Bitmap
    Public originalLogo2 As Bitmap
    Public originalLogo3 As Bitmap
    Public originalLogo4 As Bitmap
    Public originalLogo5 As Bitmap
    Public originalLogo6 As Bitmap
    Public originalLogo7 As Bitmap


    Public curLogo As Bitmap
    Public curLogo2 As Bitmap
    Public curLogo3 As Bitmap
    Public curLogo4 As Bitmap
    Public curLogo5 As Bitmap
    Public curLogo6 As Bitmap
    Public curLogo7 As Bitmap


    ''' <summary>
    ''' Fits a picture into the size set for its slot and keeps the result and its rectangle in that
    ''' slot's fields: 0 the original-logo preview, 1 the logo image layer, 2 to 4 the first text
    ''' (straight, angled, curved) and 5 to 7 the second. Angled text (3 and 6) is turned first.
    ''' Nothing, which TrimBitmap gives for a text of only spaces, fills the slot with a clear picture.
    ''' </summary>
    Public Sub scaleImage(ByVal source As Bitmap, ByVal slot As Integer)
        ' A 1x1 picture in place of Nothing keeps fitImage's divisions valid; in a 120 box it is
        ' stretched to 120x120 (ratio 120/1).
        If source Is Nothing Then source = New Bitmap(1, 1)
        Select Case slot
            Case 0
                fitImage(source, 150, newWidthSave, newHeightSave, newSaveX, newSaveY, bmpSaveW, bmpSaveH, logoLocationSave, curLogoSave)
            Case 1
                fitImage(source, 120, newWidth, newHeight, newX, newY, bmpW, bmpH, logoLocation, curLogo)
            Case 2
                fitImage(source, 120, newWidth2, newHeight2, newX2, newY2, bmpW2, bmpH2, logoLocation2, curLogo2)
            Case 3
                ' The turned picture is a square as wide as the text's longer side, so the fitted
                ' result is square too: 300x60 text gives 300x300, then 120x120.
                fitImage(RotateImage(source, selTextAngle), 120, newWidth3, newHeight3, newX3, newY3, bmpW3, bmpH3, logoLocation3, curLogo3)
            Case 4
                fitImage(source, 120, newWidth4, newHeight4, newX4, newY4, bmpW4, bmpH4, logoLocation4, curLogo4)
            Case 5
                fitImage(source, 120, newWidth5, newHeight5, newX5, newY5, bmpW5, bmpH5, logoLocation5, curLogo5)
            Case 6
                fitImage(RotateImage(source, selTextAngle2), 120, newWidth6, newHeight6, newX6, newY6, bmpW6, bmpH6, logoLocation6, curLogo6)
            Case 7
                fitImage(source, 120, newWidth7, newHeight7, newX7, newY7, bmpW7, bmpH7, logoLocation7, curLogo7)
        End Select
    End Sub

    ''' <summary>
    ''' Scales source to fit newW by newH with its proportions kept (a size still 0 takes
    ''' startSize), so the larger side equals that size: 300x100 in 120 gives 120x40. The rectangle
    ''' keeps the item's centre where it was, or the canvas centre (75, 75) the first time.
    ''' </summary>
    Private Sub fitImage(ByVal source As Bitmap, ByVal startSize As Integer, ByRef newW As Integer, ByRef newH As Integer, ByRef x As Integer, ByRef y As Integer, ByRef w As Integer, ByRef h As Integer, ByRef location As Rectangle, ByRef scaled As Bitmap)
        ' Either side at 0 counts as unset, and both sides are reset then, so a stored 200x0
        ' becomes startSize by startSize.
        If newW = 0 OrElse newH = 0 Then
            newW = startSize
            newH = startSize
        End If
        Dim ratio As Double = Math.Min(newW / source.Width, newH / source.Height)
        ' Each side is kept at 1 pixel or more, because a Bitmap cannot be zero-sized: 1000x2 in
        ' 120 gives ratio 0.12, so the height is CInt(0.24) = 0, raised to 1.
        w = Math.Max(1, CInt(source.Width * ratio))
        h = Math.Max(1, CInt(source.Height * ratio))

        Dim centre As New Point(75, 75)
        ' IsEmpty holds only while X, Y, Width and Height are all 0, which is the field's start
        ' value. After that, the old centre is reused with integer halves: (10, 20, 120, 40) gives
        ' (70, 40), and a new 100x60 picture lands at (20, 10).
        If Not location.IsEmpty Then centre = New Point(location.X + location.Width \ 2, location.Y + location.Height \ 2)
        x = centre.X - w \ 2
        y = centre.Y - h \ 2
        location = New Rectangle(x, y, w, h)

        scaled = New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(scaled)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(source, 0, 0, w, h)
        End Using
    End Sub


    ''' <summary>
    ''' Turns b by angle degrees about its centre onto a transparent square whose side is b's longer
    ''' side, so the output size is the same at every angle. Any part that turns outside the square
    ''' is cut off.
    ''' </summary>
    Public Function RotateImage(ByVal b As Bitmap, ByVal angle As Single) As Bitmap

        ' Create a new empty bitmap to hold rotated image.
        Dim r As New Rectangle(0, 0, b.Width, b.Height)
        r = SquareRectangle(r)
        Dim returnBitmap As New Bitmap(r.Width, r.Height)

        ' Padding first puts the picture's centre at the square's centre, so the translate, rotate
        ' and translate steps below turn it in place.
        b = CenterBitmap(b, r)
        r = BoundingBox(b.Size, angle)
        ' Make a graphics object from the empty bitmap.
        Dim g As Graphics = Graphics.FromImage(returnBitmap)

        ' Move rotation point to center of image.
        g.TranslateTransform(b.Width / 2.0F, b.Height / 2.0F)

        ' Rotate.
        g.RotateTransform(angle)

        ' Move image back.
        g.TranslateTransform(-b.Width / 2.0F, -b.Height / 2.0F)

        ' Draw passed in image onto graphics object.
        g.DrawImage(b, New Point(0, 0))
        ' b now refers to the padded copy from CenterBitmap, so only that temporary is released
        ' and the caller's bitmap stays usable.
        g.Dispose()
        b.Dispose()

        Return returnBitmap

    End Function


    'Makes a square 'Rectangle' for a given image 'Rectangle'.
    Public Function SquareRectangle(ByVal Newr As Rectangle) As Rectangle

        ' The side is the larger of width and height, and the position is dropped: a 300x100
        ' rectangle at (5, 5) gives (0, 0, 300, 300).
        Dim NewS As Integer = Newr.Size.Height
        If Newr.Size.Width > NewS Then NewS = Newr.Size.Width
        Dim SqsR As New Rectangle(0, 0, NewS, NewS)

        Return SqsR

    End Function

    ''' <summary>
    ''' Draws the image at its own pixel size, centred on a new transparent bitmap the size of SqsR.
    ''' SqsR must be at least as large on both sides, or the offsets turn negative.
    ''' </summary>
    Function CenterBitmap(ByVal OrignalImage As Bitmap, ByVal SqsR As Rectangle) As Bitmap

        Dim CenteredImage As New Bitmap(SqsR.Size.Width, SqsR.Size.Height)

        Dim WidthDifference As Integer = SqsR.Size.Width - OrignalImage.Size.Width
        Dim HeightDifference As Integer = SqsR.Size.Height - OrignalImage.Size.Height

        Dim g As Graphics = Graphics.FromImage(CenteredImage)
        ' Offsets are half the leftover space, with CInt rounding .5 to even: 300x100 in 300x300
        ' sits at (0, 100), a leftover of 201 gives 100, and one of 203 gives 102.
        Dim ImageRectangle As New Rectangle(CInt(WidthDifference / 2), CInt(HeightDifference / 2), OrignalImage.Size.Width, OrignalImage.Size.Height)
        g.PageUnit = GraphicsUnit.Pixel
        g.DrawImage(OrignalImage, ImageRectangle)
        g.Dispose()

        Return CenteredImage
    End Function

    ''' <summary>
    ''' Gives the size of the axis-aligned box around a rectangle turned by Degrees about its
    ''' centre, found from its four turned corner offsets. X and Y stay 0. For example, 100x50 at 90
    ''' degrees gives 50x100, and 100x100 at 45 degrees gives 141x141.
    ''' </summary>
    Function BoundingBox(ByRef Dimentions As Size, ByVal Degrees As Single) As Rectangle

        Dim radians As Single = CSng(Degrees * Math.PI / 180)
        Dim width As Single = CSng(Dimentions.Width / 2), height As Single = CSng(Dimentions.Height / 2)
        Dim sin As Single = CSng(Math.Sin(radians)), cos As Single = CSng(Math.Cos(radians))
        Dim centerYSin As Single = height * sin, centerYCos As Single = height * cos
        Dim centerXSin As Single = width * sin, centerXCos As Single = width * cos
        Dim UpperRight As New PointF((centerXCos + centerYSin), (centerXSin - centerYCos))
        Dim UpperLeft As New PointF((-centerXCos + centerYSin), (-centerXSin - centerYCos))
        Dim BottomRight As New PointF((centerXCos - centerYSin), (centerXSin + centerYCos))
        Dim BottomLeft As New PointF((-centerXCos - centerYSin), (-centerXSin + centerYCos))
        Dim minX As Single = Math.Min(Math.Min(BottomLeft.X, UpperRight.X), Math.Min(BottomRight.X, UpperLeft.X))
        Dim maxX As Single = Math.Max(Math.Max(BottomLeft.X, UpperRight.X), Math.Max(BottomRight.X, UpperLeft.X))
        Dim minY As Single = Math.Min(Math.Min(BottomLeft.Y, UpperRight.Y), Math.Min(BottomRight.Y, UpperLeft.Y))
        Dim maxY As Single = Math.Max(Math.Max(BottomLeft.Y, UpperRight.Y), Math.Max(BottomRight.Y, UpperLeft.Y))
        Return New Rectangle With {.Height = CInt(maxY - minY), .Width = CInt(maxX - minX)}

    End Function

    ''' <summary>
    ''' Crops source to the smallest box holding every pixel with non-zero alpha, plus a margin, as
    ''' a new bitmap. Colour is ignored, so opaque white counts as content, and a fully transparent
    ''' source gives Nothing.
    ''' </summary>
    Function TrimBitmap(ByVal source As Bitmap) As Bitmap
        Dim smalestX As Integer = Integer.MaxValue
        Dim largestX As Integer = Integer.MinValue
        Dim smalestY As Integer = Integer.MaxValue
        Dim largestY As Integer = Integer.MinValue
        Dim firstPixel As Boolean = False

        ' Find the min/max non-white/transparent pixels
        Dim rect As Rectangle = Nothing
        Dim data As BitmapData = Nothing
        Try
            rect = New Rectangle(0, 0, source.Width, source.Height)
            ' Asking for Format32bppArgb makes each pixel 4 bytes whatever the source format. Rows
            ' are Stride bytes apart, which can exceed 4 times the width.
            data = source.LockBits(rect, ImageLockMode.[ReadOnly], PixelFormat.Format32bppArgb)

            Dim buffer As Byte() = New Byte(data.Height * data.Stride - 1) {}
            Marshal.Copy(data.Scan0, buffer, 0, buffer.Length)

            ' Left edge: columns are scanned from the left, each one top to bottom, and the first
            ' column with a visible pixel sets smalestX.
            For x As Integer = 0 To data.Width - 1
                Dim nonWhiteColorFound As Boolean = False

                For y As Integer = 0 To data.Height - 1
                    ' Bitmap format is 32bpp ARGB, so 4 bytes per pixel.
                    ' We need 4th byte == Alpha component.
                    Dim alpha As Byte = buffer(y * data.Stride + 4 * x + 3)

                    If alpha <> 0 Then
                        smalestX = x
                        nonWhiteColorFound = True
                        firstPixel = True
                        Exit For
                    End If
                Next y

                If nonWhiteColorFound Then
                    Exit For
                End If
            Next x

            ' Only a source with no visible pixel reaches here unset; the Return still runs the
            ' Finally block, so the bits are unlocked.
            If Not firstPixel Then
                Return Nothing
            End If

            ' Top edge: only columns from smalestX on are checked, since no visible pixel lies
            ' further left. The pixel found by the first scan ensures a hit.
            For y As Integer = 0 To data.Height - 1
                Dim nonWhiteColorFound As Boolean = False

                For x As Integer = smalestX To data.Width - 1
                    ' Bitmap format is 32bpp ARGB, so 4 bytes per pixel.
                    ' We need 4th byte == Alpha component.
                    Dim alpha As Byte = buffer(y * data.Stride + 4 * x + 3)

                    If alpha <> 0 Then
                        smalestY = y
                        nonWhiteColorFound = True
                        Exit For
                    End If
                Next x

                If nonWhiteColorFound Then
                    Exit For
                End If
            Next y
            ' Right edge: scanned from the right over rows from smalestY down. The pixel that set
            ' smalestY ensures a hit.
            For x As Integer = data.Width - 1 To smalestX Step -1
                Dim nonWhiteColorFound As Boolean = False

                For y As Integer = smalestY To data.Height - 1
                    ' Bitmap format is 32bpp ARGB, so 4 bytes per pixel.
                    ' We need 4th byte == Alpha component.
                    Dim alpha As Byte = buffer(y * data.Stride + 4 * x + 3)

                    If alpha <> 0 Then
                        largestX = x
                        nonWhiteColorFound = True
                        Exit For
                    End If
                Next y

                If nonWhiteColorFound Then
                    Exit For
                End If
            Next x

            ' Bottom edge: only columns smalestX to largestX are checked, since every visible
            ' pixel lies within them.
            For y As Integer = data.Height - 1 To smalestY Step -1
                Dim nonWhiteColorFound As Boolean = False

                For x As Integer = smalestX To largestX
                    ' Bitmap format is 32bpp ARGB, so 4 bytes per pixel.
                    ' We need 4th byte == Alpha component.
                    Dim alpha As Byte = buffer(y * data.Stride + 4 * x + 3)

                    If alpha <> 0 Then
                        largestY = y
                        nonWhiteColorFound = True
                        Exit For
                    End If
                Next x

                If nonWhiteColorFound Then
                    Exit For
                End If
            Next y

            ' Store coordinates in rect var
            rect = Rectangle.FromLTRB(smalestX - 1, smalestY - 1, largestX + 2, largestY + 2)
        Finally
            If data IsNot Nothing Then
                source.UnlockBits(data)
            End If
        End Try


        ' Create new image with the min/max coordinates
        Dim nb As New Bitmap(rect.Width, rect.Height)
        Dim newRect As New Rectangle(0, 0, rect.Width, rect.Height)
        Using g As Graphics = Graphics.FromImage(nb)
            ' The source and destination rectangles are the same size, so the rect area is copied
            ' at one-to-one pixel scale.
            g.DrawImage(source, newRect, rect, GraphicsUnit.Pixel)
        End Using
        Return nb
    End Function

End Module
