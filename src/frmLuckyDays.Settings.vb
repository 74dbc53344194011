' Loads saved preferences and the saved user list into the form, and fills its date, time,
' accuracy and longitude combo boxes. ReadSettings reads two digit strings from My.Settings,
' writing and saving defaults when they are missing. It copies each digit into SettingsArr or
' CustomArr, then sets module flags and the matching radio buttons and check boxes. LoadCombos
' fills every combo so that each index equals its value or a fixed offset from it, then selects
' the first saved name. ReadDefaults turns one "|"-delimited user record into combo indices, so
' the combos must already be filled when it runs.
Imports System.Math
Imports System.IO.File
Imports System.Environment
Imports System.Convert


Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    Private LastSunPos As Double = 0
    Private LastMooPos As Double = 0
    Private LastMerPos As Double = 0
    Private LastVenPos As Double = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the exception type, message and stack trace in one error dialog, with blank lines
    ''' between them.
    ''' </summary>
    Private Sub DisplayError(ByVal ex As Exception)
        MessageBox.Show(ex.GetType.ToString() + vbCrLf + vbCrLf + ex.Message() + vbCrLf + vbCrLf + ex.StackTrace(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Under On Error Resume Next, a failing step is skipped and execution carries on. Examples are
    ''' a Substring past the end of a short stored string or a CShort on a non-digit character; the
    ''' affected array element keeps its previous value.
    ''' </summary>
    Public Sub ReadSettings()
        On Error Resume Next
        ' A stored string shorter than 11 characters, including an empty one, triggers defaults.
        ' The in-memory array is reset and the stored value is replaced by a twelve-digit string,
        ' one digit per index, which is then saved.
        If My.Settings.SettingsArr.Length < 11 Then
            SettingsArr(0) = 1
            SettingsArr(1) = 1
            SettingsArr(2) = 1
            SettingsArr(3) = 1
            SettingsArr(4) = 1
            SettingsArr(5) = 0
            SettingsArr(6) = 0
            SettingsArr(7) = 0
            SettingsArr(8) = 0
            SettingsArr(9) = 1
            SettingsArr(10) = 1
            SettingsArr(11) = 0
            My.Settings.SettingsArr = "111110000111"
            My.Settings.Save()
        End If
        ' An empty custom string is replaced and saved here. That stored string is what the loop
        ' below parses on this run and on later runs.
        If My.Settings.CustomArr = "" Then
            CustomArr(0) = 1 'Default method (lucky days)
            CustomArr(1) = 1 'Possible lucky dates
            CustomArr(2) = 0 'no legend
            CustomArr(3) = 1 'print legend
            CustomArr(4) = 0 'full view
            CustomArr(5) = 0 'no graphics
            CustomArr(6) = 0 'no moon transits
            CustomArr(7) = 3 'Gambling time is best in the evening
            CustomArr(8) = 1 'Use 1 degree orbs
            CustomArr(9) = 0
            My.Settings.CustomArr = "10010003100"
            My.Settings.Save()
        End If
        ' Starts at 1 so there is a value for every orb choice; only the custom-orb branch below
        ' overwrites it.
        CustomOrb = 1
        Dim I As Integer
        Dim strSettings As String
        strSettings = My.Settings.SettingsArr
        ' Converts the twelve characters one by one, so "111110000111" gives SettingsArr(0) = 1
        ' through SettingsArr(11) = 1.
        For I = 0 To 11
            On Error Resume Next
            SettingsArr(I) = CShort(strSettings.Substring(I, 1))
        Next
        'Get current settings if stored
        If SettingsArr(8) = 1 Then mIncludeMoon = True Else mIncludeMoon = False
        ' SettingsArr(10) drives MMDD, which LoadCombos reads to place the month combo left of the
        ' day combo.
        If SettingsArr(9) = 1 Then mIncludeBias = True Else mIncludeBias = False
        If SettingsArr(10) = 1 Then MMDD = True Else MMDD = False
        ' The custom settings read later assign Simple, mBestOrPossible and mIncludeMoon again on
        ' every path. Their values therefore replace whatever this block and the line above set.
        If SettingsArr(11) = 1 Then
            Simple = True
            mBestOrPossible = "P"
        Else
            Simple = False
        End If

        'Get Custom settings if stored:
        Dim strCustomSettings As String
        strCustomSettings = My.Settings.CustomArr
        ' The custom string is parsed digit by digit into indices 0 to 10, with the same
        ' skip-on-error rule as above.
        For I = 0 To 10
            On Error Resume Next
            CustomArr(I) = CShort(strCustomSettings.Substring(I, 1))
        Next
        ' CustomArr(0) maps 1 to L, 2 to F, 3 to P, 4 to M and 5 to D. Any other value falls
        ' through to the Lucky Days branch.
        If CustomArr(0) = 1 Then
            mFullOrLucky = "L" 'Lucky Days Report
            optLuckyDays.Checked = True
        ElseIf CustomArr(0) = 2 Then
            mFullOrLucky = "F" 'Detailed transit list
            optFullTransits.Checked = True
        ElseIf CustomArr(0) = 3 Then
            mFullOrLucky = "P" 'Progression Report
            optProgressionReport.Checked = True
        ElseIf CustomArr(0) = 4 Then
            mFullOrLucky = "M" 'Progressed Moon Report
            optProgressedMoon.Checked = True
        ElseIf CustomArr(0) = 5 Then
            mFullOrLucky = "D" 'Daily Transits Report
            optDaily.Checked = True
        Else
            mFullOrLucky = "L" 'Lucky Days is the default if not set
            optLuckyDays.Checked = True
        End If
        ' Only a zero chooses best days; every other value, including the default 1, chooses
        ' possible days.
        If CustomArr(1) = 0 Then
            mBestOrPossible = "B"
            optBestDays.Checked = True
        Else
            mBestOrPossible = "P"
            optPossibleDays.Checked = True
        End If
        If CustomArr(2) = 1 Then
            mShowLegend = True
            chkShowLegend.Checked = True
        Else
            mShowLegend = False
            chkShowLegend.Checked = False
        End If
        If CustomArr(3) = 1 Then
            mPrintLegend = True
            chkPrintLegend.Checked = True
        Else
            mPrintLegend = False
            chkPrintLegend.Checked = False
        End If
        If CustomArr(4) = 1 Then
            Simple = True
            chkSimplified.Checked = True
        Else
            Simple = False
            chkSimplified.Checked = False
        End If

        If CustomArr(5) = 1 Then
            mGraphics = True
            optGraphics.Checked = True
        Else
            mGraphics = False
            optGraphics.Checked = False
        End If
        If CustomArr(6) = 1 Then
            mIncludeMoon = True
            chkMoon.Checked = True
        Else
            mIncludeMoon = False
            chkMoon.Checked = False
        End If
        ' The value 1 means morning and 2 means afternoon. Anything else, such as the default 3,
        ' means evening.
        If CustomArr(7) = 1 Then
            mGamblingTime = "M"
            optGamblingMorning.Checked = True
        ElseIf CustomArr(7) = 2 Then
            mGamblingTime = "A"
            optGamblingAfternoon.Checked = True
        Else
            mGamblingTime = "E"
            optGamblingEvening.Checked = True
        End If
        ' Values 1 and 2 select a fixed orb and clear the label. Any other value selects the
        ' custom orb, taken from My.Settings.CustomOrb, or 1 when that is empty. A stored value of
        ' 3 shows "3 degrees", while 1 shows the singular "1 degree".
        If CustomArr(8) = 1 Then
            opt1DegreeOrb.Checked = True
            lblCustomOrb.Text = ""
        ElseIf CustomArr(8) = 2 Then
            opt2DegreeOrb.Checked = True
            lblCustomOrb.Text = ""
        Else
            optCustomOrb.Checked = True
            If My.Settings.CustomOrb = "" Then
                CustomOrb = 1
                lblCustomOrb.Text = "1 degree"
            Else
                CustomOrb = My.Settings.CustomOrb
                If CustomOrb = 1 Then
                    lblCustomOrb.Text = "1 degree"
                Else
                    lblCustomOrb.Text = CustomOrb & " degrees"
                End If
            End If
        End If
ExitHere:
        Exit Sub
        SettingsArr(0) = 1
        SettingsArr(1) = 1
        SettingsArr(2) = 1
        SettingsArr(3) = 1
        SettingsArr(4) = 1
        SettingsArr(5) = 0
        SettingsArr(6) = 0
        SettingsArr(7) = 0
        SettingsArr(8) = 0
        SettingsArr(9) = 1
        SettingsArr(10) = 1
        SettingsArr(11) = 1
        My.Settings.Save()
        Resume ExitHere
    End Sub
    Private Sub RestoreSettings()
    End Sub
    ''' <summary>
    ''' Finds the record in My.Settings.Users ("~"-separated) whose first field equals cboName.Text
    ''' and loads its fields into the birth and current-location combos. The fields are name,
    ''' day/month/year, time, accuracy index, daylight index, birth longitude and current longitude.
    ''' The matched name is returned through strName.
    ''' </summary>
    Sub ReadDefaults(Optional ByRef strName As String = "")
        Dim strUser As Array
        Dim strLongitudeEastWest As String
        Dim strCurrentLongitudeEastWest As String
        Dim intAccuracy As Integer
        Dim intDaylight As Integer
        Dim I As Integer
        Dim J As Integer
        Dim arrUsers As Array
        arrUsers = Split(My.Settings.Users, "~")
        strUser = Split(arrUsers(I), "|")
        ' The stored list ends with "~", which leaves a last empty entry whose first field is
        ' empty. That empty entry ends the scan when no name matches.
        Do While strUser(0) <> cboName.Text And strUser(0) <> ""
            I = I + 1
            strUser = Split(arrUsers(I), "|")
        Loop
        ' When no name matches, the method leaves every control unchanged.
        If strUser(0) = "" Then Exit Sub
        strName = strUser(0)
        strBirthDate = strUser(1)
        strBirthTime = strUser(2)
        intAccuracy = strUser(3)
        intDaylight = strUser(4)
        strLongitudeEastWest = strUser(5)
        strCurrentLongitudeEastWest = strUser(6)
        cboAccuracy.SelectedIndex = intAccuracy
        cboDaylightSavings.SelectedIndex = intDaylight
        I = 1
        ' The date is stored day first. The day (text before the first slash) becomes index day -
        ' 1, and the month (text between the slashes) becomes index month - 1. The year (last four
        ' characters) becomes index year - 1920, matching combos that start at day 1, Jan and
        ' 1920.
        Do Until Mid(strBirthDate, I, 1) = "/"
            I = I + 1
        Loop
        cboBirthDay.SelectedIndex = CInt(Int(CDbl(Strings.Left(strBirthDate, I - 1)) - 1))
        I = I + 1
        J = I
        Do Until Mid(strBirthDate, I, 1) = "/"
            I = I + 1
        Loop
        cboBirthMonth.SelectedIndex = CInt(Int(CDbl(Mid(strBirthDate, J, I - J)) - 1))
        cboBirthYear.SelectedIndex = CInt(Int(CDbl(Strings.Right(strBirthDate, 4)) - 1920))
        ' A time with no separator is treated as a whole hour, so "9" becomes "9:0".
        If InStr(strBirthTime, ":") = 0 And InStr(strBirthTime, ".") = 0 Then
            strBirthTime = strBirthTime & ":0"
        End If
        ' A separator in position 2 means a one-digit hour, taken as AM with the index equal to
        ' the hour. For "9:05", the hours index is 9 and the two-character minute text "05" gives
        ' index 5.
        If Mid(strBirthTime, 2, 1) = ":" Or Mid(strBirthTime, 2, 1) = "." Then
            cboBirthAMPM.SelectedIndex = 0
            cboBirthHours.SelectedIndex = CShort(Strings.Left(strBirthTime, 1))
            If strBirthTime.Length = 3 Then
                cboBirthMinutes.SelectedIndex = CShort(CInt(Mid(strBirthTime, 3, 1)))
            Else
                cboBirthMinutes.SelectedIndex = CShort(CInt(Mid(strBirthTime, 3, 2)))
            End If
        Else
            ' A two-digit hour above 12 is PM with index hour - 12, while 10 to 12 stay AM. For
            ' "13:00", the result is PM and hours index 1. Because the length is 5 and character 4
            ' is "0", the minutes come from character 5, giving index 0.
            If CShort(Strings.Left(strBirthTime, 2)) > 12 Then
                cboBirthAMPM.SelectedIndex = 1
                cboBirthHours.SelectedIndex = CShort(CInt(Strings.Left(strBirthTime, 2))) - 12
            Else
                cboBirthAMPM.SelectedIndex = 0
                cboBirthHours.SelectedIndex = CShort(CInt(Strings.Left(strBirthTime, 2)))
            End If
            If strBirthTime.Length = 4 Then
                cboBirthMinutes.SelectedIndex = CShort(CInt(Mid(strBirthTime, 4, 1)))
            Else
                If Mid(strBirthTime, 4, 1) = "0" Then
                    cboBirthMinutes.SelectedIndex = CShort(CInt(Mid(strBirthTime, 5, 1)))
                Else
                    cboBirthMinutes.SelectedIndex = CShort(CInt(Mid(strBirthTime, 4, 2)))
                End If
            End If
        End If
        ' Longitude text is degrees, an E or W letter, then minutes. For example, "30E15" gives
        ' degrees index 30, minutes index 15 and East (index 0). The indices equal the numbers
        ' because the degree combo starts at 0 and the minute combo at "00".
        I = 1
        Do Until I > strLongitudeEastWest.Length
            If Mid(strLongitudeEastWest, I, 1) = "E" Or Mid(strLongitudeEastWest, I, 1) = "W" Then 'longitude negative is E since it is subtracted from GMT when converting local time to GMT
                cboBirthLongitudeDegrees.SelectedIndex = CShort(CInt(Strings.Left(strLongitudeEastWest, I - 1)))
                cboBirthLongitudeMinutes.SelectedIndex = CShort(CInt(Mid(strLongitudeEastWest, I + 1)))
                If Mid(strLongitudeEastWest, I, 1) = "E" Then
                    cboBirthEastWest.SelectedIndex = 0
                Else
                    cboBirthEastWest.SelectedIndex = 1
                End If
            End If
            I = I + 1
        Loop
        I = 1
        Do Until I > strCurrentLongitudeEastWest.Length
            If Mid(strCurrentLongitudeEastWest, I, 1) = "E" Or Mid(strCurrentLongitudeEastWest, I, 1) = "W" Then 'longitude negative is E since it is subtracted from GMT when converting local time to GMT
                cboCurrentLongitudeDegrees.SelectedIndex = CShort(CInt(Strings.Left(strCurrentLongitudeEastWest, I - 1)))
                cboCurrentLongitudeMinutes.SelectedIndex = CShort(CInt(Mid(strCurrentLongitudeEastWest, I + 1)))
                If Mid(strCurrentLongitudeEastWest, I, 1) = "E" Then
                    cboCurrentEastWest.SelectedIndex = 0
                Else
                    cboCurrentEastWest.SelectedIndex = 1
                End If
            End If
            I = I + 1
        Loop
        ' When the current longitude contains neither E nor W, the current-location combos get
        ' fixed defaults: degrees index 75, minutes index 1 and West.
        If InStr(strCurrentLongitudeEastWest, "E") = 0 And InStr(strCurrentLongitudeEastWest, "W") = 0 Then
            cboCurrentLongitudeDegrees.SelectedIndex = 75
            cboCurrentLongitudeMinutes.SelectedIndex = 1
            cboCurrentEastWest.SelectedIndex = 1
        End If

    End Sub
    ''' <summary>
    ''' Lays out and fills every combo, seeds the user list when it is empty, and sets initial
    ''' selections. An error before any Resume Next below jumps to ErrHandler, which shows the
    ''' description and ends the method.
    ''' </summary>
    Public Sub LoadCombos()
        On Error GoTo ErrHandler
        ' When MMDD is set, the month combos are placed at the left positions and the day combos
        ' to their right; otherwise the two swap places.
        If MMDD Then
            cboBirthDay.Left = 70
            cboBirthMonth.Left = 17
            cboDay.Left = 75
            cboMonth.Left = 18
        Else
            cboBirthDay.Left = 17
            cboBirthMonth.Left = 70
            cboDay.Left = 18
            cboMonth.Left = 75
        End If
        Dim I As Short
        Dim arrUsers As Array
        arrUsers = Split(My.Settings.Users, "~")
        ' An empty stored list is seeded with two sample user records in the same "|" format, each
        ' ending in "~". The list is then saved and split again, so the loop below sees the new
        ' records.
        If arrUsers(0) = "" Then 'load Trump
            My.Settings.Users = "Donald Trump|14/6/1946|10:54|0|0|73W48|77W04|~" & _
            "Vladimir Putin|7/10/1952|13:00|6|0|30E34|37E62|~"
            My.Settings.Save()
            arrUsers = Split(My.Settings.Users, "~")
        End If

        cboName.Items.Clear()
        I = 0
        ' Adds the first field of each record, stopping at the empty entry left by the final "~".
        Do While arrUsers(I) <> ""
            Dim arrData As Array
            arrData = Split(arrUsers(I), "|")
            cboName.Items.Add(arrData(0))
            I = I + 1
        Loop

        cboBirthHours.Items.Clear()
        I = 0
        ' Hours 0 to 12 go in so that each index equals its hour, which ReadDefaults uses
        ' directly.
        Do Until I = 13
            cboBirthHours.Items.Add(Trim(Str(I)))
            I = I + 1
        Loop
        cboBirthHours.SelectedIndex = 0

        cboBirthMinutes.Items.Clear()
        I = 0
        ' Minutes are zero-padded "00" to "59", and each index equals its minute.
        Do Until I = 60
            If I < 10 Then
                cboBirthMinutes.Items.Add("0" & Trim(Str(I)))
            Else
                cboBirthMinutes.Items.Add(Trim(Str(I)))
            End If
            I = I + 1
        Loop
        cboBirthMinutes.SelectedIndex = 0

        cboBirthAMPM.Items.Clear()
        cboBirthAMPM.Items.Add("AM")
        cboBirthAMPM.Items.Add("PM")
        cboBirthAMPM.SelectedIndex = 0

        ' The order of these items defines the accuracy index stored in the fourth field of a user
        ' record.
        cboAccuracy.Items.Clear()
        cboAccuracy.Items.Add("Accurate")
        cboAccuracy.Items.Add("Within 10 mins")
        cboAccuracy.Items.Add("Within 1 hour")
        cboAccuracy.Items.Add("Within 2 hours")
        cboAccuracy.Items.Add("Unknown (AM)")
        cboAccuracy.Items.Add("Unknown (PM)")
        cboAccuracy.Items.Add("Unknown")
        cboAccuracy.SelectedIndex = 0

        cboDaylightSavings.Items.Clear()
        cboDaylightSavings.Items.Add("No")
        cboDaylightSavings.Items.Add("1 hour")
        cboDaylightSavings.Items.Add("2 hours")
        cboDaylightSavings.SelectedIndex = 0

        cboMonth.Items.Clear() 'the date that transits are read in current month
        cboBirthMonth.Items.Clear()
        cboMonth.Items.Add("Jan")
        cboBirthMonth.Items.Add("Jan")
        cboMonth.Items.Add("Feb")
        cboBirthMonth.Items.Add("Feb")
        cboMonth.Items.Add("Mar")
        cboBirthMonth.Items.Add("Mar")
        cboMonth.Items.Add("Apr")
        cboBirthMonth.Items.Add("Apr")
        cboMonth.Items.Add("May")
        cboBirthMonth.Items.Add("May")
        cboMonth.Items.Add("Jun")
        cboBirthMonth.Items.Add("Jun")
        cboMonth.Items.Add("Jul")
        cboBirthMonth.Items.Add("Jul")
        cboMonth.Items.Add("Aug")
        cboBirthMonth.Items.Add("Aug")
        cboMonth.Items.Add("Sep")
        cboBirthMonth.Items.Add("Sep")
        cboMonth.Items.Add("Oct")
        cboBirthMonth.Items.Add("Oct")
        cboMonth.Items.Add("Nov")
        cboBirthMonth.Items.Add("Nov")
        cboMonth.Items.Add("Dec")
        cboBirthMonth.Items.Add("Dec")

        cboMonth.SelectedIndex = 0
        cboBirthMonth.SelectedIndex = 0

        cboDay.Items.Clear()
        cboBirthDay.Items.Clear()
        I = 1
        Do Until I = 32
            cboDay.Items.Add(I)
            cboBirthDay.Items.Add(I)
            I = I + 1
        Loop

        cboBirthDay.SelectedIndex = 0
        cboDay.SelectedIndex = 1

        cboYear.Items.Clear()
        cboBirthYear.Items.Clear()
        ' Years start at 1920, so index = year - 1920. With Saturn = 1, the loop adds 98 years
        ' (1920 to 2017); otherwise it adds 131 years (1920 to 2050). Resume Next here, and on the
        ' later branches, replaces ErrHandler for the rest of the method.
        I = 1
        If Saturn = 1 Then
            On Error Resume Next
            Do Until I = 99
                cboYear.Items.Add(Trim(Str(1919 + I)))
                cboBirthYear.Items.Add(Trim(Str(1919 + I)))
                I = I + 1
            Loop
        Else
            Do Until I = 132
                cboYear.Items.Add(Trim(Str(1919 + I)))
                cboBirthYear.Items.Add(Trim(Str(1919 + I)))
                I = I + 1
            Loop
        End If
        cboYear.SelectedIndex = 0
        ' The birth year starts at index 40.
        cboBirthYear.SelectedIndex = 40
        If mProgressionReport = " " Then cboDay.SelectedIndex = 0
        ' For years from 2000 on, the index is year - 2000 + 80, which equals year - 1920; for
        ' example, 2030 gives index 110, the item "2030". If the year lies past the end of the
        ' list, the failing assignment is skipped. With Saturn = 1, the month is also reset to
        ' Jan.
        cboMonth.SelectedIndex = Month(Today) - 1
        If Year(Today) > 1970 And Year(Today) < 2000 Then
            On Error Resume Next
            cboYear.SelectedIndex = Year(Today) - 21
        ElseIf Year(Today) >= 2000 Then
            On Error Resume Next
            If Saturn = 1 Then
                cboMonth.SelectedIndex = 0
                cboYear.SelectedIndex = Year(Today) - 2000 + 80
            Else
                cboMonth.SelectedIndex = Month(Today) - 1
                cboYear.SelectedIndex = Year(Today) - 2000 + 80
            End If

        End If

        cboBirthEastWest.Items.Clear()
        cboBirthEastWest.Items.Add("East")
        cboBirthEastWest.Items.Add("West")
        cboBirthEastWest.SelectedIndex = 1

        cboBirthLongitudeDegrees.Items.Clear()
        I = 0
        ' Degrees 0 to 179 and minutes "00" to "99" are filled so that each index equals its
        ' number, letting ReadDefaults use the parsed values directly as indices.
        Do Until I = 180
            cboBirthLongitudeDegrees.Items.Add(I)
            I = I + 1
        Loop
        cboBirthLongitudeDegrees.SelectedIndex = 30

        cboBirthLongitudeMinutes.Items.Clear()
        I = 0
        Do Until I = 100
            If I < 10 Then
                cboBirthLongitudeMinutes.Items.Add("0" & Trim(Str(I)))
            Else
                cboBirthLongitudeMinutes.Items.Add(Trim(Str(I)))
            End If
            I = I + 1
        Loop
        cboBirthLongitudeMinutes.SelectedIndex = 0

        cboCurrentLongitudeDegrees.Items.Clear()
        I = 0
        Do Until I = 180
            cboCurrentLongitudeDegrees.Items.Add(I)
            I = I + 1
        Loop
        cboCurrentLongitudeDegrees.SelectedIndex = 30

        cboCurrentLongitudeMinutes.Items.Clear()
        I = 0
        Do Until I = 100
            If I < 10 Then
                cboCurrentLongitudeMinutes.Items.Add("0" & Trim(Str(I)))
            Else
                cboCurrentLongitudeMinutes.Items.Add(Trim(Str(I)))
            End If
            I = I + 1
        Loop
        cboCurrentLongitudeMinutes.SelectedIndex = 0

        cboCurrentEastWest.Items.Clear()
        cboCurrentEastWest.Items.Add("East")
        cboCurrentEastWest.Items.Add("West")
        cboCurrentEastWest.SelectedIndex = 1

        ' Selecting index 1 first makes the move to index 0 a real change, so SelectedIndexChanged
        ' is raised for the first name. A single name is selected as it stands; with none, nothing is.
        If cboName.Items.Count() > 1 Then
            cboName.SelectedIndex = 1
            cboName.SelectedIndex = 0
        ElseIf cboName.Items.Count() = 1 Then
            cboName.SelectedIndex = 0
        Else
            Me.Refresh()
        End If
        Exit Sub
ErrHandler:
        MsgBox(Err.Description)
    End Sub


End Class
