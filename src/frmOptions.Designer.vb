<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
Me.fraType = New System.Windows.Forms.GroupBox
Me.optProgressedMoon = New System.Windows.Forms.RadioButton
Me.optProgressionReport = New System.Windows.Forms.RadioButton
Me.optFullTransits = New System.Windows.Forms.RadioButton
Me.optLuckyDays = New System.Windows.Forms.RadioButton
Me.optSimple = New System.Windows.Forms.CheckBox
Me.optCustomOrb = New System.Windows.Forms.RadioButton
Me.chkMoon = New System.Windows.Forms.CheckBox
Me.opt1DegreeOrb = New System.Windows.Forms.RadioButton
Me.opt2DegreeOrb = New System.Windows.Forms.RadioButton
Me.fraList = New System.Windows.Forms.GroupBox
Me.optPossibleDays = New System.Windows.Forms.RadioButton
Me.optBestDays = New System.Windows.Forms.RadioButton
Me.imgSettings = New System.Windows.Forms.PictureBox
Me.lblCustomOrb = New System.Windows.Forms.Label
Me.Frame2 = New System.Windows.Forms.GroupBox
Me.chkPrintLegend = New System.Windows.Forms.CheckBox
Me.chkShowLegend = New System.Windows.Forms.CheckBox
Me.cmdCancel = New System.Windows.Forms.Button
Me.cmdOK = New System.Windows.Forms.Button
Me.fraGamblingTime = New System.Windows.Forms.GroupBox
Me.optGamblingEvening = New System.Windows.Forms.RadioButton
Me.optGamblingAfternoon = New System.Windows.Forms.RadioButton
Me.optGamblingMorning = New System.Windows.Forms.RadioButton
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Frame4 = New System.Windows.Forms.GroupBox
Me.cmdSettings = New System.Windows.Forms.Button
Me.optGraphics = New System.Windows.Forms.CheckBox
Me.fraDisplay = New System.Windows.Forms.GroupBox
Me.fraType.SuspendLayout()
Me.fraList.SuspendLayout()
CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Frame2.SuspendLayout()
Me.fraGamblingTime.SuspendLayout()
Me.Frame4.SuspendLayout()
Me.fraDisplay.SuspendLayout()
Me.SuspendLayout()
'
'fraType
'
Me.fraType.BackColor = System.Drawing.SystemColors.Control
Me.fraType.Controls.Add(Me.optProgressedMoon)
Me.fraType.Controls.Add(Me.optProgressionReport)
Me.fraType.Controls.Add(Me.optFullTransits)
Me.fraType.Controls.Add(Me.optLuckyDays)
Me.fraType.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.fraType.Location = New System.Drawing.Point(35, 22)
Me.fraType.Name = "fraType"
Me.fraType.Padding = New System.Windows.Forms.Padding(0)
Me.fraType.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraType.Size = New System.Drawing.Size(213, 120)
Me.fraType.TabIndex = 29
Me.fraType.TabStop = False
Me.fraType.Text = "Report Type"
'
'optProgressedMoon
'
Me.optProgressedMoon.BackColor = System.Drawing.SystemColors.Control
Me.optProgressedMoon.Cursor = System.Windows.Forms.Cursors.Default
Me.optProgressedMoon.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optProgressedMoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optProgressedMoon.Location = New System.Drawing.Point(20, 88)
Me.optProgressedMoon.Name = "optProgressedMoon"
Me.optProgressedMoon.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optProgressedMoon.Size = New System.Drawing.Size(133, 19)
Me.optProgressedMoon.TabIndex = 11
Me.optProgressedMoon.TabStop = True
Me.optProgressedMoon.Text = "Progressed Moon"
Me.optProgressedMoon.UseVisualStyleBackColor = False
'
'optProgressionReport
'
Me.optProgressionReport.BackColor = System.Drawing.SystemColors.Control
Me.optProgressionReport.Cursor = System.Windows.Forms.Cursors.Default
Me.optProgressionReport.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optProgressionReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optProgressionReport.Location = New System.Drawing.Point(20, 66)
Me.optProgressionReport.Name = "optProgressionReport"
Me.optProgressionReport.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optProgressionReport.Size = New System.Drawing.Size(133, 19)
Me.optProgressionReport.TabIndex = 9
Me.optProgressionReport.TabStop = True
Me.optProgressionReport.Text = "Progressed Planets"
Me.optProgressionReport.UseVisualStyleBackColor = False
'
'optFullTransits
'
Me.optFullTransits.BackColor = System.Drawing.SystemColors.Control
Me.optFullTransits.Cursor = System.Windows.Forms.Cursors.Default
Me.optFullTransits.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optFullTransits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optFullTransits.Location = New System.Drawing.Point(20, 44)
Me.optFullTransits.Name = "optFullTransits"
Me.optFullTransits.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optFullTransits.Size = New System.Drawing.Size(133, 19)
Me.optFullTransits.TabIndex = 8
Me.optFullTransits.TabStop = True
Me.optFullTransits.Text = "Full Transits"
Me.optFullTransits.UseVisualStyleBackColor = False
'
'optLuckyDays
'
Me.optLuckyDays.BackColor = System.Drawing.SystemColors.Control
Me.optLuckyDays.Checked = True
Me.optLuckyDays.Cursor = System.Windows.Forms.Cursors.Default
Me.optLuckyDays.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optLuckyDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optLuckyDays.Location = New System.Drawing.Point(20, 22)
Me.optLuckyDays.Name = "optLuckyDays"
Me.optLuckyDays.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optLuckyDays.Size = New System.Drawing.Size(133, 19)
Me.optLuckyDays.TabIndex = 7
Me.optLuckyDays.TabStop = True
Me.optLuckyDays.Text = "Lucky Days"
Me.optLuckyDays.UseVisualStyleBackColor = False
'
'optSimple
'
Me.optSimple.BackColor = System.Drawing.SystemColors.Control
Me.optSimple.Cursor = System.Windows.Forms.Cursors.Default
Me.optSimple.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optSimple.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optSimple.Location = New System.Drawing.Point(20, 23)
Me.optSimple.Name = "optSimple"
Me.optSimple.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optSimple.Size = New System.Drawing.Size(79, 20)
Me.optSimple.TabIndex = 33
Me.optSimple.Text = "Simplified"
Me.optSimple.UseVisualStyleBackColor = False
'
'optCustomOrb
'
Me.optCustomOrb.BackColor = System.Drawing.SystemColors.Control
Me.optCustomOrb.Cursor = System.Windows.Forms.Cursors.Default
Me.optCustomOrb.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optCustomOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optCustomOrb.Location = New System.Drawing.Point(23, 65)
Me.optCustomOrb.Name = "optCustomOrb"
Me.optCustomOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optCustomOrb.Size = New System.Drawing.Size(69, 16)
Me.optCustomOrb.TabIndex = 11
Me.optCustomOrb.TabStop = True
Me.optCustomOrb.Text = "Custom"
Me.optCustomOrb.UseVisualStyleBackColor = False
'
'chkMoon
'
Me.chkMoon.BackColor = System.Drawing.SystemColors.Control
Me.chkMoon.Cursor = System.Windows.Forms.Cursors.Default
Me.chkMoon.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkMoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.chkMoon.Location = New System.Drawing.Point(20, 75)
Me.chkMoon.Name = "chkMoon"
Me.chkMoon.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkMoon.Size = New System.Drawing.Size(146, 20)
Me.chkMoon.TabIndex = 12
Me.chkMoon.Text = "Include Natal Moon"
Me.chkMoon.UseVisualStyleBackColor = False
'
'opt1DegreeOrb
'
Me.opt1DegreeOrb.BackColor = System.Drawing.SystemColors.Control
Me.opt1DegreeOrb.Checked = True
Me.opt1DegreeOrb.Cursor = System.Windows.Forms.Cursors.Default
Me.opt1DegreeOrb.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt1DegreeOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.opt1DegreeOrb.Location = New System.Drawing.Point(23, 20)
Me.opt1DegreeOrb.Name = "opt1DegreeOrb"
Me.opt1DegreeOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt1DegreeOrb.Size = New System.Drawing.Size(135, 19)
Me.opt1DegreeOrb.TabIndex = 9
Me.opt1DegreeOrb.TabStop = True
Me.opt1DegreeOrb.Text = "1 Degree"
Me.opt1DegreeOrb.UseVisualStyleBackColor = False
'
'opt2DegreeOrb
'
Me.opt2DegreeOrb.BackColor = System.Drawing.SystemColors.Control
Me.opt2DegreeOrb.Cursor = System.Windows.Forms.Cursors.Default
Me.opt2DegreeOrb.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opt2DegreeOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.opt2DegreeOrb.Location = New System.Drawing.Point(23, 43)
Me.opt2DegreeOrb.Name = "opt2DegreeOrb"
Me.opt2DegreeOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.opt2DegreeOrb.Size = New System.Drawing.Size(137, 19)
Me.opt2DegreeOrb.TabIndex = 10
Me.opt2DegreeOrb.TabStop = True
Me.opt2DegreeOrb.Text = "2 Degrees"
Me.opt2DegreeOrb.UseVisualStyleBackColor = False
'
'fraList
'
Me.fraList.BackColor = System.Drawing.SystemColors.Control
Me.fraList.Controls.Add(Me.optPossibleDays)
Me.fraList.Controls.Add(Me.optBestDays)
Me.fraList.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.fraList.Location = New System.Drawing.Point(35, 254)
Me.fraList.Name = "fraList"
Me.fraList.Padding = New System.Windows.Forms.Padding(0)
Me.fraList.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraList.Size = New System.Drawing.Size(213, 83)
Me.fraList.TabIndex = 27
Me.fraList.TabStop = False
Me.fraList.Text = "List"
'
'optPossibleDays
'
Me.optPossibleDays.BackColor = System.Drawing.SystemColors.Control
Me.optPossibleDays.Cursor = System.Windows.Forms.Cursors.Default
Me.optPossibleDays.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optPossibleDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optPossibleDays.Location = New System.Drawing.Point(23, 40)
Me.optPossibleDays.Name = "optPossibleDays"
Me.optPossibleDays.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optPossibleDays.Size = New System.Drawing.Size(150, 26)
Me.optPossibleDays.TabIndex = 2
Me.optPossibleDays.TabStop = True
Me.optPossibleDays.Text = "Include Possible Days"
Me.optPossibleDays.UseVisualStyleBackColor = False
'
'optBestDays
'
Me.optBestDays.BackColor = System.Drawing.SystemColors.Control
Me.optBestDays.Checked = True
Me.optBestDays.Cursor = System.Windows.Forms.Cursors.Default
Me.optBestDays.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optBestDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optBestDays.Location = New System.Drawing.Point(23, 22)
Me.optBestDays.Name = "optBestDays"
Me.optBestDays.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optBestDays.Size = New System.Drawing.Size(129, 19)
Me.optBestDays.TabIndex = 1
Me.optBestDays.TabStop = True
Me.optBestDays.Text = "The Luckiest Days"
Me.optBestDays.UseVisualStyleBackColor = False
'
'imgSettings
'
Me.imgSettings.Cursor = System.Windows.Forms.Cursors.Default
Me.imgSettings.Image = CType(resources.GetObject("imgSettings.Image"), System.Drawing.Image)
Me.imgSettings.Location = New System.Drawing.Point(175, 67)
Me.imgSettings.Name = "imgSettings"
Me.imgSettings.Size = New System.Drawing.Size(14, 13)
Me.imgSettings.TabIndex = 12
Me.imgSettings.TabStop = False
'
'lblCustomOrb
'
Me.lblCustomOrb.BackColor = System.Drawing.SystemColors.Control
Me.lblCustomOrb.Cursor = System.Windows.Forms.Cursors.Default
Me.lblCustomOrb.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblCustomOrb.ForeColor = System.Drawing.Color.Red
Me.lblCustomOrb.Location = New System.Drawing.Point(98, 66)
Me.lblCustomOrb.Name = "lblCustomOrb"
Me.lblCustomOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblCustomOrb.Size = New System.Drawing.Size(71, 14)
Me.lblCustomOrb.TabIndex = 22
Me.lblCustomOrb.Text = "CustomOrb"
'
'Frame2
'
Me.Frame2.BackColor = System.Drawing.SystemColors.Control
Me.Frame2.Controls.Add(Me.chkPrintLegend)
Me.Frame2.Controls.Add(Me.chkShowLegend)
Me.Frame2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Frame2.Location = New System.Drawing.Point(286, 254)
Me.Frame2.Name = "Frame2"
Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame2.Size = New System.Drawing.Size(215, 83)
Me.Frame2.TabIndex = 32
Me.Frame2.TabStop = False
Me.Frame2.Text = "Legend"
'
'chkPrintLegend
'
Me.chkPrintLegend.BackColor = System.Drawing.SystemColors.Control
Me.chkPrintLegend.Checked = True
Me.chkPrintLegend.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkPrintLegend.Cursor = System.Windows.Forms.Cursors.Default
Me.chkPrintLegend.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkPrintLegend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.chkPrintLegend.Location = New System.Drawing.Point(20, 48)
Me.chkPrintLegend.Name = "chkPrintLegend"
Me.chkPrintLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkPrintLegend.Size = New System.Drawing.Size(122, 18)
Me.chkPrintLegend.TabIndex = 7
Me.chkPrintLegend.Text = "Print Footer"
Me.chkPrintLegend.UseVisualStyleBackColor = False
'
'chkShowLegend
'
Me.chkShowLegend.BackColor = System.Drawing.SystemColors.Control
Me.chkShowLegend.Cursor = System.Windows.Forms.Cursors.Default
Me.chkShowLegend.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkShowLegend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.chkShowLegend.Location = New System.Drawing.Point(20, 22)
Me.chkShowLegend.Name = "chkShowLegend"
Me.chkShowLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkShowLegend.Size = New System.Drawing.Size(122, 20)
Me.chkShowLegend.TabIndex = 6
Me.chkShowLegend.Text = "Show Footer"
Me.chkShowLegend.UseVisualStyleBackColor = False
'
'cmdCancel
'
Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdCancel.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdCancel.Location = New System.Drawing.Point(433, 357)
Me.cmdCancel.Name = "cmdCancel"
Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdCancel.Size = New System.Drawing.Size(57, 25)
Me.cmdCancel.TabIndex = 24
Me.cmdCancel.Text = "Cancel"
Me.cmdCancel.UseVisualStyleBackColor = False
'
'cmdOK
'
Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdOK.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdOK.Location = New System.Drawing.Point(306, 357)
Me.cmdOK.Name = "cmdOK"
Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdOK.Size = New System.Drawing.Size(57, 25)
Me.cmdOK.TabIndex = 25
Me.cmdOK.Text = "OK"
Me.cmdOK.UseVisualStyleBackColor = False
'
'fraGamblingTime
'
Me.fraGamblingTime.BackColor = System.Drawing.SystemColors.Control
Me.fraGamblingTime.Controls.Add(Me.optGamblingEvening)
Me.fraGamblingTime.Controls.Add(Me.optGamblingAfternoon)
Me.fraGamblingTime.Controls.Add(Me.optGamblingMorning)
Me.fraGamblingTime.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraGamblingTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.fraGamblingTime.Location = New System.Drawing.Point(35, 154)
Me.fraGamblingTime.Name = "fraGamblingTime"
Me.fraGamblingTime.Padding = New System.Windows.Forms.Padding(0)
Me.fraGamblingTime.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraGamblingTime.Size = New System.Drawing.Size(213, 91)
Me.fraGamblingTime.TabIndex = 31
Me.fraGamblingTime.TabStop = False
Me.fraGamblingTime.Text = "Gambling Time"
'
'optGamblingEvening
'
Me.optGamblingEvening.BackColor = System.Drawing.SystemColors.Control
Me.optGamblingEvening.Checked = True
Me.optGamblingEvening.Cursor = System.Windows.Forms.Cursors.Default
Me.optGamblingEvening.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optGamblingEvening.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optGamblingEvening.Location = New System.Drawing.Point(20, 61)
Me.optGamblingEvening.Name = "optGamblingEvening"
Me.optGamblingEvening.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optGamblingEvening.Size = New System.Drawing.Size(133, 22)
Me.optGamblingEvening.TabIndex = 5
Me.optGamblingEvening.TabStop = True
Me.optGamblingEvening.Text = "Evening"
Me.optGamblingEvening.UseVisualStyleBackColor = False
'
'optGamblingAfternoon
'
Me.optGamblingAfternoon.BackColor = System.Drawing.SystemColors.Control
Me.optGamblingAfternoon.Cursor = System.Windows.Forms.Cursors.Default
Me.optGamblingAfternoon.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optGamblingAfternoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optGamblingAfternoon.Location = New System.Drawing.Point(20, 42)
Me.optGamblingAfternoon.Name = "optGamblingAfternoon"
Me.optGamblingAfternoon.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optGamblingAfternoon.Size = New System.Drawing.Size(133, 17)
Me.optGamblingAfternoon.TabIndex = 4
Me.optGamblingAfternoon.TabStop = True
Me.optGamblingAfternoon.Text = "Afternoon"
Me.optGamblingAfternoon.UseVisualStyleBackColor = False
'
'optGamblingMorning
'
Me.optGamblingMorning.BackColor = System.Drawing.SystemColors.Control
Me.optGamblingMorning.Cursor = System.Windows.Forms.Cursors.Default
Me.optGamblingMorning.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optGamblingMorning.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optGamblingMorning.Location = New System.Drawing.Point(20, 19)
Me.optGamblingMorning.Name = "optGamblingMorning"
Me.optGamblingMorning.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optGamblingMorning.Size = New System.Drawing.Size(133, 19)
Me.optGamblingMorning.TabIndex = 3
Me.optGamblingMorning.TabStop = True
Me.optGamblingMorning.Text = "Morning"
Me.optGamblingMorning.UseVisualStyleBackColor = False
'
'Frame4
'
Me.Frame4.BackColor = System.Drawing.SystemColors.Control
Me.Frame4.Controls.Add(Me.optCustomOrb)
Me.Frame4.Controls.Add(Me.opt1DegreeOrb)
Me.Frame4.Controls.Add(Me.opt2DegreeOrb)
Me.Frame4.Controls.Add(Me.imgSettings)
Me.Frame4.Controls.Add(Me.lblCustomOrb)
Me.Frame4.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.Frame4.Location = New System.Drawing.Point(286, 152)
Me.Frame4.Name = "Frame4"
Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame4.Size = New System.Drawing.Size(215, 93)
Me.Frame4.TabIndex = 28
Me.Frame4.TabStop = False
Me.Frame4.Text = "Orb"
'
'cmdSettings
'
Me.cmdSettings.BackColor = System.Drawing.SystemColors.Control
Me.cmdSettings.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdSettings.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdSettings.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdSettings.Location = New System.Drawing.Point(370, 357)
Me.cmdSettings.Name = "cmdSettings"
Me.cmdSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdSettings.Size = New System.Drawing.Size(57, 25)
Me.cmdSettings.TabIndex = 26
Me.cmdSettings.Text = "Settings"
Me.cmdSettings.UseVisualStyleBackColor = False
'
'optGraphics
'
Me.optGraphics.BackColor = System.Drawing.SystemColors.Control
Me.optGraphics.Cursor = System.Windows.Forms.Cursors.Default
Me.optGraphics.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optGraphics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.optGraphics.Location = New System.Drawing.Point(20, 49)
Me.optGraphics.Name = "optGraphics"
Me.optGraphics.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.optGraphics.Size = New System.Drawing.Size(79, 20)
Me.optGraphics.TabIndex = 34
Me.optGraphics.Text = "Graphic"
Me.optGraphics.UseVisualStyleBackColor = False
'
'fraDisplay
'
Me.fraDisplay.BackColor = System.Drawing.SystemColors.Control
Me.fraDisplay.Controls.Add(Me.chkMoon)
Me.fraDisplay.Controls.Add(Me.optGraphics)
Me.fraDisplay.Controls.Add(Me.optSimple)
Me.fraDisplay.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
Me.fraDisplay.Location = New System.Drawing.Point(286, 22)
Me.fraDisplay.Name = "fraDisplay"
Me.fraDisplay.Padding = New System.Windows.Forms.Padding(0)
Me.fraDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraDisplay.Size = New System.Drawing.Size(215, 120)
Me.fraDisplay.TabIndex = 33
Me.fraDisplay.TabStop = False
Me.fraDisplay.Text = "Display"
'
'frmOptions
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(544, 394)
Me.Controls.Add(Me.fraDisplay)
Me.Controls.Add(Me.fraType)
Me.Controls.Add(Me.fraList)
Me.Controls.Add(Me.Frame2)
Me.Controls.Add(Me.cmdCancel)
Me.Controls.Add(Me.cmdOK)
Me.Controls.Add(Me.fraGamblingTime)
Me.Controls.Add(Me.Frame4)
Me.Controls.Add(Me.cmdSettings)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Name = "frmOptions"
Me.Text = "Options"
Me.fraType.ResumeLayout(False)
Me.fraList.ResumeLayout(False)
CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).EndInit()
Me.Frame2.ResumeLayout(False)
Me.fraGamblingTime.ResumeLayout(False)
Me.Frame4.ResumeLayout(False)
Me.fraDisplay.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
	Public WithEvents fraType As System.Windows.Forms.GroupBox
	Public WithEvents optProgressionReport As System.Windows.Forms.RadioButton
	Public WithEvents optFullTransits As System.Windows.Forms.RadioButton
	Public WithEvents optLuckyDays As System.Windows.Forms.RadioButton
	Public WithEvents optCustomOrb As System.Windows.Forms.RadioButton
	Public WithEvents chkMoon As System.Windows.Forms.CheckBox
	Public WithEvents opt1DegreeOrb As System.Windows.Forms.RadioButton
	Public WithEvents opt2DegreeOrb As System.Windows.Forms.RadioButton
	Public WithEvents fraList As System.Windows.Forms.GroupBox
	Public WithEvents optPossibleDays As System.Windows.Forms.RadioButton
	Public WithEvents optBestDays As System.Windows.Forms.RadioButton
	Public WithEvents imgSettings As System.Windows.Forms.PictureBox
	Public WithEvents lblCustomOrb As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents chkPrintLegend As System.Windows.Forms.CheckBox
	Public WithEvents chkShowLegend As System.Windows.Forms.CheckBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents fraGamblingTime As System.Windows.Forms.GroupBox
	Public WithEvents optGamblingEvening As System.Windows.Forms.RadioButton
	Public WithEvents optGamblingAfternoon As System.Windows.Forms.RadioButton
	Public WithEvents optGamblingMorning As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents cmdSettings As System.Windows.Forms.Button
	Public WithEvents optProgressedMoon As System.Windows.Forms.RadioButton
	Public WithEvents optSimple As System.Windows.Forms.CheckBox
	Public WithEvents optGraphics As System.Windows.Forms.CheckBox
	Public WithEvents fraDisplay As System.Windows.Forms.GroupBox
#End Region
End Class
