<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelpMenu))
        Me.lblHow = New System.Windows.Forms.Label
        Me.pnlHelp = New System.Windows.Forms.Panel
        Me.lblSolar = New System.Windows.Forms.Label
        Me.lblDailyChart = New System.Windows.Forms.Label
        Me.lblUpgrading = New System.Windows.Forms.Label
        Me.lblRegistering = New System.Windows.Forms.Label
        Me.lblSupport = New System.Windows.Forms.Label
        Me.lblSettings = New System.Windows.Forms.Label
        Me.lblGamblingTime = New System.Windows.Forms.Label
        Me.lblOptions = New System.Windows.Forms.Label
        Me.lblProgressedMoon = New System.Windows.Forms.Label
        Me.lblProgressedPlanets = New System.Windows.Forms.Label
        Me.lblClearBeaks = New System.Windows.Forms.Label
        Me.lblLongitudes = New System.Windows.Forms.Label
        Me.lblBirthDetails = New System.Windows.Forms.Label
        Me.lblRunning = New System.Windows.Forms.Label
        Me.lblAdvanced = New System.Windows.Forms.Label
        Me.lblReading = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.pnlHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHow
        '
        Me.lblHow.AutoSize = True
        Me.lblHow.BackColor = System.Drawing.Color.Transparent
        Me.lblHow.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHow.ForeColor = System.Drawing.Color.Navy
        Me.lblHow.Location = New System.Drawing.Point(121, 48)
        Me.lblHow.Name = "lblHow"
        Me.lblHow.Size = New System.Drawing.Size(72, 15)
        Me.lblHow.TabIndex = 244
        Me.lblHow.Text = "How it Works"
        '
        'pnlHelp
        '
        Me.pnlHelp.BackColor = System.Drawing.Color.Transparent
        Me.pnlHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlHelp.Controls.Add(Me.lblSolar)
        Me.pnlHelp.Controls.Add(Me.lblDailyChart)
        Me.pnlHelp.Controls.Add(Me.lblUpgrading)
        Me.pnlHelp.Controls.Add(Me.lblRegistering)
        Me.pnlHelp.Controls.Add(Me.lblSupport)
        Me.pnlHelp.Controls.Add(Me.lblSettings)
        Me.pnlHelp.Controls.Add(Me.lblGamblingTime)
        Me.pnlHelp.Controls.Add(Me.lblOptions)
        Me.pnlHelp.Controls.Add(Me.lblProgressedMoon)
        Me.pnlHelp.Controls.Add(Me.lblProgressedPlanets)
        Me.pnlHelp.Controls.Add(Me.lblClearBeaks)
        Me.pnlHelp.Controls.Add(Me.lblHow)
        Me.pnlHelp.Controls.Add(Me.lblLongitudes)
        Me.pnlHelp.Controls.Add(Me.lblBirthDetails)
        Me.pnlHelp.Controls.Add(Me.lblRunning)
        Me.pnlHelp.Controls.Add(Me.lblAdvanced)
        Me.pnlHelp.Controls.Add(Me.lblReading)
        Me.pnlHelp.Controls.Add(Me.lblHelp)
        Me.pnlHelp.ForeColor = System.Drawing.Color.White
        Me.pnlHelp.Location = New System.Drawing.Point(15, 14)
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Size = New System.Drawing.Size(318, 392)
        Me.pnlHelp.TabIndex = 301
        '
        'lblSolar
        '
        Me.lblSolar.AutoSize = True
        Me.lblSolar.BackColor = System.Drawing.Color.Transparent
        Me.lblSolar.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolar.ForeColor = System.Drawing.Color.Navy
        Me.lblSolar.Location = New System.Drawing.Point(129, 229)
        Me.lblSolar.Name = "lblSolar"
        Me.lblSolar.Size = New System.Drawing.Size(58, 15)
        Me.lblSolar.TabIndex = 256
        Me.lblSolar.Text = "Solar Arcs"
        '
        'lblDailyChart
        '
        Me.lblDailyChart.AutoSize = True
        Me.lblDailyChart.BackColor = System.Drawing.Color.Transparent
        Me.lblDailyChart.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDailyChart.ForeColor = System.Drawing.Color.Navy
        Me.lblDailyChart.Location = New System.Drawing.Point(127, 211)
        Me.lblDailyChart.Name = "lblDailyChart"
        Me.lblDailyChart.Size = New System.Drawing.Size(61, 15)
        Me.lblDailyChart.TabIndex = 255
        Me.lblDailyChart.Text = "Daily Chart"
        '
        'lblUpgrading
        '
        Me.lblUpgrading.AutoSize = True
        Me.lblUpgrading.BackColor = System.Drawing.Color.Transparent
        Me.lblUpgrading.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpgrading.ForeColor = System.Drawing.Color.Navy
        Me.lblUpgrading.Location = New System.Drawing.Point(129, 337)
        Me.lblUpgrading.Name = "lblUpgrading"
        Me.lblUpgrading.Size = New System.Drawing.Size(57, 15)
        Me.lblUpgrading.TabIndex = 254
        Me.lblUpgrading.Text = "Upgrading"
        '
        'lblRegistering
        '
        Me.lblRegistering.AutoSize = True
        Me.lblRegistering.BackColor = System.Drawing.Color.Transparent
        Me.lblRegistering.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistering.ForeColor = System.Drawing.Color.Navy
        Me.lblRegistering.Location = New System.Drawing.Point(130, 319)
        Me.lblRegistering.Name = "lblRegistering"
        Me.lblRegistering.Size = New System.Drawing.Size(55, 15)
        Me.lblRegistering.TabIndex = 253
        Me.lblRegistering.Text = "Unlocking"
        '
        'lblSupport
        '
        Me.lblSupport.AutoSize = True
        Me.lblSupport.BackColor = System.Drawing.Color.Transparent
        Me.lblSupport.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupport.ForeColor = System.Drawing.Color.Navy
        Me.lblSupport.Location = New System.Drawing.Point(135, 301)
        Me.lblSupport.Name = "lblSupport"
        Me.lblSupport.Size = New System.Drawing.Size(45, 15)
        Me.lblSupport.TabIndex = 252
        Me.lblSupport.Text = "Support"
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.BackColor = System.Drawing.Color.Transparent
        Me.lblSettings.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettings.ForeColor = System.Drawing.Color.Navy
        Me.lblSettings.Location = New System.Drawing.Point(134, 283)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(46, 15)
        Me.lblSettings.TabIndex = 251
        Me.lblSettings.Text = "Settings"
        '
        'lblGamblingTime
        '
        Me.lblGamblingTime.AutoSize = True
        Me.lblGamblingTime.BackColor = System.Drawing.Color.Transparent
        Me.lblGamblingTime.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamblingTime.ForeColor = System.Drawing.Color.Navy
        Me.lblGamblingTime.Location = New System.Drawing.Point(110, 265)
        Me.lblGamblingTime.Name = "lblGamblingTime"
        Me.lblGamblingTime.Size = New System.Drawing.Size(94, 15)
        Me.lblGamblingTime.TabIndex = 250
        Me.lblGamblingTime.Text = "Calculate for Time"
        '
        'lblOptions
        '
        Me.lblOptions.AutoSize = True
        Me.lblOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblOptions.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptions.ForeColor = System.Drawing.Color.Navy
        Me.lblOptions.Location = New System.Drawing.Point(117, 247)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(81, 15)
        Me.lblOptions.TabIndex = 249
        Me.lblOptions.Text = "Report Options"
        '
        'lblProgressedMoon
        '
        Me.lblProgressedMoon.AutoSize = True
        Me.lblProgressedMoon.BackColor = System.Drawing.Color.Transparent
        Me.lblProgressedMoon.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressedMoon.ForeColor = System.Drawing.Color.Navy
        Me.lblProgressedMoon.Location = New System.Drawing.Point(110, 193)
        Me.lblProgressedMoon.Name = "lblProgressedMoon"
        Me.lblProgressedMoon.Size = New System.Drawing.Size(94, 15)
        Me.lblProgressedMoon.TabIndex = 248
        Me.lblProgressedMoon.Text = "Progressed Moon"
        '
        'lblProgressedPlanets
        '
        Me.lblProgressedPlanets.AutoSize = True
        Me.lblProgressedPlanets.BackColor = System.Drawing.Color.Transparent
        Me.lblProgressedPlanets.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressedPlanets.ForeColor = System.Drawing.Color.Navy
        Me.lblProgressedPlanets.Location = New System.Drawing.Point(106, 175)
        Me.lblProgressedPlanets.Name = "lblProgressedPlanets"
        Me.lblProgressedPlanets.Size = New System.Drawing.Size(103, 15)
        Me.lblProgressedPlanets.TabIndex = 247
        Me.lblProgressedPlanets.Text = "Progressed Planets"
        '
        'lblClearBeaks
        '
        Me.lblClearBeaks.AutoSize = True
        Me.lblClearBeaks.BackColor = System.Drawing.Color.Transparent
        Me.lblClearBeaks.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClearBeaks.ForeColor = System.Drawing.Color.Navy
        Me.lblClearBeaks.Location = New System.Drawing.Point(124, 157)
        Me.lblClearBeaks.Name = "lblClearBeaks"
        Me.lblClearBeaks.Size = New System.Drawing.Size(67, 15)
        Me.lblClearBeaks.TabIndex = 246
        Me.lblClearBeaks.Text = "Clear Beaks"
        '
        'lblLongitudes
        '
        Me.lblLongitudes.AutoSize = True
        Me.lblLongitudes.BackColor = System.Drawing.Color.Transparent
        Me.lblLongitudes.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitudes.ForeColor = System.Drawing.Color.Navy
        Me.lblLongitudes.Location = New System.Drawing.Point(104, 84)
        Me.lblLongitudes.Name = "lblLongitudes"
        Me.lblLongitudes.Size = New System.Drawing.Size(107, 15)
        Me.lblLongitudes.TabIndex = 229
        Me.lblLongitudes.Text = "Help with Longitudes"
        '
        'lblBirthDetails
        '
        Me.lblBirthDetails.AutoSize = True
        Me.lblBirthDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblBirthDetails.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBirthDetails.ForeColor = System.Drawing.Color.Navy
        Me.lblBirthDetails.Location = New System.Drawing.Point(103, 66)
        Me.lblBirthDetails.Name = "lblBirthDetails"
        Me.lblBirthDetails.Size = New System.Drawing.Size(108, 15)
        Me.lblBirthDetails.TabIndex = 230
        Me.lblBirthDetails.Text = "Entering Birth Details"
        '
        'lblRunning
        '
        Me.lblRunning.AutoSize = True
        Me.lblRunning.BackColor = System.Drawing.Color.Transparent
        Me.lblRunning.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunning.ForeColor = System.Drawing.Color.Navy
        Me.lblRunning.Location = New System.Drawing.Point(107, 102)
        Me.lblRunning.Name = "lblRunning"
        Me.lblRunning.Size = New System.Drawing.Size(101, 15)
        Me.lblRunning.TabIndex = 232
        Me.lblRunning.Text = "Running the Report"
        '
        'lblAdvanced
        '
        Me.lblAdvanced.AutoSize = True
        Me.lblAdvanced.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvanced.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvanced.ForeColor = System.Drawing.Color.Navy
        Me.lblAdvanced.Location = New System.Drawing.Point(113, 138)
        Me.lblAdvanced.Name = "lblAdvanced"
        Me.lblAdvanced.Size = New System.Drawing.Size(89, 15)
        Me.lblAdvanced.TabIndex = 237
        Me.lblAdvanced.Text = "Advanced Users"
        '
        'lblReading
        '
        Me.lblReading.AutoSize = True
        Me.lblReading.BackColor = System.Drawing.Color.Transparent
        Me.lblReading.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReading.ForeColor = System.Drawing.Color.Navy
        Me.lblReading.Location = New System.Drawing.Point(107, 120)
        Me.lblReading.Name = "lblReading"
        Me.lblReading.Size = New System.Drawing.Size(101, 15)
        Me.lblReading.TabIndex = 233
        Me.lblReading.Text = "Reading the Report"
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.Navy
        Me.lblHelp.Location = New System.Drawing.Point(143, 15)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(33, 15)
        Me.lblHelp.TabIndex = 235
        Me.lblHelp.Text = "Help"
        '
        'frmHelpMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.help_bg
        Me.ClientSize = New System.Drawing.Size(348, 431)
        Me.Controls.Add(Me.pnlHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHelpMenu"
        Me.Text = "Help"
        Me.pnlHelp.ResumeLayout(False)
        Me.pnlHelp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHow As System.Windows.Forms.Label
    Friend WithEvents pnlHelp As System.Windows.Forms.Panel
    Friend WithEvents lblLongitudes As System.Windows.Forms.Label
    Friend WithEvents lblBirthDetails As System.Windows.Forms.Label
    Friend WithEvents lblRunning As System.Windows.Forms.Label
    Friend WithEvents lblAdvanced As System.Windows.Forms.Label
    Friend WithEvents lblReading As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblRegistering As System.Windows.Forms.Label
    Friend WithEvents lblSupport As System.Windows.Forms.Label
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents lblGamblingTime As System.Windows.Forms.Label
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents lblProgressedMoon As System.Windows.Forms.Label
    Friend WithEvents lblProgressedPlanets As System.Windows.Forms.Label
    Friend WithEvents lblClearBeaks As System.Windows.Forms.Label
    Friend WithEvents lblUpgrading As System.Windows.Forms.Label
    Friend WithEvents lblDailyChart As System.Windows.Forms.Label
    Friend WithEvents lblSolar As System.Windows.Forms.Label
End Class
