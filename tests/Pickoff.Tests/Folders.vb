' Folders of test pictures, made under the run's own HOME, and the way the program opens them.
Friend Module Folders

    Private made As Integer

    ''' <summary>A new folder holding a picture for each name: a red 300×100 bar on transparency.</summary>
    Function MakeFolder(name As String, ParamArray logos() As String) As String
        made += 1
        Dim folder As String = Path.Combine(Path.GetTempPath(), "pickoff-tests-" & Process.GetCurrentProcess().Id, made & " " & name) & "/"
        Directory.CreateDirectory(folder)
        For Each logo In logos
            Using picture As New Bitmap(300, 100)
                Using g As Graphics = Graphics.FromImage(picture)
                    g.FillRectangle(Brushes.Red, 0, 0, 300, 100)
                End Using
                picture.Save(folder & logo, Imaging.ImageFormat.Png)
            End Using
        Next
        Return folder
    End Function

    ''' <summary>Lists a folder as Select Folder does after its dialog, and picks the first logo.</summary>
    Sub Open(folder As String)
        Dim window = Ui.Main
        SelectedFolder = folder
        readLogoFolder()
        window.SetAllControls()
        If window.ListView1.Items.Count > 0 Then Pick(0)
    End Sub

    ''' <summary>Picks a logo in the list as a click does: focus first, then selection.</summary>
    Sub Pick(index As Integer)
        Ui.Main.ListView1.FocusedItem = Ui.Main.ListView1.Items(index)
        Ui.Main.ListView1.Items(index).Selected = True
    End Sub

    ''' <summary>A folder with one logo opened, drawn in the Simple style with the image layer on.</summary>
    Function OpenSimple() As Global.Pickoff.Main
        Open(MakeFolder("simple", "Team One.png"))
        Dim window = Ui.Main
        window.rdoSingleBorder.Checked = True
        window.rdoCircle.Checked = True
        window.chkUse3rdColor.Checked = False
        window.chkShowGrid.Checked = False
        window.chkTextOnTop.Checked = False
        window.cboPatterns.SelectedIndex = 0
        window.txtText1.Text = "CALNOREN"
        window.txtText2.Text = "PICKOFF"
        window.cboTextPath.SelectedIndex = 0
        window.cboTextPath2.SelectedIndex = 0
        window.nudLetterSpacing.Value = 100
        window.nudOutlineSize1.Value = 0
        window.chkFromFont.Checked = False
        window.chkFromImage.Checked = True
        window.rdoSimple.Checked = True
        Return window
    End Function

    Function Canvas() As Bitmap
        Return DirectCast(Ui.Main.pbNewLogo.Image, Bitmap)
    End Function

    Function SameColour(a As Color, b As Color) As Boolean
        Return a.R = b.R AndAlso a.G = b.G AndAlso a.B = b.B AndAlso a.A = b.A
    End Function

End Module
