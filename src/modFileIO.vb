Module modFileIO

    Public fileDialog As New FolderBrowserDialog

    ' Used to store path for the user options
    Public MyDocumentsPath As String
    Public SelectedFolder As String
    Public SelectedFolderOption As String
    Public SelectedSaveFolder As String
    Public SelectedSaveFolderOption As String
    Public CompletePath As String
    Public OriginalLogoName As String
    Public NewLogoName As String
    Public TempLogoName As String
    Public isIMG As Boolean

    ' Used to set and start the initial output settings when executing this program
    Public Color1 As String
    Public Color2 As String
    Public Color3 As String
    Public Color4 As String
    Public Color5 As String
    Public Color6 As String
    Public Color7 As String
    Public Color8 As String
    Public Color9 As String

    Public c1 As Color = Color.FromArgb(99, 108, 135)  ' Start Color
    Public c2 As Color = Color.FromArgb(173, 0, 9)     ' Stop Color
    Public c3 As Color = Color.FromArgb(6, 16, 28)     ' Text Color
    Public c4 As Color = Color.FromArgb(72, 79, 98)    ' Outline1 Color
    Public c5 As Color = Color.FromArgb(255, 255, 255) ' Outline2 Color
    Public c6 As Color = Color.FromArgb(108, 0, 5)     ' Text Background Color
    Public c7 As Color = Color.FromArgb(6, 16, 28)     ' Text2 Color
    Public c8 As Color = Color.FromArgb(72, 79, 98)    ' Outline1_2 Color
    Public c9 As Color = Color.FromArgb(255, 255, 255) ' Outline2_2 Color

    ' Used to select the border style and shape
    Public i As Integer
    Public style As Integer
    Public border As Integer
    Public shape As Integer

    Public selTextColors As Byte = 1
    Public selTextColors2 As Byte = 1

    Public ConfirmExit As Boolean = True
    Public AutoUpdateOn As Boolean = True

    Sub setDefaultFolder()
        ' The paths end with a backslash because file names are appended by plain concatenation,
        ' as in MyDocumentsPath & "olccfb.xml".
        MyDocumentsPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\elrelor Software\Pickoff\"
        SelectedFolder = MyDocumentsPath & "Logos" & "\"
        ' The Option copies hold the folders that setOptions writes, while SelectedFolder may
        ' later change.
        SelectedFolderOption = SelectedFolder
        If Not IO.Directory.Exists(SelectedFolder) Then
            ' CreateDirectory also creates any missing parent folders.
            IO.Directory.CreateDirectory(MyDocumentsPath & "Logos" & "\")
        End If

        SelectedSaveFolder = MyDocumentsPath & "Renamed Logos" & "\"
        SelectedSaveFolderOption = SelectedSaveFolder
        If Not IO.Directory.Exists(SelectedSaveFolder) Then
            IO.Directory.CreateDirectory(MyDocumentsPath & "Renamed Logos" & "\")
        End If
    End Sub

    Sub getSelectedFolder()
        fileDialog.ShowNewFolderButton = False
        If fileDialog.ShowDialog() = DialogResult.OK Then
            ' The trailing backslash is needed for the concatenation in readLogoFolder.
            ' SelectedFolderOption, which setOptions writes, is not changed here.
            SelectedFolder = fileDialog.SelectedPath & "\"
            readLogoFolder()
            ' Main here is the default form instance, so only that instance is updated.
            Main.SetAllControls()
        End If
    End Sub

    Sub setOptions()
        Dim objXmlWriterSettings As New Xml.XmlWriterSettings

        objXmlWriterSettings.Indent = True

        Dim objXmlWriter As Xml.XmlWriter = Xml.XmlWriter.Create(MyDocumentsPath & "olccfb.xml", objXmlWriterSettings)

        With objXmlWriter

            .WriteStartDocument()

            .WriteComment("XML Database.")

            .WriteStartElement("Data")

            .WriteStartElement("Options")

            .WriteStartElement("Selected_Folder")
            .WriteString(SelectedFolderOption)
            .WriteEndElement()

            .WriteStartElement("Save_Folder")
            .WriteString(SelectedSaveFolderOption)
            .WriteEndElement()

            .WriteStartElement("Confirm_Exit")
            ' The Boolean is written as "True" or "False", which CBool in getOptions reads back.
            .WriteString(ConfirmExit)
            .WriteEndElement()

            .WriteStartElement("AutoUpdateOn")
            .WriteString(AutoUpdateOn)
            .WriteEndElement()

            .WriteEndElement()

            ' WriteEndDocument also closes the still-open Data element.
            .WriteEndDocument()

            ' Close flushes the writer; without it the file can be left incomplete.
            .Close()

        End With

    End Sub

    Sub getOptions()
        ' Check current working folder and load the image collection 
        If System.IO.File.Exists(MyDocumentsPath & "olccfb.xml") Then
            Using objXmlReader As Xml.XmlTextReader = New Xml.XmlTextReader(MyDocumentsPath & "olccfb.xml")
                ' With no resolver, external DTDs and entities in the file are not fetched.
                objXmlReader.XmlResolver = Nothing

                While (objXmlReader.Read())
                    Select Case objXmlReader.NodeType

                        Case Xml.XmlNodeType.Element
                            If objXmlReader.Name = "Selected_Folder" Then
                                ' ReadElementContentAsString unescapes the text (an "&" in a
                                ' path) and moves the reader past this element, so the next
                                ' Read continues after it.
                                SelectedFolderOption = (objXmlReader.ReadElementContentAsString)
                                SelectedFolder = SelectedFolderOption
                            End If

                            If objXmlReader.Name = "Save_Folder" Then
                                SelectedSaveFolderOption = (objXmlReader.ReadElementContentAsString)
                                SelectedSaveFolder = SelectedSaveFolderOption
                            End If

                            If objXmlReader.Name = "Confirm_Exit" Then
                                ' CBool accepts "True", "False" or numeric text; any other text
                                ' makes it throw.
                                ConfirmExit = CBool(objXmlReader.ReadInnerXml)
                            End If

                            If objXmlReader.Name = "AutoUpdateOn" Then
                                AutoUpdateOn = CBool(objXmlReader.ReadInnerXml)
                            End If

                    End Select
                End While
            End Using
        End If

        ' This runs whether or not the options file exists. Without the file, the folder set
        ' earlier is used.
        readLogoFolder()

    End Sub

    ' Used to Check if the folder exists, when it does the found logo files will be loaded
    Sub readLogoFolder()
        ' If the folder does not exist, nothing is cleared and the current list stays as it is.
        If IO.Directory.Exists(SelectedFolder) Then
            Try

                ' All four GetFiles calls always run, because And does not short-circuit. If none
                ' of them finds an image, the built-in picture is shown and the list is emptied.
                If System.IO.Directory.GetFiles(SelectedFolder, "*.png").Length = 0 And System.IO.Directory.GetFiles(SelectedFolder, "*.jpg").Length = 0 And System.IO.Directory.GetFiles(SelectedFolder, "*.gif").Length = 0 And System.IO.Directory.GetFiles(SelectedFolder, "*.bmp").Length = 0 Then
                    originalLogo1 = My.Resources.Pickoff

                    ' Both variables refer to the same Bitmap at this point.
                    originalLogo1Save = originalLogo1
                    scaleImage(originalLogo1Save, 0)

                    Main.pbOriginalLogo.Image = originalLogo1Save

                    If fromImage Then
                        originalLogo1 = TrimBitmap(originalLogo1)
                        scaleImage(originalLogo1, 1)
                    End If

                    Main.ListView1.Clear()
                    Exit Sub
                End If

                ' Create a new directory object and use it to get each file
                Dim di As New IO.DirectoryInfo(SelectedFolder)
                Dim x As Integer = 0

                ' This will allow only those with the selected file extensions to be imported
                Dim fileInfos = di.GetFiles().Where(Function(fi) fi.Extension.ToLower = ".png" OrElse fi.Extension.ToLower = ".jpg" OrElse fi.Extension.ToLower = ".gif" OrElse fi.Extension.ToLower = ".bmp").ToArray

                ' Clear the listview within the Main Form of any items
                ' This is only required when you want to repopulate the listview control. 
                Main.ListView1.Items.Clear()
                ' Clear the imagelist if necessary to repopulate the listview
                Main.ImageList1.Images.Clear()

                ' Starts the status strip progressbar
                Main.ToolStripProgressBar1.Maximum = fileInfos.Count
                Main.ToolStripProgressBar1.Visible = True

                ' Write the new output folder to the status strip
                Main.ToolStripStatusLabel3.Text = "Selected Folder: " & SelectedFolder

                ' Let's begin listing our files.
                Main.ListView1.BeginUpdate()

                ' This will get, resize, and store the images within the listview and image list control
                For Each fi As IO.FileInfo In fileInfos
                    ' The loop index x is the position in ImageList1, which was cleared above, so
                    ' each item's image index matches its thumbnail. Thumbnails are forced to
                    ' 68x68 whatever the source aspect ratio.
                    Dim LogoImage As Image
                    Try
                        LogoImage = Image.FromFile(fi.FullName).GetThumbnailImage(68, 68, Nothing, Nothing)
                    Catch ex As Exception
                        ' A file that cannot be read as a picture is left out, and the rest are listed.
                        Continue For
                    End Try
                    Main.ImageList1.Images.Add(LogoImage)
                    Main.ListView1.Items.Add(fi.Name, x)
                    x += 1

                    ' Update the status strip
                    Main.ToolStripProgressBar1.Value = x
                    Main.ToolStripStatusLabel2.Text = CStr(x) & " of " & CStr(fileInfos.Length) & " Images"
                    ' The loop runs on the UI thread without pumping messages, so the status strip
                    ' is repainted here by hand.
                    Main.StatusStrip1.Refresh()

                Next

                ' Ok done. Turn screen updating back on.
                Main.ListView1.EndUpdate()

                ' Hides the status strip imagelist item
                Main.ToolStripProgressBar1.Visible = False
                ' Resetting the value keeps the next load from starting partly filled.
                Main.ToolStripProgressBar1.Value = 0

            Catch ex As Exception
                ' Something is wrong at this point (folder not valid?)
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Sub GetInitialLogoInfo()
        OriginalLogoName = "Elrelors Pickoff"
        CompletePath = SelectedFolder & OriginalLogoName
        TempLogoName = OriginalLogoName
        ' Spaces become underscores, so "a b" becomes "a_b".
        NewLogoName = TempLogoName.Replace(" ", "_")
        originalLogo1 = My.Resources.Calnoren_Pickoff
        originalLogo1 = TrimBitmap(originalLogo1)
        ' Both variables refer to the same Bitmap until scaleImage is called.
        originalLogo1Save = originalLogo1
        scaleImage(originalLogo1, 1)
        scaleImage(originalLogo1Save, 0)
        ' This runs after both scaleImage calls, so the slider takes the larger of newWidth and
        ' newHeight as they stand at that point.
        Main.Slider1.Value = Math.Max(newWidth, newHeight)
    End Sub

    ' Loads the logo picked in the list, as GetInitialLogoInfo and btnLoadImage_Click do for theirs.
    Sub GetLogoInfo()
        i = Main.ListView1.SelectedItems(0).Index
        OriginalLogoName = Main.ListView1.SelectedItems(0).Text
        CompletePath = SelectedFolder & OriginalLogoName
        TempLogoName = IO.Path.GetFileNameWithoutExtension(OriginalLogoName).Replace(" ", "_")
        NewLogoName = TempLogoName
        ' The picture is copied out of the stream, so the file is not kept locked.
        Using logoFile As IO.Stream = IO.File.OpenRead(CompletePath)
            originalLogo1 = New Bitmap(Image.FromStream(logoFile))
        End Using
        originalLogo1 = TrimBitmap(originalLogo1)
        originalLogo1Save = originalLogo1
        scaleImage(originalLogo1, 1)
        scaleImage(originalLogo1Save, 0)
    End Sub

End Module
