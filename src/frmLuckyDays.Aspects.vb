' Helpers for a transit report form that turn zodiac sign codes and degrees into 0–360 longitudes
' and back, estimate a planet's position between two tabulated positions, and classify the angular
' gap between a transiting and a natal planet as an aspect. GetAspect and FindLine do not take
' parameters or return values. They read and write fields shared across the form, such as
' DegreeDiff, Orb, strTPlanet, strNPlanet, strAspect, OffExact, AboveLine and nLine. For that
' reason the caller sets DegreeDiff and both planet codes first, calls GetAspect, and then calls
' FindLine to place whatever aspect was produced.
Option Strict Off
Option Explicit On 
Imports RichTextBoxPrintCtrl

Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the sign before the given one in the cycle, wrapping so that Ar gives Pi. Each test
    ''' compares the unchanged Sign argument, so only one assignment can fire. An unrecognised code
    ''' returns an empty string.
    ''' </summary>
    Private Function ReduceSign(ByRef Sign As String) As String

        ReduceSign = ""

        If Sign = "Ar" Then ReduceSign = "Pi"
        If Sign = "Ta" Then ReduceSign = "Ar"
        If Sign = "Ge" Then ReduceSign = "Ta"
        If Sign = "Cn" Then ReduceSign = "Ge"
        If Sign = "Le" Then ReduceSign = "Cn"
        If Sign = "Vi" Then ReduceSign = "Le"
        If Sign = "Li" Then ReduceSign = "Vi"
        If Sign = "Sc" Then ReduceSign = "Li"
        If Sign = "Sg" Then ReduceSign = "Sc"
        If Sign = "Cp" Then ReduceSign = "Sg"
        If Sign = "Aq" Then ReduceSign = "Cp"
        If Sign = "Pi" Then ReduceSign = "Aq"


    End Function

    ''' <summary>
    ''' Walks SignArr in two-character steps and adds 30 degrees for every pair passed before the
    ''' match. A code found at the third pair (i = 5) therefore gives 60 + SignDegrees. If the code
    ''' is absent, the loop runs off the end, so a 24-character SignArr would yield 360 +
    ''' SignDegrees.
    ''' </summary>
    Private Function ConvertTo360(ByRef Sign As String, ByVal SignDegrees As Double) As Double

        Dim TotDeg As Double = 0
        ' Declared as Object, so the comparison and addition below are late bound, which works
        ' because Option Strict is Off.
        Dim i As Object = 1

        Do While i < SignArr.Length
            If Sign = Mid(SignArr, i, 2) Then Exit Do
            i = i + 2
            TotDeg = TotDeg + 30
        Loop

        ConvertTo360 = TotDeg + SignDegrees

    End Function

    ''' <summary>
    ''' Both arguments are ByRef, so the +360 unwrapping below also changes the caller's variables.
    ''' </summary>
    Private Function GetTruePos(ByRef sngPos1 As Double, ByRef sngPos2 As Double) As Double

        ' Moves a pair that straddles 0° onto one continuous scale, for example 355 and 3 become
        ' 355 and 363, so the differences below stay small.
        If sngPos1 > 350 And sngPos2 < 10 Then sngPos2 = sngPos2 + 360
        If sngPos1 < 10 And sngPos2 > 350 Then sngPos1 = sngPos1 + 360

        Dim sngPosn As Double

        ' Below 50 percent the full percentage scales the gap. From 50 upward only the excess over
        ' 50 does. Example with pos1 = 100 and pos2 = 101: at 30 percent the else branch gives 100
        ' − 0.3 = 99.7, and at 70 percent it gives 100 + 0.2 = 100.2.
        If sngGMTCurrentPercent < 50 Then
            'Gets the current estimated Planetary Position
            If sngPos1 > sngPos2 And (sngPos1 - sngPos2) < 20 And (sngPos1 - sngPos2) > 0 Then
                sngPosn = sngPos1 + (((sngPos1 - sngPos2) * sngGMTCurrentPercent) / 100)
                ' A result outside 0–359.99 falls back to an input value. That value may already
                ' carry the +360 adjustment, so the function can still return more than 360.
                If sngPosn < 0 Or sngPosn > 359.99 Then sngPosn = sngPos1
            Else
                sngPosn = sngPos1 - (((sngPos2 - sngPos1) * sngGMTCurrentPercent) / 100)
                If sngPosn < 0 Or sngPosn > 359.99 Then sngPosn = sngPos2
            End If
        Else
            If sngPos1 > sngPos2 And (sngPos1 - sngPos2) < 20 And (sngPos1 - sngPos2) > 0 Then
                sngPosn = sngPos1 - ((((sngPos1 - sngPos2) * (sngGMTCurrentPercent - 50))) / 100)
                If sngPosn < 0 Or sngPosn > 359.99 Then sngPosn = sngPos1
            Else
                sngPosn = sngPos1 + (((sngPos2 - sngPos1) * (sngGMTCurrentPercent - 50)) / 100)
                If sngPosn < 0 Or sngPosn > 359.99 Then sngPosn = sngPos2
            End If
        End If

        GetTruePos = sngPosn
    End Function

    ''' <summary>
    ''' Has no declared return type, so it returns Object. Any value below 0, or 360 and above,
    ''' leaves the default "xx". Each 30-degree band maps to one code, for example 95 gives Cn.
    ''' </summary>
    Private Function GetSign(ByRef TotDegrees As Double)

        GetSign = "xx"

        If TotDegrees >= 330 And TotDegrees < 360 Then GetSign = "Pi"
        If TotDegrees >= 300 And TotDegrees < 330 Then GetSign = "Aq"
        If TotDegrees >= 270 And TotDegrees < 300 Then GetSign = "Cp"
        If TotDegrees >= 240 And TotDegrees < 270 Then GetSign = "Sg"
        If TotDegrees >= 210 And TotDegrees < 240 Then GetSign = "Sc"
        If TotDegrees >= 180 And TotDegrees < 210 Then GetSign = "Li"
        If TotDegrees >= 150 And TotDegrees < 180 Then GetSign = "Vi"
        If TotDegrees >= 120 And TotDegrees < 150 Then GetSign = "Le"
        If TotDegrees >= 90 And TotDegrees < 120 Then GetSign = "Cn"
        If TotDegrees >= 60 And TotDegrees < 90 Then GetSign = "Ge"
        If TotDegrees >= 30 And TotDegrees < 60 Then GetSign = "Ta"
        If TotDegrees >= 0 And TotDegrees < 30 Then GetSign = "Ar"

    End Function

    ''' <summary>
    ''' Returns the degrees within the current 30-degree sign, for example 275.5 gives 5.5. Values
    ''' outside 0 to below 360 return 0. Like GetSign, the result is Object.
    ''' </summary>
    Private Function GetRemainder(ByRef TotDegrees As Double)

        GetRemainder = 0.0

        If TotDegrees >= 330 And TotDegrees < 360 Then GetRemainder = TotDegrees - 330
        If TotDegrees >= 300 And TotDegrees < 330 Then GetRemainder = TotDegrees - 300
        If TotDegrees >= 270 And TotDegrees < 300 Then GetRemainder = TotDegrees - 270
        If TotDegrees >= 240 And TotDegrees < 270 Then GetRemainder = TotDegrees - 240
        If TotDegrees >= 210 And TotDegrees < 240 Then GetRemainder = TotDegrees - 210
        If TotDegrees >= 180 And TotDegrees < 210 Then GetRemainder = TotDegrees - 180
        If TotDegrees >= 150 And TotDegrees < 180 Then GetRemainder = TotDegrees - 150
        If TotDegrees >= 120 And TotDegrees < 150 Then GetRemainder = TotDegrees - 120
        If TotDegrees >= 90 And TotDegrees < 120 Then GetRemainder = TotDegrees - 90
        If TotDegrees >= 60 And TotDegrees < 90 Then GetRemainder = TotDegrees - 60
        If TotDegrees >= 30 And TotDegrees < 60 Then GetRemainder = TotDegrees - 30
        If TotDegrees >= 0 And TotDegrees < 30 Then GetRemainder = TotDegrees

    End Function

    ''' <summary>
    ''' Sets Orb, then tests DegreeDiff against each aspect angle from 30 up to 300, and finally
    ''' against the 0/360 conjunction. The first band that matches wins, so a CustomOrb wide enough
    ''' to overlap two bands resolves to the smaller angle. When a band matches but its SettingsArr
    ''' flag is not 1, strAspect and OffExact are not assigned and keep their values from the
    ''' previous call.
    ''' </summary>
    Private Sub GetAspect()

        ''FULL REPORT - DEFAULT ORB' Except Moon
        ''LUCKY DAYS REPORT - DEFAULT ORB' Except Mars

        '1. Orbs for Full Report
        Orb = 1
        ' For the "M" report the orb stays at 1, and none of the Moon, bias or Mars rules below
        ' apply.
        If mProgressionReport = "M" Then
            'use 1 degree Orb for Migraine report

            'Do Nothing

        Else
            ' Leaves without touching strAspect, so the caller still sees the result of the
            ' previous call.
            If strNPlanet = "MOO" And (mIncludeMoon = False) Then Exit Sub

            If mOrbSelection = "C" Then
                Orb = CustomOrb
            Else
                ' With bias on, only a Venus transit gets orbs other than 1: 2.5 to Jupiter or
                ' Saturn, 0.7 to Mercury, and 1.2 to everything else.
                If mIncludeBias = True Then
                    'new Bias Levels
                    '(1 Degree diffs 0.7, 1.2, 2.5)
                    If strTPlanet = "VEN" Then
                        If strNPlanet = "JUP" Or strNPlanet = "SAT" Then
                            Orb = 2.5
                        ElseIf strNPlanet = "URA" Or strNPlanet = "NEP" Or strNPlanet = "PLU" Or strNPlanet = "MAR" Then
                            Orb = 1.2
                        ElseIf strNPlanet = "MER" Then
                            Orb = 0.7
                        Else
                            Orb = 1.2
                        End If
                    Else
                        Orb = 1
                    End If
                Else
                    If mOrbSelection = "1" Then
                        Orb = 1
                    ElseIf mOrbSelection = "2" Then
                        Orb = 2
                    Else
                        Orb = CustomOrb
                    End If

                End If

            End If

            ' Mars overrides the orb chosen above. With bias on and selection "1" it gets 1.1. In
            ' every other non-custom case the earlier orb stands.
            If strTPlanet = "MAR" Then
                If mOrbSelection = "C" Then
                    Orb = CustomOrb
                Else
                    If mIncludeBias = True Then
                        If mOrbSelection = "1" Then
                            Orb = 1.1
                        End If
                    End If
                End If
            End If

        End If

        '2. Get Aspect
        If DegreeDiff >= (30 - Orb) And DegreeDiff <= (30 + Orb) Then

            ' OffExact is always the absolute distance from the exact angle. With Orb 1 and
            ' DegreeDiff 30.4 it becomes 0.4.
            If SettingsArr(6) = 1 Then
                If DegreeDiff < 30 Then OffExact = 30 - DegreeDiff Else OffExact = DegreeDiff - 30
                strAspect = "S+"
            End If

        ElseIf DegreeDiff >= (45 - Orb) And DegreeDiff <= (45 + Orb) Then

            If SettingsArr(5) = 1 Then
                If DegreeDiff < 45 Then OffExact = 45 - DegreeDiff Else OffExact = DegreeDiff - 45
                strAspect = "S-"
            End If

        ElseIf DegreeDiff >= (60 - Orb) And DegreeDiff <= (60 + Orb) Then

            If SettingsArr(0) = 1 Then
                If DegreeDiff < 60 Then OffExact = 60 - DegreeDiff Else OffExact = DegreeDiff - 60
                strAspect = "SX"
            End If


        ElseIf DegreeDiff >= (90 - Orb) And DegreeDiff <= (90 + Orb) Then

            If SettingsArr(3) = 1 Then
                If DegreeDiff < 90 Then OffExact = 90 - DegreeDiff Else OffExact = DegreeDiff - 90
                ' For an outer transit planet, a square is kept in "F" and "D" reports. Otherwise
                ' only Saturn squares to Sun, Moon, Venus, Mars or Jupiter are kept, and any other
                ' square is blanked.
                If strTPlanet = "JUP" Or strTPlanet = "SAT" Or strTPlanet = "URA" Or strTPlanet = "NEP" Or strTPlanet = "PLU" Then

                    If mFullOrLucky = "F" Or mFullOrLucky = "D" Then strAspect = "SQ" Else If strTPlanet = "SAT" And (strNPlanet = "SUN" Or strNPlanet = "MOO" Or strNPlanet = "VEN" Or strNPlanet = "MAR" Or strNPlanet = "JUP") Then strAspect = "SQ" Else strAspect = "  "

                Else
                    ' The empty Then branch leaves strAspect unchanged for Venus to Jupiter, so
                    ' that pair is not marked as a square here.
                    If strTPlanet = "VEN" And strNPlanet = "JUP" Then Else strAspect = "SQ"
                End If
                'See Lucky Days Report below
                If mFullOrLucky = "F" Or mFullOrLucky = "D" Or mProgressionReport = "M" Then
                    strAspect = "SQ"
                End If
            End If

        ElseIf DegreeDiff >= (120 - Orb) And DegreeDiff <= (120 + Orb) Then

            If SettingsArr(1) = 1 Then
                If DegreeDiff < 120 Then OffExact = 120 - DegreeDiff Else OffExact = DegreeDiff - 120
                strAspect = "TR"
            End If

        ElseIf DegreeDiff >= (150 - Orb) And DegreeDiff <= (150 + Orb) Then

            If SettingsArr(7) = 1 Then

                If DegreeDiff < 150 Then OffExact = 150 - DegreeDiff Else OffExact = DegreeDiff - 150
                strAspect = "IN"
            End If

        ElseIf DegreeDiff >= (180 - Orb) And DegreeDiff <= (180 + Orb) Then

            If SettingsArr(4) = 1 Then
                If DegreeDiff < 180 Then OffExact = 180 - DegreeDiff Else OffExact = DegreeDiff - 180
                If strTPlanet = "JUP" Or strTPlanet = "SAT" Or strTPlanet = "URA" Or strTPlanet = "NEP" Or strTPlanet = "PLU" Then
                    If mFullOrLucky = "F" Or mFullOrLucky = "D" Then strAspect = "OP" Else If strTPlanet = "SAT" And (strNPlanet = "SUN" Or strNPlanet = "MOO" Or strNPlanet = "VEN" Or strNPlanet = "MAR" Or strNPlanet = "JUP") Then strAspect = "OP" Else strAspect = "  " 'MOVED JUPITER OPPOSITION TO LUCKY DAYS REPORT ONLY
                Else
                    If strTPlanet = "VEN" And (strNPlanet = "JUP" Or strNPlanet = "SUN" Or strNPlanet = "MOO" Or strNPlanet = "MER") Then Else strAspect = "OP"
                End If
                'See Lucky Days Report below
                If mFullOrLucky = "F" Or mFullOrLucky = "D" Or mProgressionReport = "M" Then
                    strAspect = "OP"
                End If
            End If

        ElseIf DegreeDiff >= (210 - Orb) And DegreeDiff <= (210 + Orb) Then

            If SettingsArr(7) = 1 Then

                If DegreeDiff < 210 Then OffExact = 210 - DegreeDiff Else OffExact = DegreeDiff - 210
                strAspect = "IN"
            End If


        ElseIf DegreeDiff >= (240 - Orb) And DegreeDiff <= (240 + Orb) Then

            If SettingsArr(1) = 1 Then
                If DegreeDiff < 240 Then OffExact = 240 - DegreeDiff Else OffExact = DegreeDiff - 240
                strAspect = "TR"
            End If

        ElseIf DegreeDiff >= (270 - Orb) And DegreeDiff <= (270 + Orb) Then

            If SettingsArr(3) = 1 Then
                If DegreeDiff < 270 Then OffExact = 270 - DegreeDiff Else OffExact = DegreeDiff - 270
                If strTPlanet = "JUP" Or strTPlanet = "SAT" Or strTPlanet = "URA" Or strTPlanet = "NEP" Or strTPlanet = "PLU" Then
                    ' On the 270° side the Saturn list also includes Mercury, and the Venus
                    ' exclusions below also cover Sun, Moon and Mercury, so the two sides of the
                    ' square are not filtered identically.
                    If mFullOrLucky = "F" Or mFullOrLucky = "D" Then strAspect = "SQ" Else If strTPlanet = "SAT" And (strNPlanet = "SUN" Or strNPlanet = "MOO" Or strNPlanet = "MER" Or strNPlanet = "VEN" Or strNPlanet = "MAR" Or strNPlanet = "JUP") Then strAspect = "SQ" Else strAspect = "  "
                Else
                    If strTPlanet = "VEN" And (strNPlanet = "JUP" Or strNPlanet = "SUN" Or strNPlanet = "MOO" Or strNPlanet = "MER") Then Else strAspect = "SQ"
                End If
                'See Lucky Days Report below
                If mFullOrLucky = "F" Or mFullOrLucky = "D" Or mProgressionReport = "M" Then
                    strAspect = "SQ"
                End If
            End If

        Else
            If DegreeDiff >= (300 - Orb) And DegreeDiff <= (300 + Orb) Then

                If SettingsArr(0) = 1 Then
                    If DegreeDiff < 300 Then OffExact = 300 - DegreeDiff Else OffExact = DegreeDiff - 300
                    strAspect = "SX"
                End If

            Else
                ' The conjunction band wraps around zero: a gap below Orb or within Orb of 360
                ' counts.
                If DegreeDiff >= (360 - Orb) Or DegreeDiff < (0 + Orb) Then

                    'Conjunct is special as no consistent pattern
                    If SettingsArr(2) = 1 Then
                        ' A gap just below 360 is measured to 360, so 359.4 gives OffExact 0.6.
                        If DegreeDiff < Orb Then OffExact = DegreeDiff Else If DegreeDiff < 360 Then OffExact = 360 - DegreeDiff Else OffExact = DegreeDiff

                        ' Conjunctions are kept for every report of type "F", "D" or "M", and for
                        ' Sun through Jupiter as transit planets. Otherwise only Saturn conjunct
                        ' Sun or Venus survives.
                        If mFullOrLucky = "F" Or mFullOrLucky = "D" Or mProgressionReport = "M" _
                            Or strTPlanet = "SUN" Or strTPlanet = "MER" Or strTPlanet = "VEN" _
                            Or strTPlanet = "MAR" Or strTPlanet = "JUP" Then
                            strAspect = "CO"
                        Else : If strTPlanet = "SAT" And (strNPlanet = "SUN" Or strNPlanet = "VEN") Then strAspect = "CO" Else strAspect = "  "
                        End If
                    End If
                Else
                    ' A gap outside every band clears the aspect to two spaces. This differs from
                    ' a disabled band, which leaves strAspect as it was.
                    strAspect = "  "
                End If

            End If
        End If

        ' In the "L" report, Sun oppositions and squares are blanked. Conjunctions to Venus or
        ' Jupiter take the empty branch and stay as they are.
        If strTPlanet = "SUN" Then
            If strAspect = "CO" And (strNPlanet = "VEN" Or strNPlanet = "JUP") Then
            Else
                'Remove Sun Op, Square
                If strAspect = "OP" Or strAspect = "SQ" Then
                    If mFullOrLucky = "L" Then
                        strAspect = "  "
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Gives the same 30-degrees-per-pair offset as ConvertTo360 without adding degrees within the
    ''' sign. The same end-of-string behaviour applies when the code is absent.
    ''' </summary>
    Private Function DegTot(ByRef Sign As String) As Double
        Dim i As Object
        Dim TotDeg As Double = 0
        'Convert position to total degrees
        i = 1
        Do While i < SignArr.Length
            If Sign = Mid(SignArr, i, 2) Then Exit Do
            i = i + 2
            TotDeg = TotDeg + 30
        Loop

        DegTot = TotDeg

    End Function

    ''' <summary>
    ''' Decides whether the transit planet is drawn above or below the line, then picks its row in
    ''' nLine. The choice depends only on strAspect and the two planet codes left by GetAspect.
    ''' </summary>
    Private Sub FindLine()

        '1 Where to print transit planet
        If strAspect = "SX" Or strAspect = "TR" Or strAspect = "CO" Or strAspect = "S+" Then
            ' Sextile, trine, conjunction and the 30° aspect go above by default. The exceptions
            ' that follow are all conjunctions: every Saturn conjunction, Venus to Saturn, Neptune
            ' to Venus or Saturn, Sun, Mercury or Venus to Pluto, and Mars to Venus.
            AboveLine = True
            If strAspect = "CO" Then
                If strTPlanet = "VEN" And strNPlanet = "SAT" Then
                    AboveLine = False
                End If
                If strTPlanet = "SAT" Then AboveLine = False
                If strTPlanet = "NEP" And (strNPlanet = "VEN" Or strNPlanet = "SAT") Then AboveLine = False
            End If

            If strAspect = "CO" And (strTPlanet = "SUN" Or strTPlanet = "MER" _
                Or strTPlanet = "VEN") And strNPlanet = "PLU" Then
                AboveLine = False
            End If

            If strAspect = "CO" And strTPlanet = "MAR" And strNPlanet = "VEN" Then
                AboveLine = False
            End If

        Else
            AboveLine = False
        End If

        ' Each transit planet has its own pair of rows. Rows above the line step down by 3 from
        ' the Sun's 24 to Pluto's 0. Rows below step up from the Sun's 28, then from Mercury's 34
        ' in steps of 3 to Pluto's 55.
        If strTPlanet = "SUN" Then
            If AboveLine = True Then
                nLine = 24
            Else
                nLine = 28
            End If
        ElseIf strTPlanet = "MER" Then
            If AboveLine = True Then
                nLine = 21
            Else
                nLine = 34
            End If
        ElseIf strTPlanet = "VEN" Then
            If AboveLine = True Then
                nLine = 18
            Else
                nLine = 37
            End If
        ElseIf strTPlanet = "MAR" Then
            If AboveLine = True Then
                nLine = 15
            Else
                nLine = 40
            End If
        ElseIf strTPlanet = "JUP" Then
            If AboveLine = True Then
                nLine = 12
            Else
                nLine = 43
            End If
        ElseIf strTPlanet = "SAT" Then
            If AboveLine = True Then
                nLine = 9
            Else
                nLine = 46
            End If
        ElseIf strTPlanet = "URA" Then
            If AboveLine = True Then
                nLine = 6
            Else
                nLine = 49
            End If
        ElseIf strTPlanet = "NEP" Then
            If AboveLine = True Then
                nLine = 3
            Else
                nLine = 52
            End If
        ElseIf strTPlanet = "PLU" Then
            If AboveLine = True Then
                nLine = 0
            Else
                nLine = 55
            End If
        ElseIf strTPlanet = "MOO" Then

        Else
        End If

        ' None of the rows set here exceed 55, so this message can only come from a value nLine
        ' already held.
        If nLine > 62 Then MsgBox("!!!!!!! nLine is > 62")

    End Sub

    ''' <summary>
    ''' Copies the first eight characters and turns each space into "0", so "12 4 6 8" becomes
    ''' "12040608". Mid returns an empty string past the end, so a shorter input gives a shorter
    ''' result.
    ''' </summary>
    Private Function FormatCheckDate(ByRef strDate As String) As String
        On Error GoTo Err_FormatCheckDate

        Dim i As Short
        ' Starts as Nothing. Visual Basic treats it as an empty string when concatenating, so the
        ' first append works.
        Dim strTemp As String

        For i = 1 To 8

            If Mid(strDate, i, 1) = " " Then
                strTemp = strTemp & "0"
            Else
                strTemp = strTemp & Mid(strDate, i, 1)
            End If

        Next

        FormatCheckDate = strTemp

Exit_Err_FormatCheckDate: On Error GoTo 0 : Exit Function

' On a runtime error the message is shown and the function returns without ever assigning its
' result.
Err_FormatCheckDate: MsgBox(Err.Description) : Resume Exit_Err_FormatCheckDate

    End Function


End Class
