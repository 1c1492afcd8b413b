' Lets the user edit shared settings: a logo folder, a save folder, and flags for confirming exit
' and automatic updates. Load copies the shared values into the controls. The browse and "use
' current" buttons change only the text boxes. OK writes the controls back and checks that each
' folder exists, falling back to a folder under MyDocumentsPath and creating it when absent. It
' then calls setOptions, and refreshes the main window through getOptions and Main.SetAllControls
' when the logo folder changed. Cancel closes without writing anything back.
Imports AutoUpdaterDotNET
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit

Public Class Options

    ''' <summary>
    ''' Set only by the logo-folder browse button, so OK knows a different folder was picked even if
    ''' SelectedFolder later ends up unchanged.
    ''' </summary>
    Dim SelectedFolderChanged As Boolean = False

#Region "Load"
    Private Sub Options_Load(sender As Object, e As EventArgs) Handles Me.Load
        KryptontxtSelFolder.Text = SelectedFolderOption
        KryptontxtSaveFolder.Text = SelectedSaveFolderOption

#Region "Set Checkboxes"

        If ConfirmExit = True Then
            chkConfirmExit.Checked = True
        Else
            chkConfirmExit.Checked = False
        End If

        If AutoUpdateOn = True Then
            chkAutoUpdates.Checked = True
        Else
            chkAutoUpdates.Checked = False
        End If

#End Region

        ToolTip1.SetToolTip(KryptontxtSelFolder, KryptontxtSelFolder.Text.Trim)
        ToolTip1.SetToolTip(KryptontxtSaveFolder, KryptontxtSaveFolder.Text.Trim)

        ' The tooltip set on the Krypton wrapper is copied onto its hosted TextBox so both
        ' controls carry the same tip.
        ToolTip1.SetToolTip(KryptontxtSelFolder.TextBox, ToolTip1.GetToolTip(KryptontxtSelFolder))
        ToolTip1.SetToolTip(KryptontxtSaveFolder.TextBox, ToolTip1.GetToolTip(KryptontxtSaveFolder))


    End Sub

#End Region

#Region "Browse Button"

    Private Sub KryptonbtnSelFolder_Click(sender As Object, e As EventArgs) Handles KryptonbtnSelFolder.Click

        Dim FolderBrowserDialog1 As New FolderBrowserDialog()

        FolderBrowserDialog1.Description = "Select the folder you want to use as the default logo location."

        Try
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim Pretext As String = KryptontxtSelFolder.Text
                ' A trailing backslash is appended to match the folder format used elsewhere. For
                ' example, picking C:\Logos gives C:\Logos\. If the box already held C:\Logos\,
                ' the comparison below leaves the flag False.
                KryptontxtSelFolder.Text = FolderBrowserDialog1.SelectedPath & "\"

                If Pretext = KryptontxtSelFolder.Text Then
                    SelectedFolderChanged = False
                Else
                    SelectedFolderChanged = True
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub KryptonbtnSaveFolder_Click(sender As Object, e As EventArgs) Handles KryptonbtnSaveFolder.Click
        Dim FolderBrowserDialog2 As New FolderBrowserDialog()

        FolderBrowserDialog2.Description = "Select the folder you want to use as the default save location."

        Try
            If FolderBrowserDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

                KryptontxtSaveFolder.Text = FolderBrowserDialog2.SelectedPath & "\"

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "SetOptions"
    Private Sub KryptonbtnOK_Click(sender As Object, e As EventArgs) Handles KryptonbtnOK.Click
        ' Captured before SelectedFolder can be overwritten below, so the refresh check can tell
        ' whether the folder in use changed.
        Dim FolderInUse As String = SelectedFolder

        SelectedFolderOption = KryptontxtSelFolder.Text
        SelectedSaveFolderOption = KryptontxtSaveFolder.Text

        'ConfirmExit?
        If chkConfirmExit.Checked = True Then
            ConfirmExit = True
        Else
            ConfirmExit = False
        End If

        'AutoUpdateOn?
        If chkAutoUpdates.Checked = True Then
            AutoUpdateOn = True
        Else
            AutoUpdateOn = False
        End If


        'Make sure Folder exists before saving
        If Directory.Exists(SelectedFolderOption) Then
            SelectedFolder = KryptontxtSelFolder.Text
        Else 'Folder doesnt exist. Use default
            KryptonMessageBox.Show("Logo Folder does not exist. Using Default.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            SelectedFolder = MyDocumentsPath & "Logos\"
            If Not Directory.Exists(SelectedFolder) Then
                Directory.CreateDirectory(MyDocumentsPath & "Logos\")
            End If
            SelectedFolderOption = SelectedFolder
        End If
        If Directory.Exists(SelectedSaveFolderOption) Then
            SelectedSaveFolder = KryptontxtSaveFolder.Text
        Else 'Folder doesnt exist. Use default
            KryptonMessageBox.Show("Save Folder does not exist. Using Default.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            SelectedSaveFolder = MyDocumentsPath & "Renamed Logos\"
            If Not Directory.Exists(SelectedSaveFolder) Then
                Directory.CreateDirectory(MyDocumentsPath & "Renamed Logos\")
            End If
            SelectedSaveFolderOption = SelectedSaveFolder
        End If


        ' Called after the fallbacks so it sees the corrected option values rather than the raw
        ' text box contents.
        setOptions()

        ' The options are reread and the main window's controls refreshed after a new logo
        ' folder was browsed to, or when the folder in use changed.
        If SelectedFolderChanged = True Or SelectedFolder <> FolderInUse Then
            Me.Cursor = Cursors.WaitCursor
            getOptions()
            Main.SetAllControls()
            Me.Cursor = Cursors.Default
        End If

        Me.Close()
    End Sub

#End Region

    Private Sub KryptonbtnCancel_Click(sender As Object, e As EventArgs) Handles KryptonbtnCancel.Click
        Me.Close()
    End Sub

    Private Sub KryptonbtnUseCurrent1_Click(sender As Object, e As EventArgs) Handles KryptonbtnUseCurrent1.Click
        ' Copies the folder in use but leaves SelectedFolderChanged alone. On its own this does
        ' not trigger the refresh on OK.
        KryptontxtSelFolder.Text = SelectedFolder
    End Sub

    Private Sub KryptonbtnUseCurrent2_Click(sender As Object, e As EventArgs) Handles KryptonbtnUseCurrent2.Click
        KryptontxtSaveFolder.Text = SelectedSaveFolder
    End Sub

    Private Sub btnCheckNow_Click(sender As Object, e As EventArgs) Handles btnCheckNow.Click
        Me.Cursor = Cursors.WaitCursor
        ' Runs whatever the auto-update checkbox says, so a manual check works with automatic
        ' updates off.
        AutoUpdater.Start("https://updates.example/s/Pickoff_cast.xml", True)
        Me.Cursor = Cursors.Default
    End Sub

End Class
