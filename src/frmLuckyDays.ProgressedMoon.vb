Imports System.IO

Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the birth date in its ephemeris year file and builds 105 days of moon positions. It
    ''' then steps each day degree by degree against the ten natal positions and lists every aspect
    ''' with its progressed peak date in a new frmResults.
    ''' </summary>
    Private Sub CalculateMoon()
        Dim g As Object
        Dim arg As Integer
        Dim NextDegDiff As Double
        Dim XX As Integer
        Dim LunarDegreePrevious As Double
        Dim LunarDegreeFuture As Double
        Dim TempTime As String = ""
        Dim CurDegPrev As Double
        Dim CurDegFut As Double
        Dim DegDiff As Double
        Dim x As Integer
        Dim strDateKey As String
        Dim RBuf As String = Space(78)
        Dim RBuf2 As String = Space(78)
        Dim SignBuf As String = Space(2)
        Dim fnum As String
        Dim fnum2 As String
        Dim LastAspect1 As String = "  "
        Dim LastAspect2 As String = "  "
        Dim LastAspect3 As String = "  "
        Dim LastAspect4 As String = "  "
        Dim strPlanetName As String = ""
        Dim strAspectName As String = ""
        Dim LunArr As Object     ' array to store progressed moon data
        Dim strEphFile As String
        Dim dtmErrectionDate As Date                ' the maximum erection date that impacts upon the peak of the moons effect
        Dim dtmBaseDateTime As Date                 ' the base time for the effect of the next aspect in the list - i.e. when the aspect starts to become effective in all directions.
        Dim strCentury As String
        Dim sngPeakDateAspect As Double
        'these below are from the natal version
        Dim DegL As Double
        Dim DateConvert As String = ""
        Dim ModifierFactor As Double
        Dim MaxErectionFactor As Double

        ' Rows 0 to 104 hold one day each, with the moon's degree in column 0 and its date in
        ' column 1. The scan below reads rows up to 102.
        ReDim LunArr(105, 1)

        On Error GoTo ErrHandler

        ' Ephemeris keys use slashes only, so dots and dashes are converted before the lookup.
        If InStr(strGMTBirthDate, ".") Then
            strGMTBirthDate = Replace(strGMTBirthDate, ".", "/")           'gets rid of any dots to replace slashes
        End If

        If InStr(strGMTBirthDate, "-") Then                         'gets rid of any dashes to replace slashes
            strGMTBirthDate = Replace(strGMTBirthDate, "-", "/")
        End If

        strDateKey = strGMTBirthDate

        '---------------------------your birthdate and which file relets here--------------------------------

        If Strings.Left(strDateKey, 1) = "0" Then
            ' Ephemeris keys pad single digits with a space, so a leading zero is turned into a
            ' space to match.
            strDateKey = " " + Mid(strDateKey, 2)                     'removes any initial zero from day string
        End If

        ' Position 7 is the tens digit of the two-digit year in the fixed-width key. A space or 1
        ' gives 20xx, so 00 to 19 fall in 2000-2019, and anything else gives 19xx.
        If Mid(strDateKey, 7, 1) = " " Or Mid(strDateKey, 7, 1) = "1" Then    'adds a 20 if year started with a space or a 1
            strCentury = "20"
        Else
            strCentury = "19"                                        'adds a 19 for 20th centuary
        End If

        ' A one-digit year is padded with 0, so " 7/ 4/ 5" opens 2005.N and "12/25/85" opens
        ' 1985.N.
        If (Mid(strDateKey, 7, 1) = " ") Then
            strEphFile = My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & "0" & Mid(strDateKey, 8, 1) & ".N"
        Else
            strEphFile = (My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & Mid(strDateKey, 7, 2) & ".N")
        End If

        ' A missing ephemeris file or folder raises an error that goes to ErrHandler.
        Dim objStreamReader As New StreamReader(strEphFile)                 'initialises and builds the filespec

        While objStreamReader.EndOfStream = False

            RBuf = objStreamReader.ReadLine

            ' RBuf stops on the line whose first 8 characters equal the birth date key. If nothing
            ' matches, the loop runs to end of file.
            If strDateKey = Strings.Left(RBuf, 8) Then Exit While

        End While

        ' Reaching end of file here means either no match or a match on the very last line.
        ' Processing goes on only for 31 December, with that last line serving as the next day
        ' too; otherwise End stops the whole application at once.
        If objStreamReader.EndOfStream = True Then
            'we have reached the EOF without finding the correct date so we know
            If DateAndTime.Day(strDateKey) = 31 And Month(strDateKey) = 12 Then               'try the next year and see
                RBuf2 = RBuf

            Else
                MsgBox("Please will you change your system date format to a more standard one to run this system." + vbCrLf + vbCrLf +
                     "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" + vbCrLf +
                      "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" + vbCrLf)
                End
            End If
        Else
            RBuf2 = objStreamReader.ReadLine                                         'gets the next line as we are not at eof
            'this takes care of leading blank lines in ephemeris for some reason
            If RBuf2 = "" Then
                RBuf2 = objStreamReader.ReadLine
            End If
            ' Lines are skipped until the second character is a digit. Running out of lines first
            ' ends the program.
            While Not (IsNumeric(RBuf2.Substring(1, 1)))
                RBuf2 = objStreamReader.ReadLine
                If RBuf2 Is Nothing Then
                    MsgBox("Please will you change your system date format to a more standard one to run this system." + vbCrLf + vbCrLf +
                     "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" + vbCrLf +
                      "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" + vbCrLf)
                    End
                End If
            End While
        End If

        'get the moon positions for the next 105 days
        For XX = 0 To 104

            'need to add 1 to each value below to obtain the correct time
            fnum = Mid(RBuf, 19, 2)
            ' The sign is in columns 19-20, degrees in 17-18 and minutes in 21-22.
            ' minutes*10/6/100 equals minutes/60, so 12 degrees 30 minutes becomes 12.5.
            fnum2 = Mid(RBuf2, 19, 2)
            'Convert today's positions to a global value for addition to natal positions - GMT
            g = GMTvar(fnum, fnum2, Int(CDbl(Mid(RBuf, 17, 2))) + Int(CDbl(Mid(RBuf, 21, 2))) * 10 / 6 / 100, Int(CDbl(Mid(RBuf2, 17, 2))) + Int(CDbl(Mid(RBuf2, 21, 2))) * 10 / 6 / 100, sngGMTBirthPercent)

            ' A negative result is wrapped by adding 30, so -4 becomes 26, and SignBuf then comes
            ' from ReduceSign of the next day's sign. A value of 30 or more leaves SignBuf as it
            ' was set on the previous pass.
            If g < 0 Then
                g = 30 + g
                SignBuf = ReduceSign(fnum2)
            ElseIf g < 30 Then
                SignBuf = fnum
            End If
            'add today's relocated position to that day's incremented planetary position OR
            'add today's relocated position to 105 times 5 degrees (525), then subtract the
            'degree value based on the XX value (0 through 104)

            LunarDegreeFuture = DegTot(SignBuf) + g

            ' Only values above 360 are wrapped, so 365.2 becomes 5.2 while exactly 360 stays.
            If LunarDegreeFuture > 360 Then
                LunarDegreeFuture = LunarDegreeFuture - 360
            End If

            LunArr(XX, 0) = LunarDegreeFuture

            ' CDate of a fixed date, turned back into text, shows the short-date order of the
            ' current culture. A leading 7 or 07 means month first, 99 or 1999 means year first,
            ' and anything else means day first. The ephemeris key in the first characters is
            ' month/day/year, so it is rearranged to match before CDate parses it.
            DateConvert = CStr(CDate("1 Jul 1999"))
            If DateConvert.Substring(0, 1) = "7" Or DateConvert.Substring(0, 2) = "07" Then
                TempTime = Mid(RBuf, 1, 9)
            ElseIf DateConvert.Substring(0, 2) = "99" Or DateConvert.Substring(0, 4) = "1999" Then
                TempTime = Mid(RBuf, 7, 2) + "/" + Mid(RBuf, 1, 2) + "/" + Mid(RBuf, 4, 2)
            Else
                TempTime = Mid(RBuf, 4, 2) + "/" + Mid(RBuf, 1, 2) + "/" + Mid(RBuf, 7, 2)
            End If

            LunArr(XX, 1) = CDate(TempTime)

            ' now read in the next line from the next days ephemeris so that the next days data can be calculated
            RBuf = RBuf2
            RBuf2 = objStreamReader.ReadLine

            If objStreamReader.EndOfStream = True Then                  'most times
                ' At end of file the year before ".N" is raised by one, so ...\2009.N is followed
                ' by ...\2010.N.
                objStreamReader.Close()
                'logically not massive.  ensures ephemeris files kept within one year
                strEphFile = Strings.Left(strEphFile, strEphFile.Length - 6) + Trim(Str(Int(CDbl(Mid(strEphFile, strEphFile.Length - 5, 4))) + 1)) + ".N"

                '---------------------------ephmeris file gets incremented here--------------------------------

                objStreamReader = New StreamReader(strEphFile)                 'initialises the strFileSpec
                ' The first line of each following year's file is read past and never used as a
                ' day.
                objStreamReader.ReadLine()

            End If

            ' Blank and non-data lines between days are skipped the same way as at the start.
            If RBuf2 = "" Then
                RBuf2 = objStreamReader.ReadLine
                While Not (IsNumeric(RBuf2.Substring(1, 1)))
                    RBuf2 = objStreamReader.ReadLine
                End While
            End If

        Next
        objStreamReader.Close()
        'required for crude progression procedure
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Lunar arrays are built - relocated zodaic positions for each day
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Orb = 0.499

        ' This is the same culture test as above, applied to the birth date key; only the
        ' month-first branch adds a time of day.
        DateConvert = CStr(CDate("1 Jul 1999"))
        If DateConvert.Substring(0, 1) = "7" Or DateConvert.Substring(0, 2) = "07" Then
            dtmBaseDateTime = CDate(Mid(strGMTBirthDate, 1, 9) + " 08:10:00 PM")
        ElseIf DateConvert.Substring(0, 2) = "99" Or DateConvert.Substring(0, 4) = "1999" Then
            dtmBaseDateTime = CDate(Mid(strGMTBirthDate, 7, 2) + "/" + Mid(strGMTBirthDate, 1, 2) + "/" + Mid(strGMTBirthDate, 4, 2))
        Else
            dtmBaseDateTime = CDate(Mid(strGMTBirthDate, 4, 2) + "/" + Mid(strGMTBirthDate, 1, 2) + "/" + Mid(strGMTBirthDate, 7, 2))
        End If



        'crude calculation engine - anticipates the enormous variety of effects that will occur and produces 3 things
        ' peak effect date/time for the effect to culminate in
        ' base effect date
        ' maximum erection date - the latest date on which the effect can have some influence on the culmination

        ' could now set up a multiplication factor to cope with an increasing gap between the starting effect date and
        ' the date that the effect peaks on.
        ' i.e. if the gap between base effect date and peak effect is to be quadrupled and the rate of change tripled then
        ' 4 times 3 equals 12
        ' we need to normalise for increasing domination of the next event and any decreasing influence of the previous event
        ' on the onset of the next culmination.

        arg = 0
        CurDegPrev = LunArr(arg, 0)                     'set lunar positions as previous
        LunarDegreePrevious = LunArr(arg, 0)                     'set lunar positions as previous
        CurDegFut = LunArr(arg + 1, 0)                  'set lunar positions as future
        If CurDegFut < CurDegPrev Then
            CurDegFut = 360 + CurDegFut
        End If

        DegDiff = CurDegFut - CurDegPrev                'difference between previous and future positions
        NextDegDiff = LunArr(arg + 2, 0) - CurDegFut        'difference between future and future +1 day

        ' ModifierFactor compares the next day's motion with this day's and halves the gap.
        ' DegDiff 12 with NextDegDiff 15 gives 1 + 3/12/2 = 1.125, and NextDegDiff 9 gives 0.875.
        If NextDegDiff > DegDiff Then                       'calculates the next serving time for the aspect
            ModifierFactor = 1 + (NextDegDiff - DegDiff) / DegDiff / 2      'by pushing it forward towards the next serving
        Else
            ModifierFactor = 1 - (DegDiff - NextDegDiff) / DegDiff / 2      'or pulling it back towards the previous serving
        End If

        'crude moon erection program
        txtHeading = vbCrLf + " Aspect   Planet     Peak Date                   General area of influence around this date " + vbCrLf + vbCrLf
        txtBlock = ""

        While arg < 100
            While CurDegPrev < CurDegFut

                x = 20
                While x < 187
                    ' NatalArr holds records 17 characters apart. The 3-character planet code
                    ' starts 11 characters before the 6-character position. x runs 20, 37 ... 173,
                    ' so exactly ten records are read.
                    strNPlanet = Mid(NatalArr, x - 11, 3)
                    DegL = Val(Mid(NatalArr, x, 6))             'get next planet position
                    ' Past 0 degrees the natal positions are carried on by 360 as well.
                    If CurDegPrev >= 360 Then DegL = DegL + 360
                    ' This is reset before each planet, so an aspect left from the previous planet
                    ' is reported only if GetAspect sets it again.
                    strAspect = "  "

                    ' MaxErectionFactor is the fraction of the day's motion reached at this degree
                    ' step, moved by OffExact in the planet's direction. A day starting at 100
                    ' with the step at 103, OffExact 0 and DegDiff 12 gives 0.25.
                    If DegL > CurDegPrev Then               'if next planet postiton is greater than previous lunar pos
                        DegreeDiff = DegL - CurDegPrev      'difference between the planets and lunar positions
                        MaxErectionFactor = (CurDegPrev + OffExact - LunarDegreePrevious) / DegDiff 'this accounts for the known orbs 
                        'of influence bewtween various aspects.  plus the degree difference meads the maximum onset or retreat in days of
                        'a modifier whilst always retaining the maximum - doesn't account for the planetary power differential but assumes 
                        'for now that if you can see it then its got a maximum effech
                    Else
                        DegreeDiff = CurDegPrev - DegL
                        MaxErectionFactor = (CurDegPrev - OffExact - LunarDegreePrevious) / DegDiff
                    End If

                    GetAspect()                          'get the aspect

                    ' get write string
                    If strAspect <> "  " Then                                'if an aspect has occurred on this day

                        ' LastAspect1 to LastAspect4 keep the last four distinct aspect and planet keys,
                        ' such as "TRSUN". A repeat of the newest key is skipped quietly. A repeat of one of
                        ' the three older keys skips this planet and goes on to the next.
                        If strAspect & strNPlanet <> LastAspect1 Then             'only if an aspect has not just occured

                            If strAspect & strNPlanet = LastAspect4 Or strAspect & strNPlanet = LastAspect3 Or strAspect & strNPlanet = LastAspect2 Then
                                x = x + 17
                                Continue While          'don't recalculate aspect
                            End If

                            LastAspect4 = LastAspect3           'changed to make sure that the code calculates every 3rd aspect
                            LastAspect3 = LastAspect2           'dont ask me why, it just does
                            LastAspect2 = LastAspect1

                            LastAspect1 = strAspect & strNPlanet      'stores the latest aspect
                            Select Case strAspect
                                Case "SX"
                                    strAspectName = "Sextile "
                                Case "TR"
                                    strAspectName = "Trine   "
                                Case "SQ"
                                    strAspectName = "Square  "
                                Case "OP"
                                    strAspectName = "Opposite"
                                Case "CO"
                                    strAspectName = "Conjunct"
                                Case "S+"
                                    strAspectName = "Semi-sxt"
                                Case "S-"
                                    strAspectName = "Semi-sqr"
                                Case "IN"
                                    strAspectName = "Inconj  "
                            End Select

                            Select Case strNPlanet
                                Case "SUN"
                                    strPlanetName = "Sun      "
                                Case "MOO"
                                    strPlanetName = "Moon     "
                                Case "MER"
                                    strPlanetName = "Mercury  "
                                Case "VEN"
                                    strPlanetName = "Venus    "
                                Case "MAR"
                                    strPlanetName = "Mars     "
                                Case "JUP"
                                    strPlanetName = "Jupiter  "
                                Case "SAT"
                                    strPlanetName = "Saturn   "
                                Case "URA"
                                    strPlanetName = "Uranus   "
                                Case "NEP"
                                    strPlanetName = "Neptune  "
                                Case "PLU"
                                    strPlanetName = "Pluto    "
                            End Select

                            'has to account for the increasing distance between enactor and erecter 
                            If NextDegDiff > DegDiff Then               'if the degree differential between successive days is greater...
                                ModifierFactor = 1 + (NextDegDiff - DegDiff) / DegDiff / 2      'then only half of that difference excess is evenly
                                'shared between the aspect and the erecter (if the successive day differential degree-wise is twice that of the 
                                'present aspect then the aspect starts two days earlier - similarly, ending two days later.  this results in 
                                'an 'average' situation.  these extensions are also true for more extreme multipliers.
                            Else
                                ModifierFactor = 1 - (DegDiff - NextDegDiff) / DegDiff / 2
                            End If

                            ' Values outside 0.5 to 1.5 are reset to 1 rather than clamped, so 1.6
                            ' becomes 1, not 1.5.
                            If ModifierFactor > 1.5 Or ModifierFactor < 0.5 Then     'so make modifier factor has an upper bound
                                ModifierFactor = 1
                            End If

                            If DegL > CurDegPrev Then               'if next planet postiton is greater than previous lunar position
                                MaxErectionFactor = (CurDegPrev + OffExact - LunarDegreePrevious) / DegDiff 'this accounts for the known orbs 
                                'of influence bewtween various aspects.  plus the degree difference meads the maximum onset or retreat in days of
                                'a modifier whilst always retaining the maximum - doesn't account for the planetary power differential but assumes 
                                'for now that if you can see it then its got a maximum effech
                            Else
                                MaxErectionFactor = (CurDegPrev - OffExact - LunarDegreePrevious) / DegDiff
                            End If

                            ' With 0.25 and a ModifierFactor of 1 this is 365.14 * 0.25, about 91
                            ' days after dtmBaseDateTime.
                            sngPeakDateAspect = 365.14 * MaxErectionFactor * ModifierFactor  'as the moon progresses faster than the planets one day equals one year

                            dtmErrectionDate = DateAdd(DateInterval.Day, sngPeakDateAspect, dtmBaseDateTime)     'change to modified time

                            ' MMDD alone chooses the printed order, independent of the culture
                            ' test used for parsing.
                            If MMDD Then

                                txtBlock = txtBlock & " " & strAspectName & " " & strPlanetName & "  " & _
                               String.Format("{0:MM/dd/yyyy}", dtmErrectionDate) + "   " & GetEffect(strAspect, strNPlanet, arg) & vbCrLf

                            Else

                                txtBlock = txtBlock & " " & strAspectName & " " & strPlanetName & "  " & _
                                 String.Format("{0:dd/MM/yyyy}", dtmErrectionDate) + "   " & GetEffect(strAspect, strNPlanet, arg) & vbCrLf
                            End If

                        End If    'if (strAspect & strNPlanet <> LastAspect1) then
                    End If    'if (strAspect <> "  ") then

                    x = x + 17
                End While       'while x < 187

                CurDegPrev += 1
            End While

            arg += 1
            CurDegPrev = LunArr(arg, 0)

            LunarDegreePrevious = LunArr(arg, 0)
            CurDegFut = LunArr(arg + 1, 0)
            ' Past 0 degrees the next day's position is the smaller one, so it is carried on by
            ' 360: 355 then 8 becomes 355 then 368.
            If CurDegFut < CurDegPrev Then
                CurDegFut = 360 + CurDegFut
            End If

            DegDiff = CurDegFut - CurDegPrev                'difference between previous and future positions
            NextDegDiff = LunArr(arg + 2, 0) - CurDegFut        'difference between future and future +1 day
            ' Wrapping by 360 keeps the difference positive across 0 degrees, so 5 - 350 = -345
            ' becomes 15.
            If NextDegDiff < 0 Then
                NextDegDiff = 360 + NextDegDiff
            End If

            ' One lunar day stands for one year, so each day row moves the base date on a year.
            ' Peaks for row arg count from the birth base date plus arg years.
            dtmBaseDateTime = DateAdd(DateInterval.Year, 1, dtmBaseDateTime)       'change to modified time - 1 year later
        End While

        'dump output to screen
        Dim frmResults As New frmResults
        frmResults.Text = "Progressed Moon Report"
        frmResults.txtResults.Text = txtHeading + txtBlock
        frmResults.Show()

        Exit Sub

ErrHandler:
        ' Error 76 is the runtime's path-not-found error, raised when the ephemeris folder is
        ' missing, and it ends the application. Any other error shows its message and returns
        ' without a report.
        If Err.Number = 76 Then
            MsgBox("Sorry, the Lucky Days program has not been installed correctly.  " + vbCrLf + vbCrLf +
            "To install the program, double-click on the 'Setup.exe' application.  " + vbCrLf + vbCrLf +
            "The program won't run if you just copy it to another computer, you must first run the Setup application.  ")
            End
        Else
            If Not objStreamReader Is Nothing Then objStreamReader.Close()
            MsgBox(Err.Description)
        End If
        Exit Sub
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Dim xNewform As New frmNew()

        xNewform.Show()

    End Sub

    ''' <summary>
    ''' Builds the 8-character m/d/yy key the ephemeris uses, padding single-digit fields with a
    ''' space. 4 July 1985 gives " 7/ 4/85" and 4 July 2005 gives " 7/ 4/ 5".
    ''' </summary>
    Public Sub GetstrBirthDates()

        Dim datStrYear As String

        ' The third character is the tens digit of the year; a 0 there leaves a single digit,
        ' padded with a space.
        If Mid(LTrim(cboBirthYear.Text), 3, 1) = "0" Then
            datStrYear = " " + Strings.Right(cboBirthYear.Text, 1)
        Else
            datStrYear = Strings.Right(cboBirthYear.Text, 2)
        End If

        ' Indexes 0 to 8 are months 1 to 9, which need the pad. With nothing selected the index is
        ' -1 and the field becomes 0.
        If cboBirthMonth.SelectedIndex < 9 Then
            If cboBirthDay.SelectedIndex < 9 Then
                strGMTBirthDate = " " & LTrim(Str(cboBirthMonth.SelectedIndex + 1)) & "/ " & LTrim(Str(cboBirthDay.SelectedIndex + 1)) & "/" & datStrYear
            Else
                strGMTBirthDate = " " & LTrim(Str(cboBirthMonth.SelectedIndex + 1)) & "/" & LTrim(Str(cboBirthDay.SelectedIndex + 1)) & "/" & datStrYear
            End If
        Else
            If cboBirthDay.SelectedIndex < 9 Then
                strGMTBirthDate = LTrim(Str(cboBirthMonth.SelectedIndex + 1)) & "/ " & LTrim(Str(cboBirthDay.SelectedIndex + 1)) & "/" & datStrYear
            Else
                strGMTBirthDate = LTrim(Str(cboBirthMonth.SelectedIndex + 1)) & "/" & LTrim(Str(cboBirthDay.SelectedIndex + 1)) & "/" & datStrYear
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns the birth hour into a percent of a day, so 18 gives 75. Hours above 24 fall early
    ''' the next day and use 100*(t-24)/24, so 30 gives 25, and negative hours keep their sign, so
    ''' -6 gives -25.
    ''' </summary>
    Private Sub CalculateGMTBirthPercent()

        On Error GoTo ErrHandler

        If sngGMTBirthTime > 24 Then
            sngGMTBirthPercent = 100 * (sngGMTBirthTime - 24) / 24
        ElseIf sngGMTBirthTime < 0 Then
            sngGMTBirthPercent = 100 * (sngGMTBirthTime) / 24
        Else
            sngGMTBirthPercent = 100 * sngGMTBirthTime / 24
        End If

ResumeHere:
        Exit Sub

ErrHandler:
        MsgBox(Err.Description)
        Resume ResumeHere

    End Sub

    ''' <summary>
    ''' Longitude is scaled so 180 degrees is 100. Time A adds 30 in the east or 25 in the west, and
    ''' E adds 60 or 50. For example, 90 East with E gives 110, capped at 99.
    ''' </summary>
    Private Sub CalculateGMTCurrentPercent()

        On Error GoTo ErrHandler

        'this routine is entirely empirical and arrived at after much trial and error
        If cboCurrentEastWest.Text = "East" Then

            sngGMTCurrentPercent = 100 * sngCurrentLongitude / 180

            If mGamblingTime = "A" Then
                sngGMTCurrentPercent = sngGMTCurrentPercent + 30
            ElseIf mGamblingTime = "E" Then
                sngGMTCurrentPercent = sngGMTCurrentPercent + 60
            End If

            'make the possible variation bounded - may not be correct, but is safe
            If sngGMTCurrentPercent < 0 Then
                sngGMTCurrentPercent = 1
            End If

            If sngGMTCurrentPercent > 99 Then
                sngGMTCurrentPercent = 99
            End If

        Else

            sngGMTCurrentPercent = 100 * sngCurrentLongitude / 180

            If mGamblingTime = "A" Then
                sngGMTCurrentPercent = sngGMTCurrentPercent + 25
            ElseIf mGamblingTime = "E" Then
                sngGMTCurrentPercent = sngGMTCurrentPercent + 50
            End If

            ' The western branch only caps at 99, so a negative result stays negative.
            If sngGMTCurrentPercent > 99 Then
                sngGMTCurrentPercent = 99
            End If

        End If

ResumeHere:
        Exit Sub

ErrHandler:
        MsgBox(Err.Description)
        Resume ResumeHere

    End Sub

End Class
