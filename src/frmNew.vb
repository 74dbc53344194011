''' <summary>
''' Adds a named person to frmLuckyDays. OK refuses an empty name, then adds and selects the name,
''' resets the birth day and month combos to their first entries and sets bDirty. Enter in the name
''' box runs the same path.
''' </summary>
Friend Class frmNew
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If txtName.Text = "" Then
			MsgBox("Please enter the name of the person")
			Exit Sub
		End If
		frmLuckyDays.cboName.Items.Add(txtName.Text)
		' The new item is last in the list, so this selects it.
		frmLuckyDays.cboName.SelectedIndex = frmLuckyDays.cboName.Items.Count - 1
		frmLuckyDays.cboBirthDay.SelectedIndex = 0
		frmLuckyDays.cboBirthMonth.SelectedIndex = 0
		bDirty = True
        Me.Close()
	End Sub
	
	Private Sub frmNew_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.CenterToParent()
	End Sub
	
	Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			cmdOK_Click(cmdOK, New System.EventArgs())
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
