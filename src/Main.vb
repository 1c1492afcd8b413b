' Declares the control fields and per-instance state of a Krypton-styled main form, along with its
' construction and disposal. When the form is built, field initializers run first, so the font
' dialog and the flag defaults exist before the constructor body calls InitializeComponent. The
' control fields are declared WithEvents, so any handler bound to one with Handles attaches when
' that field is assigned. The other fields are plain values that start at their declared or
' default values.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Security
Imports System.Runtime.ExceptionServices
Imports System.Runtime.InteropServices
Imports System.Threading
Imports ComponentFactory.Krypton.Toolkit


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field is Nothing until it is assigned. Assigning it hooks every Handles
    ''' clause that names it, and reassigning it unhooks the previous control first.
    ''' </summary>
    Friend WithEvents chkTextColor2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GEyeDropper5 As ColorPickerLib.gEyeDropper
    Friend WithEvents nudAngle2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents cboTextPath2 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents ButtonSpecAny3 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents ButtonSpecAny4 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents nudOutlineSize2_2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents nudOutlineSize1_2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents btnFont2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtSelectedFont2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblRadians1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudRadians1 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblDiameter1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudDiameter1 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblDiameter2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudDiameter2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblRadians2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudRadians2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents rdoCircle2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonTabControl1 As ComponentFactory.Krypton.Toolkit.KryptonTabControl
    Friend WithEvents KryptonTabPage1 As ComponentFactory.Krypton.Toolkit.KryptonTabPage
    Friend WithEvents KryptonTabPage2 As ComponentFactory.Krypton.Toolkit.KryptonTabPage
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents LabelEx2 As Pickoff.LabelEx
    Friend WithEvents LabelEx3 As Pickoff.LabelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkShowGrid As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkTextOnTop As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkBaseballOnCircle2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonTaskDialog As ComponentFactory.Krypton.Toolkit.KryptonTaskDialog
    Friend WithEvents btnNudgeDown As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeRight As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeUp As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeLeft As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCenterImage As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' This is an instance field initializer, so it runs after the base form constructor and before
    ''' the body of New. The dialog therefore already exists when InitializeComponent runs, and each
    ''' form gets exactly one instance.
    ''' </summary>
    Dim fontDialog As New CustomFontDialog.FontDialog
    ''' <summary>
    ''' Both fields start in a known state: FormIsLoaded is False, and nudgeButton is Nothing rather
    ''' than an empty string.
    ''' </summary>
    Dim FormIsLoaded As Boolean = False, nudgeButton As String
    ''' <summary>
    ''' Holds only the ten decimal digits.
    ''' </summary>
    Dim charactersAllowed1 As String = "1234567890"
    ''' <summary>
    ''' Holds the sixteen hexadecimal digits in lowercase only, so uppercase A to F are not in this
    ''' string.
    ''' </summary>
    Dim charactersAllowed2 As String = "abcdef1234567890"
    ''' <summary>
    ''' DoNotLoad starts True and DroppedDown starts False.
    ''' </summary>
    Dim DoNotLoad As Boolean = True, DroppedDown As Boolean = False
    ''' <summary>
    ''' These twelve strings are split into suffix 1 and suffix 2 groups for R, G and B. All of them
    ''' start as Nothing, not as empty strings.
    ''' </summary>
    Dim HexR1 As String
    Dim HexG1 As String
    Dim HexB1 As String
    Dim HexR2 As String
    Dim HexG2 As String
    Dim HexB2 As String
    Dim strR1 As String
    Dim strG1 As String
    Dim strB1 As String
    Dim strR2 As String
    Dim strG2 As String
    Dim strB2 As String
    ''' <summary>
    ''' There are seven flags in this group and seven in the next. Each group is numbered with the
    ''' first name unsuffixed, and every flag starts False.
    ''' </summary>
    Dim overpic1 As Boolean = False
    Dim overpic2 As Boolean = False
    Dim overpic3 As Boolean = False
    Dim overpic4 As Boolean = False
    Dim overpic5 As Boolean = False
    Dim overpic6 As Boolean = False
    Dim overpic7 As Boolean = False
    Dim Dragging As Boolean = False
    Dim Dragging2 As Boolean = False
    Dim Dragging3 As Boolean = False
    Dim Dragging4 As Boolean = False
    Dim Dragging5 As Boolean = False
    Dim Dragging6 As Boolean = False
    Dim Dragging7 As Boolean = False
    ''' <summary>
    ''' There are seven X and Y pairs, numbered the same way as the flags above, and each integer
    ''' starts at 0.
    ''' </summary>
    Dim OffsetX As Integer
    Dim OffsetY As Integer
    Dim OffsetX2 As Integer
    Dim OffsetY2 As Integer
    Dim OffsetX3 As Integer
    Dim OffsetY3 As Integer
    Dim OffsetX4 As Integer
    Dim OffsetY4 As Integer
    Dim OffsetX5 As Integer
    Dim OffsetY5 As Integer
    Dim OffsetX6 As Integer
    Dim OffsetY6 As Integer
    Dim OffsetX7 As Integer
    Dim OffsetY7 As Integer

    ''' <summary>
    ''' InitializeComponent must run before any code reads the control fields, because until then
    ''' they are all Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs if disposing the container
        ' throws, so the base form's resources are released either way.
        Try
            ' disposing is False on the finalizer path, where other managed objects must not be
            ' touched. components stays Nothing when the designer placed no container-owned
            ' component on the form.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
