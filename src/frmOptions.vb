' Lets the user pick report options and copies them into shared variables declared outside this
' class (Simple, mFullOrLucky, mProgressionReport, mOrbSelection and others), which frmLuckyDays
' also uses. Load pushes the current values onto the controls, and OK reads the controls back into
' those variables. OK also adjusts frmLuckyDays' date combos, buttons and label, then closes this
' form and clicks frmLuckyDays.btnOK. The CheckedChanged handlers keep the options consistent:
' Simple forces lucky days, graphics and possible days, while either progression choice turns
' Simple off. Closing always re-enables frmLuckyDays' buttons, whether the form closes through OK,
' Cancel or Settings.
Option Strict Off
Option Explicit On
Friend Class frmOptions
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		
		If optSimple.Checked = True Then
			Simple = True
		Else
			Simple = False
		End If
		
		If chkMoon.CheckState = CheckState.Checked Then
			mIncludeMoon = True
		Else
			mIncludeMoon = False
		End If
		
		If optBestDays.Checked Then
			mBestOrPossible = "B"
		Else
			mBestOrPossible = "P"
		End If
		
		If optLuckyDays.Checked Then
			If mProgressionReport = "P" Then
				' Month 1..12 maps to combo index 0..11.
				frmLuckyDays.cboMonth.SelectedIndex = Month(Today) - 1
				' Years 1971..1999 map to index year-1970, so 1985 gives 15. Later years use
				' 80+year-2000, so 2024 gives 104. When Saturn is 1 the index is fixed at 88.
				If Year(Today) > 1970 And Year(Today) < 2000 Then
					' An index outside the combo's range raises an error, which is skipped here.
					' Resume Next then stays in force for the rest of this procedure.
					On Error Resume Next
					frmLuckyDays.cboYear.SelectedIndex = Year(Today) - 1900 - 70 'If it can
				Else
					On Error Resume Next
					If Saturn = 1 Then
						frmLuckyDays.cboYear.SelectedIndex = 88
					Else
						frmLuckyDays.cboYear.SelectedIndex = 80 + Year(Today) - 2000 'If it can
					End If
				End If
			End If
			mFullOrLucky = "L"
			' In lucky-days mode frmLuckyDays offers the Transits button and hides the Lucky Days
			' button. Full transits below does the reverse.
			frmLuckyDays.cmdLuckyDays.Visible = False
			Call frmLuckyDays.cmdTransits.Show()
			frmLuckyDays.lblFullOrLucky.Text = "   Transits"
		End If
		
		If optProgressionReport.Checked Then
			mProgressionReport = "P"
		ElseIf optProgressedMoon.Checked Then 
			mProgressionReport = "M"
		Else
			mProgressionReport = " "
		End If
		
		If optGraphics.Checked Then
			mGraphics = True
		Else
			mGraphics = False
		End If
		
		If optFullTransits.Checked Then
			If mProgressionReport = "P" Then
				frmLuckyDays.cboMonth.SelectedIndex = Month(Today) - 1
				If Year(Today) > 1970 And Year(Today) < 2000 Then
					On Error Resume Next
					frmLuckyDays.cboYear.SelectedIndex = Year(Today) - 1900 - 70 'If it can
				Else
					On Error Resume Next
					If Saturn = 1 Then
						frmLuckyDays.cboYear.SelectedIndex = 88
					Else
						frmLuckyDays.cboYear.SelectedIndex = 80 + Year(Today) - 2000 'If it can
					End If
				End If
			End If
			mFullOrLucky = "F"
			Call frmLuckyDays.cmdLuckyDays.Show()
			frmLuckyDays.cmdTransits.Visible = False
			frmLuckyDays.lblFullOrLucky.Text = " Lucky Days"
		End If
		
		If optGamblingMorning.Checked = True Then
			mGamblingTime = "M"
		ElseIf optGamblingAfternoon.Checked Then 
			mGamblingTime = "A"
		Else
			mGamblingTime = "E"
		End If
		
		If optCustomOrb.Checked = True Then
			mOrbSelection = "C"
		ElseIf opt2DegreeOrb.Checked Then 
			mOrbSelection = "2"
		Else
			' When neither custom nor 2 degrees is chosen, the 1-degree button is checked as well,
			' so the form matches the stored "1".
			opt1DegreeOrb.Checked = True
			mOrbSelection = "1"
		End If
		
		' Only Unchecked (0) gives False, so an indeterminate box counts as on.
		If chkShowLegend.CheckState = 0 Then
			mShowLegend = False
		Else
			mShowLegend = True
		End If
		
		If chkPrintLegend.CheckState = 0 Then
			mPrintLegend = False
		Else
			mPrintLegend = True
		End If
		' This check runs after every shared variable has already been written. Exiting here
		' leaves those values changed while the form stays open.
		If optCustomOrb.Checked = True And CustomOrb = 1 And My.Settings.CustomOrb = "" Then
			MsgBox("Please set the Custom Orb on the Settings screen")
			Exit Sub
		End If
		' Closing first runs FormClosing, which re-enables btnOK. PerformClick does nothing on a
		' disabled button, so this order matters.
		Call Me.Close()
		frmLuckyDays.btnOK.PerformClick()
		
	End Sub
	
	Private Sub cmdSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSettings.Click
		' Unlike imgSettings_Click, this handler closes the options form before showing Settings
		' modally.
		Call Me.Close()
		Dim settingsForm As New frmSettings
		settingsForm.ShowDialog()
	End Sub
	
	''' <summary>
	''' Checking buttons here fires their CheckedChanged handlers, and those can change other
	''' controls. For example, checking optProgressedMoon forces chkMoon on, and the chkMoon step at
	''' the end then restores the stored mIncludeMoon. Values other than the tested codes leave the
	''' designer defaults in place.
	''' </summary>
	Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.CenterToParent()
		
		lblCustomOrb.Text = ""
		
		If mBestOrPossible = "B" Then
			optBestDays.Checked = True
		Else
			optPossibleDays.Checked = True
		End If
		
		If Simple Then
			optSimple.Checked = True
		End If
		
		If mFullOrLucky = "L" Then
			optLuckyDays.Checked = True
		End If
		If mFullOrLucky = "F" Then
			optFullTransits.Checked = True
		End If
		If mProgressionReport = "P" Then
			optProgressionReport.Checked = True
		End If
		If mProgressionReport = "M" Then
			optProgressedMoon.Checked = True
		End If
		If mGraphics = True Then
			optGraphics.Checked = True
		End If
		
		If mGamblingTime = "M" Then
			optGamblingMorning.Checked = True
		ElseIf mGamblingTime = "A" Then 
			optGamblingAfternoon.Checked = True
		Else
			optGamblingEvening.Checked = True
		End If
		
		If mOrbSelection = "C" Then
			optCustomOrb.Checked = True
		ElseIf mOrbSelection = "2" Then 
			opt2DegreeOrb.Checked = True
		Else
			opt1DegreeOrb.Checked = True
		End If
		
		If mShowLegend = False Then
			chkShowLegend.CheckState = 0
		Else
			chkShowLegend.CheckState = 1
		End If
		
		If mPrintLegend = False Then
			chkPrintLegend.CheckState = 0
		Else
			chkPrintLegend.CheckState = 1
		End If
		
		If mIncludeMoon = False Then
			chkMoon.CheckState = 0
		Else
			chkMoon.CheckState = 1
		End If
		
	End Sub
	
	''' <summary>
	''' This runs on OK, Cancel, Settings or the window's close box.
	''' </summary>
	Private Sub frmOptions_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		frmLuckyDays.btnOK.Enabled = True
		frmLuckyDays.cmdNext.Enabled = True
		frmLuckyDays.btnNew.Enabled = True
		frmLuckyDays.btnDelete.Enabled = True
		frmLuckyDays.btnSave.Enabled = True
	End Sub
	
	Private Sub imgSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgSettings.Click
		Dim settingsForm As New frmSettings
		settingsForm.ShowDialog()
	End Sub
	
	Private Sub opt1DegreeOrb_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt1DegreeOrb.CheckedChanged
	End Sub
	
	Private Sub opt2DegreeOrb_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opt2DegreeOrb.CheckedChanged
	End Sub
	
	Private Sub optCustomOrb_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCustomOrb.CheckedChanged
		' With Option Strict Off, eventSender.Checked is resolved at run time. The label uses the
		' singular form only when CustomOrb equals 1.
		If eventSender.Checked Then
			mOrbSelection = "C"
			If CustomOrb = 1 Then
				lblCustomOrb.Text = CustomOrb & " degree"
			Else
				lblCustomOrb.Text = CustomOrb & " degrees"
			End If
		End If
	End Sub
	
	Private Sub optFullTransits_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFullTransits.CheckedChanged
		' Simple is cleared and disabled whether this button became checked or unchecked. Only the
		' list options depend on the new state.
		Simple = False
		If eventSender.Checked Then
			optBestDays.Enabled = False
			optPossibleDays.Enabled = False
			fraList.Enabled = False
		End If
		optSimple.Checked = False
		optSimple.Enabled = False
		optGraphics.Enabled = True
	End Sub
	
	Private Sub optLuckyDays_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLuckyDays.CheckedChanged
		If eventSender.Checked Then
			optBestDays.Enabled = True
			optPossibleDays.Enabled = True
			fraList.Enabled = True
		End If
		' Simple and graphics are re-enabled on both check and uncheck.
		optSimple.Enabled = True
		optGraphics.Enabled = True
	End Sub
	
	Private Sub optPossibleDays_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPossibleDays.CheckedChanged
		If eventSender.Checked Then
			mBestOrPossible = "P"
		End If
	End Sub
	
	''' <summary>
	''' mBestOrPossible becomes "B" only in cmdOK_Click. This handler just enables the list
	''' controls.
	''' </summary>
	Private Sub optBestDays_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBestDays.CheckedChanged
		If eventSender.Checked Then
			optBestDays.Enabled = True
			optPossibleDays.Enabled = True
			fraList.Enabled = True
		End If
	End Sub
	
	Private Sub chkShowLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowLegend.CheckedChanged
		If chkShowLegend.CheckState = 0 Then
			mShowLegend = False
		Else
			mShowLegend = True
		End If
	End Sub
	
	Private Sub chkPrintLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintLegend.CheckedChanged
		If chkPrintLegend.CheckState = 0 Then
			mPrintLegend = False
		Else
			mPrintLegend = True
		End If
	End Sub
	
	''' <summary>
	''' This handler runs on uncheck too, because it has no Checked test.
	''' </summary>
	Private Sub optProgressionReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProgressionReport.CheckedChanged
		Simple = False
		optSimple.Checked = False
		optSimple.Enabled = False
		
		' With no progression report chosen before (" "), the handler switches to full mode. It
		' copies the birth date combos into the start date combos and clicks frmLuckyDays.btnOK
		' right away, while this form is still open.
		If mProgressionReport = " " Then
			mFullOrLucky = "F"
			frmLuckyDays.lblFindFrom.Text = "Day-for-a-Year Progressions from"
			mIncludeBias = False
			fraList.Enabled = False
			frmLuckyDays.cboDay.SelectedIndex = frmLuckyDays.cboBirthDay.SelectedIndex
			frmLuckyDays.cboMonth.SelectedIndex = frmLuckyDays.cboBirthMonth.SelectedIndex
			frmLuckyDays.cboYear.SelectedIndex = frmLuckyDays.cboBirthYear.SelectedIndex
			frmLuckyDays.btnOK.PerformClick()
		Else
			mProgressionReport = "P"
		End If
	End Sub
	
	Private Sub optSimple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSimple.CheckedChanged
		' Each check below fires that button's own handler. For example, optLuckyDays re-enables
		' the list options.
		If optSimple.Checked = True Then
			optLuckyDays.Checked = True
			optGraphics.Checked = True
			optPossibleDays.Checked = True
		End If
	End Sub
	
	Private Sub optProgressedMoon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProgressedMoon.CheckedChanged
		' The progressed moon choice always includes the moon and turns graphics off, and with it
		' Simple.
		Simple = False
		optSimple.Checked = False
		optSimple.Enabled = False
		optGraphics.Checked = False
		optGraphics.Enabled = False
		chkMoon.Checked = True
	End Sub
	
	Private Sub optGraphics_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGraphics.CheckedChanged
		' Simple requires graphics, so turning graphics off also unchecks Simple.
		If optGraphics.Checked = False Then
			optSimple.Checked = False
		End If
	End Sub
End Class
