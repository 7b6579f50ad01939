' Stand-in for the maker's TSSFL.UIControl library, which can't be had here: a menu renderer that
' paints the item under the pointer in the colour it is given.
Namespace TSSFL.UIControl

    Public Class CMSMouseOverColorRenderer
        Inherits ToolStripProfessionalRenderer

        Private ReadOnly _color As Color

        Public Sub New(mouseOverColor As Color)
            _color = mouseOverColor
        End Sub

        ''' <summary>
        ''' The item under the pointer takes the given colour; any other item its own BackColor.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            Using b As New SolidBrush(If(e.Item.Selected AndAlso e.Item.Enabled, _color, e.Item.BackColor))
                e.Graphics.FillRectangle(b, New Rectangle(Point.Empty, e.Item.Size))
            End Using
        End Sub

    End Class

End Namespace
