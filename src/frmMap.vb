''' <summary>
''' Turns a point on a map picture into a longitude and a GMT offset. As the mouse moves, the screen
''' cursor x is measured against a zero-meridian position 554 pixels right of the picture's screen
''' left edge. The offset and longitude labels are updated, and the degrees and minutes are kept in
''' two fields. On mouse-up those fields fill either the birth or the current longitude combos on
''' frmLuckyDays, as CalculateGMT chooses, and the form closes.
''' </summary>
Friend Class frmMap
	Inherits System.Windows.Forms.Form

    Private intLongitudeMinutes As Short
    Private intLongitude As Short
	
	''' <summary>
	''' GetCursorPos returns screen coordinates, which is why callers compare them with Me.Left plus
	''' Picture1.Left.
	''' </summary>
	Public Sub GetMouse(ByRef MouseX As Integer, ByRef MouseY As Integer)
		Dim Pos As POINTAPI
		GetCursorPos(Pos)
		MouseX = Pos.X
		MouseY = Pos.Y
	End Sub
	
	Private Sub Command4_Click()
		Me.Close()
	End Sub
	
	Private Sub frmMap_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.CenterToParent()
	End Sub
	
	Private Sub Picture1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseUp
		Dim lngLeft, lngRight, lngZero As Double
		
		Dim MouseX, MouseY As Integer


		lngLeft = Me.Left + Picture1.Left
		lngZero = lngLeft + (20 + 534)
		lngRight = lngZero + 582
		
		Call GetMouse(MouseX, MouseY)
		' From here on, a failing combo assignment, such as an index outside the item range, is
		' skipped and the form still closes.
		On Error Resume Next
		
		If CalculateGMT Then
			frmLuckyDays.cboBirthLongitudeDegrees.SelectedIndex = intLongitude
			frmLuckyDays.cboBirthLongitudeMinutes.SelectedIndex = intLongitudeMinutes
			' Index 0 means east and 1 means west; a cursor exactly on zero counts as west.
			If MouseX > lngZero Then
				frmLuckyDays.cboBirthEastWest.SelectedIndex = 0
			Else
				frmLuckyDays.cboBirthEastWest.SelectedIndex = 1
			End If
		Else
			frmLuckyDays.cboCurrentLongitudeDegrees.SelectedIndex = intLongitude
			frmLuckyDays.cboCurrentLongitudeMinutes.SelectedIndex = intLongitudeMinutes
			If MouseX > lngZero Then
				frmLuckyDays.cboCurrentEastWest.SelectedIndex = 0
			Else
				frmLuckyDays.cboCurrentEastWest.SelectedIndex = 1
			End If
		End If
		
		Me.Close()
	End Sub
	
    Private Sub Picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
        Dim lngLeft, lngRight, lngZero As Double

        Dim MouseX, MouseY As Integer

        lngLeft = Me.Left + Picture1.Left
        lngZero = lngLeft + (20 + 534)
        lngRight = lngZero + 582

        Call GetMouse(MouseX, MouseY)
        Dim strMinutes As String
        If MouseX > lngZero Then
            ' For a cursor 291 px east of zero: 100*291*1.04/582 = 52, then *0.97 = 50.44; the
            ' offset passed on is 6.05 hours and the longitude is 90.79, giving 90 degrees and
            ' about 48 minutes.
            PercentOffCentre = 100 * (MouseX - lngZero) * 1.04 / (lngRight - lngZero)
            PercentOffCentre = PercentOffCentre * 0.97
            lblGMT.Text = "+" & ConvertTimeToString(24 * PercentOffCentre / 200)
            sngBirthLongitude = 180 * PercentOffCentre / 100
            intLongitude = Int(sngBirthLongitude)
            ' Keeps the degree value within 0 to 179, and the minutes below 60.
            If intLongitude > 179 Then intLongitude = 179 : sngBirthLongitude = 179.99
            ' Assigning to a Short rounds the fractional degrees to whole minutes.
            intLongitudeMinutes = 60 * (sngBirthLongitude - intLongitude)
            strMinutes = CStr(intLongitudeMinutes)
            If strMinutes.Length > 2 Then strMinutes = strMinutes.Substring(1, 2)
            lblLongitude.Text = Str(intLongitude) & "E" & strMinutes
        Else
            ' West uses the 554 px from zero back to the left edge: 277 px gives 50, then 48, an
            ' offset of -5.76 hours, and 86 degrees 24 minutes.
            PercentOffCentre = 100 * (lngZero - MouseX) / (lngZero - lngLeft)
            PercentOffCentre = PercentOffCentre * 0.96
            lblGMT.Text = "-" & ConvertTimeToString(24 * PercentOffCentre / 200)
            sngBirthLongitude = 180 * PercentOffCentre / 100
            intLongitude = Int(sngBirthLongitude)
            If intLongitude > 179 Then intLongitude = 179 : sngBirthLongitude = 179.99
            intLongitudeMinutes = 60 * (sngBirthLongitude - intLongitude)
            strMinutes = CStr(intLongitudeMinutes)
            If strMinutes.Length > 2 Then strMinutes = strMinutes.Substring(0, 2)
            lblLongitude.Text = Str(intLongitude) & "W" & strMinutes
        End If
        ' A zero offset is shown without its sign.
        If Mid(lblGMT.Text, 2) = "0:00" Then
            lblGMT.Text = "0:00"
        End If
    End Sub
End Class
