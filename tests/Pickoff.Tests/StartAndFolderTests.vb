' Jobs 1 to 4: the start, the logo folder, one loaded image and the pick in the list.
<Collection("Program")>
Public Class StartAndFolderTests

    ''' <summary>
    ''' The options file the program reads at start, kept beside the Logos and Renamed Logos folders
    ''' that the first test expects next to it.
    ''' </summary>
    Private Shared ReadOnly OptionsFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "elrelor Software", "Pickoff", "olccfb.xml")

    <Fact>
    Public Sub Start_MakesTheFoldersAndShowsTheStartingLogo()
        Ui.Run(Sub()
                   ' Deleting the options file before the restart makes the new window start as on
                   ' a first run, with no saved folder to list.
                   File.Delete(OptionsFile)
                   ' Restart closes the window, so the next read of Ui.Main shows a new one and
                   ' its start-up work runs again.
                   Ui.Restart()
                   Dim window = Ui.Main
                   Dim home As String = Path.GetDirectoryName(OptionsFile)
                   Assert.True(Directory.Exists(Path.Combine(home, "Logos")))
                   Assert.True(Directory.Exists(Path.Combine(home, "Renamed Logos")))
                   ' With no folder to list, the status shows the empty-folder text and editing
                   ' stays disabled, yet a starting logo is still loaded.
                   Assert.Equal("No image files found.  Select another folder.", window.ToolStripStatusLabel2.Text)
                   Assert.False(window.rdoSimple.Enabled)
                   Assert.NotNull(window.pbOriginalLogo.Image)
                   Assert.Equal("Logo Creator Mode: OFF", window.LabelEx1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_ReadsTheOptionsFileAndListsItsFolder()
        Ui.Run(Sub()
                   Dim folder As String = MakeFolder("from options", "a.png", "b.png")
                   ' Both folders point at the test folder, and both flags are False, so each
                   ' assertion below can only pass if the program parsed this file.
                   File.WriteAllText(OptionsFile, "<Data><Options><Selected_Folder>" & folder & "</Selected_Folder><Save_Folder>" & folder & "</Save_Folder><Confirm_Exit>False</Confirm_Exit><AutoUpdateOn>False</AutoUpdateOn></Options></Data>")
                   Ui.Restart()
                   Dim window = Ui.Main
                   Assert.Equal(2, window.ListView1.Items.Count)
                   Assert.False(ConfirmExit)
                   Assert.False(AutoUpdateOn)
                   Assert.Equal(folder, SelectedSaveFolder)
                   ' Removed again so that later restarts do not pick up this folder.
                   File.Delete(OptionsFile)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectFolder_ListsTheImagesAndSelectsTheFirst()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Dim folder As String = MakeFolder("Select Me", "One.png", "Two.jpg", "notes.txt")
                   ' Broken.png has an image extension but no picture in it, and notes.txt is no
                   ' image, so only two of the four files may be listed.
                   File.WriteAllText(folder & "Broken.png", "not a picture")
                   ' The folder path ends in a slash, which is why file names are appended to it
                   ' directly and the slash is trimmed for the dialog's path.
                   fileDialog.SelectedPath = folder.TrimEnd("/"c)
                   ' The answer is queued before the click because the modal dialog blocks the
                   ' click until the timer presses OK.
                   Ui.Answer(Ui.Press("OK"))
                   window.btnSelectFolder.PerformClick()
                   Assert.Equal(2, window.ListView1.Items.Count)
                   Assert.True(window.ListView1.Items(0).Selected)
                   ' The status counts from one, so the first selected item reads "1 of 2".
                   Assert.Equal("1 of 2 Image(s)", window.ToolStripStatusLabel2.Text)
                   Assert.False(window.ToolStripProgressBar1.Visible)
                   Assert.True(window.rdoSimple.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectFolder_WithoutImagesDisablesEditing()
        Ui.Run(Sub()
                   ' Starting in a non-plain style lets the test see an empty folder switch it
                   ' back to plain.
                   Dim window = OpenSimple()
                   Folders.Open(MakeFolder("empty"))
                   Assert.Equal(0, window.ListView1.Items.Count)
                   Assert.Equal("No image files found.  Select another folder.", window.ToolStripStatusLabel2.Text)
                   Assert.False(window.btnSaveLogo.Enabled)
                   Assert.False(window.rdoCircle.Enabled)
                   Assert.True(window.rdoPlain.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadImage_MakesItTheOnlyLogo()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Folders.Open(MakeFolder("two", "a.png", "b.png"))
                   Dim folder As String = MakeFolder("loaded", "Blue Jays.png")
                   File.WriteAllText(folder & "Broken.png", "not a picture")
                   ' Loading one file replaces the two-item list with that single file.
                   Load(folder & "Blue Jays.png")
                   Assert.Equal(1, window.ListView1.Items.Count)
                   Assert.Equal("Blue Jays", window.txtOriginalFilename.Text)
                   ' Spaces become underscores, and two six-digit colour codes and .png are
                   ' appended.
                   Assert.Equal("Blue_Jays_000000_ffffff.png", window.txtNewTeamName.Text)
                   Assert.Equal(New Size(150, 51), curLogoSave.Size)
                   ' The unreadable file raises a message answered with OK; the list and name
                   ' still show Blue Jays, so a failed load keeps the previous logo.
                   Load(folder & "Broken.png", Ui.Press("OK"))
                   Assert.Equal("Blue Jays.png", window.ListView1.Items(0).Text)
                   Assert.Equal("Blue Jays", window.txtOriginalFilename.Text)
               End Sub)
    End Sub

    ''' <summary>Loads a picture through Load Image and its file dialog, answering the dialogs after it.</summary>
    Private Shared Sub Load(picture As String, ParamArray after() As Action(Of Form))
        Ui.Answer(Sub(dialog)
                      ' The file dialog's editable combo box takes the full path to open.
                      dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = picture
                      ' Mono's file view makes its thumbnails first, as it does before a user can click.
                      Ui.Later(1500, Sub() Ui.Press("Open")(dialog))
                  End Sub)
        ' These handlers are queued behind the file dialog's, so they answer any dialog the load
        ' opens after it, such as an error message.
        Ui.Answer(after)
        Ui.Main.btnLoadImage.PerformClick()
    End Sub

    <Fact>
    Public Sub PickInTheList_FollowsTheLogo()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Folders.Open(MakeFolder("pick", "Cubs.png", "Red Sox.png"))
                   ' The list order is not assumed; other is whichever index holds Red Sox.
                   Dim other As Integer = If(window.ListView1.Items(0).Text = "Red Sox.png", 0, 1)
                   Pick(other)
                   Assert.Equal("Red Sox", window.txtOriginalFilename.Text)
                   Assert.Equal("Red_Sox_000000_ffffff.png", window.txtNewTeamName.Text)
                   ' The status index is other + 1, e.g. index 1 gives "2 of 2 Image(s)".
                   Assert.Equal(other + 1 & " of 2 Image(s)", window.ToolStripStatusLabel2.Text)
                   Assert.Equal(New Size(120, 41), curLogo.Size)
               End Sub)
    End Sub

End Class
