' Stand-in for the RichTextBoxPrintCtrl control library, which is not available here: a RichTextBox
' that prints its own text page by page. It holds only the member that Quick Notes calls.
Imports System.Drawing.Printing

Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom up to charTo inside e.MarginBounds, line by line (each line at
        ''' its place: Mono loses text drawn into a layout rectangle), as many lines as fit on the
        ''' page, and returns the index of the first character not printed (charTo when all fitted).
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            ' Mono's printer graphics (the only ones with no visible clip) draw a hundredth of an inch,
            ' their unit, as a point, and keep one transform for every page: set the scale to points.
            If e.Graphics.VisibleClipBounds.IsEmpty Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
            Dim margins As RectangleF = e.MarginBounds
            Dim lineHeight As Single = Font.GetHeight(e.Graphics)
            Dim top As Single = margins.Top
            Dim index As Integer = charFrom
            Using oneLine As New StringFormat(StringFormatFlags.LineLimit), brush As New SolidBrush(ForeColor)
                Do While index < charTo AndAlso top + lineHeight <= margins.Bottom
                    ' The rest of the paragraph, measured in a box with room for one line, tells how
                    ' much of it the line takes, its line break included.
                    Dim paragraphEnd As Integer = Text.IndexOf(vbLf, index, charTo - index)
                    Dim rest As String = Text.Substring(index, If(paragraphEnd < 0, charTo, paragraphEnd + 1) - index)
                    Dim fitted, lines As Integer
                    e.Graphics.MeasureString(rest, Font, New SizeF(margins.Width, lineHeight * 1.5F), oneLine, fitted, lines)
                    fitted = Math.Max(fitted, 1)
                    e.Graphics.DrawString(rest.Substring(0, fitted).TrimEnd(), Font, brush, margins.Left, top)
                    index += fitted
                    top += lineHeight
                Loop
            End Using
            Return index
        End Function
    End Class
End Namespace
