Imports System.Drawing.Drawing2D

''' <summary>
''' Where the text run sits along the path. Only Center is used: the run is centred on the
''' path's length.
''' </summary>
Public Enum PathAlign
    Center
End Enum

''' <summary>
''' Where the text sits across the path. Only CenterPath is used: the glyphs' vertical middle
''' lies on the path.
''' </summary>
Public Enum TextPosition
    CenterPath
End Enum

''' <summary>
''' Draws TextTOP along the path in PathDataTOP, one character at a time, each turned to the
''' path's direction where it sits. The outlines are drawn the way DrawCurvedTextTop draws them.
''' </summary>
Public Class TextOnPath
    Public Property PathDataTOP As PathData
    Public Property FontTOP As Font
    Public Property FillColorTOP As Color
    Public Property ColorTOP1 As Color
    Public Property ColorTOP2 As Color
    Public Property TextTOP As String
    Public Property ShowPath As Boolean = True
    Public Property PathAlignTOP As PathAlign = PathAlign.Center
    Public Property LetterSpacePercentage As Integer = 100
    Public Property TextPathPosition As TextPosition = TextPosition.CenterPath

    Private ReadOnly outlineWidth1 As Single
    Private ReadOnly outlineWidth2 As Single

    ''' <summary>
    ''' The pen widths of the first and second outline, as in FontOutlineSize1 and
    ''' FontOutlineSize2 (or FontOutlineSize1_2 and FontOutlineSize2_2 for the second text).
    ''' </summary>
    Public Sub New(outlineWidth1 As Single, outlineWidth2 As Single)
        Me.outlineWidth1 = outlineWidth1
        Me.outlineWidth2 = outlineWidth2
    End Sub

    ''' <summary>
    ''' Returns a transparent bitmap holding the path's bounds plus the font's height and the
    ''' outline on every side (and any glyph that runs past the path's ends), with the text drawn
    ''' on it. Callers crop it with TrimBitmap.
    ''' </summary>
    Public Function TextOnPathBitmap() As Bitmap
        ' Flatten the path into a polyline. Repeated points are dropped, because a zero-length
        ' segment has no direction.
        Dim pts As New List(Of PointF)
        If PathDataTOP IsNot Nothing AndAlso PathDataTOP.Points IsNot Nothing AndAlso PathDataTOP.Points.Length > 0 Then
            Using flat As New GraphicsPath(PathDataTOP.Points, PathDataTOP.Types)
                flat.Flatten()
                For Each p As PointF In flat.PathPoints
                    If pts.Count = 0 OrElse p <> pts(pts.Count - 1) Then pts.Add(p)
                Next
            End Using
        End If
        If pts.Count = 0 Then pts.Add(PointF.Empty)
        If pts.Count = 1 Then pts.Add(New PointF(pts(0).X + 1, pts(0).Y))

        ' dist(i) is the length along the polyline from its start to point i.
        Dim dist(pts.Count - 1) As Single
        For i As Integer = 1 To pts.Count - 1
            Dim dx As Single = pts(i).X - pts(i - 1).X
            Dim dy As Single = pts(i).Y - pts(i - 1).Y
            dist(i) = dist(i - 1) + CSng(Math.Sqrt(dx * dx + dy * dy))
        Next

        Dim text As String = If(TextTOP, "")
        Dim family As FontFamily = FontTOP.FontFamily
        Dim style As FontStyle = FontTOP.Style
        ' The glyphs are built with the font's size as their em size in pixels (as in
        ' DrawCurvedTextTop), so the advances are measured with a pixel font of that size.
        Dim emSize As Single = FontTOP.Size
        Dim format As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
        ' Without this flag a space measures 0 wide.
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        Dim widths(text.Length - 1) As Single
        Using measureFont As New Font(family, emSize, style, GraphicsUnit.Pixel), measureBitmap As New Bitmap(1, 1), measure As Graphics = Graphics.FromImage(measureBitmap)
            For i As Integer = 0 To text.Length - 1
                widths(i) = measure.MeasureString(text(i).ToString(), measureFont, PointF.Empty, format).Width
            Next
        End Using

        ' Each character's centre lies half its own advance plus half the next one's after the
        ' last centre, times the percentage: 100 is the font's own spacing, 200 doubles the gaps.
        Dim centres(text.Length - 1) As Single
        For i As Integer = 1 To text.Length - 1
            centres(i) = centres(i - 1) + (widths(i - 1) + widths(i)) / 2 * LetterSpacePercentage / 100
        Next
        ' PathAlign.Center: the middle of the run, from the first glyph's left edge to the last
        ' glyph's right edge, goes to the middle of the path.
        Dim shift As Single = 0
        If text.Length > 0 Then
            shift = dist(pts.Count - 1) / 2 - (centres(text.Length - 1) + widths(text.Length - 1) / 2 - widths(0) / 2) / 2
        End If
        ' TextPosition.CenterPath: AddString puts the top of the font's cell (ascent plus descent)
        ' at y=0, so half the cell height is the glyphs' vertical middle. All glyphs share it, so
        ' they keep a common baseline.
        Dim cellMiddle As Single = emSize * (family.GetCellAscent(style) + family.GetCellDescent(style)) / family.GetEmHeight(style) / 2

        ' The bitmap holds the path plus the font's height and the outline on every side.
        Dim outline As Single = Math.Max(0, Math.Max(outlineWidth1, outlineWidth2))
        Dim bounds As RectangleF
        Using line As New GraphicsPath()
            line.AddLines(pts.ToArray())
            bounds = line.GetBounds()
        End Using
        bounds.Inflate(FontTOP.Height + outline, FontTOP.Height + outline)

        Dim glyphs As New List(Of GraphicsPath)
        Dim s As Integer = 0
        For i As Integer = 0 To text.Length - 1
            Dim d As Single = centres(i) + shift
            ' Find the segment holding d. Centres only grow, so the search goes on from the last
            ' segment. Before the start or past the end, the first or last segment is extended.
            While s < pts.Count - 2 AndAlso dist(s + 1) < d
                s += 1
            End While
            Dim dx As Single = pts(s + 1).X - pts(s).X
            Dim dy As Single = pts(s + 1).Y - pts(s).Y
            Dim t As Single = (d - dist(s)) / (dist(s + 1) - dist(s))

            Dim glyph As New GraphicsPath()
            glyph.AddString(text(i).ToString(), family, CInt(style), emSize, PointF.Empty, StringFormat.GenericTypographic)
            Using matrix As New Matrix()
                ' Matrix calls prepend, so they act on the glyph in reverse order: centre it on
                ' the origin, turn it to the segment's direction, then move it onto the path.
                matrix.Translate(pts(s).X + t * dx, pts(s).Y + t * dy)
                matrix.Rotate(CSng(Math.Atan2(dy, dx) * 180 / Math.PI))
                matrix.Translate(-widths(i) / 2, -cellMiddle)
                glyph.Transform(matrix)
            End Using
            ' A space has no outline; its empty bounds would otherwise pull in the point (0, 0).
            If glyph.PointCount > 0 Then
                Dim glyphBounds As RectangleF = glyph.GetBounds()
                glyphBounds.Inflate(outline + 1, outline + 1)
                bounds = RectangleF.Union(bounds, glyphBounds)
            End If
            glyphs.Add(glyph)
        Next

        Dim result As New Bitmap(CInt(Math.Ceiling(bounds.Width)), CInt(Math.Ceiling(bounds.Height)))
        Using g As Graphics = Graphics.FromImage(result)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TranslateTransform(-bounds.X, -bounds.Y)
            If ShowPath Then
                Using pathPen As New Pen(FillColorTOP, 1)
                    g.DrawLines(pathPen, pts.ToArray())
                End Using
            End If
            ' Round joins keep wide outlines from spiking at sharp corners.
            Using pen2 As New Pen(ColorTOP2, Math.Max(outlineWidth2, 1)) With {.LineJoin = LineJoin.Round},
                  pen1 As New Pen(ColorTOP1, Math.Max(outlineWidth1, 1)) With {.LineJoin = LineJoin.Round},
                  fill As New SolidBrush(FillColorTOP)
                For Each glyph As GraphicsPath In glyphs
                    ' As in DrawCurvedTextTop: the wider second outline first, then the first
                    ' outline, then the fill over their inner halves.
                    If outlineWidth2 > outlineWidth1 Then g.DrawPath(pen2, glyph)
                    If outlineWidth1 > 0 Then g.DrawPath(pen1, glyph)
                    g.FillPath(fill, glyph)
                    glyph.Dispose()
                Next
            End Using
        End Using
        format.Dispose()
        Return result
    End Function
End Class
