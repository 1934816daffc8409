' Stand-in for ComponentOne's C1EditorToolStripStyle, which can't be had here: a plain ToolStrip that holds
' the C1Editor it serves, with no buttons.
Imports System.Windows.Forms

Namespace ToolStrips
    Public Class C1EditorToolStripStyle
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Editor As C1Editor
    End Class
End Namespace
