' Handles the colour, pattern and text inputs of the logo editor form and turns each change into a
' redraw of the preview through LogoStyle. The hex boxes and the red, green and blue boxes for
' colours 1 and 2 feed each other. A six-digit hex value is split into the three channel boxes,
' whose handlers store the channel numbers and two-digit hex pieces and rebuild the hex box, and
' only after that is the Color built. Choosing a list item loads its saved settings and sizes the
' sliders from the current images. makeText picks straight, angled or curved rendering by
' selTextPath, and the straight and angled builders lay Text1 along a horizontal path and trim the
' result into oBitmap.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Math
Imports Pickoff.LogoTemplatesMod
Imports Pickoff.modFileIO

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Turns the list position into the HatchStyle that LogoStyle draws, which selPattern keeps as
    ''' its number. Items must be added or moved here together with the list. Cross and LargeGrid
    ''' are the same style, 4. Any index not listed, such as -1, leaves selPattern as it was.
    ''' </summary>
    Private Sub cboPatterns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPatterns.SelectedIndexChanged
        ' Every branch, and an unlisted index too, falls through to the LogoStyle call below, so
        ' the preview is redrawn even when selPattern keeps its old value.
        Select Case cboPatterns.SelectedIndex

            Case 0
                ' Index 0 stores the text "None" rather than a HatchStyle member, so the first
                ' list entry must stay the no-pattern choice.
                selPattern = "None"
            Case 1
                selPattern = HatchStyle.BackwardDiagonal
            Case 2
                selPattern = HatchStyle.Cross
            Case 3
                selPattern = HatchStyle.DarkDownwardDiagonal
            Case 4
                selPattern = HatchStyle.DarkHorizontal
            Case 5
                selPattern = HatchStyle.DarkUpwardDiagonal
            Case 6
                selPattern = HatchStyle.DarkVertical
            Case 7
                selPattern = HatchStyle.DashedDownwardDiagonal
            Case 8
                selPattern = HatchStyle.DashedHorizontal
            Case 9
                selPattern = HatchStyle.DashedUpwardDiagonal
            Case 10
                selPattern = HatchStyle.DashedVertical
            Case 11
                selPattern = HatchStyle.DiagonalBrick
            Case 12
                selPattern = HatchStyle.DiagonalCross
            Case 13
                selPattern = HatchStyle.Divot
            Case 14
                selPattern = HatchStyle.DottedDiamond
            Case 15
                selPattern = HatchStyle.DottedGrid
            Case 16
                selPattern = HatchStyle.ForwardDiagonal
            Case 17
                selPattern = HatchStyle.Horizontal
            Case 18
                selPattern = HatchStyle.HorizontalBrick
            Case 19
                selPattern = HatchStyle.LargeCheckerBoard
            Case 20
                selPattern = HatchStyle.LargeConfetti
            Case 21
                selPattern = HatchStyle.LargeGrid
            Case 22
                selPattern = HatchStyle.LightDownwardDiagonal
            Case 23
                selPattern = HatchStyle.LightHorizontal
            Case 24
                selPattern = HatchStyle.LightUpwardDiagonal
            Case 25
                selPattern = HatchStyle.LightVertical
            Case 26
                selPattern = HatchStyle.NarrowHorizontal
            Case 27
                selPattern = HatchStyle.NarrowVertical
            Case 28
                selPattern = HatchStyle.OutlinedDiamond
            Case 29
                selPattern = HatchStyle.Percent05
            Case 30
                selPattern = HatchStyle.Percent10
            Case 31
                selPattern = HatchStyle.Percent20
            Case 32
                selPattern = HatchStyle.Percent25
            Case 33
                selPattern = HatchStyle.Percent30
            Case 34
                selPattern = HatchStyle.Percent40
            Case 35
                selPattern = HatchStyle.Percent50
            Case 36
                selPattern = HatchStyle.Percent60
            Case 37
                selPattern = HatchStyle.Percent70
            Case 38
                selPattern = HatchStyle.Percent75
            Case 39
                selPattern = HatchStyle.Percent80
            Case 40
                selPattern = HatchStyle.Percent90
            Case 41
                selPattern = HatchStyle.Plaid
            Case 42
                selPattern = HatchStyle.Shingle
            Case 43
                selPattern = HatchStyle.SmallCheckerBoard
            Case 44
                selPattern = HatchStyle.SmallConfetti
            Case 45
                selPattern = HatchStyle.SmallGrid
            Case 46
                selPattern = HatchStyle.SolidDiamond
            Case 47
                selPattern = HatchStyle.Sphere
            Case 48
                selPattern = HatchStyle.Trellis
            Case 49
                selPattern = HatchStyle.Vertical
            Case 50
                selPattern = HatchStyle.Wave
            Case 51
                selPattern = HatchStyle.Weave
            Case 52
                selPattern = HatchStyle.WideDownwardDiagonal
            Case 53
                selPattern = HatchStyle.WideUpwardDiagonal
            Case 54
                selPattern = HatchStyle.ZigZag


        End Select

        ' Redraw with the new pattern, then move focus from the combo to the preview picture box.
        LogoStyle()
        pbNewLogo.Focus()
    End Sub

    Private Sub chkUse3rdColor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUse3rdColor.CheckedChanged
        ' The flag and the enabled state of the third-colour eyedropper and combo always change
        ' together; switching off leaves c6 and Color6 untouched, so the last third colour is
        ' still set when it is switched back on.
        If chkUse3rdColor.Checked = True Then
            Use3rdColor = True
            GEyeDropper4.Enabled = True
            ColorComboBox4.Enabled = True
        Else
            Use3rdColor = False
            GEyeDropper4.Enabled = False
            ColorComboBox4.Enabled = False
        End If
        LogoStyle()
    End Sub

    Private Sub GEyeDropper4_SelectedColorChanged(ByVal sender As Object, ByVal CurrColor As System.Drawing.Color) Handles GEyeDropper4.SelectedColorChanged
        ' Both this handler and the combo handler below write c6, its hex text Color6 and the
        ' panel colour, so the eyedropper and the combo stay in step whichever one the colour came
        ' from.
        ColorComboBox4.SelectedColor = CurrColor

        c6 = CurrColor
        Color6 = GetHexCode(CurrColor)
        panEyedropperL6.BackColor = CurrColor
        LogoStyle()
    End Sub

    Private Sub ColorComboBox4_SelectedColorChanged(ByVal sender As Object, ByVal e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles ColorComboBox4.SelectedColorChanged
        c6 = ColorComboBox4.SelectedColor
        Color6 = GetHexCode(ColorComboBox4.SelectedColor)
        panEyedropperL6.BackColor = ColorComboBox4.SelectedColor
        LogoStyle()
        ' Choosing a colour closes the list, so the flag is cleared here; otherwise the next click
        ' would be taken as a closing click and would not open the list.
        DroppedDown = False
    End Sub

    Private Sub ColorComboBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorComboBox4.Click
        ' DroppedDown tracks whether this handler last opened the list: a click while it is open
        ' only clears the flag, and a click while it is closed opens the list and sets the flag,
        ' so clicks alternate between opening and closing.
        If DroppedDown = True Then
            DroppedDown = False
        Else
            ColorComboBox4.PerformDropDown()
            DroppedDown = True
        End If
    End Sub

    Private Sub selectListviewItem()
        ' Nothing is loaded while no item is selected, which also happens for a moment when the
        ' selection moves from one item to another.
        If ListView1.SelectedItems.Count > 0 Then
            GetLogoInfo() 'Call GetLogoInfo from ModFileIO
            pbOriginalLogo.Image = originalLogo1Save
            SetAllControls()

            If fromImage = True Then
                ' Slider1 takes the larger side of the image logo, e.g. a 240 by 180 image sets it
                ' to 240.
                Slider1.Value = Max(curLogo.Width, curLogo.Height)
            End If

            If fromFont = True Then

                ' Each text path sizes Slider2 from its own bitmap, following the numbering
                ' makeText uses: 1 uses curLogo2, 2 uses curLogo3 and 3 uses curLogo4; any other
                ' value leaves Slider2 unchanged.
                Select Case selTextPath

                    Case 1 'Straight
                        Slider2.Value = Max(curLogo2.Width, curLogo2.Height)
                    Case 2
                        Slider2.Value = Max(curLogo3.Width, curLogo3.Height)
                    Case 3 'Round
                        ' makeText builds no bitmap for the circle, metallic and second circle
                        ' styles and only invalidates the preview, so here the slider comes from
                        ' the top text height times five: a height of 20 gives 100.
                        If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                            Slider2.Value = (ElipticalTextHeightTop * 5)
                        Else
                            Slider2.Value = Max(curLogo4.Width, curLogo4.Height)
                        End If

                End Select
            End If

            ' Suggested file name from the template name and both hex boxes, e.g. TempLogoName
            ' "Hawks" with FF0000 and 0000FF gives Hawks_FF0000_0000FF.png.
            txtNewTeamName.Text = TempLogoName & "_" & txtHex1.Text & "_" & txtHex2.Text & ".png"

            ' FocusedItem.Index is zero based and + binds tighter than &, so one is added before
            ' joining, e.g. the third item of ten shows 3 of 10 Image(s).
            ToolStripStatusLabel2.Text = ListView1.FocusedItem.Index + 1 & " of " & ListView1.Items.Count & " Image(s)"
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.SelectedIndexChanged
        selectListviewItem()
    End Sub

    Private Sub chkShowGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowGrid.CheckedChanged
        LogoStyle()
    End Sub

    Private Sub chkBaseballOnCircle2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBaseballOnCircle2.CheckedChanged
        LogoStyle()
    End Sub

    Private Sub KryptonTabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonTabControl1.SelectedIndexChanged

        ' Only two tabs are handled: the selected one gets a leading asterisk and the other gets
        ' its plain name back, so exactly one label is starred.
        If KryptonTabControl1.SelectedIndex = 0 Then
            KryptonTabControl1.SelectedTab.Text = " * Text 1"
            KryptonTabControl1.TabPages.Item(1).Text = "Text 2"
        Else
            KryptonTabControl1.SelectedTab.Text = " * Text 2"
            KryptonTabControl1.TabPages.Item(0).Text = "Text 1"
        End If

    End Sub

    ' input box handling txtHex1
    Private Sub txtHex1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHex1.TextChanged
        Dim int_removed As Int32
        Dim str_input As String = txtHex1.Text
        Dim int_cursorDelta As Integer = txtHex1.SelectionStart
        Dim str_test As String

        ' Each character of the current text is checked against charactersAllowed2; a bad one is
        ' replaced by 0 everywhere it occurs in str_input, and a message is shown for every bad
        ' position, so two bad characters give two messages.
        For n As Integer = 0 To txtHex1.Text.Length - 1
            str_test = txtHex1.Text.Substring(n, 1)
            If Not charactersAllowed2.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                ' int_removed is a flag, not a count: the caret moves back one place however many
                ' characters were replaced.
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid hexadecimal character. Hexadecimal characters must contain digits between '0' and '9', or letters between 'a' and 'f'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        ' Writing the cleaned text back raises TextChanged again when it differs; that second pass
        ' finds only allowed characters.
        txtHex1.Text = str_input
        txtHex1.Select(int_cursorDelta - int_removed, 0)
        ' Only a full six-character value is applied; shorter or longer input leaves Color1, c1
        ' and the preview as they were.
        If str_input.Length = 6 Then
            ' Each pair is read as a hexadecimal number, so two digits always give 0 to 255, e.g.
            ' 1E90FF gives 30, 144 and 255; setting the channel boxes runs their handlers when the
            ' text changes, and those store strR1, strG1, strB1 and the hex pieces and write
            ' txtHex1 back, re-entering this handler.
            txtRed1.Text = CInt("&H" & str_input.Substring(0, 2)) 'Red text change
            txtGreen1.Text = CInt("&H" & str_input.Substring(2, 2)) 'Green text change
            txtBlue1.Text = CInt("&H" & str_input.Substring(4, 2)) 'Blue text change

            Color1 = str_input
            ' c1 is built from strR1, strG1 and strB1, which only the channel box handlers set, so
            ' it depends on the three assignments above having run those handlers first.
            c1 = Drawing.Color.FromArgb(strR1, strG1, strB1)
            panEyedropperL1.BackColor = Color.FromArgb(c1.R, c1.G, c1.B)
            pnlSample.BackColor = Color.FromArgb(c1.R, c1.G, c1.B)
            ' Same name pattern as in selectListviewItem but taken from Color1 and Color2, e.g.
            ' Hawks_1E90FF_000000.
            NewLogoName = TempLogoName & "_" & Color1 & "_" & Color2
            txtNewTeamName.Text = NewLogoName & ".png"
            LogoStyle()

        End If
    End Sub
    '===========================================================================================

    Private Sub txtHex2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHex2.TextChanged
        Dim int_removed As Int32
        Dim str_input As String = txtHex2.Text
        Dim int_cursorDelta As Integer = txtHex2.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtHex2.Text.Length - 1
            str_test = txtHex2.Text.Substring(n, 1)
            If Not charactersAllowed2.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid hexadecimal character. Hexadecimal characters must contain digits between '0' and '9', or letters between 'a' and 'f'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtHex2.Text = str_input
        txtHex2.Select(int_cursorDelta - int_removed, 0)
        ' Same steps as for txtHex1 but for the second colour; c2 comes from strR2, strG2 and
        ' strB2, set by the channel handlers that the three assignments below run.
        If str_input.Length = 6 Then
            txtRed2.Text = CInt("&H" & str_input.Substring(0, 2)) 'Red text change
            txtGreen2.Text = CInt("&H" & str_input.Substring(2, 2)) 'Green text change
            txtBlue2.Text = CInt("&H" & str_input.Substring(4, 2)) 'Blue text change
            Color2 = str_input
            c2 = Drawing.Color.FromArgb(strR2, strG2, strB2)
            ' The second colour is shown as the sample text colour, while the first colour fills
            ' the sample panel behind it.
            panEyedropperL2.BackColor = Color.FromArgb(c2.R, c2.G, c2.B)
            lblSampleText.ForeColor = Color.FromArgb(c2.R, c2.G, c2.B)
            NewLogoName = TempLogoName & "_" & Color1 & "_" & Color2
            txtNewTeamName.Text = NewLogoName & ".png"
            LogoStyle()
        End If
    End Sub

    '=========================================================================================== 
    ' RGB input handling - Red 1
    Private Sub txtRed1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRed1.TextChanged
        ' An emptied box leaves the colour as it is until a digit is typed.
        If txtRed1.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtRed1.Text
        Dim int_cursorDelta As Integer = txtRed1.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtRed1.Text.Length - 1
            str_test = txtRed1.Text.Substring(n, 1)
            ' charactersAllowed1 is checked one character at a time, so any run of allowed digits
            ' passes whatever number it makes.
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtRed1.Text = str_input
        txtRed1.Select(int_cursorDelta - int_removed, 0)
        ' Hex converts the numeric string, e.g. "200" gives C8 and "7" gives 7, which is padded
        ' below to 07 so each channel adds two characters.
        HexR1 = Hex(str_input)
        strR1 = str_input
        ' str_input is compared as a number, so "9" counts as below 16 while "16" does not.
        If str_input < 16 Then
            HexR1 = "0" & HexR1
        End If
        ' Rebuilds the hex box from this channel and the pieces the other two boxes last stored,
        ' which runs txtHex1_TextChanged; a value above 255, such as 300, gives 12C and a
        ' seven-character hex that the length check there does not apply.
        txtHex1.Text = HexR1 & HexG1 & HexB1
    End Sub

    '=========================================================================================== 
    ' RGB input handling - Red 2
    Private Sub txtRed2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRed2.TextChanged
        ' Mirrors txtRed1 for the second colour, including the early exit on an empty box, but
        ' stores HexR2 and strR2 and rebuilds txtHex2.
        If txtRed2.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtRed2.Text
        Dim int_cursorDelta As Integer = txtRed2.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtRed2.Text.Length - 1
            str_test = txtRed2.Text.Substring(n, 1)
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtRed2.Text = str_input
        txtRed2.Select(int_cursorDelta - int_removed, 0)
        HexR2 = Hex(str_input)
        strR2 = str_input
        If str_input < 16 Then
            HexR2 = "0" & HexR2
        End If
        txtHex2.Text = HexR2 & HexG2 & HexB2
    End Sub

    '===========================================================================================
    ' RGB input handling - Green 1
    Private Sub txtGreen1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGreen1.TextChanged
        ' Mirrors txtRed1 for the green channel of colour 1, storing HexG1 and strG1 before
        ' rebuilding txtHex1.
        If txtGreen1.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtGreen1.Text
        Dim int_cursorDelta As Integer = txtGreen1.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtGreen1.Text.Length - 1
            str_test = txtGreen1.Text.Substring(n, 1)
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtGreen1.Text = str_input
        txtGreen1.Select(int_cursorDelta - int_removed, 0)
        HexG1 = Hex(str_input)
        strG1 = str_input
        If str_input < 16 Then
            HexG1 = "0" & HexG1
        End If
        txtHex1.Text = HexR1 & HexG1 & HexB1
    End Sub

    '=========================================================================================== 
    ' RGB input handling - Green 2
    Private Sub txtGreen2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGreen2.TextChanged
        ' Mirrors txtRed2 for the green channel of colour 2, storing HexG2 and strG2 before
        ' rebuilding txtHex2.
        If txtGreen2.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtGreen2.Text
        Dim int_cursorDelta As Integer = txtGreen2.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtGreen2.Text.Length - 1
            str_test = txtGreen2.Text.Substring(n, 1)
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtGreen2.Text = str_input
        txtGreen2.Select(int_cursorDelta - int_removed, 0)
        HexG2 = Hex(str_input)
        strG2 = str_input
        If str_input < 16 Then
            HexG2 = "0" & HexG2
        End If
        txtHex2.Text = HexR2 & HexG2 & HexB2
    End Sub

    Private Sub txtBlue1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBlue1.TextChanged
        ' Mirrors txtRed1 for the blue channel of colour 1, storing HexB1 and strB1 before
        ' rebuilding txtHex1.
        If txtBlue1.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtBlue1.Text
        Dim int_cursorDelta As Integer = txtBlue1.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtBlue1.Text.Length - 1
            str_test = txtBlue1.Text.Substring(n, 1)
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtBlue1.Text = str_input
        txtBlue1.Select(int_cursorDelta - int_removed, 0)
        HexB1 = Hex(str_input)
        strB1 = str_input
        If str_input < 16 Then
            HexB1 = "0" & HexB1
        End If
        txtHex1.Text = HexR1 & HexG1 & HexB1
    End Sub

    '=========================================================================================== 
    ' RGB input handling - Blue 2
    Private Sub txtBlue2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBlue2.TextChanged
        ' Mirrors txtRed2 for the blue channel of colour 2, storing HexB2 and strB2 before
        ' rebuilding txtHex2.
        If txtBlue2.Text = "" Then Exit Sub
        Dim int_removed As Int32
        Dim str_input As String = txtBlue2.Text
        Dim int_cursorDelta As Integer = txtBlue2.SelectionStart
        Dim str_test As String

        For n As Integer = 0 To txtBlue2.Text.Length - 1
            str_test = txtBlue2.Text.Substring(n, 1)
            If Not charactersAllowed1.Contains(str_test) Then
                str_input = str_input.Replace(str_test, 0)
                int_removed = 1
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Invalid value. must contain digits between '0' and '255'", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Next
        txtBlue2.Text = str_input
        txtBlue2.Select(int_cursorDelta - int_removed, 0)
        HexB2 = Hex(str_input)
        strB2 = str_input
        If str_input < 16 Then
            HexB2 = "0" & HexB2
        End If
        txtHex2.Text = HexR2 & HexG2 & HexB2
    End Sub

    Private Sub makeText()
        ' Nothing is rendered for empty text, so the previous originalLogo bitmaps stay as they
        ' were.
        If Text1 <> "" Then
            Select Case selTextPath
                ' The path number decides which bitmap receives the result and the index passed to
                ' scaleImage: 1 straight into originalLogo2, 2 angled into originalLogo3, 3 curved
                ' into originalLogo4.
                Case 1
                    getStraightText() 'Get the straight text to create the oBitmap
                    originalLogo2 = oBitmap
                    ResizeModule.scaleImage(originalLogo2, 2)
                Case 2
                    getAngledText() 'Get Angled text
                    originalLogo3 = oBitmap
                    ResizeModule.scaleImage(originalLogo3, 3)
                Case 3

                    ' The circle, metallic and second circle styles get no bitmap here; the
                    ' preview is only invalidated so it repaints, and DoNotLoad suppresses even
                    ' that.
                    If rdoCircle.Checked Or rdoMetallic.Checked Or rdoCircle2.Checked Then
                        If DoNotLoad = False Then
                            pbNewLogo.Invalidate()
                        End If
                    Else
                        getCurvedText() 'else get the circular or round text
                        originalLogo4 = oBitmap
                        ResizeModule.scaleImage(originalLogo4, 4)
                    End If

            End Select
        End If
    End Sub

    Private Sub getStraightText()
        Dim path As GraphicsPath = New GraphicsPath() 'Straight Text
        Dim textPath As New TextOnPath(FontOutlineSize1, FontOutlineSize2) 'Straight text
        ' The path length grows with the text at 150 pixels per character plus one more, e.g. five
        ' letters give a line from x 1 to x 900 at y 75.
        Dim addLength As Integer = Text1.Length + 1

        path.AddLine(New Point(1, 75), New Point(150 * addLength, 75)) 'Straight text

        textPath.PathDataTOP = path.PathData
        textPath.FontTOP = New Drawing.Font(selFont.Name, selFontSize, selFontStyle)


        ' Rebuilding each colour from R, G and B alone makes the fill and both other text colours
        ' fully opaque, whatever alpha c3, c4 and c5 carry.
        textPath.FillColorTOP = Drawing.Color.FromArgb(c3.R, c3.G, c3.B)
        textPath.ColorTOP1 = Drawing.Color.FromArgb(c4.R, c4.G, c4.B)
        textPath.ColorTOP2 = Drawing.Color.FromArgb(c5.R, c5.G, c5.B)



        textPath.TextTOP = Text1
        textPath.ShowPath = False

        textPath.PathAlignTOP = PathAlign.Center
        textPath.LetterSpacePercentage = LetterSpacePercentage
        textPath.TextPathPosition = TextPosition.CenterPath
        ' The rendered bitmap is trimmed by TrimBitmap and left in oBitmap for makeText to store
        ' and scale.
        oBitmap = textPath.TextOnPathBitmap()
        oBitmap = TrimBitmap(oBitmap)

        ' Only the path is disposed here; the bitmap in oBitmap is still used by makeText.
        path.Dispose()
    End Sub

    Private Sub getAngledText()
        ' Builds exactly the same path, font, colours and layout as getStraightText; the two
        ' differ only in where makeText stores the result, originalLogo3 with scale index 3.
        Dim path As GraphicsPath = New GraphicsPath() 'Straight Text
        Dim textPath As New TextOnPath(FontOutlineSize1, FontOutlineSize2) 'Straight text
        Dim addLength As Integer = Text1.Length + 1

        path.AddLine(New Point(1, 75), New Point(150 * addLength, 75)) 'Straight text

        textPath.PathDataTOP = path.PathData
        textPath.FontTOP = New Drawing.Font(selFont.Name, selFontSize, selFontStyle)

        textPath.FillColorTOP = Drawing.Color.FromArgb(c3.R, c3.G, c3.B)
        textPath.ColorTOP1 = Drawing.Color.FromArgb(c4.R, c4.G, c4.B)
        textPath.ColorTOP2 = Drawing.Color.FromArgb(c5.R, c5.G, c5.B)

        textPath.TextTOP = Text1
        textPath.ShowPath = False

        textPath.PathAlignTOP = PathAlign.Center
        textPath.LetterSpacePercentage = LetterSpacePercentage
        textPath.TextPathPosition = TextPosition.CenterPath
        oBitmap = textPath.TextOnPathBitmap()
        oBitmap = TrimBitmap(oBitmap)

        path.Dispose()
    End Sub

End Class
