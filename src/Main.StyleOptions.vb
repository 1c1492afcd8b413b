' Wires the Main form's logo style, border and shape radio buttons to the shared fields style,
' border and shape, and calls LogoStyle after each change so the logo is redrawn from those
' fields. The square, rounded-corner and home-plate shapes also rebuild both text bitmaps before
' they redraw. Two helpers switch groups of controls on or off. optionBtnsEnable enables controls
' according to whether ListView1 has items, whether plain style is chosen, and the image and text
' options. optionBtnsDisable turns them off and, when the list is empty, restores the default
' text, font, spacing, slider and pattern values. addPatterns fills the pattern combo box.
Imports System.Drawing.Imaging
Imports ColorPickerLib
Imports CustomFontDialog
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports AutoUpdaterDotNET


Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "event handlers Logo Style"
    ''' <summary>
    ''' CheckedChanged fires both when a radio button is set and when it is cleared, so this handler
    ''' acts only for the newly checked plain button. While rdoPlain is checked, optionBtnsEnable
    ''' skips its whole second block, so the shape, border and text controls keep whatever state
    ''' they had.
    ''' </summary>
    Private Sub rdoPlain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPlain.CheckedChanged
        If rdoPlain.Checked Then
            style = 1
            LogoStyle()
        End If
    End Sub

    ''' <summary>
    ''' There is no Checked test here, so style is set to 2 and LogoStyle runs both when this button
    ''' is set and when it is cleared. The value left in style is the one from the handler that runs
    ''' last.
    ''' </summary>
    Private Sub rdoSimple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSimple.CheckedChanged
        style = 2
        LogoStyle()
    End Sub

    ''' <summary>
    ''' Like the simple handler, this has no Checked test: style 3 is assigned and the logo redrawn
    ''' on every change of this button's state.
    ''' </summary>
    Private Sub rdoGlossy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGlossy.CheckedChanged
        style = 3
        LogoStyle()
    End Sub
#End Region

#Region "event handlers Logo Border"
    ''' <summary>
    ''' LogoStyle reads border. This handler also runs when rdoCircle2 forces this button on.
    ''' </summary>
    Private Sub rdoSingleBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSingleBorder.CheckedChanged
        'sets border size to single border when selection changes
        border = 1
        LogoStyle()
    End Sub

    ''' <summary>
    ''' optionBtnsEnable keeps this button disabled while rdoCircle2 is checked, so border 2 can
    ''' only be chosen together with the other shapes.
    ''' </summary>
    Private Sub rdoDoubleBorder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDoubleBorder.CheckedChanged
        'sets border size to double border when selection changes
        border = 2

        LogoStyle()
    End Sub
#End Region

#Region "event handlers Logo Shape"

    ''' <summary>
    ''' Unlike square, rounded corners and home plate, this shape does not rebuild the curved text
    ''' bitmaps before redrawing. optionBtnsEnable treats it as a curved shape and enables the
    ''' curved spacing, radians and diameter controls.
    ''' </summary>
    Private Sub rdoCircle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCircle.CheckedChanged
        'sets shape to circle when selection changes
        shape = 1

        LogoStyle()
    End Sub

    ''' <summary>
    ''' If rdoSingleBorder was not already checked, setting it raises that button's own
    ''' CheckedChanged, which sets border to 1 and calls LogoStyle. The logo is then drawn there and
    ''' again at the end of this handler. optionBtnsEnable pairs this shape with a disabled double
    ''' border and an enabled chkBaseballOnCircle2.
    ''' </summary>
    Private Sub rdoCircle2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCircle2.CheckedChanged
        'sets shape to second circle and single border when selection changes
        shape = 6
        rdoSingleBorder.Checked = True


        LogoStyle()
    End Sub

    Private Sub rdoSquare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSquare.CheckedChanged
        'sets shape to square when selection changes
        shape = 2

        ' getCurvedText leaves its result in the shared oBitmap, so the result is stored in
        ' originalLogo4 right away and then passed to scaleImage with 4. The second text's call
        ' below overwrites oBitmap, so this order must be kept. An empty text skips its rebuild
        ' and keeps its earlier bitmap.
        If Not text1 = "" Then
            getCurvedText()
            originalLogo4 = oBitmap
            scaleImage(originalLogo4, 4)
        End If
        ' The second text follows the same pattern: getCurvedText2 fills oBitmap, which is stored
        ' in originalLogo7 and scaled with 7.
        If Not text2 = "" Then
            getCurvedText2()
            originalLogo7 = oBitmap
            scaleImage(originalLogo7, 7)
        End If

        LogoStyle()
    End Sub

    Private Sub rdoRoundedCorners_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRoundedCorners.CheckedChanged
        'sets shape to rounded corners when selection changes
        shape = 3

        ' This is the same two-step rebuild as for the square shape. Each oBitmap result must be
        ' taken before the next getCurvedText call replaces it.
        If Not text1 = "" Then
            getCurvedText()
            originalLogo4 = oBitmap
            scaleImage(originalLogo4, 4)
        End If
        If Not text2 = "" Then
            getCurvedText2()
            originalLogo7 = oBitmap
            scaleImage(originalLogo7, 7)
        End If

        LogoStyle()
    End Sub

    Private Sub rdoHomePlate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHomePlate.CheckedChanged
        'sets shape to Home Plate when selection changes
        shape = 4

        ' This is again the same rebuild sequence, for shape 4, run before LogoStyle.
        If Not text1 = "" Then
            getCurvedText()
            originalLogo4 = oBitmap
            scaleImage(originalLogo4, 4)
        End If
        If Not text2 = "" Then
            getCurvedText2()
            originalLogo7 = oBitmap
            scaleImage(originalLogo7, 7)
        End If

        LogoStyle()
    End Sub

    ''' <summary>
    ''' Like the circle, this shape skips the text bitmap rebuild. optionBtnsEnable counts it among
    ''' the curved-text shapes.
    ''' </summary>
    Private Sub rdoMetallic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMetallic.CheckedChanged
        'sets shape to Metallic when selection changes
        shape = 5
        LogoStyle()
    End Sub

#End Region

#Region "subs"
    ''' <summary>
    ''' The routine has two independent blocks. The first runs when ListView1 has items, and the
    ''' second when plain style is not selected. Within the second block, the image and font
    ''' checkboxes and the two texts decide which detail controls open.
    ''' </summary>
    Private Sub optionBtnsEnable()
        ' This block only ever enables. With an empty list nothing here is switched off; that is
        ' left to optionBtnsDisable.
        If ListView1.Items.Count <> 0 Then
            rdoPlain.Enabled = True
            rdoSimple.Enabled = True
            rdoGlossy.Enabled = True
            btnSaveLogo.Enabled = True
            pbNewLogo.Enabled = True
            txtRed1.Enabled = True
            txtRed2.Enabled = True
            txtGreen1.Enabled = True
            txtGreen2.Enabled = True
            txtBlue1.Enabled = True
            txtBlue2.Enabled = True
            txtHex1.Enabled = True
            txtHex2.Enabled = True
            GEyeDropper1.Enabled = True
            GEyeDropper2.Enabled = True
            ColorComboBox1.Enabled = True
            ColorComboBox2.Enabled = True
        End If

        If Not rdoPlain.Checked Then
            chkShowGrid.Enabled = True
            rdoSingleBorder.Enabled = True
            ' Circle2 allows only a single border, so the double border is locked out and the
            ' baseball option opened. Every other shape reverses both settings.
            If rdoCircle2.Checked = True Then
                rdoDoubleBorder.Enabled = False
                chkBaseballOnCircle2.Enabled = True

            Else
                rdoDoubleBorder.Enabled = True
                chkBaseballOnCircle2.Enabled = False

            End If
            rdoCircle.Enabled = True
            rdoCircle2.Enabled = True
            rdoSquare.Enabled = True
            rdoRoundedCorners.Enabled = True
            rdoHomePlate.Enabled = True
            rdoMetallic.Enabled = True
            cboPatterns.Enabled = True
            chkFromImage.Enabled = True
            chkFromFont.Enabled = True
            chkUse3rdColor.Enabled = True
            ' The third-color picker is enabled only when chkUse3rdColor is checked. Unchecking it
            ' does not disable the picker here.
            If chkUse3rdColor.Checked Then
                GEyeDropper4.Enabled = True
                ColorComboBox4.Enabled = True

            End If

            ' And binds tighter than Or, so this reads as (image mode with curLogo loaded) or
            ' (font mode with text1) or (font mode with text2). For example, with chkFromFont
            ' checked, text1 empty and text2 "ABC", the third clause is true and the nudge buttons
            ' are enabled. The non-short-circuit operators evaluate every operand, which here are
            ' only reads.
            If chkFromImage.Checked = True And Not curLogo Is Nothing Or chkFromFont.Checked = True And Not text1 = "" Or chkFromFont.Checked = True And Not text2 = "" Then
                btnNudgeUp.Enabled = True
                btnNudgeDown.Enabled = True
                btnNudgeLeft.Enabled = True
                btnNudgeRight.Enabled = True
                btnCenterImage.Enabled = True
            Else
                btnNudgeUp.Enabled = False
                btnNudgeDown.Enabled = False
                btnNudgeLeft.Enabled = False
                btnNudgeRight.Enabled = False
                btnCenterImage.Enabled = False
            End If

            ' Slider1 depends only on image mode with a loaded curLogo, not on either text.
            If chkFromImage.Checked = True And Not curLogo Is Nothing Then
                Slider1.Enabled = True
            Else
                Slider1.Enabled = False
            End If


            If chkFromFont.Checked = True Then
                KryptonTabControl1.Enabled = True
                txtText1.Enabled = True
                txtText2.Enabled = True
                ' chkTextOnTop needs at least one nonempty text.
                If text1 <> "" Or text2 <> "" Then
                    chkTextOnTop.Enabled = True
                Else
                    chkTextOnTop.Enabled = False
                End If

                ' When text1 is empty, only Slider2 is turned off here. The first text's color,
                ' font, outline and path controls keep their current state.
                If Not text1 = "" Then

                    Slider2.Enabled = True
                    GEyeDropper3.Enabled = True
                    ColorComboBox3.Enabled = True
                    chkTextColor.Enabled = True
                    chkOutline1Color.Enabled = True
                    chkOutline2Color.Enabled = True
                    txtSelectedFont.Enabled = True
                    btnFont.Enabled = True
                    nudOutlineSize1.Enabled = True
                    nudOutlineSize2.Enabled = True
                    cboTextPath.Enabled = True


                    ' Path value 1 or 2 loads the straight-path percentage into nudLetterSpacing
                    ' and leaves nudRadians1 and nudDiameter1 untouched. Any other path value on a
                    ' circle, metallic or circle2 shape loads LetterSpacePercentageCurved1 and
                    ' opens radians and diameter. Any other combination disables all three. For
                    ' example, a path value other than 1 or 2 with rdoSquare checked disables all
                    ' three controls.
                    If selTextPath = 1 Or selTextPath = 2 Then
                        nudLetterSpacing.Enabled = True
                        nudLetterSpacing.Value = LetterSpacePercentage
                    ElseIf rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                        nudLetterSpacing.Enabled = True
                        nudLetterSpacing.Value = LetterSpacePercentageCurved1
                        nudRadians1.Enabled = True
                        nudDiameter1.Enabled = True
                    Else
                        nudLetterSpacing.Enabled = False
                        nudRadians1.Enabled = False
                        nudDiameter1.Enabled = False
                    End If


                    ' The angle control is used only for path value 2.
                    If selTextPath = 2 Then
                        nudAngle.Enabled = True
                    Else
                        nudAngle.Enabled = False
                    End If


                Else
                    Slider2.Enabled = False


                End If

                ' The second text mirrors the first, using selTextPath2, LetterSpacePercentage2,
                ' LetterSpacePercentageCurved2 and the controls with a 2 suffix.
                If Not text2 = "" Then
                    Slider3.Enabled = True
                    GEyeDropper5.Enabled = True
                    ColorComboBox5.Enabled = True
                    chkTextColor2.Enabled = True
                    chkOutline1Color2.Enabled = True
                    chkOutline2Color2.Enabled = True
                    txtSelectedFont2.Enabled = True
                    btnFont2.Enabled = True
                    nudOutlineSize1_2.Enabled = True
                    nudOutlineSize2_2.Enabled = True
                    cboTextPath2.Enabled = True


                    If selTextPath2 = 1 Or selTextPath2 = 2 Then
                        nudLetterSpacing2.Enabled = True
                        nudLetterSpacing2.Value = LetterSpacePercentage2
                    ElseIf rdoCircle.Checked = True Or rdoMetallic.Checked = True Or rdoCircle2.Checked = True Then
                        nudLetterSpacing2.Enabled = True
                        nudLetterSpacing2.Value = LetterSpacePercentageCurved2
                        nudRadians2.Enabled = True
                        nudDiameter2.Enabled = True
                    Else
                        nudLetterSpacing2.Enabled = False
                        nudRadians2.Enabled = False
                        nudDiameter2.Enabled = False
                    End If


                    If selTextPath2 = 2 Then
                        nudAngle2.Enabled = True
                    Else
                        nudAngle2.Enabled = False
                    End If

                Else
                    Slider3.Enabled = False
                End If
            Else
                ' Leaving font mode disables both text groups. nudRadians1, nudRadians2,
                ' nudDiameter1 and nudDiameter2 are not in this list and keep their state.
                KryptonTabControl1.Enabled = False
                GEyeDropper3.Enabled = False
                ColorComboBox3.Enabled = False
                chkTextColor.Enabled = False
                chkOutline1Color.Enabled = False
                chkOutline2Color.Enabled = False
                txtText1.Enabled = False
                txtSelectedFont.Enabled = False
                btnFont.Enabled = False
                nudOutlineSize1.Enabled = False
                nudOutlineSize2.Enabled = False
                nudLetterSpacing.Enabled = False
                nudAngle.Enabled = False
                cboTextPath.Enabled = False

                Slider2.Enabled = False
                chkTextOnTop.Enabled = False


                GEyeDropper5.Enabled = False
                ColorComboBox5.Enabled = False
                chkTextColor2.Enabled = False
                chkOutline1Color2.Enabled = False
                chkOutline2Color2.Enabled = False
                txtText2.Enabled = False
                txtSelectedFont2.Enabled = False
                btnFont2.Enabled = False
                nudOutlineSize1_2.Enabled = False
                nudOutlineSize2_2.Enabled = False
                nudLetterSpacing2.Enabled = False
                nudAngle2.Enabled = False
                cboTextPath2.Enabled = False

                Slider3.Enabled = False

            End If
        End If


    End Sub
    ''' <summary>
    ''' With an empty list, the routine first resets the text settings to defaults. It then disables
    ''' the shape, border, image and text controls whatever the list count is.
    ''' </summary>
    Private Sub optionBtnsDisable()
        If ListView1.Items.Count = 0 Then
            rdoPlain.Enabled = False
            rdoSimple.Enabled = False
            rdoGlossy.Enabled = False
            btnSaveLogo.Enabled = False
            pbNewLogo.Enabled = False
            txtRed1.Enabled = False
            txtRed2.Enabled = False
            txtGreen1.Enabled = False
            txtGreen2.Enabled = False
            txtBlue1.Enabled = False
            txtBlue2.Enabled = False
            txtHex1.Enabled = False
            txtHex2.Enabled = False

            chkUse3rdColor.Checked() = False
            chkTextColor.Checked() = True
            ' Both fonts are rebuilt as Courier New from the current selFontSize and selFontStyle
            ' in pixel units. txtSelectedFont2 shows selFont.Name, which matches selFont2 because
            ' both were just created with the same name.
            selFont = New Drawing.Font("Courier New", selFontSize, selFontStyle, GraphicsUnit.Pixel)
            txtSelectedFont.Text = selFont.Name
            txtText1.Text = "CALNOREN"
            nudOutlineSize1.Value = 0
            nudOutlineSize2.Value = 0
            nudLetterSpacing.Value = 100
            ' The curved spacing values are stored in fields rather than in a control.
            ' optionBtnsEnable copies them into nudLetterSpacing and nudLetterSpacing2 the next
            ' time a curved shape is active.
            LetterSpacePercentageCurved1 = 9
            nudAngle.Value = 4
            cboTextPath.Text = "Straight"

            chkTextColor2.Checked() = True
            selFont2 = New Drawing.Font("Courier New", selFontSize, selFontStyle, GraphicsUnit.Pixel)
            txtSelectedFont2.Text = selFont.Name
            txtText2.Text = "PICKOFF"
            nudOutlineSize1_2.Value = 0
            nudOutlineSize2_2.Value = 0
            nudLetterSpacing2.Value = 100
            LetterSpacePercentageCurved2 = 10
            nudAngle2.Value = 4
            cboTextPath2.Text = "Straight"
            GEyeDropper1.Enabled = False
            GEyeDropper2.Enabled = False
            ColorComboBox1.Enabled = False
            ColorComboBox2.Enabled = False
            ' All three sliders return to 120 together with the other defaults.
            Slider1.Value = 120
            Slider2.Value = 120
            Slider3.Value = 120
            ' "None" is the first entry added by addPatterns.
            cboPatterns.Text = "None"

        End If
        ' From here on, every control is disabled regardless of the list count, including the
        ' radians and diameter controls that optionBtnsEnable's font-mode branch leaves alone. The
        ' style buttons, RGB and hex boxes and the first two pickers are switched off only in the
        ' empty-list block above.
        KryptonTabControl1.Enabled = False


        rdoSingleBorder.Enabled = False
        rdoDoubleBorder.Enabled = False
        rdoCircle.Enabled = False
        rdoCircle2.Enabled = False
        rdoSquare.Enabled = False
        rdoRoundedCorners.Enabled = False
        rdoHomePlate.Enabled = False
        rdoMetallic.Enabled = False
        cboPatterns.Enabled = False
        Slider1.Enabled = False
        Slider2.Enabled = False
        Slider3.Enabled = False
        btnNudgeUp.Enabled = False
        btnNudgeDown.Enabled = False
        btnNudgeLeft.Enabled = False
        btnNudgeRight.Enabled = False
        btnCenterImage.Enabled = False
        chkFromImage.Enabled = False
        chkFromFont.Enabled = False
        chkUse3rdColor.Enabled = False
        GEyeDropper4.Enabled = False
        ColorComboBox4.Enabled = False
        chkBaseballOnCircle2.Enabled = False

        chkTextOnTop.Enabled = False
        chkShowGrid.Enabled = False

        GEyeDropper3.Enabled = False
        ColorComboBox3.Enabled = False
        chkTextColor.Enabled = False
        chkOutline1Color.Enabled = False
        chkOutline2Color.Enabled = False
        txtText1.Enabled = False
        txtSelectedFont.Enabled = False
        btnFont.Enabled = False
        nudOutlineSize1.Enabled = False
        nudOutlineSize2.Enabled = False
        nudLetterSpacing.Enabled = False
        nudAngle.Enabled = False
        nudRadians1.Enabled = False
        nudDiameter1.Enabled = False
        cboTextPath.Enabled = False

        GEyeDropper5.Enabled = False
        ColorComboBox5.Enabled = False
        chkTextColor2.Enabled = False
        chkOutline1Color2.Enabled = False
        chkOutline2Color2.Enabled = False
        txtText2.Enabled = False
        txtSelectedFont2.Enabled = False
        btnFont2.Enabled = False
        nudOutlineSize1_2.Enabled = False
        nudOutlineSize2_2.Enabled = False
        nudLetterSpacing2.Enabled = False
        nudAngle2.Enabled = False
        nudRadians2.Enabled = False
        nudDiameter2.Enabled = False
        cboTextPath2.Enabled = False


    End Sub
#End Region

#Region "Baseball Patterns"
    ''' <summary>
    ''' Each call appends to the existing items, so calling it twice duplicates the list. After
    ''' "None", the entries spell System.Drawing.Drawing2D.HatchStyle member names in alphabetical
    ''' order, and "None" is the default that optionBtnsDisable selects.
    ''' </summary>
    Private Sub addPatterns()

        cboPatterns.Items.Add("None")
        cboPatterns.Items.Add("BackwardDiagonal")
        cboPatterns.Items.Add("Cross")
        cboPatterns.Items.Add("DarkDownwardDiagonal")
        cboPatterns.Items.Add("DarkHorizontal")
        cboPatterns.Items.Add("DarkUpwardDiagonal")
        cboPatterns.Items.Add("DarkVertical")
        cboPatterns.Items.Add("DashedDownwardDiagonal")
        cboPatterns.Items.Add("DashedHorizontal")
        cboPatterns.Items.Add("DashedUpwardDiagonal")
        cboPatterns.Items.Add("DashedVertical")
        cboPatterns.Items.Add("DiagonalBrick")
        cboPatterns.Items.Add("DiagonalCross")
        cboPatterns.Items.Add("Divot")
        cboPatterns.Items.Add("DottedDiamond")
        cboPatterns.Items.Add("DottedGrid")
        cboPatterns.Items.Add("ForwardDiagonal")
        cboPatterns.Items.Add("Horizontal")
        cboPatterns.Items.Add("HorizontalBrick")
        cboPatterns.Items.Add("LargeCheckerBoard")
        cboPatterns.Items.Add("LargeConfetti")
        cboPatterns.Items.Add("LargeGrid")
        cboPatterns.Items.Add("LightDownwardDiagonal")
        cboPatterns.Items.Add("LightHorizontal")
        cboPatterns.Items.Add("LightUpwardDiagonal")
        cboPatterns.Items.Add("LightVertical")
        cboPatterns.Items.Add("NarrowHorizontal")
        cboPatterns.Items.Add("NarrowVertical")
        cboPatterns.Items.Add("OutlinedDiamond")
        cboPatterns.Items.Add("Percent05")
        cboPatterns.Items.Add("Percent10")
        cboPatterns.Items.Add("Percent20")
        cboPatterns.Items.Add("Percent25")
        cboPatterns.Items.Add("Percent30")
        cboPatterns.Items.Add("Percent40")
        cboPatterns.Items.Add("Percent50")
        cboPatterns.Items.Add("Percent60")
        cboPatterns.Items.Add("Percent70")
        cboPatterns.Items.Add("Percent75")
        cboPatterns.Items.Add("Percent80")
        cboPatterns.Items.Add("Percent90")
        cboPatterns.Items.Add("Plaid")
        cboPatterns.Items.Add("Shingle")
        cboPatterns.Items.Add("SmallCheckerBoard")
        cboPatterns.Items.Add("SmallConfetti")
        cboPatterns.Items.Add("SmallGrid")
        cboPatterns.Items.Add("SolidDiamond")
        cboPatterns.Items.Add("Sphere")
        cboPatterns.Items.Add("Trellis")
        cboPatterns.Items.Add("Vertical")
        cboPatterns.Items.Add("Wave")
        cboPatterns.Items.Add("Weave")
        cboPatterns.Items.Add("WideDownwardDiagonal")
        cboPatterns.Items.Add("WideUpwardDiagonal")
        cboPatterns.Items.Add("ZigZag")


    End Sub
#End Region

End Class
