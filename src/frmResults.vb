' Shows a report's results text and, for daily reports, lets the user pick a date and read its
' interpretations. The pickers cover a three-month window starting at the month chosen on
' frmLuckyDays. Load lays out the controls according to the report mode and fills the month and
' day lists. Interpret maps the chosen date to a column of the shared GraphArr grid and turns each
' coded cell in that column into a heading such as "Sun trine Moon:". It then collects the
' matching paragraphs from transits.txt into a new frmComment window. The form relies on shared
' state: the mode flags, the date order in MMDD, GraphArr with MaxRows, and strComment, which
' Interpret clears and rebuilds.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports System.IO
Friend Class frmResults
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the form by mProgressionReport: "M" gives a fixed 780-pixel width, any other value
    ''' takes the screen width less 20, and "S" also fixes the height at 720. In the M, P and S
    ''' modes the date pickers and the Interpret button are hidden.
    ''' </summary>
    Private Sub frmResults_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        LoadCombos()
        ' Raises the shared row count to at least 13 and leaves larger values as they are.
        If intReportRows < 13 Then intReportRows = 13
        If mProgressionReport = "M" Then
            ' Changing Me.Width raises Resize, which stretches txtResults across the client area;
            ' the sizes set later in this procedure override that.
            Me.Width = 780
            txtResults.Height = 550
        Else
            Me.Width = Screen.PrimaryScreen.Bounds.Width - 20
            If mProgressionReport = "S" Then Me.Height = 720
        End If
        ' Leaves 330 pixels to the right of the text box. The buttons are placed from the same
        ' form width: Explain 280 from the edge, Print 206, and Cancel 2 pixels after Print.
        txtResults.Width = Me.Width - 330
        If mProgressionReport = "M" Or mProgressionReport = "P" Or mProgressionReport = "S" Then
            btnInterpret.Visible = False
            cboDay.Visible = False
            cboMonth.Visible = False
        End If
        btnExplain.Left = Me.Width - 280
        btnPrint.Left = Me.Width - 206
        btnCancel.Left = btnPrint.Left + btnPrint.Width + 2

        imgHeart.Visible = False
        imgDollar.Visible = False
        lblImage.Text = ""

        ' The annual-return badge appears only for "F" or "L" reports outside the M, P and S
        ' modes. "V" shows the heart, while "J" and "$" show the dollar moved into the heart's
        ' spot. "S" shows only a caption, and any other value leaves the badge hidden and the
        ' caption empty.
        If mFullOrLucky = "F" Or mFullOrLucky = "L" Then
            If mProgressionReport = "M" Or mProgressionReport = "P" Or mProgressionReport = "S" Then
            Else
                If AnnualReturn = "V" Then
                    imgHeart.Visible = True
                    lblImage.Text = "Venus return (love)"
                ElseIf AnnualReturn = "J" Then
                    imgDollar.Left = imgHeart.Left
                    imgDollar.Visible = True
                    lblImage.Text = "Jupiter return (expansion)"
                ElseIf AnnualReturn = "S" Then
                    lblImage.Text = "Saturn return "
                ElseIf AnnualReturn = "$" Then
                    lblImage.Text = "JUcSU"
                    imgDollar.Left = imgHeart.Left
                    imgDollar.Visible = True
                End If
            End If
        End If
        Me.CenterToParent()

    End Sub
    ''' <summary>
    ''' Offers the start month from frmLuckyDays plus the next two, wrapping past December, so index
    ''' 11 gives Nov, Dec, Jan. It then selects the first month and fills the day list for that
    ''' month only. For example, April gives Apr, May, Jun and 30 days.
    ''' </summary>
    Private Sub LoadCombos()

        Dim strFebDays As String
        Dim nPosition As Integer

        cboMonth.Items.Clear()

        ' MMDD puts the month list first for month-day order and the day list first otherwise.
        If MMDD Then
            cboDay.Left = 86
            cboMonth.Left = 26
        Else
            cboDay.Left = 26
            cboMonth.Left = 86
        End If

        ' From here on, runtime errors are skipped. With no month selected on frmLuckyDays,
        ' nPosition is 0, no case matches and the month list stays empty.
        On Error Resume Next
        nPosition = frmLuckyDays.cboMonth.SelectedIndex + 1

        Select Case nPosition
            Case 1
                cboMonth.Items.Add("Jan")
                cboMonth.Items.Add("Feb")
                cboMonth.Items.Add("Mar")
            Case 2
                cboMonth.Items.Add("Feb")
                cboMonth.Items.Add("Mar")
                cboMonth.Items.Add("Apr")
            Case 3
                cboMonth.Items.Add("Mar")
                cboMonth.Items.Add("Apr")
                cboMonth.Items.Add("May")
            Case 4
                cboMonth.Items.Add("Apr")
                cboMonth.Items.Add("May")
                cboMonth.Items.Add("Jun")
            Case 5
                cboMonth.Items.Add("May")
                cboMonth.Items.Add("Jun")
                cboMonth.Items.Add("Jul")
            Case 6
                cboMonth.Items.Add("Jun")
                cboMonth.Items.Add("Jul")
                cboMonth.Items.Add("Aug")
            Case 7
                cboMonth.Items.Add("Jul")
                cboMonth.Items.Add("Aug")
                cboMonth.Items.Add("Sep")
            Case 8
                cboMonth.Items.Add("Aug")
                cboMonth.Items.Add("Sep")
                cboMonth.Items.Add("Oct")
            Case 9
                cboMonth.Items.Add("Sep")
                cboMonth.Items.Add("Oct")
                cboMonth.Items.Add("Nov")
            Case 10
                cboMonth.Items.Add("Oct")
                cboMonth.Items.Add("Nov")
                cboMonth.Items.Add("Dec")
            Case 11
                cboMonth.Items.Add("Nov")
                cboMonth.Items.Add("Dec")
                cboMonth.Items.Add("Jan")
            Case 12
                cboMonth.Items.Add("Dec")
                cboMonth.Items.Add("Jan")
                cboMonth.Items.Add("Feb")
        End Select

        cboMonth.SelectedIndex = 0

        Dim nNumDays As Integer

        If cboMonth.SelectedItem = "Feb" Then
            ' Leap test: the year counts as leap when dividing it by 4 leaves no fraction. Year 8
            ' gives 2 both ways, so Feb gets 29 days; year 10 gives 2.5 against 2, so it gets 28.
            If CDbl(frmLuckyDays.cboYear.Text) / 4 = CInt(frmLuckyDays.cboYear.Text) \ 4 Then
                nNumDays = 29
            Else
                nNumDays = 28
            End If
        Else
            If cboMonth.SelectedItem = "Jan" Or cboMonth.SelectedItem = "Mar" Or cboMonth.SelectedItem = "May" Or cboMonth.SelectedItem = "Jul" Or cboMonth.SelectedItem = "Aug" Or cboMonth.SelectedItem = "Oct" Or cboMonth.SelectedItem = "Dec" Then
                nNumDays = 31
            Else
                nNumDays = 30
            End If
        End If
        LoadDays(nNumDays)

    End Sub
    ''' <summary>
    ''' Fills days 1 to TotDays and preselects today's day of the month. When today is past the end
    ''' of the list, for example the 31st in a 30-day month, the index is out of range and the Catch
    ''' selects day 1.
    ''' </summary>
    Private Sub LoadDays(ByVal TotDays As Integer)

        Dim nDay As Integer
        Dim nMaxDays As Integer

        nMaxDays = TotDays + 1
        nDay = 1

        cboDay.Items.Clear()
        Do While nDay < nMaxDays
            cboDay.Items.Add(nDay)
            nDay = nDay + 1
        Loop
        Try
            cboDay.SelectedIndex = Today.Day - 1
        Catch
            cboDay.SelectedIndex = 0
        End Try

    End Sub
    Private Sub frmResults_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        'sets mini pad size at resizes
        On Error GoTo Err_Handler
        ' Fills the client width and leaves 70 pixels below the text box; any error raised while
        ' resizing is ignored.
        txtResults.Width = Me.ClientRectangle.Width
        txtResults.Height = Me.ClientRectangle.Height - 70
        Exit Sub
Err_Handler:
        Exit Sub
    End Sub
    Private Sub txtResults_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtResults.Enter
        ' Sending focus to Cancel whenever the text box is entered keeps the caret out of the
        ' results text.
        btnCancel.Focus()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Each click opens another independent frmOutput window, and Show returns at once, so this
        ' form stays usable.
        Dim OutDoc As New frmOutput
        OutDoc.Show()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call Me.Close()
    End Sub
    Private Sub btnExplain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExplain.Click

        ' Each click opens a new non-modal frmInfluences window.
        Dim vInfluence As New frmInfluences

        vInfluence.Show()

    End Sub
    Private Sub btnInterpret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInterpret.Click

        Dim strRecord As String
        Dim strFindme As String
        Dim strLongTransit As String = ""
        Dim stmInfile As StreamReader
        Dim nMonthDay As Integer
        Dim nRow As Integer
        Dim strCode As String = ""
        Dim skipSeparator As Boolean = False
        Dim strTransits As String
        ' The file is read from the application's folder; if it is missing, the StreamReader
        ' constructor throws and nothing is shown.
        strTransits = My.Application.Info.DirectoryPath & "\transits.txt"

        stmInfile = New StreamReader(strTransits)

        nRow = 0
        nMonthDay = 0
        strFindme = ""

        ' strComment is shared and is cleared here so each click builds a fresh reading.
        strComment = ""

        ' The list index counts the whole months between the start month and the chosen one, and
        ' the adds are the lengths of those earlier months. Index 2 adds two months: "Sep" adds
        ' July and August for 62, and "Mar" adds January and February for 59 or 60. Index 1 adds
        ' only the previous month, so "Mar" adds 28 or 29. Index 0 adds nothing.
        Select Case cboMonth.SelectedIndex
            Case 2
                Select Case cboMonth.Text
                    Case "Jan"
                        nMonthDay = 61
                    Case "Feb"
                        ' December and January make 62 days, leap year or not.
                        nMonthDay = 62
                    Case "Mar"
                        ' The year counts as leap when "2-29-" followed by the year from
                        ' frmLuckyDays parses as a date.
                        If IsDate("2-29-" & frmLuckyDays.cboYear.Text) Then
                            nMonthDay = 60
                        Else
                            nMonthDay = 59
                        End If
                    Case "Apr"
                        If IsDate("2-29-" & frmLuckyDays.cboYear.Text) Then
                            nMonthDay = 60
                        Else
                            nMonthDay = 59
                        End If
                    Case "May"
                        nMonthDay = nMonthDay + 61
                    Case "Jun"
                        nMonthDay = nMonthDay + 61
                    Case "Jul"
                        nMonthDay = nMonthDay + 61
                    Case "Aug"
                        nMonthDay = nMonthDay + 61
                    Case "Sep"
                        nMonthDay = nMonthDay + 62
                    Case "Oct"
                        nMonthDay = nMonthDay + 61
                    Case "Nov"
                        nMonthDay = nMonthDay + 61
                    Case "Dec"
                        nMonthDay = nMonthDay + 61
                End Select
            Case Is > 0
                Select Case cboMonth.Text
                    Case "Jan"
                        nMonthDay = nMonthDay + 31
                    Case "Feb"
                        nMonthDay = nMonthDay + 31
                    Case "Mar"
                        If IsDate("2-29-" & frmLuckyDays.cboYear.Text) Then
                            nMonthDay = nMonthDay + 29
                        Else
                            nMonthDay = nMonthDay + 28
                        End If
                    Case "Apr"
                        nMonthDay = nMonthDay + 31
                    Case "May"
                        nMonthDay = nMonthDay + 30
                    Case "Jun"
                        nMonthDay = nMonthDay + 31
                    Case "Jul"
                        nMonthDay = nMonthDay + 30
                    Case "Aug"
                        nMonthDay = nMonthDay + 31
                    Case "Sep"
                        nMonthDay = nMonthDay + 31
                    Case "Oct"
                        nMonthDay = nMonthDay + 30
                    Case "Nov"
                        nMonthDay = nMonthDay + 31
                    Case "Dec"
                        nMonthDay = nMonthDay + 30
                End Select
        End Select
        ' Converts the date into a column where the start day itself is column 1. With a start of
        ' Jan 10 and a choice of Feb 5, the column is 31 + 5 − 10 + 1 = 27; choosing Jan 10 gives
        ' 0 + 10 − 10 + 1 = 1.
        nMonthDay = nMonthDay + CInt(cboDay.SelectedItem) - CInt(frmLuckyDays.cboDay.SelectedItem) + 1

        ' Rows 0 through MaxRows, inclusive, are read from the chosen day's column. A day before the
        ' report's first column has no readings.
        Do Until nRow > MaxRows Or nMonthDay < 0
            ' A cell equal to "....." or starting with a digit is skipped; any other cell is
            ' decoded into a heading. Its third character, the aspect letter, is kept to spot
            ' squares and oppositions.
            strFindme = CStr(GraphArr(nRow, nMonthDay))

            strCode = Mid(strFindme, 3, 1)

            If (strFindme = "....." Or IsNumeric(Mid(strFindme, 1, 1))) Then
            Else

                '5-29-03
                strLongTransit = CStr(GetFullTransit(UCase(strFindme)))

                strRecord = stmInfile.ReadLine
                strRecord = stmInfile.ReadLine

                '9-28-03
                Do Until stmInfile.EndOfStream = True
                    ' A match appends the heading and the line that follows it. The scan does not
                    ' stop there, so a heading that appears more than once adds each of its
                    ' paragraphs.
                    If strRecord = strLongTransit Then
                        If UCase(strCode) = "S" Or UCase(strCode) = "O" Then
                            ' A dashed separator is added once, before the first square or
                            ' opposition reading that arrives after more than 100 characters are
                            ' collected. skipSeparator then blocks any more separators for this
                            ' click.
                            If Len(strComment) > 100 And skipSeparator = False Then
                                strComment = strComment & vbCrLf & "------------------------------------------------------------------------------------------------" & vbCrLf
                                skipSeparator = True
                            End If
                        End If
                        ' Drops the heading's last character, the colon GetFullTransit adds, and
                        ' indents by 38 + 12 − half the length. "Sun trine Moon:" has 15
                        ' characters, which gives 42.5; the implicit conversion to Integer rounds
                        ' this to 42 spaces.
                        If strRecord <> "" Then strComment = strComment & vbCrLf & Space(38 + (12 - (Len(strRecord) / 2))) & Mid(strRecord, 1, Len(strRecord) - 1) & vbCrLf
                        strRecord = stmInfile.ReadLine


                        If stmInfile.EndOfStream = True Then
                            Exit Do
                        End If

                        If UCase(strCode) = "S" Or UCase(strCode) = "O" Then
                            ' A square or opposition reading longer than 100 characters also sets
                            ' skipSeparator, so no separator is added after it.
                            If Len(strRecord) > 100 Then skipSeparator = True
                        End If
                        strComment = strComment & vbCrLf & strRecord & vbCrLf

                    Else
                        strRecord = stmInfile.ReadLine
                    End If
                    If stmInfile.EndOfStream = True Then
                        Exit Do
                    End If
                    strRecord = stmInfile.ReadLine
                    If stmInfile.EndOfStream = True Then
                        Exit Do
                    End If
                    strRecord = stmInfile.ReadLine
                Loop
                ' Reopening the reader rewinds the file, so the next cell's heading is searched
                ' from the top.
                stmInfile.Close()
                stmInfile = New StreamReader(strTransits)
            End If
            nRow = nRow + 1
        Loop
        stmInfile.Close()

        ' Shows the collected readings in a new frmComment window. Its title line gives the date
        ' in the order MMDD selects.
        Dim InsightForm As frmComment
        InsightForm = New frmComment

        If MMDD Then
            InsightForm.txtComment.Text = Space(35) & "Your Stars for " & cboMonth.Text & " " & cboDay.Text & ", " & frmLuckyDays.cboYear.Text & vbCrLf & strComment
        Else
            InsightForm.txtComment.Text = Space(36) & " Your Stars for " & cboDay.Text & " " & cboMonth.Text & " " & frmLuckyDays.cboYear.Text & vbCrLf & strComment
        End If
        InsightForm.Show()

    End Sub
    ''' <summary>
    ''' Builds a heading from a code: characters 1–2 name the first planet, character 3 the aspect
    ''' (*, T, S, O, C), and characters 4–5 the second planet followed by a colon. "MASJU" gives
    ''' "Mars square Jupiter:". A part matching no case adds nothing, so "SUXMO" gives "Sun Moon:".
    ''' Planet parts are matched case-sensitively, and the caller upper-cases the code before
    ''' passing it.
    ''' </summary>
    Private Function GetFullTransit(ByVal strShort As String)

        'convert codes to words
        Dim strFullTransit As String = ""

        If Mid(strShort, 1, 2) = "SU" Then strFullTransit = "Sun "
        If Mid(strShort, 1, 2) = "MO" Then strFullTransit = "Moon "
        If Mid(strShort, 1, 2) = "ME" Then strFullTransit = "Mercury "
        If Mid(strShort, 1, 2) = "VE" Then strFullTransit = "Venus "
        If Mid(strShort, 1, 2) = "MA" Then strFullTransit = "Mars "
        If Mid(strShort, 1, 2) = "JU" Then strFullTransit = "Jupiter "
        If Mid(strShort, 1, 2) = "SA" Then strFullTransit = "Saturn "
        If Mid(strShort, 1, 2) = "UR" Then strFullTransit = "Uranus "
        If Mid(strShort, 1, 2) = "NE" Then strFullTransit = "Neptune "
        If Mid(strShort, 1, 2) = "PL" Then strFullTransit = "Pluto "

        If UCase(Mid(strShort, 3, 1)) = "*" Then strFullTransit = strFullTransit & "sextile "
        If UCase(Mid(strShort, 3, 1)) = "T" Then strFullTransit = strFullTransit & "trine "
        If UCase(Mid(strShort, 3, 1)) = "S" Then strFullTransit = strFullTransit & "square "
        If UCase(Mid(strShort, 3, 1)) = "O" Then strFullTransit = strFullTransit & "opposite "
        If UCase(Mid(strShort, 3, 1)) = "C" Then strFullTransit = strFullTransit & "conjunct "

        If Mid(strShort, 4, 2) = "SU" Then strFullTransit = strFullTransit & "Sun:"
        If Mid(strShort, 4, 2) = "MO" Then strFullTransit = strFullTransit & "Moon:"
        If Mid(strShort, 4, 2) = "ME" Then strFullTransit = strFullTransit & "Mercury:"
        If Mid(strShort, 4, 2) = "VE" Then strFullTransit = strFullTransit & "Venus:"
        If Mid(strShort, 4, 2) = "MA" Then strFullTransit = strFullTransit & "Mars:"
        If Mid(strShort, 4, 2) = "JU" Then strFullTransit = strFullTransit & "Jupiter:"
        If Mid(strShort, 4, 2) = "SA" Then strFullTransit = strFullTransit & "Saturn:"
        If Mid(strShort, 4, 2) = "UR" Then strFullTransit = strFullTransit & "Uranus:"
        If Mid(strShort, 4, 2) = "NE" Then strFullTransit = strFullTransit & "Neptune:"
        If Mid(strShort, 4, 2) = "PL" Then strFullTransit = strFullTransit & "Pluto:"

        Return strFullTransit

    End Function
End Class
