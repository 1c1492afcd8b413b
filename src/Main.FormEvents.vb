Imports System.IO
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Media
Imports ComponentFactory.Krypton.Toolkit
Imports ColorPickerLib
Imports AutoUpdaterDotNET

Partial Public Class Main

    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'SET UP DEFAULT INITIAL FOLDER FOR FILE DIALOG
        setDefaultFolder()

        'READ SETTINGS FROM SETTINGS.INI
        getOptions()

        'GET LOGO INFO FROM DATA FILE
        GetInitialLogoInfo()

        'SETUP CONTROLS EVENTS
        SetAllControls()

        'LOAD INITIAL COLORS
        SetInitialColors()

        'ADD PATTERNS TO LIST
        addPatterns()

        ' addPatterns must have added at least one item, or setting index 0 throws.
        cboPatterns.SelectedIndex = 0

        ' selFont must already be set by the steps above, or this throws.
        txtSelectedFont.Text = selFont.Name

        KryptonTabControl1.TabPages(0).Text = "* Text 1"

        ' Cleared only after every setup step above, just before the first preview is requested.
        DoNotLoad = False

        'invoke paintevent for initial load
        pbNewLogo.Invalidate()


    End Sub

    Private Sub Main_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The handlers that wait for FormIsLoaded act from here on.
        FormIsLoaded = True

        ' The automatic check reports only when an update is found.
        If AutoUpdateOn Then
            AutoUpdater.Start("https://updates.example/s/Pickoff_cast.xml")
        End If

    End Sub

    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only closes started by the user are confirmed; closes from Windows shutdown or code skip
        ' the dialog.
        If e.CloseReason = CloseReason.UserClosing AndAlso ConfirmExit Then

            'Load the dialog with all values.
            KryptonTaskDialog.WindowTitle = "Confirm Exit"
            KryptonTaskDialog.MainInstruction = "Exiting Pickoff"
            KryptonTaskDialog.Content = "Are you sure you want to exit?"
            KryptonTaskDialog.Icon = MessageBoxIcon.Question
            KryptonTaskDialog.CheckboxText = "Don't ask me this again."
            KryptonTaskDialog.CommonButtons = TaskDialogButtons.Yes Or TaskDialogButtons.No

            'Show the dialog and react to the result.
            If KryptonTaskDialog.ShowDialog(Me) = DialogResult.Yes Then

                ' A ticked box turns the prompt off; an unticked one switches it back on.
                If KryptonTaskDialog.CheckboxState Then
                    ConfirmExit = False
                Else
                    'option not checked - reset to default
                    ConfirmExit = True
                End If

                ' Saves the choice so the prompt setting carries over to the next run.
                setOptions()

            Else

                ' Keeps the form open, and the saved exit option is left unchanged.
                e.Cancel = True

                Exit Sub

            End If

            ' Reached only once the exit is confirmed; the cancel path returns earlier, so the
            ' dialog is still usable on the next close attempt.
            KryptonTaskDialog.Dispose()

        End If

    End Sub

    Private Sub txtOriginalFilename_TextChanged(sender As Object, e As EventArgs) Handles txtOriginalFilename.TextChanged

        'replace spaces with underscores
        TempLogoName = txtOriginalFilename.Text.Replace(" ", "_")
        ' Underscores typed by the user also show as spaces in the sample.
        lblSampleText.Text = TempLogoName.Replace("_", " ")
        ' The file name is built from the team name and the first two colors, e.g. "New York"
        ' gives "New_York_636c87_ad0009.png" with the default colors.
        txtNewTeamName.Text = TempLogoName & "_" & Color1 & "_" & Color2 & ".png"

    End Sub

    Sub SetInitialColors()

        ' Color1 and Color2 feed the file name, so they must stay in step with c1, c2 and the hex
        ' boxes.
        Color1 = "636c87"
        Color2 = "ad0009"
        Color3 = "06101c"
        Color4 = "484f62"
        Color5 = "ffffff"
        Color6 = "6c0005"
        Color7 = "06101c"
        Color8 = "484f62"
        Color9 = "ffffff"

        'set color controls
        c1 = Color.FromArgb(99, 108, 135)
        c2 = Color.FromArgb(173, 0, 9)
        c3 = Color.FromArgb(6, 16, 28)
        c4 = Color.FromArgb(72, 79, 98)
        c5 = Color.FromArgb(255, 255, 255)
        c6 = Color.FromArgb(108, 0, 5)
        c7 = Color.FromArgb(6, 16, 28)
        c8 = Color.FromArgb(72, 79, 98)
        c9 = Color.FromArgb(255, 255, 255)

        'set eye droppers
        panEyedropperL1.BackColor = Color.FromArgb(99, 108, 135)
        panEyedropperL2.BackColor = Color.FromArgb(173, 0, 9)
        panEyedropperL3.BackColor = Color.FromArgb(6, 16, 28)
        panEyedropperL4.BackColor = Color.FromArgb(72, 79, 98)
        panEyedropperL5.BackColor = Color.FromArgb(255, 255, 255)
        panEyedropperL6.BackColor = Color.FromArgb(108, 0, 5)
        panEyedropperL7.BackColor = Color.FromArgb(6, 16, 28)
        panEyedropperL8.BackColor = Color.FromArgb(72, 79, 98)
        panEyedropperL9.BackColor = Color.FromArgb(255, 255, 255)

        'set color text boxes
        txtRed1.Text = CStr(c1.R)
        txtGreen1.Text = CStr(c1.G)
        txtBlue1.Text = CStr(c1.B)
        ' Repeats Color1; change both together.
        txtHex1.Text = "636c87"

        txtRed2.Text = CStr(c2.R)
        txtGreen2.Text = CStr(c2.G)
        txtBlue2.Text = CStr(c2.B)
        txtHex2.Text = "ad0009"


        'set sample text color
        lblSampleText.ForeColor = Color.FromArgb(173, 0, 9)
        ' Placeholder text that is replaced once a team name is typed.
        lblSampleText.Text = "Calnoren Pickoff"

        pnlSample.BackColor = Color.FromArgb(99, 108, 135)

        'set combo boxes
        ColorComboBox1.SelectedColor = c1
        ColorComboBox2.SelectedColor = c2
        ColorComboBox3.SelectedColor = c3
        ColorComboBox4.SelectedColor = c6
        ColorComboBox5.SelectedColor = c7

    End Sub

End Class
