' Jobs 14 to 18: saving, the Options dialog, updates, the About box and the exit question.
<Collection("Program")>
Public Class SaveOptionsExitTests

    ''' <summary>
    ''' The expected file is rebuilt from the Documents folder and txtNewTeamName, then deleted so
    ''' that finding it afterwards proves this save. The written PNG is the 150 by 150 canvas with
    ''' colour 2 at (3, 75).
    ''' </summary>
    <Fact>
    Public Sub Save_WritesThePngIntoTheSaveFolder()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   ' The default save folder, as the program names it with backslashes.
                   SelectedSaveFolder = MyDocumentsPath & "Renamed Logos\"
                   Dim saved As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "elrelor Software", "Pickoff", "Renamed Logos", window.txtNewTeamName.Text)
                   File.Delete(saved)
                   Ui.Answer(Ui.Press("OK"))
                   window.btnSaveLogo.PerformClick()
                   Assert.True(File.Exists(saved))
                   Assert.Contains("Logo Saved", Ui.Seen(0))
                   Using written As New Bitmap(saved)
                       Assert.Equal(New Size(150, 150), written.Size)
                       Assert.True(SameColour(Color.White, written.GetPixel(3, 75)))
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' With a file already at that name, No to the overwrite question leaves its text untouched.
    ''' Yes, followed by OK to the saved message, replaces it with a 150-pixel-wide picture.
    ''' </summary>
    <Fact>
    Public Sub Save_AsksBeforeOverwriting()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   SelectedSaveFolder = MakeFolder("existing")
                   Dim saved As String = SelectedSaveFolder & window.txtNewTeamName.Text
                   File.WriteAllText(saved, "old")
                   Ui.Answer(Ui.Press("No"))
                   window.btnSaveLogo.PerformClick()
                   Assert.Contains("Do you want to overwrite the existing file?", Ui.Seen(0))
                   Assert.Equal("old", File.ReadAllText(saved))
                   Ui.Answer(Ui.Press("Yes"), Ui.Press("OK"))
                   window.btnSaveLogo.PerformClick()
                   Assert.Equal(150, New Bitmap(saved).Width)
               End Sub)
    End Sub

    ''' <summary>
    ''' The save folder is a missing folder inside an existing one, so the task dialog offers to
    ''' create it; Create Folder Now makes the folder and the save goes into it.
    ''' </summary>
    <Fact>
    Public Sub Save_MissingFolderOffersToCreateIt()
        Ui.Run(Sub()
                   Dim window = OpenSimple()
                   SelectedSaveFolder = MakeFolder("parent") & "missing/"
                   Ui.Answer(Ui.Press("Create Folder Now"), Ui.Press("OK"))
                   window.btnSaveLogo.PerformClick()
                   Assert.Contains("Change Path in Options", Ui.Seen(0))
                   Assert.True(File.Exists(SelectedSaveFolder & window.txtNewTeamName.Text))
                   ' The same task dialog serves again after the program disposed it.
                   SelectedSaveFolder = SelectedSaveFolder & "again/"
                   ' Answering Yes this time should leave the folder uncreated, with the third
                   ' window seen reporting that it does not exist.
                   Ui.Answer(Ui.Press("Yes"))
                   window.btnSaveLogo.PerformClick()
                   Assert.Contains("Folder does not exist.", Ui.Seen(2))
                   Assert.False(Directory.Exists(SelectedSaveFolder))
               End Sub)
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem3 opens Options, and OK should replace the open folder with the option
    ''' folder and relist it, showing only its two logos. The names are sorted, so listing order is
    ''' not part of the check. Picking a logo fills the original-name box without the extension.
    ''' </summary>
    <Fact>
    Public Sub Options_OkListsTheFolderItPutsInUse()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   SelectedFolderOption = MakeFolder("option logos", "Bears.png", "Cubs.png")
                   SelectedSaveFolderOption = SelectedFolderOption
                   Folders.Open(MakeFolder("Team2", "Mets.png", "Rays.png", "Twins.png"))
                   Ui.Answer(Ui.Press("OK"))
                   window.ToolStripMenuItem3.PerformClick()
                   Assert.Equal(SelectedFolderOption, SelectedFolder)
                   Dim listed = window.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).OrderBy(Function(name) name)
                   Assert.Equal({"Bears.png", "Cubs.png"}, listed)
                   Pick(1)
                   Assert.Equal(Path.GetFileNameWithoutExtension(window.ListView1.Items(1).Text), window.txtOriginalFilename.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The first answer fills the Options dialog and the second acknowledges the message, which is
    ''' therefore Seen(1). A save folder that does not exist falls back to the default, and the
    ''' choices are written to olccfb.xml.
    ''' </summary>
    <Fact>
    Public Sub Options_OkSavesAndFallsBackToTheDefaults()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Dim logos As String = MakeFolder("chosen logos")
                   Ui.Answer(Sub(dialog)
                                 Dim options = DirectCast(dialog, Global.Pickoff.Options)
                                 options.KryptontxtSelFolder.Text = logos
                                 options.KryptontxtSaveFolder.Text = logos & "nowhere/"
                                 options.chkConfirmExit.Checked = False
                                 options.chkAutoUpdates.Checked = False
                                 Ui.Press("OK")(dialog)
                             End Sub, Ui.Press("OK"))
                   window.ToolStripMenuItem3.PerformClick()
                   Assert.Contains("Save Folder does not exist. Using Default.", Ui.Seen(1))
                   Assert.Equal(logos, SelectedFolder)
                   Assert.Equal(MyDocumentsPath & "Renamed Logos\", SelectedSaveFolder)
                   Assert.False(ConfirmExit)
                   Dim written As String = File.ReadAllText(MyDocumentsPath & "olccfb.xml")
                   Assert.Contains("<Selected_Folder>" & logos & "</Selected_Folder>", written)
                   Assert.Contains("<AutoUpdateOn>False</AutoUpdateOn>", written)
               End Sub)
    End Sub

    ''' <summary>
    ''' Cancel must discard the edits made in the dialog: the exit question stays on and the open
    ''' folder is unchanged.
    ''' </summary>
    <Fact>
    Public Sub Options_CancelKeepsEverything()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Dim before As String = SelectedFolder
                   ConfirmExit = True
                   Ui.Answer(Sub(dialog)
                                 DirectCast(dialog, Global.Pickoff.Options).chkConfirmExit.Checked = False
                                 DirectCast(dialog, Global.Pickoff.Options).KryptontxtSelFolder.Text = "/nowhere/"
                                 Ui.Press("Cancel")(dialog)
                             End Sub)
                   window.ToolStripMenuItem3.PerformClick()
                   Assert.True(ConfirmExit)
                   Assert.Equal(before, SelectedFolder)
               End Sub)
    End Sub

    ''' <summary>
    ''' The clicks are posted with BeginInvoke so they run once the dialog's own message loop is
    ''' going. Check Now followed by Cancel should give two windows seen, the second being the
    ''' report of the check.
    ''' </summary>
    <Fact>
    Public Sub Updates_CheckNowReportsWhatItFound()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Ui.Answer(Sub(dialog) dialog.BeginInvoke(New Action(Sub()
                                                                            DirectCast(Ui.FindButton(dialog, "Check Now"), IButtonControl).PerformClick()
                                                                            DirectCast(Ui.FindButton(dialog, "Cancel"), IButtonControl).PerformClick()
                                                                        End Sub)), Ui.Press("OK"))
                   window.ToolStripMenuItem3.PerformClick()
                   Assert.Equal(2, Ui.Seen.Count)
                   Assert.Contains("updates.example", Ui.Seen(1))
               End Sub)
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem4 opens the About box, whose text should hold the program name and version.
    ''' </summary>
    <Fact>
    Public Sub About_OpensFromItsMenuAndCloses()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   Ui.Answer(Ui.Press("OK"))
                   window.ToolStripMenuItem4.PerformClick()
                   Assert.Contains("Pickoff", Ui.Seen(0))
                   Assert.Contains("1.0.0", Ui.Seen(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' With the exit question on, No keeps the window open. Ticking "Don't ask me this again."
    ''' before Yes disposes the window, turns ConfirmExit off and writes that to olccfb.xml.
    ''' </summary>
    <Fact>
    Public Sub Exit_AsksAndClosesOnlyOnYes()
        Ui.Run(Sub()
                   Dim window = Ui.Main
                   ConfirmExit = True
                   Ui.Answer(Ui.Press("No"))
                   window.btnExit.PerformClick()
                   Assert.Contains("Are you sure you want to exit?", Ui.Seen(0))
                   Assert.True(window.Visible)
                   Ui.Answer(Sub(dialog)
                                 DirectCast(Ui.FindButton(dialog, "Don't ask me this again."), CheckBox).Checked = True
                                 Ui.Press("Yes")(dialog)
                             End Sub)
                   window.btnExit.PerformClick()
                   Assert.True(window.IsDisposed)
                   Assert.False(ConfirmExit)
                   Assert.Contains("<Confirm_Exit>False</Confirm_Exit>", File.ReadAllText(MyDocumentsPath & "olccfb.xml"))
               End Sub)
    End Sub

End Class
