' Runs the logo editing canvas: it resets colours and controls, picks which NewLogoPaint routine
' draws the preview, and lets the user resize and drag the logo image and the top and bottom text
' with sliders, the mouse wheel and mouse drags. Seven layers keep matching sets of state:
' newWidthN/newHeightN sizes, logoLocationN rectangles, curLogoN bitmaps, DraggingN and overpicN
' flags, and OffsetXN/OffsetYN. Layer 1 is the image, layers 2–4 are the top text and 5–7 the
' bottom text, chosen by selTextPath and selTextPath2. Mouse move hit-tests the layers and sets
' the overpic flags that the wheel handler reads. Mouse down starts a drag, move updates the
' location and up ends it. The slider and mouse-move handlers end by calling LogoStyle so the
' preview is repainted from the current state.
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Puts every colour slot, swatch, colour box and sample back to defaults, then sets up the
    ''' form for either a folder with images or an empty one. The ListView1 item count decides which
    ''' branch runs.
    ''' </summary>
    Public Sub SetAllControls()

        ' The hex strings Color1–Color9 hold the same defaults as c1–c9 below, in the lower-case
        ' six-digit form that GetHexCode produces: Color.FromArgb(38, 38, 38) becomes "262626".
        Color1 = "000000"
        Color2 = "ffffff"
        Color3 = "ffffff"
        Color4 = "262626"
        Color5 = "ffffff"
        Color6 = "262626"
        Color7 = "ffffff"
        Color8 = "262626"
        Color9 = "ffffff"

        c1 = Color.Black
        c2 = Color.White
        c3 = Color.White
        c4 = Color.FromArgb(38, 38, 38)
        c5 = Color.White
        c6 = Color.FromArgb(38, 38, 38)
        c7 = Color.White
        c8 = Color.FromArgb(38, 38, 38)
        c9 = Color.White

        ' The eyedropper swatches use pure black where c4, c6 and c8 hold the dark grey (38, 38,
        ' 38).
        panEyedropperL1.BackColor = Color.Black
        panEyedropperL2.BackColor = Color.White
        panEyedropperL3.BackColor = Color.White
        panEyedropperL4.BackColor = Color.Black
        panEyedropperL5.BackColor = Color.White
        panEyedropperL6.BackColor = Color.Black
        panEyedropperL7.BackColor = Color.White
        panEyedropperL8.BackColor = Color.Black
        panEyedropperL9.BackColor = Color.White

        ' Each Byte channel is assigned straight to a String Text property, which relies on VB's
        ' implicit conversion, so 0 shows as "0" and 255 as "255".
        txtRed1.Text = Color.Black.R
        txtGreen1.Text = Color.Black.G
        txtBlue1.Text = Color.Black.B
        txtHex1.Text = GetHexCode(Color.Black)
        txtRed2.Text = Color.White.R
        txtGreen2.Text = Color.White.G
        txtBlue2.Text = Color.White.B
        txtHex2.Text = GetHexCode(Color.White)

        lblSampleText.ForeColor = Color.White
        lblSampleText.Text = "Sample Text"
        pnlSample.BackColor = Color.Black

        ' ColorComboBox4 and ColorComboBox5 take their colours from c6 and c7, not from c4 and c5.
        ColorComboBox1.SelectedColor = c1
        ColorComboBox2.SelectedColor = c2
        ColorComboBox3.SelectedColor = c3
        ColorComboBox4.SelectedColor = c6
        ColorComboBox5.SelectedColor = c7

        If ListView1.Items.Count <> 0 Then
            ' Underscores in the stored name are shown as spaces, both here and in the sample
            ' label.
            txtOriginalFilename.Text = TempLogoName.Replace("_", " ")
            optionBtnsEnable()
            ' NewLogoPaint runs before bmp2 is shown in the original-logo box, and LogoStyle then
            ' redraws the new-logo preview with the current options.
            NewLogoPaint()
            pbOriginalLogo.Image = bmp2
            pbOriginalLogo.Invalidate()
            lblSampleText.Text = TempLogoName.Replace("_", " ")
            pbSample.Image = originalLogo1
            LogoStyle()
            ' Assigning Nothing to a Color structure gives its default value, Color.Empty. This
            ' clears the dark red gradient that the empty-folder branch sets.
            KryptonPalette1.ToolMenuStatus.StatusStrip.StatusStripGradientBegin = Nothing
            ToolStripStatusLabel2.ForeColor = Color.Lime
            StatusStrip1.Refresh()
            ' The status text shows i + 1 against the ListView1 item count.
            ToolStripStatusLabel2.Text = i + 1 & " of " & ListView1.Items.Count & " Image(s)"
            ToolStripStatusLabel3.Text = "Selected Folder: " & SelectedFolder
            ToolStripStatusLabel3.ToolTipText = "Selected Folder: " & SelectedFolder
        Else
            txtOriginalFilename.Text = ""
            txtNewTeamName.Text = ""
            ' With no images, the option controls go back to their defaults: plain style, image
            ' source, single border and circle. They are then disabled so nothing can be edited
            ' until a folder with images is chosen.
            rdoPlain.Checked = True
            chkFromImage.Checked = True
            chkFromFont.Checked = False
            rdoSingleBorder.Checked = True
            rdoCircle.Checked = True
            optionBtnsDisable()
            lblSampleText.Text = "Sample Text"
            pbSample.Image = originalLogo1
            KryptonPalette1.ToolMenuStatus.StatusStrip.StatusStripGradientBegin = Color.DarkRed
            ToolStripStatusLabel2.Text = "No image files found.  Select another folder."
            ToolStripStatusLabel3.Text = "Selected Folder: " & SelectedFolder
            ToolStripStatusLabel3.ToolTipText = "Selected Folder: " & SelectedFolder
            ' Focus goes to the folder button so the user can pick another folder at once.
            btnSelectFolder.Select()
            btnSelectFolder.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Builds a lower-case RRGGBB string from a Color and ignores alpha. Hex gives no leading zero,
    ''' so any channel below 16 is padded by hand. For example, R=5, G=200, B=38 gives "05" + "C8" +
    ''' "26", which becomes "05c826".
    ''' </summary>
    Public Function GetHexCode(ByVal sColor As Color) As String
        Dim sBlue As String
        Dim sGreen As String
        Dim sRed As String

        If sColor.R < 16 Then
            sRed = "0" & Hex(sColor.R)
        Else
            sRed = Hex(sColor.R)
        End If

        If sColor.G < 16 Then
            sGreen = "0" & Hex(sColor.G)
        Else
            sGreen = Hex(sColor.G)
        End If

        If sColor.B < 16 Then
            sBlue = "0" & Hex(sColor.B)
        Else
            sBlue = Hex(sColor.B)
        End If

        ' Lower-casing keeps the result in the same form as the Color1–Color9 defaults.
        Return (sRed + sGreen + sBlue).ToLower

    End Function

    ''' <summary>
    ''' Picks the preview renderer from three values: style, border and shape. Style 1 switches the
    ''' creator off and shows a fixed resource image. Styles 2 and 3 call one NewLogoPaintN, with N
    ''' worked out from border and shape.
    ''' </summary>
    Public Sub LogoStyle()
        Select Case style
            ' Style 1 disables the option buttons and puts the Pickoff resource in pbNewLogo. The
            ' block after the Select is skipped because style is not above 1.
            Case 1
                optionBtnsDisable()
                LabelEx1.Text = "Logo Creator Mode: OFF"
                LabelEx1.ForeColor = Color.Red
                pbNewLogo.Image = My.Resources.Pickoff
            Case 2
                optionBtnsEnable()
                ' For style 2, border 1 uses NewLogoPaint(4·shape−3) and border 2 uses
                ' NewLogoPaint(4·shape−1). For example, shape 3 gives 9 or 11. Border 2 has no
                ' case for shape 6, so that pair paints nothing new.
                Select Case border
                    Case 1
                        Select Case shape
                            Case 1
                                NewLogoPaint1()
                            Case 2
                                NewLogoPaint5()
                            Case 3
                                NewLogoPaint9()
                            Case 4
                                NewLogoPaint13()
                            Case 5
                                NewLogoPaint17()
                            Case 6
                                NewLogoPaint21()
                        End Select
                    Case 2
                        Select Case shape
                            Case 1
                                NewLogoPaint3()
                            Case 2
                                NewLogoPaint7()
                            Case 3
                                NewLogoPaint11()
                            Case 4
                                NewLogoPaint15()
                            Case 5
                                NewLogoPaint19()
                        End Select
                End Select

            Case 3
                optionBtnsEnable()
                ' For style 3, border 1 uses NewLogoPaint(4·shape−2) and border 2 uses
                ' NewLogoPaint(4·shape). For example, border 2 with shape 4 calls NewLogoPaint16.
                Select Case border
                    Case 1
                        Select Case shape
                            Case 1
                                NewLogoPaint2()
                            Case 2
                                NewLogoPaint6()
                            Case 3
                                NewLogoPaint10()
                            Case 4
                                NewLogoPaint14()
                            Case 5
                                NewLogoPaint18()
                            Case 6
                                NewLogoPaint22()
                        End Select
                    Case 2
                        Select Case shape
                            Case 1
                                NewLogoPaint4()
                            Case 2
                                NewLogoPaint8()
                            Case 3
                                NewLogoPaint12()
                            Case 4
                                NewLogoPaint16()
                            Case 5
                                NewLogoPaint20()
                        End Select
                End Select
                pbNewLogo.Image = bmp
        End Select
        ' Any style above 1, including values with no case above, turns the label on and shows
        ' bmp. This is why style 2 also ends up showing bmp even though its case never assigns it.
        If style > 1 Then
            LabelEx1.Text = "Logo Creator Mode: ON"
            LabelEx1.ForeColor = Color.Lime
            pbNewLogo.Image = bmp
        End If
    End Sub

    ''' <summary>
    ''' Turns the slider value into a square size for the image layer, clamped to 20–150 pixels. A
    ''' value of 200 becomes 150×150 and 10 becomes 20×20. originalLogo1 is only rescaled once
    ''' FormIsLoaded is set, but the preview is repainted every time.
    ''' </summary>
    Private Sub Slider1_ValueChanged(sender As Object, e As EventArgs) Handles Slider1.ValueChanged
        If FormIsLoaded Then
            If Slider1.Value > 150 Then
                newWidth = 150
                newHeight = 150
            ElseIf Slider1.Value < 20 Then
                newWidth = 20
                newHeight = 20
            Else
                newWidth = Slider1.Value
                newHeight = Slider1.Value
            End If
            scaleImage(originalLogo1, 1)
        End If
        LogoStyle()
    End Sub

    ''' <summary>
    ''' The top-text slider resizes whichever top layer selTextPath chooses: 1 resizes layer 2, 2
    ''' resizes layer 3 and 3 resizes layer 4. Each is clamped to 20–150 and rescaled from its own
    ''' originalLogoN.
    ''' </summary>
    Private Sub Slider2_ValueChanged(sender As Object, e As EventArgs) Handles Slider2.ValueChanged
        If FormIsLoaded Then
            Select Case selTextPath
                Case 1
                    If Slider2.Value > 150 Then
                        newWidth2 = 150
                        newHeight2 = 150
                    ElseIf Slider2.Value < 20 Then
                        newWidth2 = 20
                        newHeight2 = 20
                    Else
                        newWidth2 = Slider2.Value
                        newHeight2 = Slider2.Value
                    End If
                    scaleImage(originalLogo2, 2)
                Case 2
                    If Slider2.Value > 150 Then
                        newWidth3 = 150
                        newHeight3 = 150
                    ElseIf Slider2.Value < 20 Then
                        newWidth3 = 20
                        newHeight3 = 20
                    Else
                        newWidth3 = Slider2.Value
                        newHeight3 = Slider2.Value
                    End If
                    scaleImage(originalLogo3, 3)
                Case 3
                    ' When the circle, metallic or second circle style is checked, path 3 draws
                    ' elliptical text. The slider then sets the text height instead of a size, at
                    ' one fifth of its value: 100 gives 20. Nothing is rescaled in that case.
                    If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                        ElipticalTextHeightTop = Slider2.Value / 5
                    Else 'don't want elliptical text
                        If Slider2.Value > 150 Then
                            newWidth4 = 150
                            newHeight4 = 150
                        ElseIf Slider2.Value < 20 Then
                            newWidth4 = 20
                            newHeight4 = 20
                        Else
                            newWidth4 = Slider2.Value
                            newHeight4 = Slider2.Value
                        End If
                        scaleImage(originalLogo4, 4)
                    End If
            End Select
        End If
        LogoStyle()
    End Sub

    ''' <summary>
    ''' Does for the bottom text what Slider2 does for the top. selTextPath2 chooses layers 5, 6 or
    ''' 7, and path 3 with a circular style sets ElipticalTextHeightBottom to the slider value
    ''' divided by five.
    ''' </summary>
    Private Sub Slider3_ValueChanged(sender As Object, e As EventArgs) Handles Slider3.ValueChanged
        If FormIsLoaded Then
            Select Case selTextPath2
                Case 1
                    If Slider3.Value > 150 Then
                        newWidth5 = 150
                        newHeight5 = 150
                    ElseIf Slider3.Value < 20 Then
                        newWidth5 = 20
                        newHeight5 = 20
                    Else
                        newWidth5 = Slider3.Value
                        newHeight5 = Slider3.Value
                    End If
                    scaleImage(originalLogo5, 5)
                Case 2
                    If Slider3.Value > 150 Then
                        newWidth6 = 150
                        newHeight6 = 150
                    ElseIf Slider3.Value < 20 Then
                        newWidth6 = 20
                        newHeight6 = 20
                    Else
                        newWidth6 = Slider3.Value
                        newHeight6 = Slider3.Value
                    End If
                    scaleImage(originalLogo6, 6)
                Case 3
                    If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                        ElipticalTextHeightBottom = Slider3.Value / 5
                    Else 'don't want elliptical text
                        If Slider3.Value > 150 Then
                            newWidth7 = 150
                            newHeight7 = 150
                        ElseIf Slider3.Value < 20 Then
                            newWidth7 = 20
                            newHeight7 = 20
                        Else
                            newWidth7 = Slider3.Value
                            newHeight7 = Slider3.Value
                        End If
                        scaleImage(originalLogo7, 7)
                    End If
            End Select
        End If
        LogoStyle()
    End Sub

    ''' <summary>
    ''' This handles the form's MouseWheel, not the picture box's, so it relies on the overpicN
    ''' flags from pbNewLogo_MouseMove to know which layer the pointer is over. Flags are checked in
    ''' order from 1 to 7, and only the first one that is set is resized.
    ''' </summary>
    Private Sub pbNewLogo_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If overpic1 Then
            ' Each notch changes the size by 2 in each direction. Growth is only allowed below
            ' 149, so 148 becomes 150. Shrinking is only allowed above 21, so 22 becomes 20. This
            ' keeps wheel sizes inside the sliders' 20–150 range.
            If (e.Delta > 0) Then
                If newWidth < 149 And newHeight < 149 Then
                    newWidth = newWidth + 2
                    newHeight = newHeight + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth > 21 And newHeight > 21 Then
                    newWidth = newWidth - 2
                    newHeight = newHeight - 2
                End If
            End If
            ' Writing the size back to the slider keeps it in step. The Slider1_ValueChanged
            ' handler reacts to the slider's value, clamps it and calls scaleImage.
            Slider1.Value = Math.Max(newWidth, newHeight)
        ElseIf overpic2 Then
            If (e.Delta > 0) Then
                If newWidth2 < 149 And newHeight2 < 149 Then
                    newWidth2 = newWidth2 + 2
                    newHeight2 = newHeight2 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth2 > 21 And newHeight2 > 21 Then
                    newWidth2 = newWidth2 - 2
                    newHeight2 = newHeight2 - 2
                End If
            End If
            ' Top-text layers 2–4 all share Slider2, so whichever of them is hovered drives that
            ' one slider.
            Slider2.Value = Math.Max(newWidth2, newHeight2)
        ElseIf overpic3 Then
            If (e.Delta > 0) Then
                If newWidth3 < 149 And newHeight3 < 149 Then
                    newWidth3 = newWidth3 + 2
                    newHeight3 = newHeight3 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth3 > 21 And newHeight3 > 21 Then
                    newWidth3 = newWidth3 - 2
                    newHeight3 = newHeight3 - 2
                End If
            End If
            Slider2.Value = Math.Max(newWidth3, newHeight3)
        ElseIf overpic4 Then
            If (e.Delta > 0) Then
                If newWidth4 < 149 And newHeight4 < 149 Then
                    newWidth4 = newWidth4 + 2
                    newHeight4 = newHeight4 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth4 > 21 And newHeight4 > 21 Then
                    newWidth4 = newWidth4 - 2
                    newHeight4 = newHeight4 - 2
                End If
            End If
            Slider2.Value = Math.Max(newWidth4, newHeight4)
        ElseIf overpic5 Then
            If (e.Delta > 0) Then
                If newWidth5 < 149 And newHeight5 < 149 Then
                    newWidth5 = newWidth5 + 2
                    newHeight5 = newHeight5 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth5 > 21 And newHeight5 > 21 Then
                    newWidth5 = newWidth5 - 2
                    newHeight5 = newHeight5 - 2
                End If
            End If
            ' Bottom-text layers 5–7 all share Slider3.
            Slider3.Value = Math.Max(newWidth5, newHeight5)
        ElseIf overpic6 Then
            If (e.Delta > 0) Then
                If newWidth6 < 149 And newHeight6 < 149 Then
                    newWidth6 = newWidth6 + 2
                    newHeight6 = newHeight6 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth6 > 21 And newHeight6 > 21 Then
                    newWidth6 = newWidth6 - 2
                    newHeight6 = newHeight6 - 2
                End If
            End If
            Slider3.Value = Math.Max(newWidth6, newHeight6)
        ElseIf overpic7 Then
            If (e.Delta > 0) Then
                If newWidth7 < 149 And newHeight7 < 149 Then
                    newWidth7 = newWidth7 + 2
                    newHeight7 = newHeight7 + 2
                End If
            ElseIf (e.Delta < 0) Then
                If newWidth7 > 21 And newHeight7 > 21 Then
                    newWidth7 = newWidth7 - 2
                    newHeight7 = newHeight7 - 2
                End If

            End If
            Slider3.Value = Math.Max(newWidth7, newHeight7)
        End If
    End Sub
#Region "PictureBox Mouse"

    ''' <summary>
    ''' Starts a drag on every layer that is under the pointer. Each offset is the layer's corner
    ''' minus the click point, so mouse move can keep the grabbed point under the cursor. For
    ''' example, a logo at (40,30) clicked at (50,45) stores (−10,−15).
    ''' </summary>
    Private Sub pbNewLogo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbNewLogo.MouseDown

        ' The image layer can only be grabbed when fromImage is set, and PointIsOverPicture also
        ' checks that a non-transparent pixel was hit.
        If fromImage Then
            If PointIsOverPicture(e.X, e.Y) Then
                ' Start dragging.
                Dragging = True

                ' Save the offset from the corner
                ' to the point where the mouse went down.
                OffsetX = logoLocation.X - e.X
                OffsetY = logoLocation.Y - e.Y
            End If
        End If

        ' Text layers can only be grabbed when fromFont is set and the matching text is not empty.
        ' Only the layer for the current path is tested.
        If fromFont Then
            'Top Text
            If Text1 = "" Then
            Else
                Select Case selTextPath
                    Case 1
                        ' The And is not short-circuited, so the hit test always runs, and with it
                        ' the focus change to the slider. The repeated selTextPath test is always
                        ' true inside this case.
                        If PointIsOverPicture2(e.X, e.Y) And selTextPath = 1 Then
                            ' Start dragging.
                            Dragging2 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX2 = logoLocation2.X - e.X
                            OffsetY2 = logoLocation2.Y - e.Y
                        End If
                    Case 2
                        If PointIsOverPicture3(e.X, e.Y) And selTextPath = 2 Then
                            ' Start dragging.
                            Dragging3 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX3 = logoLocation3.X - e.X
                            OffsetY3 = logoLocation3.Y - e.Y
                        End If
                    Case 3
                        ' Elliptical text on path 3 is placed by the shape, not dragged, so with a
                        ' circular style no drag is started for layer 4.
                        If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                            Exit Select
                        End If
                        If PointIsOverPicture4(e.X, e.Y) And selTextPath = 3 Then
                            ' Start dragging.
                            Dragging4 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX4 = logoLocation4.X - e.X
                            OffsetY4 = logoLocation4.Y - e.Y
                        End If
                End Select
            End If

            'Bottom Text
            If Text2 = "" Then
            Else
                Select Case selTextPath2
                    Case 1
                        If PointIsOverPicture5(e.X, e.Y) And selTextPath2 = 1 Then
                            ' Start dragging.
                            Dragging5 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX5 = logoLocation5.X - e.X
                            OffsetY5 = logoLocation5.Y - e.Y
                        End If
                    Case 2
                        If PointIsOverPicture6(e.X, e.Y) And selTextPath2 = 2 Then
                            ' Start dragging.
                            Dragging6 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX6 = logoLocation6.X - e.X
                            OffsetY6 = logoLocation6.Y - e.Y
                        End If
                    Case 3
                        ' The same rule applies to bottom-text path 3 when a circular style is
                        ' checked.
                        If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                            Exit Select
                        End If
                        If PointIsOverPicture7(e.X, e.Y) And selTextPath2 = 3 Then
                            ' Start dragging.
                            Dragging7 = True

                            ' Save the offset from the corner
                            ' to the point where the mouse went down.
                            OffsetX7 = logoLocation7.X - e.X
                            OffsetY7 = logoLocation7.Y - e.Y
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' While a drag is active, the layer's corner follows the cursor plus the saved offset.
    ''' Continuing the earlier example, moving to (60,50) gives (50,35). Otherwise the handler
    ''' hit-tests the layers to set the cursor and the overpic flags. Only the first active drag in
    ''' the ElseIf chain is moved, even if mouse down set more than one.
    ''' </summary>
    Private Sub pbNewLogo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbNewLogo.MouseMove
        ' See if we are dragging.
        If Dragging Then
            ' We are dragging. Move the object.
            ' Move the corner to the new location.
            Dim newloc As Point

            newloc = New Point(e.X + OffsetX, e.Y + OffsetY)
            ' The proposed corner goes through moveIsInBounds, together with the current location
            ' and pbNewLogo, before it is stored. Only X and Y are copied back, so the rectangle's
            ' size is unchanged.
            newloc = moveIsInBounds(newloc, logoLocation, pbNewLogo)
            logoLocation.X = newloc.X
            logoLocation.Y = newloc.Y
        ElseIf Dragging2 And selTextPath = 1 Then
            Dim newloc As Point

            newloc = New Point(e.X + OffsetX2, e.Y + OffsetY2)
            newloc = moveIsInBounds(newloc, logoLocation2, pbNewLogo)
            logoLocation2.X = newloc.X
            logoLocation2.Y = newloc.Y
        ElseIf Dragging3 And selTextPath = 2 Then
            Dim newloc As Point

            newloc = New Point(e.X + OffsetX3, e.Y + OffsetY3)
            newloc = moveIsInBounds(newloc, logoLocation3, pbNewLogo)
            logoLocation3.X = newloc.X
            logoLocation3.Y = newloc.Y
        ElseIf Dragging4 And selTextPath = 3 Then
            ' Layers 4 and 7 are only moved while no circular style is checked. This matches mouse
            ' down, which refuses to grab them in that mode.
            If Not rdoCircle.Checked And Not rdoMetallic.Checked And Not rdoCircle2.Checked Then
                Dim newloc As Point

                newloc = New Point(e.X + OffsetX4, e.Y + OffsetY4)
                newloc = moveIsInBounds(newloc, logoLocation4, pbNewLogo)
                logoLocation4.X = newloc.X
                logoLocation4.Y = newloc.Y
            End If
        ElseIf Dragging5 And selTextPath2 = 1 Then
            Dim newloc As Point

            newloc = New Point(e.X + OffsetX5, e.Y + OffsetY5)
            newloc = moveIsInBounds(newloc, logoLocation5, pbNewLogo)
            logoLocation5.X = newloc.X
            logoLocation5.Y = newloc.Y
        ElseIf Dragging6 And selTextPath2 = 2 Then
            Dim newloc As Point

            newloc = New Point(e.X + OffsetX6, e.Y + OffsetY6)
            newloc = moveIsInBounds(newloc, logoLocation6, pbNewLogo)
            logoLocation6.X = newloc.X
            logoLocation6.Y = newloc.Y
        ElseIf Dragging7 And selTextPath2 = 3 Then
            If Not rdoCircle.Checked And Not rdoMetallic.Checked And Not rdoCircle2.Checked Then
                Dim newloc As Point

                newloc = New Point(e.X + OffsetX7, e.Y + OffsetY7)
                newloc = moveIsInBounds(newloc, logoLocation7, pbNewLogo)
                logoLocation7.X = newloc.X
                logoLocation7.Y = newloc.Y
            End If
        Else
            ' We are not dragging. Set the cursor.
            Dim cur As Cursor = Cursors.Default
            ' overpic1 is updated on every move, but PointIsOverPicture returns False whenever the
            ' image checkbox is off. Any layer that is hit switches the cursor to SizeAll.
            If PointIsOverPicture(e.X, e.Y) Then
                cur = Cursors.SizeAll
                overpic1 = True
            Else
                overpic1 = False
            End If

            If fromFont Then
                'Top Text
                If Text1 = "" Then
                Else
                    ' Only the overpic flag for the current path is updated. Flags for the other
                    ' paths keep their last value until their path is selected and hovered again.
                    Select Case selTextPath
                        Case 1
                            If PointIsOverPicture2(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic2 = True
                            Else
                                overpic2 = False
                            End If
                        Case 2
                            If PointIsOverPicture3(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic3 = True
                            Else
                                overpic3 = False
                            End If
                        Case 3
                            If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                                Exit Select
                            End If
                            If PointIsOverPicture4(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic4 = True
                            Else
                                overpic4 = False
                            End If
                    End Select
                End If

                'Bottom Text
                If Text2 = "" Then
                Else
                    Select Case selTextPath2
                        Case 1
                            If PointIsOverPicture5(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic5 = True
                            Else
                                overpic5 = False
                            End If
                        Case 2
                            If PointIsOverPicture6(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic6 = True
                            Else
                                overpic6 = False
                            End If
                        Case 3
                            If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                                Exit Select
                            End If
                            If PointIsOverPicture7(e.X, e.Y) Then
                                cur = Cursors.SizeAll
                                overpic7 = True
                            Else
                                overpic7 = False
                            End If
                    End Select
                End If
            End If

            ' The cursor is only assigned when it differs, so it is not set on every move.
            If pbNewLogo.Cursor <> cur Then pbNewLogo.Cursor = cur
        End If

        ' The preview is repainted on every mouse move, whether or not anything is being dragged.
        LogoStyle()

    End Sub

    ''' <summary>
    ''' Ends every drag at once, whatever layer was being dragged.
    ''' </summary>
    Private Sub pbNewLogo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbNewLogo.MouseUp
        ' Stop dragging.
        Dragging = False
        Dragging2 = False
        Dragging3 = False
        Dragging4 = False
        Dragging5 = False
        Dragging6 = False
        Dragging7 = False
    End Sub

#End Region

    ' Return True if this point is on the
    ' picture or is transparent.
    Private Function PointIsOverPicture(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' The image layer is only hit-testable while chkFromImage is checked. With it unchecked
        ' the result is always False, so the image can be neither dragged nor wheel-resized.
        If chkFromImage.Checked Then
            ' See if this point is within the
            ' bounds of the Bitmap.
            If x < logoLocation.Left OrElse _
                y < logoLocation.Top OrElse _
                x >= logoLocation.Right OrElse _
                y >= logoLocation.Bottom _
            Then
                ' Right and Bottom are exclusive, so when logoLocation has the bitmap's size, x2
                ' and y2 stay between 0 and Width−1 or Height−1, as GetPixel needs. For a 100×100
                ' logo at (40,30), the point (139,129) maps to pixel (99,99) and (140,129) is a
                ' miss.
                Return False
            End If
            ' The point is within the Bitmap's
            ' bounds. Transparent?
            Dim x2 As Integer = x - logoLocation.X
            Dim y2 As Integer = y - logoLocation.Y
            ' A hit on the image layer moves focus to Slider1.
            Slider1.Focus()
            ' Any pixel with some opacity counts as a hit, so clicks on fully transparent areas
            ' fall through to the layers below.
            Return (curLogo.GetPixel(x2, y2).A > 0)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Hit test for top-text layer 2, using logoLocation2 and curLogo2. It is not tied to a
    ''' checkbox: callers only use it when fromFont is set, Text1 is not empty and selTextPath is 1.
    ''' </summary>
    Private Function PointIsOverPicture2(ByVal x As Integer, ByVal y As Integer) As Boolean

        ' See if this point is within the
        ' bounds of the Bitmap.
        If x < logoLocation2.Left OrElse _
            y < logoLocation2.Top OrElse _
            x >= logoLocation2.Right OrElse _
            y >= logoLocation2.Bottom _
        Then
            Return False
        End If
        ' The point is within the Bitmap's
        ' bounds. Transparent?
        Dim x2 As Integer = x - logoLocation2.X
        Dim y2 As Integer = y - logoLocation2.Y
        ' Focusing Slider2 here, and in the layer 3 and 4 tests, moves focus to the top-text size
        ' slider when a top-text layer is hit.
        Slider2.Focus()
        Return (curLogo2.GetPixel(x2, y2).A > 0)

    End Function

    ''' <summary>
    ''' Hit test for top-text layer 3 on path 2, using logoLocation3 and curLogo3 with the same
    ''' exclusive bounds and alpha rule.
    ''' </summary>
    Private Function PointIsOverPicture3(ByVal x As Integer, ByVal y As Integer) As Boolean

        ' See if this point is within the
        ' bounds of the Bitmap.
        If x < logoLocation3.Left OrElse _
            y < logoLocation3.Top OrElse _
            x >= logoLocation3.Right OrElse _
            y >= logoLocation3.Bottom _
        Then
            Return False
        End If
        ' The point is within the Bitmap's
        ' bounds. Transparent?
        Dim x2 As Integer = x - logoLocation3.X
        Dim y2 As Integer = y - logoLocation3.Y
        Slider2.Focus()
        Return (curLogo3.GetPixel(x2, y2).A > 0)

    End Function

    ''' <summary>
    ''' Hit test for top-text layer 4 on path 3. Callers skip it whenever a circular style is
    ''' checked, because that text is elliptical.
    ''' </summary>
    Private Function PointIsOverPicture4(ByVal x As Integer, ByVal y As Integer) As Boolean

        ' See if this point is within the
        ' bounds of the Bitmap.
        If x < logoLocation4.Left OrElse _
            y < logoLocation4.Top OrElse _
            x >= logoLocation4.Right OrElse _
            y >= logoLocation4.Bottom _
        Then
            Return False
        End If
        ' The point is within the Bitmap's
        ' bounds. Transparent?
        Dim x2 As Integer = x - logoLocation4.X
        Dim y2 As Integer = y - logoLocation4.Y
        Slider2.Focus()
        Return (curLogo4.GetPixel(x2, y2).A > 0)

    End Function

    ''' <summary>
    ''' Hit test for bottom-text layer 5 on path 1, using logoLocation5 and curLogo5. A hit moves
    ''' focus to Slider3, the bottom-text size slider.
    ''' </summary>
    Private Function PointIsOverPicture5(ByVal x As Integer, ByVal y As Integer) As Boolean

        ' See if this point is within the
        ' bounds of the Bitmap.
        If x < logoLocation5.Left OrElse _
            y < logoLocation5.Top OrElse _
            x >= logoLocation5.Right OrElse _
            y >= logoLocation5.Bottom _
        Then
            Return False
        End If
        ' The point is within the Bitmap's
        ' bounds. Transparent?
        Dim x2 As Integer = x - logoLocation5.X
        Dim y2 As Integer = y - logoLocation5.Y
        Slider3.Focus()
        ' As with the other layers, any pixel that is not fully transparent inside the rectangle
        ' counts as a hit.
        Return (curLogo5.GetPixel(x2, y2).A > 0)

    End Function

End Class
