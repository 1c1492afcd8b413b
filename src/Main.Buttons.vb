' These handlers belong to the partial Main form. They load a source picture, save the composed
' logo as a PNG, move or centre its layers on a 150-pixel canvas, pick the two logo colours, and
' switch the picture and text layers on or off. They all work on form-level state: the
' logoLocation rectangles, the fromImage and fromFont flags, selTextPath and selTextPath2, the
' colour fields and the file-name fields. Nearly every handler finishes by calling LogoStyle to
' redraw the result. A picture must be loaded first so that TempLogoName is set, because the
' colour handlers build the output file name from it.
Option Explicit On
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Handles initial loading of logos, button clicks, etc
    '-------------------------------------------------------------------------------------

    Private Function PointIsOverPicture6(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' The hit test runs in two stages. A point outside the rectangle is rejected at once.
        ' Right and Bottom are exclusive, so a point exactly on those edges counts as outside.
        If x < logoLocation6.Left OrElse y < logoLocation6.Top OrElse x >= logoLocation6.Right OrElse y >= logoLocation6.Bottom Then
            Return False
        End If
        ' This converts form coordinates into pixel coordinates inside curLogo6. For example, with
        ' the rectangle at (40,20), the point (55,30) reads pixel (15,10). This assumes the
        ' rectangle and the bitmap are the same size.
        Dim pixelX As Integer = x - logoLocation6.X
        Dim pixelY As Integer = y - logoLocation6.Y
        ' As a side effect, focus moves to Slider3 every time the point is inside the rectangle,
        ' even when the pixel there turns out to be transparent.
        Slider3.Focus()
        ' Only a pixel with some opacity counts as a hit, so the clear margins around the rendered
        ' text do not respond.
        Return curLogo6.GetPixel(pixelX, pixelY).A > 0
    End Function

    ''' <summary>
    ''' This is the same two-stage test as PointIsOverPicture6, but it uses logoLocation7 and
    ''' curLogo7 instead.
    ''' </summary>
    Private Function PointIsOverPicture7(ByVal x As Integer, ByVal y As Integer) As Boolean
        If x < logoLocation7.Left OrElse y < logoLocation7.Top OrElse x >= logoLocation7.Right OrElse y >= logoLocation7.Bottom Then
            Return False
        End If
        Dim pixelX As Integer = x - logoLocation7.X
        Dim pixelY As Integer = y - logoLocation7.Y
        Slider3.Focus()
        Return curLogo7.GetPixel(pixelX, pixelY).A > 0
    End Function

    '********************************************************************************
    'Cicking on any of the Load Original Logo button.***********************************
    '********************************************************************************
    Private Sub btnSelectFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFolder.Click
        ' The wait cursor stays up while getSelectedFolder fills the list, and it is reset
        ' afterwards.
        Me.Cursor = Cursors.WaitCursor
        getSelectedFolder()
        ' When the folder produced items, the first one is focused and selected, and the list gets
        ' focus.
        If Not ListView1.Items.Count = 0 Then
            ListView1.FocusedItem = ListView1.Items.Item(0)
            ListView1.Items.Item(0).Selected = True
            ListView1.Select()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnLoadImage_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadImage.Click 'Try to directly load a logo
        OpenFileDialog1.Title = "Load Image"
        ' Only these four extensions are offered, and they all have three letters. The name
        ' trimming further down depends on that.
        OpenFileDialog1.Filter = "Image Files (*.png,*.jpg,*.gif,*.bmp)|*.png;*.jpg;*.gif;*.bmp"
        OpenFileDialog1.InitialDirectory = SelectedFolder

        OpenFileDialog1.FileName = ""
        ' Any result other than Cancel continues with the file the user chose.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Dim logo As Image
            Dim thumb As Image
            Try
                Using originalImage As System.IO.Stream = System.IO.File.OpenRead(OpenFileDialog1.FileName)
                    ' Copied out of the stream, which is closed next.
                    logo = New Bitmap(Image.FromStream(originalImage))
                End Using
            Catch ex As Exception
                ' A file that cannot be read as a picture leaves the list and the logo as they were.
                MsgBox(ex.Message)
                Exit Sub
            End Try
            ' The list and its image list are emptied only after the picture has been read, so the
            ' single chosen file replaces whatever folder listing was shown before.
            ListView1.Clear()
            ImageList1.Images.Clear()

            ' The thumbnail is always 75 by 75 pixels, whatever the picture's proportions are, so
            ' wide or tall pictures get stretched.
            thumb = logo.GetThumbnailImage(75, 75, Nothing, Nothing)

            ImageList1.Images.Add(thumb)
            ' The item points at image index 0, which is the thumbnail just added to the emptied
            ' image list.
            ListView1.Items.Add(OpenFileDialog1.SafeFileName, 0)

            originalLogo1 = logo

            ' A trailing backslash is added because other code builds paths by plain string
            ' concatenation onto this folder.
            SelectedFolder = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"
            OriginalLogoName = IO.Path.GetFileName(OpenFileDialog1.FileName)
            CompletePath = SelectedFolder

            ' This cuts the last four characters, which for these filters are the dot and
            ' extension. For example, "New York.png" gives TempLogoName "New York", NewLogoName
            ' "New_York" and the text box "New York".
            TempLogoName = OriginalLogoName.Remove(OriginalLogoName.Length - 4)
            NewLogoName = TempLogoName.Replace(" ", "_")
            txtOriginalFilename.Text = TempLogoName.Replace("_", " ")
            originalLogo1 = TrimBitmap(originalLogo1)
            ' Bitmap is a reference type, so this assignment makes both fields point at the same
            ' trimmed bitmap object. No pixels are copied.
            originalLogo1Save = originalLogo1
            scaleImage(originalLogo1, 1)
            scaleImage(originalLogo1Save, 0)
            ' SetAllControls runs only after the picture, the names and both scaled versions are
            ' in place.
            SetAllControls()
            ListView1.FocusedItem = ListView1.Items.Item(0)
            ListView1.Items.Item(0).Selected = True
            ListView1.Select()
        End If
    End Sub
    '********************************************************************************
    'Save Logo Button.****************************************
    Private Sub btnSaveLogo_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveLogo.Click
        Try
            ' The target path is the save folder joined by plain concatenation with the name in
            ' txtNewTeamName, so SelectedSaveFolder needs its trailing separator.
            If My.Computer.FileSystem.FileExists(SelectedSaveFolder + txtNewTeamName.Text) Then
                Dim msgresult As Integer
                msgresult = KryptonMessageBox.Show("File exist." + vbNewLine + vbNewLine + SelectedSaveFolder + txtNewTeamName.Text + vbNewLine + vbNewLine + "Do you want to overwrite the existing file?", "Overwrite file?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgresult = DialogResult.Yes Then
                    ' After the user confirms, the existing file is deleted first and then written
                    ' again from the chosen picture box.
                    My.Computer.FileSystem.DeleteFile(SelectedSaveFolder + txtNewTeamName.Text)

                    ' When style is 1, the original-logo picture box is saved; any other value
                    ' saves the new-logo box. Both are always encoded as PNG, whatever extension
                    ' the typed name carries.
                    If style = 1 Then
                        pbOriginalLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
                    Else
                        pbNewLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
                    End If

                    KryptonMessageBox.Show("Logo Saved" + vbNewLine + vbNewLine + SelectedSaveFolder + txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf msgresult = DialogResult.No Then
                    Return
                End If
            ElseIf Not Directory.Exists(SelectedSaveFolder) Then
                ' When the save folder does not exist, a task dialog offers two commands: one
                ' opens Options, the other creates the folder and saves there.
                Dim cmdOptions As KryptonTaskDialogCommand, cmdCreateFolder As KryptonTaskDialogCommand
                KryptonTaskDialog.WindowTitle = "Save location in Options not found!"
                KryptonTaskDialog.MainInstruction = "Folder does not exist."
                KryptonTaskDialog.Content = SelectedSaveFolder
                KryptonTaskDialog.Icon = MessageBoxIcon.Warning
                ' Yes is the only common button, and it just closes the dialog without saving.
                KryptonTaskDialog.CommonButtons = TaskDialogButtons.Yes

                cmdOptions = New KryptonTaskDialogCommand
                cmdCreateFolder = New KryptonTaskDialogCommand
                cmdOptions.Text = "Change Path in Options"
                cmdCreateFolder.Text = "Create Folder Now"
                cmdOptions.Image = My.Resources.arrow_right_green
                cmdCreateFolder.Image = My.Resources.arrow_right_green

                ' The command handlers do their work from inside ShowDialog, so both Options and
                ' the folder-create-and-save happen before the dialog's cleanup below.
                AddHandler cmdOptions.Execute, AddressOf GotoOptions_Execute
                AddHandler cmdCreateFolder.Execute, AddressOf CreateFolder_Execute

                KryptonTaskDialog.CommandButtons.Add(cmdOptions)
                KryptonTaskDialog.CommandButtons.Add(cmdCreateFolder)

                KryptonTaskDialog.ShowDialog(Me)
                ' The command buttons are removed and disposed after each showing, so the next
                ' time the dialog opens it does not collect duplicate commands.
                KryptonTaskDialog.CommandButtons.Clear()
                cmdOptions.Dispose()
                cmdCreateFolder.Dispose()
                KryptonTaskDialog.Dispose()

                ' In this branch nothing is saved directly; any saving happens only through the
                ' Create Folder command.
                Exit Sub
            Else
                If style = 1 Then
                    pbOriginalLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
                Else
                    pbNewLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
                End If

                KryptonMessageBox.Show("Logo Saved" + vbNewLine + vbNewLine + SelectedSaveFolder + txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Any failure along the three paths, whether from the delete or from an image save,
            ' ends up here as an error box, and no file is guaranteed to have been written.
            KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub GotoOptions_Execute()
        ' This uses Visual Basic's default instance of the Options form, whereas the menu handler
        ' further down creates a new instance each time.
        Options.ShowDialog(Me)
    End Sub

    Public Sub CreateFolder_Execute()
        ' CreateDirectory also creates any missing parent folders, so a deeply nested save path
        ' works in a single call.
        Directory.CreateDirectory(SelectedSaveFolder)
        If style = 1 Then
            pbOriginalLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
        Else
            pbNewLogo.Image.Save(IO.Path.GetFullPath(SelectedSaveFolder + txtNewTeamName.Text), System.Drawing.Imaging.ImageFormat.Png)
        End If

        KryptonMessageBox.Show("Logo Saved" + vbNewLine + vbNewLine + SelectedSaveFolder + txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Options_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' A new Options form is created on every click and shown modally, so the code below runs
        ' only after it closes.
        Dim OptionsForm As New Options
        OptionsForm.ShowDialog(Me)
        ' Focus goes to the folder button when nothing is loaded yet, and otherwise to the
        ' filename box.
        If ListView1.Items.Count = 0 Then
            btnSelectFolder.Focus()
        Else
            txtOriginalFilename.Focus()
        End If
    End Sub

    Private Sub About_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim AboutForm As New AboutBox1
        AboutForm.ShowDialog(Me)
    End Sub

    Private Sub btnNudgeUP_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeUp.Click
        ' Each click moves the active layers by one pixel. The picture layer moves if fromImage is
        ' set. If fromFont is set, the rectangle of the current path for each of the two text
        ' lines moves as well.
        If fromImage = True Then
            logoLocation.Y -= 1
        End If
        If fromFont = True Then
            Select Case selTextPath
                Case 1 ' Straight Text
                    logoLocation2.Y -= 1
                Case 2 ' Angled Text
                    logoLocation3.Y -= 1
                Case 3 ' Curved - Upper Text
                    ' Curved text is left alone when the circle, metallic or circle 2 shape is
                    ' selected, because those shapes place their text themselves.
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation4.Y -= 1
                    End If
            End Select
            ' selTextPath2 governs the second text line in the same way. A path value other than
            ' 1, 2 or 3 moves nothing.
            Select Case selTextPath2
                Case 1 ' Straight Text
                    logoLocation5.Y -= 1
                Case 2 ' Angled Text
                    logoLocation6.Y -= 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation7.Y -= 1
                    End If
            End Select
        End If
        ' LogoStyle redraws using the new rectangle positions.
        LogoStyle()
    End Sub

    Private Sub btnNudgeDown_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeDown.Click
        ' This mirrors the Up handler, but adds one to Y, so each click moves the layers down by
        ' one pixel.
        If fromImage = True Then
            logoLocation.Y += 1
        End If
        If fromFont = True Then
            Select Case selTextPath
                Case 1 ' Straight Text
                    logoLocation2.Y += 1
                Case 2 ' Angled Text
                    logoLocation3.Y += 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation4.Y += 1
                    End If
            End Select
            Select Case selTextPath2
                Case 1 ' Straight Text
                    logoLocation5.Y += 1
                Case 2 ' Angled Text
                    logoLocation6.Y += 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation7.Y += 1
                    End If
            End Select
        End If
        LogoStyle()
    End Sub
    Private Sub btnNudgeLeft_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeLeft.Click
        ' This mirrors the Up handler on the X axis, subtracting one, so each click moves the
        ' layers left.
        If fromImage = True Then
            logoLocation.X -= 1
        End If
        If fromFont = True Then
            Select Case selTextPath
                Case 1 ' Straight Text
                    logoLocation2.X -= 1
                Case 2 ' Angled Text
                    logoLocation3.X -= 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation4.X -= 1
                    End If
            End Select
            Select Case selTextPath2
                Case 1 ' Straight Text
                    logoLocation5.X -= 1
                Case 2 ' Angled Text
                    logoLocation6.X -= 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation7.X -= 1
                    End If
            End Select
        End If
        LogoStyle()
    End Sub
    Private Sub btnNudgeRight_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeRight.Click
        ' This mirrors the Up handler on the X axis, adding one, so each click moves the layers
        ' right.
        If fromImage = True Then
            logoLocation.X += 1
        End If
        If fromFont = True Then
            Select Case selTextPath
                Case 1 ' Straight Text
                    logoLocation2.X += 1
                Case 2 ' Angled Text
                    logoLocation3.X += 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation4.X += 1
                    End If
            End Select
            Select Case selTextPath2
                Case 1 ' Straight Text
                    logoLocation5.X += 1
                Case 2 ' Angled Text
                    logoLocation6.X += 1
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation7.X += 1
                    End If
            End Select
        End If
        LogoStyle()
    End Sub

    ''' <summary>
    ''' Centres on the 150×150 canvas what the nudge buttons move, leaving curved text on the circle,
    ''' metallic and circle 2 shapes where it is, as they do.
    ''' </summary>
    Private Sub btnCenterImage_Click(sender As System.Object, e As System.EventArgs) Handles btnCenterImage.Click
        ' Only the position changes when centring; the rectangle keeps its width and height.
        If fromImage = True Then
            logoLocation.Location = CanvasCentre(logoLocation)
        End If
        If fromFont = True Then
            Select Case selTextPath
                Case 1 ' Straight Text
                    logoLocation2.Location = CanvasCentre(logoLocation2)
                Case 2 ' Angled Text
                    logoLocation3.Location = CanvasCentre(logoLocation3)
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation4.Location = CanvasCentre(logoLocation4)
                    End If
            End Select
            Select Case selTextPath2
                Case 1 ' Straight Text
                    logoLocation5.Location = CanvasCentre(logoLocation5)
                Case 2 ' Angled Text
                    logoLocation6.Location = CanvasCentre(logoLocation6)
                Case 3 ' Curved - Upper Text
                    If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                        logoLocation7.Location = CanvasCentre(logoLocation7)
                    End If
            End Select
        End If
        LogoStyle()
    End Sub

    ' The corner that puts an item's centre on the canvas centre.
    Private Function CanvasCentre(item As Rectangle) As Point
        ' For example, a 50 by 30 item gets the corner (50,60). Integer division rounds down, so a
        ' width of 51 gives 49. An item wider than 150 gets a negative corner, such as -25 for a
        ' width of 200.
        Return New Point((150 - item.Width) \ 2, (150 - item.Height) \ 2)
    End Function

    Private Sub btnNudgeUP_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeUp.MouseDown
        ' Holding a nudge button down starts Timer1, and the tick keeps moving the layers in the
        ' direction named here until the mouse is released. The release still raises the ordinary
        ' Click as well, which adds one more step.
        nudgeButton = "NudgeUP"
        Timer1.Enabled = True
    End Sub
    Private Sub btnNudgeUP_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeUp.MouseUp
        ' Releasing the mouse stops the repeat. The string in nudgeButton stays set, but it is
        ' ignored while the timer is off.
        Timer1.Enabled = False
    End Sub

    Private Sub btnNudgeDown_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeDown.MouseDown
        nudgeButton = "NudgeDown"
        Timer1.Enabled = True
    End Sub
    Private Sub btnNudgeDown_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeDown.MouseUp
        Timer1.Enabled = False
    End Sub
    Private Sub btnNudgeLeft_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeft.MouseDown
        nudgeButton = "NudgeLeft"
        Timer1.Enabled = True
    End Sub
    Private Sub btnNudgeLeft_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeft.MouseUp
        Timer1.Enabled = False
    End Sub
    Private Sub btnNudgeRight_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRight.MouseDown
        nudgeButton = "NudgeRight"
        Timer1.Enabled = True
    End Sub
    Private Sub btnNudgeRight_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRight.MouseUp
        Timer1.Enabled = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick moves one pixel in the direction stored on mouse-down. It moves either the
        ' picture, when fromImage is set, or the first text line's current path, never both, and
        ' it never moves the second text line.
        Select Case nudgeButton
            Case "NudgeUP"
                If fromImage = True Then
                    logoLocation.Y -= 1
                Else
                    ' The text branch runs whenever fromImage is off, whether or not fromFont is
                    ' set. The circle, metallic and circle 2 exception for curved text still
                    ' applies.
                    Select Case selTextPath
                        Case 1 ' Straight Text
                            logoLocation2.Y -= 1
                        Case 2 ' Angled Text
                            logoLocation3.Y -= 1
                        Case 3 ' Curved - Upper Text
                            If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                                logoLocation4.Y -= 1
                            End If
                    End Select
                End If
            Case "NudgeDown"
                If fromImage = True Then
                    logoLocation.Y += 1
                Else
                    Select Case selTextPath
                        Case 1 ' Straight Text
                            logoLocation2.Y += 1
                        Case 2 ' Angled Text
                            logoLocation3.Y += 1
                        Case 3 ' Curved - Upper Text
                            If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                                logoLocation4.Y += 1
                            End If
                    End Select
                End If
            Case "NudgeLeft"
                If fromImage = True Then
                    logoLocation.X -= 1
                Else
                    Select Case selTextPath
                        Case 1 ' Straight Text
                            logoLocation2.X -= 1
                        Case 2 ' Angled Text
                            logoLocation3.X -= 1
                        Case 3 ' Curved - Upper Text
                            If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                                logoLocation4.X -= 1
                            End If
                    End Select
                End If
            Case "NudgeRight"
                If fromImage = True Then
                    logoLocation.X += 1
                Else
                    Select Case selTextPath
                        Case 1 ' Straight Text
                            logoLocation2.X += 1
                        Case 2 ' Angled Text
                            logoLocation3.X += 1
                        Case 3 ' Curved - Upper Text
                            If rdoCircle.Checked = False And rdoMetallic.Checked = False And rdoCircle2.Checked = False Then
                                logoLocation4.X += 1
                            End If
                    End Select
                End If
        End Select
        ' LogoStyle runs on every tick, even when no rectangle moved.
        LogoStyle()
    End Sub
    '************************************************
    '********************************************************************
    'SECTION 2: COLORS*****************************************************
    '********************************************************************

    '********************************************************************
    'Eyedropper 1. *****************************************************
    '********************************************************************

    Private Sub GEyeDropper1_SelectedColorChanged(sender As Object, CurrColor As Color) Handles GEyeDropper1.SelectedColorChanged
        ' Setting the combo keeps both pickers showing the same colour. If the combo raises its
        ' own SelectedColorChanged event for this, its handler below repeats these updates.
        ColorComboBox1.SelectedColor = CurrColor

        txtRed1.Text = CurrColor.R
        txtGreen1.Text = CurrColor.G
        txtBlue1.Text = CurrColor.B

        ' c1 holds the Color value itself, and Color1 holds its hex text as it is used in the file
        ' name.
        c1 = CurrColor

        Color1 = GetHexCode(CurrColor)
        'Display
        txtHex1.Text = Color1
        panEyedropperL1.BackColor = CurrColor
        pnlSample.BackColor = CurrColor

        ' Rebuilt from TempLogoName, the team name with underscores for spaces.
        ' "Lions" with hex codes A and B gives "Lions_A_B.png". Color2 holds
        ' whatever the second colour was last set to.
        NewLogoName = TempLogoName + "_" + Color1 + "_" + Color2
        'Update New Logo Name
        txtNewTeamName.Text = NewLogoName + ".png"

        'update selected text in case selected text is changed.
        Select Case selTextPath
            Case 1 ' Straight Text
                ' The selected text layer is rendered again so that it picks up the new colour
                ' before the redraw.
                getStraightText()
            Case 2 ' Angled Text
                getAngledText()
            Case 3 ' Curved - Upper Text
                getCurvedText()
        End Select
        ' The redraw comes last, after both the colour fields and the re-rendered text are up to
        ' date.
        LogoStyle()

    End Sub
    '********************************************************************
    'Eyedropper 2*********************************************************
    '********************************************************************
    Private Sub GEyeDropper2_SelectedColorChanged(sender As Object, CurrColor As Color) Handles GEyeDropper2.SelectedColorChanged
        ' The second eyedropper mirrors the first one, but it fills c2, Color2 and the second
        ' combo.
        ColorComboBox2.SelectedColor = CurrColor

        txtRed2.Text = CurrColor.R
        txtGreen2.Text = CurrColor.G
        txtBlue2.Text = CurrColor.B

        c2 = CurrColor

        Color2 = GetHexCode(CurrColor)
        txtHex2.Text = Color2

        panEyedropperL2.BackColor = CurrColor
        ' Colour 2 is previewed as the sample's text colour, while colour 1 is the sample panel's
        ' background.
        lblSampleText.ForeColor = CurrColor

        NewLogoName = TempLogoName + "_" + Color1 + "_" + Color2
        'Update New Logo Name
        txtNewTeamName.Text = NewLogoName + ".png"


        'update selected text in case selected text is changed.
        Select Case selTextPath
            Case 1 ' Straight Text
                getStraightText()
            Case 2 ' Angled Text
                getAngledText()
            Case 3 ' Curved - Upper Text
                getCurvedText()
        End Select
        LogoStyle()
    End Sub
    ' colors *************************************
    Private Sub ColorComboBox1_SelectedColorChanged(sender As Object, e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles ColorComboBox1.SelectedColorChanged
        ' Picking a colour from the first combo does the same work as the first eyedropper: the
        ' RGB boxes, c1, Color1, the previews, the file name, the text re-render and the redraw.
        txtRed1.Text = ColorComboBox1.SelectedColor.R
        txtGreen1.Text = ColorComboBox1.SelectedColor.G
        txtBlue1.Text = ColorComboBox1.SelectedColor.B

        c1 = ColorComboBox1.SelectedColor

        Color1 = GetHexCode(ColorComboBox1.SelectedColor)
        'Display
        txtHex1.Text = Color1
        panEyedropperL1.BackColor = ColorComboBox1.SelectedColor
        pnlSample.BackColor = ColorComboBox1.SelectedColor

        NewLogoName = TempLogoName + "_" + Color1 + "_" + Color2
        'Update New Logo Name
        txtNewTeamName.Text = NewLogoName + ".png"

        'update selected text in case selected text is changed.
        Select Case selTextPath
            Case 1 ' Straight Text
                getStraightText()
            Case 2 ' Angled Text
                getAngledText()
            Case 3 ' Curved - Upper Text
                getCurvedText()
        End Select
        LogoStyle()
        ' Once a colour has been chosen, the drop-down has closed, so the flag is cleared and the
        ' next click opens the list again.
        DroppedDown = False
    End Sub
    Private Sub ColorComboBox1_Click(sender As Object, e As EventArgs) Handles ColorComboBox1.Click
        ' DroppedDown tracks whether the last click opened the list. When it is already set, this
        ' click only clears it instead of opening the list again. The same flag is also used by
        ' ColorComboBox2.
        If DroppedDown = True Then
            DroppedDown = False
        Else
            ' The list is opened from code and the flag is set, so that a second click, which
            ' would close the list, does not immediately reopen it.
            ColorComboBox1.PerformDropDown()
            DroppedDown = True
        End If

    End Sub

    Private Sub ColorComboBox2_SelectedColorChanged(sender As Object, e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles ColorComboBox2.SelectedColorChanged
        ' The second combo mirrors the second eyedropper. It fills c2 and Color2, updates the
        ' text-colour previews, rebuilds the file name and redraws.
        txtRed2.Text = ColorComboBox2.SelectedColor.R
        txtGreen2.Text = ColorComboBox2.SelectedColor.G
        txtBlue2.Text = ColorComboBox2.SelectedColor.B

        c2 = ColorComboBox2.SelectedColor

        Color2 = GetHexCode(ColorComboBox2.SelectedColor)
        txtHex2.Text = Color2
        panEyedropperL2.BackColor = ColorComboBox2.SelectedColor
        lblSampleText.ForeColor = ColorComboBox2.SelectedColor


        NewLogoName = TempLogoName + "_" + Color1 + "_" + Color2
        'Update New Logo Name
        txtNewTeamName.Text = NewLogoName + ".png"

        'update selected text in case selected text is changed.
        Select Case selTextPath
            Case 1 ' Straight Text
                getStraightText()
            Case 2 ' Angled Text
                getAngledText()
            Case 3 ' Curved - Upper Text
                getCurvedText()
        End Select
        LogoStyle()
        DroppedDown = False
    End Sub
    'http://www.vbforums.com/showthread.php?396593-Problem-with-ColorComboBox-Control
    'http://www.componentfactory.com/forum/topic566-40-colorcombobox-unexpected-behaviour.html
    Private Sub ColorComboBox2_Click(sender As Object, e As EventArgs) Handles ColorComboBox2.Click
        ' This is the same toggle as ColorComboBox1_Click. It reads and clears the same shared
        ' DroppedDown flag.
        If DroppedDown = True Then
            DroppedDown = False
        Else
            ColorComboBox2.PerformDropDown()
            DroppedDown = True
        End If
    End Sub

    'MISCELLANEOUS************************************************
    'CHECK the Kind of Logo Style we will be making.*************************
    '********************************************************************
    Private Sub chkFromImage_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFromImage.CheckedChanged
        'For the following check boxes, perform checks
        If FormIsLoaded Then
            ' Nothing happens until FormIsLoaded is set, so check changes made while the form is
            ' still being set up do not trigger a redraw.
            If chkFromImage.Checked = True Then
                fromImage = True
            Else
                fromImage = False
            End If
            ' The picture layer is drawn or left out according to fromImage.
            LogoStyle()
        End If
    End Sub

    Private Sub chkFromFont_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFromFont.CheckedChanged
        ' Like the picture box, this does nothing before FormIsLoaded is set.
        If FormIsLoaded Then
            If chkFromFont.Checked = True Then
                fromFont = True
                ' The first text line is rendered only when Text1 has content. In Visual Basic,
                ' Nothing compares equal to "", so an unset Text1 is skipped as well.
                If Not Text1 = "" Then
                    ' The outline widths add up. For example, outline sizes 2 and 3 give
                    ' FontOutlineSize1 = 4 and FontOutlineSize2 = 6 + 4 = 10, so the outer outline
                    ' extends past the inner one.
                    FontOutlineSize1 = nudOutlineSize1.Value * 2
                    FontOutlineSize2 = (nudOutlineSize2.Value * 2) + FontOutlineSize1
                    makeText() 'stores text in curLogo2 variable.
                    Select Case selTextPath
                        Case 1 ' Straight Text
                            ' The size slider is set to the rendered text's larger side. For
                            ' example, a 120 by 40 bitmap sets it to 120.
                            Slider2.Value = Math.Max(curLogo2.Width, curLogo2.Height)
                        Case 2 ' Angled Text
                            Slider2.Value = Math.Max(curLogo3.Width, curLogo3.Height)
                        Case 3 ' Curved - Upper Text
                            If (rdoCircle.Checked = True) Or (rdoMetallic.Checked = True) Or rdoCircle2.Checked = True Then
                                Slider2.Value = ElipticalTextHeightTop * 5 'just set to an arbitrary number which will get angled text and curved text to look decent
                            Else
                                Slider2.Value = Math.Max(curLogo4.Width, curLogo4.Height)
                            End If
                    End Select
                End If
                ' The second text line follows the same steps, using makeText2, the _2 outline
                ' boxes, curLogo5 to curLogo7 and Slider3.
                If Not Text2 = "" Then
                    FontOutlineSize1_2 = nudOutlineSize1_2.Value * 2
                    FontOutlineSize2_2 = (nudOutlineSize2_2.Value * 2) + FontOutlineSize1_2
                    makeText2()
                    Select Case selTextPath2
                        Case 1 ' Straight Text
                            ' Slider3 is set to the larger side of the second line's rendered
                            ' bitmap for the current path.
                            Slider3.Value = Math.Max(curLogo5.Width, curLogo5.Height)
                        Case 2 ' Angled Text
                            Slider3.Value = Math.Max(curLogo6.Width, curLogo6.Height)
                        Case 3 ' Curved - Upper Text
                            If (rdoCircle.Checked = True) Or (rdoMetallic.Checked = True) Or rdoCircle2.Checked = True Then
                                Slider3.Value = ElipticalTextHeightBottom * 5
                            Else
                                Slider3.Value = Math.Max(curLogo7.Width, curLogo7.Height)
                            End If
                    End Select
                End If
                LogoStyle()
            Else
                ' When the box is unchecked, the text images are kept but left out of the redraw.
                fromFont = False
                LogoStyle()
            End If
        End If
    End Sub
    '********************************************************************

End Class
