' Stand-in for the RichTextBoxPrintCtrl control library, which is not available here: a RichTextBox
' that prints its own text page by page. It holds only the member that Quick Notes calls.
Imports System.Drawing.Printing

Namespace RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        ''' <summary>
        ''' Draws the text from charFrom up to charTo inside e.MarginBounds, as many whole lines as fit
        ''' on the page, and returns the index of the first character not printed (charTo when all of
        ''' it fitted).
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim part As String = Text.Substring(charFrom, charTo - charFrom)
            Dim area As New RectangleF(e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)
            Dim fitted, lines As Integer
            Using format As New StringFormat(StringFormatFlags.LineLimit), brush As New SolidBrush(ForeColor)
                e.Graphics.MeasureString(part, Font, area.Size, format, fitted, lines)
                e.Graphics.DrawString(part.Substring(0, fitted), Font, brush, area, format)
            End Using
            Return charFrom + fitted
        End Function
    End Class
End Namespace
