' Builds the bitmaps and circular drawings for a logo's two text lines, and handles the controls
' that change them. For straight, angled and curved layouts, a GraphicsPath is sized from the text
' length and handed to TextOnPath. The rendered bitmap is left in the shared oBitmap and passed
' through TrimBitmap; callers copy it into an originalLogo slot and call scaleImage with that
' slot's number (2 to 4 for the first text, 5 to 7 for the second). For the circle and metallic
' styles, DrawCurvedTextTop and DrawCurvedTextBottom instead place each character around a circle
' on a supplied Graphics. The event handlers do nothing until FormIsLoaded is True; they then
' store control values in form fields, rebuild the text and finish with LogoStyle.
Imports System.Drawing.Drawing2D

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Renders the first text along an arch and leaves the trimmed result in oBitmap; storing it in
    ''' a logo slot is up to the caller.
    ''' </summary>
    Private Sub getCurvedText()

        'Create graphic path
        Dim myGraphicsPath As New System.Drawing.Drawing2D.GraphicsPath
        'Create instance of TextOnPath
        Dim myTextOnPath As New TextOnPath(FontOutlineSize1, FontOutlineSize2)
        ' One more than the character count, so an empty Text1 still gives len 1 and a
        ' non-degenerate path. The text drawn comes from Pickoff.Text1, but the path size comes
        ' from the Text1 field.
        Dim len As Integer = Text1.Length + 1

        Dim p0 As PointF
        Dim p1 As PointF
        Dim p2 As PointF
        Dim p3 As PointF
        ' Every coordinate scales with len, so longer text gets a proportionally larger curve. For
        ' "ABC", len is 4 and the points are (1,328), (200,252), (400,252) and (600,328). Screen y
        ' grows downward, so the middle points lie above the ends and the curve arches upward.
        ' Each Point is widened implicitly to PointF.
        p0 = New Point(1, 82 * len)
        p1 = New Point(50 * len, 63 * len)
        p2 = New Point(100 * len, 63 * len)
        p3 = New Point(150 * len, 82 * len)
        Dim curvePoints() As PointF = {p0, p1, p2, p3}
        ' AddCurve fits a cardinal spline that passes through all four points, not a Bezier that
        ' only approaches its control points.
        myGraphicsPath.AddCurve(curvePoints)
        'Set path data (Get PathData property from GraphicsPath instance)
        myTextOnPath.PathDataTOP = myGraphicsPath.PathData

        'Set font
        myTextOnPath.FontTOP = New Font(selFont.Name, selFontSize, selFontStyle)

        'Set initial text color
        myTextOnPath.FillColorTOP = Color.FromArgb(c3.R, c3.G, c3.B)
        'Set outline colour
        myTextOnPath.ColorTOP1 = Color.FromArgb(c4.R, c4.G, c4.B)
        ' Color.FromArgb with three arguments sets alpha to 255, so any transparency in c3, c4 or
        ' c5 is dropped and the text is drawn opaque.
        myTextOnPath.ColorTOP2 = Color.FromArgb(c5.R, c5.G, c5.B)

        'Set text
        myTextOnPath.TextTOP = Pickoff.Text1
        'Show path (Default = true)
        myTextOnPath.ShowPath = False

        'Set path alignment (enum PathAlign [Left, Right, Bottom, Top, Center] )
        myTextOnPath.PathAlignTOP = PathAlign.Center
        'Set letter spacing percentage (Default = 100)
        myTextOnPath.LetterSpacePercentage = 100
        'Set path position (enum TextPosition [NormalPath, InvertPath, InvertPosition, InvertPathPosition, CenterPath] )
        myTextOnPath.TextPathPosition = TextPosition.CenterPath

        'Return
        oBitmap = myTextOnPath.TextOnPathBitmap
        ' oBitmap is replaced by whatever TrimBitmap returns, so later readers see the trimmed
        ' image and never the raw TextOnPath output.
        oBitmap = TrimBitmap(oBitmap)

        'Dispose GraphicsPath
        myGraphicsPath.Dispose()

    End Sub

    'start 2ND TEXT FUNCTIONS
    'add 2ND text
    Private Sub makeText2()

        'add text2
        If Pickoff.Text2 <> "" Then
            ' Values other than 1, 2 or 3 build nothing. Each case writes oBitmap and then copies
            ' it into its own slot before scaling, so the order of those three steps matters.
            Select Case selTextPath2
                Case 1 'straight - SHAPE
                    getStraightText2()
                    originalLogo5 = oBitmap
                    scaleImage(originalLogo5, 5)
                Case 2 'angled - shape
                    getAngledText2()
                    originalLogo6 = oBitmap
                    scaleImage(originalLogo6, 6)
                Case 3 'curved - SHAPE
                    ' For the circle and metallic styles, no bitmap is built for curved text. The
                    ' only action is a repaint request for pbNewLogo, and it is skipped while
                    ' DoNotLoad is True.
                    If rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                        If DoNotLoad = False Then pbNewLogo.Invalidate()
                    Else
                        getCurvedText2()
                        originalLogo7 = oBitmap
                        scaleImage(originalLogo7, 7)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Lays the second text on a horizontal line at y = 75 that runs from x = 1 to 150 ×
    ''' (Text2.Length + 1). For "AB", that is 450.
    ''' </summary>
    Private Sub getStraightText2()

        'Create graphic path
        Dim myGraphicsPath As New System.Drawing.Drawing2D.GraphicsPath
        'Create instance of TextOnPath
        Dim myTextOnPath As New TextOnPath(FontOutlineSize1_2, FontOutlineSize2_2)
        ' As with the first text, the +1 keeps the line longer than zero when Text2 is empty.
        Dim len As Integer = Text2.Length + 1
        myGraphicsPath.AddLine(New Point(1, 75), New Point(150 * len, 75))
        'Set path data (Get PathData property from GraphicsPath instance)
        myTextOnPath.PathDataTOP = myGraphicsPath.PathData
        'Set font
        myTextOnPath.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        'Set initial text color
        myTextOnPath.FillColorTOP = Color.FromArgb(c7.R, c7.G, c7.B)
        'Set outline colour
        myTextOnPath.ColorTOP1 = Color.FromArgb(c8.R, c8.G, c8.B)
        ' Alpha is dropped here as well: c7 fills the text, and c8 and c9 are the two outline
        ' colours.
        myTextOnPath.ColorTOP2 = Color.FromArgb(c9.R, c9.G, c9.B)
        'Set text
        myTextOnPath.TextTOP = Pickoff.Text2
        'Show path (Default = true)
        myTextOnPath.ShowPath = False

        'Set path alignment (enum PathAlign [Left, Right, Bottom, Top, Center] )
        myTextOnPath.PathAlignTOP = PathAlign.Center
        'Set letter spacing percentage (Default = 100)
        myTextOnPath.LetterSpacePercentage = LetterSpacePercentage2
        'Set path position (enum TextPosition [NormalPath, InvertPath, InvertPosition, InvertPathPosition, CenterPath] )
        myTextOnPath.TextPathPosition = TextPosition.CenterPath

        ' The result is returned only through oBitmap; makeText2 and
        ' nudLetterSpacing2_ValueChanged copy it into slot 5.
        oBitmap = myTextOnPath.TextOnPathBitmap
        oBitmap = TrimBitmap(oBitmap)

        'Dispose GraphicsPatH
        myGraphicsPath.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the same horizontal path with the same settings as getStraightText2, including
    ''' LetterSpacePercentage2. The only difference is that callers store the result in slot 6.
    ''' </summary>
    Private Sub getAngledText2()

        'Create graphic path
        Dim myGraphicsPath As New System.Drawing.Drawing2D.GraphicsPath
        'Create instance of TextOnPath
        Dim myTextOnPath As New TextOnPath(FontOutlineSize1_2, FontOutlineSize2_2)
        Dim len As Integer = Text2.Length + 1
        myGraphicsPath.AddLine(New Point(1, 75), New Point(150 * len, 75))
        'Set path data (Get PathData property from GraphicsPath instance)
        myTextOnPath.PathDataTOP = myGraphicsPath.PathData
        'Set font
        myTextOnPath.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        myTextOnPath.FillColorTOP = Color.FromArgb(c7.R, c7.G, c7.B)
        'Set outline colour
        myTextOnPath.ColorTOP1 = Color.FromArgb(c8.R, c8.G, c8.B)
        myTextOnPath.ColorTOP2 = Color.FromArgb(c9.R, c9.G, c9.B)
        'Set text
        myTextOnPath.TextTOP = Pickoff.Text2
        'Show path (Default = true)
        myTextOnPath.ShowPath = False

        'Set path alignment (enum PathAlign [Left, Right, Bottom, Top, Center] )
        myTextOnPath.PathAlignTOP = PathAlign.Center
        'Set letter spacing percentage (Default = 100)
        myTextOnPath.LetterSpacePercentage = LetterSpacePercentage2
        'Set path position (enum TextPosition [NormalPath, InvertPath, InvertPosition, InvertPathPosition, CenterPath] )
        myTextOnPath.TextPathPosition = TextPosition.CenterPath

        ' The trimmed bitmap is left in oBitmap for the caller to store in originalLogo6.
        oBitmap = myTextOnPath.TextOnPathBitmap
        oBitmap = TrimBitmap(oBitmap)

        'Dispose GraphicsPatH
        myGraphicsPath.Dispose()

    End Sub

    ''' <summary>
    ''' Renders the second text along a curve that sags downward, the mirror of getCurvedText's
    ''' arch. Letter spacing is fixed at 100 here, so LetterSpacePercentageCurved2 has no effect on
    ''' this bitmap.
    ''' </summary>
    Private Sub getCurvedText2()

        'Create graphic path
        Dim myGraphicsPath As New System.Drawing.Drawing2D.GraphicsPath
        'Create instance of TextOnPath
        Dim myTextOnPath As New TextOnPath(FontOutlineSize1_2, FontOutlineSize2_2)
        Dim len As Integer = Text2.Length + 1
        Dim p0 As PointF
        Dim p1 As PointF
        Dim p2 As PointF
        Dim p3 As PointF
        ' The ends sit at 68 × len and the middle points lower, at 87 × len. For "AB" (len 3), the
        ' points are (1,204), (153,261), (303,261) and (453,204).
        p0 = New Point(1, 68 * len)
        p1 = New Point(51 * len, 87 * len)
        p2 = New Point(101 * len, 87 * len)
        p3 = New Point(151 * len, 68 * len)
        Dim curvePoints() As PointF = {p0, p1, p2, p3}
        myGraphicsPath.AddCurve(curvePoints)
        'Set path data (Get PathData property from GraphicsPath instance)
        myTextOnPath.PathDataTOP = myGraphicsPath.PathData

        'Set font
        myTextOnPath.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        ' Uses the same second-text colours, c7, c8 and c9, as the straight and angled variants.
        myTextOnPath.FillColorTOP = Color.FromArgb(c7.R, c7.G, c7.B)
        'Set outline colour
        myTextOnPath.ColorTOP1 = Color.FromArgb(c8.R, c8.G, c8.B)
        myTextOnPath.ColorTOP2 = Color.FromArgb(c9.R, c9.G, c9.B)
        'Set text
        myTextOnPath.TextTOP = Pickoff.Text2
        'Show path (Default = true)
        myTextOnPath.ShowPath = False

        'Set path alignment (enum PathAlign [Left, Right, Bottom, Top, Center] )
        myTextOnPath.PathAlignTOP = PathAlign.Center
        'Set letter spacing percentage (Default = 100)
        myTextOnPath.LetterSpacePercentage = 100
        'Set path position (enum TextPosition [NormalPath, InvertPath, InvertPosition, InvertPathPosition, CenterPath] )
        myTextOnPath.TextPathPosition = TextPosition.CenterPath

        ' The caller copies the trimmed bitmap from oBitmap into originalLogo7.
        oBitmap = myTextOnPath.TextOnPathBitmap
        oBitmap = TrimBitmap(oBitmap)

        'Dispose GraphicsPatH
        myGraphicsPath.Dispose()

    End Sub

    ''' <summary>
    ''' Draws text clockwise around a circle, each glyph upright relative to the outside of the
    ''' circle. Angles are in radians and measured clockwise from straight up, because x = r·sin θ
    ''' and y = −r·cos θ in screen coordinates. At θ = 0, the glyph sits directly above the centre.
    ''' </summary>
    Public Sub DrawCurvedTextTop(graphics As Graphics, _
                             text As String, _
                             centre As Point, _
                             distanceFromCentreToBaseOfText As Single, _
                             radiansToTextCentre As Single, _
                             font As Font, _
                             brush As Brush)

        ' A zero distance gives a zero circumference, so the Single divisions below yield Infinity
        ' or NaN instead of throwing.
        Dim circumference As Single = 2 * Math.PI * distanceFromCentreToBaseOfText
        ' Widths come back already reduced by the letter-spacing offset, so nudLetterSpacing
        ' changes how far each glyph advances along the arc.
        Dim characterWidths As Single() = GetCharacterWidthsTop(graphics, text, font).ToArray
        ' The height of the whole string is used for every glyph, so all characters are lifted by
        ' the same amount and share one baseline circle.
        Dim textHeight = graphics.MeasureString(text, font).Height

        Dim totalTextWidth = characterWidths.Sum()
        Dim totalTextWidthAsFractionOfCircumference = totalTextWidth / circumference
        ' Starts half the text's angular span before the centre angle; π × fraction is half of 2π
        ' × fraction. For example, r = 100 gives C ≈ 628.3, and a total width of 157 gives a
        ' fraction of 0.25. The span is then π/2, and the text starts at the centre angle − π/4.
        Dim radiansToTextStart = radiansToTextCentre - CSng(Math.PI * totalTextWidthAsFractionOfCircumference)

        ' An empty string skips the loop entirely, and Sum of the empty width list is 0, so
        ' nothing is drawn.
        For i As Integer = 0 To text.Length - 1
            Dim character = text(i)

            ' find the centre of the current character
            Dim x = CSng(distanceFromCentreToBaseOfText * Math.Sin(radiansToTextStart))
            ' The coordinates are offsets from centre; they are added to it in the matrix below.
            Dim y = CSng(-distanceFromCentreToBaseOfText * Math.Cos(radiansToTextStart))

            ' A new path and two pens are created and disposed for each character. The outer
            ' outline uses c5, and the inner outline uses c4.
            Using characterPath As New GraphicsPath(), outline2Pen As New Pen(c5, FontOutlineSize2), outline1Pen As New Pen(c4, FontOutlineSize1)
                characterPath.AddString( _
                    character.ToString(), _
                    font.FontFamily, _
                    font.Style, _
                    font.Size, _
                    Point.Empty, _
                    StringFormat.GenericTypographic)
                ' The glyph's own bounds centre it horizontally on its point, so wide and narrow
                ' letters straddle the arc evenly.
                Dim characterBounds = characterPath.GetBounds()

                ' Matrix calls prepend by default, so points get the last call first. Each glyph
                ' is shifted by (−width/2, −textHeight), then rotated by the position angle, then
                ' moved to its point on the circle. This puts the glyph just outside the radius,
                ' facing outward.
                Dim matrix As New Matrix()
                matrix.Translate(centre.X + x, centre.Y + y)
                Dim rotationAngleInRadians = radiansToTextStart
                Dim rotationAngleInDegrees = rotationAngleInRadians * 180 / CSng(Math.PI)
                matrix.Rotate(rotationAngleInDegrees)
                matrix.Translate(-characterBounds.Width / 2, -textHeight)
                characterPath.Transform(matrix)
                ' The outer outline is drawn first and only when it is wider than the inner one;
                ' the inner outline and then the fill paint over it. Because FontOutlineSize2 is
                ' built as twice the nudOutlineSize2 value plus FontOutlineSize1, this happens
                ' when nudOutlineSize2 is above 0.
                If FontOutlineSize2 > FontOutlineSize1 Then graphics.DrawPath(outline2Pen, characterPath)
                If FontOutlineSize1 > 0 Then graphics.DrawPath(outline1Pen, characterPath)
                graphics.FillPath(brush, characterPath)
            End Using

            ' The advance from this glyph's centre to the next is the mean of the two widths.
            ' Widths of 10 and 14 give 12 px, which becomes 12 / C × 2π radians. The last
            ' character needs no advance.
            If i <> text.Length - 1 Then
                Dim nextCharacterWidth = (characterWidths(i) + characterWidths(i + 1)) / 2
                radiansToTextStart += nextCharacterWidth / circumference * CSng(Math.PI * 2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors DrawCurvedTextTop for the lower half of a circle. It starts half the span after the
    ''' centre angle and steps backward, and it turns each glyph a further 180°. At θ = π, the text
    ''' therefore reads left to right along the bottom and sits inside the radius.
    ''' </summary>
    Public Sub DrawCurvedTextBottom(graphics As Graphics, _
                         text As String, _
                         centre As Point, _
                         distanceFromCentreToBaseOfText As Single, _
                         radiansToTextCentre As Single, _
                         font As Font, _
                         brush As Brush)

        ' The same zero-radius rule applies: the divisions produce Infinity or NaN instead of an
        ' exception.
        Dim circumference As Single = 2 * Math.PI * distanceFromCentreToBaseOfText
        Dim characterWidths As Single() = GetCharacterWidthsBottom(graphics, text, font).ToArray
        Dim textHeight = graphics.MeasureString(text, font).Height

        Dim totalTextWidth = characterWidths.Sum()
        Dim totalTextWidthAsFractionOfCircumference = totalTextWidth / circumference
        ' The sign is the reverse of the top version. With a centre angle of π, the start angle π
        ' + δ gives x = −r·sin δ, which is left of centre.
        Dim radiansToTextStart = radiansToTextCentre + CSng(Math.PI * totalTextWidthAsFractionOfCircumference)

        For i As Integer = 0 To text.Length - 1
            Dim character = text(i)

            ' find the centre of the current character
            Dim x = CSng(distanceFromCentreToBaseOfText * Math.Sin(radiansToTextStart))
            Dim y = CSng(-distanceFromCentreToBaseOfText * Math.Cos(radiansToTextStart))

            ' Uses the second text's outline colours, c9 and c8, and its outline sizes,
            ' FontOutlineSize2_2 and FontOutlineSize1_2.
            Using characterPath As New GraphicsPath(), outline2Pen As New Pen(c9, FontOutlineSize2_2), outline1Pen As New Pen(c8, FontOutlineSize1_2)
                characterPath.AddString( _
                    character.ToString(), _
                    font.FontFamily, _
                    font.Style, _
                    font.Size, _
                    Point.Empty, _
                    StringFormat.GenericTypographic)
                Dim characterBounds = characterPath.GetBounds()

                Dim matrix As New Matrix()
                matrix.Translate(centre.X + x, centre.Y + y)
                Dim rotationAngleInRadians = radiansToTextStart
                ' Subtracting 180° turns the glyph upright at the bottom. With the prepend order,
                ' the −textHeight shift then moves it toward the centre.
                Dim rotationAngleInDegrees = rotationAngleInRadians * 180 / CSng(Math.PI) - 180
                matrix.Rotate(rotationAngleInDegrees)
                matrix.Translate(-characterBounds.Width / 2, -textHeight)

                characterPath.Transform(matrix)
                ' As in the top method, the wider outline is drawn first and only when it exceeds
                ' the inner width.
                If FontOutlineSize2_2 > FontOutlineSize1_2 Then graphics.DrawPath(outline2Pen, characterPath)
                If FontOutlineSize1_2 > 0 Then graphics.DrawPath(outline1Pen, characterPath)
                graphics.FillPath(brush, characterPath)
            End Using

            If i <> text.Length - 1 Then
                Dim nextCharacterWidth = (characterWidths(i) + characterWidths(i + 1)) / 2
                ' Decreasing the angle moves clockwise-backward, which on the lower half of the
                ' circle steps rightward on screen.
                radiansToTextStart -= nextCharacterWidth / circumference * CSng(Math.PI * 2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The offset equals 13 minus the spinner value. A value of 10 subtracts 3 from every width, 13
    ''' subtracts nothing, and 20 adds 7, so a larger value spreads the top text. CInt on the
    ''' Decimal value rounds half to even. Select is lazy, so measuring happens when the caller
    ''' calls ToArray.
    ''' </summary>
    Private Function GetCharacterWidthsTop(graphics As Graphics, text As String, font As Font) As IEnumerable(Of Single)

        Dim OffSet As Integer = CInt(nudLetterSpacing.Value - (nudLetterSpacing.Value * 2) + 13) 'offset on bottom is 13, Needs to be 13

        ' GenericTypographic measures without the default padding, so the widths are close to the
        ' glyph advance.
        Return text.Select(Function(c) graphics.MeasureString(c.ToString(), font, New PointF, StringFormat.GenericTypographic).Width - OffSet)
    End Function
    ''' <summary>
    ''' Here the spinner value is subtracted directly, so a larger value tightens the bottom text,
    ''' the opposite of the top. An offset larger than a glyph's width gives a negative advance and
    ''' pulls the next character back.
    ''' </summary>
    Private Function GetCharacterWidthsBottom(graphics As Graphics, text As String, font As Font) As IEnumerable(Of Single)

        Dim OffSet As Integer = CInt(nudLetterSpacing2.Value)

        Return text.Select(Function(c) graphics.MeasureString(c.ToString(), font, New PointF, StringFormat.GenericTypographic).Width - OffSet)
    End Function

    ''' <summary>
    ''' The dialog is seeded at size 20, and only the chosen name and style matter afterwards,
    ''' because rendering builds fonts from selFont.Name and selFontSize.
    ''' </summary>
    Private Sub btnFont_Click(sender As Object, e As EventArgs) Handles btnFont.Click

        ' Set the initial font.
        fontDialog.Font = New Font(selFont.Name, 20, selFontStyle)

        If fontDialog.ShowDialog() = DialogResult.OK Then
            ' Display the selected font.
            selFont = fontDialog.Font
            selFontStyle = fontDialog.Font.Style
            txtSelectedFont.Text = fontDialog.Font.Name
            ' Make this font available in the recently used font list.
            fontDialog.AddFontToRecentList(fontDialog.Font.FontFamily)
            makeText()
            ' After the rebuild, the slider is set to the larger side of the current image for the
            ' chosen layout. Circle-style curved text has no image, so the slider uses
            ' ElipticalTextHeightTop × 5 instead.
            Select Case selTextPath
                Case 1
                    Slider2.Value = Math.Max(curLogo2.Width, curLogo2.Height)
                Case 2
                    Slider2.Value = Math.Max(curLogo3.Width, curLogo3.Height)
                Case 3
                    If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                        Slider2.Value = ElipticalTextHeightTop * 5
                    Else
                        Slider2.Value = Math.Max(curLogo4.Width, curLogo4.Height)
                    End If
            End Select
            ' LogoStyle runs last so that it sees both the new bitmap and the new slider value.
            LogoStyle()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as btnFont_Click, using the second text's font fields, makeText2 and Slider3.
    ''' </summary>
    Private Sub btnFont2_Click(sender As Object, e As EventArgs) Handles btnFont2.Click

        ' Set the initial font.
        fontDialog.Font = New Font(selFont2.Name, 20, selFontStyle2)

        If fontDialog.ShowDialog() = DialogResult.OK Then
            ' Display the selected font.
            selFont2 = fontDialog.Font
            selFontStyle2 = fontDialog.Font.Style
            txtSelectedFont2.Text = fontDialog.Font.Name
            ' Make this font available in the recently used font list.
            fontDialog.AddFontToRecentList(fontDialog.Font.FontFamily)
            makeText2()
            Select Case selTextPath2
                Case 1
                    Slider3.Value = Math.Max(curLogo5.Width, curLogo5.Height)
                Case 2
                    Slider3.Value = Math.Max(curLogo6.Width, curLogo6.Height)
                Case 3
                    If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                        ' The circle-style branch sizes Slider3 from ElipticalTextHeightBottom
                        ' rather than from an image.
                        Slider3.Value = ElipticalTextHeightBottom * 5
                    Else
                        Slider3.Value = Math.Max(curLogo7.Width, curLogo7.Height)
                    End If
            End Select
            LogoStyle()
        End If

    End Sub

    ''' <summary>
    ''' A non-empty text is rebuilt. An empty one disables the first text's styling controls, and
    ''' this handler never re-enables them. LogoStyle runs in both cases.
    ''' </summary>
    Private Sub txtText1_TextChanged(sender As Object, e As EventArgs) Handles txtText1.TextChanged

        Text1 = txtText1.Text
        If Text1 <> "" Then
            makeText()
        Else
            GEyeDropper3.Enabled = False
            ColorComboBox3.Enabled = False
            chkTextColor.Enabled = False
            chkOutline1Color.Enabled = False
            chkOutline2Color.Enabled = False
            txtSelectedFont.Enabled = False
            btnFont.Enabled = False
            nudOutlineSize1.Enabled = False
            nudOutlineSize2.Enabled = False
            nudLetterSpacing.Enabled = False
            nudAngle.Enabled = False
            cboTextPath.Enabled = False
            nudRadians1.Enabled = False
            nudDiameter1.Enabled = False
        End If
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Mirror of txtText1_TextChanged for the second text and its controls.
    ''' </summary>
    Private Sub txtText2_TextChanged(sender As Object, e As EventArgs) Handles txtText2.TextChanged

        Text2 = txtText2.Text
        If Text2 <> "" Then
            makeText2()
        Else
            GEyeDropper5.Enabled = False
            ColorComboBox5.Enabled = False
            chkTextColor2.Enabled = False
            chkOutline1Color2.Enabled = False
            chkOutline2Color2.Enabled = False
            txtSelectedFont2.Enabled = False
            btnFont2.Enabled = False
            nudOutlineSize1_2.Enabled = False
            nudOutlineSize2_2.Enabled = False
            nudLetterSpacing2.Enabled = False
            nudAngle2.Enabled = False
            cboTextPath2.Enabled = False
            nudRadians2.Enabled = False
            nudDiameter2.Enabled = False
        End If
        LogoStyle()

    End Sub

    ''' <summary>
    ''' The layout is chosen by the displayed item text. A string other than the three listed leaves
    ''' selTextPath unchanged but still rebuilds.
    ''' </summary>
    Private Sub cboTextPath_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTextPath.SelectedIndexChanged

        If FormIsLoaded = False Then Exit Sub

        Select Case cboTextPath.Text

            Case "Straight"
                selTextPath = 1
                nudAngle.Enabled = False
                nudLetterSpacing.Enabled = True
                ' Setting Value raises nudLetterSpacing_ValueChanged when the value differs, which
                ' re-renders straight or angled text with the restored percentage.
                nudLetterSpacing.Value = LetterSpacePercentage
                nudRadians1.Enabled = False
                nudDiameter1.Enabled = False

            Case "Angled"
                selTextPath = 2
                nudAngle.Enabled = True
                nudLetterSpacing.Enabled = True
                nudLetterSpacing.Value = LetterSpacePercentage
                nudRadians1.Enabled = False
                nudDiameter1.Enabled = False

            Case "Curved"
                selTextPath = 3
                nudAngle.Enabled = False
                ' Spacing, radians and diameter apply only to circle-style curved text. Curved
                ' bitmaps use a fixed spacing of 100, so those controls are disabled otherwise.
                If rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                    nudLetterSpacing.Enabled = True
                    nudLetterSpacing.Value = LetterSpacePercentageCurved1
                    nudRadians1.Enabled = True
                    nudDiameter1.Enabled = True
                Else
                    nudLetterSpacing.Enabled = False
                    nudRadians1.Enabled = False
                    nudDiameter1.Enabled = False
                End If

        End Select

        ' Rebuilding must come before the slider update, because the slider reads the sizes of the
        ' refreshed curLogo images.
        makeText()
        Select Case selTextPath
            Case 1
                Slider2.Value = Math.Max(curLogo2.Width, curLogo2.Height)
            Case 2
                Slider2.Value = Math.Max(curLogo3.Width, curLogo3.Height)
            Case 3
                If rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                    Slider2.Value = ElipticalTextHeightTop * 5
                Else
                    Slider2.Value = (Math.Max(curLogo4.Width, curLogo4.Height))
                End If
        End Select
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Steps to the previous layout, stopping at the first item. Changing SelectedIndex raises
    ''' cboTextPath_SelectedIndexChanged, which does the rebuild.
    ''' </summary>
    Private Sub ButtonSpecAny1_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny1.Click

        If cboTextPath.SelectedIndex > 0 Then
            cboTextPath.SelectedIndex = cboTextPath.SelectedIndex - 1
        End If

    End Sub

    ''' <summary>
    ''' Steps to the next layout, stopping at the last item.
    ''' </summary>
    Private Sub ButtonSpecAny2_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny2.Click

        If cboTextPath.SelectedIndex < cboTextPath.Items.Count - 1 Then
            cboTextPath.SelectedIndex = cboTextPath.SelectedIndex + 1
        End If

    End Sub

    ''' <summary>
    ''' Mirror of cboTextPath_SelectedIndexChanged for the second text, using selTextPath2,
    ''' LetterSpacePercentage2 or LetterSpacePercentageCurved2, and Slider3.
    ''' </summary>
    Private Sub cboTextPath2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTextPath2.SelectedIndexChanged
        If FormIsLoaded = False Then Exit Sub

        Select Case cboTextPath2.Text

            Case "Straight"
                selTextPath2 = 1
                nudAngle2.Enabled = False
                nudLetterSpacing2.Enabled = True
                nudLetterSpacing2.Value = LetterSpacePercentage2
                nudRadians2.Enabled = False
                nudDiameter2.Enabled = False

            Case "Angled"
                selTextPath2 = 2
                nudAngle2.Enabled = True
                nudLetterSpacing2.Enabled = True
                nudLetterSpacing2.Value = LetterSpacePercentage2
                nudRadians2.Enabled = False
                nudDiameter2.Enabled = False

            Case "Curved"
                selTextPath2 = 3
                nudAngle2.Enabled = False
                If rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                    nudLetterSpacing2.Enabled = True
                    nudLetterSpacing2.Value = LetterSpacePercentageCurved2
                    nudRadians2.Enabled = True
                    nudDiameter2.Enabled = True
                Else
                    nudLetterSpacing2.Enabled = False
                    nudRadians2.Enabled = False
                    nudDiameter2.Enabled = False
                End If

        End Select

        ' The text is rebuilt before Slider3 reads the curLogo5, curLogo6 or curLogo7 sizes.
        makeText2()
        Select Case selTextPath2
            Case 1
                Slider3.Value = (Math.Max(curLogo5.Width, curLogo5.Height))
            Case 2
                Slider3.Value = (Math.Max(curLogo6.Width, curLogo6.Height))
            Case 3
                If rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                    Slider3.Value = ElipticalTextHeightBottom * 5
                Else
                    Slider3.Value = (Math.Max(curLogo7.Width, curLogo7.Height))
                End If
        End Select
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Steps the second layout back one item; the selection-change handler does the rebuild.
    ''' </summary>
    Private Sub ButtonSpecAny3_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny3.Click

        If cboTextPath2.SelectedIndex > 0 Then
            cboTextPath2.SelectedIndex = cboTextPath2.SelectedIndex - 1
        End If

    End Sub

    ''' <summary>
    ''' Steps the second layout forward, stopping at the last item.
    ''' </summary>
    Private Sub ButtonSpecAny4_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny4.Click

        If cboTextPath2.SelectedIndex < cboTextPath2.Items.Count - 1 Then
            cboTextPath2.SelectedIndex = cboTextPath2.SelectedIndex + 1
        End If

    End Sub

    ''' <summary>
    ''' Stores the angle and rebuilds all of the first text through makeText.
    ''' </summary>
    Private Sub nudAngle_ValueChanged(sender As Object, e As EventArgs) Handles nudAngle.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        selTextAngle = nudAngle.Value
        makeText()
        LogoStyle()

    End Sub

    ''' <summary>
    ''' For straight and angled text, only that one bitmap is rebuilt and stored in slot 2 or 3. For
    ''' curved text, the value is only saved for the circle drawing, and LogoStyle then redraws.
    ''' </summary>
    Private Sub nudLetterSpacing_ValueChanged(sender As Object, e As EventArgs) Handles nudLetterSpacing.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        Select Case selTextPath
            Case 1 'straight - SHAPE
                LetterSpacePercentage = nudLetterSpacing.Value
                getStraightText()
                originalLogo2 = oBitmap
                scaleImage(originalLogo2, 2)
            Case 2 'angled - SHAPE
                LetterSpacePercentage = nudLetterSpacing.Value
                getAngledText()
                originalLogo3 = oBitmap
                scaleImage(originalLogo3, 3)
            Case 3 'curved - SHAPE
                LetterSpacePercentageCurved1 = nudLetterSpacing.Value
        End Select
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Both widths are doubled, and the second is cumulative. For example, spinner values of 2 and
    ''' 3 give FontOutlineSize1 = 4 and FontOutlineSize2 = 6 + 4 = 10. The second width is
    ''' recomputed here because it depends on the first.
    ''' </summary>
    Private Sub nudOutlineSize1_ValueChanged(sender As Object, e As EventArgs) Handles nudOutlineSize1.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        FontOutlineSize1 = nudOutlineSize1.Value * 2
        FontOutlineSize2 = (nudOutlineSize2.Value * 2) + FontOutlineSize1
        makeText()
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Only the outer width changes, and it is rebuilt on top of the current FontOutlineSize1.
    ''' </summary>
    Private Sub nudOutlineSize2_ValueChanged(sender As Object, e As EventArgs) Handles nudOutlineSize2.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        FontOutlineSize2 = (nudOutlineSize2.Value * 2) + FontOutlineSize1
        makeText()
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Stores the second text's angle and rebuilds it through makeText2.
    ''' </summary>
    Private Sub nudAngle2_ValueChanged(sender As Object, e As EventArgs) Handles nudAngle2.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        selTextAngle2 = nudAngle2.Value
        makeText2()
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Mirror of nudLetterSpacing_ValueChanged, writing to slots 5 and 6. For curved text, only
    ''' LetterSpacePercentageCurved2 is updated.
    ''' </summary>
    Private Sub nudLetterSpacing2_ValueChanged(sender As Object, e As EventArgs) Handles nudLetterSpacing2.ValueChanged

        If FormIsLoaded = False Then Exit Sub

        Select Case selTextPath2
            Case 1 'straight - SHAPE
                LetterSpacePercentage2 = nudLetterSpacing2.Value
                getStraightText2()
                originalLogo5 = oBitmap
                scaleImage(originalLogo5, 5)
            Case 2 'angled - SHAPE
                LetterSpacePercentage2 = nudLetterSpacing2.Value
                getAngledText2()
                originalLogo6 = oBitmap
                scaleImage(originalLogo6, 6)
            Case 3 'curved - SHAPE
                LetterSpacePercentageCurved2 = nudLetterSpacing2.Value
        End Select
        LogoStyle()

    End Sub

End Class
