' Stands in for the outside RichTextBoxPrintCtrl control (a RichTextBox that prints its text through the Windows EM_FORMATRANGE message, which Mono lacks).
Namespace Global.RichTextBoxPrintCtrl
    Public Class RichTextBoxPrintCtrl
        Inherits System.Windows.Forms.RichTextBox

        ''' <summary>
        ''' Draws whole lines of Text from charFrom (before charTo) inside the page margins in the
        ''' control's Font, at least one line a page, and returns the index of the first character
        ''' not printed.
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Integer
            Dim strText As String = Text
            Dim sngY As Single = e.MarginBounds.Top
            Dim sngHeight As Single = Font.GetHeight(e.Graphics)
            Dim nEnd As Integer
            If charTo > strText.Length Then charTo = strText.Length
            Do While charFrom < charTo And (sngY = e.MarginBounds.Top Or sngY + sngHeight <= e.MarginBounds.Bottom)
                nEnd = strText.IndexOf(vbLf, charFrom, charTo - charFrom)
                If nEnd < 0 Then nEnd = charTo
                e.Graphics.DrawString(strText.Substring(charFrom, nEnd - charFrom).TrimEnd(vbCr), Font, System.Drawing.Brushes.Black, e.MarginBounds.Left, sngY)
                charFrom = nEnd + 1
                sngY = sngY + sngHeight
            Loop
            If charFrom > charTo Then charFrom = charTo
            Return charFrom
        End Function
    End Class
End Namespace
