Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the birth day and the following day from the yearly ephemeris file, interpolates all
    ''' ten bodies and stores the result in NatalArr. Any failure ends the whole program.
    ''' </summary>
    Private Sub GetNatal()

        Dim Sun As Object = 0.0, SunAscs As Double
        Dim Moo As Object = 0.0, MooAscs As Double
        Dim Mer As Object = 0.0, MerAscs As Double
        Dim Ven As Object = 0.0, VenAscs As Double
        Dim Mar As Object = 0.0, MarAscs As Double
        Dim Jup As Object = 0.0, JupAscs As Double
        Dim Sat As Object = 0.0, SatAscs As Double
        Dim Ura As Object = 0.0, UraAscs As Double
        Dim Nep As Object = 0.0, NepAscs As Double
        Dim Plu As Object = 0.0, PluAscs As Double
        Dim NatalRecord As String
        Dim objStreamReader As System.IO.StreamReader
        Dim StartDegreesP, EndDegreesP As String

        Dim SunStartDegrees, SunEndDegrees As String
        Dim SunStartMinutes, SunEndMinutes As Double

        Dim strCentury, BDayDate As String

        Dim SunDeg, MooDeg, MerDeg, VenDeg, MarDeg As String
        Dim JupDeg, SatDeg, UraDeg, NepDeg, PluDeg As String

        StartDegreesP = Space(78)
        EndDegreesP = Space(78)

        SunDeg = Space(2)
        MooDeg = Space(2)
        MerDeg = Space(2)
        VenDeg = Space(2)
        MarDeg = Space(2)
        JupDeg = Space(2)
        SatDeg = Space(2)
        UraDeg = Space(2)
        NepDeg = Space(2)
        PluDeg = Space(2)

        'set start date
        On Error GoTo err_clres
        ' Both separators become "/" so the key can compare equal to the table's date column.
        If InStr(strGMTBirthDate, ".") <> 0 Then
            strGMTBirthDate = Replace(strGMTBirthDate, ".", "/")
        End If
        If InStr(strGMTBirthDate, "-") <> 0 Then
            strGMTBirthDate = Replace(strGMTBirthDate, "-", "/")
        End If
        BDayDate = strGMTBirthDate
        ' Ephemeris lines begin with an 8-character date in which a leading zero is shown as a
        ' space. The lookup key is padded the same way at position 1 and at the first year digit,
        ' position 7, which assumes a two-digit-field, two-digit-year layout.
        If Mid(BDayDate, 1, 1) = "0" Then
            BDayDate = " " & Mid(BDayDate, 2)
        End If
        If Mid(BDayDate, 7, 1) = "0" Then
            BDayDate = Mid(BDayDate, 1, 6) & " " & Mid(BDayDate, 8)
        End If

        Dim strEphFile As String

        ' Two-digit years 00-19 map to 20xx and 20-99 map to 19xx. For example, " 5" opens 2005.N
        ' and "87" opens 1987.N.
        If (Mid(BDayDate, 7, 1) = " " Or Mid(BDayDate, 7, 1) = "0" Or Mid(BDayDate, 7, 1) = "1") Then
            strCentury = "20"
        Else
            strCentury = "19"
        End If
        If Mid(BDayDate, 7, 1) = " " Then
            strEphFile = My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & "0" & Mid(BDayDate, 8, 1) & ".N"
        Else
            strEphFile = My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & Mid(BDayDate, 7, 2) & ".N"
        End If

        objStreamReader = New System.IO.StreamReader(strEphFile)

        Do Until objStreamReader.EndOfStream
            StartDegreesP = objStreamReader.ReadLine()
            If BDayDate = Strings.Left(StartDegreesP, 8) Then
                Exit Do
            End If
        Loop

        ' Reaching the end of the stream means the birth date was either the file's last line or
        ' never matched. Only 31 December is accepted, and it reuses the same line for both days
        ' because the next day lies in the following year's file. Anything else is treated as a
        ' date-format mismatch, and End quits the application.
        If objStreamReader.EndOfStream = True Then
            If DateAndTime.Day(CDate(BDayDate)) = 31 And Month(CDate(BDayDate)) = 12 Then
                EndDegreesP = StartDegreesP
            Else
                MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" & vbCrLf & "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
                End
            End If
        Else
            EndDegreesP = objStreamReader.ReadLine()
            ' One blank line between the two days is skipped before the digit check.
            If EndDegreesP = "" Then
                EndDegreesP = objStreamReader.ReadLine()
            End If
            ' Lines whose second character is not a digit are skipped, so only a data line is
            ' taken as the next day. Running out of lines here ends the program.
            Do While IsNumeric(EndDegreesP.Substring(1, 1)) = False
                EndDegreesP = objStreamReader.ReadLine()
                If EndDegreesP Is Nothing Then
                    MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" & vbCrLf & "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
                    End
                End If
            Loop
        End If

        SunStartDegrees = Mid(StartDegreesP, 12, 2)
        SunEndDegrees = Mid(EndDegreesP, 12, 2)
        ' Columns 10-11 hold the whole degrees within the sign, 12-13 the sign code and 14-15 the
        ' arc-minutes. The factor *10/6/100 equals /60, so 15 degrees 30 minutes becomes 15.5. The
        ' "Minutes" variables therefore hold decimal degrees, and the "Degrees" variables hold the
        ' sign code.
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 10, 2))) + Int(CDbl(Mid(StartDegreesP, 14, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 10, 2))) + Int(CDbl(Mid(EndDegreesP, 14, 2))) * 10 / 6 / 100
        Sun = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        ' A negative interpolated result is brought back into the 0-30 range by adding 30, and the
        ' end-of-day sign code is taken back one sign by ReduceSign.
        If Sun < 0 Then
            Sun = 30 + Sun
            SunEndDegrees = ReduceSign(SunEndDegrees)
        End If
        ' The Sun takes the end-of-day sign whenever the two days' sign codes differ.
        If SunStartDegrees = SunEndDegrees Then
            SunDeg = SunStartDegrees
            SunAscs = DegTot(SunDeg) + Sun
        Else
            SunDeg = SunEndDegrees
            SunAscs = DegTot(SunDeg) + Sun
        End If
        '--------------------------------------------------------------
        'Set variables

        SunStartDegrees = Mid(StartDegreesP, 19, 2)
        ' Each later body sits 7 columns further right (Moon 17/19/21 through Pluto 73/75/77), so
        ' a data line must be 78 characters long. The Sun variables are reused as scratch space
        ' for every body.
        SunEndDegrees = Mid(EndDegreesP, 19, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 17, 2))) + Int(CDbl(Mid(StartDegreesP, 21, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 17, 2))) + Int(CDbl(Mid(EndDegreesP, 21, 2))) * 10 / 6 / 100
        Moo = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)

        If Moo < 0 Then
            Moo = 30 + Moo
            MooDeg = ReduceSign(SunEndDegrees)
        Else
            MooDeg = SunStartDegrees
        End If
        ' The total is DegTot of the sign code plus the within-sign position.
        MooAscs = DegTot(MooDeg) + Moo

        SunStartDegrees = Mid(StartDegreesP, 26, 2)
        SunEndDegrees = Mid(EndDegreesP, 26, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 24, 2))) + Int(CDbl(Mid(StartDegreesP, 28, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 24, 2))) + Int(CDbl(Mid(EndDegreesP, 28, 2))) * 10 / 6 / 100
        Mer = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Mer < 0 Then
            Mer = 30 + Mer
            MerDeg = ReduceSign(SunEndDegrees)
        Else
            MerDeg = SunStartDegrees
        End If
        MerAscs = DegTot(MerDeg) + Mer
        SunStartDegrees = Mid(StartDegreesP, 33, 2)
        SunEndDegrees = Mid(EndDegreesP, 33, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 31, 2))) + Int(CDbl(Mid(StartDegreesP, 35, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 31, 2))) + Int(CDbl(Mid(EndDegreesP, 35, 2))) * 10 / 6 / 100
        Ven = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Ven < 0 Then
            Ven = 30 + Ven
            VenDeg = ReduceSign(SunEndDegrees)
        Else
            VenDeg = SunStartDegrees
        End If
        VenAscs = DegTot(VenDeg) + Ven
        SunStartDegrees = Mid(StartDegreesP, 40, 2)
        SunEndDegrees = Mid(EndDegreesP, 40, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 38, 2))) + Int(CDbl(Mid(StartDegreesP, 42, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 38, 2))) + Int(CDbl(Mid(EndDegreesP, 42, 2))) * 10 / 6 / 100
        Mar = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)

        If Mar < 0 Then
            Mar = 30 + Mar
            MarDeg = ReduceSign(SunEndDegrees)
        Else
            MarDeg = SunStartDegrees
        End If

        MarAscs = DegTot(MarDeg) + Mar

        SunStartDegrees = Mid(StartDegreesP, 47, 2)
        SunEndDegrees = Mid(EndDegreesP, 47, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 45, 2))) + Int(CDbl(Mid(StartDegreesP, 49, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 45, 2))) + Int(CDbl(Mid(EndDegreesP, 49, 2))) * 10 / 6 / 100
        Jup = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Jup < 0 Then
            Jup = 30 + Jup
            JupDeg = ReduceSign(SunEndDegrees)
        Else
            JupDeg = SunStartDegrees
        End If

        JupAscs = DegTot(JupDeg) + Jup

        SunStartDegrees = Mid(StartDegreesP, 54, 2)
        SunEndDegrees = Mid(EndDegreesP, 54, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 52, 2))) + Int(CDbl(Mid(StartDegreesP, 56, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 52, 2))) + Int(CDbl(Mid(EndDegreesP, 56, 2))) * 10 / 6 / 100
        Sat = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Sat < 0 Then
            Sat = 30 + Sat
            SatDeg = ReduceSign(SunEndDegrees)
        Else
            SatDeg = SunStartDegrees
        End If

        SatAscs = DegTot(SatDeg) + Sat

        SunStartDegrees = Mid(StartDegreesP, 61, 2)
        SunEndDegrees = Mid(EndDegreesP, 61, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 59, 2))) + Int(CDbl(Mid(StartDegreesP, 63, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 59, 2))) + Int(CDbl(Mid(EndDegreesP, 63, 2))) * 10 / 6 / 100
        Ura = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Ura < 0 Then
            Ura = 30 + Ura
            UraDeg = ReduceSign(SunEndDegrees)
        Else
            UraDeg = SunStartDegrees
        End If

        UraAscs = DegTot(UraDeg) + Ura

        SunStartDegrees = Mid(StartDegreesP, 68, 2)
        SunEndDegrees = Mid(EndDegreesP, 68, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 66, 2))) + Int(CDbl(Mid(StartDegreesP, 70, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 66, 2))) + Int(CDbl(Mid(EndDegreesP, 70, 2))) * 10 / 6 / 100
        Nep = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Nep < 0 Then
            Nep = 30 + Nep
            NepDeg = ReduceSign(SunEndDegrees)
        Else
            NepDeg = SunStartDegrees
        End If

        NepAscs = DegTot(NepDeg) + Nep
        SunStartDegrees = Mid(StartDegreesP, 75, 2)
        SunEndDegrees = Mid(EndDegreesP, 75, 2)
        SunStartMinutes = Int(CDbl(Mid(StartDegreesP, 73, 2))) + Int(CDbl(Mid(StartDegreesP, 77, 2))) * 10 / 6 / 100
        SunEndMinutes = Int(CDbl(Mid(EndDegreesP, 73, 2))) + Int(CDbl(Mid(EndDegreesP, 77, 2))) * 10 / 6 / 100
        Plu = GMTvar(SunStartDegrees, SunEndDegrees, SunStartMinutes, SunEndMinutes, sngGMTBirthPercent)
        If Plu < 0 Then
            Plu = 30 + Plu
            PluDeg = ReduceSign(SunEndDegrees)
        Else
            PluDeg = SunStartDegrees
        End If

        PluAscs = DegTot(PluDeg) + Plu

        'create file record

        NatalRecord = Strings.Left(StartDegreesP, 8)
        ' Each body adds a 17-character block: a 3-letter tag, the position as 000.00, the
        ' 2-character sign code and the total as 000.00. That gives 8 + 10 × 17 = 178 characters
        ' as long as every value stays below 1000.
        NatalRecord = NatalRecord & "SUN" & Convert.ToDouble(Sun).ToString("000.00") & SunDeg & SunAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MOO" & Convert.ToDouble(Moo).ToString("000.00") & MooDeg & MooAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MER" & Convert.ToDouble(Mer).ToString("000.00") & MerDeg & MerAscs.ToString("000.00")
        NatalRecord = NatalRecord & "VEN" & Convert.ToDouble(Ven).ToString("000.00") & VenDeg & VenAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MAR" & Convert.ToDouble(Mar).ToString("000.00") & MarDeg & MarAscs.ToString("000.00")
        NatalRecord = NatalRecord & "JUP" & Convert.ToDouble(Jup).ToString("000.00") & JupDeg & JupAscs.ToString("000.00")
        NatalRecord = NatalRecord & "SAT" & Convert.ToDouble(Sat).ToString("000.00") & SatDeg & SatAscs.ToString("000.00")
        NatalRecord = NatalRecord & "URA" & Convert.ToDouble(Ura).ToString("000.00") & UraDeg & UraAscs.ToString("000.00")
        NatalRecord = NatalRecord & "NEP" & Convert.ToDouble(Nep).ToString("000.00") & NepDeg & NepAscs.ToString("000.00")
        NatalRecord = NatalRecord & "PLU" & Convert.ToDouble(Plu).ToString("000.00") & PluDeg & PluAscs.ToString("000.00")
        objStreamReader.Close()

        NatalArr = NatalRecord

        Exit Sub

err_clres:
        ' Error 76 is "path not found", as raised when the ephemeris folder is absent. Every
        ' error, this one included, is shown and then terminates the program through End.
        If Err.Number = 76 Then
            MsgBox("Sorry, the Lucky Days program has not been installed correctly.  " & vbCrLf & vbCrLf & _
                "To install the program, double-click on the 'Setup.exe' application.  " & vbCrLf & vbCrLf & "The program won't run if you just copy it to another computer, you must first run the Setup application.  ")
            End
        Else
            MsgBox(Err.Description)
            End
        End If

    End Sub

End Class
