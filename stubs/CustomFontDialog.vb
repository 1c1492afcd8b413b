' Stand-in for the CustomFontDialog library, written for this project from the program's own callers.
' It is not the real library: the choosing is done by System.Windows.Forms.FontDialog.

Namespace CustomFontDialog

    ''' <summary>A font chooser that starts at Font and, on OK, leaves the chosen font in Font.</summary>
    Public Class FontDialog

        Private Const MaxRecent As Integer = 10
        Private ReadOnly recentFamilies As New List(Of FontFamily)

        Public Property Font As Font

        Public Function ShowDialog() As DialogResult
            Using dlg As New System.Windows.Forms.FontDialog()
                If Font IsNot Nothing Then dlg.Font = Font
                If dlg.ShowDialog() <> DialogResult.OK Then Return DialogResult.Cancel
                Font = dlg.Font
                Return DialogResult.OK
            End Using
        End Function

        ''' <summary>Puts the family at the front of this dialog's recently used list.</summary>
        Public Sub AddFontToRecentList(family As FontFamily)
            If family Is Nothing Then Return
            recentFamilies.RemoveAll(Function(f) String.Equals(f.Name, family.Name, StringComparison.OrdinalIgnoreCase))
            recentFamilies.Insert(0, family)
            If recentFamilies.Count > MaxRecent Then recentFamilies.RemoveRange(MaxRecent, recentFamilies.Count - MaxRecent)
        End Sub

    End Class

End Namespace
