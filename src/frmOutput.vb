''' <summary>
''' The report view: the last report's text, saved to a text file or printed page after page.
''' </summary>
Friend Class frmOutput
	Inherits System.Windows.Forms.Form
	' The first character the next page prints.
	Dim nCharFrom As Integer

	Private Sub frmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The footer (txtKey) goes in only when Print Footer is set.
		If mPrintLegend Then
			rtbDoc.Text = txtHeading & txtBlock & txtKey
		Else
			rtbDoc.Text = txtHeading & txtBlock
		End If
	End Sub

	Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
		If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			System.IO.File.WriteAllText(SaveFileDialog1.FileName, rtbDoc.Text)
		End If
	End Sub

	Private Sub btnPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrint.Click
		PrintDocument1.DefaultPageSettings.Landscape = False
		PrintDocument1.Print()
	End Sub

	Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
		nCharFrom = 0
	End Sub

	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		nCharFrom = rtbDoc.Print(nCharFrom, rtbDoc.TextLength, e)
		e.HasMorePages = nCharFrom < rtbDoc.TextLength
	End Sub
End Class
