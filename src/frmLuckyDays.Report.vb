Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts every report. The birth fields give the natal chart; the progressed moon is then
    ''' listed by CalculateMoon, and every other report walks the window a day at a time, putting
    ''' each aspect of a moving planet to a natal planet into GraphArr. Column 0 is the day before
    ''' the chosen date, columns 1 to MaxDays the chosen date and the days after it.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strEastWest As String = cboBirthEastWest.Text
        Dim strReport, strLine, strTo As String
        Dim t, n, r, d, Score As Short

        'birth time as SaveDefaults builds it, less the daylight saving hours
        If cboBirthAMPM.Text = "AM" Then
            strBirthTime = Trim(cboBirthHours.Text) & ":" & Trim(cboBirthMinutes.Text)
        Else
            strBirthTime = Trim(Str(Int(CDbl(cboBirthHours.Text)) + 12)) & ":" & Trim(cboBirthMinutes.Text)
        End If
        sngBirthTime = SingleTime(strBirthTime) - cboDaylightSavings.SelectedIndex
        strAccuracy = cboAccuracy.Text
        AccurateTime = (cboAccuracy.SelectedIndex = 0)
        sngBirthLongitude = CDbl(cboBirthLongitudeDegrees.Text) + CDbl(cboBirthLongitudeMinutes.Text) / 60
        sngCurrentLongitude = CDbl(cboCurrentLongitudeDegrees.Text) + CDbl(cboCurrentLongitudeMinutes.Text) / 60

        GetstrBirthDates()
        SetPercentOffCentre(strEastWest)
        CalculateGMTBirthTime(strEastWest)
        CalculateGMTBirthPercent()
        CalculateGMTCurrentPercent()
        SignArr = "ArTaGeCnLeViLiScSgCpAqPi"
        GetNatal()
        SetupDates()

        If mProgressionReport = "M" Then
            CalculateMoon()
            Exit Sub
        End If

        ReDim GraphArr(MaxRows, MaxDays)
        ReDim SimpleArr(MaxDays)
        MiddleLine = 27
        AnnualReturn = " "
        StopRun = False
        TotalMovement = 0
        PreviousDayCount = 0
        PreviousDayWasABeak = False
        txtBody = ""

        nDay = 0
        Do While nDay <= MaxDays
            For r = 0 To MaxRows
                GraphArr(r, nDay) = "....."
            Next
            SimpleArr(nDay) = ""
            If MMDD Then GraphArr(MiddleLine, nDay) = Format(dtDateFrom, "MM/dd") Else GraphArr(MiddleLine, nDay) = Format(dtDateFrom, "dd/MM")

            GetToday()
            If StopRun Then Exit Do

            GoodCount = 0
            BadCount = 0
            Score = 0
            ' Records are 17 characters apart in TodayArr and NatalArr: the planet code at 9 and
            ' the 360 degree position at 20. The transiting Moon has no rows.
            For t = 0 To 9
                strTPlanet = Mid(TodayArr, 9 + 17 * t, 3)
                If strTPlanet <> "MOO" Then
                    For n = 0 To 9
                        strNPlanet = Mid(NatalArr, 9 + 17 * n, 3)
                        DegreeDiff = Math.Abs(Val(Mid(TodayArr, 20 + 17 * t, 6)) - Val(Mid(NatalArr, 20 + 17 * n, 6)))
                        strAspect = "  "
                        GetAspect()
                        If strAspect <> "  " Then
                            FindLine()
                            ' CO c, SX *, TR t, SQ s, OP o, S+ +, S- -, IN i: "VEcSU" is Venus
                            ' conjunct the natal Sun.
                            DisplayAspect = Strings.Left(strTPlanet, 2) & Mid("c*tso+-i", (InStr("COSXTRSQOPS+S-IN", strAspect) + 1) \ 2, 1) & Strings.Left(strNPlanet, 2)
                            For r = nLine To nLine + 2
                                If GraphArr(r, nDay) = "....." Then GraphArr(r, nDay) = DisplayAspect : Exit For
                            Next
                            If AboveLine Then
                                GoodCount += 1
                                Score += 1
                                If strTPlanet = "VEN" Or strTPlanet = "JUP" Then Score += 1
                            Else
                                BadCount += 1
                            End If
                            If strAspect = "CO" Then
                                Select Case strTPlanet & strNPlanet
                                    Case "VENVEN" : AnnualReturn = "V"
                                    Case "JUPJUP" : AnnualReturn = "J"
                                    Case "SATSAT" : AnnualReturn = "S"
                                    Case "JUPSUN" : AnnualReturn = "$"
                                End Select
                            End If
                            ' Progressions list each aspect on the day it forms; a day stands for
                            ' a year of life, so column 1 is age 0.
                            If (mProgressionReport = "P" Or mProgressionReport = "S") And nDay > 0 Then
                                If GraphArr(nLine, nDay - 1) <> DisplayAspect And GraphArr(nLine + 1, nDay - 1) <> DisplayAspect And GraphArr(nLine + 2, nDay - 1) <> DisplayAspect Then
                                    txtBody = txtBody & " Age " & Format(nDay - 1, "00") & "   " & DisplayAspect & "   " & GetEffect(strAspect, strNPlanet, nDay - 1) & vbCrLf
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            ' Lucky days: a beak is the first day clear of bad transits while good ones go on. The
            ' day after it is 'Lucky', unless a new bad transit starts then, which leaves the beak
            ' between two bad transits and marks it with question marks.
            If mFullOrLucky = "L" And mProgressionReport = " " And nDay > 0 Then
                If PreviousDayWasABeak Then
                    If BadCount > 0 Then
                        GraphArr(58, nDay - 1) = ".???."
                    Else
                        GraphArr(59, nDay) = "Lucky"
                        SimpleArr(nDay) = "L"
                    End If
                End If
                PreviousDayWasABeak = (PreviousDayCount > 0 And BadCount = 0 And GoodCount > 0)
                If PreviousDayWasABeak Then
                    GraphArr(58, nDay) = Strings.Left(Strings.Left("$$$$$", Score) & "....", 5)
                    GraphArr(59, nDay) = "$--->"
                    SimpleArr(nDay) = "$"
                ElseIf mBestOrPossible = "P" And GoodCount >= 2 And GoodCount > 2 * BadCount Then
                    GraphArr(60, nDay) = "Poss."
                    SimpleArr(nDay) = "P"
                End If
            End If
            PreviousDayCount = BadCount

            dtDateFrom = dtDateFrom.AddDays(1)
            nDay += 1
        Loop

        If mProgressionReport = "P" Then
            strReport = "Progressed Planets"
        ElseIf mProgressionReport = "S" Then
            strReport = "Solar Arc"
        ElseIf mFullOrLucky = "D" Then
            strReport = "Daily Chart"
        ElseIf mFullOrLucky = "F" Then
            strReport = "Full Transits"
        Else
            strReport = "Lucky Days"
        End If
        txtHeading = vbCrLf & " " & strReport & " for " & cboName.Text & " from " & FullDate(strDateFrom) & " to " & FullDate(strDateTo) & vbCrLf & vbCrLf
        ' The graph shows 18 days, the calendar the whole window.
        If mGraphics Then strTo = strGraphicDateTo Else strTo = strDateTo
        txtGraphHeading = Space(25) & UCase(strReport & " for " & cboName.Text & " from " & FullDate(strDateFrom) & " to " & FullDate(strTo))

        ' Twelve days a band, printing the date line and every row that holds something.
        txtBlock = ""
        intReportRows = 0
        For d = 1 To MaxDays Step 12
            For r = 0 To MaxRows
                strLine = ""
                For n = d To Math.Min(d + 11, MaxDays)
                    strLine = strLine & " " & GraphArr(r, n)
                Next
                If r = MiddleLine Or strLine.Replace(" .....", "") <> "" Then
                    txtBlock = txtBlock & strLine & vbCrLf
                    intReportRows += 1
                End If
            Next
            txtBlock = txtBlock & vbCrLf
        Next
        txtBlock = txtBlock & txtBody
        txtKey = vbCrLf & " Planets: SU Sun, MO Moon, ME Mercury, VE Venus, MA Mars, JU Jupiter," & vbCrLf & _
            " SA Saturn, UR Uranus, NE Neptune, PL Pluto." & vbCrLf & _
            " Aspects: c conjunct, * sextile, t trine, s square, o opposite," & vbCrLf & _
            " + semi-sextile, - semi-square, i inconjunct." & vbCrLf & _
            " Good transits are above the date line, bad ones below.  $ to $$$$$ and" & vbCrLf & _
            " $--->: a lucky (beak) day; Lucky: the day after it; .???.: a lucky day" & vbCrLf & _
            " between two bad transits; Poss.: a possible day." & vbCrLf

        If mGraphics Or Simple Then
            Dim frmG As New frmGraph
            frmG.Show()
        Else
            Dim frmR As New frmResults
            frmR.Text = strReport & " Report"
            If mShowLegend Then frmR.txtResults.Text = txtHeading & txtBlock & txtKey Else frmR.txtResults.Text = txtHeading & txtBlock
            frmR.Show()
        End If

    End Sub

End Class
