<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents chkSextile As System.Windows.Forms.CheckBox
	Public WithEvents chkTrine As System.Windows.Forms.CheckBox
	Public WithEvents chkConjunction As System.Windows.Forms.CheckBox
	Public WithEvents chkSquare As System.Windows.Forms.CheckBox
	Public WithEvents chkOpposition As System.Windows.Forms.CheckBox
	Public WithEvents chkSemiSquare As System.Windows.Forms.CheckBox
	Public WithEvents chkSemiSextile As System.Windows.Forms.CheckBox
	Public WithEvents chkInconjunct As System.Windows.Forms.CheckBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cboCustomOrb As System.Windows.Forms.ComboBox
	Public WithEvents lblDegrees As System.Windows.Forms.Label
	Public WithEvents chkMoon As System.Windows.Forms.CheckBox
	Public WithEvents chkBias As System.Windows.Forms.CheckBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents optMMDD As System.Windows.Forms.RadioButton
	Public WithEvents optDDMM As System.Windows.Forms.RadioButton
	Public WithEvents btnReset As System.Windows.Forms.Button
	Public WithEvents btnSave As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.chkSextile = New System.Windows.Forms.CheckBox
        Me.chkTrine = New System.Windows.Forms.CheckBox
        Me.chkConjunction = New System.Windows.Forms.CheckBox
        Me.chkSquare = New System.Windows.Forms.CheckBox
        Me.chkOpposition = New System.Windows.Forms.CheckBox
        Me.chkSemiSquare = New System.Windows.Forms.CheckBox
        Me.chkSemiSextile = New System.Windows.Forms.CheckBox
        Me.chkInconjunct = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.cboCustomOrb = New System.Windows.Forms.ComboBox
        Me.lblDegrees = New System.Windows.Forms.Label
        Me.chkMoon = New System.Windows.Forms.CheckBox
        Me.chkBias = New System.Windows.Forms.CheckBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.optMMDD = New System.Windows.Forms.RadioButton
        Me.optDDMM = New System.Windows.Forms.RadioButton
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.chkSextile)
        Me.Frame1.Controls.Add(Me.chkTrine)
        Me.Frame1.Controls.Add(Me.chkConjunction)
        Me.Frame1.Controls.Add(Me.chkSquare)
        Me.Frame1.Controls.Add(Me.chkOpposition)
        Me.Frame1.Controls.Add(Me.chkSemiSquare)
        Me.Frame1.Controls.Add(Me.chkSemiSextile)
        Me.Frame1.Controls.Add(Me.chkInconjunct)
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(170, 220)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Include Aspect"
        '
        'chkSextile
        '
        Me.chkSextile.Location = New System.Drawing.Point(15, 22)
        Me.chkSextile.Name = "chkSextile"
        Me.chkSextile.Size = New System.Drawing.Size(145, 20)
        Me.chkSextile.TabIndex = 0
        Me.chkSextile.Text = "Sextile"
        '
        'chkTrine
        '
        Me.chkTrine.Location = New System.Drawing.Point(15, 46)
        Me.chkTrine.Name = "chkTrine"
        Me.chkTrine.Size = New System.Drawing.Size(145, 20)
        Me.chkTrine.TabIndex = 1
        Me.chkTrine.Text = "Trine"
        '
        'chkConjunction
        '
        Me.chkConjunction.Location = New System.Drawing.Point(15, 70)
        Me.chkConjunction.Name = "chkConjunction"
        Me.chkConjunction.Size = New System.Drawing.Size(145, 20)
        Me.chkConjunction.TabIndex = 2
        Me.chkConjunction.Text = "Conjunction"
        '
        'chkSquare
        '
        Me.chkSquare.Location = New System.Drawing.Point(15, 94)
        Me.chkSquare.Name = "chkSquare"
        Me.chkSquare.Size = New System.Drawing.Size(145, 20)
        Me.chkSquare.TabIndex = 3
        Me.chkSquare.Text = "Square"
        '
        'chkOpposition
        '
        Me.chkOpposition.Location = New System.Drawing.Point(15, 118)
        Me.chkOpposition.Name = "chkOpposition"
        Me.chkOpposition.Size = New System.Drawing.Size(145, 20)
        Me.chkOpposition.TabIndex = 4
        Me.chkOpposition.Text = "Opposition"
        '
        'chkSemiSquare
        '
        Me.chkSemiSquare.Location = New System.Drawing.Point(15, 142)
        Me.chkSemiSquare.Name = "chkSemiSquare"
        Me.chkSemiSquare.Size = New System.Drawing.Size(145, 20)
        Me.chkSemiSquare.TabIndex = 5
        Me.chkSemiSquare.Text = "Semi-square (-)"
        '
        'chkSemiSextile
        '
        Me.chkSemiSextile.Location = New System.Drawing.Point(15, 166)
        Me.chkSemiSextile.Name = "chkSemiSextile"
        Me.chkSemiSextile.Size = New System.Drawing.Size(145, 20)
        Me.chkSemiSextile.TabIndex = 6
        Me.chkSemiSextile.Text = "Semi-sextile (+)"
        '
        'chkInconjunct
        '
        Me.chkInconjunct.Location = New System.Drawing.Point(15, 190)
        Me.chkInconjunct.Name = "chkInconjunct"
        Me.chkInconjunct.Size = New System.Drawing.Size(145, 20)
        Me.chkInconjunct.TabIndex = 7
        Me.chkInconjunct.Text = "Inconjunct (i)"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.cboCustomOrb)
        Me.Frame2.Controls.Add(Me.lblDegrees)
        Me.Frame2.Location = New System.Drawing.Point(195, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(170, 55)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Custom Orb"
        '
        'cboCustomOrb
        '
        Me.cboCustomOrb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomOrb.Location = New System.Drawing.Point(15, 22)
        Me.cboCustomOrb.Name = "cboCustomOrb"
        Me.cboCustomOrb.Size = New System.Drawing.Size(60, 21)
        Me.cboCustomOrb.TabIndex = 0
        '
        'lblDegrees
        '
        Me.lblDegrees.Location = New System.Drawing.Point(80, 25)
        Me.lblDegrees.Name = "lblDegrees"
        Me.lblDegrees.Size = New System.Drawing.Size(60, 16)
        Me.lblDegrees.TabIndex = 1
        Me.lblDegrees.Text = "degrees"
        '
        'chkMoon
        '
        Me.chkMoon.Location = New System.Drawing.Point(210, 80)
        Me.chkMoon.Name = "chkMoon"
        Me.chkMoon.Size = New System.Drawing.Size(155, 20)
        Me.chkMoon.TabIndex = 2
        Me.chkMoon.Text = "Include Natal Moon"
        '
        'chkBias
        '
        Me.chkBias.Location = New System.Drawing.Point(210, 104)
        Me.chkBias.Name = "chkBias"
        Me.chkBias.Size = New System.Drawing.Size(155, 20)
        Me.chkBias.TabIndex = 3
        Me.chkBias.Text = "Include Lucky Day Bias"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.optMMDD)
        Me.Frame3.Controls.Add(Me.optDDMM)
        Me.Frame3.Location = New System.Drawing.Point(195, 135)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(170, 55)
        Me.Frame3.TabIndex = 4
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Report Date Format"
        '
        'optMMDD
        '
        Me.optMMDD.Location = New System.Drawing.Point(15, 22)
        Me.optMMDD.Name = "optMMDD"
        Me.optMMDD.Size = New System.Drawing.Size(65, 20)
        Me.optMMDD.TabIndex = 0
        Me.optMMDD.Text = "mm/dd"
        '
        'optDDMM
        '
        Me.optDDMM.Location = New System.Drawing.Point(90, 22)
        Me.optDDMM.Name = "optDDMM"
        Me.optDDMM.Size = New System.Drawing.Size(65, 20)
        Me.optDDMM.TabIndex = 1
        Me.optDDMM.Text = "dd/mm"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(195, 205)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(80, 26)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(285, 205)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 26)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 245)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.chkMoon)
        Me.Controls.Add(Me.chkBias)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
