' Jobs 5 to 13: the team name, the colours, style, border, shape, pattern, third colour, the image
' and text layers and the grid, each seen on the canvas or in the boxes the program keeps in step.
<Collection("Program")>
Public Class EditorTests

    ''' <summary>
    ''' Typing a team name should update the sample label at once and build the new file name from
    ''' it. Spaces become underscores, then come the hex of colour 1 and colour 2 (the defaults
    ''' 000000 and ffffff) and ".png".
    ''' </summary>
    <Fact>
    Public Sub TeamName_UpdatesSampleAndFileName()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.txtOriginalFilename.Text = "New York"
                   Assert.Equal("New York", window.lblSampleText.Text)
                   Assert.Equal("New_York_000000_ffffff.png", window.txtNewTeamName.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Colours_ButtonHexAndRgbKeepInStep()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   ' Setting colour 1 through its combo box should fill its hex and RGB boxes, so
                   ' blue (0, 0, 255) gives "0000ff" and 255 in the blue box.
                   window.ColorComboBox1.SelectedColor = Color.FromArgb(0, 0, 255)
                   Assert.Equal("0000ff", window.txtHex1.Text)
                   Assert.Equal("255", window.txtBlue1.Text)
                   ' A hex typed for colour 2 works the other way: "12ab3c" splits into 12, ab and
                   ' 3c, which are 18, 171 and 60. The green box then reads 171 and the sample
                   ' text takes that colour.
                   window.txtHex2.Text = "12ab3c"
                   Assert.Equal("171", window.txtGreen2.Text)
                   Assert.Equal(Color.FromArgb(18, 171, 60), window.lblSampleText.ForeColor)
                   ' Changing one RGB box rewrites only its pair in the hex: red 255 turns
                   ' "12ab3c" into "ffab3c". The file name and the canvas both follow.
                   window.txtRed2.Text = "255"
                   Assert.Equal("ffab3c", window.txtHex2.Text)
                   Assert.EndsWith("_0000ff_ffab3c.png", window.txtNewTeamName.Text)
                   ' The point (3, 75) is near the left edge at half the height of the 150-pixel
                   ' canvas; these tests expect colour 2 there on the Simple circle badge.
                   Assert.True(SameColour(Color.FromArgb(255, 171, 60), Canvas().GetPixel(3, 75)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Colours_BadCharactersAreReportedAndReplacedByZero()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.txtHex1.Text = "ffffff"
                   ' Each OK answer is set up before the edit that brings up the report, because
                   ' the report appears while the typing is being handled.
                   Ui.Answer(Ui.Press("OK"))
                   ' Typing "x" over the third character gives "ffxfff". The program reports it
                   ' and puts 0 in its place, so the hex reads "ff0fff" and green becomes 0x0f,
                   ' which is 15.
                   Type(window.txtHex1, 2, "x")
                   Assert.Equal("ff0fff", window.txtHex1.Text)
                   Assert.Contains("Invalid hexadecimal character", Ui.Seen(0))
                   Assert.Equal("15", window.txtGreen1.Text)
                   Ui.Answer(Ui.Press("OK"))
                   ' "15" has only two characters, so Type inserts "x" at the end, giving "15x".
                   ' The x is reported and replaced by 0, giving 150, which is 96 in hex, so
                   ' colour 1 becomes "ff96ff".
                   Type(window.txtGreen1, 2, "x")
                   Assert.Equal("150", window.txtGreen1.Text)
                   Assert.Contains("Invalid value", Ui.Seen(1))
                   Assert.Equal("ff96ff", window.txtHex1.Text)
                   ' Emptying every RGB box should leave the hex as it was, not zero it. A digit
                   ' typed later in one box rewrites only its own pair, so 7 becomes "07".
                   For Each box In {window.txtRed1, window.txtGreen1, window.txtBlue1, window.txtRed2, window.txtGreen2, window.txtBlue2}
                       box.Text = ""
                   Next
                   Assert.Equal("ff96ff", window.txtHex1.Text)
                   window.txtRed1.Text = "7"
                   Assert.Equal("0796ff", window.txtHex1.Text)
               End Sub)
    End Sub

    ''' <summary>Types over one character of a box, as a user does, the caret after it.</summary>
    Private Shared Sub Type(box As TextBox, position As Integer, text As String)
        ' Selecting one character and setting SelectedText replaces it. When position is at the
        ' end of the text, the selection is empty and the text is inserted instead, which the "15"
        ' case relies on.
        box.Select(position, 1)
        box.SelectedText = text
    End Sub

    <Fact>
    Public Sub Colours_EyedropperPicksTheColourUnderThePointer()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   ' The window is painted and its messages pumped first, because the pick should
                   ' take the colour under the cursor, placed here inside panEyedropperL2, which
                   ' is white.
                   window.Refresh()
                   Application.DoEvents()
                   Cursor.Position = window.panEyedropperL2.PointToScreen(New Point(5, 5))
                   ' The eyedropper's protected mouse handlers are called directly through Mouse,
                   ' so no real click reaches the screen.
                   Mouse(window.GEyeDropper1, "OnMouseDown", 5, 5)
                   Mouse(window.GEyeDropper1, "OnMouseUp", 5, 5)
                   Assert.Equal("ffffff", window.txtHex1.Text)
                   Assert.Equal(Color.White.ToArgb(), window.ColorComboBox1.SelectedColor.ToArgb())
               End Sub)
    End Sub

    ''' <summary>
    ''' Simple shows the badge and enables the shape choice, and Glossy keeps colour 2 at (3, 75).
    ''' Plain switches the logo-creator label to OFF, disables the shapes and shows a picture the
    ''' size of the built-in Pickoff resource.
    ''' </summary>
    <Fact>
    Public Sub Style_PlainShowsTheBuiltInPictureAndSimpleDrawsTheBadge()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   Assert.Equal("Logo Creator Mode: ON", window.LabelEx1.Text)
                   Assert.True(window.rdoCircle.Enabled)
                   Assert.True(SameColour(Color.White, Canvas().GetPixel(3, 75)))
                   window.rdoGlossy.Checked = True
                   Assert.True(SameColour(Color.White, Canvas().GetPixel(3, 75)))
                   window.rdoPlain.Checked = True
                   Assert.Equal("Logo Creator Mode: OFF", window.LabelEx1.Text)
                   Assert.False(window.rdoCircle.Enabled)
                   Assert.Equal(Global.Pickoff.My.Resources.Pickoff.Size, window.pbNewLogo.Image.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub BorderAndShape_ChangeTheBadge()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   ' In the circle, the corner (3, 3) is fully transparent, while (5, 75) on the
                   ' rim is white with a single border and black with a double one.
                   window.rdoCircle.Checked = True
                   Assert.Equal(0, Canvas().GetPixel(3, 3).A)
                   Assert.True(SameColour(Color.White, Canvas().GetPixel(5, 75)))
                   window.rdoDoubleBorder.Checked = True
                   Assert.True(SameColour(Color.Black, Canvas().GetPixel(5, 75)))
                   ' The square fills that corner, and the home plate leaves (10, 140), near the
                   ' bottom left, transparent.
                   window.rdoSquare.Checked = True
                   Assert.True(SameColour(Color.White, Canvas().GetPixel(3, 3)))
                   window.rdoHomePlate.Checked = True
                   Assert.Equal(0, Canvas().GetPixel(10, 140).A)
                   ' Choosing Circle2 should force the single border, disable the double one and
                   ' enable the baseball check box.
                   window.rdoCircle2.Checked = True
                   Assert.True(window.rdoSingleBorder.Checked)
                   Assert.False(window.rdoDoubleBorder.Enabled)
                   Assert.True(window.chkBaseballOnCircle2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub Pattern_HatchesTheCentre()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkFromImage.Checked = False
                   Assert.Equal("None", window.cboPatterns.Text)
                   Assert.Equal(1, CentreColours().Count)
                   window.cboPatterns.SelectedIndex = 2
                   Assert.True(CentreColours().Count > 1)
               End Sub)
    End Sub

    ''' <summary>
    ''' Gathers the distinct ARGB values of x and y from 60 to 90 inclusive, which is 31 by 31 or
    ''' 961 pixels around the canvas centre (75, 75).
    ''' </summary>
    Private Shared Function CentreColours() As HashSet(Of Integer)
        Dim colours As New HashSet(Of Integer)
        For x As Integer = 60 To 90
            For y As Integer = 60 To 90
                colours.Add(Canvas().GetPixel(x, y).ToArgb())
            Next
        Next
        Return colours
    End Function

    <Fact>
    Public Sub ThirdColour_FillsTheBand()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkUse3rdColor.Checked = True
                   Assert.True(window.ColorComboBox4.Enabled)
                   window.ColorComboBox4.SelectedColor = Color.FromArgb(0, 128, 0)
                   Assert.True(SameColour(Color.FromArgb(0, 128, 0), Canvas().GetPixel(8, 75)))
                   window.chkUse3rdColor.Checked = False
                   Assert.True(SameColour(Color.Black, Canvas().GetPixel(8, 75)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImageLayer_SizeCentreAndNudge()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.Slider1.Value = 60
                   Assert.Equal(60, curLogo.Width)
                   window.btnCenterImage.PerformClick()
                   Assert.Equal(New Point(75, 75), New Point(logoLocation.X + logoLocation.Width \ 2, logoLocation.Y + logoLocation.Height \ 2))
                   window.btnNudgeRight.PerformClick()
                   Assert.Equal(76, logoLocation.X + logoLocation.Width \ 2)
                   Assert.True(SameColour(Color.Red, Canvas().GetPixel(76 + 20, 75)))
                   window.chkFromImage.Checked = False
                   Assert.False(window.Slider1.Enabled)
                   Assert.True(SameColour(Color.Black, Canvas().GetPixel(76 + 20, 75)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImageLayer_DragWheelAndHeldNudge()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.btnCenterImage.PerformClick()
                   ' Dragging from (75, 75) to (85, 70) moves the logo 10 right and 5 up, leaving
                   ' its corner at (25, 49); a move after the button is released must not shift
                   ' it.
                   Mouse(window.pbNewLogo, "OnMouseDown", 75, 75)
                   Mouse(window.pbNewLogo, "OnMouseMove", 85, 70)
                   Mouse(window.pbNewLogo, "OnMouseUp", 85, 70)
                   Assert.Equal(New Point(25, 49), logoLocation.Location)
                   Mouse(window.pbNewLogo, "OnMouseMove", 300, 300)
                   Assert.Equal(New Point(25, 49), logoLocation.Location)
                   ' With the pointer over the canvas at (80, 75), one wheel notch up adds 2 to
                   ' the size, so 120 becomes 122 and the logo width follows.
                   window.Slider1.Value = 120
                   Mouse(window.pbNewLogo, "OnMouseMove", 80, 75)
                   Wheel(window.Slider1, 120)
                   Assert.Equal(122, window.Slider1.Value)
                   Assert.Equal(122, curLogo.Width)
                   ' At 150 a notch up changes nothing. With the pointer at (2, 2), a notch down
                   ' should also leave 150, unlike the notch at (80, 75).
                   window.Slider1.Value = 150
                   Wheel(window.Slider1, 120)
                   Assert.Equal(150, window.Slider1.Value)
                   Mouse(window.pbNewLogo, "OnMouseMove", 2, 2)
                   Wheel(window.Slider1, -120)
                   Assert.Equal(150, window.Slider1.Value)
                   ' Holding nudge-up for 600 ms of pumped messages must move the logo more than
                   ' one pixel, so the button repeats while held.
                   Dim before As Integer = logoLocation.Y
                   Mouse(window.btnNudgeUp, "OnMouseDown", 5, 5)
                   Ui.Pump(600)
                   Mouse(window.btnNudgeUp, "OnMouseUp", 5, 5)
                   Assert.True(logoLocation.Y < before - 1)
               End Sub)
    End Sub

    ''' <summary>Turns the wheel one notch as the window gets it here: a message to the focused control.</summary>
    Private Shared Sub Wheel(focused As Control, delta As Integer)
        ' WndProc is protected, so it is reached through reflection on Control. 0x20A is the
        ' mouse-wheel message, whose wParam carries the delta in its high 16 bits; 120 is one
        ' notch.
        Dim handler = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        handler.Invoke(focused, {Message.Create(focused.Handle, &H20A, New IntPtr(delta << 16), IntPtr.Zero)})
    End Sub

    ''' <summary>Raises a mouse event on a control as the pointer would.</summary>
    Private Shared Sub Mouse(target As Control, raise As String, x As Integer, y As Integer)
        ' Invoke dispatches virtually, so a control's overrides of these protected On methods run,
        ' but no Windows message is sent. The arguments describe a single left click at (x, y)
        ' with no wheel delta.
        Dim handler = GetType(Control).GetMethod(raise, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        handler.Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub TextLayer_DrawsBothLinesAndFollowsThePath()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkFromImage.Checked = False
                   window.chkFromFont.Checked = True
                   Assert.True(window.txtText1.Enabled)
                   Assert.NotNull(curLogo2)
                   window.txtText2.Text = ""
                   window.ColorComboBox3.SelectedColor = Color.FromArgb(0, 0, 255)
                   Assert.True(Count(Canvas(), Color.FromArgb(0, 0, 255)) > 50)
                   window.txtText2.Text = "SOX"
                   window.chkTextColor2.Checked = True
                   window.ColorComboBox5.SelectedColor = Color.FromArgb(0, 255, 0)
                   Assert.True(Count(Canvas(), Color.FromArgb(0, 255, 0)) > 50)
                   ' Path index 2 is stored as 3 in selTextPath, one more than the index, and
                   ' Slider2 is set to 120.
                   window.cboTextPath.SelectedIndex = 2
                   Assert.Equal(3, selTextPath)
                   Assert.Equal(120, window.Slider2.Value)
                   ' Drawing the curved text keeps the index of the logo picked in the list.
                   window.pbNewLogo.Refresh()
                   Assert.Equal(0, i)
                   Assert.True(Count(Canvas(), Color.FromArgb(0, 0, 255)) > 50)
                   ' A text of only spaces draws nothing, straight or angled, and letters draw again.
                   window.txtText2.Text = ""
                   window.cboTextPath.SelectedIndex = 0
                   window.txtText1.Text = " "
                   Assert.Equal(0, Count(Canvas(), Color.FromArgb(0, 0, 255)))
                   window.cboTextPath.SelectedIndex = 1
                   Assert.Equal(0, Count(Canvas(), Color.FromArgb(0, 0, 255)))
                   window.txtText1.Text = " SOX"
                   Assert.True(Count(Canvas(), Color.FromArgb(0, 0, 255)) > 50)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLayer_FontButtonsArrowsSpacingAndOutlines()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkFromImage.Checked = False
                   window.chkFromFont.Checked = True
                   ' The arrow buttons step through the path list. From the straight path, one ">"
                   ' gives Angled and a second gives index 2 (selTextPath 3); two "<" later return
                   ' it to 1.
                   Dim arrow = Function(direction As String) DirectCast(Ui.FindButton(window.KryptonTabPage1, direction), IButtonControl)
                   arrow(">").PerformClick()
                   Assert.Equal("Angled", window.cboTextPath.Text)
                   arrow(">").PerformClick()
                   Assert.Equal(3, selTextPath)
                   window.cboTextPath2.SelectedIndex = 2
                   ' As after a start on the circle: no curved picture has been made yet.
                   curLogo4 = Nothing
                   curLogo7 = Nothing
                   ' Two answers are queued in order: Bold for the first font dialog and Italic
                   ' for the second, which opens from the second tab.
                   Ui.Answer(ChooseStyle("Bold"), ChooseStyle("Italic"))
                   window.btnFont.PerformClick()
                   window.KryptonTabControl1.SelectedIndex = 1
                   window.btnFont2.PerformClick()
                   window.KryptonTabControl1.SelectedIndex = 0
                   Assert.Equal(FontStyle.Bold, selFontStyle)
                   Assert.Equal(FontStyle.Italic, selFontStyle2)
                   arrow("<").PerformClick()
                   arrow("<").PerformClick()
                   Assert.Equal(1, selTextPath)
                   ' Lowering letter spacing from 100 to 10 should make curLogo2 taller.
                   Dim spaced As Integer = curLogo2.Height
                   window.nudLetterSpacing.Value = 10
                   Assert.True(curLogo2.Height > spaced)
                   window.txtText2.Text = ""
                   ' With the outline on and ColorComboBox3 red, outline size 0 shows no red. Size
                   ' 2 is stored doubled as 4 in FontOutlineSize1, and red then appears.
                   window.chkOutline1Color.Checked = True
                   window.ColorComboBox3.SelectedColor = Color.FromArgb(255, 0, 0)
                   Assert.Equal(0, Count(Canvas(), Color.FromArgb(255, 0, 0)))
                   window.nudOutlineSize1.Value = 2
                   Assert.Equal(4, FontOutlineSize1)
                   Assert.True(Count(Canvas(), Color.FromArgb(255, 0, 0)) > 50)
               End Sub)
    End Sub

    ''' <summary>
    ''' Selects the style in the first list box that holds its name, then presses OK; First throws
    ''' if no list box holds it.
    ''' </summary>
    Private Shared Function ChooseStyle(style As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of ListBox)().First(Function(box) box.Items.Contains(style)).SelectedItem = style
                   Ui.Press("OK")(dialog)
               End Sub
    End Function

    <Fact>
    Public Sub TextLayer_AngledTextIsTurned()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkFromFont.Checked = True
                   window.cboTextPath.SelectedIndex = 0
                   Dim straight As Size = curLogo2.Size
                   window.cboTextPath.SelectedIndex = 1
                   window.nudAngle.Value = 30
                   Assert.Equal(30, selTextAngle)
                   ' In VB, / is floating-point division, so neither ratio is truncated to a whole
                   ' number.
                   Assert.True(curLogo3.Height / curLogo3.Width > 2 * straight.Height / straight.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextLayer_OnTopOfTheImageOrUnderIt()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   window.chkFromFont.Checked = True
                   window.txtText2.Text = ""
                   window.btnCenterImage.PerformClick()
                   window.ColorComboBox3.SelectedColor = Color.FromArgb(0, 0, 255)
                   Dim under As Integer = Count(Canvas(), Color.FromArgb(0, 0, 255))
                   window.chkTextOnTop.Checked = True
                   Assert.True(Count(Canvas(), Color.FromArgb(0, 0, 255)) > under)
               End Sub)
    End Sub

    ''' <summary>
    ''' A pixel matches when the summed distances of R, G and B are under 90, with alpha ignored.
    ''' For blue, (0, 0, 200) matches at 55, while (60, 0, 220) at 95 does not.
    ''' </summary>
    Private Shared Function Count(picture As Bitmap, colour As Color) As Integer
        Dim found As Integer = 0
        For x As Integer = 0 To picture.Width - 1
            For y As Integer = 0 To picture.Height - 1
                Dim pixel As Color = picture.GetPixel(x, y)
                If Math.Abs(CInt(pixel.R) - colour.R) + Math.Abs(CInt(pixel.G) - colour.G) + Math.Abs(CInt(pixel.B) - colour.B) < 90 Then found += 1
            Next
        Next
        Return found
    End Function

    <Fact>
    Public Sub Grid_IsDrawnOverTheBadge()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   Dim blank As Image = grid
                   grid = New Bitmap(150, 150)
                   Using g As Graphics = Graphics.FromImage(grid)
                       g.DrawLine(Pens.Lime, 0, 75, 150, 75)
                   End Using
                   window.chkShowGrid.Checked = True
                   Assert.True(SameColour(Color.Lime, Canvas().GetPixel(3, 75)))
                   window.chkShowGrid.Checked = False
                   Assert.False(SameColour(Color.Lime, Canvas().GetPixel(3, 75)))
                   grid = blank
               End Sub)
    End Sub

End Class
