Namespace Global.System.Windows.Forms

    ''' <summary>
    ''' SplitContainer, der seinen Text in die Splitterleiste schreibt.
    ''' </summary>
    Public Class CaptionedSplitContainer
        Inherits SplitContainer

        ''' <summary>
        ''' Lage des Textes entlang der Leiste.
        ''' </summary>
        Public Property TextAlign() As System.Drawing.StringAlignment

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using fmt As New System.Drawing.StringFormat With {.Alignment = TextAlign, .LineAlignment = System.Drawing.StringAlignment.Center}
                Using brush As New System.Drawing.SolidBrush(ForeColor)
                    e.Graphics.DrawString(Text, Font, brush, SplitterRectangle, fmt)
                End Using
            End Using
        End Sub
    End Class
End Namespace
