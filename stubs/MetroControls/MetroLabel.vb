'Stand-in for the MetroControls control library, which no registry serves: only the
'labels 8th Note's designer creates, with the members it sets beyond a Label's own.
Imports System.Drawing
Imports System.Windows.Forms

Namespace MetroControls

    Public Class MetroLabel
        Inherits Label

        Public Property ForeColorNormal As Color = Color.Black
        Public Property ForeColorHover As Color = Color.Black
        Public Property UseHoverMode As Boolean

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            If UseHoverMode Then ForeColor = ForeColorHover
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            If UseHoverMode Then ForeColor = ForeColorNormal
            MyBase.OnMouseLeave(e)
        End Sub
    End Class

    Public Class MetroLabelHeader
        Inherits MetroLabel
    End Class
End Namespace
