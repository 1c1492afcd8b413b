Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnSelectFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLoadImage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.lblOriginalFilename = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtOriginalFilename = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblNewFilename = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtNewTeamName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.pnlSample = New System.Windows.Forms.Panel()
        Me.pbSample = New System.Windows.Forms.PictureBox()
        Me.lblSampleText = New System.Windows.Forms.Label()
        Me.btnSaveLogo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnExit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.gbLogo = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelEx2 = New Pickoff.LabelEx()
        Me.pbOriginalLogo = New System.Windows.Forms.PictureBox()
        Me.LabelEx3 = New Pickoff.LabelEx()
        Me.pbNewLogo = New System.Windows.Forms.PictureBox()
        Me.LabelEx1 = New Pickoff.LabelEx()
        Me.chkShowGrid = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkTextOnTop = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkBaseballOnCircle2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.gpImages = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkFromImage = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkFromFont = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblSlider1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Slider1 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.lblSlider2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Slider2 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.lblSlider3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Slider3 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.btnNudgeUp = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeLeft = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnCenterImage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeRight = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeDown = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.cboPatterns = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.gbTriColor = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkUse3rdColor = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.GEyeDropper4 = New ColorPickerLib.gEyeDropper()
        Me.ColorComboBox4 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.panEyedropperL6 = New System.Windows.Forms.Panel()
        Me.gbColor1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.gbColor2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblRed1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtRed1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblGreen1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtGreen1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblBlue1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBlue1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblHex1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtHex1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.panEyedropperL1 = New System.Windows.Forms.Panel()
        Me.lblChooseColor1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GEyeDropper1 = New ColorPickerLib.gEyeDropper()
        Me.ColorComboBox1 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.lblRed2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtRed2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblGreen2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtGreen2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblBlue2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtBlue2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblHex2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtHex2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.panEyedropperL2 = New System.Windows.Forms.Panel()
        Me.lblChooseColor2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GEyeDropper2 = New ColorPickerLib.gEyeDropper()
        Me.ColorComboBox2 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.KryptonTabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonTabControl()
        Me.KryptonTabPage1 = New ComponentFactory.Krypton.Toolkit.KryptonTabPage()
        Me.txtText1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtSelectedFont = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblTextPath = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cboTextPath = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecAny2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.lblAngle = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudAngle = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblLetterSpacing = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudLetterSpacing = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblRadians1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudRadians1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblDiameter1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudDiameter1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutlineSize1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudOutlineSize1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutlineSize2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudOutlineSize2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.chkTextColor = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL3 = New System.Windows.Forms.Panel()
        Me.chkOutline1Color = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL4 = New System.Windows.Forms.Panel()
        Me.chkOutline2Color = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL5 = New System.Windows.Forms.Panel()
        Me.GEyeDropper3 = New ColorPickerLib.gEyeDropper()
        Me.ColorComboBox3 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.KryptonTabPage2 = New ComponentFactory.Krypton.Toolkit.KryptonTabPage()
        Me.txtText2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnFont2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtSelectedFont2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblTextPath2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cboTextPath2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.ButtonSpecAny3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecAny4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.lblAngle2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudAngle2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblLetterSpacing2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudLetterSpacing2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblRadians2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudRadians2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblDiameter2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudDiameter2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutlineSize1_2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudOutlineSize1_2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutlineSize2_2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudOutlineSize2_2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.chkTextColor2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL7 = New System.Windows.Forms.Panel()
        Me.chkOutline1Color2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL8 = New System.Windows.Forms.Panel()
        Me.chkOutline2Color2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.panEyedropperL9 = New System.Windows.Forms.Panel()
        Me.GEyeDropper5 = New ColorPickerLib.gEyeDropper()
        Me.ColorComboBox5 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.gbStyle = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.rdoPlain = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoSimple = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoGlossy = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.gbBorder = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.rdoSingleBorder = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoDoubleBorder = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.gbShape = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.rdoCircle = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoCircle2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoSquare = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoRoundedCorners = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoHomePlate = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoMetallic = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager()
        Me.KryptonPalette1 = New ComponentFactory.Krypton.Toolkit.KryptonPalette()
        Me.KryptonTaskDialog = New ComponentFactory.Krypton.Toolkit.KryptonTaskDialog()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.pnlSample.SuspendLayout()
        CType(Me.pbSample, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbLogo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLogo.Panel.SuspendLayout()
        Me.gbLogo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbOriginalLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNewLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpImages.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpImages.Panel.SuspendLayout()
        Me.gpImages.SuspendLayout()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.gbTriColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbTriColor.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTriColor.Panel.SuspendLayout()
        Me.gbTriColor.SuspendLayout()
        CType(Me.gbColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbColor1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbColor1.Panel.SuspendLayout()
        Me.gbColor1.SuspendLayout()
        CType(Me.gbColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbColor2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbColor2.Panel.SuspendLayout()
        Me.gbColor2.SuspendLayout()
        Me.KryptonTabControl1.SuspendLayout()
        Me.KryptonTabPage1.SuspendLayout()
        CType(Me.nudAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLetterSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadians1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDiameter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOutlineSize1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOutlineSize2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonTabPage2.SuspendLayout()
        CType(Me.nudAngle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLetterSpacing2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadians2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDiameter2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOutlineSize1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOutlineSize2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.gbStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbStyle.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStyle.Panel.SuspendLayout()
        Me.gbStyle.SuspendLayout()
        CType(Me.gbBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbBorder.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBorder.Panel.SuspendLayout()
        Me.gbBorder.SuspendLayout()
        CType(Me.gbShape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbShape.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbShape.Panel.SuspendLayout()
        Me.gbShape.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnSelectFolder)
        Me.KryptonPanel1.Controls.Add(Me.btnLoadImage)
        Me.KryptonPanel1.Controls.Add(Me.ListView1)
        Me.KryptonPanel1.Controls.Add(Me.lblOriginalFilename)
        Me.KryptonPanel1.Controls.Add(Me.txtOriginalFilename)
        Me.KryptonPanel1.Controls.Add(Me.lblNewFilename)
        Me.KryptonPanel1.Controls.Add(Me.txtNewTeamName)
        Me.KryptonPanel1.Controls.Add(Me.pnlSample)
        Me.KryptonPanel1.Controls.Add(Me.btnSaveLogo)
        Me.KryptonPanel1.Controls.Add(Me.btnExit)
        Me.KryptonPanel1.Controls.Add(Me.gbLogo)
        Me.KryptonPanel1.Controls.Add(Me.gpImages)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.gbTriColor)
        Me.KryptonPanel1.Controls.Add(Me.gbColor1)
        Me.KryptonPanel1.Controls.Add(Me.gbColor2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonTabControl1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 24)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(1100, 600)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnSelectFolder
        '
        Me.btnSelectFolder.Location = New System.Drawing.Point(8, 8)
        Me.btnSelectFolder.Name = "btnSelectFolder"
        Me.btnSelectFolder.Size = New System.Drawing.Size(116, 28)
        Me.btnSelectFolder.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnSelectFolder, "Choose a folder of logos to list")
        Me.btnSelectFolder.Values.Text = "Select Folder"
        '
        'btnLoadImage
        '
        Me.btnLoadImage.Location = New System.Drawing.Point(132, 8)
        Me.btnLoadImage.Name = "btnLoadImage"
        Me.btnLoadImage.Size = New System.Drawing.Size(116, 28)
        Me.btnLoadImage.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnLoadImage, "Load a single image file")
        Me.btnLoadImage.Values.Text = "Load Image"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(8, 42)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(240, 316)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.LargeIcon
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Name"
        Me.ColumnHeader1.Width = 200
        '
        'lblOriginalFilename
        '
        Me.lblOriginalFilename.Location = New System.Drawing.Point(8, 364)
        Me.lblOriginalFilename.Name = "lblOriginalFilename"
        Me.lblOriginalFilename.Size = New System.Drawing.Size(240, 18)
        Me.lblOriginalFilename.TabIndex = 3
        Me.lblOriginalFilename.Values.Text = "Team Name:"
        '
        'txtOriginalFilename
        '
        Me.txtOriginalFilename.Location = New System.Drawing.Point(8, 382)
        Me.txtOriginalFilename.Name = "txtOriginalFilename"
        Me.txtOriginalFilename.Size = New System.Drawing.Size(240, 20)
        Me.txtOriginalFilename.TabIndex = 4
        '
        'lblNewFilename
        '
        Me.lblNewFilename.Location = New System.Drawing.Point(8, 408)
        Me.lblNewFilename.Name = "lblNewFilename"
        Me.lblNewFilename.Size = New System.Drawing.Size(240, 18)
        Me.lblNewFilename.TabIndex = 5
        Me.lblNewFilename.Values.Text = "New File Name:"
        '
        'txtNewTeamName
        '
        Me.txtNewTeamName.Location = New System.Drawing.Point(8, 426)
        Me.txtNewTeamName.Name = "txtNewTeamName"
        Me.txtNewTeamName.Size = New System.Drawing.Size(240, 20)
        Me.txtNewTeamName.TabIndex = 6
        '
        'pnlSample
        '
        Me.pnlSample.Controls.Add(Me.pbSample)
        Me.pnlSample.Controls.Add(Me.lblSampleText)
        Me.pnlSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSample.Location = New System.Drawing.Point(8, 454)
        Me.pnlSample.Name = "pnlSample"
        Me.pnlSample.Size = New System.Drawing.Size(240, 80)
        Me.pnlSample.TabIndex = 7
        '
        'pbSample
        '
        Me.pbSample.BackColor = System.Drawing.Color.Transparent
        Me.pbSample.Location = New System.Drawing.Point(6, 6)
        Me.pbSample.Name = "pbSample"
        Me.pbSample.Size = New System.Drawing.Size(66, 66)
        Me.pbSample.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbSample.TabIndex = 0
        '
        'lblSampleText
        '
        Me.lblSampleText.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleText.Location = New System.Drawing.Point(78, 6)
        Me.lblSampleText.Name = "lblSampleText"
        Me.lblSampleText.Size = New System.Drawing.Size(154, 66)
        Me.lblSampleText.TabIndex = 1
        Me.lblSampleText.Text = "Sample Text"
        Me.lblSampleText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSaveLogo
        '
        Me.btnSaveLogo.Location = New System.Drawing.Point(8, 544)
        Me.btnSaveLogo.Name = "btnSaveLogo"
        Me.btnSaveLogo.Size = New System.Drawing.Size(116, 32)
        Me.btnSaveLogo.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnSaveLogo, "Save the new logo as a PNG under the new file name")
        Me.btnSaveLogo.Values.Text = "Save Logo"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(132, 544)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(116, 32)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Values.Text = "Exit"
        '
        'gbLogo
        '
        Me.gbLogo.Location = New System.Drawing.Point(256, 8)
        Me.gbLogo.Name = "gbLogo"
        '
        'gbLogo.Panel
        '
        Me.gbLogo.Panel.Controls.Add(Me.Panel1)
        Me.gbLogo.Panel.Controls.Add(Me.LabelEx1)
        Me.gbLogo.Panel.Controls.Add(Me.chkShowGrid)
        Me.gbLogo.Panel.Controls.Add(Me.chkTextOnTop)
        Me.gbLogo.Panel.Controls.Add(Me.chkBaseballOnCircle2)
        Me.gbLogo.Size = New System.Drawing.Size(340, 256)
        Me.gbLogo.TabIndex = 10
        Me.gbLogo.Values.Heading = "Logo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelEx2)
        Me.Panel1.Controls.Add(Me.pbOriginalLogo)
        Me.Panel1.Controls.Add(Me.LabelEx3)
        Me.Panel1.Controls.Add(Me.pbNewLogo)
        Me.Panel1.Location = New System.Drawing.Point(8, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 172)
        Me.Panel1.TabIndex = 0
        '
        'LabelEx2
        '
        Me.LabelEx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx2.Location = New System.Drawing.Point(0, 0)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(150, 18)
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "Original"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbOriginalLogo
        '
        Me.pbOriginalLogo.BackColor = System.Drawing.Color.White
        Me.pbOriginalLogo.Location = New System.Drawing.Point(0, 20)
        Me.pbOriginalLogo.Name = "pbOriginalLogo"
        Me.pbOriginalLogo.Size = New System.Drawing.Size(150, 150)
        Me.pbOriginalLogo.TabIndex = 1
        '
        'LabelEx3
        '
        Me.LabelEx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx3.Location = New System.Drawing.Point(168, 0)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(150, 18)
        Me.LabelEx3.TabIndex = 2
        Me.LabelEx3.Text = "New"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbNewLogo
        '
        Me.pbNewLogo.BackColor = System.Drawing.Color.White
        Me.pbNewLogo.Location = New System.Drawing.Point(168, 20)
        Me.pbNewLogo.Name = "pbNewLogo"
        Me.pbNewLogo.Size = New System.Drawing.Size(150, 150)
        Me.pbNewLogo.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.pbNewLogo, "Drag the image or text to move it; use the mouse wheel over it to resize")
        '
        'LabelEx1
        '
        Me.LabelEx1.BackColor = System.Drawing.Color.Black
        Me.LabelEx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx1.ForeColor = System.Drawing.Color.Red
        Me.LabelEx1.Location = New System.Drawing.Point(8, 182)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(318, 20)
        Me.LabelEx1.TabIndex = 1
        Me.LabelEx1.Text = "Logo Creator Mode: OFF"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkShowGrid
        '
        Me.chkShowGrid.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkShowGrid.Location = New System.Drawing.Point(8, 208)
        Me.chkShowGrid.Name = "chkShowGrid"
        Me.chkShowGrid.Size = New System.Drawing.Size(96, 22)
        Me.chkShowGrid.TabIndex = 2
        Me.chkShowGrid.Values.Text = "Show Grid"
        '
        'chkTextOnTop
        '
        Me.chkTextOnTop.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkTextOnTop.Location = New System.Drawing.Point(110, 208)
        Me.chkTextOnTop.Name = "chkTextOnTop"
        Me.chkTextOnTop.Size = New System.Drawing.Size(104, 22)
        Me.chkTextOnTop.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.chkTextOnTop, "Draw the text over the image")
        Me.chkTextOnTop.Values.Text = "Text on top"
        '
        'chkBaseballOnCircle2
        '
        Me.chkBaseballOnCircle2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkBaseballOnCircle2.Location = New System.Drawing.Point(222, 208)
        Me.chkBaseballOnCircle2.Name = "chkBaseballOnCircle2"
        Me.chkBaseballOnCircle2.Size = New System.Drawing.Size(104, 22)
        Me.chkBaseballOnCircle2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.chkBaseballOnCircle2, "Baseball centre for the Circle 2 shape")
        Me.chkBaseballOnCircle2.Values.Text = "Baseball"
        '
        'gpImages
        '
        Me.gpImages.Location = New System.Drawing.Point(256, 272)
        Me.gpImages.Name = "gpImages"
        '
        'gpImages.Panel
        '
        Me.gpImages.Panel.Controls.Add(Me.chkFromImage)
        Me.gpImages.Panel.Controls.Add(Me.chkFromFont)
        Me.gpImages.Panel.Controls.Add(Me.lblSlider1)
        Me.gpImages.Panel.Controls.Add(Me.Slider1)
        Me.gpImages.Panel.Controls.Add(Me.lblSlider2)
        Me.gpImages.Panel.Controls.Add(Me.Slider2)
        Me.gpImages.Panel.Controls.Add(Me.lblSlider3)
        Me.gpImages.Panel.Controls.Add(Me.Slider3)
        Me.gpImages.Panel.Controls.Add(Me.btnNudgeUp)
        Me.gpImages.Panel.Controls.Add(Me.btnNudgeLeft)
        Me.gpImages.Panel.Controls.Add(Me.btnCenterImage)
        Me.gpImages.Panel.Controls.Add(Me.btnNudgeRight)
        Me.gpImages.Panel.Controls.Add(Me.btnNudgeDown)
        Me.gpImages.Size = New System.Drawing.Size(340, 168)
        Me.gpImages.TabIndex = 11
        Me.gpImages.Values.Heading = "Layers"
        '
        'chkFromImage
        '
        Me.chkFromImage.Checked = True
        Me.chkFromImage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFromImage.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFromImage.Location = New System.Drawing.Point(8, 4)
        Me.chkFromImage.Name = "chkFromImage"
        Me.chkFromImage.Size = New System.Drawing.Size(80, 22)
        Me.chkFromImage.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.chkFromImage, "Draw the logo image on the badge")
        Me.chkFromImage.Values.Text = "Image"
        '
        'chkFromFont
        '
        Me.chkFromFont.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFromFont.Location = New System.Drawing.Point(96, 4)
        Me.chkFromFont.Name = "chkFromFont"
        Me.chkFromFont.Size = New System.Drawing.Size(80, 22)
        Me.chkFromFont.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.chkFromFont, "Draw Text 1 and Text 2 on the badge")
        Me.chkFromFont.Values.Text = "Text"
        '
        'lblSlider1
        '
        Me.lblSlider1.Location = New System.Drawing.Point(8, 36)
        Me.lblSlider1.Name = "lblSlider1"
        Me.lblSlider1.Size = New System.Drawing.Size(78, 18)
        Me.lblSlider1.TabIndex = 2
        Me.lblSlider1.Values.Text = "Image Size"
        '
        'Slider1
        '
        Me.Slider1.AutoSize = False
        Me.Slider1.Location = New System.Drawing.Point(88, 30)
        Me.Slider1.Maximum = 150
        Me.Slider1.Minimum = 20
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(132, 30)
        Me.Slider1.TabIndex = 3
        Me.Slider1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider1.Value = 120
        '
        'lblSlider2
        '
        Me.lblSlider2.Location = New System.Drawing.Point(8, 72)
        Me.lblSlider2.Name = "lblSlider2"
        Me.lblSlider2.Size = New System.Drawing.Size(78, 18)
        Me.lblSlider2.TabIndex = 4
        Me.lblSlider2.Values.Text = "Text 1 Size"
        '
        'Slider2
        '
        Me.Slider2.AutoSize = False
        Me.Slider2.Location = New System.Drawing.Point(88, 66)
        Me.Slider2.Maximum = 150
        Me.Slider2.Minimum = 20
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Size = New System.Drawing.Size(132, 30)
        Me.Slider2.TabIndex = 5
        Me.Slider2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider2.Value = 120
        '
        'lblSlider3
        '
        Me.lblSlider3.Location = New System.Drawing.Point(8, 108)
        Me.lblSlider3.Name = "lblSlider3"
        Me.lblSlider3.Size = New System.Drawing.Size(78, 18)
        Me.lblSlider3.TabIndex = 6
        Me.lblSlider3.Values.Text = "Text 2 Size"
        '
        'Slider3
        '
        Me.Slider3.AutoSize = False
        Me.Slider3.Location = New System.Drawing.Point(88, 102)
        Me.Slider3.Maximum = 150
        Me.Slider3.Minimum = 20
        Me.Slider3.Name = "Slider3"
        Me.Slider3.Size = New System.Drawing.Size(132, 30)
        Me.Slider3.TabIndex = 7
        Me.Slider3.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Slider3.Value = 120
        '
        'btnNudgeUp
        '
        Me.btnNudgeUp.Location = New System.Drawing.Point(264, 30)
        Me.btnNudgeUp.Name = "btnNudgeUp"
        Me.btnNudgeUp.Size = New System.Drawing.Size(28, 28)
        Me.btnNudgeUp.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.btnNudgeUp, "Nudge up (hold to repeat)")
        Me.btnNudgeUp.Values.Image = Global.Pickoff.My.Resources.Resources.btn_up_20x20
        '
        'btnNudgeLeft
        '
        Me.btnNudgeLeft.Location = New System.Drawing.Point(232, 62)
        Me.btnNudgeLeft.Name = "btnNudgeLeft"
        Me.btnNudgeLeft.Size = New System.Drawing.Size(28, 28)
        Me.btnNudgeLeft.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeft, "Nudge left (hold to repeat)")
        Me.btnNudgeLeft.Values.Image = Global.Pickoff.My.Resources.Resources.btn_left_20x20
        '
        'btnCenterImage
        '
        Me.btnCenterImage.Location = New System.Drawing.Point(264, 62)
        Me.btnCenterImage.Name = "btnCenterImage"
        Me.btnCenterImage.Size = New System.Drawing.Size(28, 28)
        Me.btnCenterImage.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnCenterImage, "Center the image")
        Me.btnCenterImage.Values.Image = Global.Pickoff.My.Resources.Resources.center20x20
        '
        'btnNudgeRight
        '
        Me.btnNudgeRight.Location = New System.Drawing.Point(296, 62)
        Me.btnNudgeRight.Name = "btnNudgeRight"
        Me.btnNudgeRight.Size = New System.Drawing.Size(28, 28)
        Me.btnNudgeRight.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnNudgeRight, "Nudge right (hold to repeat)")
        Me.btnNudgeRight.Values.Image = Global.Pickoff.My.Resources.Resources.btn_right_20x20
        '
        'btnNudgeDown
        '
        Me.btnNudgeDown.Location = New System.Drawing.Point(264, 94)
        Me.btnNudgeDown.Name = "btnNudgeDown"
        Me.btnNudgeDown.Size = New System.Drawing.Size(28, 28)
        Me.btnNudgeDown.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnNudgeDown, "Nudge down (hold to repeat)")
        Me.btnNudgeDown.Values.Image = Global.Pickoff.My.Resources.Resources.btn_down_20x20
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(256, 448)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cboPatterns)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(340, 56)
        Me.KryptonGroupBox2.TabIndex = 12
        Me.KryptonGroupBox2.Values.Heading = "Pattern"
        '
        'cboPatterns
        '
        Me.cboPatterns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPatterns.DropDownWidth = 318
        Me.cboPatterns.Location = New System.Drawing.Point(8, 6)
        Me.cboPatterns.Name = "cboPatterns"
        Me.cboPatterns.Size = New System.Drawing.Size(318, 21)
        Me.cboPatterns.TabIndex = 0
        '
        'gbTriColor
        '
        Me.gbTriColor.Location = New System.Drawing.Point(256, 512)
        Me.gbTriColor.Name = "gbTriColor"
        '
        'gbTriColor.Panel
        '
        Me.gbTriColor.Panel.Controls.Add(Me.chkUse3rdColor)
        Me.gbTriColor.Panel.Controls.Add(Me.GEyeDropper4)
        Me.gbTriColor.Panel.Controls.Add(Me.ColorComboBox4)
        Me.gbTriColor.Panel.Controls.Add(Me.panEyedropperL6)
        Me.gbTriColor.Size = New System.Drawing.Size(340, 64)
        Me.gbTriColor.TabIndex = 13
        Me.gbTriColor.Values.Heading = "Third Color"
        '
        'chkUse3rdColor
        '
        Me.chkUse3rdColor.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUse3rdColor.Location = New System.Drawing.Point(8, 10)
        Me.chkUse3rdColor.Name = "chkUse3rdColor"
        Me.chkUse3rdColor.Size = New System.Drawing.Size(116, 22)
        Me.chkUse3rdColor.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.chkUse3rdColor, "Use a third colour for the inner band")
        Me.chkUse3rdColor.Values.Text = "Use 3rd Color"
        '
        'GEyeDropper4
        '
        Me.GEyeDropper4.Location = New System.Drawing.Point(132, 9)
        Me.GEyeDropper4.Name = "GEyeDropper4"
        Me.GEyeDropper4.Size = New System.Drawing.Size(24, 24)
        Me.GEyeDropper4.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.GEyeDropper4, "Press and drag to pick the third colour from the screen")
        '
        'ColorComboBox4
        '
        Me.ColorComboBox4.Location = New System.Drawing.Point(162, 8)
        Me.ColorComboBox4.Name = "ColorComboBox4"
        Me.ColorComboBox4.Size = New System.Drawing.Size(120, 26)
        Me.ColorComboBox4.TabIndex = 2
        Me.ColorComboBox4.Text = "3rd Color"
        '
        'panEyedropperL6
        '
        Me.panEyedropperL6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL6.Location = New System.Drawing.Point(290, 10)
        Me.panEyedropperL6.Name = "panEyedropperL6"
        Me.panEyedropperL6.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL6.TabIndex = 3
        '
        'gbColor1
        '
        Me.gbColor1.Location = New System.Drawing.Point(604, 140)
        Me.gbColor1.Name = "gbColor1"
        '
        'gbColor1.Panel
        '
        Me.gbColor1.Panel.Controls.Add(Me.lblRed1)
        Me.gbColor1.Panel.Controls.Add(Me.txtRed1)
        Me.gbColor1.Panel.Controls.Add(Me.lblGreen1)
        Me.gbColor1.Panel.Controls.Add(Me.txtGreen1)
        Me.gbColor1.Panel.Controls.Add(Me.lblBlue1)
        Me.gbColor1.Panel.Controls.Add(Me.txtBlue1)
        Me.gbColor1.Panel.Controls.Add(Me.lblHex1)
        Me.gbColor1.Panel.Controls.Add(Me.txtHex1)
        Me.gbColor1.Panel.Controls.Add(Me.panEyedropperL1)
        Me.gbColor1.Panel.Controls.Add(Me.lblChooseColor1)
        Me.gbColor1.Panel.Controls.Add(Me.GEyeDropper1)
        Me.gbColor1.Panel.Controls.Add(Me.ColorComboBox1)
        Me.gbColor1.Size = New System.Drawing.Size(240, 118)
        Me.gbColor1.TabIndex = 14
        Me.gbColor1.Values.Heading = "Color 1"
        '
        'lblRed1
        '
        Me.lblRed1.Location = New System.Drawing.Point(6, 8)
        Me.lblRed1.Name = "lblRed1"
        Me.lblRed1.Size = New System.Drawing.Size(18, 18)
        Me.lblRed1.TabIndex = 0
        Me.lblRed1.Values.Text = "R:"
        '
        'txtRed1
        '
        Me.txtRed1.Location = New System.Drawing.Point(24, 6)
        Me.txtRed1.MaxLength = 3
        Me.txtRed1.Name = "txtRed1"
        Me.txtRed1.Size = New System.Drawing.Size(42, 20)
        Me.txtRed1.TabIndex = 1
        '
        'lblGreen1
        '
        Me.lblGreen1.Location = New System.Drawing.Point(74, 8)
        Me.lblGreen1.Name = "lblGreen1"
        Me.lblGreen1.Size = New System.Drawing.Size(18, 18)
        Me.lblGreen1.TabIndex = 2
        Me.lblGreen1.Values.Text = "G:"
        '
        'txtGreen1
        '
        Me.txtGreen1.Location = New System.Drawing.Point(92, 6)
        Me.txtGreen1.MaxLength = 3
        Me.txtGreen1.Name = "txtGreen1"
        Me.txtGreen1.Size = New System.Drawing.Size(42, 20)
        Me.txtGreen1.TabIndex = 3
        '
        'lblBlue1
        '
        Me.lblBlue1.Location = New System.Drawing.Point(142, 8)
        Me.lblBlue1.Name = "lblBlue1"
        Me.lblBlue1.Size = New System.Drawing.Size(18, 18)
        Me.lblBlue1.TabIndex = 4
        Me.lblBlue1.Values.Text = "B:"
        '
        'txtBlue1
        '
        Me.txtBlue1.Location = New System.Drawing.Point(160, 6)
        Me.txtBlue1.MaxLength = 3
        Me.txtBlue1.Name = "txtBlue1"
        Me.txtBlue1.Size = New System.Drawing.Size(42, 20)
        Me.txtBlue1.TabIndex = 5
        '
        'lblHex1
        '
        Me.lblHex1.Location = New System.Drawing.Point(6, 38)
        Me.lblHex1.Name = "lblHex1"
        Me.lblHex1.Size = New System.Drawing.Size(34, 18)
        Me.lblHex1.TabIndex = 6
        Me.lblHex1.Values.Text = "Hex:"
        '
        'txtHex1
        '
        Me.txtHex1.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtHex1.Location = New System.Drawing.Point(42, 36)
        Me.txtHex1.MaxLength = 6
        Me.txtHex1.Name = "txtHex1"
        Me.txtHex1.Size = New System.Drawing.Size(70, 20)
        Me.txtHex1.TabIndex = 7
        '
        'panEyedropperL1
        '
        Me.panEyedropperL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL1.Location = New System.Drawing.Point(122, 36)
        Me.panEyedropperL1.Name = "panEyedropperL1"
        Me.panEyedropperL1.Size = New System.Drawing.Size(40, 20)
        Me.panEyedropperL1.TabIndex = 8
        '
        'lblChooseColor1
        '
        Me.lblChooseColor1.Location = New System.Drawing.Point(6, 70)
        Me.lblChooseColor1.Name = "lblChooseColor1"
        Me.lblChooseColor1.Size = New System.Drawing.Size(84, 18)
        Me.lblChooseColor1.TabIndex = 9
        Me.lblChooseColor1.Values.Text = "Choose Color:"
        '
        'GEyeDropper1
        '
        Me.GEyeDropper1.Location = New System.Drawing.Point(92, 66)
        Me.GEyeDropper1.Name = "GEyeDropper1"
        Me.GEyeDropper1.Size = New System.Drawing.Size(24, 24)
        Me.GEyeDropper1.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.GEyeDropper1, "Press and drag to pick color 1 from the screen")
        '
        'ColorComboBox1
        '
        Me.ColorComboBox1.Location = New System.Drawing.Point(122, 65)
        Me.ColorComboBox1.Name = "ColorComboBox1"
        Me.ColorComboBox1.Size = New System.Drawing.Size(106, 26)
        Me.ColorComboBox1.TabIndex = 11
        Me.ColorComboBox1.Text = "Color 1"
        '
        'gbColor2
        '
        Me.gbColor2.Location = New System.Drawing.Point(852, 140)
        Me.gbColor2.Name = "gbColor2"
        '
        'gbColor2.Panel
        '
        Me.gbColor2.Panel.Controls.Add(Me.lblRed2)
        Me.gbColor2.Panel.Controls.Add(Me.txtRed2)
        Me.gbColor2.Panel.Controls.Add(Me.lblGreen2)
        Me.gbColor2.Panel.Controls.Add(Me.txtGreen2)
        Me.gbColor2.Panel.Controls.Add(Me.lblBlue2)
        Me.gbColor2.Panel.Controls.Add(Me.txtBlue2)
        Me.gbColor2.Panel.Controls.Add(Me.lblHex2)
        Me.gbColor2.Panel.Controls.Add(Me.txtHex2)
        Me.gbColor2.Panel.Controls.Add(Me.panEyedropperL2)
        Me.gbColor2.Panel.Controls.Add(Me.lblChooseColor2)
        Me.gbColor2.Panel.Controls.Add(Me.GEyeDropper2)
        Me.gbColor2.Panel.Controls.Add(Me.ColorComboBox2)
        Me.gbColor2.Size = New System.Drawing.Size(240, 118)
        Me.gbColor2.TabIndex = 15
        Me.gbColor2.Values.Heading = "Color 2"
        '
        'lblRed2
        '
        Me.lblRed2.Location = New System.Drawing.Point(6, 8)
        Me.lblRed2.Name = "lblRed2"
        Me.lblRed2.Size = New System.Drawing.Size(18, 18)
        Me.lblRed2.TabIndex = 0
        Me.lblRed2.Values.Text = "R:"
        '
        'txtRed2
        '
        Me.txtRed2.Location = New System.Drawing.Point(24, 6)
        Me.txtRed2.MaxLength = 3
        Me.txtRed2.Name = "txtRed2"
        Me.txtRed2.Size = New System.Drawing.Size(42, 20)
        Me.txtRed2.TabIndex = 1
        '
        'lblGreen2
        '
        Me.lblGreen2.Location = New System.Drawing.Point(74, 8)
        Me.lblGreen2.Name = "lblGreen2"
        Me.lblGreen2.Size = New System.Drawing.Size(18, 18)
        Me.lblGreen2.TabIndex = 2
        Me.lblGreen2.Values.Text = "G:"
        '
        'txtGreen2
        '
        Me.txtGreen2.Location = New System.Drawing.Point(92, 6)
        Me.txtGreen2.MaxLength = 3
        Me.txtGreen2.Name = "txtGreen2"
        Me.txtGreen2.Size = New System.Drawing.Size(42, 20)
        Me.txtGreen2.TabIndex = 3
        '
        'lblBlue2
        '
        Me.lblBlue2.Location = New System.Drawing.Point(142, 8)
        Me.lblBlue2.Name = "lblBlue2"
        Me.lblBlue2.Size = New System.Drawing.Size(18, 18)
        Me.lblBlue2.TabIndex = 4
        Me.lblBlue2.Values.Text = "B:"
        '
        'txtBlue2
        '
        Me.txtBlue2.Location = New System.Drawing.Point(160, 6)
        Me.txtBlue2.MaxLength = 3
        Me.txtBlue2.Name = "txtBlue2"
        Me.txtBlue2.Size = New System.Drawing.Size(42, 20)
        Me.txtBlue2.TabIndex = 5
        '
        'lblHex2
        '
        Me.lblHex2.Location = New System.Drawing.Point(6, 38)
        Me.lblHex2.Name = "lblHex2"
        Me.lblHex2.Size = New System.Drawing.Size(34, 18)
        Me.lblHex2.TabIndex = 6
        Me.lblHex2.Values.Text = "Hex:"
        '
        'txtHex2
        '
        Me.txtHex2.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtHex2.Location = New System.Drawing.Point(42, 36)
        Me.txtHex2.MaxLength = 6
        Me.txtHex2.Name = "txtHex2"
        Me.txtHex2.Size = New System.Drawing.Size(70, 20)
        Me.txtHex2.TabIndex = 7
        '
        'panEyedropperL2
        '
        Me.panEyedropperL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL2.Location = New System.Drawing.Point(122, 36)
        Me.panEyedropperL2.Name = "panEyedropperL2"
        Me.panEyedropperL2.Size = New System.Drawing.Size(40, 20)
        Me.panEyedropperL2.TabIndex = 8
        '
        'lblChooseColor2
        '
        Me.lblChooseColor2.Location = New System.Drawing.Point(6, 70)
        Me.lblChooseColor2.Name = "lblChooseColor2"
        Me.lblChooseColor2.Size = New System.Drawing.Size(84, 18)
        Me.lblChooseColor2.TabIndex = 9
        Me.lblChooseColor2.Values.Text = "Choose Color:"
        '
        'GEyeDropper2
        '
        Me.GEyeDropper2.Location = New System.Drawing.Point(92, 66)
        Me.GEyeDropper2.Name = "GEyeDropper2"
        Me.GEyeDropper2.Size = New System.Drawing.Size(24, 24)
        Me.GEyeDropper2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.GEyeDropper2, "Press and drag to pick color 2 from the screen")
        '
        'ColorComboBox2
        '
        Me.ColorComboBox2.Location = New System.Drawing.Point(122, 65)
        Me.ColorComboBox2.Name = "ColorComboBox2"
        Me.ColorComboBox2.Size = New System.Drawing.Size(106, 26)
        Me.ColorComboBox2.TabIndex = 11
        Me.ColorComboBox2.Text = "Color 2"
        '
        'KryptonTabControl1
        '
        Me.KryptonTabControl1.Controls.Add(Me.KryptonTabPage1)
        Me.KryptonTabControl1.Controls.Add(Me.KryptonTabPage2)
        Me.KryptonTabControl1.Location = New System.Drawing.Point(604, 266)
        Me.KryptonTabControl1.Name = "KryptonTabControl1"
        Me.KryptonTabControl1.SelectedIndex = 0
        Me.KryptonTabControl1.Size = New System.Drawing.Size(488, 310)
        Me.KryptonTabControl1.TabIndex = 16
        '
        'KryptonTabPage1
        '
        Me.KryptonTabPage1.Controls.Add(Me.txtText1)
        Me.KryptonTabPage1.Controls.Add(Me.btnFont)
        Me.KryptonTabPage1.Controls.Add(Me.txtSelectedFont)
        Me.KryptonTabPage1.Controls.Add(Me.lblTextPath)
        Me.KryptonTabPage1.Controls.Add(Me.cboTextPath)
        Me.KryptonTabPage1.Controls.Add(Me.lblAngle)
        Me.KryptonTabPage1.Controls.Add(Me.nudAngle)
        Me.KryptonTabPage1.Controls.Add(Me.lblLetterSpacing)
        Me.KryptonTabPage1.Controls.Add(Me.nudLetterSpacing)
        Me.KryptonTabPage1.Controls.Add(Me.lblRadians1)
        Me.KryptonTabPage1.Controls.Add(Me.nudRadians1)
        Me.KryptonTabPage1.Controls.Add(Me.lblDiameter1)
        Me.KryptonTabPage1.Controls.Add(Me.nudDiameter1)
        Me.KryptonTabPage1.Controls.Add(Me.lblOutlineSize1)
        Me.KryptonTabPage1.Controls.Add(Me.nudOutlineSize1)
        Me.KryptonTabPage1.Controls.Add(Me.lblOutlineSize2)
        Me.KryptonTabPage1.Controls.Add(Me.nudOutlineSize2)
        Me.KryptonTabPage1.Controls.Add(Me.chkTextColor)
        Me.KryptonTabPage1.Controls.Add(Me.panEyedropperL3)
        Me.KryptonTabPage1.Controls.Add(Me.chkOutline1Color)
        Me.KryptonTabPage1.Controls.Add(Me.panEyedropperL4)
        Me.KryptonTabPage1.Controls.Add(Me.chkOutline2Color)
        Me.KryptonTabPage1.Controls.Add(Me.panEyedropperL5)
        Me.KryptonTabPage1.Controls.Add(Me.GEyeDropper3)
        Me.KryptonTabPage1.Controls.Add(Me.ColorComboBox3)
        Me.KryptonTabPage1.Location = New System.Drawing.Point(4, 22)
        Me.KryptonTabPage1.Name = "KryptonTabPage1"
        Me.KryptonTabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.KryptonTabPage1.Size = New System.Drawing.Size(480, 284)
        Me.KryptonTabPage1.TabIndex = 0
        Me.KryptonTabPage1.Text = "Text 1"
        '
        'txtText1
        '
        Me.txtText1.Location = New System.Drawing.Point(8, 10)
        Me.txtText1.Name = "txtText1"
        Me.txtText1.Size = New System.Drawing.Size(228, 20)
        Me.txtText1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtText1, "Text 1")
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(8, 40)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(70, 26)
        Me.btnFont.TabIndex = 1
        Me.btnFont.Values.Text = "Font..."
        '
        'txtSelectedFont
        '
        Me.txtSelectedFont.Location = New System.Drawing.Point(84, 43)
        Me.txtSelectedFont.Name = "txtSelectedFont"
        Me.txtSelectedFont.ReadOnly = True
        Me.txtSelectedFont.Size = New System.Drawing.Size(152, 20)
        Me.txtSelectedFont.TabIndex = 2
        '
        'lblTextPath
        '
        Me.lblTextPath.Location = New System.Drawing.Point(8, 78)
        Me.lblTextPath.Name = "lblTextPath"
        Me.lblTextPath.Size = New System.Drawing.Size(44, 18)
        Me.lblTextPath.TabIndex = 3
        Me.lblTextPath.Values.Text = "Path:"
        '
        'cboTextPath
        '
        Me.cboTextPath.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1, Me.ButtonSpecAny2})
        Me.cboTextPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextPath.Items.AddRange(New Object() {"Straight", "Angled", "Curved"})
        Me.cboTextPath.Location = New System.Drawing.Point(54, 76)
        Me.cboTextPath.Name = "cboTextPath"
        Me.cboTextPath.Size = New System.Drawing.Size(138, 21)
        Me.cboTextPath.TabIndex = 4
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowLeft
        '
        'ButtonSpecAny2
        '
        Me.ButtonSpecAny2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        '
        'lblAngle
        '
        Me.lblAngle.Location = New System.Drawing.Point(8, 114)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.Size = New System.Drawing.Size(112, 18)
        Me.lblAngle.TabIndex = 5
        Me.lblAngle.Values.Text = "Angle:"
        '
        'nudAngle
        '
        Me.nudAngle.Location = New System.Drawing.Point(122, 112)
        Me.nudAngle.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudAngle.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudAngle.Name = "nudAngle"
        Me.nudAngle.Size = New System.Drawing.Size(70, 20)
        Me.nudAngle.TabIndex = 6
        Me.nudAngle.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblLetterSpacing
        '
        Me.lblLetterSpacing.Location = New System.Drawing.Point(8, 146)
        Me.lblLetterSpacing.Name = "lblLetterSpacing"
        Me.lblLetterSpacing.Size = New System.Drawing.Size(112, 18)
        Me.lblLetterSpacing.TabIndex = 7
        Me.lblLetterSpacing.Values.Text = "Letter Spacing:"
        '
        'nudLetterSpacing
        '
        Me.nudLetterSpacing.Location = New System.Drawing.Point(122, 144)
        Me.nudLetterSpacing.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudLetterSpacing.Name = "nudLetterSpacing"
        Me.nudLetterSpacing.Size = New System.Drawing.Size(70, 20)
        Me.nudLetterSpacing.TabIndex = 8
        Me.nudLetterSpacing.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblRadians1
        '
        Me.lblRadians1.Location = New System.Drawing.Point(8, 178)
        Me.lblRadians1.Name = "lblRadians1"
        Me.lblRadians1.Size = New System.Drawing.Size(112, 18)
        Me.lblRadians1.TabIndex = 9
        Me.lblRadians1.Values.Text = "Curve Center (°):"
        '
        'nudRadians1
        '
        Me.nudRadians1.Location = New System.Drawing.Point(122, 176)
        Me.nudRadians1.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudRadians1.Name = "nudRadians1"
        Me.nudRadians1.Size = New System.Drawing.Size(70, 20)
        Me.nudRadians1.TabIndex = 10
        '
        'lblDiameter1
        '
        Me.lblDiameter1.Location = New System.Drawing.Point(8, 210)
        Me.lblDiameter1.Name = "lblDiameter1"
        Me.lblDiameter1.Size = New System.Drawing.Size(112, 18)
        Me.lblDiameter1.TabIndex = 11
        Me.lblDiameter1.Values.Text = "Curve Radius (px):"
        '
        'nudDiameter1
        '
        Me.nudDiameter1.Location = New System.Drawing.Point(122, 208)
        Me.nudDiameter1.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.nudDiameter1.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudDiameter1.Name = "nudDiameter1"
        Me.nudDiameter1.Size = New System.Drawing.Size(70, 20)
        Me.nudDiameter1.TabIndex = 12
        Me.nudDiameter1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lblOutlineSize1
        '
        Me.lblOutlineSize1.Location = New System.Drawing.Point(252, 12)
        Me.lblOutlineSize1.Name = "lblOutlineSize1"
        Me.lblOutlineSize1.Size = New System.Drawing.Size(104, 18)
        Me.lblOutlineSize1.TabIndex = 13
        Me.lblOutlineSize1.Values.Text = "Outline 1 Size:"
        '
        'nudOutlineSize1
        '
        Me.nudOutlineSize1.DecimalPlaces = 1
        Me.nudOutlineSize1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudOutlineSize1.Location = New System.Drawing.Point(360, 10)
        Me.nudOutlineSize1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudOutlineSize1.Name = "nudOutlineSize1"
        Me.nudOutlineSize1.Size = New System.Drawing.Size(64, 20)
        Me.nudOutlineSize1.TabIndex = 14
        '
        'lblOutlineSize2
        '
        Me.lblOutlineSize2.Location = New System.Drawing.Point(252, 44)
        Me.lblOutlineSize2.Name = "lblOutlineSize2"
        Me.lblOutlineSize2.Size = New System.Drawing.Size(104, 18)
        Me.lblOutlineSize2.TabIndex = 15
        Me.lblOutlineSize2.Values.Text = "Outline 2 Size:"
        '
        'nudOutlineSize2
        '
        Me.nudOutlineSize2.DecimalPlaces = 1
        Me.nudOutlineSize2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudOutlineSize2.Location = New System.Drawing.Point(360, 42)
        Me.nudOutlineSize2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudOutlineSize2.Name = "nudOutlineSize2"
        Me.nudOutlineSize2.Size = New System.Drawing.Size(64, 20)
        Me.nudOutlineSize2.TabIndex = 16
        '
        'chkTextColor
        '
        Me.chkTextColor.Checked = True
        Me.chkTextColor.Location = New System.Drawing.Point(252, 80)
        Me.chkTextColor.Name = "chkTextColor"
        Me.chkTextColor.Size = New System.Drawing.Size(130, 22)
        Me.chkTextColor.TabIndex = 17
        Me.chkTextColor.Values.Text = "Text Color"
        '
        'panEyedropperL3
        '
        Me.panEyedropperL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL3.Location = New System.Drawing.Point(388, 81)
        Me.panEyedropperL3.Name = "panEyedropperL3"
        Me.panEyedropperL3.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL3.TabIndex = 18
        '
        'chkOutline1Color
        '
        Me.chkOutline1Color.Location = New System.Drawing.Point(252, 108)
        Me.chkOutline1Color.Name = "chkOutline1Color"
        Me.chkOutline1Color.Size = New System.Drawing.Size(130, 22)
        Me.chkOutline1Color.TabIndex = 19
        Me.chkOutline1Color.Values.Text = "Outline 1 Color"
        '
        'panEyedropperL4
        '
        Me.panEyedropperL4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL4.Location = New System.Drawing.Point(388, 109)
        Me.panEyedropperL4.Name = "panEyedropperL4"
        Me.panEyedropperL4.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL4.TabIndex = 20
        '
        'chkOutline2Color
        '
        Me.chkOutline2Color.Location = New System.Drawing.Point(252, 136)
        Me.chkOutline2Color.Name = "chkOutline2Color"
        Me.chkOutline2Color.Size = New System.Drawing.Size(130, 22)
        Me.chkOutline2Color.TabIndex = 21
        Me.chkOutline2Color.Values.Text = "Outline 2 Color"
        '
        'panEyedropperL5
        '
        Me.panEyedropperL5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL5.Location = New System.Drawing.Point(388, 137)
        Me.panEyedropperL5.Name = "panEyedropperL5"
        Me.panEyedropperL5.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL5.TabIndex = 22
        '
        'GEyeDropper3
        '
        Me.GEyeDropper3.Location = New System.Drawing.Point(252, 172)
        Me.GEyeDropper3.Name = "GEyeDropper3"
        Me.GEyeDropper3.Size = New System.Drawing.Size(24, 24)
        Me.GEyeDropper3.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.GEyeDropper3, "Press and drag to pick the chosen text color from the screen")
        '
        'ColorComboBox3
        '
        Me.ColorComboBox3.Location = New System.Drawing.Point(282, 171)
        Me.ColorComboBox3.Name = "ColorComboBox3"
        Me.ColorComboBox3.Size = New System.Drawing.Size(142, 26)
        Me.ColorComboBox3.TabIndex = 24
        Me.ColorComboBox3.Text = "Text Color"
        '
        'KryptonTabPage2
        '
        Me.KryptonTabPage2.Controls.Add(Me.txtText2)
        Me.KryptonTabPage2.Controls.Add(Me.btnFont2)
        Me.KryptonTabPage2.Controls.Add(Me.txtSelectedFont2)
        Me.KryptonTabPage2.Controls.Add(Me.lblTextPath2)
        Me.KryptonTabPage2.Controls.Add(Me.cboTextPath2)
        Me.KryptonTabPage2.Controls.Add(Me.lblAngle2)
        Me.KryptonTabPage2.Controls.Add(Me.nudAngle2)
        Me.KryptonTabPage2.Controls.Add(Me.lblLetterSpacing2)
        Me.KryptonTabPage2.Controls.Add(Me.nudLetterSpacing2)
        Me.KryptonTabPage2.Controls.Add(Me.lblRadians2)
        Me.KryptonTabPage2.Controls.Add(Me.nudRadians2)
        Me.KryptonTabPage2.Controls.Add(Me.lblDiameter2)
        Me.KryptonTabPage2.Controls.Add(Me.nudDiameter2)
        Me.KryptonTabPage2.Controls.Add(Me.lblOutlineSize1_2)
        Me.KryptonTabPage2.Controls.Add(Me.nudOutlineSize1_2)
        Me.KryptonTabPage2.Controls.Add(Me.lblOutlineSize2_2)
        Me.KryptonTabPage2.Controls.Add(Me.nudOutlineSize2_2)
        Me.KryptonTabPage2.Controls.Add(Me.chkTextColor2)
        Me.KryptonTabPage2.Controls.Add(Me.panEyedropperL7)
        Me.KryptonTabPage2.Controls.Add(Me.chkOutline1Color2)
        Me.KryptonTabPage2.Controls.Add(Me.panEyedropperL8)
        Me.KryptonTabPage2.Controls.Add(Me.chkOutline2Color2)
        Me.KryptonTabPage2.Controls.Add(Me.panEyedropperL9)
        Me.KryptonTabPage2.Controls.Add(Me.GEyeDropper5)
        Me.KryptonTabPage2.Controls.Add(Me.ColorComboBox5)
        Me.KryptonTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.KryptonTabPage2.Name = "KryptonTabPage2"
        Me.KryptonTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.KryptonTabPage2.Size = New System.Drawing.Size(480, 284)
        Me.KryptonTabPage2.TabIndex = 1
        Me.KryptonTabPage2.Text = "Text 2"
        '
        'txtText2
        '
        Me.txtText2.Location = New System.Drawing.Point(8, 10)
        Me.txtText2.Name = "txtText2"
        Me.txtText2.Size = New System.Drawing.Size(228, 20)
        Me.txtText2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtText2, "Text 2")
        '
        'btnFont2
        '
        Me.btnFont2.Location = New System.Drawing.Point(8, 40)
        Me.btnFont2.Name = "btnFont2"
        Me.btnFont2.Size = New System.Drawing.Size(70, 26)
        Me.btnFont2.TabIndex = 1
        Me.btnFont2.Values.Text = "Font..."
        '
        'txtSelectedFont2
        '
        Me.txtSelectedFont2.Location = New System.Drawing.Point(84, 43)
        Me.txtSelectedFont2.Name = "txtSelectedFont2"
        Me.txtSelectedFont2.ReadOnly = True
        Me.txtSelectedFont2.Size = New System.Drawing.Size(152, 20)
        Me.txtSelectedFont2.TabIndex = 2
        '
        'lblTextPath2
        '
        Me.lblTextPath2.Location = New System.Drawing.Point(8, 78)
        Me.lblTextPath2.Name = "lblTextPath2"
        Me.lblTextPath2.Size = New System.Drawing.Size(44, 18)
        Me.lblTextPath2.TabIndex = 3
        Me.lblTextPath2.Values.Text = "Path:"
        '
        'cboTextPath2
        '
        Me.cboTextPath2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny3, Me.ButtonSpecAny4})
        Me.cboTextPath2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextPath2.Items.AddRange(New Object() {"Straight", "Angled", "Curved"})
        Me.cboTextPath2.Location = New System.Drawing.Point(54, 76)
        Me.cboTextPath2.Name = "cboTextPath2"
        Me.cboTextPath2.Size = New System.Drawing.Size(138, 21)
        Me.cboTextPath2.TabIndex = 4
        '
        'ButtonSpecAny3
        '
        Me.ButtonSpecAny3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowLeft
        '
        'ButtonSpecAny4
        '
        Me.ButtonSpecAny4.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowRight
        '
        'lblAngle2
        '
        Me.lblAngle2.Location = New System.Drawing.Point(8, 114)
        Me.lblAngle2.Name = "lblAngle2"
        Me.lblAngle2.Size = New System.Drawing.Size(112, 18)
        Me.lblAngle2.TabIndex = 5
        Me.lblAngle2.Values.Text = "Angle:"
        '
        'nudAngle2
        '
        Me.nudAngle2.Location = New System.Drawing.Point(122, 112)
        Me.nudAngle2.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudAngle2.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudAngle2.Name = "nudAngle2"
        Me.nudAngle2.Size = New System.Drawing.Size(70, 20)
        Me.nudAngle2.TabIndex = 6
        Me.nudAngle2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblLetterSpacing2
        '
        Me.lblLetterSpacing2.Location = New System.Drawing.Point(8, 146)
        Me.lblLetterSpacing2.Name = "lblLetterSpacing2"
        Me.lblLetterSpacing2.Size = New System.Drawing.Size(112, 18)
        Me.lblLetterSpacing2.TabIndex = 7
        Me.lblLetterSpacing2.Values.Text = "Letter Spacing:"
        '
        'nudLetterSpacing2
        '
        Me.nudLetterSpacing2.Location = New System.Drawing.Point(122, 144)
        Me.nudLetterSpacing2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudLetterSpacing2.Name = "nudLetterSpacing2"
        Me.nudLetterSpacing2.Size = New System.Drawing.Size(70, 20)
        Me.nudLetterSpacing2.TabIndex = 8
        Me.nudLetterSpacing2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblRadians2
        '
        Me.lblRadians2.Location = New System.Drawing.Point(8, 178)
        Me.lblRadians2.Name = "lblRadians2"
        Me.lblRadians2.Size = New System.Drawing.Size(112, 18)
        Me.lblRadians2.TabIndex = 9
        Me.lblRadians2.Values.Text = "Curve Center (°):"
        '
        'nudRadians2
        '
        Me.nudRadians2.Location = New System.Drawing.Point(122, 176)
        Me.nudRadians2.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudRadians2.Name = "nudRadians2"
        Me.nudRadians2.Size = New System.Drawing.Size(70, 20)
        Me.nudRadians2.TabIndex = 10
        Me.nudRadians2.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'lblDiameter2
        '
        Me.lblDiameter2.Location = New System.Drawing.Point(8, 210)
        Me.lblDiameter2.Name = "lblDiameter2"
        Me.lblDiameter2.Size = New System.Drawing.Size(112, 18)
        Me.lblDiameter2.TabIndex = 11
        Me.lblDiameter2.Values.Text = "Curve Radius (px):"
        '
        'nudDiameter2
        '
        Me.nudDiameter2.Location = New System.Drawing.Point(122, 208)
        Me.nudDiameter2.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.nudDiameter2.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudDiameter2.Name = "nudDiameter2"
        Me.nudDiameter2.Size = New System.Drawing.Size(70, 20)
        Me.nudDiameter2.TabIndex = 12
        Me.nudDiameter2.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'lblOutlineSize1_2
        '
        Me.lblOutlineSize1_2.Location = New System.Drawing.Point(252, 12)
        Me.lblOutlineSize1_2.Name = "lblOutlineSize1_2"
        Me.lblOutlineSize1_2.Size = New System.Drawing.Size(104, 18)
        Me.lblOutlineSize1_2.TabIndex = 13
        Me.lblOutlineSize1_2.Values.Text = "Outline 1 Size:"
        '
        'nudOutlineSize1_2
        '
        Me.nudOutlineSize1_2.DecimalPlaces = 1
        Me.nudOutlineSize1_2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudOutlineSize1_2.Location = New System.Drawing.Point(360, 10)
        Me.nudOutlineSize1_2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudOutlineSize1_2.Name = "nudOutlineSize1_2"
        Me.nudOutlineSize1_2.Size = New System.Drawing.Size(64, 20)
        Me.nudOutlineSize1_2.TabIndex = 14
        '
        'lblOutlineSize2_2
        '
        Me.lblOutlineSize2_2.Location = New System.Drawing.Point(252, 44)
        Me.lblOutlineSize2_2.Name = "lblOutlineSize2_2"
        Me.lblOutlineSize2_2.Size = New System.Drawing.Size(104, 18)
        Me.lblOutlineSize2_2.TabIndex = 15
        Me.lblOutlineSize2_2.Values.Text = "Outline 2 Size:"
        '
        'nudOutlineSize2_2
        '
        Me.nudOutlineSize2_2.DecimalPlaces = 1
        Me.nudOutlineSize2_2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudOutlineSize2_2.Location = New System.Drawing.Point(360, 42)
        Me.nudOutlineSize2_2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudOutlineSize2_2.Name = "nudOutlineSize2_2"
        Me.nudOutlineSize2_2.Size = New System.Drawing.Size(64, 20)
        Me.nudOutlineSize2_2.TabIndex = 16
        '
        'chkTextColor2
        '
        Me.chkTextColor2.Checked = True
        Me.chkTextColor2.Location = New System.Drawing.Point(252, 80)
        Me.chkTextColor2.Name = "chkTextColor2"
        Me.chkTextColor2.Size = New System.Drawing.Size(130, 22)
        Me.chkTextColor2.TabIndex = 17
        Me.chkTextColor2.Values.Text = "Text Color"
        '
        'panEyedropperL7
        '
        Me.panEyedropperL7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL7.Location = New System.Drawing.Point(388, 81)
        Me.panEyedropperL7.Name = "panEyedropperL7"
        Me.panEyedropperL7.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL7.TabIndex = 18
        '
        'chkOutline1Color2
        '
        Me.chkOutline1Color2.Location = New System.Drawing.Point(252, 108)
        Me.chkOutline1Color2.Name = "chkOutline1Color2"
        Me.chkOutline1Color2.Size = New System.Drawing.Size(130, 22)
        Me.chkOutline1Color2.TabIndex = 19
        Me.chkOutline1Color2.Values.Text = "Outline 1 Color"
        '
        'panEyedropperL8
        '
        Me.panEyedropperL8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL8.Location = New System.Drawing.Point(388, 109)
        Me.panEyedropperL8.Name = "panEyedropperL8"
        Me.panEyedropperL8.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL8.TabIndex = 20
        '
        'chkOutline2Color2
        '
        Me.chkOutline2Color2.Location = New System.Drawing.Point(252, 136)
        Me.chkOutline2Color2.Name = "chkOutline2Color2"
        Me.chkOutline2Color2.Size = New System.Drawing.Size(130, 22)
        Me.chkOutline2Color2.TabIndex = 21
        Me.chkOutline2Color2.Values.Text = "Outline 2 Color"
        '
        'panEyedropperL9
        '
        Me.panEyedropperL9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panEyedropperL9.Location = New System.Drawing.Point(388, 137)
        Me.panEyedropperL9.Name = "panEyedropperL9"
        Me.panEyedropperL9.Size = New System.Drawing.Size(36, 20)
        Me.panEyedropperL9.TabIndex = 22
        '
        'GEyeDropper5
        '
        Me.GEyeDropper5.Location = New System.Drawing.Point(252, 172)
        Me.GEyeDropper5.Name = "GEyeDropper5"
        Me.GEyeDropper5.Size = New System.Drawing.Size(24, 24)
        Me.GEyeDropper5.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.GEyeDropper5, "Press and drag to pick the chosen text color from the screen")
        '
        'ColorComboBox5
        '
        Me.ColorComboBox5.Location = New System.Drawing.Point(282, 171)
        Me.ColorComboBox5.Name = "ColorComboBox5"
        Me.ColorComboBox5.Size = New System.Drawing.Size(142, 26)
        Me.ColorComboBox5.TabIndex = 24
        Me.ColorComboBox5.Text = "Text Color"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(604, 8)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.gbStyle)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.gbBorder)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.gbShape)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(488, 124)
        Me.KryptonGroupBox1.TabIndex = 17
        Me.KryptonGroupBox1.Values.Heading = "Badge"
        '
        'gbStyle
        '
        Me.gbStyle.Location = New System.Drawing.Point(4, 2)
        Me.gbStyle.Name = "gbStyle"
        '
        'gbStyle.Panel
        '
        Me.gbStyle.Panel.Controls.Add(Me.rdoPlain)
        Me.gbStyle.Panel.Controls.Add(Me.rdoSimple)
        Me.gbStyle.Panel.Controls.Add(Me.rdoGlossy)
        Me.gbStyle.Size = New System.Drawing.Size(104, 100)
        Me.gbStyle.TabIndex = 0
        Me.gbStyle.Values.Heading = "Style"
        '
        'rdoPlain
        '
        Me.rdoPlain.Checked = True
        Me.rdoPlain.Location = New System.Drawing.Point(8, 2)
        Me.rdoPlain.Name = "rdoPlain"
        Me.rdoPlain.Size = New System.Drawing.Size(88, 22)
        Me.rdoPlain.TabIndex = 0
        Me.rdoPlain.Values.Text = "Plain"
        '
        'rdoSimple
        '
        Me.rdoSimple.Location = New System.Drawing.Point(8, 26)
        Me.rdoSimple.Name = "rdoSimple"
        Me.rdoSimple.Size = New System.Drawing.Size(88, 22)
        Me.rdoSimple.TabIndex = 1
        Me.rdoSimple.Values.Text = "Simple"
        '
        'rdoGlossy
        '
        Me.rdoGlossy.Location = New System.Drawing.Point(8, 50)
        Me.rdoGlossy.Name = "rdoGlossy"
        Me.rdoGlossy.Size = New System.Drawing.Size(88, 22)
        Me.rdoGlossy.TabIndex = 2
        Me.rdoGlossy.Values.Text = "Glossy"
        '
        'gbBorder
        '
        Me.gbBorder.Location = New System.Drawing.Point(114, 2)
        Me.gbBorder.Name = "gbBorder"
        '
        'gbBorder.Panel
        '
        Me.gbBorder.Panel.Controls.Add(Me.rdoSingleBorder)
        Me.gbBorder.Panel.Controls.Add(Me.rdoDoubleBorder)
        Me.gbBorder.Size = New System.Drawing.Size(104, 100)
        Me.gbBorder.TabIndex = 1
        Me.gbBorder.Values.Heading = "Border"
        '
        'rdoSingleBorder
        '
        Me.rdoSingleBorder.Checked = True
        Me.rdoSingleBorder.Location = New System.Drawing.Point(8, 2)
        Me.rdoSingleBorder.Name = "rdoSingleBorder"
        Me.rdoSingleBorder.Size = New System.Drawing.Size(88, 22)
        Me.rdoSingleBorder.TabIndex = 0
        Me.rdoSingleBorder.Values.Text = "Single"
        '
        'rdoDoubleBorder
        '
        Me.rdoDoubleBorder.Location = New System.Drawing.Point(8, 26)
        Me.rdoDoubleBorder.Name = "rdoDoubleBorder"
        Me.rdoDoubleBorder.Size = New System.Drawing.Size(88, 22)
        Me.rdoDoubleBorder.TabIndex = 1
        Me.rdoDoubleBorder.Values.Text = "Double"
        '
        'gbShape
        '
        Me.gbShape.Location = New System.Drawing.Point(224, 2)
        Me.gbShape.Name = "gbShape"
        '
        'gbShape.Panel
        '
        Me.gbShape.Panel.Controls.Add(Me.rdoCircle)
        Me.gbShape.Panel.Controls.Add(Me.rdoCircle2)
        Me.gbShape.Panel.Controls.Add(Me.rdoSquare)
        Me.gbShape.Panel.Controls.Add(Me.rdoRoundedCorners)
        Me.gbShape.Panel.Controls.Add(Me.rdoHomePlate)
        Me.gbShape.Panel.Controls.Add(Me.rdoMetallic)
        Me.gbShape.Size = New System.Drawing.Size(254, 100)
        Me.gbShape.TabIndex = 2
        Me.gbShape.Values.Heading = "Shape"
        '
        'rdoCircle
        '
        Me.rdoCircle.Checked = True
        Me.rdoCircle.Location = New System.Drawing.Point(8, 2)
        Me.rdoCircle.Name = "rdoCircle"
        Me.rdoCircle.Size = New System.Drawing.Size(100, 22)
        Me.rdoCircle.TabIndex = 0
        Me.rdoCircle.Values.Text = "Circle"
        '
        'rdoCircle2
        '
        Me.rdoCircle2.Location = New System.Drawing.Point(8, 26)
        Me.rdoCircle2.Name = "rdoCircle2"
        Me.rdoCircle2.Size = New System.Drawing.Size(100, 22)
        Me.rdoCircle2.TabIndex = 1
        Me.rdoCircle2.Values.Text = "Circle 2"
        '
        'rdoSquare
        '
        Me.rdoSquare.Location = New System.Drawing.Point(8, 50)
        Me.rdoSquare.Name = "rdoSquare"
        Me.rdoSquare.Size = New System.Drawing.Size(100, 22)
        Me.rdoSquare.TabIndex = 2
        Me.rdoSquare.Values.Text = "Square"
        '
        'rdoRoundedCorners
        '
        Me.rdoRoundedCorners.Location = New System.Drawing.Point(116, 2)
        Me.rdoRoundedCorners.Name = "rdoRoundedCorners"
        Me.rdoRoundedCorners.Size = New System.Drawing.Size(128, 22)
        Me.rdoRoundedCorners.TabIndex = 3
        Me.rdoRoundedCorners.Values.Text = "Rounded Corners"
        '
        'rdoHomePlate
        '
        Me.rdoHomePlate.Location = New System.Drawing.Point(116, 26)
        Me.rdoHomePlate.Name = "rdoHomePlate"
        Me.rdoHomePlate.Size = New System.Drawing.Size(128, 22)
        Me.rdoHomePlate.TabIndex = 4
        Me.rdoHomePlate.Values.Text = "Home Plate"
        '
        'rdoMetallic
        '
        Me.rdoMetallic.Location = New System.Drawing.Point(116, 50)
        Me.rdoMetallic.Name = "rdoMetallic"
        Me.rdoMetallic.Size = New System.Drawing.Size(128, 22)
        Me.rdoMetallic.TabIndex = 5
        Me.rdoMetallic.Values.Text = "Metallic"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1100, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItem3.Text = "Options"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem2.Text = "Help"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem4.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 624)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1100, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "Images:"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 17)
        Me.ToolStripStatusLabel2.Text = "No folder read"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(500, 17)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = "Selected Folder:"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(300, 17)
        Me.ToolStripStatusLabel4.Text = "Drag on the new logo to move; mouse wheel to resize"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(68, 68)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1100, 646)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pickoff"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.pnlSample.ResumeLayout(False)
        Me.pnlSample.PerformLayout()
        CType(Me.pbSample, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbLogo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLogo.Panel.ResumeLayout(False)
        Me.gbLogo.Panel.PerformLayout()
        CType(Me.gbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLogo.ResumeLayout(False)
        Me.gbLogo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbOriginalLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNewLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpImages.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImages.Panel.ResumeLayout(False)
        Me.gpImages.Panel.PerformLayout()
        CType(Me.gpImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpImages.ResumeLayout(False)
        Me.gpImages.PerformLayout()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slider3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.KryptonGroupBox2.PerformLayout()
        CType(Me.gbTriColor.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTriColor.Panel.ResumeLayout(False)
        Me.gbTriColor.Panel.PerformLayout()
        CType(Me.gbTriColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTriColor.ResumeLayout(False)
        Me.gbTriColor.PerformLayout()
        CType(Me.gbColor1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColor1.Panel.ResumeLayout(False)
        Me.gbColor1.Panel.PerformLayout()
        CType(Me.gbColor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColor1.ResumeLayout(False)
        Me.gbColor1.PerformLayout()
        CType(Me.gbColor2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColor2.Panel.ResumeLayout(False)
        Me.gbColor2.Panel.PerformLayout()
        CType(Me.gbColor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbColor2.ResumeLayout(False)
        Me.gbColor2.PerformLayout()
        Me.KryptonTabControl1.ResumeLayout(False)
        Me.KryptonTabControl1.PerformLayout()
        Me.KryptonTabPage1.ResumeLayout(False)
        Me.KryptonTabPage1.PerformLayout()
        CType(Me.nudAngle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLetterSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadians1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDiameter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOutlineSize1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOutlineSize2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonTabPage2.ResumeLayout(False)
        Me.KryptonTabPage2.PerformLayout()
        CType(Me.nudAngle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLetterSpacing2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadians2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDiameter2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOutlineSize1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOutlineSize2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.KryptonGroupBox1.PerformLayout()
        CType(Me.gbStyle.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStyle.Panel.ResumeLayout(False)
        Me.gbStyle.Panel.PerformLayout()
        CType(Me.gbStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStyle.ResumeLayout(False)
        Me.gbStyle.PerformLayout()
        CType(Me.gbBorder.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBorder.Panel.ResumeLayout(False)
        Me.gbBorder.Panel.PerformLayout()
        CType(Me.gbBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBorder.ResumeLayout(False)
        Me.gbBorder.PerformLayout()
        CType(Me.gbShape.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbShape.Panel.ResumeLayout(False)
        Me.gbShape.Panel.PerformLayout()
        CType(Me.gbShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbShape.ResumeLayout(False)
        Me.gbShape.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonPalette1 As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblNewFilename As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOriginalFilename As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtNewTeamName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtOriginalFilename As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents pbOriginalLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnSelectFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnExit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSaveLogo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pbNewLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cboPatterns As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents gbShape As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gbStyle As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gbBorder As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gbColor2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gbColor1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents rdoRoundedCorners As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoSquare As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoCircle As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoGlossy As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoSimple As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoPlain As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoDoubleBorder As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdoSingleBorder As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents Slider1 As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtHex1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtBlue1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtGreen1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtRed1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtBlue2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtGreen2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtRed2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtHex2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblHex1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBlue1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGreen1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRed1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblHex2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBlue2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGreen2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRed2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblChooseColor2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblChooseColor1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents GEyeDropper2 As ColorPickerLib.gEyeDropper
    Friend WithEvents GEyeDropper1 As ColorPickerLib.gEyeDropper
    Friend WithEvents ColorComboBox2 As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents ColorComboBox1 As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents pnlSample As System.Windows.Forms.Panel
    Friend WithEvents lblSampleText As System.Windows.Forms.Label
    Friend WithEvents pbSample As System.Windows.Forms.PictureBox
    Friend WithEvents panEyedropperL2 As System.Windows.Forms.Panel
    Friend WithEvents panEyedropperL1 As System.Windows.Forms.Panel
    Friend WithEvents rdoHomePlate As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
End Class
