Imports System.Drawing.Drawing2D

''' <summary>
''' The module draws but never chooses a template, so a caller picks which of NewLogoPaint1 to
''' NewLogoPaint22 to run. Besides the fields declared here, the templates read c1, c2, c3, c6 and
''' c7, curLogo to curLogo7 with their logoLocation points, selTextPath, selTextPath2, selFont,
''' selFont2, their styles and the two ElipticalTextHeight values, all at call time.
''' </summary>
Module LogoTemplatesMod

    ''' <summary>
    ''' Shared canvas for NewLogoPaint1 to NewLogoPaint22. Each template clears it to transparent
    ''' and redraws every layer, so it only ever holds the template painted last and nothing carries
    ''' over from one call to the next.
    ''' </summary>
    Public bmp As New Bitmap(150, 150)
    ''' <summary>
    ''' Second 150 by 150 canvas. In this module only NewLogoPaint draws into it, so repainting a
    ''' template on bmp leaves whatever NewLogoPaint last put here untouched.
    ''' </summary>
    Public bmp2 As New Bitmap(150, 150)

    ''' <summary>
    ''' Each resource image is read into its field once, when the module is first used, and every
    ''' later paint draws that same Image object. Disposing any of these fields would break every
    ''' later paint that draws it.
    ''' </summary>
    Public TransparentBackground As Image = My.Resources.TransparentBackground
    ''' <summary>
    ''' Final overlay for the circle templates NewLogoPaint1, NewLogoPaint3 and NewLogoPaint21,
    ''' always stretched over the whole 150 by 150 canvas.
    ''' </summary>
    Public SimpleGloss As Image = My.Resources.SimpleGloss
    ''' <summary>
    ''' Final overlay for the square templates NewLogoPaint5 and NewLogoPaint7.
    ''' </summary>
    Public SimpleGlossSquare As Image = My.Resources.SimpleGlossSquare
    ''' <summary>
    ''' Final overlay for the rounded-corner templates NewLogoPaint9 and NewLogoPaint11.
    ''' </summary>
    Public SimpleGlossRndCnr As Image = My.Resources.SimpleGlossRndCnr
    ''' <summary>
    ''' Final overlay for the five-point plate templates NewLogoPaint13 and NewLogoPaint15.
    ''' </summary>
    Public SimpleGlossHP As Image = My.Resources.SimpleGlossHP
    ''' <summary>
    ''' Final overlay for the metallic templates NewLogoPaint17 and NewLogoPaint19.
    ''' </summary>
    Public SimpleGlossMetallic As Image = My.Resources.SimpleGlossMetallic
    ''' <summary>
    ''' NewLogoPaint2 uses Glossy1 when Use3rdColor is False and Glossy2 when it is True;
    ''' NewLogoPaint4 uses Glossy2 whatever Use3rdColor says.
    ''' </summary>
    Public Glossy1 As Image = My.Resources.Glossy1
    ''' <summary>
    ''' Glossy1a and Glossy2a form the same kind of pair for NewLogoPaint22, chosen by Use3rdColor.
    ''' </summary>
    Public Glossy1a As Image = My.Resources.Glossy1a
    Public Glossy2 As Image = My.Resources.Glossy2
    Public Glossy2a As Image = My.Resources.Glossy2a
    ''' <summary>
    ''' NewLogoPaint6 picks GlossySquare1 or GlossySquare2 by Use3rdColor, and NewLogoPaint8 always
    ''' draws GlossySquare2.
    ''' </summary>
    Public GlossySquare1 As Image = My.Resources.GlossySquare1
    Public GlossySquare2 As Image = My.Resources.GlossySquare2
    ''' <summary>
    ''' NewLogoPaint10 picks GlossyRndCnr1 or GlossyRndCnr2 by Use3rdColor, and NewLogoPaint12
    ''' always draws GlossyRndCnr2.
    ''' </summary>
    Public GlossyRndCnr1 As Image = My.Resources.GlossyRndCnr1
    Public GlossyRndCnr2 As Image = My.Resources.GlossyRndCnr2
    ''' <summary>
    ''' NewLogoPaint14 draws GlossyHP1 at one of two sizes depending on Use3rdColor; NewLogoPaint16
    ''' draws GlossyHP2 shifted one pixel to the right.
    ''' </summary>
    Public GlossyHP1 As Image = My.Resources.GlossyHP1
    Public GlossyHP2 As Image = My.Resources.GlossyHP2
    ''' <summary>
    ''' NewLogoPaint18 draws GlossyMetallic1 at one of two sizes depending on Use3rdColor;
    ''' NewLogoPaint20 draws GlossyMetallic2 at full size.
    ''' </summary>
    Public GlossyMetallic1 As Image = My.Resources.GlossyMetallic1
    Public GlossyMetallic2 As Image = My.Resources.GlossyMetallic2
    ''' <summary>
    ''' The three metallic images are the base layer of NewLogoPaint17 to NewLogoPaint20, drawn in
    ''' the order Metallic3, Metallic2, Metallic1, so Metallic1 ends up on top of the other two.
    ''' </summary>
    Public Metallic1 As Image = My.Resources.Metallic1
    Public Metallic2 As Image = My.Resources.Metallic2
    Public Metallic3 As Image = My.Resources.Metallic3
    ''' <summary>
    ''' Every template draws grid as its very last layer when Main.chkShowGrid is ticked, so it
    ''' shows over the gloss.
    ''' </summary>
    Public grid As Image = My.Resources.grid
    ''' <summary>
    ''' Used only by NewLogoPaint21 and NewLogoPaint22 when Main.chkBaseballOnCircle2 is ticked:
    ''' Baseball_95x95 with Use3rdColor, drawn at 94 by 94, and Baseball_99x99 without it, drawn at
    ''' 99 by 99.
    ''' </summary>
    Public Baseball_95x95 As Image = My.Resources.Baseball_95x95
    Public Baseball_99x99 As Image = My.Resources.Baseball_99x99

    ''' <summary>
    ''' Checked by every template before drawing curLogo; fromImage and fromFont are independent, so
    ''' both True draws the picture and the text, and both False leaves only the bands and gloss.
    ''' </summary>
    Public fromImage As Boolean = True
    ''' <summary>
    ''' Gates both text passes in every template; with the default False no text is drawn even when
    ''' the Main text boxes hold text.
    ''' </summary>
    Public fromFont As Boolean = False

    ''' <summary>
    ''' Curved top text draws this field, but whether any top text is drawn depends on
    ''' Main.txtText1.Text being non-empty, not on this value.
    ''' </summary>
    Public Text1 As String = "CALNOREN"
    ''' <summary>
    ''' Curved bottom text draws this field, while the guard that lets it be drawn tests
    ''' Main.txtText2.Text.
    ''' </summary>
    Public Text2 As String = "PICKOFF"

    ''' <summary>
    ''' Compared against "None" by every template; any other value is handed to the HatchBrush
    ''' constructor where a HatchStyle is expected, so it relies on Visual Basic's implicit
    ''' conversion and must convert to a valid hatch style.
    ''' </summary>
    Public selPattern As String
    ''' <summary>
    ''' Switches the middle band from BrushColor2 to BrushColor3 in every template, and in several
    ''' templates also picks a different gloss image or gloss placement.
    ''' </summary>
    Public Use3rdColor As Boolean = False
    
    Public LetterSpacePercentage As Integer = 100
    Public LetterSpacePercentage2 As Integer = 100
    Public LetterSpacePercentageCurved1 As Integer = 9
    Public LetterSpacePercentageCurved2 As Integer = 10

    ''' <summary>
    ''' Reassigned at the start of every template and disposed at its end, so after a template
    ''' returns these fields still point at freed brushes until the next template replaces them.
    ''' </summary>
    Public BrushColor1 As Brush
    Public BrushColor2 As Brush
    Public BrushColor3 As Brush

    ''' <summary>
    ''' Builds bmp2 from two layers only, a background image and the saved logo, with no bands,
    ''' brushes, text or grid.
    ''' </summary>
    Public Sub NewLogoPaint()

        ' The Graphics wraps bmp2 itself, so every draw below changes the shared bitmap in place.
        Dim preG As Graphics = Graphics.FromImage(bmp2)
        ' Clearing first removes whatever an earlier call left, so two saved logos can never pile
        ' up in bmp2.
        preG.Clear(Color.Transparent)
        '   Set smoothing mode for graphics
        '   with transparent background.

        preG.SmoothingMode = SmoothingMode.AntiAlias

        ' High-quality bicubic resampling matters for the next draw, which stretches
        ' TransparentBackground to 150 by 150 whatever the resource's own size is.
        preG.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Drawn first so the saved logo on the next step lands on top of it.
        preG.DrawImage(TransparentBackground, 0, 0, 150, 150)

        ' The Point overload gives no target size, so the logo is not stretched to the canvas; any
        ' part of it that lies beyond 150 by 150 from logoLocationSave is cut off at the bitmap
        ' edge.
        preG.DrawImage(ResizeModule.curLogoSave, ResizeModule.logoLocationSave)

        ' Disposing the Graphics ends drawing on bmp2; the bitmap itself stays alive in its field.
        preG.Dispose()

    End Sub

    ''' <summary>
    ''' Circle template: three nested discs, then the text and picture layers, then SimpleGloss.
    ''' NewLogoPaint2 draws the same layers and differs only in its gloss step.
    ''' </summary>
    Public Sub NewLogoPaint1()

        ' Every template draws into the same shared bmp, so running a second template replaces the
        ' first one's picture completely.
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Clearing to transparent keeps the corners outside the circle see-through, since none of
        ' the band fills reach past the 147-pixel disc.
        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.
        ' Each brush is built from R, G and B only, so any alpha in c2, c1 or c6 is dropped and
        ' every band is fully opaque and hides the band under it. Note the crossing: BrushColor1
        ' takes c2 and BrushColor2 takes c1. The outer rim is therefore c2 and the centre c1.
        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        ' BrushColor3 is created and disposed on every call, but only the Use3rdColor branch below
        ' paints with it.
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        ' This hint matters only for text drawn through g, such as whatever DrawCurvedTextTop and
        ' DrawCurvedTextBottom render with it; the curLogo text images are already pictures.
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        ' Antialiased fills blend each disc's edge with the one beneath over about a pixel, so the
        ' 5-pixel and 4-pixel rings below get soft borders instead of stair steps.
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' Only draws that resample an image are affected, such as the gloss and grid images
        ' stretched to the full 150 by 150.
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer disc with its box at 1,1 and size 147 spans pixels 1 to 148 of the 150-pixel
        ' canvas, leaving a thin transparent margin all round.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)

        ' The middle disc starts at 6 with size 137, spanning 6 to 143, so the outer disc shows as
        ' a 5-pixel rim around it.
        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 6, 6, 137, 137)
        Else
            g.FillEllipse(BrushColor2, 6, 6, 137, 137)
        End If

        ' Every value except "None" takes the hatch branch; with "None" the centre is filled flat
        ' with BrushColor2.
        If selPattern <> "None" Then

            ' Hatch lines are c2 at alpha 32 of 255, about 12.5 percent opacity, over an opaque c1
            ' background, so the pattern shows as a faint tint of the rim colour across the
            ' centre.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' Centre disc at 10 with size 129 spans 10 to 139, 4 pixels inside the middle disc, so
            ' a 4-pixel ring of the middle colour stays visible.
            g.FillEllipse(br, 10, 10, 129, 129)
            ' The hatch brush is made per call and released right after its single fill.
            br.Dispose()

        Else

            ' With no pattern the centre is plain c1; if Use3rdColor is also False the middle disc
            ' is c1 too, so the 4-pixel ring merges into the centre and only the 5-pixel rim
            ' stands out.
            g.FillEllipse(BrushColor2, 10, 10, 129, 129)

        End If


        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            ' The guard reads the text box, not Text1, so an empty box suppresses the top text on
            ' every path even if Text1 still holds characters.
            If Main.txtText1.Text <> "" Then
                ' Path 1 and 2 draw prepared text images and path 3 draws curved text on the spot;
                ' any other value matches no Case and draws nothing.
                Select Case selTextPath

                    Case 1
                        ' No target size is given, so both where and how big the top text appears
                        ' come only from curLogo2 and logoLocation2.
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 120 with ElipticalTextHeightTop at 14
                        ' gives a circle diameter of 106, and nudRadians1 at 90 gives pi times 90
                        ' over 180, about 1.5708, so that control is read as degrees and
                        ' converted. The font size is the same ElipticalTextHeightTop, so raising
                        ' it both enlarges the letters and shrinks the circle they follow.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        ' Brush and font are both created afresh for each text draw, so both are
                        ' released as soon as the call that uses them returns.
                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            ' The bottom line has its own guard, so either line can be drawn without the other.
            If Main.txtText2.Text <> "" Then
                ' Path numbers mirror selTextPath: 1 and 2 draw curLogo5 and curLogo6, 3 draws
                ' curved text, and anything else draws nothing.
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' Unlike the top text, the diameter is nudDiameter2 as it stands, with no
                        ' text height taken off: a value of 120 stays 120, whereas 120 for the top
                        ' text with a 14-point height becomes 106. Colour comes from c7 and the
                        ' font from selFont2, selFontStyle2 and ElipticalTextHeightBottom.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture sits between the two text passes: with chkTextOnTop cleared the text
            ' drawn above ends up beneath it, and with chkTextOnTop ticked the text drawn below
            ' ends up over it.
            g.DrawImage(curLogo, logoLocation)

        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            ' This block repeats the text block above; only its place after the picture differs,
            ' so a change to one has to be copied to the other for both stacking orders to show
            ' the same text.
            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Gloss goes on after the text and picture so its highlight covers them as well; only the
        ' grid comes later.
        g.DrawImage(SimpleGloss, 0, 0, 150, 150)

        ' The grid is the last layer so it stays visible over the gloss when the check box is
        ' ticked.
        If Main.chkShowGrid.Checked Then
            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Releasing the three brushes here is why the BrushColor fields must not be used once the
        ' template has returned.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        ' Disposing g ends drawing; the finished picture stays in bmp for whoever reads it next.
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same discs, hatch and text order as NewLogoPaint1; only the final gloss image differs,
    ''' chosen by Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint2()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        ' Brush set-up is identical to NewLogoPaint1's, and these brushes are disposed at the end
        ' of this call too.
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer disc 1 to 148, middle disc 6 to 143 and centre 10 to 139 give the same 5-pixel rim
        ' and 4-pixel ring as NewLogoPaint1.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)

        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 6, 6, 137, 137)
        Else
            g.FillEllipse(BrushColor2, 6, 6, 137, 137)
        End If


        If selPattern <> "None" Then

            ' Hatching touches only the centre disc; the rim and middle ring keep their solid
            ' colours whatever pattern is chosen.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillEllipse(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            g.FillEllipse(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 100 and ElipticalTextHeightTop at 12
                        ' give a diameter of 88, and nudRadians1 at 45 gives about 0.7854 radians
                        ' around the centre (75, 75), the middle of the canvas.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' Worked example: nudDiameter2 at 110 is passed on unchanged as 110, and
                        ' nudRadians2 at 270 gives about 4.7124 radians.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' As in every template, curLogo is drawn at logoLocation without a target size,
            ' between the two text passes.
            g.DrawImage(curLogo, logoLocation)

        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Use3rdColor picks Glossy2, which NewLogoPaint4 always uses, and otherwise Glossy1; both
        ' are stretched over the full canvas.
        If Use3rdColor Then
            g.DrawImage(Glossy2, 0, 0, 150, 150)

        Else
            g.DrawImage(Glossy1, 0, 0, 150, 150)
        End If

        If Main.chkShowGrid.Checked Then
            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' The brushes are released here even though BrushColor3 painted nothing when Use3rdColor
        ' was False, because all three were created at the top.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Circle template with four bands: rim, a middle ring that can take the third colour, a second
    ''' rim ring, and the centre, finished with SimpleGloss. NewLogoPaint4 draws the same bands with
    ''' Glossy2 instead.
    ''' </summary>
    Public Sub NewLogoPaint3()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        ' Same brush set-up as the other templates; BrushColor1 is used twice below, for the outer
        ' disc and for the inner rim ring.
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer disc 1 to 148, the same extent as NewLogoPaint1.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)

        ' The middle disc at 4 with size 141 spans 4 to 145, so every ring in this template is 3
        ' pixels wide instead of NewLogoPaint1's 5 and 4.
        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 4, 4, 141, 141)
        Else
            g.FillEllipse(BrushColor2, 4, 4, 141, 141)
        End If

        ' A second BrushColor1 disc from 7 to 142 brings the rim colour back inside the middle
        ' ring, giving rim, middle, rim and centre at 3 pixels each from the outside in: 1 to 4, 4
        ' to 7, 7 to 10.
        g.FillEllipse(BrushColor1, 7, 7, 135, 135)


        If selPattern <> "None" Then

            ' The hatch's c1 background matches the flat fill used when there is no pattern, so
            ' choosing a pattern only adds the faint c2 lines on top of the same base colour.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillEllipse(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            ' The centre spans 10 to 139, exactly as in NewLogoPaint1, so text and picture have
            ' the same room in both templates despite the extra ring.
            g.FillEllipse(BrushColor2, 10, 10, 129, 129)

        End If


        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 130 with ElipticalTextHeightTop at 16
                        ' gives 114, and nudRadians1 at 180 gives about 3.1416 radians.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' The bottom curve keeps the full nudDiameter2, so for equal control
                        ' values it runs on a wider circle than the top curve by exactly
                        ' ElipticalTextHeightTop.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' Because the picture is drawn after the first text pass, an opaque curLogo hides any
            ' text under it when chkTextOnTop is cleared.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' SimpleGloss is shared with NewLogoPaint1 and NewLogoPaint21, so changing that resource
        ' changes all three circle templates.
        g.DrawImage(SimpleGloss, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then
            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Disposal order does not matter here; nothing draws after this point.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same four bands as NewLogoPaint3, but the finish is always Glossy2, whatever Use3rdColor
    ''' says.
    ''' </summary>
    Public Sub NewLogoPaint4()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer disc 1 to 148 in the rim colour.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)

        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 4, 4, 141, 141)
        Else
            g.FillEllipse(BrushColor2, 4, 4, 141, 141)
        End If

        ' Inner rim ring from 7 to 142 in BrushColor1, leaving a 3-pixel middle ring between 4 and
        ' 7.
        g.FillEllipse(BrushColor1, 7, 7, 135, 135)

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The hatched centre spans 10 to 139 and sits on top of the inner rim disc, so only 3
            ' pixels of that disc show.
            g.FillEllipse(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            g.FillEllipse(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudRadians1 at 30 gives about 0.5236 radians;
                        ' nudDiameter1 at 90 with a 10-point ElipticalTextHeightTop gives a circle
                        ' diameter of 80.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' nudRadians2 at 120 gives about 2.0944 radians; nudDiameter2 is passed
                        ' unchanged.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the centre fill, so a transparent area in curLogo shows
            ' the centre colour or hatch through it.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   Add the glossy drawing
        g.DrawImage(Glossy2, 0, 0, 150, 150)

        ' Unlike NewLogoPaint2, the gloss here does not follow Use3rdColor, so the grid is drawn
        ' over Glossy2 in both cases.
        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' All three brushes are released, including BrushColor3, which painted only when
        ' Use3rdColor was True.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Square template: NewLogoPaint1's band layout drawn with FillRectangle, and curved text taken
    ''' from the prepared images curLogo4 and curLogo7 instead of DrawCurvedTextTop and
    ''' DrawCurvedTextBottom calls.
    ''' </summary>
    Public Sub NewLogoPaint5()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Squares at the same coordinates as NewLogoPaint1's discs: outer 1 to 148, middle 6 to
        ' 143, centre 10 to 139, giving a 5-pixel border and a 4-pixel inner frame.
        g.FillRectangle(BrushColor1, 1, 1, 147, 147)

        ' Use3rdColor only changes the middle square's colour; the centre below is drawn in c1 or
        ' hatched either way.
        If Use3rdColor Then
            g.FillRectangle(BrushColor3, 6, 6, 137, 137)
        Else
            g.FillRectangle(BrushColor2, 6, 6, 137, 137)
        End If

        If selPattern <> "None" Then

            ' Same hatch colours as the circle templates, c2 lines at alpha 32 over opaque c1,
            ' here filling the 129 by 129 centre square.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillRectangle(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            ' Without a pattern, and with Use3rdColor False, the middle and centre squares are
            ' both c1, so only the 5-pixel border shows as a separate colour.
            g.FillRectangle(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                ' Paths 1 and 2 behave as in the circle templates; path 3 differs and is drawn
                ' from an image.
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 here draws curLogo4 at logoLocation4, so curved top text appears only
                    ' if that image was prepared beforehand; nudDiameter1, nudRadians1 and c3 are
                    ' not read by this template.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Likewise curLogo7 at logoLocation7 stands in for the curved bottom text, and
                    ' nudDiameter2, nudRadians2 and c7 play no part here.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed at logoLocation with no clipping to the centre square, so a
            ' large curLogo can spill over the border.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' SimpleGlossSquare is shared with NewLogoPaint7 and is stretched over the full canvas.
        g.DrawImage(SimpleGlossSquare, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then
            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' The three brushes end here; this template drew with BrushColor1 once, BrushColor2 up to
        ' twice and BrushColor3 at most once.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same squares, hatch and image-based text as NewLogoPaint5, finished with GlossySquare1 or
    ''' GlossySquare2 according to Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint6()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer square 1 to 148, then the middle 6 to 143 and the centre 10 to 139, as in
        ' NewLogoPaint5.
        g.FillRectangle(BrushColor1, 1, 1, 147, 147)

        If Use3rdColor Then
            g.FillRectangle(BrushColor3, 6, 6, 137, 137)
        Else
            g.FillRectangle(BrushColor2, 6, 6, 137, 137)
        End If

        If selPattern <> "None" Then

            ' The hatch's opaque c1 background hides the middle square under the centre, so only
            ' its 4-pixel frame stays visible.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillRectangle(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            g.FillRectangle(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Curved top text in this template is the prepared curLogo4 image;
                    ' nudDiameter1 and nudRadians1 have no effect here.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Curved bottom text likewise comes from curLogo7 at logoLocation7.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is drawn between the two text passes, so Main.chkTextOnTop decides
            ' whether the text images sit under or over it.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' With Use3rdColor the gloss is GlossySquare2, the image NewLogoPaint8 always uses;
        ' otherwise GlossySquare1.
        If Use3rdColor Then
            g.DrawImage(GlossySquare2, 0, 0, 150, 150)

        Else
            g.DrawImage(GlossySquare1, 0, 0, 150, 150)
        End If


        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released in the same order as in every template.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Square template with four bands, the square counterpart of NewLogoPaint3, finished with
    ''' SimpleGlossSquare.
    ''' </summary>
    Public Sub NewLogoPaint7()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.


        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer square 1 to 148.
        g.FillRectangle(BrushColor1, 1, 1, 147, 147)

        ' Middle square 4 to 145, 3 pixels inside the outer one.
        If Use3rdColor Then
            g.FillRectangle(BrushColor3, 4, 4, 141, 141)
        Else
            g.FillRectangle(BrushColor2, 4, 4, 141, 141)
        End If


        ' Inner border square 7 to 142 in BrushColor1, reopening the outer colour as a 3-pixel
        ' frame inside the middle one.
        g.FillRectangle(BrushColor1, 7, 7, 135, 135)

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The hatched centre 10 to 139 leaves 3 pixels of the inner border square showing on
            ' every side.
            g.FillRectangle(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            g.FillRectangle(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 again draws the prepared curLogo4 image rather than computing a
                    ' curve.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' And the bottom curve is the prepared curLogo7 image.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' A curLogo with transparent areas lets the centre fill and any text drawn before it
            ' show through.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' Same gloss as NewLogoPaint5, so the two square templates differ only in their band
        ' count.
        g.DrawImage(SimpleGlossSquare, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same four square bands as NewLogoPaint7, finished with GlossySquare2 whatever Use3rdColor
    ''' says.
    ''' </summary>
    Public Sub NewLogoPaint8()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' Outer square 1 to 148; the middle 4 to 145 and the inner border 7 to 142 follow, each 3
        ' pixels in.
        g.FillRectangle(BrushColor1, 1, 1, 147, 147)

        If Use3rdColor Then
            g.FillRectangle(BrushColor3, 4, 4, 141, 141)
        Else
            g.FillRectangle(BrushColor2, 4, 4, 141, 141)
        End If


        ' This second BrushColor1 square turns the middle colour into a 3-pixel frame between the
        ' outer and inner borders.
        g.FillRectangle(BrushColor1, 7, 7, 135, 135)

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' Centre hatch from 10 to 139, as in NewLogoPaint7.
            g.FillRectangle(br, 10, 10, 129, 129)
            br.Dispose()

        Else

            g.FillRectangle(BrushColor2, 10, 10, 129, 129)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' The prepared curLogo4 image stands in for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' The prepared curLogo7 image stands in for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the centre fill and before the text-on-top pass.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' GlossySquare2 is drawn in both Use3rdColor cases, unlike NewLogoPaint6, which switches
        ' to GlossySquare1 when the flag is False.
        g.DrawImage(GlossySquare2, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Rounded-square template with three bands built from RoundedRec paths, finished with
    ''' SimpleGlossRndCnr; curved text comes from curLogo4 and curLogo7.
    ''' </summary>
    Public Sub NewLogoPaint9()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        ' Same brush set-up as the other templates; the shapes below are filled paths rather than
        ' ellipses or rectangles.
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' RoundedRec adds 10 to the size it is given, so RoundedRec(1, 1, 135, 135) spans 1 to 146
        ' each way, not 1 to 136.
        g.FillPath(BrushColor1, RoundedRec(1, 1, 135, 135))

        If Use3rdColor Then
            ' RoundedRec(6, 6, 125, 125) spans 6 to 141, leaving a 5-pixel rim of the outer shape
            ' on all four sides.
            g.FillPath(BrushColor3, RoundedRec(6, 6, 125, 125))
        Else
            g.FillPath(BrushColor2, RoundedRec(6, 6, 125, 125))
        End If

        If selPattern <> "None" Then

            ' Same faint c2-over-c1 hatch as the circle and square templates, filled into the
            ' rounded centre.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' RoundedRec(10, 10, 117, 117) spans 10 to 137, 4 pixels inside the middle shape on
            ' every side.
            g.FillPath(br, RoundedRec(10, 10, 117, 117))
            br.Dispose()

        Else

            ' Without a pattern the centre is flat c1 within the same 10 to 137 outline.
            g.FillPath(BrushColor2, RoundedRec(10, 10, 117, 117))

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 draws the prepared curLogo4 image; this template does not compute a
                    ' curve.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Path 3 for the bottom line likewise draws the prepared curLogo7 image at
                    ' logoLocation7.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture keeps its own size and position at logoLocation and is not fitted into
            ' the rounded outline.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' SimpleGlossRndCnr is shared with NewLogoPaint11.
        g.DrawImage(SimpleGlossRndCnr, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same rounded bands as NewLogoPaint9, finished with GlossyRndCnr1 or GlossyRndCnr2 according
    ''' to Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint10()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer path 1 to 146, middle 6 to 141 and centre 10 to 137, through RoundedRec's extra 10
        ' pixels, as in NewLogoPaint9.
        g.FillPath(BrushColor1, RoundedRec(1, 1, 135, 135))

        If Use3rdColor Then
            g.FillPath(BrushColor3, RoundedRec(6, 6, 125, 125))
        Else
            g.FillPath(BrushColor2, RoundedRec(6, 6, 125, 125))
        End If

        If selPattern <> "None" Then

            ' The hatch background is opaque c1, so the middle shape shows only in the 4-pixel
            ' band around the centre.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillPath(br, RoundedRec(10, 10, 117, 117))
            br.Dispose()

        Else

            g.FillPath(BrushColor2, RoundedRec(10, 10, 117, 117))

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture lies between the two text passes, as in every template.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' Use3rdColor picks GlossyRndCnr2, which NewLogoPaint12 always uses, and otherwise
        ' GlossyRndCnr1.
        If Use3rdColor Then
            g.DrawImage(GlossyRndCnr2, 0, 0, 150, 150)

        Else
            g.DrawImage(GlossyRndCnr1, 0, 0, 150, 150)
        End If

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Rounded-square template with four bands, the rounded counterpart of NewLogoPaint3 and
    ''' NewLogoPaint7, finished with SimpleGlossRndCnr.
    ''' </summary>
    Public Sub NewLogoPaint11()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' RoundedRec(1, 1, 137, 137) spans 1 to 148, the same extent as the circle and square
        ' templates, unlike NewLogoPaint9's 1 to 146.
        g.FillPath(BrushColor1, RoundedRec(1, 1, 137, 137))

        If Use3rdColor Then
            ' RoundedRec(4, 4, 131, 131) spans 4 to 145, 3 pixels inside the outer shape.
            g.FillPath(BrushColor3, RoundedRec(4, 4, 131, 131))
        Else
            g.FillPath(BrushColor2, RoundedRec(4, 4, 131, 131))
        End If

        ' RoundedRec(7, 7, 125, 125) spans 7 to 142 and brings the outer colour back as a 3-pixel
        ' inner border.
        g.FillPath(BrushColor1, RoundedRec(7, 7, 125, 125))

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' RoundedRec(10, 10, 119, 119) spans 10 to 139, the same centre extent as
            ' NewLogoPaint3 and NewLogoPaint7.
            g.FillPath(br, RoundedRec(10, 10, 119, 119))
            br.Dispose()

        Else

            g.FillPath(BrushColor2, RoundedRec(10, 10, 119, 119))

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Curved top text comes from the prepared curLogo4 image.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Curved bottom text comes from the prepared curLogo7 image.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the centre fill and before the text-on-top pass.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' Same gloss as NewLogoPaint9, so the two rounded templates differ in band count and outer
        ' size.
        g.DrawImage(SimpleGlossRndCnr, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same four rounded bands as NewLogoPaint11, finished with GlossyRndCnr2 whatever Use3rdColor
    ''' says.
    ''' </summary>
    Public Sub NewLogoPaint12()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer 1 to 148, middle 4 to 145, inner border 7 to 142 and centre 10 to 139, all built
        ' through RoundedRec's extra 10 pixels.
        g.FillPath(BrushColor1, RoundedRec(1, 1, 137, 137))

        If Use3rdColor Then
            g.FillPath(BrushColor3, RoundedRec(4, 4, 131, 131))
        Else
            g.FillPath(BrushColor2, RoundedRec(4, 4, 131, 131))
        End If

        g.FillPath(BrushColor1, RoundedRec(7, 7, 125, 125))

        If selPattern <> "None" Then

            ' Hatch lines are the rim colour at alpha 32, so a pattern only lightly tints the c1
            ' centre.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillPath(br, RoundedRec(10, 10, 119, 119))
            br.Dispose()

        Else

            g.FillPath(BrushColor2, RoundedRec(10, 10, 119, 119))

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed without clipping to the rounded centre.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' GlossyRndCnr2 in both Use3rdColor cases, unlike NewLogoPaint10, which switches images.
        g.DrawImage(GlossyRndCnr2, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Five-point plate template: a flat-topped shape narrowing to a point at the bottom, in three
    ''' bands, finished with SimpleGlossHP; curved text comes from curLogo4 and curLogo7.
    ''' </summary>
    Public Sub NewLogoPaint13()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' Bicubic resampling applies to the gloss and grid, which are stretched over the full
        ' canvas after the plate is drawn.
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        '   The outer rim is this one
        Dim outerRimPath() As Point = {New Point(1, 1), New Point(148, 1), New Point(148, 78), New Point(75, 148), New Point(1, 78)}

        ' The outline has a flat top from x 1 to 148, straight sides down to y 78, and two slanted
        ' edges meeting at (75, 148), so the top half is square and the bottom comes to a point.
        g.FillPolygon(BrushColor1, outerRimPath)

        ' The middle outline sits 3 pixels in along the top and sides (4 to 145), with its sides
        ' ending at y 76 and its tip at (75, 144), 4 pixels above the outer tip.
        Dim middleRimPath() As Point = {New Point(4, 4), New Point(145, 4), New Point(145, 76), New Point(75, 144), New Point(4, 76)}

        If Use3rdColor Then
            g.FillPolygon(BrushColor3, middleRimPath)
        Else
            g.FillPolygon(BrushColor2, middleRimPath)
        End If

        ' The innermost outline spans 7 to 142 across, with sides ending at y 74 and its tip at
        ' (75, 140); the inset differs from edge to edge because each corner is set by hand.
        Dim trimsPath() As Point = {New Point(7, 7), New Point(142, 7), New Point(142, 74), New Point(75, 140), New Point(7, 74)}

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The hatch fills the innermost outline only, so the outer and middle bands stay
            ' solid.
            g.FillPolygon(br, trimsPath)
            br.Dispose()

        Else
            ' Without a pattern the innermost outline is flat c1, which merges with the middle
            ' band when Use3rdColor is False.
            g.FillPolygon(BrushColor2, trimsPath)
        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the plate bands, so its transparent areas show the plate
            ' beneath.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' SimpleGlossHP is shared with NewLogoPaint15.
        g.DrawImage(SimpleGlossHP, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        ' Disposing g finishes the drawing; the five-point arrays are local and need no clean-up.
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same three plate bands as NewLogoPaint13, finished with GlossyHP1, whose size depends on
    ''' Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint14()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        '   The outer rim is this one
        Dim outerRimPath() As Point = {New Point(1, 1), New Point(148, 1), New Point(148, 78), New Point(75, 148), New Point(1, 78)}

        ' The outer outline runs from 1 to 148 across, its sides end at y 78 and its tip is at
        ' (75, 148), as in NewLogoPaint13.
        g.FillPolygon(BrushColor1, outerRimPath)

        ' Middle outline: 4 to 145 across, sides to y 76, tip at (75, 144).
        Dim middleRimPath() As Point = {New Point(4, 4), New Point(145, 4), New Point(145, 76), New Point(75, 144), New Point(4, 76)}

        If Use3rdColor Then
            g.FillPolygon(BrushColor3, middleRimPath)
        Else
            g.FillPolygon(BrushColor2, middleRimPath)
        End If

        ' Innermost outline: 7 to 142 across, sides to y 74, tip at (75, 140).
        Dim trimsPath() As Point = {New Point(7, 7), New Point(142, 7), New Point(142, 74), New Point(75, 140), New Point(7, 74)}

        If selPattern <> "None" Then

            ' Same faint rim-colour hatch over opaque c1 as the other plate templates.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillPolygon(br, trimsPath)
            br.Dispose()

        Else
            g.FillPolygon(BrushColor2, trimsPath)
        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed between the two text passes.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' The gloss image is the same in both cases; only its placement changes.
        If Use3rdColor Then

            ' With Use3rdColor the gloss is shrunk to 145 by 145 and moved to (4, 4), covering 4
            ' to 149 instead of the full 0 to 150.
            g.DrawImage(GlossyHP1, 4, 4, 145, 145)

        Else

            ' Without Use3rdColor the gloss covers the whole canvas.
            g.DrawImage(GlossyHP1, 0, 0, 150, 150)
        End If

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Five-point plate with four bands: rim, middle, inner rim and centre, finished with
    ''' SimpleGlossHP.
    ''' </summary>
    Public Sub NewLogoPaint15()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        '   The outer rim is this one
        Dim outerRimPath() As Point = {New Point(1, 1), New Point(148, 1), New Point(148, 78), New Point(75, 148), New Point(1, 78)}

        ' The outer outline is the same as in NewLogoPaint13: 1 to 148 across, sides to y 78, tip
        ' at (75, 148).
        g.FillPolygon(BrushColor1, outerRimPath)

        ' This middle outline reaches slightly lower than in NewLogoPaint13, with sides to y 77
        ' and its tip at (75, 145), 3 pixels above the outer tip.
        Dim middleRimPath() As Point = {New Point(4, 4), New Point(145, 4), New Point(145, 77), New Point(75, 145), New Point(4, 77)}

        If Use3rdColor Then
            g.FillPolygon(BrushColor3, middleRimPath)
        Else
            g.FillPolygon(BrushColor2, middleRimPath)
        End If

        ' The inner rim outline spans 7 to 142, sides to y 76, tip at (75, 141), and is filled in
        ' the outer colour to make a 3-pixel frame.
        Dim midRimPath() As Point = {New Point(7, 7), New Point(142, 7), New Point(142, 76), New Point(75, 141), New Point(7, 76)}

        g.FillPolygon(BrushColor1, midRimPath)

        ' The centre outline spans 10 to 139, sides to y 75, tip at (75, 138), 3 pixels inside the
        ' inner rim at the top and sides.
        Dim trimsPath() As Point = {New Point(10, 10), New Point(139, 10), New Point(139, 75), New Point(75, 138), New Point(10, 75)}

        If selPattern <> "None" Then

            ' The hatch fills only the centre outline, so the inner rim frame stays solid around
            ' it.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillPolygon(br, trimsPath)
            br.Dispose()

        Else

            g.FillPolygon(BrushColor2, trimsPath)
        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after all four bands.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' Same gloss as NewLogoPaint13.
        g.DrawImage(SimpleGlossHP, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Draws the same four plate bands as NewLogoPaint15, finished with GlossyHP2 shifted one pixel
    ''' to the right.
    ''' </summary>
    Public Sub NewLogoPaint16()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        '   The outer rim is this one
        Dim outerRimPath() As Point = {New Point(1, 1), New Point(148, 1), New Point(148, 78), New Point(75, 148), New Point(1, 78)}

        ' Outer outline 1 to 148 across, sides to y 78, tip at (75, 148).
        g.FillPolygon(BrushColor1, outerRimPath)

        ' Middle outline 4 to 145 across, sides to y 77, tip at (75, 145).
        Dim middleRimPath() As Point = {New Point(4, 4), New Point(145, 4), New Point(145, 77), New Point(75, 145), New Point(4, 77)}

        If Use3rdColor Then
            g.FillPolygon(BrushColor3, middleRimPath)
        Else
            g.FillPolygon(BrushColor2, middleRimPath)
        End If

        Dim midRimPath() As Point = {New Point(7, 7), New Point(142, 7), New Point(142, 76), New Point(75, 141), New Point(7, 76)}

        ' The inner rim outline 7 to 142, tip at (75, 141), in the outer colour.
        g.FillPolygon(BrushColor1, midRimPath)

        ' The centre outline spans 10 to 139, sides to y 75, tip at (75, 138), and is filled by
        ' the pattern step below.
        Dim trimsPath() As Point = {New Point(10, 10), New Point(139, 10), New Point(139, 75), New Point(75, 138), New Point(10, 75)}

        g.FillPolygon(BrushColor1, midRimPath)

        If selPattern <> "None" Then

            ' The hatch again uses the rim colour at alpha 32 over opaque c1.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillPolygon(br, trimsPath)
            br.Dispose()

        Else

            g.FillPolygon(BrushColor2, trimsPath)
        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Prepared curLogo4 image for the curved top text.
                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    ' Prepared curLogo7 image for the curved bottom text.
                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed between the two text passes.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        g.DrawImage(curLogo4, logoLocation4)

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2
                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        g.DrawImage(curLogo7, logoLocation7)

                End Select
            End If
        End If

        ' GlossyHP2 is drawn at full size one pixel right of the origin, covering x 1 to 151, so
        ' its last column falls outside the 150-pixel canvas and is cut off.
        g.DrawImage(GlossyHP2, 1, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Metallic template: three stacked metallic images form the frame, three coloured discs sit
    ''' inside them, and curved text is drawn on the spot; finished with SimpleGlossMetallic.
    ''' </summary>
    Public Sub NewLogoPaint17()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' Drawn in the order Metallic3, Metallic2, Metallic1 at full size, so Metallic1 ends on
        ' top; the coloured discs start at 17, leaving the outer 17 pixels on every side to these
        ' images.
        g.DrawImage(Metallic3, 0, 0, 150, 150)
        g.DrawImage(Metallic2, 0, 0, 150, 150)
        g.DrawImage(Metallic1, 0, 0, 150, 150)

        ' Disc from 17 to 133 in the rim colour.
        g.FillEllipse(BrushColor1, 17, 17, 116, 116)

        ' The middle disc from 19 to 131 leaves a 2-pixel rim, much thinner than in the plain
        ' circle templates.
        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 19, 19, 112, 112)
        Else
            g.FillEllipse(BrushColor2, 19, 19, 112, 112)
        End If

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The centre from 21 to 129 leaves a 2-pixel middle ring.
            g.FillEllipse(br, 21, 21, 108, 108)
            br.Dispose()

        Else

            ' Without a pattern the centre is flat c1, which merges with the middle disc when
            ' Use3rdColor is False.
            g.FillEllipse(BrushColor2, 21, 21, 108, 108)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 computes the curve on the spot here, like NewLogoPaint1, rather than
                    ' drawing curLogo4.
                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 110 with ElipticalTextHeightTop at 12
                        ' gives a diameter of 98, and nudRadians1 at 60 gives about 1.0472
                        ' radians, centred on (75, 75) like the discs.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' The bottom diameter is nudDiameter2 unchanged; nudRadians2 at 240 gives
                        ' about 4.1888 radians.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the metallic frame and the discs, so it can overlap the
            ' frame if logoLocation and the image size reach that far.
            g.DrawImage(curLogo, logoLocation)

        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' SimpleGlossMetallic is shared with NewLogoPaint19.
        g.DrawImage(SimpleGlossMetallic, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same metallic frame and discs as NewLogoPaint17, finished with GlossyMetallic1, whose
    ''' placement depends on Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint18()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' Metallic3 first, Metallic1 last, so Metallic1 is the top layer of the frame.
        g.DrawImage(Metallic3, 0, 0, 150, 150)
        g.DrawImage(Metallic2, 0, 0, 150, 150)
        g.DrawImage(Metallic1, 0, 0, 150, 150)

        ' Discs 17 to 133, 19 to 131 and 21 to 129 give a 2-pixel rim and a 2-pixel middle ring.
        g.FillEllipse(BrushColor1, 17, 17, 116, 116)

        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 19, 19, 112, 112)
        Else
            g.FillEllipse(BrushColor2, 19, 19, 112, 112)
        End If

        If selPattern <> "None" Then

            ' The hatch covers only the 108-pixel centre disc, inside the metallic frame.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            g.FillEllipse(br, 21, 21, 108, 108)
            br.Dispose()

        Else

            g.FillEllipse(BrushColor2, 21, 21, 108, 108)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudRadians1 at 135 gives about 2.3562 radians;
                        ' nudDiameter1 at 100 with a 12-point top height gives 88.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' The bottom curve uses c7 for its colour and nudDiameter2 without
                        ' subtraction.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed between the two text passes.
            g.DrawImage(curLogo, logoLocation)

        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Only the gloss placement depends on Use3rdColor here; the image is the same.
        If Use3rdColor Then
            ' With Use3rdColor the gloss is 146 by 146 from (2, 2), covering 2 to 148 instead of 0
            ' to 150.
            g.DrawImage(GlossyMetallic1, 2, 2, 146, 146)

        Else
            g.DrawImage(GlossyMetallic1, 0, 0, 150, 150)
        End If

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Metallic template with four coloured discs inside the frame, finished with
    ''' SimpleGlossMetallic.
    ''' </summary>
    Public Sub NewLogoPaint19()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' Metallic3, Metallic2 and Metallic1 stacked in that order, the last on top.
        g.DrawImage(Metallic3, 0, 0, 150, 150)
        g.DrawImage(Metallic2, 0, 0, 150, 150)
        g.DrawImage(Metallic1, 0, 0, 150, 150)

        ' Rim disc from 17 to 133.
        g.FillEllipse(BrushColor1, 17, 17, 116, 116)

        ' Middle disc from 19 to 131, a 2-pixel ring inside the rim.
        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 19, 19, 112, 112)
        Else
            g.FillEllipse(BrushColor2, 19, 19, 112, 112)
        End If

        ' A second rim-colour disc from 21 to 129 makes a 2-pixel inner rim.
        g.FillEllipse(BrushColor1, 21, 21, 108, 108)

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The centre from 23 to 127 is the smallest of any template, 104 pixels across.
            g.FillEllipse(br, 23, 23, 104, 104)
            br.Dispose()

        Else

            g.FillEllipse(BrushColor2, 23, 23, 104, 104)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 96 with ElipticalTextHeightTop at 10
                        ' gives 86; nudRadians1 at 0 gives 0 radians.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' The bottom curve gets nudDiameter2 unchanged and its own font from
                        ' selFont2.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the four discs.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Same gloss as NewLogoPaint17.
        g.DrawImage(SimpleGlossMetallic, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same four discs and metallic frame as NewLogoPaint19, finished with GlossyMetallic2 at full
    ''' size.
    ''' </summary>
    Public Sub NewLogoPaint20()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' The frame images are stacked with Metallic1 on top.
        g.DrawImage(Metallic3, 0, 0, 150, 150)
        g.DrawImage(Metallic2, 0, 0, 150, 150)
        g.DrawImage(Metallic1, 0, 0, 150, 150)

        ' Discs at 17 to 133, 19 to 131, 21 to 129 and a centre from 23 to 127, each ring 2 pixels
        ' wide.
        g.FillEllipse(BrushColor1, 17, 17, 116, 116)

        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 19, 19, 112, 112)
        Else
            g.FillEllipse(BrushColor2, 19, 19, 112, 112)
        End If

        g.FillEllipse(BrushColor1, 21, 21, 108, 108)

        If selPattern <> "None" Then

            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c2.R, c2.G, c2.B), Color.FromArgb(c1.R, c1.G, c1.B))

            ' The hatch fills the 104-pixel centre only.
            g.FillEllipse(br, 23, 23, 104, 104)
            br.Dispose()

        Else

            g.FillEllipse(BrushColor2, 23, 23, 104, 104)

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudRadians1 at 90 gives about 1.5708 radians;
                        ' nudDiameter1 at 120 with a 16-point top height gives 104.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' Bottom text: nudDiameter2 passes through unchanged, and nudRadians2 at
                        ' 180 gives about 3.1416 radians.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed between the two text passes.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' GlossyMetallic2 is drawn over the full canvas whatever Use3rdColor says.
        g.DrawImage(GlossyMetallic2, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Circle template with a wide band between a thin outer rim and an inner disc that can show a
    ''' baseball image; finished with SimpleGloss. Its hatch uses swapped colours and covers the
    ''' inner disc only.
    ''' </summary>
    Public Sub NewLogoPaint21()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic


        ' Outer disc 1 to 148 in the rim colour.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)


        ' The ring from 3 to 146 is 2 pixels inside the outer disc.
        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 3, 3, 143, 143)
        Else
            g.FillEllipse(BrushColor2, 3, 3, 143, 143)
        End If

        ' This c1 disc from 5 to 144 is drawn whatever Use3rdColor says, so a 2-pixel ring shows
        ' from 3 to 5 and a 20-pixel c1 band runs from 5 in to the inner disc at 25; with
        ' Use3rdColor False the 3 to 5 ring is c1 too and merges into the band.
        g.FillEllipse(BrushColor2, 5, 5, 139, 139)

        If Use3rdColor Then
            ' With Use3rdColor a BrushColor3 disc from 25 to 124 goes down first, so the inner
            ' content drawn next at 27 or 28 leaves a 2 to 3 pixel ring of the third colour.
            g.FillEllipse(BrushColor3, 25, 25, 99, 99)
            If Main.chkBaseballOnCircle2.Checked Then
                ' Baseball_95x95 is drawn at 94 by 94 from (28, 28), covering 28 to 122.
                g.DrawImage(Baseball_95x95, 28, 28, 94, 94)
            Else
                ' Without the baseball the inner disc is the rim colour from 27 to 122.
                g.FillEllipse(BrushColor1, 27, 27, 95, 95)
            End If
        Else
            If Main.chkBaseballOnCircle2.Checked Then
                ' Without Use3rdColor there is no inner ring: the 99 by 99 baseball or a
                ' rim-colour disc fills 25 to 124, directly against the c1 band.
                g.DrawImage(Baseball_99x99, 25, 25, 99, 99)
            Else
                g.FillEllipse(BrushColor1, 25, 25, 99, 99)

            End If
        End If


        ' This hatch has no Else branch: with "None" the inner disc keeps the baseball or the
        ' solid disc drawn above.
        If selPattern <> "None" Then

            ' Colours are swapped against the other templates: c1 lines at alpha 32 over an opaque
            ' c2 background. Because that background is opaque, the fill replaces the disc or
            ' baseball drawn above within its bounds.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c1.R, c1.G, c1.B), Color.FromArgb(c2.R, c2.G, c2.B))
            ' The hatch bounds follow the inner content: 27 to 122 with Use3rdColor, which keeps
            ' the ring of the third colour, or 25 to 124 otherwise.
            If Use3rdColor Then
                g.FillEllipse(br, 27, 27, 95, 95)
            Else
                g.FillEllipse(br, 25, 25, 99, 99)
            End If

            br.Dispose()

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 computes the curve on the spot, as in NewLogoPaint1.
                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudDiameter1 at 130 with ElipticalTextHeightTop at 14
                        ' gives 116, and nudRadians1 at 90 gives about 1.5708 radians.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' The bottom curve takes nudDiameter2 as it is, coloured with c7.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture goes on after the inner disc, so an opaque curLogo covers the baseball
            ' where they overlap.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Same SimpleGloss as NewLogoPaint1 and NewLogoPaint3.
        g.DrawImage(SimpleGloss, 0, 0, 150, 150)

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same rims, wide band, inner disc and optional baseball as NewLogoPaint21, finished with
    ''' Glossy1a or Glossy2a according to Use3rdColor.
    ''' </summary>
    Public Sub NewLogoPaint22()

        Dim g As Graphics = Graphics.FromImage(bmp)

        g.Clear(Color.Transparent)

        '   Set smoothing mode for graphics
        '   with transparent background.

        BrushColor1 = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))
        BrushColor2 = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        BrushColor3 = New SolidBrush(Color.FromArgb(c6.R, c6.G, c6.B))

        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' Outer disc 1 to 148, then a 2-pixel ring from 3 to 146 and a c1 disc from 5 to 144.
        g.FillEllipse(BrushColor1, 1, 1, 147, 147)


        If Use3rdColor Then
            g.FillEllipse(BrushColor3, 3, 3, 143, 143)
        Else
            g.FillEllipse(BrushColor2, 3, 3, 143, 143)
        End If

        g.FillEllipse(BrushColor2, 5, 5, 139, 139)

        If Use3rdColor Then
            ' With Use3rdColor a BrushColor3 disc from 25 to 124 forms the ring around the inner
            ' content.
            g.FillEllipse(BrushColor3, 25, 25, 99, 99)

            If Main.chkBaseballOnCircle2.Checked Then

                ' The 95 by 95 baseball is drawn at 94 by 94 from (28, 28), covering 28 to 122.
                g.DrawImage(Baseball_95x95, 28, 28, 94, 94)
            Else
                ' Or a rim-colour disc from 27 to 122.
                g.FillEllipse(BrushColor1, 27, 27, 95, 95)
            End If
        Else

            If Main.chkBaseballOnCircle2.Checked Then
                ' Without Use3rdColor the 99 by 99 baseball fills 25 to 124 at its own size.
                g.DrawImage(Baseball_99x99, 25, 25, 99, 99)
            Else
                ' Or a rim-colour disc over the same 25 to 124.
                g.FillEllipse(BrushColor1, 25, 25, 99, 99)
            End If
        End If

        If selPattern <> "None" Then

            ' Swapped hatch colours, c1 at alpha 32 over opaque c2, so the fill hides the baseball
            ' or disc beneath it inside its bounds.
            Dim br As New HatchBrush(selPattern, Color.FromArgb(32, c1.R, c1.G, c1.B), Color.FromArgb(c2.R, c2.G, c2.B))
            ' The hatch covers 27 to 122 with Use3rdColor and 25 to 124 without, matching the
            ' inner content.
            If Use3rdColor Then
                g.FillEllipse(br, 27, 27, 95, 95)
            Else
                g.FillEllipse(br, 25, 25, 99, 99)
            End If

            br.Dispose()

        End If

        '   For fonts

        If fromFont And Not Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then
                Select Case selTextPath

                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    ' Path 3 computes the curve on the spot.
                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        ' Worked example: nudRadians1 at 45 gives about 0.7854 radians;
                        ' nudDiameter1 at 110 with a 10-point top height gives 100.
                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        ' Bottom curve: nudDiameter2 unchanged, colour from c7, font from
                        ' selFont2.
                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        '   For images
        If fromImage Then

            ' The picture is placed between the two text passes.
            g.DrawImage(curLogo, logoLocation)
        End If

        '   For fonts

        If fromFont And Main.chkTextOnTop.Checked Then

            If Main.txtText1.Text <> "" Then

                Select Case selTextPath
                    Case 1
                        g.DrawImage(curLogo2, logoLocation2)

                    Case 2
                        g.DrawImage(curLogo3, logoLocation3)

                    Case 3

                        '   Drawing Curved Text Top
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter1.Value - ElipticalTextHeightTop
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians1.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont.Name, ElipticalTextHeightTop, selFontStyle)

                        Main.DrawCurvedTextTop(g, Text1, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If

            If Main.txtText2.Text <> "" Then
                Select Case selTextPath2

                    Case 1
                        g.DrawImage(curLogo5, logoLocation5)

                    Case 2
                        g.DrawImage(curLogo6, logoLocation6)

                    Case 3

                        '   Drawing Curved Text Bottom
                        '   Diameter of Circle
                        Dim circleDiameter As Single = Main.nudDiameter2.Value
                        '   Color of circle
                        Dim circleColor As Brush = New SolidBrush(Color.FromArgb(c7.R, c7.G, c7.B))
                        '   Angle of circle
                        Dim radians As Single = Math.PI * Main.nudRadians2.Value / 180
                        '   Center point of circle
                        Dim center As New Point(75, 75)
                        '   Font
                        Dim fo As New Font(selFont2.Name, ElipticalTextHeightBottom, selFontStyle2)

                        Main.DrawCurvedTextBottom(g, Text2, center, circleDiameter, radians, fo, circleColor)

                        circleColor.Dispose()
                        fo.Dispose()

                End Select
            End If
        End If

        ' Use3rdColor picks Glossy2a, otherwise Glossy1a; both are stretched over the full canvas.
        If Use3rdColor Then
            g.DrawImage(Glossy2a, 0, 0, 150, 150)
        Else
            g.DrawImage(Glossy1a, 0, 0, 150, 150)
        End If

        If Main.chkShowGrid.Checked Then

            g.DrawImage(grid, 0, 0, 150, 150)
        End If

        ' Brushes and g are released before returning.
        BrushColor1.Dispose()
        BrushColor2.Dispose()
        BrushColor3.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Builds a rounded-corner outline whose bounds run from X to X + Width + 10 and from Y to Y +
    ''' Height + 10, because each corner curve reaches 10 pixels past the end of its straight edge;
    ''' for example RoundedRec(1, 1, 137, 137) covers 1 to 148.
    ''' </summary>
    Public Function RoundedRec(ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer) As GraphicsPath
        ' A new path is made on every call and handed back to the caller, which fills it.
        Dim path As New GraphicsPath()
        ' These four points are reused for every corner, each time holding that corner's four
        ' curve points in drawing order.
        Dim tr As New Point
        Dim ltr As New Point
        Dim rbr As New Point
        Dim lbr As New Point

        ' The top edge runs from X + 10 to X + Width, and the corner curves supply the last 10
        ' pixels at each end; a Width or Height below 10 would make the straight edges run
        ' backwards.
        path.AddLine(X + 10, Y, X + Width, Y)

        tr = New Point(X + Width, Y)
        ltr = New Point(X + Width + 4, Y + 2)
        rbr = New Point(X + Width + 8, Y + 6)
        lbr = New Point(X + Width + 10, Y + 10)
        ' Top-right corner: a cardinal spline through (X+W, Y), (X+W+4, Y+2), (X+W+8, Y+6) and
        ' (X+W+10, Y+10), bending down to the right-hand edge.
        path.AddCurve(New Point() {tr, ltr, rbr, lbr})


        ' GraphicsPath joins consecutive segments of one figure with a straight line, so going
        ' from the last curve's end (X+W+10, Y+10) to this curve's start (X+W+10, Y+H) adds the
        ' right-hand edge without a separate AddLine.
        lbr = New Point(X + Width + 10, Y + Height)
        rbr = New Point(X + Width + 8, Y + Height + 4)
        ltr = New Point(X + Width + 4, Y + Height + 8)
        tr = New Point(X + Width, Y + Height + 10)
        ' The bottom-right corner ends at (X+W, Y+H+10), the right end of the bottom edge.
        path.AddCurve(New Point() {lbr, rbr, ltr, tr})

        ' The bottom edge from (X+W, Y+H+10) to (X+10, Y+H+10) is again an implied join, and this
        ' curve rounds the bottom-left corner up to (X, Y+H).
        lbr = New Point(X + 10, Y + Height + 10)
        rbr = New Point(X + 6, Y + Height + 8)
        ltr = New Point(X + 2, Y + Height + 4)
        tr = New Point(X, Y + Height)
        path.AddCurve(New Point() {lbr, rbr, ltr, tr})

        ' The left edge from (X, Y+H) up to (X, Y+10) is implied, and this last curve ends at
        ' (X+10, Y), the start of the top line, so the outline meets itself.
        lbr = New Point(X, Y + 10)
        rbr = New Point(X + 2, Y + 6)
        ltr = New Point(X + 6, Y + 2)
        tr = New Point(X + 10, Y)
        path.AddCurve(New Point() {lbr, rbr, ltr, tr})
        ' The figure is left open; FillPath fills open figures as if closed, so the shape fills
        ' completely.
        Return path
    End Function

End Module
