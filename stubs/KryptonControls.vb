' Stand-in for the ComponentFactory Krypton toolkit, written for this project from the program's
' callers only. It is NOT the real library: each type is the plain Windows Forms control it looks
' like, with just the extra members the program calls.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum LabelStyle
        NormalControl
        BoldControl
        TitleControl
    End Enum

    Public Enum PaletteImageStyle
        Inherit
        CenterLeft
        CenterMiddle
        CenterRight
    End Enum

    Public Enum PaletteButtonSpecStyle
        ArrowLeft
        ArrowRight
    End Enum

    ''' <summary>
    ''' A plain Form with nothing added, so the window keeps the system frame and caption, whereas
    ''' Krypton's form draws its own palette-styled border and caption.
    ''' </summary>
    Public Class KryptonForm
        Inherits Form
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The inner panel of a KryptonGroupBox, where its children go.</summary>
    Public Class KryptonGroupBoxPanel
        Inherits KryptonPanel
    End Class

    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Panel As New KryptonGroupBoxPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Values As GroupBoxValues

        Public Sub New()
            Values = New GroupBoxValues(Me)
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Lays out the inner panel once the box is shown, whatever the designer resumed.</summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PerformLayout()
        End Sub
    End Class

    Public Class GroupBoxValues
        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        ''' <summary>The caption shown on the box (its Text).</summary>
        Public Property Heading As String
            Get
                Return _owner.Text
            End Get
            Set(value As String)
                _owner.Text = value
            End Set
        End Property
    End Class

    ''' <summary>Values of a label, check box or radio button: Text is the control's Text.</summary>
    Public Class TextValues
        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return _owner.Text
            End Get
            Set(value As String)
                _owner.Text = value
            End Set
        End Property
    End Class

    Public Class ButtonValues
        Inherits TextValues
        Private ReadOnly _button As ButtonBase

        Friend Sub New(owner As ButtonBase)
            MyBase.New(owner)
            _button = owner
        End Sub

        Public Property Image As Image
            Get
                Return _button.Image
            End Get
            Set(value As Image)
                _button.Image = value
            End Set
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property Values As ButtonValues
        Public ReadOnly Property StateCommon As ButtonStateCommon

        Public Sub New()
            Values = New ButtonValues(Me)
            StateCommon = New ButtonStateCommon(Me)
        End Sub
    End Class

    Public Class ButtonStateCommon
        Public ReadOnly Property Back As PaletteBack

        Friend Sub New(owner As ButtonBase)
            Back = New PaletteBack(owner)
        End Sub
    End Class

    ''' <summary>A button's background image; CenterLeft puts it at the left, text beside it.</summary>
    Public Class PaletteBack
        Private ReadOnly _owner As ButtonBase
        Private _imageStyle As PaletteImageStyle

        Friend Sub New(owner As ButtonBase)
            _owner = owner
        End Sub

        ''' <summary>
        ''' Reads and writes the button's own Image, the same one ButtonValues.Image sets, so
        ''' whichever of the two is assigned last is shown; in Krypton the back image and the
        ''' content image are separate and drawn separately.
        ''' </summary>
        Public Property Image As Image
            Get
                Return _owner.Image
            End Get
            Set(value As Image)
                _owner.Image = value
            End Set
        End Property

        Public Property ImageStyle As PaletteImageStyle
            Get
                Return _imageStyle
            End Get
            Set(value As PaletteImageStyle)
                _imageStyle = value
                Select Case value
                    Case PaletteImageStyle.CenterLeft
                        _owner.ImageAlign = ContentAlignment.MiddleLeft
                        _owner.TextImageRelation = TextImageRelation.ImageBeforeText
                    Case PaletteImageStyle.CenterRight
                        _owner.ImageAlign = ContentAlignment.MiddleRight
                        _owner.TextImageRelation = TextImageRelation.TextBeforeImage
                    ' Inherit is treated like CenterMiddle here, centring the image over the text,
                    ' while in Krypton Inherit takes the style from the palette.
                    Case Else
                        _owner.ImageAlign = ContentAlignment.MiddleCenter
                        _owner.TextImageRelation = TextImageRelation.Overlay
                End Select
            End Set
        End Property
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property Values As TextValues
        Public ReadOnly Property StateCommon As LabelStateCommon

        Public Sub New()
            Values = New TextValues(Me)
            StateCommon = New LabelStateCommon(Me)
        End Sub
    End Class

    Public Class LabelStateCommon
        Public ReadOnly Property ShortText As PaletteText

        Friend Sub New(owner As Control)
            ShortText = New PaletteText(owner)
        End Sub
    End Class

    ''' <summary>Text colour: Color1 is the owner's ForeColor.</summary>
    Public Class PaletteText
        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Color1 As Color
            Get
                Return _owner.ForeColor
            End Get
            Set(value As Color)
                _owner.ForeColor = value
            End Set
        End Property
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public ReadOnly Property Values As TextValues
        ''' <summary>
        ''' Only stored: no font or colour follows from it in this stub, whereas Krypton restyles
        ''' the check box's text to match the chosen label style.
        ''' </summary>
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            Values = New TextValues(Me)
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public ReadOnly Property Values As TextValues

        Public Sub New()
            Values = New TextValues(Me)
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox

        ''' <summary>The inner text box, which here is the control itself.</summary>
        Public ReadOnly Property TextBox As TextBox
            Get
                ' In Krypton this gives a separate inner TextBox hosted by the control; here it is
                ' the same object, so anything set through it also sets the outer control's own
                ' properties.
                Return Me
            End Get
        End Property

        ''' <summary>Text set from code follows CharacterCasing too, as a Windows edit box does.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If CharacterCasing = CharacterCasing.Lower Then value = LCase(value)
                If CharacterCasing = CharacterCasing.Upper Then value = UCase(value)
                MyBase.Text = value
            End Set
        End Property
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
    End Class

    ''' <summary>Leaves the mouse wheel to the form, which resizes the item under the pointer.</summary>
    Public Class KryptonTrackBar
        Inherits TrackBar
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        End Sub
    End Class

    Public Class KryptonTabControl
        Inherits TabControl
    End Class

    Public Class KryptonTabPage
        Inherits TabPage
    End Class

    ''' <summary>
    ''' A combo box whose ButtonSpecs show as small arrow buttons in its parent, just to its right.
    ''' </summary>
    Public Class KryptonComboBox
        Inherits ComboBox

        Private Const SpecWidth As Integer = 20

        Public ReadOnly Property ButtonSpecs As ButtonSpecCollection

        Public Sub New()
            ButtonSpecs = New ButtonSpecCollection(Me)
        End Sub

        ''' <summary>Puts each spec's button in the parent, right of the combo, first spec first.</summary>
        Friend Sub LayoutSpecButtons()
            Dim x As Integer = Right
            For Each spec As ButtonSpecAny In ButtonSpecs
                Dim btn As Button = spec.Button
                If btn.Parent IsNot Parent Then
                    If btn.Parent IsNot Nothing Then btn.Parent.Controls.Remove(btn)
                    If Parent IsNot Nothing Then Parent.Controls.Add(btn)
                End If
                btn.Bounds = New Rectangle(x, Top, SpecWidth, Height)
                btn.Enabled = Enabled
                x += SpecWidth
            Next
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            LayoutSpecButtons()
        End Sub

        Protected Overrides Sub OnLocationChanged(e As EventArgs)
            MyBase.OnLocationChanged(e)
            LayoutSpecButtons()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            LayoutSpecButtons()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            LayoutSpecButtons()
        End Sub
    End Class

    Public Class ButtonSpecCollection
        Inherits Collection(Of ButtonSpecAny)
        Private ReadOnly _owner As KryptonComboBox

        Friend Sub New(owner As KryptonComboBox)
            _owner = owner
        End Sub

        Public Sub AddRange(specs As ButtonSpecAny())
            For Each spec As ButtonSpecAny In specs
                Add(spec)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ButtonSpecAny)
            MyBase.InsertItem(index, item)
            _owner.LayoutSpecButtons()
        End Sub
    End Class

    ''' <summary>A combo box button spec; its arrow button raises Click with the spec as sender.</summary>
    Public Class ButtonSpecAny
        Inherits Component

        Private _type As PaletteButtonSpecStyle
        Friend ReadOnly Button As New Button With {.Text = "<", .TabStop = False, .Padding = Padding.Empty, .Font = New Font(FontFamily.GenericSansSerif, 6.5F)}

        Public Event Click As EventHandler

        Public Sub New()
            AddHandler Button.Click, Sub(sender, e) RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Property Type As PaletteButtonSpecStyle
            Get
                Return _type
            End Get
            Set(value As PaletteButtonSpecStyle)
                _type = value
                Button.Text = If(value = PaletteButtonSpecStyle.ArrowRight, ">", "<")
            End Set
        End Property
    End Class

    Public Class ColorEventArgs
        Inherits EventArgs

        Public ReadOnly Property Color As Color

        Public Sub New(color As Color)
            Me.Color = color
        End Sub
    End Class

    ''' <summary>
    ''' A button showing a swatch of SelectedColor beside its Text; PerformDropDown opens a
    ''' ColorDialog once the current event has finished, as a drop-down would.
    ''' </summary>
    Public Class KryptonColorButton
        Inherits Button

        Private _selectedColor As Color = Color.Empty

        Public Event SelectedColorChanged As EventHandler(Of ColorEventArgs)

        Public Sub New()
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
            UpdateSwatch()
        End Sub

        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                UpdateSwatch()
                RaiseEvent SelectedColorChanged(Me, New ColorEventArgs(value))
            End Set
        End Property

        Public Sub PerformDropDown()
            BeginInvoke(New MethodInvoker(AddressOf ShowChooser))
        End Sub

        Private Sub ShowChooser()
            Using dlg As New ColorDialog With {.Color = SelectedColor}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub

        Private Sub UpdateSwatch()
            Dim swatch As New Bitmap(16, 12)
            Using g As Graphics = Graphics.FromImage(swatch), b As New SolidBrush(_selectedColor)
                g.FillRectangle(b, 0, 0, 16, 12)
                g.DrawRectangle(Pens.Gray, 0, 0, 15, 11)
            End Using
            Dim old As Image = Image
            Image = swatch
            If old IsNot Nothing Then old.Dispose()
        End Sub
    End Class

End Namespace
