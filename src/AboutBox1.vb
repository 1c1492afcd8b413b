''' <summary>
''' The About window opened from Help, About. It shows the title, version, copyright, company and
''' description that the build file sets, read through My.Application.Info; OK, Enter or Esc ends
''' the dialog.
''' </summary>
Public Class AboutBox1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private ReadOnly btnOK As New Button

    Public Sub New()
        Dim info = My.Application.Info
        ' An empty Title falls back to the assembly name, so the window is never left unnamed.
        Dim title As String = If(String.IsNullOrEmpty(info.Title), info.AssemblyName, info.Title)

        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(380, 196)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "About " & title

        ' One label a line, top to bottom; the description gets two lines' room so it can wrap.
        AddLine("lblTitle", title, 12, 22, New Font(Me.Font.FontFamily, 12, FontStyle.Bold))
        AddLine("lblVersion", "Version " & info.Version.ToString(), 44, 18, Nothing)
        AddLine("lblCopyright", info.Copyright, 64, 18, Nothing)
        AddLine("lblCompany", info.CompanyName, 84, 18, Nothing)
        AddLine("lblDescription", info.Description, 108, 36, Nothing)

        btnOK.Name = "btnOK"
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.Location = New Point(282, 158)
        btnOK.Size = New Size(86, 28)
        Me.Controls.Add(btnOK)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnOK
    End Sub

    Private Sub AddLine(name As String, text As String, top As Integer, height As Integer, font As Font)
        Dim line As New Label With {.Name = name, .Text = text, .AutoSize = False,
                                    .Location = New Point(12, top), .Size = New Size(356, height)}
        If font IsNot Nothing Then line.Font = font
        Me.Controls.Add(line)
    End Sub

End Class
