' Sets up the main form when it loads and handles several of its buttons. On load it hooks a
' thread-exception handler, resets the shared option fields, chooses between the Close and Unlock
' buttons from a registry value, loads stored settings and the people combos, and shows greeting
' boxes on the user's birthday and at the end of December before revealing the form. Delete
' rewrites the "~"-separated Users setting without the selected name and rebuilds the combos. Next
' moves the report period forward, either by a day offset or by three months in the combos, and
' shows a purchase message if the year combo runs past its last entry.
Imports System.Globalization
Imports System.Threading

Partial Public Class frmLuckyDays
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form stays hidden and fully transparent while settings and combos load and any greeting
    ''' boxes appear. It becomes visible only when Opacity is set to 1 at the end.
    ''' </summary>
    Private Sub frmLuckyDays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Unhandled exceptions on the UI thread go to this handler object. AddHandler runs on
        ' every load, so loading the form again adds a further subscription.
        Dim tEH As New ThreadExceptionHandler
        AddHandler Application.ThreadException, AddressOf tEH.Application_ThreadException
        Me.CenterToScreen()
        Me.Hide()
        Me.Opacity = 0
        mFullOrLucky = "PLEASE DON'T CRACK MY SOFTWARE. IT IS MY ONLY SOURCE OF INCOME, I AM NOT EMPLOYED. " & _
            "THANK YOU, JALVAZO.  " & _
            "P.S. YOU CAN MAKE MONEY (25% PER SALE) BY LINKING TO MY SITE, PLEASE GO TO WWW.SAMPLESITE.EXAMPLE FOR DETAILS. "
        ' Default report options are set here, before ReadSettings is called. Saturn starts at 1
        ' and is cleared only on the registered branch below.
        Saturn = 1
        bDirty = False
        mBestOrPossible = "B"
        mShowLegend = False
        mPrintLegend = True
        mOrbSelection = "1"
        mGamblingTime = "E"
        mFullOrLucky = "L"
        mProgressionReport = " "
        mGraphics = False
        MMDDchanged = False
        AnnualReturn = " "

        ' GetValue returns Nothing when the key or value is absent. VB's comparison with "" treats
        ' Nothing as empty, so a missing value takes the Unlock branch.
        Dim tryReg As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\System32\ExpDt", "ExpDt", Nothing)
        btnOK2.Visible = False
        If tryReg <> "" Then
            ' Only a value whose eighth to tenth characters match the fixed code clears Saturn and
            ' shows Close instead of Unlock. Any other non-empty value is handled like a missing
            ' one.
            If tryReg.Substring(7, 3) = "OO8" Then
                Saturn = 0
                Me.cmdClose.Visible = True
                Me.btnRegister.Visible = False
                lblRegisterClose.Text = "  Close"
            Else
                Me.cmdClose.Visible = False
                Me.btnRegister.Visible = True
                lblRegisterClose.Text = " Unlock"
            End If
        Else
            Me.cmdClose.Visible = False
            Me.btnRegister.Visible = True
            lblRegisterClose.Text = " Unlock"
        End If

        GroupBox3.Visible = False
        Try
            ' An empty CustomArr is seeded with a default string and saved first, so ReadSettings
            ' never sees it empty on this path.
            If My.Settings.CustomArr = "" Then
                My.Settings.CustomArr = "10010003100"
                My.Settings.Save()
            End If
            ReadSettings()
        Catch ex As Exception
            DisplayError(ex)
        End Try
        ' Any exception from LoadCombos is reported as a date-format problem. The form still opens
        ' with whatever items were added before the failure.
        Try
            LoadCombos()
        Catch ex As Exception
            MsgBox("Please will you change your system date format to a more standard one to run this system." & vbCrLf & vbCrLf & "To do this, go to Start, Control Panel | " & _
                "Clock, Language and Region | Customize this Format | Date | Short date format" & vbCrLf & _
                "and enter either mm/dd/yyyy, m/d/yy or dd/mm/yyyy. Thanks!" & vbCrLf)
        End Try
        ' The first saved person, if any, is selected before the greeting checks below read the
        ' name and birth combos.
        If cboName.Items.Count > 0 Then cboName.SelectedIndex = 0

        ' The day is compared by its text value and the month by combo index plus one. For
        ' example, day "5" with month index 2 matches on 5 March.
        If CDbl(cboBirthDay.Text) = Microsoft.VisualBasic.DateAndTime.Day(Today) And cboBirthMonth.SelectedIndex + 1 = Microsoft.VisualBasic.DateAndTime.Month(Today) Then
            If InStr(cboName.Text, " ") > 0 Then
                ' Only the name up to and including its first space is shown, so "Ann Lee" gives
                ' "Ann ".
                MsgBox("Happy Birthday " & Strings.Left(cboName.Text, InStr(cboName.Text, " ") & "   "), , ">")
            Else
                MsgBox("Happy Birthday " & cboName.Text & "   ", , ">")
            End If
        End If

        If (Microsoft.VisualBasic.DateAndTime.Day(Today) = 24 Or Microsoft.VisualBasic.DateAndTime.Day(Today) = 25) And Microsoft.VisualBasic.DateAndTime.Month(Today) = 12 Then
            ' West always qualifies. East qualifies only for longitude-degree indices 0 to 31.
            If cboBirthEastWest.Text = "West" Or (cboBirthLongitudeDegrees.SelectedIndex < 32 And cboBirthEastWest.Text = "East") Then
                If InStr(cboName.Text, " ") > 0 Then
                    MsgBox("Happy Christmas " & Strings.Left(cboName.Text, InStr(cboName.Text, " ") & "    "), , ">")
                Else
                    MsgBox("Happy Christmas " & cboName.Text & "    ", , ">")
                End If
            End If
        End If
        ' Unlike the Christmas check, this greeting ignores location and appears on 30 and 31
        ' December for everyone.
        If (Microsoft.VisualBasic.DateAndTime.Day(Today) = 30 Or Microsoft.VisualBasic.DateAndTime.Day(Today) = 31) And Microsoft.VisualBasic.DateAndTime.Month(Today) = 12 Then
            If InStr(cboName.Text, " ") > 0 Then
                MsgBox("Compliments of the season to you, " & Strings.Left(cboName.Text, InStr(cboName.Text, " ") & "   "), , ">")
            Else
                MsgBox("Compliments of the season to you, " & cboName.Text & "   ", , ">")
            End If
        End If
        ' Show and Refresh paint the filled controls before opacity is restored, so the form
        ' appears complete.
        MyBase.Show()
        Me.Refresh()
        Opacity = 1
    End Sub

    ''' <summary>
    ''' This handler is not bound with Handles. It opens a new output form and then fires that
    ''' form's save button, so the save runs with the output form already on screen.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmO As New frmOutput
        frmO.Show()
        frmO.btnSave.PerformClick()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim UserRecords As Array
        Dim UserParts As Array
        Dim iCnt As Short
        Dim sOutData As String = ""
        If MsgBox("Are you sure you want to delete this person ?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' Users holds records separated by "~", with the name as the first "|" field. Records
            ' are written back with a trailing "~", so the last split element is empty and ends
            ' the loop. Every record matching the name is dropped.
            UserRecords = Split(My.Settings.Users, "~")
            ' For example, Users "Ann|..~Bob|..~" splits into three elements with UBound 2.
            ' Deleting Bob keeps "Ann|..~" and stops at the empty third element. The loop also
            ' stops early at any record with an empty name.
            iCnt = 0
            UserParts = Split(UserRecords(0), "|")
            Do While UserParts(0) <> "" And iCnt < UBound(UserRecords)
                If UserParts(0) <> cboName.Text Then sOutData = sOutData & UserRecords(iCnt) & "~"
                iCnt += 1
                UserParts = Split(UserRecords(iCnt), "|")
            Loop
            My.Settings.Users = sOutData
            My.Settings.Save()
            Try
                ' The list is cleared and rebuilt from the saved Users by LoadCombos. Exceptions
                ' here are swallowed, so a failed rebuild leaves the combo as it stands.
                If cboName.SelectedIndex >= 0 Then cboName.Items.RemoveAt(cboName.SelectedIndex)
                cboName.Items.Clear()
                LoadCombos()
                If cboName.Items.Count > 0 Then cboName.SelectedIndex = 0
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' This empty handler is also bound to btnDelete.Click, so a click does only the work above.
    ''' </summary>
    Private Sub btnDelete_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveDefaults()
    End Sub

    Private Sub Image3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Image3.Click
        ' The flag is True for the birth-place map and False for the residence map. frmMap is
        ' shown modeless, so the flag has to be set before Show.
        CalculateGMT = True
        Dim frmM As New frmMap
        frmM.Text = "Click on the map where you were born"  ' title of map appears at the top of the form
        frmM.Show()
    End Sub

    Private Sub Image4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Image4.Click
        CalculateGMT = False
        Dim frmM As New frmMap
        frmM.Text = "Click on the map where you currently reside" ' title of map appears at the top of the form
        frmM.Show()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The thread culture is forced to en-US so CDate and CStr below parse and format dates in
        ' month/day order. The setting remains after this handler returns.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)

        Dim NextNumDays As Integer = 60

        ' NextNumDays is the day offset for the date-shift path. For example, from "Jan" the
        ' period moves 90 days. Month text not in the list keeps 60.
        Select Case cboMonth.Text
            Case "Jan" : NextNumDays = 90
            Case "Feb" : NextNumDays = 89
            Case "Mar" : NextNumDays = 92
            Case "Apr" : NextNumDays = 91
            Case "May" : NextNumDays = 92
            Case "Jun" : NextNumDays = 92
            Case "Jul" : NextNumDays = 92
            Case "Aug" : NextNumDays = 92
            Case "Sep" : NextNumDays = 91
            Case "Oct" : NextNumDays = 92
            Case "Nov" : NextNumDays = 92
            Case "Dec" : NextNumDays = 90
        End Select

        ' In simple or progression mode, both dates shift by 18 days for graphics or by
        ' NextNumDays otherwise. The combos are then resynced. cboYear index 0 is 1920, so 2024
        ' selects index 104.
        If Simple Or mProgressionReport = "P" Then
            If mGraphics Then
                dtDateFrom = DateAdd(DateInterval.Day, 18, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, 18, dtDateTo)
            Else
                dtDateFrom = DateAdd(DateInterval.Day, NextNumDays, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, NextNumDays, dtDateTo)
            End If
            strDateFrom = CStr(dtDateFrom)
            strDateTo = CStr(dtDateTo)
            cboDay.SelectedIndex = dtDateFrom.Day - 1
            cboMonth.SelectedIndex = dtDateFrom.Month - 1
            cboYear.SelectedIndex = dtDateFrom.Year - 1920
        Else
            ' The graphics path shifts 18 days as above. In "D" mode it also copies the new date
            ' into the birth combos.
            If mGraphics Then
                dtDateFrom = DateAdd(DateInterval.Day, 18, CDate(strDateFrom))
                dtDateTo = DateAdd(DateInterval.Day, 18, dtDateTo)
                strDateFrom = CStr(dtDateFrom)
                strDateTo = CStr(dtDateTo)
                cboDay.SelectedIndex = dtDateFrom.Day - 1
                cboMonth.SelectedIndex = dtDateFrom.Month - 1
                cboYear.SelectedIndex = dtDateFrom.Year - 1920
                If mFullOrLucky = "D" Then
                    cboBirthDay.SelectedIndex = cboDay.SelectedIndex
                    cboBirthMonth.SelectedIndex = cboMonth.SelectedIndex
                    cboBirthYear.SelectedIndex = cboYear.SelectedIndex
                End If
            Else
                ' Otherwise the month text advances by three while the day combo is left
                ' unchanged. Oct, Nov and Dec wrap to Jan, Feb and Mar and step the year index by
                ' one.
                If cboMonth.Text = "Jan" Then
                    cboMonth.Text = "Apr"
                ElseIf cboMonth.Text = "Feb" Then
                    cboMonth.Text = "May"
                ElseIf cboMonth.Text = "Mar" Then
                    cboMonth.Text = "Jun"
                ElseIf cboMonth.Text = "Apr" Then
                    cboMonth.Text = "Jul"
                ElseIf cboMonth.Text = "May" Then
                    cboMonth.Text = "Aug"
                ElseIf cboMonth.Text = "Jun" Then
                    cboMonth.Text = "Sep"
                ElseIf cboMonth.Text = "Jul" Then
                    cboMonth.Text = "Oct"
                ElseIf cboMonth.Text = "Aug" Then
                    cboMonth.Text = "Nov"
                ElseIf cboMonth.Text = "Sep" Then
                    cboMonth.Text = "Dec"
                ElseIf cboMonth.Text = "Oct" Then
                    cboMonth.Text = "Jan"
                    ' The error trap is armed just before the year step. Selecting past the last
                    ' year item raises an error and jumps to l1.
                    On Error GoTo l1
                    cboYear.SelectedIndex = cboYear.SelectedIndex + 1
                ElseIf cboMonth.Text = "Nov" Then
                    cboMonth.Text = "Feb"
                    On Error GoTo l1
                    cboYear.SelectedIndex = cboYear.SelectedIndex + 1
                ElseIf cboMonth.Text = "Dec" Then
                    cboMonth.Text = "Mar"
                    On Error GoTo l1
                    cboYear.SelectedIndex = cboYear.SelectedIndex + 1
                End If
                ' In "D" mode the birth month advances by three in the same way, with its own year
                ' step on wrap.
                If mFullOrLucky = "D" Then
                    If cboBirthMonth.Text = "Jan" Then
                        cboBirthMonth.Text = "Apr"
                    ElseIf cboBirthMonth.Text = "Feb" Then
                        cboBirthMonth.Text = "May"
                    ElseIf cboBirthMonth.Text = "Mar" Then
                        cboBirthMonth.Text = "Jun"
                    ElseIf cboBirthMonth.Text = "Apr" Then
                        cboBirthMonth.Text = "Jul"
                    ElseIf cboBirthMonth.Text = "May" Then
                        cboBirthMonth.Text = "Aug"
                    ElseIf cboBirthMonth.Text = "Jun" Then
                        cboBirthMonth.Text = "Sep"
                    ElseIf cboBirthMonth.Text = "Jul" Then
                        cboBirthMonth.Text = "Oct"
                    ElseIf cboBirthMonth.Text = "Aug" Then
                        cboBirthMonth.Text = "Nov"
                    ElseIf cboBirthMonth.Text = "Sep" Then
                        cboBirthMonth.Text = "Dec"
                    ElseIf cboBirthMonth.Text = "Oct" Then
                        cboBirthMonth.Text = "Jan"
                        On Error GoTo l1
                        cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex + 1
                    ElseIf cboBirthMonth.Text = "Nov" Then
                        cboBirthMonth.Text = "Feb"
                        On Error GoTo l1
                        cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex + 1
                    ElseIf cboBirthMonth.Text = "Dec" Then
                        cboBirthMonth.Text = "Mar"
                        On Error GoTo l1
                        cboBirthYear.SelectedIndex = cboBirthYear.SelectedIndex + 1
                    End If
                End If
            End If

        End If
' Normal exit, also reached from the error path through Resume.
l0:
        Exit Sub

' Resume clears the error and leaves through l0. By then the month text has already wrapped but
' the year index has not moved.
l1:
        MsgBox("Please purchase this software to process future dates")
        Resume l0

    End Sub
End Class
