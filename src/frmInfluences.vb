''' <summary>
''' A brief description of the influences of the planets and aspects, in the words GetEffect uses
''' in the reports.
''' </summary>
Friend Class frmInfluences
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills the text box once, when the form loads; the text is fixed, so nothing is read from
	''' other forms or settings.
	''' </summary>
	Private Sub frmInfluences_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Each vbCrLf ends a line, and the doubled ones leave a blank line after each heading. The
		' conjunction entry names the same six planets that GetEffect's "CO" case treats as good
		' fortune (Sun, Moon, Mercury, Venus, Jupiter, Uranus), so a change to that list should be
		' made in both places to keep the help and the reports in step.
		txtInfluences.Text = "THE PLANETS" & vbCrLf & vbCrLf & _
			"Sun (SU): personal issues, self-projection, ego, vitality." & vbCrLf & _
			"Moon (MO): emotional affairs, home environment, relationships." & vbCrLf & _
			"Mercury (ME): communications, discussions, contracts, transport." & vbCrLf & _
			"Venus (VE): love, money, pleasure, friendships, harmony, women." & vbCrLf & _
			"Mars (MA): work, physical activities, sports, machinery, men; accidents and problems with men under hard aspects." & vbCrLf & _
			"Jupiter (JU): expansion, success, business matters, legal issues." & vbCrLf & _
			"Saturn (SA): career, status, home, authority and father figures; limiting circumstances under hard aspects." & vbCrLf & _
			"Uranus (UR): new developments, sudden unexpected fortunate events; sudden disruption or change under hard aspects." & vbCrLf & _
			"Neptune (NE): spirituality, sense of purpose, aesthetics, compassion; loss of focus, misrepresentation or deception under hard aspects." & vbCrLf & _
			"Pluto (PL): power issues, unconscious or hidden influences, fortunate under good aspects, difficult under hard ones." & vbCrLf & vbCrLf & _
			"THE ASPECTS" & vbCrLf & vbCrLf & _
			"Conjunct (c, 0 degrees): good fortune with the Sun, Moon, Mercury, Venus, Jupiter and Uranus; difficulties with Mars, Saturn, Neptune and Pluto." & vbCrLf & _
			"Sextile (*, 60 degrees): good fortune." & vbCrLf & _
			"Trine (t, 120 degrees): good fortune." & vbCrLf & _
			"Square (s, 90 degrees): difficulties (a hard aspect)." & vbCrLf & _
			"Opposite (o, 180 degrees): difficulties (a hard aspect)." & vbCrLf & _
			"Semi-sextile (+, 30 degrees): mild good fortune." & vbCrLf & _
			"Semi-square (-, 45 degrees): mild difficulties." & vbCrLf & _
			"Inconjunct (i, 150 degrees): a dilemma." & vbCrLf
	End Sub

	''' <summary>
	''' Closes only this help window; the report forms and their state are left as they are.
	''' </summary>
	Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
End Class
