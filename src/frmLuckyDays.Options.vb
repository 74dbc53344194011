' Turns changes to the report options on this form into shared mode values such as mFullOrLucky,
' mProgressionReport, mBestOrPossible, mGamblingTime, mOrbSelection and Simple, and leaves them in
' place for btnOK_Click and the rest of the program. Choosing a report type enables or disables
' the options that depend on it. Progression modes copy the birth date into the report start-date
' combos. Daily mode instead relabels the birth-date controls as a start date and mirrors them
' into the report combos. Leaving daily mode after a daily report was run restores the earlier
' main mode and reloads defaults, while SaveCustom packs the options into an eleven-character
' string in My.Settings.CustomArr.
Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public WithEvents optDaily As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to these controls; the report-type,
    ''' legend, moon, gambling and orb controls declared here are the same ones SaveCustom reads
    ''' when it builds the saved options string.
    ''' </summary>
    Public WithEvents optProgressedMoon As System.Windows.Forms.RadioButton
    Public WithEvents optProgressionReport As System.Windows.Forms.RadioButton
    Public WithEvents optPossibleDays As System.Windows.Forms.RadioButton
    Public WithEvents optBestDays As System.Windows.Forms.RadioButton
    Public WithEvents chkPrintLegend As System.Windows.Forms.CheckBox
    Public WithEvents chkShowLegend As System.Windows.Forms.CheckBox
    Public WithEvents chkMoon As System.Windows.Forms.CheckBox
    Public WithEvents chkSimplified As System.Windows.Forms.CheckBox
    Public WithEvents optGamblingEvening As System.Windows.Forms.RadioButton
    Public WithEvents optGamblingAfternoon As System.Windows.Forms.RadioButton
    Public WithEvents optGamblingMorning As System.Windows.Forms.RadioButton
    Public WithEvents optCustomOrb As System.Windows.Forms.RadioButton
    Public WithEvents opt1DegreeOrb As System.Windows.Forms.RadioButton
    Public WithEvents opt2DegreeOrb As System.Windows.Forms.RadioButton
    Public WithEvents lblCustomOrb As System.Windows.Forms.Label

    Private Sub PictureBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        frmMsg.lblDaylightSavings.Visible = True
        frmMsg.lblHeading.Text = "Daylight Savings"
        ' Assigning the first line resets the shared label before this note's text is added.
        frmMsg.lblMsg.Text = "Please note that the longitude, time of birth and daylight savings data are not that crucial to run this software." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "This is because only the planet positions are used to do calculations at this stage and even the faster moving" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "planets only move a relatively small distance each day.  " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "In most cases, an approximation of these will give the same output as totally accurate birth data. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "However, if you would like to enter your input data as accurately as possible, you can click the following link " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "for more information regarding daylight savings in your country when you were born: " & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        ' Shows the shared frmMsg with the daylight-savings label made visible, after the heading
        ' and message text have been rebuilt from scratch.
        frmMsg.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ' CalculateGMT is True for the birth-place map request; PictureBox9 sets it False for the
        ' report-longitude request, so the same frmMap can tell the two apart.
        CalculateGMT = True
        Dim oMap As New frmMap
        oMap.Text = "Click on the map where you were born"
        oMap.Show()

    End Sub

    Private Sub lblCloseGroupBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCloseGroupBox.Click
        ' Closing the daily panel returns the form to Lucky Days mode, restores the birth labels
        ' that daily mode renamed, selects the first name and reloads its defaults over the start
        ' date typed into the birth combos.
        mFullOrLucky = "L"
        GroupBox3.Visible = False
        btnOK2.Visible = False
        lblBirthDate.Text = "Birth Date"
        lblBirthTime.Text = "Birth Time"
        cboName.SelectedIndex = 0
        ReadDefaults()
    End Sub

    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        ' mStoreFullOrLucky records that a daily report has been run, so that
        ' optDaily_CheckedChanged knows to restore the previous mode and reload defaults when
        ' daily mode is left.
        mStoreFullOrLucky = "D"
        mFullOrLucky = "D"
        btnOK_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click

        ' False marks this map request as choosing the report longitude rather than the birth
        ' place.
        CalculateGMT = False
        Dim oMap As New frmMap
        oMap.Text = "Click on the map to select the Longitude for this report"
        oMap.Show()


    End Sub


    Private Sub cboBirthDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBirthDay.SelectedIndexChanged
        ' In daily mode the birth-date combos act as the start date, so each change is mirrored
        ' into the report combo at the same index; in other modes the two sets stay independent.
        If mFullOrLucky = "D" Then cboDay.SelectedIndex = cboBirthDay.SelectedIndex
    End Sub

    Private Sub cboBirthMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBirthMonth.SelectedIndexChanged

        If mFullOrLucky = "D" Then cboMonth.SelectedIndex = cboBirthMonth.SelectedIndex

    End Sub

    Private Sub cboBirthYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBirthYear.SelectedIndexChanged

        If mFullOrLucky = "D" Then cboYear.SelectedIndex = cboBirthYear.SelectedIndex

    End Sub

    Private Sub optLuckyDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLuckyDays.CheckedChanged

        ' Any mode other than Lucky Days may have disabled these controls, so selecting Lucky Days
        ' re-enables every option it uses.
        If optLuckyDays.Checked Then
            optBestDays.Enabled = True
            optPossibleDays.Enabled = True
            chkSimplified.Enabled = True
            optGamblingMorning.Enabled = True
            optGamblingAfternoon.Enabled = True
            optGamblingEvening.Enabled = True
            chkMoon.Enabled = True
            optGraphics.Enabled = True

            ' A value other than " " means a progression mode was active and had copied the birth
            ' date into the report combos, so the start date is moved back to the first entry of
            ' the current month.
            If Not mProgressionReport = " " Then
                If cboDay.Items.Count > 0 Then
                    cboDay.SelectedIndex = 0
                    cboMonth.SelectedIndex = Month(Today) - 1
                    If Year(Today) > 1970 And Year(Today) < 2000 Then
                        ' On Error Resume Next stays active for the rest of this handler once
                        ' reached, so an out-of-range year index is skipped and the year combo
                        ' keeps its previous selection.
                        On Error Resume Next
                        cboYear.SelectedIndex = Year(Today) - 21
                    Else
                        On Error Resume Next
                        ' When Saturn is 1 the year index is fixed at 88 instead of being derived
                        ' from today.
                        If Saturn = 1 Then
                            cboYear.SelectedIndex = 88
                        Else
                            ' The index counts from 80 at the year 2000, so in 2024 this selects
                            ' index 104.
                            cboYear.SelectedIndex = Year(Today) - 2000 + 80
                        End If
                    End If
                End If


            End If

            ' Clearing mProgressionReport here is what lets the next progression-to-normal switch
            ' detect the change again.
            mProgressionReport = " "
            mFullOrLucky = "L"
            mStoreMainScreen = "L"
            cmdTransits.Visible = True
            lblFindFrom.Text = "Show Lucky Days starting from"

        End If

    End Sub

    Private Sub optFullTransits_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFullTransits.CheckedChanged

        If optFullTransits.Checked Then


            ' Same reset as in optLuckyDays_CheckedChanged: leaving a progression mode moves the
            ' start date from the birth date back to today's month.
            If Not mProgressionReport = " " Then
                cboDay.SelectedIndex = 0
                cboMonth.SelectedIndex = Month(Today) - 1
                If Year(Today) > 1970 And Year(Today) < 2000 Then
                    On Error Resume Next
                    cboYear.SelectedIndex = Year(Today) - 21
                Else
                    On Error Resume Next
                    If Saturn = 1 Then
                        cboYear.SelectedIndex = 88
                    Else
                        cboYear.SelectedIndex = Year(Today) - 2000 + 80
                    End If
                End If

            End If

            ' After a daily report, stepping the name selection to 1 and back to 0 makes the index
            ' actually change, which raises SelectedIndexChanged even when index 0 was already
            ' selected; the error handler covers a list with fewer than two names.
            If mStoreFullOrLucky = "D" Then
                On Error Resume Next
                cboName.SelectedIndex = 1
                cboName.SelectedIndex = 0
            End If

            mProgressionReport = " "
            mFullOrLucky = "F"
            mStoreMainScreen = "F"
            cmdLuckyDays.Visible = True
            lblFindFrom.Text = "Show Transits starting from"
            ' Full transits has no simplified or best/possible variant, so those options are
            ' cleared and disabled, while graphics, moon and gambling time stay available.
            Simple = False
            optBestDays.Enabled = False
            optPossibleDays.Enabled = False
            chkSimplified.Checked = False
            chkSimplified.Enabled = False

            optGraphics.Enabled = True
            chkMoon.Enabled = True
            optGamblingMorning.Enabled = True
            optGamblingAfternoon.Enabled = True
            optGamblingEvening.Enabled = True

        End If

    End Sub

    Private Sub optProgressionReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProgressionReport.CheckedChanged

        If optProgressionReport.Checked Then
            mFullOrLucky = "F"  'needed for correct graph
            mProgressionReport = "P"
            ' Progressions start from birth, so the report start date is copied index for index
            ' from the birth-date combos.
            cboDay.SelectedIndex = cboBirthDay.SelectedIndex
            cboMonth.SelectedIndex = cboBirthMonth.SelectedIndex
            cboYear.SelectedIndex = cboBirthYear.SelectedIndex
            lblFindFrom.Text = "Day-for-a-Year Progressions from"
            Simple = False
            chkSimplified.Checked = False
            chkSimplified.Enabled = False
            optGraphics.Enabled = True
            optBestDays.Enabled = False
            optPossibleDays.Enabled = False
            chkMoon.Enabled = True
            ' Gambling time does not apply to progression reports, so all three buttons are
            ' disabled until another report type re-enables them.
            optGamblingMorning.Enabled = False
            optGamblingAfternoon.Enabled = False
            optGamblingEvening.Enabled = False

        Else

            ' Unchecking this button when the progressed moon option took over keeps the report in
            ' progression mode with code "M".
            If optProgressedMoon.Checked Then
                mProgressionReport = "M"
                mFullOrLucky = "F" 'needed to show the progressed moon graph
            Else
                mProgressionReport = " "
                mIncludeBias = False
                lblFindFrom.Text = "Day-for-a-Year Progressions from"
                mProgressionReport = "P"
            End If
        End If

        ' The moon option stays available whichever way the progression button changed.
        chkMoon.Enabled = True
    End Sub

    Private Sub optProgressedMoon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProgressedMoon.CheckedChanged
        ' Only the newly checked button acts; the uncheck event is left to the other report-type
        ' handlers.
        If Not optProgressedMoon.Checked Then Exit Sub
        mProgressionReport = "M" 'M=Moon
        Simple = False
        chkSimplified.Checked = False
        chkSimplified.Enabled = False
        ' The progressed moon report runs with graphics turned off and the moon forced on, and
        ' every option that does not apply to it is disabled.
        optGraphics.Checked = False
        optGraphics.Enabled = False
        optBestDays.Enabled = False
        optPossibleDays.Enabled = False
        optGamblingMorning.Enabled = False
        optGamblingAfternoon.Enabled = False
        optGamblingEvening.Enabled = False
        chkMoon.Checked = True
        chkMoon.Enabled = True
        lblFindFrom.Text = "Progressed Moon Report"

    End Sub

    Private Sub optDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDaily.CheckedChanged


        If optDaily.Checked Then
            mFullOrLucky = "D"
            mProgressionReport = " "

            ' Daily mode shows GroupBox3 and reuses the birth-date and birth-time controls as the
            ' start date and time of day, renaming their labels to match.
            GroupBox3.Visible = True
            lblBirthDate.Text = "Start Date"
            lblBirthTime.Text = "Time of Day"

            lblCurrentLongitude.Text = "Longitude"

            cboMonth.SelectedIndex = Month(Today) - 1
            If Year(Today) > 1970 And Year(Today) < 2000 Then
                On Error Resume Next
                cboBirthYear.SelectedIndex = Year(Today) - 21
            Else
                On Error Resume Next
                ' With Saturn equal to 1 the start month is forced to the first entry; otherwise
                ' it follows the current month.
                If Saturn = 1 Then
                    cboBirthMonth.SelectedIndex = 0
                    cboBirthYear.SelectedIndex = Year(Today) - 2000 + 80
                Else
                    cboBirthMonth.SelectedIndex = Month(Today) - 1
                    cboBirthYear.SelectedIndex = Year(Today) - 2000 + 80
                End If
            End If

            optBestDays.Enabled = False
            optPossibleDays.Enabled = False

            Simple = False
            chkSimplified.Checked = False
            chkSimplified.Enabled = False
            optGraphics.Enabled = True
            chkMoon.Enabled = False

            ' The start time is reset to fixed defaults of hour index 11, minute 0 and the first
            ' AM/PM entry, and the day to the first entry.
            cboBirthHours.SelectedIndex = 11
            cboBirthMinutes.SelectedIndex = 0
            cboBirthAMPM.SelectedIndex = 0
            cboBirthDay.SelectedIndex = 0

            btnOK2.Visible = True
        Else
            ' Leaving daily mode hides the daily panel and restores the birth labels.
            GroupBox3.Visible = False
            btnOK2.Visible = False
            lblBirthDate.Text = "Birth Date"
            lblBirthTime.Text = "Birth Time"

            ' Only if a daily report was actually run (btnOK2 set "D") is the earlier main mode
            ' restored from mStoreMainScreen and the birth data reloaded, because daily mode
            ' overwrote the birth combos.
            If mStoreFullOrLucky = "D" Then
                If mStoreMainScreen = "L" Then
                    mStoreFullOrLucky = "L"
                    mFullOrLucky = "L"
                Else
                    mStoreFullOrLucky = "F"
                    mFullOrLucky = "F"
                End If

                ReadDefaults()
            End If

        End If

    End Sub

    Private Sub optBestDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBestDays.CheckedChanged

        ' Checking Best Days re-enables both best/possible buttons in case another mode had
        ' disabled them.
        If optBestDays.Checked Then
            optBestDays.Enabled = True
            optPossibleDays.Enabled = True
        End If

        ' mBestOrPossible is derived only from optBestDays, so whichever of the two buttons fires
        ' its event sets the same value: "B" when Best is checked, otherwise "P".
        If optBestDays.Checked Then
            mBestOrPossible = "B"
        Else
            mBestOrPossible = "P"
        End If

    End Sub

    Private Sub optPossibleDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPossibleDays.CheckedChanged
        ' Same rule as optBestDays_CheckedChanged, so the two handlers always agree.
        If optBestDays.Checked Then
            mBestOrPossible = "B"
        Else
            mBestOrPossible = "P"
        End If
    End Sub
    Private Sub chkShowLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLegend.CheckedChanged

        If chkShowLegend.Checked Then
            mShowLegend = True
        Else
            mShowLegend = False
        End If

    End Sub

    Private Sub chkPrintLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintLegend.CheckedChanged
        ' Any state other than Unchecked, including Indeterminate, counts as printing the legend.
        If chkPrintLegend.CheckState = CheckState.Unchecked Then
            mPrintLegend = False
        Else
            mPrintLegend = True
        End If

    End Sub

    Private Sub chkSimplified_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimplified.CheckedChanged

        ' The simplified calendar forces Lucky Days with Possible Days; checking optLuckyDays also
        ' runs its handler, which re-enables the Lucky Days options.
        If chkSimplified.Checked Then
            Simple = True
            optLuckyDays.Checked = True
            optPossibleDays.Checked = True

            ' A value of 1 in any of settings 5, 6 or 7 triggers the warning, but the option is
            ' still applied.
            If SettingsArr(6) = 1 Or SettingsArr(5) = 1 Or SettingsArr(7) = 1 Then
                MsgBox("Please click 'Settings' and Reset the settings to run the Calendar correctly")

            End If

        Else
            Simple = False

        End If


    End Sub

    Private Sub optCustomOrb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCustomOrb.CheckedChanged
        ' The label shows the custom orb value, singular for exactly 1, so a CustomOrb of 3 shows
        ' "3 degrees".
        If optCustomOrb.Checked Then
            mOrbSelection = "C"
            mIncludeBias = False
            If CustomOrb = 1 Then
                lblCustomOrb.Text = "1 degree"
            Else
                lblCustomOrb.Text = CustomOrb & " degrees"
            End If

        End If
    End Sub

    Private Sub imgSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgSettings.Click

        Dim oSettings As New frmSettings
        ' ShowDialog blocks until the settings form closes.
        oSettings.ShowDialog()

    End Sub

    Private Sub cmdProgressions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgressions.Click

        ' Checking the button runs optProgressionReport_CheckedChanged, which copies the birth
        ' date into the start date before the report is started through btnOK.
        optProgressionReport.Checked = True
        btnOK.PerformClick()

    End Sub

    Private Sub chkMoon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMoon.CheckedChanged
        ' Checking the moon option triggers a warning about birth-time accuracy when cboAccuracy
        ' is above index 1, but mIncludeMoon is still set.
        If chkMoon.CheckState = CheckState.Checked Then
            If cboAccuracy.SelectedIndex > 1 Then
                MsgBox("The Moon will be included but you should only rely on planet transits to your moon if your birth time is accurate to within about 10-20 minutes.  " & vbCrLf & vbCrLf & _
                       "It is recommended that you do not include the moon for the Lucky Day reports. " & vbCrLf & vbCrLf & _
                       "This might sound illogical but is mainly because bad aspects to the moon below the date line do not appear to work very well with the lucky day transits theory.")
            End If
            mIncludeMoon = True
        Else
            mIncludeMoon = False
        End If
    End Sub

    Private Sub optGraphics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGraphics.CheckedChanged
        If optGraphics.Checked Then
            mGraphics = True
        Else
            mGraphics = False
        End If
    End Sub

    Private Sub optGamblingMorning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGamblingMorning.CheckedChanged
        ' The gambling time is read from all three buttons, with evening ("E") as the fallback
        ' when neither morning nor afternoon is checked.
        If optGamblingMorning.Checked Then
            mGamblingTime = "M"
        Else
            If optGamblingAfternoon.Checked Then
                mGamblingTime = "A"
            Else
                mGamblingTime = "E"
            End If

        End If

    End Sub

    Private Sub opt1DegreeOrb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1DegreeOrb.CheckedChanged

        ' The custom orb label is cleared on both check and uncheck; mOrbSelection changes only on
        ' check, because the newly checked sibling sets its own code.
        lblCustomOrb.Text = ""
        mIncludeBias = False

        If opt1DegreeOrb.Checked Then mOrbSelection = "1"

    End Sub

    Private Sub opt2DegreeOrb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2DegreeOrb.CheckedChanged

        lblCustomOrb.Text = ""
        mIncludeBias = False
        If opt2DegreeOrb.Checked Then mOrbSelection = "2"
    End Sub

    Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click
        System.Diagnostics.Process.Start("http://www.fortunedates.example")
    End Sub
    Sub SaveCustom()
        Dim CustomLine As String = ""

        ' The first character encodes the report type: 1 Lucky Days, 2 Full Transits, 3
        ' Progressions, 4 Progressed Moon, 5 Daily, with 1 as the fallback.
        If optLuckyDays.Checked Then
            CustomLine = "1"
        Else
            If optFullTransits.Checked Then
                CustomLine = "2"
            Else
                If optProgressionReport.Checked Then
                    CustomLine = "3"
                Else
                    If optProgressedMoon.Checked Then
                        CustomLine = "4"
                    Else
                        If optDaily.Checked Then
                            CustomLine = "5"
                        Else
                            CustomLine = "1"

                        End If
                    End If
                End If
            End If

        End If

        ' Best Days is stored as 0 and Possible Days as 1, the reverse of the 1-for-on convention
        ' used by the following check boxes.
        If optBestDays.Checked Then
            CustomLine = CustomLine & "0"
        Else
            CustomLine = CustomLine & "1"

        End If
        If chkShowLegend.Checked Then
            CustomLine = CustomLine & "1"
        Else
            CustomLine = CustomLine & "0"
        End If

        If chkPrintLegend.Checked Then
            CustomLine = CustomLine & "1"
        Else
            CustomLine = CustomLine & "0"
        End If

        ' The simplified flag is saved as on if either the Simple variable or the check box is
        ' set.
        If Simple = True Or chkSimplified.Checked = True Then
            CustomLine = CustomLine & "1"
        Else
            CustomLine = CustomLine & "0"
        End If

        If optGraphics.Checked Then
            CustomLine = CustomLine & "1"
        Else
            CustomLine = CustomLine & "0"
        End If

        If chkMoon.Checked Then
            CustomLine = CustomLine & "1"
        Else
            CustomLine = CustomLine & "0"
        End If

        ' Gambling time is stored as 1 for morning, 2 for afternoon and 3 for evening.
        If optGamblingMorning.Checked Then
            CustomLine = CustomLine & "1"
        Else

            If optGamblingAfternoon.Checked Then
                CustomLine = CustomLine & "2"
            Else
                CustomLine = CustomLine & "3"
            End If
        End If

        ' The orb digit is 1, 2 or 3 for custom; mOrbSelection is brought in line at the same
        ' time, and the custom value itself is saved separately in My.Settings.CustomOrb.
        If opt1DegreeOrb.Checked Then
            CustomLine = CustomLine & "1"
            mOrbSelection = "1"
        Else
            If opt2DegreeOrb.Checked Then
                CustomLine = CustomLine & "2"
                mOrbSelection = "2"
            Else
                mOrbSelection = "C"
                If optCustomOrb.Checked Then
                    CustomLine = CustomLine & "3"
                    My.Settings.CustomOrb = CStr(CustomOrb)
                Else
                    CustomLine = CustomLine & "1"

                End If

            End If
        End If


        ' Two trailing zeros pad the string to eleven characters, e.g. Lucky Days, Best, no shown
        ' legend, printed legend, evening and 1-degree orb give "10010003100".
        CustomLine = CustomLine & "00"

        My.Settings.CustomArr = CustomLine

        My.Settings.Save()

        ' The settings are saved first, so ReadSettings loads the values that were just written.
        ReadSettings()


    End Sub

    Private Sub btnSaveCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        SaveCustom()

        MsgBox("Report Options have been saved")

    End Sub

    Private Sub btnSaveCustom_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCustom.Click

        SaveCustom()
        MsgBox("The report options have been saved")

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' The controls are set to match the saved default string "10010003100": Lucky Days, Best
        ' Days, legend printed but not shown, no simplified, graphics or moon, evening, 1-degree
        ' orb.
        optLuckyDays.Checked = True
        optBestDays.Checked = True
        chkShowLegend.Checked = False
        chkPrintLegend.Checked = True

        optGraphics.Checked = False
        chkMoon.Checked = False

        optGamblingEvening.Checked = True

        opt1DegreeOrb.Checked = True

        My.Settings.CustomArr = "10010003100"

        My.Settings.Save()

        MsgBox("The report options have been reset and saved")


    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Dim o As New frmHelpMenu
        o.Show()

    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        Dim p As New frmPluto
        p.ShowDialog()
        ' Only when Pluto is 1 after the dialog closes is Saturn cleared and the name list, dates
        ' and defaults for the first name reloaded.
        If Pluto = 1 Then
            Saturn = 0
            If cboName.Items.Count > 0 Then cboName.SelectedIndex = 0

            Call LoadCombos()
            Call SetupDates()

            ReadDefaults(cboName.Text)

        End If

    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        ' Each of these help labels forwards to the matching click handler on the default
        ' frmHelpMenu instance.
        frmHelpMenu.lblProgressedPlanets_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

        frmHelpMenu.lblProgressedMoon_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

        frmHelpMenu.lblDailyChart_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

        frmHelpMenu.lblGamblingTime_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click

        frmHelpMenu.lblOptions_Click(Me, System.EventArgs.Empty)

    End Sub

    Private Sub lblYour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblYour.Click
        ' The report is run with progression code "S", then mProgressionReport is set back to "P"
        ' and the progression button is checked, so the form is left in the ordinary progression
        ' mode.
        mFullOrLucky = "F"  'needed for correct graph
        mProgressionReport = "S"
        mIncludeBias = False
        cboDay.SelectedIndex = cboBirthDay.SelectedIndex
        cboMonth.SelectedIndex = cboBirthMonth.SelectedIndex
        cboYear.SelectedIndex = cboBirthYear.SelectedIndex
        Simple = False
        chkSimplified.Checked = False
        chkSimplified.Enabled = False
        optGraphics.Enabled = True
        optBestDays.Enabled = False
        optPossibleDays.Enabled = False
        chkMoon.Enabled = True
        optGamblingMorning.Enabled = False
        optGamblingAfternoon.Enabled = False
        optGamblingEvening.Enabled = False
        btnOK_Click(Me, System.EventArgs.Empty)
        mProgressionReport = "P"
        optProgressionReport.Checked = True
    End Sub

    Private Sub lblAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.Click
        ' Adding a name is delegated to btnNew_Click, with btnNew passed as the sender.
        btnNew_Click(btnNew, New System.EventArgs())

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's component container is disposed only on an explicit dispose, and the
            ' base Form cleanup runs in Finally even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
