' Stand-in for the RichTextBoxPrintCtrl control library, which is not available here: a RichTextBox
' that prints its own text page by page. It holds only the member that Quick Notes calls.
Imports System.Drawing.Printing

Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom up to charTo inside e.MarginBounds, line by line, as many lines
        ''' as fit on the page, and returns the index of the first character not printed (charTo when
        ''' all of it fitted).
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            ' Mono's printer graphics (known by a resolution above the screen's) count in points, not
            ' in hundredths of an inch as the margins and its preview do, and keep one transform for
            ' every page: set the scale to points for each page.
            If e.Graphics.DpiX > 96 Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
            Dim lineHeight As Single = Font.GetHeight(e.Graphics)
            Dim top As Single = e.MarginBounds.Top
            Dim index As Integer = charFrom
            Using oneLine As New StringFormat(StringFormatFlags.LineLimit), brush As New SolidBrush(ForeColor)
                Do While index < charTo AndAlso top + lineHeight <= e.MarginBounds.Bottom
                    ' The rest of the paragraph, measured in a box with room for one line, tells how
                    ' much of it the line takes, its line break included.
                    Dim paragraphEnd As Integer = Text.IndexOf(vbLf, index, charTo - index)
                    Dim rest As String = Text.Substring(index, If(paragraphEnd < 0, charTo, paragraphEnd + 1) - index)
                    Dim fitted, lines As Integer
                    e.Graphics.MeasureString(rest, Font, New SizeF(e.MarginBounds.Width, lineHeight * 1.5F), oneLine, fitted, lines)
                    fitted = Math.Max(fitted, 1)
                    e.Graphics.DrawString(rest.Substring(0, fitted).TrimEnd(), Font, brush, e.MarginBounds.Left, top)
                    index += fitted
                    top += lineHeight
                Loop
            End Using
            Return index
        End Function
    End Class
End Namespace
