' Shows the results in one of two layouts: a three-month calendar when Simple is set without
' mGraphics, and otherwise an 18-day bar graph of the codes in GraphArr. Both layouts come from
' DrawGraph. The Paint handler calls it for the screen and the print handler calls it on a page
' scaled to the margins, so screen and paper match. Load uses the same two flags to pick which
' buttons and check boxes show. Save hides the buttons, copies the window's pixels from the screen
' and writes them as a GIF.
Imports System.Drawing.Printing
Public Class frmGraph

    Public Sub New()
        InitializeComponent()
        ' Both handlers end in DrawGraph: Paint passes mShowLegend for the key and PrintPage
        ' passes mPrintLegend.
        AddHandler Me.Paint, AddressOf frmGraph_Paint
        AddHandler PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
    End Sub

    Private Sub frmGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent()
        ' With Simple and mGraphics both set, the graph layout is drawn, so the Aspects box is
        ' offered only for the calendar, and there the Save button moves to x 665.
        If Simple Then
            If mGraphics = False Then
                btnSave.Left = 665
                chkAspects.Visible = True
            Else
                chkAspects.Visible = False
            End If
            chkGraph.Visible = False
        Else
            chkAspects.Visible = False
            chkGraph.Visible = True
            chkGraph.Left = btnExplain.Left + 55
            btnSave.Visible = False
        End If
        ' The calendar needs a 712 x 722 client area for its two rows of months; the graph keeps
        ' the designer size.
        If Simple And Not mGraphics Then Me.ClientSize = New Size(712, 722)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()

    End Sub
    Private Sub btnExplain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExplain.Click

        Dim f As New frmInfluences

        f.Show()

    End Sub
    ''' <summary>
    ''' Maps a three-letter month name to the following one, and an unknown name returns three
    ''' spaces. Going past Dec also sets the shared strNextYear to the year in frmLuckyDays plus
    ''' one, so "Dec" gives "Jan" and the next year.
    ''' </summary>
    Private Function NextMonth(ByVal strMonth As String) As String

        Dim strRetMonth As String = "   "

        Select Case strMonth

            Case Is = "Jan" : strRetMonth = "Feb"

            Case Is = "Feb" : strRetMonth = "Mar"

            Case Is = "Mar" : strRetMonth = "Apr"

            Case Is = "Apr" : strRetMonth = "May"

            Case Is = "May" : strRetMonth = "Jun"

            Case Is = "Jun" : strRetMonth = "Jul"

            Case Is = "Jul" : strRetMonth = "Aug"

            Case Is = "Aug" : strRetMonth = "Sep"

            Case Is = "Sep" : strRetMonth = "Oct"

            Case Is = "Oct" : strRetMonth = "Nov"

            Case Is = "Nov" : strRetMonth = "Dec"

            Case Is = "Dec" : strRetMonth = "Jan" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

        End Select

        Return strRetMonth

    End Function
    ''' <summary>
    ''' Works like NextMonth but two months ahead, so both "Nov" and "Dec" cross into the next year
    ''' and set strNextYear.
    ''' </summary>
    Private Function NextNextMonth(ByVal strMonth As String) As String

        Dim strRetMonth As String = "   "

        Select Case strMonth

            Case Is = "Jan" : strRetMonth = "Mar"

            Case Is = "Feb" : strRetMonth = "Apr"

            Case Is = "Mar" : strRetMonth = "May"

            Case Is = "Apr" : strRetMonth = "Jun"

            Case Is = "May" : strRetMonth = "Jul"

            Case Is = "Jun" : strRetMonth = "Aug"

            Case Is = "Jul" : strRetMonth = "Sep"

            Case Is = "Aug" : strRetMonth = "Oct"

            Case Is = "Sep" : strRetMonth = "Nov"

            Case Is = "Oct" : strRetMonth = "Dec"

            Case Is = "Nov" : strRetMonth = "Jan" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

            Case Is = "Dec" : strRetMonth = "Feb" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

        End Select

        Return strRetMonth

    End Function
    Private Sub chkAspects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAspects.CheckedChanged


        ' Repaints so that DrawGraph adds or drops the transit codes in the blue calendar cells.
        Me.Refresh()

    End Sub
    Private Sub chkGraph_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles chkGraph.CheckedChanged
        ' Unticking clears the shared mGraphics flag before closing, so Load and DrawGraph no
        ' longer pick the graph layout from it.
        If chkGraph.Checked = False Then
            mGraphics = False
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The buttons are hidden so the screen copy below leaves them out. Load hides Save outside
        ' Simple mode, and Simple mode is the only mode in which a bitmap is captured.
        btnPrint.Visible = False
        btnSave.Visible = False
        btnExplain.Visible = False
        If Simple Or mGraphics = False Then
            chkAspects.Visible = False
            chkGraph.Visible = False
        End If
        Dim bmGraph As Bitmap
        '================== Calculate the Bounds of the screen area
        If Simple Then
            If mGraphics = True Then
                ' Only the bitmap's size is copied (a block past the screen's edge fails under X11): the
                ' capture starts 50,30 pixels inside the form's corner and keeps 978x528 pixels.
                bmGraph = New Bitmap(978, 528, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Dim grGraph As Graphics = Graphics.FromImage(bmGraph)
                grGraph.CopyFromScreen(Me.Location.X + 50, Me.Location.Y + 30, 0, 0, _
                                       bmGraph.Size, CopyPixelOperation.SourceCopy)
                grGraph.Dispose()
            Else
                bmGraph = New Bitmap(630, 692, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Dim grGraph As Graphics = Graphics.FromImage(bmGraph)
                grGraph.CopyFromScreen(Me.Location.X + 45, Me.Location.Y + 30, 0, 0, _
                                       bmGraph.Size, CopyPixelOperation.SourceCopy)
                grGraph.Dispose()
            End If
        End If

        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        saveFileDialog1.Filter = "gif files (*.gif)|*.gif"
        saveFileDialog1.FilterIndex = 1

        saveFileDialog1.RestoreDirectory = True
        ' Only an OK result writes the file, in GIF format whatever extension was typed; a cancel
        ' writes nothing.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                bmGraph.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Gif)
        End If

        ' Saved or cancelled, the window's controls are shown again as Load left them.
        btnPrint.Visible = True
        btnSave.Visible = True
        btnExplain.Visible = True
        If Simple And mGraphics = False Then
            chkAspects.Visible = True
            chkGraph.Visible = False
        End If
    End Sub

    Private Sub frmGraph_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        DrawGraph(e.Graphics, mShowLegend)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' The form's picture, 1019 x 510 for the graph or 712 x 692 for the calendar, is scaled
        ' to fit the margins.
        Dim w As Single = 1019, h As Single = 510
        If Simple And Not mGraphics Then w = 712 : h = 692
        ' The smaller of the two ratios keeps the aspect ratio. For the graph, a 900 x 650 margin
        ' gives 900/1019 ≈ 0.88 against 650/510 ≈ 1.27, so 0.88 is used and the width fills the
        ' margin.
        Dim s As Single = Math.Min(e.MarginBounds.Width / w, e.MarginBounds.Height / h)
        ' The translate is set before the scale, so the margin offset is not scaled and the
        ' drawing starts exactly at the margin's corner.
        e.Graphics.TranslateTransform(e.MarginBounds.X, e.MarginBounds.Y)
        e.Graphics.ScaleTransform(s, s)
        DrawGraph(e.Graphics, mPrintLegend)
    End Sub

    ''' <summary>
    ''' The calendar (Simple without mGraphics) puts the three months from the start month two at
    ''' the top and the third at the bottom right, with 43 x 47 day cells and the key bottom left.
    ''' The graph puts day c (1 to 18) at x = 50 + (c - 1) * 53 and GraphArr row r at
    ''' y = 24 + r * 7, with the key over the unused rows 61 to 68.
    ''' </summary>
    Private Sub DrawGraph(ByVal g As Graphics, ByVal ShowKey As Boolean)
        Dim f As New Font("Arial", 6.5!), fb As New Font("Arial", 8, FontStyle.Bold)
        Dim sf As New StringFormat(StringFormatFlags.NoClip)
        Dim s As String, r, c, n As Integer
        sf.Alignment = StringAlignment.Center : sf.LineAlignment = StringAlignment.Center
        If Simple And Not mGraphics Then
            g.DrawString(txtGraphHeading, fb, Brushes.Black, New RectangleF(45, 30, 615, 18))
            ' The start date comes from the month, year and day boxes on frmLuckyDays, and that
            ' day is day 1 (c = 1) of SimpleArr and GraphArr.
            Dim mi As Integer = frmLuckyDays.cboMonth.SelectedIndex + 1, yr As Integer = CInt(frmLuckyDays.cboYear.Text)
            Dim dStart As Date = DateSerial(yr, mi, CInt(frmLuckyDays.cboDay.Text))
            Dim mon() As String = {frmLuckyDays.cboMonth.Text, NextMonth(frmLuckyDays.cboMonth.Text), NextNextMonth(frmLuckyDays.cboMonth.Text)}
            For k As Integer = 0 To 2
                ' Months 0 and 1 sit side by side at x 45 and x 359 on the top row, and month 2
                ' sits at x 359, y 370, leaving the bottom left free for the key.
                Dim x0 As Integer = IIf(k = 0, 45, 359), y0 As Integer = IIf(k = 2, 370, 50)
                ' DateSerial rolls a month past 12 into the next year: month 12 with k = 1 gives
                ' January of yr + 1. That is why the heading prints d1.Year rather than yr.
                Dim d1 As Date = DateSerial(yr, mi + k, 1)
                g.DrawString(mon(k) & " " & d1.Year, fb, Brushes.Black, x0, y0 + 2)
                For n = 0 To 6
                    g.DrawString(Split("Sun Mon Tue Wed Thu Fri Sat")(n), f, Brushes.Black, x0 + n * 43 + 2, y0 + 19)
                Next
                For d As Integer = 1 To Date.DaysInMonth(d1.Year, d1.Month)
                    ' Weekday counts Sunday as 1, so n is the cell index counted from the top-left
                    ' Sunday. In a month starting on Tuesday (3), day 1 lands at n = 2 (column 2,
                    ' row 0) and day 6 at n = 7 (column 0, row 1).
                    n = Weekday(d1) + d - 2
                    Dim x As Integer = x0 + (n Mod 7) * 43, y As Integer = y0 + 34 + (n \ 7) * 47
                    ' Gives the day's offset from the start date plus one: the start date is 1,
                    ' earlier days are 0 or less, and both those and days past MaxDays are drawn
                    ' plain.
                    c = (d1.AddDays(d - 1) - dStart).Days + 1
                    s = CStr(d)
                    g.DrawRectangle(Pens.Gray, x, y, 43, 47)
                    If c >= 1 And c <= MaxDays AndAlso SimpleArr(c) & "" <> "" Then
                        ' A lucky or possible day is a blue block, with its good transits when
                        ' Aspects is ticked.
                        g.FillRectangle(Brushes.RoyalBlue, x + 1, y + 1, 42, 46)
                        If chkAspects.Checked Then
                            For r = 0 To 26
                                ' Only rows 0 to 26, the rows the graph draws green, are added,
                                ' each code after a space.
                                If GraphArr(r, c) & "" <> "....." And GraphArr(r, c) & "" <> "" Then s = s & " " & GraphArr(r, c)
                            Next
                        End If
                        g.DrawString(s, f, Brushes.White, New RectangleF(x + 1, y + 1, 42, 46))
                    Else
                        g.DrawString(s, f, Brushes.Black, x + 2, y + 2)
                    End If
                Next
            Next
            If ShowKey Then g.DrawString(txtKey.Trim(), f, Brushes.Black, New RectangleF(45, 374, 301, 130))
        Else
            g.DrawString(txtGraphHeading, fb, Brushes.Black, New RectangleF(50, 4, 960, 18))
            ' Row 27 is a gray divider band 954 pixels wide at y 213. Rows above it fill pale
            ' green, rows 28 to 57 fill pink, and rows from 58 get blue text with no fill.
            g.FillRectangle(Brushes.LightGray, 50, 24 + 27 * 7, 18 * 53, 7)
            For r = 0 To MaxRows
                c = 1
                Do While c <= 18
                    s = GraphArr(r, c) & ""
                    n = c
                    ' A transit's run of equal codes along its row is one bar with its code once.
                    If r < 58 And r <> 27 Then
                        Do While n < 18 AndAlso GraphArr(r, n + 1) & "" = s
                            n += 1
                        Loop
                    End If
                    If s <> "....." And s <> "" Then
                        ' The bar is one pixel narrower than its columns so that neighbouring bars
                        ' stay apart.
                        Dim rc As New RectangleF(50 + (c - 1) * 53, 24 + r * 7, (n - c + 1) * 53 - 1, 6)
                        If r < 27 Then g.FillRectangle(Brushes.PaleGreen, rc)
                        If r > 27 And r < 58 Then g.FillRectangle(Brushes.LightPink, rc)
                        ' Moves the centred text one pixel down inside its 6-pixel bar.
                        rc.Offset(0, 1)
                        g.DrawString(s, f, IIf(r < 58, Brushes.Black, Brushes.Blue), rc, sf)
                    End If
                    c = n + 1
                Loop
            Next
            ' Joining the lines that start with a space packs the key into the 960 x 56 area at y
            ' 451, over the unused rows 61 to 68.
            If ShowKey Then g.DrawString(txtKey.Trim().Replace(vbCrLf & " ", " "), f, Brushes.Black, New RectangleF(50, 24 + 61 * 7, 960, 56))
        End If
    End Sub

End Class
