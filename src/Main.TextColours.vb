' Drives two independent sets of text-colour controls, each with three checkboxes that pick
' whether the text, outline 1 or outline 2 colour is being edited, plus an eyedropper and a colour
' combo box that write the picked colour into that slot. The selector field (selTextColors for the
' first set, selTextColors2 for the second) is state shared between handlers: the checkbox
' handlers set it and the colour handlers read it, so a picked colour lands in whichever slot was
' chosen last. After a change, the first set redraws through makeText and the second through
' makeText2, and both then call LogoStyle. moveIsInBounds is a separate helper that clamps a
' proposed top-left point so a rectangle stays inside a picture box.
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub nudOutlineSize1_2_ValueChanged(sender As Object, e As EventArgs) Handles nudOutlineSize1_2.ValueChanged
        If FormIsLoaded Then
            ' Mutiply the outline3 sizes by 2 since the values were divided to allow aliasing of the lines in the logo style.
            FontOutlineSize1_2 = nudOutlineSize1_2.Value * 2
            ' Outline 2 is stored as a running total that includes outline 1, so it is recomputed
            ' here whenever outline 1 changes. For example, spinner values 3 and 2 give
            ' FontOutlineSize1_2 = 6 and FontOutlineSize2_2 = 4 + 6 = 10.
            FontOutlineSize2_2 = (nudOutlineSize2_2.Value * 2) + FontOutlineSize1_2
            makeText2()
            LogoStyle()
        End If
    End Sub

    Private Sub nudOutlineSize2_2_ValueChanged(sender As Object, e As EventArgs) Handles nudOutlineSize2_2.ValueChanged
        If FormIsLoaded Then
            ' Mutiply the outline3 sizes by 2 since the values were divided to allow aliasing of the lines in the logo style.
            FontOutlineSize2_2 = (nudOutlineSize2_2.Value * 2) + FontOutlineSize1_2
            makeText2()
            LogoStyle()
        End If
    End Sub

    ' Used to call a Style preview based on the current eyedroppers selected color
    Private Sub GEyeDropper3_SelectedColorChanged(sender As Object, CurrColor As Color) Handles GEyeDropper3.SelectedColorChanged
        If FormIsLoaded Then
            ' The combo box is synced first so that it shows the eyedropper's colour, whichever
            ' slot is selected.
            ColorComboBox3.SelectedColor = CurrColor
            ' A value of 1, 2 or 3 maps to text, outline 1 or outline 2. Any other value skips
            ' every assignment, but the redraw below still runs.
            Select Case selTextColors
                Case 1
                    c3 = CurrColor
                    ' Each slot keeps two forms of its colour: the Color value and the hex string
                    ' from GetHexCode. Both must be updated together.
                    Color3 = GetHexCode(CurrColor)
                    panEyedropperL3.BackColor = CurrColor
                    ColorComboBox3.Text = "Text Color"
                Case 2
                    c4 = CurrColor
                    Color4 = GetHexCode(CurrColor)
                    panEyedropperL4.BackColor = CurrColor
                    ColorComboBox3.Text = "Outline 1 Color"
                Case 3
                    c5 = CurrColor
                    Color5 = GetHexCode(CurrColor)
                    panEyedropperL5.BackColor = CurrColor
                    ColorComboBox3.Text = "Outline 2 Color"
            End Select
            ' The redraw comes after the slot update so that makeText reads the new colour.
            makeText()
            LogoStyle()
        End If
    End Sub

    ''' <summary>
    ''' This runs on both checking and unchecking, and it has no FormIsLoaded guard. It only changes
    ''' which slot is active and loads that slot's stored colour into the combo box and the preview
    ''' panel. It does not redraw.
    ''' </summary>
    Private Sub chkTextColor_CheckedChanged(sender As Object, e As EventArgs) Handles chkTextColor.CheckedChanged
        selTextColors = 1
        ' Setting SelectedColor can raise the combo box's SelectedColorChanged handler. That
        ' handler writes this same colour back into slot 1, because selTextColors was already set
        ' on the line above.
        ColorComboBox3.SelectedColor = c3
        panEyedropperL3.BackColor = c3
        ColorComboBox3.Text = "Text Color"
    End Sub

    Private Sub chkOutline1Color_CheckedChanged(sender As Object, e As EventArgs) Handles chkOutline1Color.CheckedChanged
        ' Same as the text-colour checkbox, but it selects slot 2 (c4, panel L4).
        selTextColors = 2
        ColorComboBox3.SelectedColor = c4
        panEyedropperL4.BackColor = c4
        ColorComboBox3.Text = "Outline 1 Color"
    End Sub

    Private Sub chkOutline2Color_CheckedChanged(sender As Object, e As EventArgs) Handles chkOutline2Color.CheckedChanged
        ' Same again for slot 3 (c5, panel L5).
        selTextColors = 3
        ColorComboBox3.SelectedColor = c5
        panEyedropperL5.BackColor = c5
        ColorComboBox3.Text = "Outline 2 Color"
    End Sub

    ' Used to stop a repeated drop down when the same button is click as an open combo box
    Private Sub ColorComboBox3_Click(sender As Object, e As EventArgs) Handles ColorComboBox3.Click
        ' DroppedDown is a single flag shared by this combo box and ColorComboBox5. A click while
        ' it is set only clears it instead of opening the list again. A click while it is clear
        ' opens the list and sets it.
        If DroppedDown Then
            DroppedDown = False
        Else
            ColorComboBox3.PerformDropDown()
            DroppedDown = True
        End If
    End Sub

    Private Sub ColorComboBox3_SelectedColorChanged(sender As Object, e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles ColorComboBox3.SelectedColorChanged
        If FormIsLoaded Then
            ' This mirrors the eyedropper handler, except that the colour comes from the combo box
            ' itself.
            Select Case selTextColors
                Case 1
                    c3 = ColorComboBox3.SelectedColor
                    Color3 = GetHexCode(ColorComboBox3.SelectedColor)
                    panEyedropperL3.BackColor = ColorComboBox3.SelectedColor
                    ColorComboBox3.Text = "Text Color"
                Case 2
                    c4 = ColorComboBox3.SelectedColor
                    Color4 = GetHexCode(ColorComboBox3.SelectedColor)
                    panEyedropperL4.BackColor = ColorComboBox3.SelectedColor
                    ColorComboBox3.Text = "Outline 1 Color"
                Case 3
                    c5 = ColorComboBox3.SelectedColor
                    Color5 = GetHexCode(ColorComboBox3.SelectedColor)
                    panEyedropperL5.BackColor = ColorComboBox3.SelectedColor
                    ColorComboBox3.Text = "Outline 2 Color"
            End Select
            makeText()
            LogoStyle()

            ' Clearing the flag after a selection means the next click on either combo box opens
            ' its list again.
            DroppedDown = False
        End If
    End Sub

    ''' <summary>
    ''' This is the second set's copy of the GEyeDropper3 handler. Slots 1 to 3 map to
    ''' c7/Color7/panel L7, c8/Color8/panel L8 and c9/Color9/panel L9, and it redraws through
    ''' makeText2 instead of makeText.
    ''' </summary>
    Private Sub GEyeDropper5_SelectedColorChanged(sender As Object, CurrColor As Color) Handles GEyeDropper5.SelectedColorChanged
        If FormIsLoaded Then
            ColorComboBox5.SelectedColor = CurrColor
            ' selTextColors2 is kept separately from selTextColors, so each set remembers its own
            ' active slot.
            Select Case selTextColors2
                Case 1
                    c7 = CurrColor
                    Color7 = GetHexCode(CurrColor)
                    panEyedropperL7.BackColor = CurrColor
                    ColorComboBox5.Text = "Text Color"
                Case 2
                    c8 = CurrColor
                    Color8 = GetHexCode(CurrColor)
                    panEyedropperL8.BackColor = CurrColor
                    ColorComboBox5.Text = "Outline 1 Color"
                Case 3
                    c9 = CurrColor
                    Color9 = GetHexCode(CurrColor)
                    panEyedropperL9.BackColor = CurrColor
                    ColorComboBox5.Text = "Outline 2 Color"
            End Select
            makeText2()
            LogoStyle()
        End If
    End Sub

    ''' <summary>
    ''' Second-set counterpart of chkTextColor_CheckedChanged. It has the same lack of a load guard
    ''' and the same lack of a redraw.
    ''' </summary>
    Private Sub chkTextColor2_CheckedChanged(sender As Object, e As EventArgs) Handles chkTextColor2.CheckedChanged
        selTextColors2 = 1
        ColorComboBox5.SelectedColor = c7
        panEyedropperL7.BackColor = c7
        ColorComboBox5.Text = "Text Color"
    End Sub

    Private Sub chkOutline1Color2_CheckedChanged(sender As Object, e As EventArgs) Handles chkOutline1Color2.CheckedChanged
        selTextColors2 = 2
        ColorComboBox5.SelectedColor = c8
        panEyedropperL8.BackColor = c8
        ColorComboBox5.Text = "Outline 1 Color"
    End Sub

    Private Sub chkOutline2Color2_CheckedChanged(sender As Object, e As EventArgs) Handles chkOutline2Color2.CheckedChanged
        selTextColors2 = 3
        ColorComboBox5.SelectedColor = c9
        panEyedropperL9.BackColor = c9
        ColorComboBox5.Text = "Outline 2 Color"
    End Sub

    ' Used to stop a repeated drop down when the same button is click as an open combo box
    Private Sub ColorComboBox5_Click(sender As Object, e As EventArgs) Handles ColorComboBox5.Click
        ' This uses the same DroppedDown flag as ColorComboBox3_Click, so clicks on the two combo
        ' boxes interact.
        If DroppedDown Then
            DroppedDown = False
        Else
            ColorComboBox5.PerformDropDown()
            DroppedDown = True
        End If
    End Sub

    ''' <summary>
    ''' Second-set counterpart of ColorComboBox3_SelectedColorChanged, writing into c7 to c9 and
    ''' redrawing with makeText2.
    ''' </summary>
    Private Sub ColorComboBox5_SelectedColorChanged(sender As Object, e As ComponentFactory.Krypton.Toolkit.ColorEventArgs) Handles ColorComboBox5.SelectedColorChanged
        If FormIsLoaded Then
            Select Case selTextColors2
                Case 1
                    c7 = ColorComboBox5.SelectedColor
                    Color7 = GetHexCode(ColorComboBox5.SelectedColor)
                    panEyedropperL7.BackColor = ColorComboBox5.SelectedColor
                    ColorComboBox5.Text = "Text Color"
                Case 2
                    c8 = ColorComboBox5.SelectedColor
                    Color8 = GetHexCode(ColorComboBox5.SelectedColor)
                    panEyedropperL8.BackColor = ColorComboBox5.SelectedColor
                    ColorComboBox5.Text = "Outline 1 Color"
                Case 3
                    c9 = ColorComboBox5.SelectedColor
                    Color9 = GetHexCode(ColorComboBox5.SelectedColor)
                    panEyedropperL9.BackColor = ColorComboBox5.SelectedColor
                    ColorComboBox5.Text = "Outline 2 Color"
            End Select
            makeText2()
            LogoStyle()

            DroppedDown = False
        End If
    End Sub

    ''' <summary>
    ''' These layout spinners and the checkbox below only redraw. They have no FormIsLoaded check,
    ''' so they call LogoStyle even while the form is loading.
    ''' </summary>
    Private Sub nudRadians1_ValueChanged(sender As Object, e As EventArgs) Handles nudRadians1.ValueChanged
        LogoStyle()
    End Sub

    Private Sub nudDiameter1_ValueChanged(sender As Object, e As EventArgs) Handles nudDiameter1.ValueChanged
        LogoStyle()
    End Sub

    Private Sub nudRadians2_ValueChanged(sender As Object, e As EventArgs) Handles nudRadians2.ValueChanged
        LogoStyle()
    End Sub

    Private Sub nudDiameter2_ValueChanged(sender As Object, e As EventArgs) Handles nudDiameter2.ValueChanged
        LogoStyle()
    End Sub

    Private Sub chkTextOnTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkTextOnTop.CheckedChanged
        LogoStyle()
    End Sub

    ''' <summary>
    ''' For a control, Bounds has the same location as Location, so each "Bounds.Left - Location.X"
    ''' style term equals the container's own edge: 0 on the left and top, Width on the right and
    ''' Height on the bottom. Only objMoving's Width and Height are read. Because Rectangle is a
    ''' value type, changes to objMoving stay local. Corners are checked before single edges.
    ''' </summary>
    Private Function moveIsInBounds(futurePosition As Point, objMoving As Rectangle, container As PictureBox) As Point

        ' Top-left corner: both coordinates are clamped to 0.
        If futurePosition.X < container.Bounds.Left - container.Location.X Then
            If futurePosition.Y < container.Bounds.Top - container.Location.Y Then
                objMoving.X = container.Bounds.Left - container.Location.X
                objMoving.Y = container.Bounds.Top - container.Location.Y
                Return New Point(objMoving.X, objMoving.Y)
            End If
        End If

        ' Bottom-left corner. For example, with a 200x100 container, a 50x20 object and a future
        ' point of (-10, 90), the result is (0, 80).
        If futurePosition.X < container.Bounds.Left - container.Location.X Then
            If futurePosition.Y + objMoving.Height > container.Bounds.Bottom - container.Location.Y Then
                objMoving.X = container.Bounds.Left - container.Location.X
                objMoving.Y = container.Bounds.Bottom - container.Location.Y - objMoving.Height
                Return New Point(objMoving.X, objMoving.Y)
            End If
        End If

        ' Top-right corner: X becomes Width minus the object's width, and Y becomes 0.
        If futurePosition.Y < container.Bounds.Top - container.Location.Y Then
            If futurePosition.X + objMoving.Width > container.Bounds.Right - container.Location.X Then
                objMoving.X = container.Bounds.Right - container.Location.X - objMoving.Width
                objMoving.Y = container.Bounds.Top - container.Location.Y
                Return New Point(objMoving.X, objMoving.Y)
            End If
        End If

        ' Bottom-right corner: both coordinates are pinned to the far edges.
        If futurePosition.Y + objMoving.Height > container.Bounds.Bottom - container.Location.Y Then
            If futurePosition.X + objMoving.Width > container.Bounds.Right - container.Location.X Then
                objMoving.X = container.Bounds.Right - container.Location.X - objMoving.Width
                objMoving.Y = container.Bounds.Bottom - container.Location.Y - objMoving.Height
                Return New Point(objMoving.X, objMoving.Y)
            End If
        End If

        ' Every case where two edges are crossed has already returned above, so at most one edge
        ' can be out of range here. That is why a single ElseIf chain is enough, clamping one axis
        ' and passing the other through from futurePosition.
        If futurePosition.X < container.Bounds.Left - container.Location.X Then
            objMoving.X = container.Bounds.Left - container.Location.X
            objMoving.Y = futurePosition.Y
        ElseIf futurePosition.X + objMoving.Width > container.Bounds.Right - container.Location.X Then
            objMoving.X = container.Bounds.Right - container.Location.X - objMoving.Width
            objMoving.Y = futurePosition.Y
        ElseIf futurePosition.Y < container.Bounds.Top - container.Location.Y Then
            objMoving.X = futurePosition.X
            objMoving.Y = container.Bounds.Top - container.Location.Y
        ElseIf futurePosition.Y + objMoving.Height > container.Bounds.Bottom - container.Location.Y Then
            objMoving.X = futurePosition.X
            objMoving.Y = container.Bounds.Bottom - container.Location.Y - objMoving.Height
        Else
            objMoving.X = futurePosition.X
            objMoving.Y = futurePosition.Y
        End If
        ' Returns the clamped top-left point in the container's own coordinates.
        Return New Point(objMoving.X, objMoving.Y)
    End Function
End Class
