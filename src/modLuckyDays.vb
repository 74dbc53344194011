' Starts the application by running the main form under a handler for unhandled UI-thread
' exceptions, and holds the module-wide settings and birth data that the rest of the program reads
' and writes. Two helpers convert between "H:MM" text and decimal hours. The GMT routines form a
' chain. SetPercentOffCentre turns birth longitude into a percentage of 180 degrees.
' CalculateGMTBirthTime uses that percentage to shift sngBirthTime into sngGMTBirthTime, and calls
' AdjustDate to move strGMTBirthDate by one day when the shift crosses midnight. PercentOffCentre,
' sngBirthTime and strGMTBirthDate must therefore be set before that call.
Option Explicit On
Imports System.Drawing
Imports System.Exception
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System
Imports System.Math
Module modLuckyDays
	Public Structure POINTAPI
		Dim X As Integer
		Dim Y As Integer
	End Structure

    Private _mainForm As frmLuckyDays

    ''' <summary>
    ''' The handler is registered before Application.Run so that UI-thread exceptions raised at any
    ''' point in the form's life reach it; _mainForm takes the default frmLuckyDays instance.
    ''' </summary>
    Public Sub Main()
        AddHandler Application.ThreadException, AddressOf Application_ThreadException

        _mainForm = frmLuckyDays
        Application.Run(_mainForm)
    End Sub

    ''' <summary>
    ''' Shows the full exception text, echoes it to the debug output, then ends the application
    ''' instead of letting it continue.
    ''' </summary>
    Private Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MessageBox.Show("Application_ThreadException" + ControlChars.NewLine + ControlChars.NewLine + e.Exception.ToString, Application.ProductName)
        Debug.WriteLine(e.Exception.ToString)
        Application.Exit()
    End Sub



    '
    ' total size = array size
    '
    Public GraphArr(0, 0) As Object
	''' <summary>
	''' 31*3 gives 93 days and 29*2+10 gives 68 rows.
	''' </summary>
	Public MaxDays As Integer = 31*3
	Public MaxRows As Integer = 29*2+10
	Public dtDateFrom, dtDateTo As Date
	Public strDateFrom, strDateTo, strGraphicDateTo, txtBlock, txtHeading, txtGraphHeading, txtKey As String
	Public FlashCount As Short
	Public CalculateGMT As Boolean
	Public strBirthDate, strBirthTime As String
	Public sngBirthTime As Double
	Public strGMTBirthDate As String
	Public sngGMTBirthTime As Double
	Public sngGMTBirthPercent, sngGMTCurrentPercent As Double
	Public PercentOffCentre As Double
	Public sngBirthLongitude As Double
	Public sngCurrentLongitude As Double
	Public Orb, CustomOrb As Double
	Public MMDD As Boolean
	Public Simple As Boolean
	Public mBestOrPossible As String
	Public mFullOrLucky As String
	Public mProgressionReport As String
	Public mGamblingTime As String
	Public mOrbSelection As String
	Public mShowLegend As Boolean
	Public mPrintLegend As Boolean
	Public mIncludeMoon As Boolean
	Public mIncludeBias As Boolean
	Public intReportRows As Short
	Public Pluto As Short
	Public Saturn As Short
    Public strPrint As Char
    Public SimpleArr(0) As Object
    Public SettingsArr(11) As Short
	Public CustomArr(11) As Short
	Public bDirty As Boolean
	Public mStoreProgInd, mStoreFullOrLucky, strNextYear, strComment, strCommentHeader, mStoreMainScreen As String
	Public mGraphics As Boolean
Public TotalMovement As Double
Public MMDDchanged As Boolean
Public AnnualReturn As String

    ''' <summary>
    ''' Parses "H:MM", "HH:MM" or ":MM" text, with ":" or "." as separator and an optional leading
    ''' "-", into decimal hours; an empty string returns 0. Minutes become min*10/6/100, which is
    ''' min/60 rounded to two places, so "-1:30" gives -(1 + 0.5) = -1.5 and "10:15" gives 10.25.
    ''' </summary>
    Function SingleTime(ByVal strTime As String) As Double
        Dim strHour, strMin As String
        Dim sngMin As Double
        Dim IsNegative As Boolean

        If strTime = "" Then Exit Function

        If Left(strTime, 1) = "-" Then '***** is negative number 
            strTime = Mid(strTime, 2)
            IsNegative = True
        Else
            IsNegative = False
        End If

        If Left(strTime, 1) = ":" Or Left(strTime, 1) = "." Then

            strHour = "0"
            strMin = Mid(strTime, 2, 2)

        Else

            ' A separator in the second position means a one-digit hour; otherwise the hour is
            ' taken as two characters, with minutes starting at position 4.
            If Mid(strTime, 2, 1) = ":" Or Mid(strTime, 2, 1) = "." Then

                strHour = Left(strTime, 1)
                strMin = Mid(strTime, 3, 2)

            Else

                strHour = Left(strTime, 2)
                strMin = Mid(strTime, 4, 2)

            End If

        End If

        ' Text with no minutes, such as "7", leaves strMin empty, so the minutes count as zero.
        If strMin = "" Then
            sngMin = 0
        Else
            sngMin = Int(strMin) * 10 / 6 / 100
            sngMin = System.Math.Round(sngMin, 2)
        End If

        If IsNegative Then
            SingleTime = -1 * (Int(strHour) + sngMin)
        Else
            SingleTime = Int(strHour) + sngMin
        End If

    End Function

    ''' <summary>
    ''' Reverses SingleTime. Whole hours come from Int, and the fraction times 60/100 is formatted
    ''' to two decimals in the invariant culture, so the digits after "0." are the minutes. For
    ''' 10.25, 0.25*0.6 = 0.15 gives "0.15", then "15", so the result is "10:15".
    ''' </summary>
    Function ConvertTimeToString(ByRef DecimalTime As Double) As String
        Dim strHour, strMin As String

        strHour = LTrim(Str(Int(DecimalTime)))
        strMin = Convert.ToSingle((DecimalTime - strHour) * 60 / 100).ToString("N2", System.Globalization.CultureInfo.InvariantCulture)

        If Left(strMin, 1) = "." Then

            strMin = Mid(strMin, 2, 2)

        Else

            If Left(strMin, 2) = "0." Then strMin = Mid(strMin, 3, 2)

        End If

        ' ***** Its in decimal, so "10 minutes" could show as "1999.62", after N2.
        ' ***** So, LEN TO the rescue!
        If Len(strMin) = 0 Then
            strMin = "00"
        Else

            If Len(strMin) = 1 Then strMin = strMin & "0"
            ' end LEN patch

            If strMin = "60" Then
                ' A fraction that rounds up to 60 minutes rolls over to the next hour: 10.999
                ' gives 0.5994, which formats as "0.60", so the result is "11:00".
                strMin = "00"
                strHour = LTrim(Str(Int(strHour) + 1))
            End If

        End If

        ConvertTimeToString = strHour & ":" & strMin

    End Function

    ''' <summary>
    ''' The offset in hours is 12 * PercentOffCentre / 100, which equals longitude / 15. East
    ''' subtracts it from the birth time and west adds it, wrapping through 24 and calling
    ''' AdjustDate when the result crosses midnight. With longitude 45 the offset is 3: east with
    ''' birth time 1.5 gives 24 - (3 - 1.5) = 22.5 on the previous day, and west with birth time
    ''' 22.5 gives 3 - 1.5 = 1.5 on the next day.
    ''' </summary>
    Public Sub CalculateGMTBirthTime(ByRef EastWest As String)

        If EastWest = "East" Then

            If 12 * (PercentOffCentre / 100) > sngBirthTime Then
                sngGMTBirthTime = 24 - (12 * (PercentOffCentre / 100) - sngBirthTime)
                Call AdjustDate("-")
            Else

                If sngBirthTime - 12 * (PercentOffCentre / 100) < 0 Then
                    sngGMTBirthTime = (sngBirthTime - 12 * (PercentOffCentre / 100))
                    Call AdjustDate("+")
                Else
                    sngGMTBirthTime = sngBirthTime - 12 * (PercentOffCentre / 100)
                End If

            End If

        Else

            If 12 * (PercentOffCentre / 100) >= 24 - sngBirthTime Then
                sngGMTBirthTime = 12 * PercentOffCentre / 100 - (24 - sngBirthTime)
                Call AdjustDate("+")
            Else
                sngGMTBirthTime = (sngBirthTime + 12 * (PercentOffCentre / 100))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Expresses sngBirthLongitude as a percentage of 180 degrees, so 45 gives 25 and 180 gives
    ''' 100; both EastWest values use the same formula.
    ''' </summary>
    Public Sub SetPercentOffCentre(ByRef EastWest As String)

        If EastWest = "East" Then
            PercentOffCentre = (100 * sngBirthLongitude / 180)
        Else
            PercentOffCentre = (100 * sngBirthLongitude / 180)
        End If

    End Sub

    ''' <summary>
    ''' Moves strGMTBirthDate one day forward for "+" and back for any other value. The current
    ''' culture's short-date text for 1 July 1999 decides how the stored string is rearranged for
    ''' CDate. Each branch writes the result back as MM/dd/yy and replaces a leading zero in the day
    ''' with a space, so "07/05/99" becomes "07/ 5/99". This keeps the fixed character positions
    ''' that the Mid calls rely on.
    ''' </summary>
    Sub AdjustDate(ByRef strPosNeg As String)

        Dim strSampleDate As String = CDate("1 Jul 1999")

        If strSampleDate.Substring(0, 1) = "7" Or strSampleDate.Substring(0, 2) = "07" Then 'UK

            If strPosNeg = "+" Then 'Should be... west?
                'gmt date = date + 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate + 1)) 'UK 'match date routines
            Else
                'gmt date = date - 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate - 1)) 'UK 'match date routines
            End If

            If Mid(strGMTBirthDate, 4, 1) = "0" Then strGMTBirthDate = Left(strGMTBirthDate, 3) & " " & Mid(strGMTBirthDate, 5, 4)

        ElseIf strSampleDate.Substring(0, 2) = "99" Or strSampleDate.Substring(0, 4) = "1999" Then 'USA w/4digit yr

            ' Rearranges "AA/BB/CC" into "CC/AA/BB" so that a year-first culture reads the last
            ' field as the year.
            strGMTBirthDate = Mid(strGMTBirthDate, 7, 2) & "/" & Left(strGMTBirthDate, 2) & "/" & Mid(strGMTBirthDate, 4, 2)
            'UK
            If strPosNeg = "+" Then 'Should be... west?
                'gmt date = date + 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate + 1)) 'UK 'match date routines
            Else
                'gmt date = date - 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate - 1)) 'UK 'match date routines
            End If

            If Mid(strGMTBirthDate, 4, 1) = "0" Then strGMTBirthDate = Left(strGMTBirthDate, 3) & " " & Mid(strGMTBirthDate, 5, 4)

        Else 'USA

            ' Swaps the first two fields, so "07/05/99" becomes "05/07/99" and a day-first culture
            ' still reads the same date.
            strGMTBirthDate = Mid(strGMTBirthDate, 4, 2) & "/" & Left(strGMTBirthDate, 2) & "/" & Mid(strGMTBirthDate, 7, 2)

            If strPosNeg = "+" Then 'Should be... west?
                'gmt date = date + 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate + 1)) 'UK 'match date routines
            Else
                'gmt date = date - 1
                strGMTBirthDate = String.Format("{0:MM/dd/yy}", Date.FromOADate(CDate(strGMTBirthDate).ToOADate - 1)) 'UK 'match date routines
            End If

            If Mid(strGMTBirthDate, 4, 1) = "0" Then strGMTBirthDate = Left(strGMTBirthDate, 3) & " " & Mid(strGMTBirthDate, 5, 4)

        End If
    End Sub


End Module
