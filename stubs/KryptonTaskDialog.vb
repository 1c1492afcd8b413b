' Stand-in for the ComponentFactory Krypton toolkit, written for this project from the program's
' callers only. It is NOT the real library: the task dialog is a plain modal Form built anew on
' each ShowDialog, and the message box, manager and palette are thin stand-ins.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace ComponentFactory.Krypton.Toolkit

    <Flags>
    Public Enum TaskDialogButtons
        None = 0
        OK = 1
        Yes = 2
        No = 4
        Cancel = 8
        Retry = 16
        Close = 32
    End Enum

    Public Class KryptonTaskDialogCommand
        Inherits Component

        Public Property Text As String
        Public Property Image As Image

        Public Event Execute As EventHandler

        Friend Sub PerformExecute()
            RaiseEvent Execute(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' A task dialog: instruction, content, icon, optional check box, command buttons and common
    ''' buttons. It keeps no window between calls, so it still works after Dispose.
    ''' </summary>
    Public Class KryptonTaskDialog
        Inherits Component

        Public Property WindowTitle As String
        Public Property MainInstruction As String
        Public Property Content As String
        Public Property CheckboxText As String
        ''' <summary>
        ''' ShowDialog never reads FooterText, FooterHyperlink, DefaultRadioButton or
        ''' AllowDialogClose, so this stub shows no footer or link, unlike the real Krypton task
        ''' dialog, which displays its footer.
        ''' </summary>
        Public Property FooterText As String
        Public Property FooterHyperlink As String
        Public Property Icon As MessageBoxIcon
        Public Property CheckboxState As Boolean
        Public Property CommonButtons As TaskDialogButtons
        Public Property DefaultButton As TaskDialogButtons
        Public Property DefaultRadioButton As Object
        Public Property Tag As Object
        Public Property AllowDialogClose As Boolean
        Public ReadOnly Property CommandButtons As New Collection(Of KryptonTaskDialogCommand)

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Const Margin As Integer = 12, TextLeft As Integer = 60, FormWidth As Integer = 420
            Dim textWidth As Integer = FormWidth - TextLeft - Margin
            Dim pressed As KryptonTaskDialogCommand = Nothing

            Using dlg As New Form With {.Text = WindowTitle, .StartPosition = FormStartPosition.CenterParent,
                                        .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False,
                                        .MaximizeBox = False, .ShowInTaskbar = False}
                Dim y As Integer = Margin
                Dim sysIcon As Icon = IconFor(Icon)
                If sysIcon IsNot Nothing Then
                    dlg.Controls.Add(New PictureBox With {.Image = sysIcon.ToBitmap(), .Bounds = New Rectangle(Margin, y, 32, 32)})
                End If

                Dim texts As String() = {MainInstruction, Content}
                For i As Integer = 0 To 1
                    If String.IsNullOrEmpty(texts(i)) Then Continue For
                    Dim lbl As New Label With {.Text = texts(i), .AutoSize = True, .Location = New Point(TextLeft, y),
                                               .MaximumSize = New Size(textWidth, 0)}
                    If i = 0 Then lbl.Font = New Font(dlg.Font.FontFamily, 10, FontStyle.Bold)
                    dlg.Controls.Add(lbl)
                    y = lbl.Bottom + 8
                Next
                y = Math.Max(y, Margin + 40)

                For Each cmd As KryptonTaskDialogCommand In CommandButtons
                    Dim btn As New Button With {.Text = cmd.Text, .Image = cmd.Image, .ImageAlign = ContentAlignment.MiddleLeft,
                                                .TextImageRelation = TextImageRelation.ImageBeforeText,
                                                .TextAlign = ContentAlignment.MiddleLeft, .DialogResult = DialogResult.OK,
                                                .Bounds = New Rectangle(TextLeft, y, textWidth, 36)}
                    Dim thisCmd As KryptonTaskDialogCommand = cmd
                    AddHandler btn.Click, Sub(sender, e) pressed = thisCmd
                    dlg.Controls.Add(btn)
                    y += 40
                Next

                Dim check As CheckBox = Nothing
                If Not String.IsNullOrEmpty(CheckboxText) Then
                    check = New CheckBox With {.Text = CheckboxText, .Checked = CheckboxState, .AutoSize = True,
                                               .Location = New Point(Margin, y + 4)}
                    dlg.Controls.Add(check)
                    y += 28
                End If

                ' Common buttons sit in a row at the bottom right, in the order OK Yes No Cancel Retry Close.
                Dim common As New List(Of Button)
                For Each pair In {Tuple.Create(TaskDialogButtons.OK, "OK", DialogResult.OK),
                                  Tuple.Create(TaskDialogButtons.Yes, "Yes", DialogResult.Yes),
                                  Tuple.Create(TaskDialogButtons.No, "No", DialogResult.No),
                                  Tuple.Create(TaskDialogButtons.Cancel, "Cancel", DialogResult.Cancel),
                                  Tuple.Create(TaskDialogButtons.Retry, "Retry", DialogResult.Retry),
                                  Tuple.Create(TaskDialogButtons.Close, "Close", DialogResult.Cancel)}
                    If (CommonButtons And pair.Item1) = 0 Then Continue For
                    Dim btn As New Button With {.Text = pair.Item2, .DialogResult = pair.Item3, .Size = New Size(80, 26)}
                    If (DefaultButton And pair.Item1) <> 0 Then dlg.AcceptButton = btn
                    common.Add(btn)
                Next
                Dim x As Integer = FormWidth - Margin - common.Count * 86 + 6
                For Each btn As Button In common
                    btn.Location = New Point(x, y + 8)
                    dlg.Controls.Add(btn)
                    x += 86
                Next

                dlg.ClientSize = New Size(FormWidth, y + If(common.Count > 0, 46, 8))
                Dim result As DialogResult = dlg.ShowDialog(owner)
                If check IsNot Nothing Then CheckboxState = check.Checked
                If pressed IsNot Nothing Then pressed.PerformExecute()
                Return result
            End Using
        End Function

        Private Shared Function IconFor(kind As MessageBoxIcon) As Icon
            Select Case kind
                Case MessageBoxIcon.Error : Return SystemIcons.Error
                Case MessageBoxIcon.Question : Return SystemIcons.Question
                Case MessageBoxIcon.Warning : Return SystemIcons.Warning
                Case MessageBoxIcon.Information : Return SystemIcons.Information
                Case Else : Return Nothing
            End Select
        End Function
    End Class

    Public NotInheritable Class KryptonMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            ' This stub shows the standard Windows message box rather than the Krypton-styled
            ' window the real KryptonMessageBox draws, so palette colours never reach it.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>
    ''' This stub's body is empty, whereas the real KryptonManager chooses the global palette that
    ''' Krypton controls paint with.
    ''' </summary>
    Public Class KryptonManager
        Inherits Component
    End Class

    ''' <summary>Keeps the palette colours the program sets; it paints nothing.</summary>
    Public Class KryptonPalette
        Inherits Component

        Public ReadOnly Property ToolMenuStatus As New PaletteToolMenuStatus
    End Class

    Public Class PaletteToolMenuStatus
        Public ReadOnly Property StatusStrip As New PaletteStatusStrip
    End Class

    Public Class PaletteStatusStrip
        Public Property StatusStripGradientBegin As Color
    End Class

End Namespace
