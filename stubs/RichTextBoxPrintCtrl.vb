' Replacement for the rtbPrint RichTextBoxPrintCtrl editor control, whose usual form prints through
' a Windows DLL. Written from Form1's PrintPage handler: Print draws the text from charFrom inside
' the page's margins in the control's font, as many whole lines as fit, and returns where the next
' page starts. SaveFile mends what Mono's RTF writer gets wrong (see there).
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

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

        ''' <summary>
        ''' Mono's RTF writer writes each non-ASCII character as \' and its code in hex, which no
        ''' reader takes back above U+00FF, writes no paragraph alignment, and ends with an extra
        ''' empty paragraph. Rich text is written from Mono's RTF with each such character as \uN?
        ''' (each \' stands for the next non-ASCII character of Text), each paragraph's alignment
        ''' after its \pard or \par, and without the last \par.
        ''' </summary>
        Public Overloads Sub SaveFile(ByVal path As String, ByVal fileType As RichTextBoxStreamType)
            If fileType <> RichTextBoxStreamType.RichText Then
                MyBase.SaveFile(path, fileType)
                Return
            End If
            Dim rtf As String = Me.Rtf
            Dim plain As String = Text
            Dim wide = plain.Where(Function(c) AscW(c) > 127).GetEnumerator()
            Dim starts As New List(Of Integer) From {0}
            For i As Integer = 0 To plain.Length - 1
                If plain(i) = vbLf Then starts.Add(i + 1)
            Next
            Dim kept = {SelectionStart, SelectionLength}
            Dim aligns As New List(Of String)
            For Each start As Integer In starts
                [Select](start, 0)
                aligns.Add({"\ql", "\qr", "\qc"}(SelectionAlignment))
            Next
            [Select](kept(0), kept(1))

            Dim out As New StringBuilder
            Dim paragraph As Integer = 0
            Dim at As Integer = 0
            Do While at < rtf.Length
                If rtf(at) <> "\"c OrElse at + 1 = rtf.Length Then
                    out.Append(rtf(at))
                    at += 1
                ElseIf rtf(at + 1) = "'"c AndAlso wide.MoveNext() Then
                    Dim code As Integer = AscW(wide.Current) And &HFFFF
                    out.Append("\u" & If(code > 32767, code - 65536, code) & "?")
                    at += 2 + Hex(code).Length
                Else
                    Dim letters As Integer = 0
                    Do While at + 1 + letters < rtf.Length AndAlso Char.IsLetter(rtf(at + 1 + letters))
                        letters += 1
                    Loop
                    Dim word As String = rtf.Substring(at + 1, letters)
                    If word = "par" Then paragraph += 1
                    If word <> "par" OrElse paragraph < starts.Count Then out.Append(rtf, at, Math.Max(letters, 1) + 1)
                    If (word = "par" OrElse word = "pard") AndAlso paragraph < starts.Count Then out.Append(aligns(paragraph))
                    at += Math.Max(letters, 1) + 1
                End If
            Loop
            File.WriteAllText(path, out.ToString())
        End Sub
    End Class

End Namespace
