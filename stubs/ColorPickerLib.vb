' Stand-in for the ColorPickerLib library, written for this project from the program's own callers.
' It is not the real library: only what Pickoff uses is here.

Namespace ColorPickerLib

    ''' <summary>
    ''' A small button-like control that draws an eyedropper. Press the mouse on it, drag anywhere
    ''' over the screen and release: SelectedColorChanged then reports the screen colour under the pointer.
    ''' </summary>
    Public Class gEyeDropper
        Inherits Control

        Public Event SelectedColorChanged(sender As Object, CurrColor As Color)

        Private picking As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(24, 24)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim w = ClientSize.Width, h = ClientSize.Height
            Dim ink = If(Enabled, If(picking, SystemColors.Highlight, SystemColors.ControlText), SystemColors.GrayText)
            ' Bulb at the top right, glass tube down to the tip at the bottom left.
            Using bulb As New SolidBrush(ink), tube As New Pen(ink, Math.Max(2.0F, w / 8.0F))
                g.FillEllipse(bulb, w * 0.6F, h * 0.05F, w * 0.35F, h * 0.35F)
                g.DrawLine(tube, w * 0.68F, h * 0.32F, w * 0.15F, h * 0.85F)
                tube.Width = 1
                g.DrawLine(tube, w * 0.15F, h * 0.85F, w * 0.05F, h * 0.95F)
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Enabled OrElse e.Button <> MouseButtons.Left Then Return
            picking = True
            Capture = True
            Cursor = Cursors.Cross
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Not picking OrElse e.Button <> MouseButtons.Left Then Return
            StopPicking()
            If Enabled Then RaiseEvent SelectedColorChanged(Me, ScreenColorAt(Control.MousePosition))
        End Sub

        Protected Overrides Sub OnMouseCaptureChanged(e As EventArgs)
            MyBase.OnMouseCaptureChanged(e)
            If picking AndAlso Not Capture Then StopPicking()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            If picking Then StopPicking()
            Invalidate()
        End Sub

        Private Sub StopPicking()
            picking = False
            Capture = False
            Cursor = Cursors.Default
            Invalidate()
        End Sub

        Private Shared Function ScreenColorAt(pt As Point) As Color
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                g.CopyFromScreen(pt, Point.Empty, New Size(1, 1))
                Return bmp.GetPixel(0, 0)
            End Using
        End Function

    End Class

End Namespace
