Partial Class frmLuckyDays
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLuckyDays))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.PageSetupDialog2 = New System.Windows.Forms.PageSetupDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSaveCustom = New System.Windows.Forms.Button()
        Me.cmdProgressions = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdGraph = New System.Windows.Forms.Button()
        Me.cmdLuckyDays = New System.Windows.Forms.Button()
        Me.lblFlashCount = New System.Windows.Forms.Label()
        Me.lblRegisterClose = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblFullOrLucky = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSettings = New System.Windows.Forms.Button()
        Me.cmdTransits = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.lblCloseGroupBox = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fraDisplay = New System.Windows.Forms.GroupBox()
        Me.chkMoon = New System.Windows.Forms.CheckBox()
        Me.optGraphics = New System.Windows.Forms.CheckBox()
        Me.chkSimplified = New System.Windows.Forms.CheckBox()
        Me.fraType = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.optDaily = New System.Windows.Forms.RadioButton()
        Me.optProgressedMoon = New System.Windows.Forms.RadioButton()
        Me.optProgressionReport = New System.Windows.Forms.RadioButton()
        Me.optFullTransits = New System.Windows.Forms.RadioButton()
        Me.optLuckyDays = New System.Windows.Forms.RadioButton()
        Me.fraList = New System.Windows.Forms.GroupBox()
        Me.optPossibleDays = New System.Windows.Forms.RadioButton()
        Me.optBestDays = New System.Windows.Forms.RadioButton()
        Me.fraGamblingTime = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.optGamblingEvening = New System.Windows.Forms.RadioButton()
        Me.optGamblingAfternoon = New System.Windows.Forms.RadioButton()
        Me.optGamblingMorning = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.optCustomOrb = New System.Windows.Forms.RadioButton()
        Me.opt1DegreeOrb = New System.Windows.Forms.RadioButton()
        Me.opt2DegreeOrb = New System.Windows.Forms.RadioButton()
        Me.imgSettings = New System.Windows.Forms.PictureBox()
        Me.lblCustomOrb = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkPrintLegend = New System.Windows.Forms.CheckBox()
        Me.chkShowLegend = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.cboDay = New System.Windows.Forms.ComboBox()
        Me.lblFindFrom = New System.Windows.Forms.Label()
        Me.cboYear = New System.Windows.Forms.ComboBox()
        Me.cboMonth = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnOK2 = New System.Windows.Forms.Button()
        Me.lblBirthTime = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.cboBirthYear = New System.Windows.Forms.ComboBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.cboBirthMonth = New System.Windows.Forms.ComboBox()
        Me.cboBirthDay = New System.Windows.Forms.ComboBox()
        Me.cboBirthLongitudeDegrees = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cboBirthLongitudeMinutes = New System.Windows.Forms.ComboBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.cboBirthEastWest = New System.Windows.Forms.ComboBox()
        Me.cboCurrentLongitudeDegrees = New System.Windows.Forms.ComboBox()
        Me.cboCurrentLongitudeMinutes = New System.Windows.Forms.ComboBox()
        Me.cboCurrentEastWest = New System.Windows.Forms.ComboBox()
        Me.cboDaylightSavings = New System.Windows.Forms.ComboBox()
        Me.cboAccuracy = New System.Windows.Forms.ComboBox()
        Me.cboBirthAMPM = New System.Windows.Forms.ComboBox()
        Me.cboBirthMinutes = New System.Windows.Forms.ComboBox()
        Me.cboBirthHours = New System.Windows.Forms.ComboBox()
        Me.Image4 = New System.Windows.Forms.PictureBox()
        Me.Image3 = New System.Windows.Forms.PictureBox()
        Me.lblBirthDate = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblCurrentLongitude = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblBirthTimeAccuracy = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.lblYour = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDisplay.SuspendLayout()
        Me.fraType.SuspendLayout()
        Me.fraList.SuspendLayout()
        Me.fraGamblingTime.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Silver
        Me.Label24.Location = New System.Drawing.Point(432, 623)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "starchart.example"
        Me.ToolTip1.SetToolTip(Me.Label24, "http://www.starchart.example")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(856, 563)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "v2.3"
        Me.Label3.UseMnemonic = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Frame2)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(54, 135)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel1.Size = New System.Drawing.Size(834, 425)
        Me.Panel1.TabIndex = 72
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.btnSaveCustom)
        Me.Panel3.Controls.Add(Me.cmdProgressions)
        Me.Panel3.Controls.Add(Me.btnRegister)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.btnHelp)
        Me.Panel3.Controls.Add(Me.btnReset)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.cmdGraph)
        Me.Panel3.Controls.Add(Me.cmdLuckyDays)
        Me.Panel3.Controls.Add(Me.lblFlashCount)
        Me.Panel3.Controls.Add(Me.lblRegisterClose)
        Me.Panel3.Controls.Add(Me.Label63)
        Me.Panel3.Controls.Add(Me.lblFullOrLucky)
        Me.Panel3.Controls.Add(Me.Label58)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.cmdClose)
        Me.Panel3.Controls.Add(Me.cmdSettings)
        Me.Panel3.Controls.Add(Me.cmdTransits)
        Me.Panel3.Controls.Add(Me.cmdPrev)
        Me.Panel3.Controls.Add(Me.cmdNext)
        Me.Panel3.Location = New System.Drawing.Point(10, 353)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(810, 57)
        Me.Panel3.TabIndex = 70
        '
        'btnSaveCustom
        '
        Me.btnSaveCustom.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSaveCustom.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnSaveCustom.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSaveCustom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSaveCustom.Image = CType(resources.GetObject("btnSaveCustom.Image"), System.Drawing.Image)
        Me.btnSaveCustom.Location = New System.Drawing.Point(588, 3)
        Me.btnSaveCustom.Name = "btnSaveCustom"
        Me.btnSaveCustom.Size = New System.Drawing.Size(64, 41)
        Me.btnSaveCustom.TabIndex = 117
        Me.btnSaveCustom.UseVisualStyleBackColor = False
        '
        'cmdProgressions
        '
        Me.cmdProgressions.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdProgressions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdProgressions.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdProgressions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdProgressions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdProgressions.Image = CType(resources.GetObject("cmdProgressions.Image"), System.Drawing.Image)
        Me.cmdProgressions.Location = New System.Drawing.Point(304, 3)
        Me.cmdProgressions.Name = "cmdProgressions"
        Me.cmdProgressions.Size = New System.Drawing.Size(64, 41)
        Me.cmdProgressions.TabIndex = 116
        Me.cmdProgressions.UseVisualStyleBackColor = False
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRegister.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRegister.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnRegister.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.btnRegister.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRegister.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnRegister.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRegister.Image = CType(resources.GetObject("btnRegister.Image"), System.Drawing.Image)
        Me.btnRegister.Location = New System.Drawing.Point(729, 3)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(64, 41)
        Me.btnRegister.TabIndex = 118
        Me.btnRegister.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(300, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 13)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Progressions"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(233, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 114
        Me.Label23.Text = "   Transits"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(673, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 13)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = " Help"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnHelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.btnHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(659, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(64, 41)
        Me.btnHelp.TabIndex = 112
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReset.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(517, 3)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(64, 41)
        Me.btnReset.TabIndex = 111
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(581, 44)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 109
        Me.Label21.Text = "        Save"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(521, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 108
        Me.Label22.Text = "    Reset"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(388, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Graph"
        '
        'cmdGraph
        '
        Me.cmdGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdGraph.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdGraph.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdGraph.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdGraph.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdGraph.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdGraph.Image = CType(resources.GetObject("cmdGraph.Image"), System.Drawing.Image)
        Me.cmdGraph.Location = New System.Drawing.Point(375, 3)
        Me.cmdGraph.Name = "cmdGraph"
        Me.cmdGraph.Size = New System.Drawing.Size(64, 41)
        Me.cmdGraph.TabIndex = 103
        Me.cmdGraph.UseVisualStyleBackColor = False
        '
        'cmdLuckyDays
        '
        Me.cmdLuckyDays.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdLuckyDays.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdLuckyDays.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdLuckyDays.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdLuckyDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdLuckyDays.Image = CType(resources.GetObject("cmdLuckyDays.Image"), System.Drawing.Image)
        Me.cmdLuckyDays.Location = New System.Drawing.Point(162, 3)
        Me.cmdLuckyDays.Name = "cmdLuckyDays"
        Me.cmdLuckyDays.Size = New System.Drawing.Size(64, 41)
        Me.cmdLuckyDays.TabIndex = 96
        Me.cmdLuckyDays.UseVisualStyleBackColor = False
        '
        'lblFlashCount
        '
        Me.lblFlashCount.AutoSize = True
        Me.lblFlashCount.BackColor = System.Drawing.Color.Transparent
        Me.lblFlashCount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlashCount.ForeColor = System.Drawing.Color.White
        Me.lblFlashCount.Location = New System.Drawing.Point(14, 57)
        Me.lblFlashCount.Name = "lblFlashCount"
        Me.lblFlashCount.Size = New System.Drawing.Size(0, 14)
        Me.lblFlashCount.TabIndex = 102
        '
        'lblRegisterClose
        '
        Me.lblRegisterClose.AutoSize = True
        Me.lblRegisterClose.BackColor = System.Drawing.Color.Transparent
        Me.lblRegisterClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegisterClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRegisterClose.Location = New System.Drawing.Point(737, 44)
        Me.lblRegisterClose.Name = "lblRegisterClose"
        Me.lblRegisterClose.Size = New System.Drawing.Size(46, 13)
        Me.lblRegisterClose.TabIndex = 94
        Me.lblRegisterClose.Text = " Unlock"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(439, 44)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(64, 13)
        Me.Label63.TabIndex = 92
        Me.Label63.Text = "     Settings"
        '
        'lblFullOrLucky
        '
        Me.lblFullOrLucky.AutoSize = True
        Me.lblFullOrLucky.BackColor = System.Drawing.Color.Transparent
        Me.lblFullOrLucky.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullOrLucky.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFullOrLucky.Location = New System.Drawing.Point(164, 44)
        Me.lblFullOrLucky.Name = "lblFullOrLucky"
        Me.lblFullOrLucky.Size = New System.Drawing.Size(62, 13)
        Me.lblFullOrLucky.TabIndex = 90
        Me.lblFullOrLucky.Text = "Lucky Days"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(93, 44)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 13)
        Me.Label58.TabIndex = 87
        Me.Label58.Text = "  Previous"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(21, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 13)
        Me.Label57.TabIndex = 86
        Me.Label57.Text = "      Next"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdClose.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(730, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 41)
        Me.cmdClose.TabIndex = 84
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdSettings
        '
        Me.cmdSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdSettings.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdSettings.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdSettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdSettings.Image = CType(resources.GetObject("cmdSettings.Image"), System.Drawing.Image)
        Me.cmdSettings.Location = New System.Drawing.Point(446, 3)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(64, 41)
        Me.cmdSettings.TabIndex = 82
        Me.cmdSettings.UseVisualStyleBackColor = False
        '
        'cmdTransits
        '
        Me.cmdTransits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdTransits.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdTransits.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdTransits.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdTransits.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdTransits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdTransits.Image = CType(resources.GetObject("cmdTransits.Image"), System.Drawing.Image)
        Me.cmdTransits.Location = New System.Drawing.Point(233, 3)
        Me.cmdTransits.Name = "cmdTransits"
        Me.cmdTransits.Size = New System.Drawing.Size(64, 41)
        Me.cmdTransits.TabIndex = 80
        Me.cmdTransits.UseVisualStyleBackColor = False
        '
        'cmdPrev
        '
        Me.cmdPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdPrev.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdPrev.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdPrev.Image = CType(resources.GetObject("cmdPrev.Image"), System.Drawing.Image)
        Me.cmdPrev.Location = New System.Drawing.Point(91, 3)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(64, 41)
        Me.cmdPrev.TabIndex = 77
        Me.cmdPrev.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdNext.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.cmdNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.Location = New System.Drawing.Point(20, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(64, 41)
        Me.cmdNext.TabIndex = 76
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Blue
        Me.Frame2.Controls.Add(Me.GroupBox3)
        Me.Frame2.Controls.Add(Me.fraDisplay)
        Me.Frame2.Controls.Add(Me.fraType)
        Me.Frame2.Controls.Add(Me.fraList)
        Me.Frame2.Controls.Add(Me.fraGamblingTime)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.GroupBox4)
        Me.Frame2.Controls.Add(Me.GroupBox1)
        Me.Frame2.Controls.Add(Me.GroupBox2)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(5, 17)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(817, 322)
        Me.Frame2.TabIndex = 68
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Blue
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.PictureBox9)
        Me.GroupBox3.Controls.Add(Me.lblCloseGroupBox)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(18, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 300)
        Me.GroupBox3.TabIndex = 101
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(20, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(149, 13)
        Me.Label8.TabIndex = 103
        Me.Label8.Text = "themselves on a given date."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(18, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 13)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "This report displays the aspects"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.world_small
        Me.PictureBox9.Location = New System.Drawing.Point(17, 182)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(169, 96)
        Me.PictureBox9.TabIndex = 101
        Me.PictureBox9.TabStop = False
        '
        'lblCloseGroupBox
        '
        Me.lblCloseGroupBox.AutoSize = True
        Me.lblCloseGroupBox.ForeColor = System.Drawing.Color.Gray
        Me.lblCloseGroupBox.Location = New System.Drawing.Point(218, 7)
        Me.lblCloseGroupBox.Name = "lblCloseGroupBox"
        Me.lblCloseGroupBox.Size = New System.Drawing.Size(12, 15)
        Me.lblCloseGroupBox.TabIndex = 100
        Me.lblCloseGroupBox.Text = "x"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(21, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 13)
        Me.Label11.TabIndex = 99
        Me.Label11.Text = "affect us all on a daily basis."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(20, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 13)
        Me.Label10.TabIndex = 98
        Me.Label10.Text = "These aspects can influence"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(21, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "the general conditions that"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(164, 13)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "that form between the planets"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(12, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 94
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(64, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "DAILY CHART"
        '
        'fraDisplay
        '
        Me.fraDisplay.BackColor = System.Drawing.Color.Blue
        Me.fraDisplay.Controls.Add(Me.chkMoon)
        Me.fraDisplay.Controls.Add(Me.optGraphics)
        Me.fraDisplay.Controls.Add(Me.chkSimplified)
        Me.fraDisplay.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fraDisplay.Location = New System.Drawing.Point(634, 8)
        Me.fraDisplay.Name = "fraDisplay"
        Me.fraDisplay.Padding = New System.Windows.Forms.Padding(0)
        Me.fraDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDisplay.Size = New System.Drawing.Size(174, 107)
        Me.fraDisplay.TabIndex = 106
        Me.fraDisplay.TabStop = False
        Me.fraDisplay.Text = "Display"
        '
        'chkMoon
        '
        Me.chkMoon.BackColor = System.Drawing.Color.Transparent
        Me.chkMoon.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMoon.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkMoon.Location = New System.Drawing.Point(13, 75)
        Me.chkMoon.Name = "chkMoon"
        Me.chkMoon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMoon.Size = New System.Drawing.Size(146, 20)
        Me.chkMoon.TabIndex = 12
        Me.chkMoon.Text = "Include Natal Moon"
        Me.chkMoon.UseVisualStyleBackColor = False
        '
        'optGraphics
        '
        Me.optGraphics.BackColor = System.Drawing.Color.Transparent
        Me.optGraphics.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGraphics.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGraphics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optGraphics.Location = New System.Drawing.Point(13, 49)
        Me.optGraphics.Name = "optGraphics"
        Me.optGraphics.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGraphics.Size = New System.Drawing.Size(79, 20)
        Me.optGraphics.TabIndex = 34
        Me.optGraphics.Text = "Graphic"
        Me.optGraphics.UseVisualStyleBackColor = False
        '
        'chkSimplified
        '
        Me.chkSimplified.BackColor = System.Drawing.Color.Transparent
        Me.chkSimplified.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSimplified.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSimplified.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkSimplified.Location = New System.Drawing.Point(13, 23)
        Me.chkSimplified.Name = "chkSimplified"
        Me.chkSimplified.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSimplified.Size = New System.Drawing.Size(79, 20)
        Me.chkSimplified.TabIndex = 33
        Me.chkSimplified.Text = "Calendar"
        Me.chkSimplified.UseVisualStyleBackColor = False
        '
        'fraType
        '
        Me.fraType.BackColor = System.Drawing.Color.Blue
        Me.fraType.Controls.Add(Me.Label12)
        Me.fraType.Controls.Add(Me.Label14)
        Me.fraType.Controls.Add(Me.Label16)
        Me.fraType.Controls.Add(Me.optDaily)
        Me.fraType.Controls.Add(Me.optProgressedMoon)
        Me.fraType.Controls.Add(Me.optProgressionReport)
        Me.fraType.Controls.Add(Me.optFullTransits)
        Me.fraType.Controls.Add(Me.optLuckyDays)
        Me.fraType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraType.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fraType.Location = New System.Drawing.Point(453, 9)
        Me.fraType.Name = "fraType"
        Me.fraType.Padding = New System.Windows.Forms.Padding(0)
        Me.fraType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraType.Size = New System.Drawing.Size(170, 142)
        Me.fraType.TabIndex = 102
        Me.fraType.TabStop = False
        Me.fraType.Text = "Report Type"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(143, 114)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 15)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "help"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(143, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 15)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "help"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(143, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 15)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "help"
        '
        'optDaily
        '
        Me.optDaily.BackColor = System.Drawing.Color.Transparent
        Me.optDaily.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDaily.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDaily.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optDaily.Location = New System.Drawing.Point(12, 110)
        Me.optDaily.Name = "optDaily"
        Me.optDaily.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDaily.Size = New System.Drawing.Size(133, 19)
        Me.optDaily.TabIndex = 12
        Me.optDaily.TabStop = True
        Me.optDaily.Text = "Daily Chart"
        Me.optDaily.UseVisualStyleBackColor = False
        '
        'optProgressedMoon
        '
        Me.optProgressedMoon.BackColor = System.Drawing.Color.Transparent
        Me.optProgressedMoon.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProgressedMoon.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProgressedMoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optProgressedMoon.Location = New System.Drawing.Point(12, 88)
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
        Me.optProgressionReport.BackColor = System.Drawing.Color.Transparent
        Me.optProgressionReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.optProgressionReport.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProgressionReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optProgressionReport.Location = New System.Drawing.Point(12, 66)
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
        Me.optFullTransits.BackColor = System.Drawing.Color.Transparent
        Me.optFullTransits.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFullTransits.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFullTransits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optFullTransits.Location = New System.Drawing.Point(12, 44)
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
        Me.optLuckyDays.BackColor = System.Drawing.Color.Transparent
        Me.optLuckyDays.Checked = True
        Me.optLuckyDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLuckyDays.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLuckyDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optLuckyDays.Location = New System.Drawing.Point(12, 22)
        Me.optLuckyDays.Name = "optLuckyDays"
        Me.optLuckyDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLuckyDays.Size = New System.Drawing.Size(133, 19)
        Me.optLuckyDays.TabIndex = 7
        Me.optLuckyDays.TabStop = True
        Me.optLuckyDays.Text = "Lucky Days"
        Me.optLuckyDays.UseVisualStyleBackColor = False
        '
        'fraList
        '
        Me.fraList.BackColor = System.Drawing.Color.Blue
        Me.fraList.Controls.Add(Me.optPossibleDays)
        Me.fraList.Controls.Add(Me.optBestDays)
        Me.fraList.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fraList.Location = New System.Drawing.Point(453, 157)
        Me.fraList.Name = "fraList"
        Me.fraList.Padding = New System.Windows.Forms.Padding(0)
        Me.fraList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraList.Size = New System.Drawing.Size(170, 74)
        Me.fraList.TabIndex = 101
        Me.fraList.TabStop = False
        Me.fraList.Text = "List"
        '
        'optPossibleDays
        '
        Me.optPossibleDays.BackColor = System.Drawing.Color.Transparent
        Me.optPossibleDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPossibleDays.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPossibleDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optPossibleDays.Location = New System.Drawing.Point(12, 40)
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
        Me.optBestDays.BackColor = System.Drawing.Color.Transparent
        Me.optBestDays.Checked = True
        Me.optBestDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBestDays.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBestDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optBestDays.Location = New System.Drawing.Point(12, 23)
        Me.optBestDays.Name = "optBestDays"
        Me.optBestDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBestDays.Size = New System.Drawing.Size(129, 19)
        Me.optBestDays.TabIndex = 1
        Me.optBestDays.TabStop = True
        Me.optBestDays.Text = "The Luckiest Days"
        Me.optBestDays.UseVisualStyleBackColor = False
        '
        'fraGamblingTime
        '
        Me.fraGamblingTime.BackColor = System.Drawing.Color.Blue
        Me.fraGamblingTime.Controls.Add(Me.Label17)
        Me.fraGamblingTime.Controls.Add(Me.optGamblingEvening)
        Me.fraGamblingTime.Controls.Add(Me.optGamblingAfternoon)
        Me.fraGamblingTime.Controls.Add(Me.optGamblingMorning)
        Me.fraGamblingTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraGamblingTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fraGamblingTime.Location = New System.Drawing.Point(634, 121)
        Me.fraGamblingTime.Name = "fraGamblingTime"
        Me.fraGamblingTime.Padding = New System.Windows.Forms.Padding(0)
        Me.fraGamblingTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraGamblingTime.Size = New System.Drawing.Size(174, 91)
        Me.fraGamblingTime.TabIndex = 105
        Me.fraGamblingTime.TabStop = False
        Me.fraGamblingTime.Text = "Calculate for Time"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(148, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 15)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "help"
        '
        'optGamblingEvening
        '
        Me.optGamblingEvening.BackColor = System.Drawing.Color.Transparent
        Me.optGamblingEvening.Checked = True
        Me.optGamblingEvening.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGamblingEvening.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGamblingEvening.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optGamblingEvening.Location = New System.Drawing.Point(13, 60)
        Me.optGamblingEvening.Name = "optGamblingEvening"
        Me.optGamblingEvening.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGamblingEvening.Size = New System.Drawing.Size(153, 22)
        Me.optGamblingEvening.TabIndex = 5
        Me.optGamblingEvening.TabStop = True
        Me.optGamblingEvening.Text = "Evening      (+- 10 pm)"
        Me.optGamblingEvening.UseVisualStyleBackColor = False
        '
        'optGamblingAfternoon
        '
        Me.optGamblingAfternoon.BackColor = System.Drawing.Color.Transparent
        Me.optGamblingAfternoon.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGamblingAfternoon.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGamblingAfternoon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optGamblingAfternoon.Location = New System.Drawing.Point(13, 41)
        Me.optGamblingAfternoon.Name = "optGamblingAfternoon"
        Me.optGamblingAfternoon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGamblingAfternoon.Size = New System.Drawing.Size(153, 17)
        Me.optGamblingAfternoon.TabIndex = 4
        Me.optGamblingAfternoon.TabStop = True
        Me.optGamblingAfternoon.Text = "Afternoon  (+- 4pm)"
        Me.optGamblingAfternoon.UseVisualStyleBackColor = False
        '
        'optGamblingMorning
        '
        Me.optGamblingMorning.BackColor = System.Drawing.Color.Transparent
        Me.optGamblingMorning.Cursor = System.Windows.Forms.Cursors.Default
        Me.optGamblingMorning.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optGamblingMorning.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optGamblingMorning.Location = New System.Drawing.Point(13, 20)
        Me.optGamblingMorning.Name = "optGamblingMorning"
        Me.optGamblingMorning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optGamblingMorning.Size = New System.Drawing.Size(163, 19)
        Me.optGamblingMorning.TabIndex = 3
        Me.optGamblingMorning.TabStop = True
        Me.optGamblingMorning.Text = "Morning    (+- 11am)"
        Me.optGamblingMorning.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Blue
        Me.Frame4.Controls.Add(Me.Label18)
        Me.Frame4.Controls.Add(Me.optCustomOrb)
        Me.Frame4.Controls.Add(Me.opt1DegreeOrb)
        Me.Frame4.Controls.Add(Me.opt2DegreeOrb)
        Me.Frame4.Controls.Add(Me.imgSettings)
        Me.Frame4.Controls.Add(Me.lblCustomOrb)
        Me.Frame4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame4.Location = New System.Drawing.Point(634, 217)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(174, 94)
        Me.Frame4.TabIndex = 104
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Orb"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(148, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 15)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "help"
        '
        'optCustomOrb
        '
        Me.optCustomOrb.BackColor = System.Drawing.Color.Transparent
        Me.optCustomOrb.Cursor = System.Windows.Forms.Cursors.Default
        Me.optCustomOrb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCustomOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.optCustomOrb.Location = New System.Drawing.Point(13, 64)
        Me.optCustomOrb.Name = "optCustomOrb"
        Me.optCustomOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCustomOrb.Size = New System.Drawing.Size(69, 16)
        Me.optCustomOrb.TabIndex = 11
        Me.optCustomOrb.TabStop = True
        Me.optCustomOrb.Text = "Custom"
        Me.optCustomOrb.UseVisualStyleBackColor = False
        '
        'opt1DegreeOrb
        '
        Me.opt1DegreeOrb.BackColor = System.Drawing.Color.Transparent
        Me.opt1DegreeOrb.Checked = True
        Me.opt1DegreeOrb.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1DegreeOrb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt1DegreeOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.opt1DegreeOrb.Location = New System.Drawing.Point(13, 22)
        Me.opt1DegreeOrb.Name = "opt1DegreeOrb"
        Me.opt1DegreeOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1DegreeOrb.Size = New System.Drawing.Size(168, 19)
        Me.opt1DegreeOrb.TabIndex = 9
        Me.opt1DegreeOrb.TabStop = True
        Me.opt1DegreeOrb.Text = "1 Degree  (using bias) "
        Me.opt1DegreeOrb.UseVisualStyleBackColor = False
        '
        'opt2DegreeOrb
        '
        Me.opt2DegreeOrb.BackColor = System.Drawing.Color.Transparent
        Me.opt2DegreeOrb.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2DegreeOrb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt2DegreeOrb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.opt2DegreeOrb.Location = New System.Drawing.Point(13, 43)
        Me.opt2DegreeOrb.Name = "opt2DegreeOrb"
        Me.opt2DegreeOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2DegreeOrb.Size = New System.Drawing.Size(153, 19)
        Me.opt2DegreeOrb.TabIndex = 10
        Me.opt2DegreeOrb.TabStop = True
        Me.opt2DegreeOrb.Text = "2 Degrees (using bias)"
        Me.opt2DegreeOrb.UseVisualStyleBackColor = False
        '
        'imgSettings
        '
        Me.imgSettings.BackgroundImage = CType(resources.GetObject("imgSettings.BackgroundImage"), System.Drawing.Image)
        Me.imgSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgSettings.Location = New System.Drawing.Point(148, 69)
        Me.imgSettings.Name = "imgSettings"
        Me.imgSettings.Size = New System.Drawing.Size(20, 13)
        Me.imgSettings.TabIndex = 12
        Me.imgSettings.TabStop = False
        '
        'lblCustomOrb
        '
        Me.lblCustomOrb.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomOrb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustomOrb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomOrb.ForeColor = System.Drawing.Color.Red
        Me.lblCustomOrb.Location = New System.Drawing.Point(78, 67)
        Me.lblCustomOrb.Name = "lblCustomOrb"
        Me.lblCustomOrb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustomOrb.Size = New System.Drawing.Size(68, 14)
        Me.lblCustomOrb.TabIndex = 22
        Me.lblCustomOrb.Text = "Custom"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Blue
        Me.GroupBox4.Controls.Add(Me.chkPrintLegend)
        Me.GroupBox4.Controls.Add(Me.chkShowLegend)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(453, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox4.Size = New System.Drawing.Size(170, 75)
        Me.GroupBox4.TabIndex = 103
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Legend"
        '
        'chkPrintLegend
        '
        Me.chkPrintLegend.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintLegend.Checked = True
        Me.chkPrintLegend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPrintLegend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintLegend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPrintLegend.Location = New System.Drawing.Point(12, 45)
        Me.chkPrintLegend.Name = "chkPrintLegend"
        Me.chkPrintLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPrintLegend.Size = New System.Drawing.Size(122, 18)
        Me.chkPrintLegend.TabIndex = 7
        Me.chkPrintLegend.Text = "Print Footer"
        Me.chkPrintLegend.UseVisualStyleBackColor = False
        '
        'chkShowLegend
        '
        Me.chkShowLegend.BackColor = System.Drawing.Color.Transparent
        Me.chkShowLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShowLegend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowLegend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkShowLegend.Location = New System.Drawing.Point(12, 23)
        Me.chkShowLegend.Name = "chkShowLegend"
        Me.chkShowLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShowLegend.Size = New System.Drawing.Size(122, 20)
        Me.chkShowLegend.TabIndex = 6
        Me.chkShowLegend.Text = "Show Footer"
        Me.chkShowLegend.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblAdd)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboName)
        Me.GroupBox1.Controls.Add(Me.btnOK)
        Me.GroupBox1.Controls.Add(Me.cboDay)
        Me.GroupBox1.Controls.Add(Me.lblFindFrom)
        Me.GroupBox1.Controls.Add(Me.cboYear)
        Me.GroupBox1.Controls.Add(Me.cboMonth)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 300)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        Me.GroupBox1.Text = "Select"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblAdd.Location = New System.Drawing.Point(187, 48)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(12, 15)
        Me.lblAdd.TabIndex = 75
        Me.lblAdd.Text = "+"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.world_small
        Me.PictureBox2.Location = New System.Drawing.Point(18, 86)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(169, 96)
        Me.PictureBox2.TabIndex = 100
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(167, 12)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Name"
        '
        'cboName
        '
        Me.cboName.BackColor = System.Drawing.SystemColors.Control
        Me.cboName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboName.Location = New System.Drawing.Point(18, 44)
        Me.cboName.Name = "cboName"
        Me.cboName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboName.Size = New System.Drawing.Size(169, 25)
        Me.cboName.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Location = New System.Drawing.Point(18, 252)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(169, 28)
        Me.btnOK.TabIndex = 99
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cboDay
        '
        Me.cboDay.BackColor = System.Drawing.Color.White
        Me.cboDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDay.DropDownHeight = 180
        Me.cboDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDay.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboDay.IntegralHeight = False
        Me.cboDay.Location = New System.Drawing.Point(18, 213)
        Me.cboDay.Name = "cboDay"
        Me.cboDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDay.Size = New System.Drawing.Size(56, 25)
        Me.cboDay.TabIndex = 19
        '
        'lblFindFrom
        '
        Me.lblFindFrom.BackColor = System.Drawing.Color.Transparent
        Me.lblFindFrom.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFindFrom.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFindFrom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFindFrom.Location = New System.Drawing.Point(19, 197)
        Me.lblFindFrom.Name = "lblFindFrom"
        Me.lblFindFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFindFrom.Size = New System.Drawing.Size(168, 14)
        Me.lblFindFrom.TabIndex = 35
        Me.lblFindFrom.Text = "Show Lucky Days Starting from"
        '
        'cboYear
        '
        Me.cboYear.BackColor = System.Drawing.Color.White
        Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYear.DropDownHeight = 180
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboYear.IntegralHeight = False
        Me.cboYear.Location = New System.Drawing.Point(132, 213)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboYear.Size = New System.Drawing.Size(55, 25)
        Me.cboYear.TabIndex = 21
        '
        'cboMonth
        '
        Me.cboMonth.BackColor = System.Drawing.Color.White
        Me.cboMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMonth.DropDownHeight = 220
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboMonth.IntegralHeight = False
        Me.cboMonth.Location = New System.Drawing.Point(75, 213)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonth.Size = New System.Drawing.Size(56, 25)
        Me.cboMonth.TabIndex = 20
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Blue
        Me.GroupBox2.Controls.Add(Me.btnOK2)
        Me.GroupBox2.Controls.Add(Me.lblBirthTime)
        Me.GroupBox2.Controls.Add(Me.PictureBox7)
        Me.GroupBox2.Controls.Add(Me.cboBirthYear)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.cboBirthMonth)
        Me.GroupBox2.Controls.Add(Me.cboBirthDay)
        Me.GroupBox2.Controls.Add(Me.cboBirthLongitudeDegrees)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.cboBirthLongitudeMinutes)
        Me.GroupBox2.Controls.Add(Me.btnNew)
        Me.GroupBox2.Controls.Add(Me.cboBirthEastWest)
        Me.GroupBox2.Controls.Add(Me.cboCurrentLongitudeDegrees)
        Me.GroupBox2.Controls.Add(Me.cboCurrentLongitudeMinutes)
        Me.GroupBox2.Controls.Add(Me.cboCurrentEastWest)
        Me.GroupBox2.Controls.Add(Me.cboDaylightSavings)
        Me.GroupBox2.Controls.Add(Me.cboAccuracy)
        Me.GroupBox2.Controls.Add(Me.cboBirthAMPM)
        Me.GroupBox2.Controls.Add(Me.cboBirthMinutes)
        Me.GroupBox2.Controls.Add(Me.cboBirthHours)
        Me.GroupBox2.Controls.Add(Me.Image4)
        Me.GroupBox2.Controls.Add(Me.Image3)
        Me.GroupBox2.Controls.Add(Me.lblBirthDate)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.lblCurrentLongitude)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lblBirthTimeAccuracy)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(234, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(207, 300)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details"
        '
        'btnOK2
        '
        Me.btnOK2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK2.Location = New System.Drawing.Point(17, 251)
        Me.btnOK2.Name = "btnOK2"
        Me.btnOK2.Size = New System.Drawing.Size(156, 28)
        Me.btnOK2.TabIndex = 102
        Me.btnOK2.Text = "OK"
        Me.btnOK2.UseVisualStyleBackColor = True
        Me.btnOK2.Visible = False
        '
        'lblBirthTime
        '
        Me.lblBirthTime.BackColor = System.Drawing.Color.Transparent
        Me.lblBirthTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBirthTime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBirthTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBirthTime.Location = New System.Drawing.Point(18, 71)
        Me.lblBirthTime.Name = "lblBirthTime"
        Me.lblBirthTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBirthTime.Size = New System.Drawing.Size(156, 12)
        Me.lblBirthTime.TabIndex = 101
        Me.lblBirthTime.Text = "Birth Time"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox7.Location = New System.Drawing.Point(176, 141)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(18, 11)
        Me.PictureBox7.TabIndex = 99
        Me.PictureBox7.TabStop = False
        '
        'cboBirthYear
        '
        Me.cboBirthYear.BackColor = System.Drawing.Color.White
        Me.cboBirthYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthYear.DropDownHeight = 200
        Me.cboBirthYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthYear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthYear.IntegralHeight = False
        Me.cboBirthYear.Location = New System.Drawing.Point(123, 44)
        Me.cboBirthYear.Name = "cboBirthYear"
        Me.cboBirthYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthYear.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthYear.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDelete.Location = New System.Drawing.Point(123, 252)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(50, 26)
        Me.btnDelete.TabIndex = 98
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'cboBirthMonth
        '
        Me.cboBirthMonth.BackColor = System.Drawing.Color.White
        Me.cboBirthMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthMonth.DropDownHeight = 220
        Me.cboBirthMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthMonth.DropDownWidth = 57
        Me.cboBirthMonth.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthMonth.IntegralHeight = False
        Me.cboBirthMonth.Location = New System.Drawing.Point(70, 44)
        Me.cboBirthMonth.Name = "cboBirthMonth"
        Me.cboBirthMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthMonth.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthMonth.TabIndex = 2
        '
        'cboBirthDay
        '
        Me.cboBirthDay.BackColor = System.Drawing.Color.White
        Me.cboBirthDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthDay.DropDownHeight = 200
        Me.cboBirthDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthDay.DropDownWidth = 57
        Me.cboBirthDay.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthDay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthDay.IntegralHeight = False
        Me.cboBirthDay.Location = New System.Drawing.Point(17, 44)
        Me.cboBirthDay.Name = "cboBirthDay"
        Me.cboBirthDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthDay.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthDay.TabIndex = 1
        '
        'cboBirthLongitudeDegrees
        '
        Me.cboBirthLongitudeDegrees.BackColor = System.Drawing.Color.White
        Me.cboBirthLongitudeDegrees.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthLongitudeDegrees.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthLongitudeDegrees.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthLongitudeDegrees.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthLongitudeDegrees.ItemHeight = 15
        Me.cboBirthLongitudeDegrees.Location = New System.Drawing.Point(17, 172)
        Me.cboBirthLongitudeDegrees.Name = "cboBirthLongitudeDegrees"
        Me.cboBirthLongitudeDegrees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthLongitudeDegrees.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthLongitudeDegrees.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(70, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(50, 26)
        Me.btnSave.TabIndex = 97
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cboBirthLongitudeMinutes
        '
        Me.cboBirthLongitudeMinutes.BackColor = System.Drawing.Color.White
        Me.cboBirthLongitudeMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthLongitudeMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthLongitudeMinutes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthLongitudeMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthLongitudeMinutes.Location = New System.Drawing.Point(70, 172)
        Me.cboBirthLongitudeMinutes.Name = "cboBirthLongitudeMinutes"
        Me.cboBirthLongitudeMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthLongitudeMinutes.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthLongitudeMinutes.TabIndex = 10
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnNew.Location = New System.Drawing.Point(17, 252)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(50, 26)
        Me.btnNew.TabIndex = 89
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'cboBirthEastWest
        '
        Me.cboBirthEastWest.BackColor = System.Drawing.Color.White
        Me.cboBirthEastWest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthEastWest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthEastWest.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthEastWest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthEastWest.Location = New System.Drawing.Point(123, 172)
        Me.cboBirthEastWest.Name = "cboBirthEastWest"
        Me.cboBirthEastWest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthEastWest.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthEastWest.TabIndex = 11
        '
        'cboCurrentLongitudeDegrees
        '
        Me.cboCurrentLongitudeDegrees.BackColor = System.Drawing.Color.White
        Me.cboCurrentLongitudeDegrees.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCurrentLongitudeDegrees.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrentLongitudeDegrees.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrentLongitudeDegrees.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboCurrentLongitudeDegrees.Location = New System.Drawing.Point(17, 213)
        Me.cboCurrentLongitudeDegrees.Name = "cboCurrentLongitudeDegrees"
        Me.cboCurrentLongitudeDegrees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCurrentLongitudeDegrees.Size = New System.Drawing.Size(50, 23)
        Me.cboCurrentLongitudeDegrees.TabIndex = 12
        '
        'cboCurrentLongitudeMinutes
        '
        Me.cboCurrentLongitudeMinutes.BackColor = System.Drawing.Color.White
        Me.cboCurrentLongitudeMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCurrentLongitudeMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrentLongitudeMinutes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrentLongitudeMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboCurrentLongitudeMinutes.Location = New System.Drawing.Point(70, 213)
        Me.cboCurrentLongitudeMinutes.Name = "cboCurrentLongitudeMinutes"
        Me.cboCurrentLongitudeMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCurrentLongitudeMinutes.Size = New System.Drawing.Size(50, 23)
        Me.cboCurrentLongitudeMinutes.TabIndex = 14
        '
        'cboCurrentEastWest
        '
        Me.cboCurrentEastWest.BackColor = System.Drawing.Color.White
        Me.cboCurrentEastWest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCurrentEastWest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrentEastWest.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCurrentEastWest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboCurrentEastWest.Location = New System.Drawing.Point(123, 213)
        Me.cboCurrentEastWest.Name = "cboCurrentEastWest"
        Me.cboCurrentEastWest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCurrentEastWest.Size = New System.Drawing.Size(50, 23)
        Me.cboCurrentEastWest.TabIndex = 15
        '
        'cboDaylightSavings
        '
        Me.cboDaylightSavings.BackColor = System.Drawing.Color.White
        Me.cboDaylightSavings.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDaylightSavings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDaylightSavings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDaylightSavings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboDaylightSavings.Location = New System.Drawing.Point(123, 130)
        Me.cboDaylightSavings.Name = "cboDaylightSavings"
        Me.cboDaylightSavings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDaylightSavings.Size = New System.Drawing.Size(50, 23)
        Me.cboDaylightSavings.TabIndex = 8
        '
        'cboAccuracy
        '
        Me.cboAccuracy.BackColor = System.Drawing.Color.White
        Me.cboAccuracy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAccuracy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccuracy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccuracy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboAccuracy.Location = New System.Drawing.Point(17, 130)
        Me.cboAccuracy.Name = "cboAccuracy"
        Me.cboAccuracy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAccuracy.Size = New System.Drawing.Size(103, 23)
        Me.cboAccuracy.TabIndex = 7
        '
        'cboBirthAMPM
        '
        Me.cboBirthAMPM.BackColor = System.Drawing.Color.White
        Me.cboBirthAMPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthAMPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthAMPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthAMPM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthAMPM.Location = New System.Drawing.Point(123, 86)
        Me.cboBirthAMPM.Name = "cboBirthAMPM"
        Me.cboBirthAMPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthAMPM.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthAMPM.TabIndex = 6
        '
        'cboBirthMinutes
        '
        Me.cboBirthMinutes.BackColor = System.Drawing.Color.White
        Me.cboBirthMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthMinutes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthMinutes.Location = New System.Drawing.Point(70, 86)
        Me.cboBirthMinutes.Name = "cboBirthMinutes"
        Me.cboBirthMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthMinutes.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthMinutes.TabIndex = 5
        '
        'cboBirthHours
        '
        Me.cboBirthHours.BackColor = System.Drawing.Color.White
        Me.cboBirthHours.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirthHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthHours.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBirthHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cboBirthHours.Location = New System.Drawing.Point(17, 86)
        Me.cboBirthHours.Name = "cboBirthHours"
        Me.cboBirthHours.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirthHours.Size = New System.Drawing.Size(50, 23)
        Me.cboBirthHours.TabIndex = 4
        '
        'Image4
        '
        Me.Image4.BackgroundImage = CType(resources.GetObject("Image4.BackgroundImage"), System.Drawing.Image)
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Location = New System.Drawing.Point(176, 224)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(20, 13)
        Me.Image4.TabIndex = 77
        Me.Image4.TabStop = False
        '
        'Image3
        '
        Me.Image3.BackgroundImage = CType(resources.GetObject("Image3.BackgroundImage"), System.Drawing.Image)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(176, 183)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(20, 13)
        Me.Image3.TabIndex = 78
        Me.Image3.TabStop = False
        '
        'lblBirthDate
        '
        Me.lblBirthDate.BackColor = System.Drawing.Color.Transparent
        Me.lblBirthDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBirthDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBirthDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBirthDate.Location = New System.Drawing.Point(17, 29)
        Me.lblBirthDate.Name = "lblBirthDate"
        Me.lblBirthDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBirthDate.Size = New System.Drawing.Size(157, 12)
        Me.lblBirthDate.TabIndex = 87
        Me.lblBirthDate.Text = "Birth Date"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(16, 156)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(111, 17)
        Me.Label13.TabIndex = 85
        Me.Label13.Text = "Birth Longitude"
        '
        'lblCurrentLongitude
        '
        Me.lblCurrentLongitude.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentLongitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurrentLongitude.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentLongitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCurrentLongitude.Location = New System.Drawing.Point(17, 198)
        Me.lblCurrentLongitude.Name = "lblCurrentLongitude"
        Me.lblCurrentLongitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurrentLongitude.Size = New System.Drawing.Size(120, 25)
        Me.lblCurrentLongitude.TabIndex = 84
        Me.lblCurrentLongitude.Text = "Current Longitude"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(122, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(89, 23)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Daylight saving"
        '
        'lblBirthTimeAccuracy
        '
        Me.lblBirthTimeAccuracy.BackColor = System.Drawing.Color.Transparent
        Me.lblBirthTimeAccuracy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBirthTimeAccuracy.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBirthTimeAccuracy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBirthTimeAccuracy.Location = New System.Drawing.Point(17, 115)
        Me.lblBirthTimeAccuracy.Name = "lblBirthTimeAccuracy"
        Me.lblBirthTimeAccuracy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBirthTimeAccuracy.Size = New System.Drawing.Size(113, 25)
        Me.lblBirthTimeAccuracy.TabIndex = 82
        Me.lblBirthTimeAccuracy.Text = "Birth Time Accuracy"
        '
        'lblYour
        '
        Me.lblYour.AutoSize = True
        Me.lblYour.BackColor = System.Drawing.Color.Transparent
        Me.lblYour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYour.ForeColor = System.Drawing.Color.Silver
        Me.lblYour.Location = New System.Drawing.Point(460, 96)
        Me.lblYour.Name = "lblYour"
        Me.lblYour.Size = New System.Drawing.Size(29, 13)
        Me.lblYour.TabIndex = 74
        Me.lblYour.Text = "Your"
        '
        'frmLuckyDays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.ldnew
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(940, 625)
        Me.Controls.Add(Me.lblYour)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(960, 668)
        Me.Name = "frmLuckyDays"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Lucky Days"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDisplay.ResumeLayout(False)
        Me.fraType.ResumeLayout(False)
        Me.fraType.PerformLayout()
        Me.fraList.ResumeLayout(False)
        Me.fraGamblingTime.ResumeLayout(False)
        Me.fraGamblingTime.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
