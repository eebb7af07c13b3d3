Imports System.Drawing.Printing

''' <summary>
''' A RichTextBox that prints its own text, one page at a time.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws the text from charFrom that fits into the page's margins and returns the index of
    ''' the first character not printed.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        ' Measured and drawn in points (the margins are in hundredths of an inch): in the
        ' printer's default unit, Mono measures more lines than it draws, and lines were lost.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim m As Rectangle = e.MarginBounds
        Dim area As New RectangleF(m.X * 0.72F, m.Y * 0.72F, m.Width * 0.72F, m.Height * 0.72F)
        Dim text As String = Me.Text.Substring(charFrom, charTo - charFrom)
        Dim charactersFitted, linesFilled As Integer
        e.Graphics.MeasureString(text, Me.Font, area.Size, StringFormat.GenericTypographic, charactersFitted, linesFilled)
        e.Graphics.DrawString(text.Substring(0, charactersFitted), Me.Font, Brushes.Black, area, StringFormat.GenericTypographic)
        Return charFrom + charactersFitted
    End Function
End Class
