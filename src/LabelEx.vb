''' <summary>
''' The caption label of the main window (LabelEx1 to LabelEx3). It is a plain Label: callers set
''' only its Text and ForeColor, as LogoStyle does for "Logo Creator Mode: ON" and "OFF".
''' </summary>
Public Class LabelEx
    Inherits Label

End Class
