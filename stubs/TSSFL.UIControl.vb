' Stand-in for the maker's TSSFL.UIControl library, which can't be had here: a menu renderer that
' paints the item under the pointer in the colour it is given.
Namespace TSSFL.UIControl

    Public Class CMSMouseOverColorRenderer
        Inherits ToolStripProfessionalRenderer

        Private ReadOnly _color As Color

        Public Sub New(mouseOverColor As Color)
            _color = mouseOverColor
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            If e.Item.Selected AndAlso e.Item.Enabled Then
                Using b As New SolidBrush(_color)
                    e.Graphics.FillRectangle(b, New Rectangle(Point.Empty, e.Item.Size))
                End Using
            Else
                MyBase.OnRenderMenuItemBackground(e)
            End If
        End Sub

    End Class

End Namespace
