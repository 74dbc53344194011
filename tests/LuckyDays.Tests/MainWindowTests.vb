''' <summary>The main window's other jobs: moving the window, options, settings, help, unlocking.</summary>
Public Class MainWindowTests

    <Fact>
    Sub NextAndPreviousMoveThreeMonthsAndStopAtTheTrialsLastYear()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   ' From March 2010 one step forward lands on June, three months on.
                   main.cmdNext.PerformClick()
                   Assert.Equal("Jun 2010", main.cboMonth.Text & " " & main.cboYear.Text)
                   main.cmdPrev.PerformClick()
                   ' Two steps back from June 2010 pass March and land on December 2009.
                   main.cmdPrev.PerformClick()
                   Assert.Equal("Dec 2009", main.cboMonth.Text & " " & main.cboYear.Text)
                   ' Day by day (calendar view), each step is the three months' length.
                   main.chkSimplified.Checked = True
                   ' The lambda sets the start date by index (day - 1, month - 1, year - 1920),
                   ' runs the calendar report, presses the given button and returns the new start
                   ' date; Trim drops any padding around the day text.
                   Dim steps = Function(day As Integer, month As Integer, year As Integer, button As Button) As String
                                   main.cboDay.SelectedIndex = day - 1
                                   main.cboMonth.SelectedIndex = month - 1
                                   main.cboYear.SelectedIndex = year - 1920
                                   main.btnOK.PerformClick()
                                   button.PerformClick()
                                   Return main.cboDay.Text.Trim() & " " & main.cboMonth.Text & " " & main.cboYear.Text
                               End Function
                   ' From 1 November 2010, November, December and January make 30 + 31 + 31 = 92
                   ' days, landing on 1 February 2011.
                   Assert.Equal("1 Feb 2011", steps(1, 11, 2010, main.cmdNext))
                   ' Back from 1 April 2010 over January, February and March, 31 + 28 + 31 = 90
                   ' days, gives 1 January 2010.
                   Assert.Equal("1 Jan 2010", steps(1, 4, 2010, main.cmdPrev))
                   ' Back from 1 October 2010 over July, August and September, 31 + 31 + 30 = 92
                   ' days, gives 1 July 2010.
                   Assert.Equal("1 Jul 2010", steps(1, 10, 2010, main.cmdPrev))
                   main.chkSimplified.Checked = False
                   ' The last day of the year is a report date like any other.
                   main = Ui.StartAt(31, 12, 2010)
                   main.btnOK.PerformClick()
                   ' Row 27 of column 1 holds the start day's date as month/day.
                   Assert.Equal("12/31", GraphArr(27, 1))
                   main.cboMonth.SelectedIndex = 9
                   ' The last item of the year list is the trial's last year, and October plus
                   ' three months would pass into the year after it.
                   main.cboYear.SelectedIndex = main.cboYear.Items.Count - 1
                   Assert.Contains("Please purchase this software", Ui.Answering(DialogResult.OK, Sub() main.cmdNext.PerformClick()))
                   ' After the purchase prompt the year stays at 2017.
                   Assert.Equal("2017", main.cboYear.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ReportOptionsAreSavedForTheNextStartAndReset()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   main.chkShowLegend.Checked = True
                   main.optPossibleDays.Checked = True
                   Ui.Answering(DialogResult.OK, Sub() main.btnSaveCustom.PerformClick())
                   ' The saved report options are kept as one digit string in CustomArr.
                   Assert.Equal("11110003100", Ui.Settings.CustomArr)
                   main = Ui.Start(fresh:=False)
                   Assert.True(main.chkShowLegend.Checked And main.optPossibleDays.Checked)
                   Ui.Answering(DialogResult.OK, Sub() main.btnReset.PerformClick())
                   ' Only the second and third digits differ from the saved string, and the legend
                   ' box is cleared on screen as well.
                   Assert.Equal("10010003100", Ui.Settings.CustomArr)
                   Assert.False(main.chkShowLegend.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub SettingsAreKeptAndDecideWhichAspectsAreFound()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   main.cmdSettings.PerformClick()
                   Dim settings = Ui.Open(Of frmSettings)()
                   ' Trine is the second box in Boxes order, so it is slot 1.
                   settings.chkTrine.Checked = False
                   settings.btnSave.PerformClick()
                   main = Ui.Start(fresh:=False)
                   ' The default first ten digits are 1111100001, and clearing slot 1 gives
                   ' 1011100001.
                   Assert.Equal("1011100001", Ui.Settings.SettingsArr.Substring(0, 10))
                   main.cboDay.SelectedIndex = 0
                   main.cboMonth.SelectedIndex = 2
                   main.cboYear.SelectedIndex = 2010 - 1920
                   main.btnOK.PerformClick()
                   ' Uranus trine Venus stands on 1 March 2010 with trines on; now no trine is found.
                   Assert.DoesNotContain(GraphArr.Cast(Of Object).Select(Function(c) CStr(c)), Function(c) c IsNot Nothing AndAlso c.Length = 5 AndAlso c(2) = "t"c AndAlso Char.IsUpper(c(0)))
                   ' Squares are still found on day 14.
                   Assert.Contains("VEsME", Ui.Column(14))
               End Sub)
    End Sub

    <Fact>
    Sub HelpTopicsShowTheirTextInTheMessageWindow()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   main.btnHelp.PerformClick()
                   Ui.Click(Ui.Open(Of frmHelpMenu)().lblReading)
                   Dim msg = Ui.Open(Of frmMsg)()
                   Assert.Equal("Reading the Report", msg.lblHeading.Text)
                   Assert.StartsWith("Good aspects (60 and 120 degrees)", msg.lblMsg.Text)
                   ' lblDaylightSavings shows only for the Daylight Savings topic.
                   Assert.False(msg.lblDaylightSavings.Visible)
                   msg.Close()
                   ' PictureBox7 on the main window opens the Daylight Savings topic.
                   Ui.Click(main.PictureBox7)
                   msg = Ui.Open(Of frmMsg)()
                   Assert.Equal("Daylight Savings", msg.lblHeading.Text)
                   Assert.StartsWith("Please note that the longitude", msg.lblMsg.Text)
                   Assert.True(msg.lblDaylightSavings.Visible)
                   msg.Close()
                   ' Each topic replaces the text before it, so opening one twice shows it once.
                   Dim menu = Ui.Open(Of frmHelpMenu)()
                   For Each topic As Label In {menu.lblRunning, menu.lblReading, menu.lblClearBeaks, menu.lblProgressedPlanets, menu.lblProgressedMoon, menu.lblDailyChart, menu.lblHow, menu.lblSolar}
                       Ui.Click(topic)
                       Dim once As String = Ui.Open(Of frmMsg)().lblMsg.Text
                       ' Clicking the same topic again without closing the window must leave
                       ' lblMsg as it was after the first click, so the text is not shown twice.
                       Ui.Click(topic)
                       Assert.Equal(once, Ui.Open(Of frmMsg)().lblMsg.Text)
                   Next
                   ' Label16 on the main window opens the Progressed Planets topic.
                   Ui.Click(main.Label16)
                   Assert.Equal("Progressed Planets", Ui.Open(Of frmMsg)().lblHeading.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AWrongUnlockCodeIsRefusedAndTheTrialStays()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   Dim typed As Boolean = False
                   Dim said As String = Ui.Answering(DialogResult.OK, Sub()
                                                                         Ui.WhileModal(Function(f As Form)
                                                                                           ' The typed flag lets this function act once: it
                                                                                           ' returns False for any other form and on every
                                                                                           ' later call, and True only after it has typed and
                                                                                           ' confirmed the frmPluto code.
                                                                                           If typed OrElse Not TypeOf f Is frmPluto Then Return False
                                                                                           typed = True
                                                                                           ' "10000000" is a code that must be refused.
                                                                                           CType(f, frmPluto).txtPluto.Text = "10000000"
                                                                                           CType(f, frmPluto).cmdOK.PerformClick()
                                                                                           Return True
                                                                                       End Function, Sub() main.btnRegister.PerformClick())
                                                                     End Sub)
                   Assert.Contains("Invalid code", said)
                   ' Pluto stays 0 and the trial limits stay in place: btnRegister still shows and
                   ' the year list still ends at 2017.
                   Assert.Equal(0, Pluto)
                   Assert.True(main.btnRegister.Visible)
                   Assert.Equal("2017", CStr(main.cboYear.Items(main.cboYear.Items.Count - 1)))
               End Sub)
    End Sub
End Class
