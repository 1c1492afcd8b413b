<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.KryptonTaskDialog1 = New ComponentFactory.Krypton.Toolkit.KryptonTaskDialog()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.gbUpdates = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnCheckNow = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkAutoUpdates = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkConfirmExit = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonbtnUseCurrent2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonbtnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonbtnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonbtnUseCurrent1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonbtnSaveFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonbtnSelFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptontxtSaveFolder = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptontxtSelFolder = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.gbUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbUpdates.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUpdates.Panel.SuspendLayout()
        Me.gbUpdates.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonTaskDialog1
        '
        Me.KryptonTaskDialog1.AllowDialogClose = True
        Me.KryptonTaskDialog1.CheckboxText = Nothing
        Me.KryptonTaskDialog1.Content = "File Exist"
        Me.KryptonTaskDialog1.DefaultButton = ComponentFactory.Krypton.Toolkit.TaskDialogButtons.OK
        Me.KryptonTaskDialog1.DefaultRadioButton = Nothing
        Me.KryptonTaskDialog1.FooterHyperlink = Nothing
        Me.KryptonTaskDialog1.FooterText = Nothing
        Me.KryptonTaskDialog1.Icon = System.Windows.Forms.MessageBoxIcon.Exclamation
        Me.KryptonTaskDialog1.MainInstruction = "File Exist"
        Me.KryptonTaskDialog1.Tag = Nothing
        Me.KryptonTaskDialog1.WindowTitle = "File Exist"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.gbUpdates)
        Me.KryptonPanel1.Controls.Add(Me.chkConfirmExit)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnUseCurrent2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnCancel)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnOK)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnUseCurrent1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnSaveFolder)
        Me.KryptonPanel1.Controls.Add(Me.KryptonbtnSelFolder)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptontxtSaveFolder)
        Me.KryptonPanel1.Controls.Add(Me.KryptontxtSelFolder)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(540, 218)
        Me.KryptonPanel1.TabIndex = 0
        '
        'gbUpdates
        '
        Me.gbUpdates.Location = New System.Drawing.Point(10, 118)
        Me.gbUpdates.Name = "gbUpdates"
        '
        'gbUpdates.Panel
        '
        Me.gbUpdates.Panel.Controls.Add(Me.btnCheckNow)
        Me.gbUpdates.Panel.Controls.Add(Me.chkAutoUpdates)
        Me.gbUpdates.Size = New System.Drawing.Size(161, 89)
        Me.gbUpdates.TabIndex = 18
        Me.gbUpdates.Text = "Updates"
        Me.gbUpdates.Values.Heading = "Updates"
        '
        'btnCheckNow
        '
        Me.btnCheckNow.Location = New System.Drawing.Point(14, 33)
        Me.btnCheckNow.Name = "btnCheckNow"
        Me.btnCheckNow.Size = New System.Drawing.Size(128, 25)
        Me.btnCheckNow.TabIndex = 19
        Me.btnCheckNow.Values.Text = "Check Now"
        '
        'chkAutoUpdates
        '
        Me.chkAutoUpdates.Checked = True
        Me.chkAutoUpdates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoUpdates.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkAutoUpdates.Location = New System.Drawing.Point(14, 6)
        Me.chkAutoUpdates.Name = "chkAutoUpdates"
        Me.chkAutoUpdates.Size = New System.Drawing.Size(128, 20)
        Me.chkAutoUpdates.TabIndex = 18
        Me.chkAutoUpdates.Text = "Automatic Updates"
        Me.chkAutoUpdates.Values.Text = "Automatic Updates"
        '
        'chkConfirmExit
        '
        Me.chkConfirmExit.Checked = True
        Me.chkConfirmExit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConfirmExit.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkConfirmExit.Location = New System.Drawing.Point(203, 127)
        Me.chkConfirmExit.Name = "chkConfirmExit"
        Me.chkConfirmExit.Size = New System.Drawing.Size(90, 20)
        Me.chkConfirmExit.TabIndex = 17
        Me.chkConfirmExit.Text = "Confirm Exit"
        Me.chkConfirmExit.Values.Text = "Confirm Exit"
        '
        'KryptonbtnUseCurrent2
        '
        Me.KryptonbtnUseCurrent2.Location = New System.Drawing.Point(441, 76)
        Me.KryptonbtnUseCurrent2.Name = "KryptonbtnUseCurrent2"
        Me.KryptonbtnUseCurrent2.Size = New System.Drawing.Size(90, 25)
        Me.KryptonbtnUseCurrent2.TabIndex = 16
        Me.KryptonbtnUseCurrent2.Values.Text = "Use Current"
        '
        'KryptonbtnCancel
        '
        Me.KryptonbtnCancel.Location = New System.Drawing.Point(441, 182)
        Me.KryptonbtnCancel.Name = "KryptonbtnCancel"
        Me.KryptonbtnCancel.Size = New System.Drawing.Size(90, 25)
        Me.KryptonbtnCancel.StateCommon.Back.Image = CType(resources.GetObject("KryptonbtnCancel.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonbtnCancel.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.KryptonbtnCancel.TabIndex = 15
        Me.KryptonbtnCancel.Values.Text = "Cancel"
        '
        'KryptonbtnOK
        '
        Me.KryptonbtnOK.Location = New System.Drawing.Point(344, 182)
        Me.KryptonbtnOK.Name = "KryptonbtnOK"
        Me.KryptonbtnOK.Size = New System.Drawing.Size(90, 25)
        Me.KryptonbtnOK.StateCommon.Back.Image = CType(resources.GetObject("KryptonbtnOK.StateCommon.Back.Image"), System.Drawing.Image)
        Me.KryptonbtnOK.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.KryptonbtnOK.TabIndex = 14
        Me.KryptonbtnOK.Values.Text = "OK"
        '
        'KryptonbtnUseCurrent1
        '
        Me.KryptonbtnUseCurrent1.Location = New System.Drawing.Point(441, 32)
        Me.KryptonbtnUseCurrent1.Name = "KryptonbtnUseCurrent1"
        Me.KryptonbtnUseCurrent1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonbtnUseCurrent1.TabIndex = 13
        Me.KryptonbtnUseCurrent1.Values.Text = "Use Current"
        '
        'KryptonbtnSaveFolder
        '
        Me.KryptonbtnSaveFolder.Location = New System.Drawing.Point(409, 76)
        Me.KryptonbtnSaveFolder.Name = "KryptonbtnSaveFolder"
        Me.KryptonbtnSaveFolder.Size = New System.Drawing.Size(25, 25)
        Me.KryptonbtnSaveFolder.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.KryptonbtnSaveFolder, "Browse")
        Me.KryptonbtnSaveFolder.Values.Text = "..."
        '
        'KryptonbtnSelFolder
        '
        Me.KryptonbtnSelFolder.Location = New System.Drawing.Point(410, 32)
        Me.KryptonbtnSelFolder.Name = "KryptonbtnSelFolder"
        Me.KryptonbtnSelFolder.Size = New System.Drawing.Size(25, 25)
        Me.KryptonbtnSelFolder.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.KryptonbtnSelFolder, "Browse")
        Me.KryptonbtnSelFolder.Values.Text = "..."
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(10, 56)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(131, 20)
        Me.KryptonLabel2.StateCommon.ShortText.Color1 = System.Drawing.Color.White
        Me.KryptonLabel2.TabIndex = 10
        Me.KryptonLabel2.Values.Text = "Default Save Location:"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(10, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(121, 20)
        Me.KryptonLabel1.StateCommon.ShortText.Color1 = System.Drawing.Color.White
        Me.KryptonLabel1.TabIndex = 9
        Me.KryptonLabel1.Values.Text = "Default Logo Folder:"
        '
        'KryptontxtSaveFolder
        '
        Me.KryptontxtSaveFolder.Location = New System.Drawing.Point(10, 78)
        Me.KryptontxtSaveFolder.Name = "KryptontxtSaveFolder"
        Me.KryptontxtSaveFolder.Size = New System.Drawing.Size(394, 20)
        Me.KryptontxtSaveFolder.TabIndex = 8
        '
        'KryptontxtSelFolder
        '
        Me.KryptontxtSelFolder.Location = New System.Drawing.Point(10, 34)
        Me.KryptontxtSelFolder.Name = "KryptontxtSelFolder"
        Me.KryptontxtSelFolder.Size = New System.Drawing.Size(394, 20)
        Me.KryptontxtSelFolder.TabIndex = 7
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 218)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Options"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.gbUpdates.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUpdates.Panel.ResumeLayout(False)
        Me.gbUpdates.Panel.PerformLayout()
        CType(Me.gbUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUpdates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonTaskDialog1 As ComponentFactory.Krypton.Toolkit.KryptonTaskDialog
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonbtnUseCurrent1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonbtnSaveFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonbtnSelFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptontxtSaveFolder As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptontxtSelFolder As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonbtnCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonbtnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonbtnUseCurrent2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkConfirmExit As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents gbUpdates As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnCheckNow As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkAutoUpdates As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
