' Finds the birth date in a yearly ephemeris text file and computes natal positions for ten bodies
' from it. It reads the line for that day and the next data line, then interpolates each body
' between them through GMTvar using sngGMTBirthPercent. Each body yields a degree within its sign,
' a two-character sign code and the sum of DegTot for that sign plus the degree. All values are
' packed into one fixed-width string stored in NatalArr. strGMTBirthDate must be set before the
' call and is rewritten here, and any failure shows a message and ends the program.
Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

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
        Dim StartLine, EndLine As String

        Dim StartSign, EndSign As String
        Dim StartPos, EndPos As Double

        Dim strCentury, BDayDate As String

        Dim SunSign, MooSign, MerSign, VenSign, MarSign As String
        Dim JupSign, SatSign, UraSign, NepSign, PluSign As String

        ' These placeholders match the 78-character data line width, and the first ReadLine
        ' replaces them.
        StartLine = Space(78)
        EndLine = Space(78)

        SunSign = Space(2)
        MooSign = Space(2)
        MerSign = Space(2)
        VenSign = Space(2)
        MarSign = Space(2)
        JupSign = Space(2)
        SatSign = Space(2)
        UraSign = Space(2)
        NepSign = Space(2)
        PluSign = Space(2)

        'set start date
        On Error GoTo err_clres
        ' Separators are unified to "/" so the date can match the file's 8-character keys, for
        ' example "05-03-87" becomes "05/03/87".
        If InStr(strGMTBirthDate, ".") <> 0 Then
            strGMTBirthDate = Replace(strGMTBirthDate, ".", "/")
        End If
        If InStr(strGMTBirthDate, "-") <> 0 Then
            strGMTBirthDate = Replace(strGMTBirthDate, "-", "/")
        End If
        BDayDate = strGMTBirthDate
        ' A leading zero in the first field becomes a space, keeping the length at 8: "05/03/87"
        ' becomes " 5/03/87". A zero at position 4 is left as it is.
        If Mid(BDayDate, 1, 1) = "0" Then
            BDayDate = " " & Mid(BDayDate, 2)
        End If
        ' A zero tens digit of the year also becomes a space, so " 5/03/07" becomes " 5/03/ 7".
        If Mid(BDayDate, 7, 1) = "0" Then
            BDayDate = Mid(BDayDate, 1, 6) & " " & Mid(BDayDate, 8)
        End If

        Dim strEphFile As String

        ' The year's tens digit picks the century: "87" gives 1987, "12" gives 2012 and " 7" gives
        ' 2007.
        If (Mid(BDayDate, 7, 1) = " " Or Mid(BDayDate, 7, 1) = "0" Or Mid(BDayDate, 7, 1) = "1") Then
            strCentury = "20"
        Else
            strCentury = "19"
        End If
        ' A blanked tens digit is restored as "0" in the file name only, so " 7" opens "2007.N"
        ' while "87" opens "1987.N". The search key keeps the space.
        If Mid(BDayDate, 7, 1) = " " Then
            strEphFile = My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & "0" & Mid(BDayDate, 8, 1) & ".N"
        Else
            strEphFile = My.Application.Info.DirectoryPath & "\ephemeris\" & strCentury & Mid(BDayDate, 7, 2) & ".N"
        End If

        ' A missing folder or file raises here, and On Error sends it to err_clres.
        objStreamReader = New System.IO.StreamReader(strEphFile)

        ' The scan compares each line's first 8 characters with BDayDate and stops on a match,
        ' leaving the reader on the following line. Without a match, StartLine keeps the last line
        ' read.
        Do Until objStreamReader.EndOfStream
            StartLine = objStreamReader.ReadLine()
            If BDayDate = Strings.Left(StartLine, 8) Then
                Exit Do
            End If
        Loop

        ' EndOfStream here means either no line matched or the match was the file's last line.
        ' CDate parses BDayDate using the system's date settings, which is why the message asks
        ' for a change of date format.
        If objStreamReader.EndOfStream = True Then
            ' For 31 December the day's line is the year's last, so the same line serves as the
            ' end day and the interpolation runs between identical positions.
            If DateAndTime.Day(CDate(BDayDate)) = 31 And Month(CDate(BDayDate)) = 12 Then
                EndLine = StartLine
            Else
                MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" & vbCrLf & "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
                End
            End If
        Else
            ' One blank line after the matched day is skipped before the digit check below.
            EndLine = objStreamReader.ReadLine()
            If EndLine = "" Then
                EndLine = objStreamReader.ReadLine()
            End If
            ' Lines whose second character is not a digit are skipped, so only a data line is
            ' taken as the next day. Running out of lines here ends the program.
            Do While IsNumeric(EndLine.Substring(1, 1)) = False
                EndLine = objStreamReader.ReadLine()
                If EndLine Is Nothing Then
                    MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" & vbCrLf & "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
                    End
                End If
            Loop
        End If

        ' The Sun fields sit at columns 10-15 of each line. These lines are the model for every
        ' later body.
        StartSign = Mid(StartLine, 12, 2)
        EndSign = Mid(EndLine, 12, 2)
        ' Columns 10-11 hold the whole degrees within the sign, 12-13 the sign code and 14-15 the
        ' arc-minutes. The factor *10/6/100 equals /60, so 15 degrees 30 minutes becomes 15.5.
        StartPos = Int(CDbl(Mid(StartLine, 10, 2))) + Int(CDbl(Mid(StartLine, 14, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 10, 2))) + Int(CDbl(Mid(EndLine, 14, 2))) * 10 / 6 / 100
        ' GMTvar receives both days' signs and in-sign degrees together with the birth-time
        ' fraction.
        Sun = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        ' A negative interpolated result is brought back into the 0-30 range by adding 30, and the
        ' end-of-day sign code is taken back one sign by ReduceSign.
        If Sun < 0 Then
            Sun = 30 + Sun
            EndSign = ReduceSign(EndSign)
        End If
        ' Unlike the other bodies, the Sun compares the signs after any reduction. It takes
        ' StartSign when the signs agree and EndSign otherwise, which may already have been
        ' reduced.
        If StartSign = EndSign Then
            SunSign = StartSign
            SunAscs = DegTot(SunSign) + Sun
        Else
            SunSign = EndSign
            SunAscs = DegTot(SunSign) + Sun
        End If
        '--------------------------------------------------------------
        'Set variables

        StartSign = Mid(StartLine, 19, 2)
        ' Each later body sits 7 columns further right (Moon 17/19/21 through Pluto 73/75/77), so
        ' a data line must be 78 characters long. The Start and End variables serve every body.
        EndSign = Mid(EndLine, 19, 2)
        ' Moon example: degrees "12" in columns 17-18 and minutes "45" in columns 21-22 give 12 +
        ' 45*10/6/100 = 12.75.
        StartPos = Int(CDbl(Mid(StartLine, 17, 2))) + Int(CDbl(Mid(StartLine, 21, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 17, 2))) + Int(CDbl(Mid(EndLine, 21, 2))) * 10 / 6 / 100
        Moo = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)

        ' For the Moon and every later body, a non-negative result keeps StartSign without
        ' comparing it to EndSign. A negative result takes the reduced EndSign.
        If Moo < 0 Then
            Moo = 30 + Moo
            MooSign = ReduceSign(EndSign)
        Else
            MooSign = StartSign
        End If
        ' The absolute figure adds the sign's DegTot value to the degree within the sign.
        MooAscs = DegTot(MooSign) + Moo

        StartSign = Mid(StartLine, 26, 2)
        EndSign = Mid(EndLine, 26, 2)
        ' Mercury reads degrees from columns 24-25, the sign from 26-27 and minutes from 28-29.
        StartPos = Int(CDbl(Mid(StartLine, 24, 2))) + Int(CDbl(Mid(StartLine, 28, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 24, 2))) + Int(CDbl(Mid(EndLine, 28, 2))) * 10 / 6 / 100
        Mer = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Mer < 0 Then
            Mer = 30 + Mer
            MerSign = ReduceSign(EndSign)
        Else
            MerSign = StartSign
        End If
        MerAscs = DegTot(MerSign) + Mer
        StartSign = Mid(StartLine, 33, 2)
        EndSign = Mid(EndLine, 33, 2)
        StartPos = Int(CDbl(Mid(StartLine, 31, 2))) + Int(CDbl(Mid(StartLine, 35, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 31, 2))) + Int(CDbl(Mid(EndLine, 35, 2))) * 10 / 6 / 100
        Ven = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Ven < 0 Then
            Ven = 30 + Ven
            VenSign = ReduceSign(EndSign)
        Else
            VenSign = StartSign
        End If
        VenAscs = DegTot(VenSign) + Ven
        StartSign = Mid(StartLine, 40, 2)
        EndSign = Mid(EndLine, 40, 2)
        StartPos = Int(CDbl(Mid(StartLine, 38, 2))) + Int(CDbl(Mid(StartLine, 42, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 38, 2))) + Int(CDbl(Mid(EndLine, 42, 2))) * 10 / 6 / 100
        Mar = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)

        If Mar < 0 Then
            Mar = 30 + Mar
            MarSign = ReduceSign(EndSign)
        Else
            MarSign = StartSign
        End If

        MarAscs = DegTot(MarSign) + Mar

        StartSign = Mid(StartLine, 47, 2)
        EndSign = Mid(EndLine, 47, 2)
        ' Jupiter uses columns 45-50 of each line in the same layout.
        StartPos = Int(CDbl(Mid(StartLine, 45, 2))) + Int(CDbl(Mid(StartLine, 49, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 45, 2))) + Int(CDbl(Mid(EndLine, 49, 2))) * 10 / 6 / 100
        Jup = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Jup < 0 Then
            Jup = 30 + Jup
            JupSign = ReduceSign(EndSign)
        Else
            JupSign = StartSign
        End If

        JupAscs = DegTot(JupSign) + Jup

        StartSign = Mid(StartLine, 54, 2)
        EndSign = Mid(EndLine, 54, 2)
        ' Saturn reads degrees from 52-53, the sign from 54-55 and minutes from 56-57.
        StartPos = Int(CDbl(Mid(StartLine, 52, 2))) + Int(CDbl(Mid(StartLine, 56, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 52, 2))) + Int(CDbl(Mid(EndLine, 56, 2))) * 10 / 6 / 100
        Sat = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Sat < 0 Then
            Sat = 30 + Sat
            SatSign = ReduceSign(EndSign)
        Else
            SatSign = StartSign
        End If

        SatAscs = DegTot(SatSign) + Sat

        StartSign = Mid(StartLine, 61, 2)
        EndSign = Mid(EndLine, 61, 2)
        StartPos = Int(CDbl(Mid(StartLine, 59, 2))) + Int(CDbl(Mid(StartLine, 63, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 59, 2))) + Int(CDbl(Mid(EndLine, 63, 2))) * 10 / 6 / 100
        Ura = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Ura < 0 Then
            Ura = 30 + Ura
            UraSign = ReduceSign(EndSign)
        Else
            UraSign = StartSign
        End If

        UraAscs = DegTot(UraSign) + Ura

        StartSign = Mid(StartLine, 68, 2)
        EndSign = Mid(EndLine, 68, 2)
        StartPos = Int(CDbl(Mid(StartLine, 66, 2))) + Int(CDbl(Mid(StartLine, 70, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 66, 2))) + Int(CDbl(Mid(EndLine, 70, 2))) * 10 / 6 / 100
        Nep = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Nep < 0 Then
            Nep = 30 + Nep
            NepSign = ReduceSign(EndSign)
        Else
            NepSign = StartSign
        End If

        NepAscs = DegTot(NepSign) + Nep
        StartSign = Mid(StartLine, 75, 2)
        EndSign = Mid(EndLine, 75, 2)
        ' Pluto's minutes end at column 78. A shorter line gives a field CDbl cannot parse, and
        ' that error goes to err_clres.
        StartPos = Int(CDbl(Mid(StartLine, 73, 2))) + Int(CDbl(Mid(StartLine, 77, 2))) * 10 / 6 / 100
        EndPos = Int(CDbl(Mid(EndLine, 73, 2))) + Int(CDbl(Mid(EndLine, 77, 2))) * 10 / 6 / 100
        Plu = GMTvar(StartSign, EndSign, StartPos, EndPos, sngGMTBirthPercent)
        If Plu < 0 Then
            Plu = 30 + Plu
            PluSign = ReduceSign(EndSign)
        Else
            PluSign = StartSign
        End If

        PluAscs = DegTot(PluSign) + Plu

        'create file record

        NatalRecord = Strings.Left(StartLine, 8)
        ' Each body adds a 3-letter tag, a 6-character degree, a 2-character sign and a
        ' 6-character absolute value, 17 characters in all. With the 8-character date key the
        ' record is 178 characters, and 5.5 is written as "005.50".
        NatalRecord = NatalRecord & "SUN" & Convert.ToDouble(Sun).ToString("000.00") & SunSign & SunAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MOO" & Convert.ToDouble(Moo).ToString("000.00") & MooSign & MooAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MER" & Convert.ToDouble(Mer).ToString("000.00") & MerSign & MerAscs.ToString("000.00")
        NatalRecord = NatalRecord & "VEN" & Convert.ToDouble(Ven).ToString("000.00") & VenSign & VenAscs.ToString("000.00")
        NatalRecord = NatalRecord & "MAR" & Convert.ToDouble(Mar).ToString("000.00") & MarSign & MarAscs.ToString("000.00")
        NatalRecord = NatalRecord & "JUP" & Convert.ToDouble(Jup).ToString("000.00") & JupSign & JupAscs.ToString("000.00")
        NatalRecord = NatalRecord & "SAT" & Convert.ToDouble(Sat).ToString("000.00") & SatSign & SatAscs.ToString("000.00")
        NatalRecord = NatalRecord & "URA" & Convert.ToDouble(Ura).ToString("000.00") & UraSign & UraAscs.ToString("000.00")
        NatalRecord = NatalRecord & "NEP" & Convert.ToDouble(Nep).ToString("000.00") & NepSign & NepAscs.ToString("000.00")
        NatalRecord = NatalRecord & "PLU" & Convert.ToDouble(Plu).ToString("000.00") & PluSign & PluAscs.ToString("000.00")
        objStreamReader.Close()

        ' NatalArr, declared outside this method, receives the finished record for the rest of the
        ' form to use.
        NatalArr = NatalRecord

        ' Exit Sub keeps the success path from falling into the error handler below it.
        Exit Sub

err_clres:
        ' Error 76 is "path not found", as raised when the ephemeris folder is absent. Every
        ' error, this one included, is shown and then terminates the program through End.
        If Err.Number = 76 Then
            MsgBox("Sorry, the Lucky Days program has not been installed correctly.  " & vbCrLf & vbCrLf & _
                "To install the program, double-click on the 'Setup.exe' application.  " & vbCrLf & vbCrLf & "The program won't run if you just copy it to another computer, you must first run the Setup application.  ")
            End
        Else
            ' Other errors, such as a date CDate cannot parse or a non-numeric position column,
            ' show the runtime's own description before ending.
            MsgBox(Err.Description)
            End
        End If

    End Sub

End Class
