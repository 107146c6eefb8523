' Stand-in for the maker's shared class library TALNOREL_ClassLibrary: the base colour and its tints.
Namespace TALNOREL_ClassLibrary

    ''' <summary>
    ''' The base colour and three tints of it, each lighter than the one before.
    ''' </summary>
    Public Class BaseColorComp
        Public ReadOnly Property BaseColorPro As Color
        Public ReadOnly Property BaseMiddleColorPro As Color
        Public ReadOnly Property BaseMiddleColor2Pro As Color
        Public ReadOnly Property BaseLightColorPro As Color

        Public Sub New(baseColor As Color, mode As String)
            BaseColorPro = Color.FromArgb(baseColor.R, baseColor.G, baseColor.B)
            BaseMiddleColorPro = Tint(baseColor, 0.4)
            BaseMiddleColor2Pro = Tint(baseColor, 0.65)
            BaseLightColorPro = Tint(baseColor, 0.85)
        End Sub

        ' Moves each channel the given share of the way towards white.
        Private Shared Function Tint(c As Color, share As Double) As Color
            Return Color.FromArgb(CInt(c.R + (255 - c.R) * share), CInt(c.G + (255 - c.G) * share), CInt(c.B + (255 - c.B) * share))
        End Function
    End Class

    ''' <summary>
    ''' Shows a colour dialog that starts at the given colour.
    ''' </summary>
    Public Class ColorDialogClass
        Public ReadOnly Property ResultPro As DialogResult
        Public ReadOnly Property newColorPro As Color

        Public Sub New(startColor As Color)
            Using dlg As New ColorDialog
                dlg.Color = startColor
                dlg.FullOpen = True
                ResultPro = dlg.ShowDialog()
                newColorPro = dlg.Color
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Paints a control's client area with a vertical gradient through the colours.
    ''' </summary>
    Public Class Gradation
        Public Sub ControlGradation(ctl As Control, g As Graphics, color1 As Color, color2 As Color, color3 As Color, count As Integer)
            Dim rect As Rectangle = ctl.ClientRectangle
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Exit Sub
            Dim colors() As Color = {color1, color2, color3}
            ReDim Preserve colors(Math.Max(2, Math.Min(count, 3)) - 1)
            Using brush As New Drawing2D.LinearGradientBrush(rect, color1, colors(colors.Length - 1), Drawing2D.LinearGradientMode.Vertical)
                Dim blend As New Drawing2D.ColorBlend(colors.Length)
                blend.Colors = colors
                For i As Integer = 0 To colors.Length - 1
                    blend.Positions(i) = CSng(i / (colors.Length - 1))
                Next
                brush.InterpolationColors = blend
                g.FillRectangle(brush, rect)
            End Using
        End Sub
    End Class

End Namespace
