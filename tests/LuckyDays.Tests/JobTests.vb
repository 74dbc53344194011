''' <summary>One test for each job the program does, through its windows as Main joins them.</summary>
Public Class JobTests

    <Fact>
    Sub StartShowsSeededPeopleInTrialMode()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   ' The two seeded people are listed in this order, and the first one's birth
                   ' data fills the date fields below.
                   Assert.Equal({"Donald Trump", "Vladimir Putin"}, main.cboName.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
                   Assert.Equal("14 Jun 1946", main.cboBirthDay.Text & " " & main.cboBirthMonth.Text & " " & main.cboBirthYear.Text)
                   ' The time and longitude read back field by field: hour 10, minute 54, AM, then
                   ' 73 degrees 48 minutes West.
                   Assert.Equal("10:54 AM 73 48 West", main.cboBirthHours.Text & ":" & main.cboBirthMinutes.Text & " " & main.cboBirthAMPM.Text & " " & main.cboBirthLongitudeDegrees.Text & " " & main.cboBirthLongitudeMinutes.Text & " " & main.cboBirthEastWest.Text)
                   Assert.True(main.btnRegister.Visible)
                   Assert.Equal(" Unlock", main.lblRegisterClose.Text)
                   ' While btnRegister shows, the year list ends at 2017.
                   Assert.Equal("2017", CStr(main.cboYear.Items(main.cboYear.Items.Count - 1)))
               End Sub)
    End Sub

    <Fact>
    Sub PeopleAreAddedSavedListedAfterARestartAndDeleted()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   main.btnNew.PerformClick()
                   Dim addName = Ui.Open(Of frmNew)()
                   ' Pressing OK with an empty name must bring up the name prompt and add nobody,
                   ' so the list still holds only the two seeded people.
                   Assert.Contains("Please enter the name", Ui.Answering(DialogResult.OK, Sub() addName.cmdOK.PerformClick()))
                   Assert.Equal(2, main.cboName.Items.Count)
                   addName.txtName.Text = "Ada Test"
                   addName.cmdOK.PerformClick()
                   Assert.Equal("Ada Test", main.cboName.Text)
                   ' The birth-year list starts at 1920, so index 60 is 1980, which is read back
                   ' as "1980" after the restart below.
                   main.cboBirthYear.SelectedIndex = 1980 - 1920
                   main.cboBirthHours.SelectedIndex = 12
                   main.cboBirthMinutes.SelectedIndex = 30
                   main.cboBirthAMPM.SelectedIndex = 1
                   Ui.Answering(DialogResult.No, Sub() main.btnSave.PerformClick())
                   ' Day and month were left on their first items, so the stored record begins
                   ' "Ada Test|1/1/1980|12:30|", with its fields split by "|".
                   Assert.Contains("Ada Test|1/1/1980|12:30|", Ui.Settings.Users)

                   ' fresh:=False keeps the saved settings, so the people list is read back from
                   ' Users.
                   main = Ui.Start(fresh:=False)
                   Assert.Contains("Ada Test", main.cboName.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                   ' Before the new person was added the list held two names at indexes 0 and 1,
                   ' so index 2 is Ada Test.
                   main.cboName.SelectedIndex = 2
                   Assert.Equal("1980", main.cboBirthYear.Text)
                   Ui.Answering(DialogResult.OK, Sub() main.btnDelete.PerformClick())
                   ' Deleting removes the record from Users, not only from the list.
                   Assert.DoesNotContain("Ada Test", Ui.Settings.Users)

                   ' A new unsaved person is offered for saving when the window closes.
                   main.btnNew.PerformClick()
                   Ui.Open(Of frmNew)().txtName.Text = "Bea Test"
                   Ui.Open(Of frmNew)().cmdOK.PerformClick()
                   Assert.Contains("save this person", Ui.Answering(DialogResult.No, Sub() main.Close()))

                   ' A time stored with a dot reads back; with more than fifty people, deleting one keeps the rest.
                   Ui.Settings.Users = String.Concat(Enumerable.Range(1, 52).Select(Function(i) "P" & i & "|5/3/1980|9.5|0|0|0W0|0W0|~"))
                   Ui.Settings.Save()
                   main = Ui.Start(fresh:=False)
                   ' "9.5" reads as 9 hours and 5 minutes, so the fields show 9:05 AM, not 9:30.
                   Assert.Equal("9:05 AM", main.cboBirthHours.Text & ":" & main.cboBirthMinutes.Text & " " & main.cboBirthAMPM.Text)
                   Ui.Answering(DialogResult.OK, Sub() main.btnDelete.PerformClick())
                   ' The trailing "~" leaves an empty last piece after Split, which the filter
                   ' drops; 52 records less the deleted one leaves 51.
                   Assert.Equal(51, Ui.Settings.Users.Split("~"c).Count(Function(r) r <> ""))
                   ' P52, the last record, shows that the records past fifty are still written
                   ' back.
                   Assert.Contains("P52|", Ui.Settings.Users)
               End Sub)
    End Sub

    <Fact>
    Sub MapSetsTheBirthLongitudeWhereItIsClicked()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   Click(main.Image3)
                   Dim map = Ui.Open(Of frmMap)()
                   ' 291 pixels east of the map's zero meridian is 90.79 degrees East.
                   Cursor.Position = New Point(map.Left + map.Picture1.Left + 554 + 291, map.Top + map.Picture1.Top + 200)
                   Dim e As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
                   ' OnMouseMove is protected on Control, so it is reached through reflection; the
                   ' event args carry x = y = 0, so the longitude shown has to come from the
                   ' pointer position set above.
                   GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(map.Picture1, {e})
                   ' 90.79 degrees shows as 90 degrees, E, then 48 minutes.
                   Assert.Equal(" 90E48", map.lblLongitude.Text)
                   Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                   ' Under de-DE the decimal separator is a comma, so this second move checks that
                   ' the offset comes out the same in that culture.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                   GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(map.Picture1, {e})
                   ' The culture goes back before the assertion, so a failure cannot leave this
                   ' thread in de-DE.
                   Threading.Thread.CurrentThread.CurrentCulture = culture
                   ' 90 degrees 48 minutes is 90.8 degrees; at 15 degrees an hour that is 6.053
                   ' hours, or 6 hours 3 minutes ahead of GMT.
                   Assert.Equal("+6:03", map.lblGMT.Text)
                   GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(map.Picture1, {e})
                   ' Releasing the button copies the longitude into the main window's birth
                   ' fields.
                   Assert.Equal("90 48 East", main.cboBirthLongitudeDegrees.Text & " " & main.cboBirthLongitudeMinutes.Text & " " & main.cboBirthEastWest.Text)
               End Sub)
    End Sub

    <Fact>
    Sub LuckyDaysReportMarksTheBeakDay()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   Dim results = Ui.Open(Of frmResults)()
                   Assert.Equal("Lucky Days Report", results.Text)
                   ' Uranus trines natal Venus all through early March 2010 (rows 6-8, Uranus above the line).
                   Assert.Equal("URtVE", GraphArr(6, 1))
                   ' 14 March ends Venus square Mercury; on the 15th the good transits go on alone.
                   Assert.Equal("VEsME", GraphArr(37, 14))
                   ' On day 15 rows 58 and 59 carry the marker, and row 59 of day 16 carries the
                   ' word Lucky just to its right.
                   Assert.Equal({"$$$$$", "$--->"}, {GraphArr(58, 15), GraphArr(59, 15)})
                   Assert.Equal("Lucky", GraphArr(59, 16))
                   ' Column headings are month/day dates, so day 15 is 03/15 with days 13 and 14
                   ' to its left.
                   Assert.Contains(" 03/13 03/14 03/15", results.txtResults.Text)
                   ' In the text, days 13 and 14 are empty "....." cells on row 59, then the
                   ' marker and the word.
                   Assert.Contains(" ..... ..... $---> Lucky", results.txtResults.Text)
               End Sub)
    End Sub

    <Fact>
    Sub FullTransitsReportListsEveryTransitInOrb()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.cmdTransits.PerformClick()
                   Assert.Equal("Full Transits Report", Ui.Open(Of frmResults)().Text)
                   ' Neptune opposite natal Mars, below the line in Neptune's rows.
                   Assert.Equal("NEoMA", GraphArr(52, 1))
                   ' Two neighbouring days both show the opposition, so the aspect holds from one
                   ' day to the next.
                   Assert.Contains("NEoMA NEoMA", Ui.Open(Of frmResults)().txtResults.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ProgressedPlanetsStartAtBirthWithADayForAYear()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   main.cmdProgressions.PerformClick()
                   Dim results = Ui.Open(Of frmResults)()
                   Assert.Equal("Progressed Planets Report", results.Text)
                   ' The report starts on the seeded birth date, 14 June 1946.
                   Assert.Contains("Progressed Planets for Donald Trump from JUN 14, 1946", results.txtResults.Text)
                   ' Row 24, column 1 is the moment of birth, where the progressed Sun is on the
                   ' natal Sun.
                   Assert.Equal("SUcSU", GraphArr(24, 1))
                   ' Age 3 means three days of motion under a day for a year; "*" is the sextile
                   ' code, here the Sun sextile Mars.
                   Assert.Contains(" Age 03   SU*MA   Good fortune : Work, physical activites, sports, machinery, men", results.txtResults.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ProgressedMoonListsDatedAspects()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   ' Checking optProgressedMoon before btnOK switches the report that btnOK makes.
                   main.optProgressedMoon.Checked = True
                   main.btnOK.PerformClick()
                   Dim results = Ui.Open(Of frmResults)()
                   Assert.Equal("Progressed Moon Report", results.Text)
                   Assert.Contains(" Opposite Sun        07/05/1946   Difficulties : Personal issues", results.txtResults.Text)
                   Assert.Contains(" Trine    Mars       11/10/1946   Good fortune : Work", results.txtResults.Text)
                   ' The Moon passes 0 degrees on its eighth day, when it squares the natal Moon.
                   Assert.Contains(" Square   Moon       09/01/1953", results.txtResults.Text)
                   ' The month list holds January at index 0, as March is picked with 2 in the
                   ' daily chart test, so 10 is November.
                   main.cboBirthMonth.SelectedIndex = 10
                   main.cboBirthYear.SelectedIndex = 2009 - 1920
                   ' Unlike the name and purchase prompts matched elsewhere, this run must give an
                   ' empty string, so a late 2009 birth raises no prompt.
                   Assert.Equal("", Ui.Answering(DialogResult.OK, Sub() main.btnOK.PerformClick()))
                   ' Born in November 2009, the Moon's days run on into the 2010 table.
                   Assert.Contains(" 02/11/2109", Ui.Open(Of frmResults)().txtResults.Text)
                   main.optLuckyDays.Checked = True
                   Assert.True(main.optGraphics.Enabled)
                   ' Going back to Lucky Days sets mProgressionReport to a single space and keeps
                   ' optGraphics on offer; the solar arc test sees "P" instead.
                   Assert.Equal(" ", mProgressionReport)
               End Sub)
    End Sub

    <Fact>
    Sub DailyChartComparesThePlanetsOfTheStartMoment()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.optDaily.Checked = True
                   Assert.True(main.btnOK2.Visible)
                   ' Index 0 is day 1, index 2 is March and 2010 - 1920 picks 2010, so the birth
                   ' moment is the report's start moment.
                   main.cboBirthDay.SelectedIndex = 0
                   main.cboBirthMonth.SelectedIndex = 2
                   main.cboBirthYear.SelectedIndex = 2010 - 1920
                   main.btnOK2.PerformClick()
                   Assert.Equal("Daily Chart Report", Ui.Open(Of frmResults)().Text)
                   ' Jupiter was conjunct the Sun on 1 March 2010 and Mars opposite Mercury.
                   Assert.Equal({"JUcSU", "MAoME"}, {GraphArr(12, 1), GraphArr(40, 1)})
               End Sub)
    End Sub

    <Fact>
    Sub SolarArcMovesTheNatalChartADegreeAYear()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   ' Clicking the lblYour label is what opens the solar arc report.
                   Click(main.lblYour)
                   Dim results = Ui.Open(Of frmResults)()
                   Assert.Equal("Solar Arc Report", results.Text)
                   ' At birth each planet is on itself; four degrees on, the Sun is sextile natal Mars.
                   Assert.Equal("SUcSU", GraphArr(24, 1))
                   ' Column 5 is four years after birth at one degree a year, so the Sun has moved
                   ' about four degrees on to the sextile.
                   Assert.Equal("SU*MA", GraphArr(24, 5))
                   ' The solar arc report leaves mProgressionReport at "P".
                   Assert.Equal("P", mProgressionReport)
               End Sub)
    End Sub
End Class

''' <summary>The windows around the reports: results, report view, graph and calendar.</summary>
Public Class ReportWindowTests

    <Fact>
    Sub ExplainShowsTheReadingsOfTheChosenDaysTransits()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   Dim results = Ui.Open(Of frmResults)()
                   ' Index 0 is the report's first month, March, and day index 14 is the 15th.
                   results.cboMonth.SelectedIndex = 0
                   results.cboDay.SelectedIndex = 14
                   results.btnInterpret.PerformClick()
                   Dim text As String = Ui.Open(Of frmComment)().txtComment.Text
                   Assert.Contains("Your Stars for Mar 15, 2010", text)
                   Dim lines As String() = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "transits.txt"))
                   Dim titles As New List(Of String)
                   ' transits.txt is read in groups of three lines from index 1: a title ending in
                   ' ":" and then its reading; stopping at Length - 2 keeps i + 1 in range.
                   For i As Integer = 1 To lines.Length - 2 Step 3
                       ' A title counts only as its own text without the colon followed by CRLF,
                       ' and its reading line must then appear in the text too.
                       If text.Contains(lines(i).TrimEnd(":"c) & vbCrLf) Then
                           titles.Add(lines(i))
                           Assert.Contains(lines(i + 1), text)
                       End If
                   Next
                   ' 15 March holds Uranus, Mercury and Sun trine Venus and Venus trine Pluto.
                   Assert.Equal({"URtVE", "VEtPL", "MEtVE", "SUtVE"}, Ui.Column(15).Take(27).Where(Function(c) c <> "....."))
                   ' OrderBy sorts the titles alphabetically, so their order in the file does not
                   ' matter.
                   Assert.Equal({"Mercury trine Venus:", "Sun trine Venus:", "Uranus trine Venus:", "Venus trine Pluto:"}, titles.OrderBy(Function(t) t))
                   ' A day before the report's first day has no readings.
                   main.cboDay.SelectedIndex = 9
                   main.btnOK.PerformClick()
                   results = Ui.Open(Of frmResults)()
                   ' Index 4 is 5 March, five days before the report starts, so the text ends
                   ' right after its heading line.
                   results.cboDay.SelectedIndex = 4
                   results.btnInterpret.PerformClick()
                   Assert.EndsWith("Your Stars for Mar 5, 2010" & vbCrLf, Ui.Open(Of frmComment)().txtComment.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ResultsHelpDescribesThePlanetsAndAspects()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   Ui.Open(Of frmResults)().btnExplain.PerformClick()
                   Assert.Contains("Venus (VE): love, money", Ui.Open(Of frmInfluences)().txtInfluences.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ReportViewSavesTheReportAndPrintsIt()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   Ui.Open(Of frmResults)().btnPrint.PerformClick()
                   Dim view = Ui.Open(Of frmOutput)()
                   Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
                   Ui.SavingTo(path, Sub() view.btnSave.PerformClick())
                   Dim saved As String = IO.File.ReadAllText(path)
                   ' A RichTextBox keeps line breaks as LF only, so CR is stripped from both sides
                   ' before comparing.
                   Assert.StartsWith((txtHeading & txtBlock).Replace(vbCr, ""), saved.Replace(vbCr, ""))
                   Assert.Contains("$--->", saved)
                   Assert.Contains("Planets: SU Sun", saved)
                   ' btnPrint sets portrait and runs PrintDocument1, whose pages come from rtbDoc
                   ' starting at character 0.
                   Assert.NotNull(Ui.NewPdf(Sub() view.btnPrint.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Sub GraphDrawsEachCodeInItsRowAndDayAndPrints()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.optGraphics.Checked = True
                   main.btnOK.PerformClick()
                   Dim graph = Ui.Open(Of frmGraph)()
                   Dim bmp As Bitmap = Ui.Picture(graph)
                   ' Cell (row r, day c) is at x = 50 + (c - 1) * 53, y = 24 + 7 * r.
                   Assert.Equal("URtVE", GraphArr(6, 1))
                   ' Row 6 on day 1 starts at x = 50, y = 24 + 42 = 66; the pixel checked is 2
                   ' across and 1 down, inside the cell.
                   Assert.Equal(Color.PaleGreen.ToArgb(), bmp.GetPixel(52, 24 + 7 * 6 + 1).ToArgb())
                   Assert.Equal(".....", GraphArr(9, 1))
                   ' The empty cell in row 9 is not painted green.
                   Assert.NotEqual(Color.PaleGreen.ToArgb(), bmp.GetPixel(52, 24 + 7 * 9 + 1).ToArgb())
                   Assert.Equal("VEsME", GraphArr(37, 14))
                   ' Day 14 starts at x = 50 + 13 * 53 = 739 and row 37 at y = 24 + 259 = 283; a
                   ' square shows pink.
                   Assert.Equal(Color.LightPink.ToArgb(), bmp.GetPixel(50 + 13 * 53 + 2, 24 + 7 * 37 + 1).ToArgb())
                   Assert.NotNull(Ui.NewPdf(Sub() graph.btnPrint.PerformClick()))
               End Sub)
    End Sub

    <Fact>
    Sub CalendarBlocksLuckyDaysInBlueAndSavesThePicture()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.chkSimplified.Checked = True
                   main.btnOK.PerformClick()
                   Dim calendar = Ui.Open(Of frmGraph)()
                   Dim bmp As Bitmap = Ui.Picture(calendar)
                   ' March 2010 starts on a Monday: day d is in week (d + 0) \ 7, column (d + 0) Mod 7.
                   Assert.Equal("$", SimpleArr(15))
                   ' Day 15 is column 15 Mod 7 = 1 and week 15 \ 7 = 2, which puts the checked
                   ' point at (108, 201), inside that day's block.
                   Assert.Equal(Color.RoyalBlue.ToArgb(), bmp.GetPixel(45 + (15 Mod 7) * 43 + 20, 50 + 34 + (15 \ 7) * 47 + 23).ToArgb())
                   Assert.Equal("", SimpleArr(18))
                   ' Day 18 is column 4 of the same week, at (237, 201), and has no blue block.
                   Assert.NotEqual(Color.RoyalBlue.ToArgb(), bmp.GetPixel(45 + (18 Mod 7) * 43 + 20, 50 + 34 + (18 \ 7) * 47 + 23).ToArgb())
                   Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".gif")
                   calendar.Location = Point.Empty
                   Ui.SavingTo(path, Sub() calendar.btnSave.PerformClick())
                   Assert.Equal(New Size(630, 692), Image.FromFile(path).Size)
                   ' A GIF file starts with the bytes "GIF8", the first four of its GIF87a or
                   ' GIF89a signature.
                   Assert.Equal("GIF8", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(path), 0, 4))
                   ' The calendar view shows both btnExplain and chkAspects.
                   Assert.True(calendar.btnExplain.Visible And calendar.chkAspects.Visible)
                   main.optGraphics.Checked = True
                   main.btnOK.PerformClick()
                   Dim graph = Ui.Open(Of frmGraph)()
                   graph.Location = Point.Empty
                   Ui.SavingTo(path & ".gif", Sub() graph.btnSave.PerformClick())
                   Assert.True(graph.btnExplain.Visible)
                   ' The graph view keeps btnExplain but hides chkAspects.
                   Assert.False(graph.chkAspects.Visible)
               End Sub)
    End Sub
End Class
