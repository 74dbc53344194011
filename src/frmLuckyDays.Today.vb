' Turns one day of a yearly fixed-width ephemeris file into a single formatted position string for
' the form. GetToday finds the row for dtDateFrom and reads the next data row, which may come from
' the following year's file. Each body's degrees, minutes and two-character code then pass through
' ConvertTo360 and GetTruePos. Results leave only through shared members: TodayArr receives the
' string, LastSunPos to LastVenPos give a fallback when a position comes back negative, and
' TotalMovement sums the Sun's daily motion less one degree across calls. All failures go to one
' handler that steps cboYear back, sets StopRun, or ends the application.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmLuckyDays
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Builds TodayArr for dtDateFrom from that day's ephemeris row and the row after it. When
	''' mProgressionReport is "S" it instead advances the natal positions held in NatalArr.
	''' TotalMovement and LastSunPos to LastVenPos keep their values between calls.
	''' </summary>
	Private Sub GetToday()

		' These are Object, so with Option Strict Off the arithmetic and comparisons on them below
		' are late bound, and CDbl results stored in them stay Double.
		Dim SunInc As Object = 0.0
		Dim MooInc As Object = 0.0
		Dim MerInc As Object = 0.0
		Dim VenInc As Object = 0.0
		Dim MarInc As Object = 0.0
		Dim JupInc As Object = 0.0
		Dim SatInc As Object = 0.0
		Dim UraInc As Object = 0.0
		Dim NepInc As Object = 0.0
		Dim PluInc As Object = 0.0

		Dim TodayString, Inrec1, Inrec2 As String

		' Rows are read as fixed columns that end at column 78, where Pluto's minutes sit in
		' columns 77 and 78.
		Inrec1 = Space(78)

		Inrec2 = Space(78)

		Dim SunPos, MooPos, MerPos, VenPos, MarPos, JupPos, SatPos, UraPos, NepPos, PluPos As Double

		Dim CheckDateToday As String = ""

		Dim EphemerisFolder, RowDate, CutString1, CutString2 As String

		Dim FirstPos, SecondPos As Double

		Dim SunSign, SunRem, MooSign, MooRem, MerSign, MerRem, VenSign, VenRem, MarSign, MarRem, JupSign, JupRem, SatSign, SatRem, UraSign, UraRem, NepSign, NepRem, PluSign, PluRem As Object

		Dim Movement As Double = 1

		' Every failure from here on jumps to Err1, including a missing file, a short or null row,
		' and a column that CDbl cannot convert.
		On Error GoTo Err1
		EphemerisFolder = My.Application.Info.DirectoryPath & "\ephemeris\"
		' CharDate is built as mm/dd/yy with leading zeros so it can be compared with each row's
		' formatted date; for example, 3 July 2024 gives "07/03/24".
		Select Case Month(dtDateFrom)
			Case Is < 10
				Select Case VB.Day(dtDateFrom)
					Case Is < 10
						CharDate = "0" & Month(dtDateFrom) & "/0" & VB.Day(dtDateFrom) & "/" & VB.Right(Year(dtDateFrom), 2)
					Case Else
						CharDate = "0" & Month(dtDateFrom) & "/" & VB.Day(dtDateFrom) & "/" & VB.Right(Year(dtDateFrom), 2)
				End Select
			Case Else
				Select Case VB.Day(dtDateFrom)
					Case Is < 10
						CharDate = Month(dtDateFrom) & "/0" & VB.Day(dtDateFrom) & "/" & VB.Right(Year(dtDateFrom), 2)
					Case Else
						CharDate = Month(dtDateFrom) & "/" & VB.Day(dtDateFrom) & "/" & VB.Right(Year(dtDateFrom), 2)
				End Select
		End Select
		Century = VB.Left(Year(dtDateFrom), 2)
		' The file name is the two-digit century plus the last two characters of CharDate, so 2024
		' opens ephemeris\2024.N.
		InputFile = EphemerisFolder & Century & VB.Right(CharDate, 2) & ".N"
		Dim srMyFile As New System.IO.StreamReader(InputFile)
		' Rows are scanned until FormatCheckDate of the first 8 characters matches CharDate. If no
		' row matches, the loop stops at end of file with Inrec1 holding the last line.
		Do Until srMyFile.EndOfStream

			Inrec1 = srMyFile.ReadLine()
			RowDate = VB.Left(Inrec1, 8)
			CheckDateToday = FormatCheckDate(RowDate)
			If CheckDateToday = CharDate Then
				Exit Do
			End If
		Loop
		' On a 31 December row the next day is in the next year's file, so the name's year is
		' raised before reading on.
		If CheckDateToday.Substring(0, 5) = "12/31" Then
			'change in year begins
			srMyFile.Close()
			' The checks look at the last year digit, then the last two, just before ".N". For
			' example, 1999.N becomes 2000.N, 2019.N becomes 2020.N, and 2024.N becomes 2025.N.
			If InputFile.Substring(InputFile.Length - 3, 1) = "9" Then
				If InputFile.Substring(InputFile.Length - 4, 2) = "99" Then
					InputFile = VB.Left(InputFile, InputFile.Length - 6) & "2000.N"
				Else
					InputFile = VB.Left(InputFile, InputFile.Length - 4) & Trim(Str(Int(CDbl(Mid(InputFile, InputFile.Length - 3, 2))) + 1)) & ".N"
				End If
			Else
				InputFile = VB.Left(InputFile, InputFile.Length - 3) & Trim(Str(Int(CDbl(Mid(InputFile, InputFile.Length - 2, 1))) + 1)) & ".N"
			End If
			srMyFile = New System.IO.StreamReader(InputFile)
			' This first line of the new file is replaced by the read just below, so the first
			' data row used comes after it.
			Inrec2 = srMyFile.ReadLine()
		End If
		Inrec2 = srMyFile.ReadLine()
		' Lines shorter than 9 characters are skipped. A read past end of file returns Nothing, so
		' Length raises error 91 and the run stops through Err1.
		Do While Inrec2.Length < 9
			Inrec2 = srMyFile.ReadLine()
		Loop
		CheckDateToday = Inrec2.Substring(0, 8)
		' A row whose second character is not a digit is not taken as a data row, so reading
		' continues.
		Do While Not IsNumeric(Inrec2.Substring(1, 1))
			Inrec2 = srMyFile.ReadLine()
			' Running out of rows also moves on to the next year's file, the year going up by one.
			If srMyFile.EndOfStream Then
				srMyFile.Close()
				' Here the whole four-digit year is read and raised by one, so 2024.N becomes
				' 2025.N. Two reads follow so that, as above, the file's first line is skipped.
				InputFile = VB.Left(InputFile, InputFile.Length - 6) & Trim(Str(Int(CDbl(Mid(InputFile, InputFile.Length - 5, 4))) + 1)) & ".N"
				srMyFile = New System.IO.StreamReader(InputFile)
				Inrec2 = srMyFile.ReadLine()
				Inrec2 = srMyFile.ReadLine()
				CheckDateToday = Inrec2.Substring(0, 8)
			End If
		Loop
		' Each body occupies 7 columns: degrees, a two-character code, then minutes. For the Sun
		' these are columns 10 to 11, 12 to 13 and 14 to 15. Every later body is offset by 7 more.
		CutString1 = Mid(Inrec1, 12, 2)
		CutString2 = Mid(Inrec2, 12, 2)

		'SUN

		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 10, 2))) + Int(CDbl(Mid(Inrec1, 14, 2))) * 10 / 6 / 100)

		' Minutes become a fraction of a degree through *10/6/100, which equals /60. For example,
		' 45 minutes adds 0.75, so 12 degrees 45 minutes is passed to ConvertTo360 as 12.75.
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 10, 2))) + Int(CDbl(Mid(Inrec2, 14, 2))) * 10 / 6 / 100)

		' Only a forward step adds to TotalMovement, and only the part above one degree. For
		' example, 280.50 to 281.52 adds 0.02. A step that wraps past 0 adds nothing.
		If SecondPos >= FirstPos Then
			Movement = SecondPos - FirstPos
			TotalMovement = TotalMovement + Movement - 1
		End If

		' When the Sun crosses 0 degrees between the two rows, 359.9 is used instead of
		' GetTruePos.
		If FirstPos > 359 And SecondPos < 1 Then
			SunInc = 359.9
		Else
			SunInc = GetTruePos(FirstPos, SecondPos)
		End If

		' A negative result falls back to the last non-negative Sun position, which is kept
		' between calls in LastSunPos.
		If SunInc < 0 Then
			SunInc = LastSunPos
		Else
			LastSunPos = SunInc
		End If

		SunSign = GetSign(SunInc)
		SunRem = GetRemainder(SunInc)
		SunPos = SunInc

		'for progressions

		If mProgressionReport = "S" Then

			'sun

			SunSign = Mid(NatalArr, 18, 2)
			' Each natal entry in NatalArr is a 2-character code followed by a 6-character number,
			' with entries 17 columns apart from column 18. Each one gets the same shift: 93,
			' minus the days from dtDateFrom to dtDateTo, plus TotalMovement, minus 1. For
			' example, natal 100.00 over a 90-day range with TotalMovement 0.5 gives 102.5. The
			' code text kept is the natal one and is not recomputed from the shifted degree.
			SunInc = CDbl(Mid(NatalArr, 20, 6))
			SunInc = (SunInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			' Adding or subtracting one full circle brings the value back within 0 to 360.
			If SunInc >= 360 Then
				SunInc -= 360
			ElseIf SunInc < 0 Then
				SunInc += 360
			End If
			SunPos = SunInc

			'moon

			MooSign = Mid(NatalArr, 35, 2)
			MooInc = CDbl(Mid(NatalArr, 37, 6))
			MooInc = (MooInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If MooInc >= 360 Then
				MooInc -= 360
			ElseIf MooInc < 0 Then
				MooInc += 360
			End If
			MooPos = MooInc

			'mercury

			MerSign = Mid(NatalArr, 52, 2)
			MerInc = CDbl(Mid(NatalArr, 54, 6))
			MerInc = (MerInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If MerInc >= 360 Then
				MerInc -= 360
			ElseIf MerInc < 0 Then
				MerInc += 360
			End If
			MerPos = MerInc

			'venus

			VenSign = Mid(NatalArr, 69, 2)
			VenInc = CDbl(Mid(NatalArr, 71, 6))
			VenInc = (VenInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If VenInc >= 360 Then
				VenInc -= 360
			ElseIf VenInc < 0 Then
				VenInc += 360
			End If
			VenPos = VenInc

			'mars

			MarSign = Mid(NatalArr, 86, 2)
			MarInc = CDbl(Mid(NatalArr, 88, 6))
			MarInc = (MarInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If MarInc >= 360 Then
				MarInc -= 360
			ElseIf MarInc < 0 Then
				MarInc += 360
			End If
			MarPos = MarInc

			'jupiter

			JupSign = Mid(NatalArr, 103, 2)
			JupInc = CDbl(Mid(NatalArr, 105, 6))
			JupInc = (JupInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If JupInc >= 360 Then
				JupInc -= 360
			ElseIf JupInc < 0 Then
				JupInc += 360
			End If
			JupPos = JupInc

			'saturn

			SatSign = Mid(NatalArr, 120, 2)
			SatInc = CDbl(Mid(NatalArr, 122, 6))
			SatInc = (SatInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If SatInc >= 360 Then
				SatInc -= 360
			ElseIf SatInc < 0 Then
				SatInc += 360
			End If
			SatPos = SatInc

			'uranus

			UraSign = Mid(NatalArr, 137, 2)
			UraInc = CDbl(Mid(NatalArr, 139, 6))
			UraInc = (UraInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If UraInc >= 360 Then
				UraInc -= 360
			ElseIf UraInc < 0 Then
				UraInc += 360
			End If
			UraPos = UraInc

			'neptune

			NepSign = Mid(NatalArr, 154, 2)
			NepInc = CDbl(Mid(NatalArr, 156, 6))
			NepInc = (NepInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If NepInc >= 360 Then
				NepInc -= 360
			ElseIf NepInc < 0 Then
				NepInc += 360
			End If
			NepPos = NepInc

			'Pluto

			PluSign = Mid(NatalArr, 171, 2)
			PluInc = CDbl(Mid(NatalArr, 173, 6))
			PluInc = (PluInc) + 93 - (dtDateTo.ToOADate - dtDateFrom.ToOADate) + TotalMovement - 1
			If PluInc >= 360 Then
				PluInc -= 360
			ElseIf PluInc < 0 Then
				PluInc += 360
			End If
			PluPos = PluInc

			TodayString = VB.Left(Inrec1, 8)
			' Each block is the three-letter label, the position as "000.00", the code, then the
			' same position again. For example, 5.5 prints as "005.50". The decimal separator
			' follows the current culture.
			TodayString = TodayString & "SUN" & Convert.ToDouble(SunInc).ToString("000.00") & SunSign & Convert.ToDouble(SunPos).ToString("000.00")
			TodayString = TodayString & "MOO" & Convert.ToDouble(MooInc).ToString("000.00") & MooSign & Convert.ToDouble(MooPos).ToString("000.00")
			TodayString = TodayString & "MER" & Convert.ToDouble(MerInc).ToString("000.00") & MerSign & Convert.ToDouble(MerPos).ToString("000.00")
			TodayString = TodayString & "VEN" & Convert.ToDouble(VenInc).ToString("000.00") & VenSign & Convert.ToDouble(VenPos).ToString("000.00")
			TodayString = TodayString & "MAR" & Convert.ToDouble(MarInc).ToString("000.00") & MarSign & Convert.ToDouble(MarPos).ToString("000.00")
			TodayString = TodayString & "JUP" & Convert.ToDouble(JupInc).ToString("000.00") & JupSign & Convert.ToDouble(JupPos).ToString("000.00")
			TodayString = TodayString & "SAT" & Convert.ToDouble(SatInc).ToString("000.00") & SatSign & Convert.ToDouble(SatPos).ToString("000.00")
			TodayString = TodayString & "URA" & Convert.ToDouble(UraInc).ToString("000.00") & UraSign & Convert.ToDouble(UraPos).ToString("000.00")
			TodayString = TodayString & "NEP" & Convert.ToDouble(NepInc).ToString("000.00") & NepSign & Convert.ToDouble(NepPos).ToString("000.00")
			TodayString = TodayString & "PLU" & Convert.ToDouble(PluInc).ToString("000.00") & PluSign & Convert.ToDouble(PluPos).ToString("000.00")
			TodayArr = TodayString
			TodayString = ""
			' Jumping to CloseFile skips the ephemeris-based Moon to Pluto work below, so only the
			' shifted natal positions reach TodayArr.
			GoTo CloseFile

		End If

		CutString1 = Mid(Inrec1, 19, 2)
		CutString2 = Mid(Inrec2, 19, 2)

		'MOON

		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 17, 2))) + Int(CDbl(Mid(Inrec1, 21, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 17, 2))) + Int(CDbl(Mid(Inrec2, 21, 2))) * 10 / 6 / 100)
		' The Moon, Mercury and Venus use the same fallback as the Sun, through LastMooPos,
		' LastMerPos and LastVenPos. They have no crossing check at 0 degrees and add nothing to
		' TotalMovement.
		MooInc = GetTruePos(FirstPos, SecondPos)
		If MooInc < 0 Then
			MooInc = LastMooPos
		Else
			LastMooPos = MooInc
		End If
		MooSign = GetSign(MooInc)
		MooPos = MooInc
		MooRem = GetRemainder(MooInc)

		'MERCURY

		CutString1 = Mid(Inrec1, 26, 2)
		CutString2 = Mid(Inrec2, 26, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 24, 2))) + Int(CDbl(Mid(Inrec1, 28, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 24, 2))) + Int(CDbl(Mid(Inrec2, 28, 2))) * 10 / 6 / 100)
		MerInc = GetTruePos(FirstPos, SecondPos)
		If MerInc < 0 Then
			MerInc = LastMerPos
		Else
			LastMerPos = MerInc
		End If
		MerSign = GetSign(MerInc)
		MerRem = GetRemainder(MerInc)
		MerPos = MerInc

		'VENUS

		CutString1 = Mid(Inrec1, 33, 2)
		CutString2 = Mid(Inrec2, 33, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 31, 2))) + Int(CDbl(Mid(Inrec1, 35, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 31, 2))) + Int(CDbl(Mid(Inrec2, 35, 2))) * 10 / 6 / 100)
		VenInc = GetTruePos(FirstPos, SecondPos)
		If VenInc < 0 Then
			VenInc = LastVenPos
		Else
			LastVenPos = VenInc
		End If
		VenSign = GetSign(VenInc)
		VenRem = GetRemainder(VenInc)
		VenPos = VenInc

		' MARS

		CutString1 = Mid(Inrec1, 40, 2)
		CutString2 = Mid(Inrec2, 40, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 38, 2))) + Int(CDbl(Mid(Inrec1, 42, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 38, 2))) + Int(CDbl(Mid(Inrec2, 42, 2))) * 10 / 6 / 100)
		' From Mars on there is no fallback, so a negative GetTruePos result goes into TodayArr as
		' it is.
		MarInc = GetTruePos(FirstPos, SecondPos)
		MarSign = GetSign(MarInc)
		MarRem = GetRemainder(MarInc)
		MarPos = MarInc

		' JUPITER

		CutString1 = Mid(Inrec1, 47, 2)
		CutString2 = Mid(Inrec2, 47, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 45, 2))) + Int(CDbl(Mid(Inrec1, 49, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 45, 2))) + Int(CDbl(Mid(Inrec2, 49, 2))) * 10 / 6 / 100)
		JupInc = GetTruePos(FirstPos, SecondPos)
		JupSign = GetSign(JupInc)
		JupRem = GetRemainder(JupInc)
		JupPos = JupInc

		'SATURN

		CutString1 = Mid(Inrec1, 54, 2)
		CutString2 = Mid(Inrec2, 54, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 52, 2))) + Int(CDbl(Mid(Inrec1, 56, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 52, 2))) + Int(CDbl(Mid(Inrec2, 56, 2))) * 10 / 6 / 100)
		SatInc = GetTruePos(FirstPos, SecondPos)
		SatSign = GetSign(SatInc)
		SatRem = GetRemainder(SatInc)
		SatPos = SatInc

		'URANUS

		CutString1 = Mid(Inrec1, 61, 2)
		CutString2 = Mid(Inrec2, 61, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 59, 2))) + Int(CDbl(Mid(Inrec1, 63, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 59, 2))) + Int(CDbl(Mid(Inrec2, 63, 2))) * 10 / 6 / 100)
		UraInc = GetTruePos(FirstPos, SecondPos)
		UraSign = GetSign(UraInc)
		UraRem = GetRemainder(UraInc)
		UraPos = UraInc

		'NEPTUNE

		CutString1 = Mid(Inrec1, 68, 2)
		CutString2 = Mid(Inrec2, 68, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 66, 2))) + Int(CDbl(Mid(Inrec1, 70, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 66, 2))) + Int(CDbl(Mid(Inrec2, 70, 2))) * 10 / 6 / 100)
		NepInc = GetTruePos(FirstPos, SecondPos)
		NepSign = GetSign(NepInc)
		NepRem = GetRemainder(NepInc)
		NepPos = NepInc

		'PLUTO

		CutString1 = Mid(Inrec1, 75, 2)
		CutString2 = Mid(Inrec2, 75, 2)
		FirstPos = ConvertTo360(CutString1, Int(CDbl(Mid(Inrec1, 73, 2))) + Int(CDbl(Mid(Inrec1, 77, 2))) * 10 / 6 / 100)
		SecondPos = ConvertTo360(CutString2, Int(CDbl(Mid(Inrec2, 73, 2))) + Int(CDbl(Mid(Inrec2, 77, 2))) * 10 / 6 / 100)
		PluInc = GetTruePos(FirstPos, SecondPos)
		PluSign = GetSign(PluInc)
		PluRem = GetRemainder(PluInc)
		PluPos = PluInc

		' The row's own date text starts the string, followed by ten 3-letter blocks in a fixed
		' order from Sun to Pluto. Code reading TodayArr depends on this layout.
		TodayString = VB.Left(Inrec1, 8)
		TodayString = TodayString & "SUN" & Convert.ToDouble(SunInc).ToString("000.00") & SunSign & Convert.ToDouble(SunPos).ToString("000.00")
		TodayString = TodayString & "MOO" & Convert.ToDouble(MooInc).ToString("000.00") & MooSign & Convert.ToDouble(MooPos).ToString("000.00")
		TodayString = TodayString & "MER" & Convert.ToDouble(MerInc).ToString("000.00") & MerSign & Convert.ToDouble(MerPos).ToString("000.00")
		TodayString = TodayString & "VEN" & Convert.ToDouble(VenInc).ToString("000.00") & VenSign & Convert.ToDouble(VenPos).ToString("000.00")
		TodayString = TodayString & "MAR" & Convert.ToDouble(MarInc).ToString("000.00") & MarSign & Convert.ToDouble(MarPos).ToString("000.00")
		TodayString = TodayString & "JUP" & Convert.ToDouble(JupInc).ToString("000.00") & JupSign & Convert.ToDouble(JupPos).ToString("000.00")
		TodayString = TodayString & "SAT" & Convert.ToDouble(SatInc).ToString("000.00") & SatSign & Convert.ToDouble(SatPos).ToString("000.00")
		TodayString = TodayString & "URA" & Convert.ToDouble(UraInc).ToString("000.00") & UraSign & Convert.ToDouble(UraPos).ToString("000.00")
		TodayString = TodayString & "NEP" & Convert.ToDouble(NepInc).ToString("000.00") & NepSign & Convert.ToDouble(NepPos).ToString("000.00")
		TodayString = TodayString & "PLU" & Convert.ToDouble(PluInc).ToString("000.00") & PluSign & Convert.ToDouble(PluPos).ToString("000.00")
		TodayArr = TodayString
		TodayString = ""

CloseFile:
		' The stream is closed here on both the normal and the progression path.
		srMyFile.Close()
		Exit Sub
Err1:
		' For a missing ephemeris file (error 53), the year selection is stepped back one. If the
		' first file could not be opened, srMyFile is still Nothing, so the Close at CloseFile
		' raises error 91 and ends here with StopRun set.
		If Err.Number = 53 Then
			cboYear.SelectedIndex = cboYear.SelectedIndex - 1
			Resume CloseFile
		End If
		' Error 91 also covers running off the end of a file. StopRun is set and the method
		' returns without updating TodayArr.
		If Err.Number = 91 Then
			StopRun = True
			If Not srMyFile Is Nothing Then srMyFile.Close()
		Else
			' Any other error, such as a conversion failure, shows this message. End then
			' terminates the whole application.
			MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | Clock, Language and Region | Regional and Language Options | Customize this Format | Date | Short date format" & vbCrLf & "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf, MsgBoxStyle.OkOnly)
			End
		End If

	End Sub
End Class
