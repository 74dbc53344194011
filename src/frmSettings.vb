''' <summary>
''' The Settings window. Slots 0 to 9 of SettingsArr are the check boxes in Boxes order, slot 10
''' is the date order (1 = mm/dd) and slot 11 is not shown here and is kept as it is.
''' </summary>
Friend Class frmSettings
	Inherits System.Windows.Forms.Form
	Dim Boxes() As System.Windows.Forms.CheckBox

	Private Sub frmSettings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim I As Integer
		Dim strSettings As String = ""
		Boxes = New System.Windows.Forms.CheckBox() {chkSextile, chkTrine, chkConjunction, chkSquare, chkOpposition, chkSemiSquare, chkSemiSextile, chkInconjunct, chkMoon, chkBias}
		' The orb list runs 0.1 to 4 degrees in tenths, so item I - 1 is I tenths.
		For I = 1 To 40
			cboCustomOrb.Items.Add(CStr(I / 10))
		Next
		For I = 0 To 9
			strSettings = strSettings & SettingsArr(I)
		Next
		ShowSettings(strSettings & IIf(MMDD, "1", "0"), CustomOrb)
		Me.CenterToParent()
	End Sub

	''' <summary>
	''' strSettings holds one digit per slot, 0 to 10, as stored in My.Settings.SettingsArr.
	''' </summary>
	Private Sub ShowSettings(ByVal strSettings As String, ByVal dblOrb As Double)
		Dim I As Integer
		For I = 0 To 9
			Boxes(I).Checked = (Mid(strSettings, I + 1, 1) = "1")
		Next
		optMMDD.Checked = (Mid(strSettings, 11, 1) = "1")
		optDDMM.Checked = Not optMMDD.Checked
		cboCustomOrb.SelectedIndex = CInt(dblOrb * 10) - 1
	End Sub

	Private Sub btnReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnReset.Click
		' The defaults ReadSettings writes: the five Ptolemaic aspects, bias on, mm/dd; orb 1.
		ShowSettings("11111000011", 1)
	End Sub

	Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
		Dim I As Integer
		Dim strSettings As String = ""
		For I = 0 To 9
			SettingsArr(I) = IIf(Boxes(I).Checked, 1, 0)
			strSettings = strSettings & SettingsArr(I)
		Next
		If MMDD <> optMMDD.Checked Then MMDDchanged = True
		MMDD = optMMDD.Checked
		SettingsArr(10) = IIf(MMDD, 1, 0)
		mIncludeMoon = chkMoon.Checked
		mIncludeBias = chkBias.Checked
		CustomOrb = (cboCustomOrb.SelectedIndex + 1) / 10
		My.Settings.CustomOrb = CStr(CustomOrb)
		My.Settings.SettingsArr = strSettings & SettingsArr(10) & SettingsArr(11)
		My.Settings.Save()
		Me.Close()
	End Sub
End Class
