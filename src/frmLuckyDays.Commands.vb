' Button and menu handlers for the lucky-days form that switch report modes and step the report
' window backwards. The current mode is held in fields such as mFullOrLucky, mProgressionReport,
' mGraphics and Simple. The transits and lucky-days commands set these fields and then call
' btnOK.PerformClick to rerun the report, so the flags must be set first. The previous-period
' handler moves the start date back by 18 days in graph mode, or by about three months otherwise,
' and keeps the date combo boxes in step. The graph command uses the same 18-day window, and
' GetEffect turns an aspect code, a planet code and an age into a one-line reading.
Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can bind to them; optGraphics
    ''' is a CheckBox, not a RadioButton.
    ''' </summary>
    Public WithEvents lblBirthTime As System.Windows.Forms.Label
    Public WithEvents optFullTransits As System.Windows.Forms.RadioButton
    Public WithEvents optLuckyDays As System.Windows.Forms.RadioButton
    Public WithEvents optGraphics As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Moves the report window one period earlier, either by adjusting the stored date strings and
    ''' combo boxes directly or by rotating the month text back three months.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        Dim NextNumDays As Int32
        NextNumDays = 60
        ' Each value is the total days in the three months before the selected month, taking
        ' February as 28 days; for May that is Feb 28 + Mar 31 + Apr 30 = 89. Text that matches no
        ' month keeps the default of 60.
        Select Case cboMonth.Text
            Case "Jan", "Feb", "Aug" : NextNumDays = 92
            Case "Mar", "Apr" : NextNumDays = 90
            Case "May" : NextNumDays = 89
            Case "Jun" : NextNumDays = 92
            Case "Jul" : NextNumDays = 91
            Case "Sep", "Oct" : NextNumDays = 92
            Case "Dec" : NextNumDays = 91
            Case "Nov" : NextNumDays = 92
        End Select

        ' In simple or day-for-a-year progression mode the step is always made on the dates
        ' themselves, even when no graph is shown.
        If Simple Or mProgressionReport = "P" Then
            If mGraphics Then
                ' The start is re-parsed from strDateFrom, but the end is shifted from its current
                ' value, so the length of the window is kept. The 18-day step matches the window
                ' that cmdGraph_Click opens.
                dtDateFrom = DateAdd(DateInterval.Day, -18, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, -18, dtDateTo)
            Else
                dtDateFrom = DateAdd(DateInterval.Day, -NextNumDays, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, -NextNumDays, dtDateTo)
            End If
            ' The strings are written back so that the next click, and cmdGraph_Click, start from
            ' the shifted date.
            strDateFrom = CStr(dtDateFrom) : strDateTo = CStr(dtDateTo)
            cboDay.SelectedIndex = dtDateFrom.Day - 1
            cboMonth.SelectedIndex = dtDateFrom.Month - 1
            ' Year index 0 stands for 1920, so the year list must start at 1920 and run upward one
            ' year per entry.
            cboYear.SelectedIndex = dtDateFrom.Year - 1920
        Else
            If mGraphics Then
                dtDateFrom = DateAdd(DateInterval.Day, -18, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, -18, dtDateTo)
                strDateFrom = CStr(dtDateFrom) : strDateTo = CStr(dtDateTo)

                cboDay.SelectedIndex = dtDateFrom.Day - 1
                cboMonth.SelectedIndex = dtDateFrom.Month - 1
                cboYear.SelectedIndex = dtDateFrom.Year - 1920

                ' In mode D the birth-date boxes mirror the start date exactly.
                If mFullOrLucky = "D" Then
                    cboBirthDay.SelectedIndex = cboDay.SelectedIndex
                    cboBirthMonth.SelectedIndex = cboMonth.SelectedIndex
                    cboBirthYear.SelectedIndex = cboYear.SelectedIndex
                End If
            Else
                ' Each rule moves the month back three places and then jumps past the rest.
                ' Without the GoTo, Dec would become Sep and then cascade through Jun and Mar.
                ' Text that matches no month falls through unchanged.
                If cboMonth.Text = "Dec" Then cboMonth.Text = "Sep" : GoTo here
                If cboMonth.Text = "Nov" Then cboMonth.Text = "Aug" : GoTo here
                If cboMonth.Text = "Oct" Then cboMonth.Text = "Jul" : GoTo here
                If cboMonth.Text = "Sep" Then cboMonth.Text = "Jun" : GoTo here
                If cboMonth.Text = "Aug" Then cboMonth.Text = "May" : GoTo here
                If cboMonth.Text = "Jul" Then cboMonth.Text = "Apr" : GoTo here
                If cboMonth.Text = "Jun" Then cboMonth.Text = "Mar" : GoTo here
                If cboMonth.Text = "May" Then cboMonth.Text = "Feb" : GoTo here
                If cboMonth.Text = "Apr" Then cboMonth.Text = "Jan" : GoTo here
                ' Only the three months that wrap into the previous year lower the year index; Jan
                ' becomes Oct of the year before.
                If cboMonth.Text = "Mar" Then cboMonth.Text = "Dec" : cboYear.SelectedIndex = cboYear.SelectedIndex - 1 : GoTo here
                If cboMonth.Text = "Feb" Then cboMonth.Text = "Nov" : cboYear.SelectedIndex = cboYear.SelectedIndex - 1 : GoTo here
                If cboMonth.Text = "Jan" Then cboMonth.Text = "Oct" : cboYear.SelectedIndex = cboYear.SelectedIndex - 1 : GoTo here

here:
                ' In mode D the birth month is rotated by the same three-month rule and jumps
                ' straight to the end of the method.
                If mFullOrLucky = "D" Then
                    If cboBirthMonth.Text = "Dec" Then cboBirthMonth.Text = "Sep" : GoTo done
                    If cboBirthMonth.Text = "Nov" Then cboBirthMonth.Text = "Aug" : GoTo done
                    If cboBirthMonth.Text = "Oct" Then cboBirthMonth.Text = "Jul" : GoTo done
                    If cboBirthMonth.Text = "Sep" Then cboBirthMonth.Text = "Jun" : GoTo done
                    If cboBirthMonth.Text = "Aug" Then cboBirthMonth.Text = "May" : GoTo done
                    If cboBirthMonth.Text = "Jul" Then cboBirthMonth.Text = "Apr" : GoTo done
                    If cboBirthMonth.Text = "Jun" Then cboBirthMonth.Text = "Mar" : GoTo done
                    If cboBirthMonth.Text = "May" Then cboBirthMonth.Text = "Feb" : GoTo done
                    If cboBirthMonth.Text = "Apr" Then cboBirthMonth.Text = "Jan" : GoTo done
                    If cboBirthMonth.Text = "Mar" Then cboBirthMonth.Text = "Dec" : cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex - 1 : GoTo done
                    If cboBirthMonth.Text = "Feb" Then cboBirthMonth.Text = "Nov" : cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex - 1 : GoTo done
                    If cboBirthMonth.Text = "Jan" Then cboBirthMonth.Text = "Oct" : cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex - 1 : GoTo done
                End If
            End If

        End If

done:
    End Sub

    Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click

        ' Each click opens a new modeless settings window, so repeated clicks can stack several of
        ' them.
        Dim frm As New frmSettings
        frm.Show()
    End Sub

    Private Sub cmdTransits_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransits.Click

        optFullTransits.Checked = True
        ' Leaving a progression mode resets the flag to a single space, so the report that follows
        ' runs as plain transits.
        If mProgressionReport = "M" Or mProgressionReport = "P" Then mProgressionReport = " "
        mFullOrLucky = "F" : mStoreFullOrLucky = "F"
        lblFindFrom.Text = "Show Transits starting from"

        GroupBox3.Visible = False : btnOK2.Visible = False
        lblBirthDate.Text = "Birth Date" : lblBirthTime.Text = "Birth Time"

        mGraphics = False : Simple = False
        ' PerformClick raises btnOK's Click event synchronously, so every field set above is
        ' already in place when that handler runs.
        btnOK.PerformClick()

    End Sub
    Private Sub cmdLuckyDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLuckyDays.Click

        ' When leaving a progression mode, the start-date boxes are first copied from the
        ' birth-date boxes. Unlike the transits command, this one leaves Simple as it was.
        If mProgressionReport = "M" Or mProgressionReport = "P" Then mProgressionReport = " " : cboDay.SelectedIndex = cboBirthDay.SelectedIndex : cboMonth.SelectedIndex = cboBirthMonth.SelectedIndex : cboYear.SelectedIndex = cboBirthYear.SelectedIndex
        mFullOrLucky = "L" : mStoreFullOrLucky = "L"
        lblFindFrom.Text = "Show Lucky Days starting from"
        GroupBox3.Visible = False : btnOK2.Visible = False
        lblBirthDate.Text = "Birth Date"
        lblBirthTime.Text = "Birth Time"
        mGraphics = False : optLuckyDays.Checked = True
        btnOK.PerformClick()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub lblClosePanel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Flips the legend flag on each call.
        If mShowLegend Then mShowLegend = False Else mShowLegend = True
    End Sub

    Private Sub cmdGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGraph.Click

        ' Progressed-moon mode has no graph, so the method stops before any state is changed.
        If mProgressionReport = "M" Then
            MsgBox("Sorry, no graph is available for the progressed moon ")
            Exit Sub
        End If


        ' An array whose upper bound is 0 is taken to mean no results yet, so the report is run
        ' once to fill it before graphing.
        If UBound(GraphArr) = 0 Then btnOK.PerformClick()


        optGraphics.Checked = True

        ' Setting the graph flag changes cmdPrev_Click so that it steps back 18 days instead of
        ' about three months.
        mGraphics = True

        If mProgressionReport = "P" Then
            ' For progressions the window is fixed at 18 days from the start date. The heading is
            ' indented by 25 spaces and shows both ends through FullDate.
            strDateTo = CStr(DateAdd(DateInterval.Day, 18, CDate(strDateFrom)))
            txtGraphHeading = Space(25) & "DAY-FOR-A-YEAR PROGRESSIONS FROM " & FullDate(strDateFrom) & " TO " & FullDate(strDateTo)
        End If
        Dim frm As New frmGraph
        frm.Show()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the same graph form without the mode checks or data preparation that
        ' cmdGraph_Click performs.
        Dim frm As New frmGraph
        frm.Show()
    End Sub

    ''' <summary>
    ''' The parameters are untyped Objects, so the string and numeric comparisons below are
    ''' late-bound. The result is an aspect prefix followed by a planet description.
    ''' </summary>
    Private Function GetEffect(ByVal Aspect, ByVal Planet, ByVal Age)

        Dim strAspectText As String = "", strPlanetText As String = ""


        ' SX, TR and S+ read as good fortune, SQ, OP and S- as difficulties, and IN as a dilemma.
        Select Case Aspect
            Case "SX" : strAspectText = "Good fortune : "
            Case "TR" : strAspectText = "Good fortune : "
            Case "SQ" : strAspectText = "Difficulties : "
            Case "OP" : strAspectText = "Difficulties : "
            ' A conjunction is favourable only with SUN, MOO, MER, VEN, JUP or URA; any other
            ' planet code, including an unknown one, gives "Difficulties".
            Case "CO" : If Planet = "SUN" Or Planet = "MOO" Or Planet = "MER" Or Planet = "VEN" Or Planet = "JUP" Or Planet = "URA" Then strAspectText = "Good fortune : " Else strAspectText = "Difficulties : "
            Case "S+" : strAspectText = "Good Fortune : "
            Case "S-" : strAspectText = "Difficulties : "
            Case "IN" : strAspectText = "Dilemma with : "

        End Select
        ' An unknown aspect only raises a message box; the function then goes on and returns the
        ' planet text with no prefix.
        If strAspectText = "" Then MsgBox("Aspect = " & Aspect)

        Select Case Planet
            Case "SUN" : strPlanetText = "Personal issues, self-projection, ego, vitality "
            Case "MOO" : strPlanetText = "Emotional affairs, home environment, relationships "
            Case "MER" : strPlanetText = "Communications, discussions, contracts, transport "
            Case "VEN" : strPlanetText = "Love, money, pleasure, friendships, harmony, women "
            ' Mars has a harsher wording under OP, SQ or CO and a neutral wording under every
            ' other aspect.
            Case "MAR" : If Aspect = "OP" Or Aspect = "SQ" Or Aspect = "CO" Then strPlanetText = "Work, sports, machinery, accidents, problems with men" Else strPlanetText = "Work, physical activites, sports, machinery, men"
            Case "JUP" : strPlanetText = "Expansion, success, business matters, legal issues "
            ' For Saturn, the age bands depend on whether the aspect is hard (CO, SQ, OP) or not.
            ' For example, SQ at age 35 stops at the under-41 band ("Career, status..."), while TR
            ' at age 35 passes every test and takes the final default.
            Case "SAT" : If Aspect = "CO" Or Aspect = "SQ" Or Aspect = "OP" Then
                    ' Each band tests only an upper limit, so the bands must stay in ascending
                    ' order. GoTo done skips the later, wider bands once one of them matches.
                    If Age < 7 Then strPlanetText = "Home environment, general circumstances, father figure " : GoTo done
                    If Age < 12 Then strPlanetText = "Home environment, father figure, teachers, school " : GoTo done
                    If Age < 19 Then strPlanetText = "Home/school environment, father figure, authority, police " : GoTo done
                    If Age < 25 Then strPlanetText = "Career, status, authority figures, limiting circumstances " : GoTo done
                    If Age < 31 Then strPlanetText = "Relationship circumstances, career, status, authorities " : GoTo done
                    If Age < 41 Then strPlanetText = "Career, status, authority figures, limiting circumstances " : GoTo done
                    If Age < 44 Then strPlanetText = "Mid-life changes, relationships, career re-orientation " : GoTo done
                    strPlanetText = "Career, status, authority figures, general circumstances "
                Else
                    If Age < 7 Then strPlanetText = "Home environment, general circumstances, father figure" : GoTo done
                    If Age < 12 Then strPlanetText = "Home environment, father figure, school, teachers" : GoTo done
                    If Age < 19 Then strPlanetText = "Home environment, father figure, authority figures " : GoTo done
                    If Age < 28 Then strPlanetText = "Employment, career, status, home, authority figures " : GoTo done
                    If Age < 31 Then strPlanetText = "Improvements in status, career, home circumstances " : GoTo done
                    strPlanetText = "Status, career, home, support from authority figures "
                End If
done:
            ' For Uranus, OP, SQ and S- read as disruption; every other code, including CO and IN,
            ' reads as fortunate change.
            Case "URA" : If Aspect = "OP" Or Aspect = "SQ" Or Aspect = "S-" Then strPlanetText = "Sudden, unexpected or unusual disruption or change " Else strPlanetText = "New developments, sudden, unexpected fortunate events "
            ' For Neptune and Pluto the favourable text is used only for SX, TR and S+; every
            ' other aspect code gets the difficult reading.
            Case "NEP" : If Aspect = "SX" Or Aspect = "TR" Or Aspect = "S+" Then strPlanetText = "Spirituality, sense of purpose, aesthetics, compassion " Else strPlanetText = "Loss of focus, possible misrepresentation or deception "
            Case "PLU" : If Aspect = "SX" Or Aspect = "TR" Or Aspect = "S+" Then strPlanetText = "Fortunate power issues, unconscious or hidden influences " Else strPlanetText = "Power issues, difficult unconscious or hidden influences "
        End Select
        ' An unknown planet code leaves strPlanetText empty.
        GetEffect = strAspectText & strPlanetText

    End Function

    ''' <summary>
    ''' Fills the shared frmMsg instance with upgrade instructions and shows it, with the
    ''' daylight-savings label hidden.
    ''' </summary>
    Private Sub UpgradingYourProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMsg.lblDaylightSavings.Visible = False

        frmMsg.lblHeading.Text = "Upgrading the Lucky Days Program"
        ' The message starts with a blank line, and each later line appends to it, so the order of
        ' these statements is the order the text appears.
        frmMsg.lblMsg.Text = vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "Please feel free to upgrade your program from time to time to pick up the latest version." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "You will not lose your existing data if you do so, even if you first uninstall your existing program. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "This is because Microsoft save program settings and link them back again when it is re-installed. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "Also, if you own the program and have previously unlocked it by entering a Registration Code " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "into it, you will not have to unlock it again on your current computer." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "To upgrade the software, please do the following:" & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "1. Go to Control Panel, select 'Uninstall a Program' and uninstall the current Lucky Day program." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "2. Go to http://www.download.example/download.html and click on the download link." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "3. Either run the setup.exe program directly or first save on to your computer and then run it." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text & "You will then have the latest version while still keeping your existing data and program as it was." & vbCrLf & vbCrLf

        ' This uses the form's default instance, so repeated calls reuse and refill the same
        ' window.
        Call frmMsg.Show()
    End Sub


End Class
