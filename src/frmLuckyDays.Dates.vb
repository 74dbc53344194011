' Turns the form's date combo boxes into report date ranges, formats date strings for display,
' interpolates between two position readings, and stores each person's details in the Users
' setting. Picking a name reads that person's saved details back. In "P" or "M" report mode it
' also copies the birth date into the report date boxes, and SetupDates then derives dtDateFrom,
' dtDateTo, strDateFrom, strDateTo and strGraphicDateTo. SetupDates and FullDate both set the
' thread culture to en-US, then pick the order of day, month and year from how a known date
' renders as text. GMTvar and TodayVar read shared form fields, not only their parameters. Closing
' the form with unsaved changes offers SaveDefaults, which rewrites the "~" and "|" delimited
' Users string and reloads the name list.
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Math
Imports System.Threading

Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the first eight characters and turns a "0" at position 1, 4 or 7 into a space, keeping
    ''' every other character, so "05/03/99" becomes " 5/ 3/99". A shorter input just yields fewer
    ''' characters, because Mid returns "" past the end.
    ''' </summary>
    Private Function FormatBirthDate(ByRef strDate As String) As String
        Dim i As Short
        i = 1

        Dim strTemp As String = ""
        While i < 9
            If Mid(strDate, i, 1) = "0" Then
                If i = 1 Or i = 4 Or i = 7 Then strTemp = strTemp & " " Else strTemp = strTemp & Mid(strDate, i, 1)
            Else
                strTemp = strTemp & Mid(strDate, i, 1)
            End If
            i = i + 1
        End While
        FormatBirthDate = strTemp
    End Function

    ''' <summary>
    ''' Interpolates between Position1 and Position2. When both signs match, the shared field
    ''' sngGMTBirthTime sets the fraction (t - 12) / 24 either side of Position1, so with 10 and 11
    ''' at 18 the result is 10 + 6/24 = 10.25. When the signs differ, the span is taken across the
    ''' 30 boundary and scaled by (percentage - 50) / 100. The percentage argument is ignored in the
    ''' matching-sign case.
    ''' </summary>
    Public Function GMTvar(ByRef SignOne As String, ByRef SignTwo As String, ByRef Position1 As Double, ByRef Position2 As Double, ByRef percentage As Double) As Double
        If SignOne = SignTwo Then
            If sngGMTBirthTime > 12 Then
                If Position1 > Position2 Then
                    GMTvar = Position1 - ((sngGMTBirthTime - 12) / 24 * (Position1 - Position2))
                Else
                    GMTvar = Position1 + ((sngGMTBirthTime - 12) / 24 * (Position2 - Position1))
                End If
            Else
                If Position1 > Position2 Then
                    GMTvar = Position1 + ((12 - sngGMTBirthTime) / 24 * (Position1 - Position2))
                Else
                    GMTvar = Position1 - ((12 - sngGMTBirthTime) / 24 * (Position2 - Position1))
                End If
            End If
        Else
            If Position1 > Position2 Then
                ' Worked example: Position1 29, Position2 1 and percentage 75 give 29 + (2 * 25) /
                ' 100 = 29.5.
                GMTvar = Position1 + (((30 - Position1 + Position2) * (percentage - 50)) / 100)
            Else
                GMTvar = Position2 - (((30 + Position2 - Position1) * (percentage - 50)) / 100)
            End If

            ' Values above 30 wrap back by 30 except in "M" report mode, so in that mode a result
            ' such as 30.5 stays as it is.
            If GMTvar > 30 And mProgressionReport <> "M" Then GMTvar = GMTvar - 30
        End If

    End Function

    ''' <summary>
    ''' Works like GMTvar but takes its fraction from the shared field sngGMTCurrentPercent instead
    ''' of the birth time: (p - 50) / 50 when the signs match. Unlike GMTvar, no result is wrapped
    ''' at 30.
    ''' </summary>
    Private Function TodayVar(ByRef SignOne As String, ByRef SignTwo As String, ByRef Position1 As Double, ByRef Position2 As Double) As Double
        If SignOne = SignTwo Then
            If sngGMTCurrentPercent > 50 Then
                If Position1 > Position2 Then
                    TodayVar = Position1 - (((sngGMTCurrentPercent - 50) / 50) * (Position1 - Position2))
                Else
                    TodayVar = Position1 + (((sngGMTCurrentPercent - 50) / 50) * (Position2 - Position1))
                End If
            Else
                If Position1 > Position2 Then
                    TodayVar = Position1 + (((50 - sngGMTCurrentPercent) / 50) * (Position1 - Position2))
                Else
                    TodayVar = Position1 - (((50 - sngGMTCurrentPercent) / 50) * (Position2 - Position1))
                End If
            End If
        Else
            If Position1 > Position2 Then
                ' Worked example: Position1 29 and Position2 1 give 1 at a percent of 0 and 1 - (2
                ' / 2 * 1) = 0 at a percent of 50.
                TodayVar = Position2 - ((30 - Position1 + Position2) / 2 * sngGMTCurrentPercent / 50)
            Else
                TodayVar = Position1 + ((30 + Position2 - Position1) / 2 * sngGMTCurrentPercent / 50)
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds the report range from cboMonth, cboDay and cboYear. Any parse or conversion failure
    ''' lands in the Catch, which shows a message and leaves the previous range fields unchanged.
    ''' </summary>
    Private Sub SetupDates()
        ' Forces en-US for this thread, so CDate parsing and the implicit date-to-string
        ' conversions below follow that culture from here on.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)

        Dim strTemp As String = ""
        Dim DateLine As String = ""

        Try
            If cboMonth.Text = "Jan" Then
                strTemp = "01"
            Else
                If cboMonth.Text = "Feb" Then
                    strTemp = "02"
                    ' Short months clamp the day index: February to index 27 and the 30-day months
                    ' to index 29, so a day the month lacks is never carried forward. A month text
                    ' that matches no name leaves strTemp empty, and the CDate below then fails
                    ' into the Catch.
                    If cboDay.SelectedIndex > 27 Then cboDay.SelectedIndex = 27
                Else
                    If cboMonth.Text = "Mar" Then
                        strTemp = "03"
                    Else
                        If cboMonth.Text = "Apr" Then
                            strTemp = "04"
                            If cboDay.SelectedIndex > 29 Then cboDay.SelectedIndex = 29
                        Else
                            If cboMonth.Text = "May" Then
                                strTemp = "05"
                            Else
                                If cboMonth.Text = "Jun" Then
                                    strTemp = "06"
                                    If cboDay.SelectedIndex > 29 Then cboDay.SelectedIndex = 29
                                Else
                                    If cboMonth.Text = "Jul" Then
                                        strTemp = "07"
                                    Else
                                        If cboMonth.Text = "Aug" Then
                                            strTemp = "08"
                                        Else
                                            If cboMonth.Text = "Sep" Then
                                                strTemp = "09"
                                                If cboDay.SelectedIndex > 29 Then cboDay.SelectedIndex = 29
                                            Else
                                                If cboMonth.Text = "Oct" Then
                                                    strTemp = "10"
                                                Else
                                                    If cboMonth.Text = "Nov" Then
                                                        strTemp = "11"
                                                        If cboDay.SelectedIndex > 29 Then cboDay.SelectedIndex = 29
                                                    Else
                                                        If cboMonth.Text = "Dec" Then
                                                            strTemp = "12"
                                                        Else

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Assigning a Date to a String uses the current culture's short date, so the leading
            ' characters show whether that culture puts the month, the year or the day first.
            DateLine = CDate("1 Jul 1999")
            If DateLine.Substring(0, 1) = "7" Or DateLine.Substring(0, 2) = "07" Then
                'mm/dd/yy
                strTemp = strTemp & "/" & LTrim(cboDay.Text) & "/" & Trim(cboYear.Text)
            Else
                If DateLine.Substring(0, 2) = "99" Or DateLine.Substring(0, 4) = "1999" Then
                    'yy/mm/dd
                    strTemp = LTrim(cboYear.Text) & "/" & strTemp & "/" & LTrim(cboDay.Text)
                Else
                    'dd/mm/yy
                    strTemp = LTrim(cboDay.Text) & "/" & strTemp & "/" & LTrim(cboYear.Text)
                End If
            End If


            DateLine = CDate("1 Jul 1999")
            If DateLine.Substring(0, 1) = "7" Or DateLine.Substring(0, 2) = "07" Then
                'mm/dd/yy
                strTemp = String.Format("{0:MM/dd/yyyy}", CDate(strTemp))
            Else
                If DateLine.Substring(0, 2) = "99" Or DateLine.Substring(0, 4) = "1999" Then
                    'yy/mm/dd
                    strTemp = String.Format("{0:yy/MM/dd}", CDate(strTemp))
                Else
                    'dd/mm/yy
                    strTemp = String.Format("{0:dd/MM/yy}", CDate(strTemp))
                End If
            End If

            ' Adds and subtracts whole days through OLE Automation date numbers: a chosen day D
            ' gives dtDateFrom = D - 1 and dtDateTo = D + 92.
            dtDateFrom = System.DateTime.FromOADate(CDate(strTemp).ToOADate - 1)
            dtDateTo = System.DateTime.FromOADate(CDate(strTemp).ToOADate + 92)

            ' strDateFrom keeps D itself, while strTemp is reset to dtDateFrom in MM/dd/yyyy form,
            ' which parses back correctly under the en-US culture set above.
            strDateFrom = strTemp
            strTemp = String.Format("{0:MM/dd/yyyy}", dtDateFrom)

            DateLine = CDate("1 Jul 1999")
            If DateLine.Substring(0, 1) = "7" Or DateLine.Substring(0, 2) = "07" Then
                'mm/dd/yy
                strDateTo = dtDateTo.ToString("MM/dd/yy")
                ' strGraphicDateTo is dtDateFrom + 19, which is D + 18, written in the same field
                ' order as strDateTo.
                strGraphicDateTo = System.DateTime.FromOADate(CDate(strTemp).ToOADate + 19).ToString("MM/dd/yy")
            Else
                If DateLine.Substring(0, 2) = "99" Or DateLine.Substring(0, 4) = "1999" Then
                    'yy/mm/dd
                    strDateTo = dtDateTo.ToString("yy/MM/dd")
                    strGraphicDateTo = System.DateTime.FromOADate(CDate(strTemp).ToOADate + 19).ToString("yy/MM/dd")
                Else
                    'dd/mm/yy
                    strDateTo = dtDateTo.ToString("dd/MM/yy")
                    strGraphicDateTo = System.DateTime.FromOADate(CDate(strTemp).ToOADate + 19).ToString("dd/MM/yy")
                End If
            End If

        Catch
            MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & _
                   "To do this, go to Start, Control Panel | Clock, Language and Region | Customize this Format | Date | Short date format" & vbCrLf & _
                   "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
        End Try

    End Sub

    Private Sub frmLuckyDays_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is never set, so the form always closes. Answering No discards
        ' unsaved details.
        If bDirty Then
            If MsgBox("Do you want to save this person's details?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then SaveDefaults()
        End If
    End Sub

    Private Sub Image4_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
        CalculateGMT = False
    End Sub

    ''' <summary>
    ''' Turns a numeric date such as "3-5-07" into a text form like "5 MAR 07". Because DisplayDate
    ''' is passed ByRef, the caller's variable keeps any "-" or "." separators rewritten to "/".
    ''' </summary>
    Private Function FullDate(ByRef DisplayDate As String) As String
        Dim month As String
        Dim day As String
        Dim DateLine As String

        Dim DateParts() As String

        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)

        Try
            If InStr(DisplayDate, "-") <> 0 Then DisplayDate = Replace(DisplayDate, "-", "/")
            If InStr(DisplayDate, ".") <> 0 Then DisplayDate = Replace(DisplayDate, ".", "/")

            If InStr(DisplayDate, "/") <> 0 Then
                DateParts = DisplayDate.Split("/"c)
            Else
                ' Input with no separator is handed back unchanged, with no month lookup.
                Return DisplayDate
            End If

            DateLine = CDate("1 Jul 1999")
            If DateLine.Substring(0, 1) = "7" Or DateLine.Substring(0, 2) = "07" Then
                'mm/dd/yy
                day = DateParts(1)
                month = DateParts(0)
            Else
                ' Here the year-first test looks at the input's own leading characters rather than
                ' the culture probe used in the first branch.
                If DisplayDate.Substring(0, 2) = "99" Or DisplayDate.Substring(0, 4) = "1999" Then
                    'yy/mm/dd
                    day = DateParts(2)
                    month = DateParts(1)
                Else
                    'dd/mm/yy
                    day = DateParts(0)
                    month = DateParts(1)
                End If
            End If

            ' Both one-digit and zero-padded month numbers are accepted. Anything else, such as
            ' "13" or " 3", yields "ERR" but still goes on to build the result.
            Select Case month
                Case "1", "01"
                    FullDate = "JAN"
                Case "2", "02"
                    FullDate = "FEB"
                Case "3", "03"
                    FullDate = "MAR"
                Case "4", "04"
                    FullDate = "APR"
                Case "5", "05"
                    FullDate = "MAY"
                Case "6", "06"
                    FullDate = "JUN"
                Case "7", "07"
                    FullDate = "JUL"
                Case "8", "08"
                    FullDate = "AUG"
                Case "9", "09"
                    FullDate = "SEP"
                Case "10"
                    FullDate = "OCT"
                Case "11"
                    FullDate = "NOV"
                Case "12"
                    FullDate = "DEC"
                Case Else
                    FullDate = "ERR"
            End Select

            DateLine = CDate("1 Jul 1999")
            If DateLine.Substring(0, 1) = "7" Or DateLine.Substring(0, 2) = "07" Then
                'mm/dd/yy
                If MMDD Then
                    ' With MMDD set, "3/5/07" becomes "MAR 5, " followed by the four-digit year
                    ' that CDate parses. Without MMDD it becomes "5 MAR 07", taking the last two
                    ' digits of that year.
                    FullDate = FullDate & " " & day & ", " & CDate(DisplayDate).Year.ToString
                Else
                    FullDate = day & " " & FullDate & " " & CDate(DisplayDate).Year.ToString.Substring(2, 2)
                End If
            Else
                If DateLine.Substring(0, 2) = "99" Or DateLine.Substring(0, 4) = "1999" Then
                    'yy/mm/dd
                    FullDate = CDate(DisplayDate).Year.ToString.Substring(2, 2) & month & FullDate
                Else
                    'dd/mm/yy
                    FullDate = day & " " & FullDate & " " & Strings.Right(DisplayDate, 2)
                End If
            End If

            Return FullDate

        Catch
            ' Any failure, such as too few parts or an unparsable date, returns the
            ' separator-normalised input as it stands.
            FullDate = DisplayDate
        End Try
    End Function

    ''' <summary>
    ''' Saves the current person as one record in My.Settings.Users. Records are separated by "~"
    ''' and fields by "|", with the name first, and any older record with the same name is dropped.
    ''' </summary>
    Private Sub SaveDefaults()
        Try
            Dim NewPersonAtTopOfList As Boolean
            Dim UserRecords As Array

            ' The placement question is only asked when the list holds more than one name;
            ' otherwise the record goes last.
            If cboName.Items.Count > 1 Then
                If MsgBox("Save this name at the top of the list?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    NewPersonAtTopOfList = True
                Else
                    NewPersonAtTopOfList = False
                End If
            Else
                NewPersonAtTopOfList = False
            End If
            ' The month comes from the combo's index, so it is unpadded: the fifth day of the
            ' third month in 1980 is stored as "5/3/1980".
            strBirthDate = Trim(cboBirthDay.Text) & "/" & Trim(Str(cboBirthMonth.SelectedIndex + 1)) & "/" & Trim(cboBirthYear.Text)

            'convert PM times to 24 hrs clock for Tables Lookup
            If cboBirthAMPM.Text = "AM" Then
                strBirthTime = Trim(cboBirthHours.Text) & ":" & Trim(cboBirthMinutes.Text)
            Else
                ' PM adds 12 to the hour, so 3 PM with minutes "30" becomes "15:30"; 12 PM stays 12.
                strBirthTime = Trim(Str(Int(CDbl(cboBirthHours.Text)) Mod 12 + 12)) & ":" & Trim(cboBirthMinutes.Text)
            End If

            If InStr(strBirthTime, ":") = 0 And InStr(strBirthTime, ".") = 0 Then strBirthTime = strBirthTime & ".0"

            Dim UserParts As Array
            Dim otherRecords As String
            Dim p As Integer

            Dim SaveString(0) As Object
            ReDim SaveString(7)

            UserRecords = Split(My.Settings.Users, "~")
            p = 0
            UserParts = Split(UserRecords(0), "|")
            otherRecords = ""

            ' Copies every record whose name differs from cboName.Text. It stops at a record with
            ' an empty first field, such as the empty piece after the trailing "~", or after as
            ' many records as the name list holds.
            Do While UserParts(0) <> "" And p < cboName.Items.Count
                If UserParts(0) <> cboName.Text Then
                    otherRecords = otherRecords & UserRecords(p) & "~"
                End If
                p = p + 1
                UserParts = Split(UserRecords(p), "|")
            Loop

            'Required Value1
            SaveString(0) = cboName.Text
            'Required Value2
            SaveString(1) = strBirthDate
            'Required Value3
            SaveString(2) = strBirthTime
            'Required Value4
            SaveString(3) = CStr(cboAccuracy.SelectedIndex)
            'Required Value5
            SaveString(4) = CStr(cboDaylightSavings.SelectedIndex)
            'Required Value6
            SaveString(5) = Trim(cboBirthLongitudeDegrees.Text) & Strings.Left(cboBirthEastWest.Text, 1) & Trim(cboBirthLongitudeMinutes.Text)
            'Required Value7
            SaveString(6) = Trim(cboCurrentLongitudeDegrees.Text) & Strings.Left(cboCurrentEastWest.Text, 1) & Trim(cboCurrentLongitudeMinutes.Text)

            If NewPersonAtTopOfList Then
                ' SaveString(7) is never assigned and stays Nothing, which concatenates as an
                ' empty eighth field. Every record still ends with "~".
                My.Settings.Users = SaveString(0) & "|" & SaveString(1) & "|" & SaveString(2) & "|" & SaveString(3) & "|" & SaveString(4) & "|" & SaveString(5) & "|" & SaveString(6) & "|" & SaveString(7) & "~" & otherRecords
            Else
                My.Settings.Users = otherRecords & SaveString(0) & "|" & SaveString(1) & "|" & SaveString(2) & "|" & SaveString(3) & "|" & SaveString(4) & "|" & SaveString(5) & "|" & SaveString(6) & "|" & SaveString(7) & "~"
            End If
            My.Settings.Save()

            ' After the list is reloaded, selecting the first or last entry matches where the
            ' record was placed. That selection can raise cboName_SelectedIndexChanged, which
            ' reads the details back and recomputes the dates.
            cboName.Items.Clear()
            LoadCombos()
            bDirty = False
            If NewPersonAtTopOfList Then
                cboName.SelectedIndex = 0
            Else
                cboName.SelectedIndex = cboName.Items.Count - 1
            End If

        Catch
            ' Any failure here, including a failure to write the settings, shows its own message,
            ' and the save is lost.
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen person's saved details. It must run before SetupDates, because in "P" and
    ''' "M" modes the report start is first copied from the birth date combos loaded by
    ''' ReadDefaults.
    ''' </summary>
    Private Sub cboName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboName.SelectedIndexChanged
        'Recall Defaults
        ReadDefaults(cboName.Text)

        If mProgressionReport = "P" Or mProgressionReport = "M" Then
            cboDay.SelectedIndex = cboBirthDay.SelectedIndex
            cboMonth.SelectedItem = cboBirthMonth.SelectedItem
            cboYear.SelectedItem = cboBirthYear.SelectedItem
        End If
        ' Runs on every selection change, so the range fields always reflect the newly chosen
        ' person and dates.
        SetupDates()

    End Sub

End Class
