<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsg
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
	Public WithEvents lblHeading As System.Windows.Forms.Label
	Public WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents lblMsg As System.Windows.Forms.Label
	Public WithEvents lblDaylightSavings As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblHeading = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lblDaylightSavings = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeading.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblHeading.Size = New System.Drawing.Size(760, 36)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.lblMsg)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 1
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(10, 0)
        Me.lblMsg.MaximumSize = New System.Drawing.Size(720, 0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.TabIndex = 0
        '
        'lblDaylightSavings
        '
        Me.lblDaylightSavings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDaylightSavings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaylightSavings.Name = "lblDaylightSavings"
        Me.lblDaylightSavings.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.lblDaylightSavings.Size = New System.Drawing.Size(760, 30)
        Me.lblDaylightSavings.TabIndex = 2
        Me.lblDaylightSavings.Text = "http://www.transit-reports.example/daylight-saving.html"
        '
        'frmMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblDaylightSavings)
        Me.Controls.Add(Me.lblHeading)
        Me.Name = "frmMsg"
        Me.Text = "Help"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
