' Replacement for the rtbPrint RichTextBoxPrintCtrl editor control, whose usual form prints through
' a Windows DLL. Written from Form1's PrintPage handler: Print draws the text from charFrom inside
' the page's margins in the control's font, as many whole lines as fit, and returns where the next
' page starts.
Imports System.Drawing.Printing

Namespace rtbPrint.RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim pageText As String = Text.Substring(charFrom, charTo - charFrom)
            Dim charsFitted, linesFilled As Integer
            Using format As New StringFormat(StringFormatFlags.LineLimit), brush As New SolidBrush(ForeColor)
                e.Graphics.MeasureString(pageText, Font, e.MarginBounds.Size, format, charsFitted, linesFilled)
                e.Graphics.DrawString(pageText.Substring(0, charsFitted), Font, brush, e.MarginBounds, format)
            End Using
            Return charFrom + charsFitted
        End Function
    End Class

End Namespace
