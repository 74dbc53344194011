<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMap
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents lblGMT As System.Windows.Forms.Label
	Public WithEvents fraGMT As System.Windows.Forms.GroupBox
	Public WithEvents lblLongitude As System.Windows.Forms.Label
	Public WithEvents fraLongitude As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMap))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblGMT = New System.Windows.Forms.Label
        Me.fraGMT = New System.Windows.Forms.GroupBox
        Me.lblLongitude = New System.Windows.Forms.Label
        Me.fraLongitude = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.fraGMT.SuspendLayout()
        Me.fraLongitude.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGMT
        '
        Me.lblGMT.BackColor = System.Drawing.SystemColors.Control
        Me.lblGMT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGMT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblGMT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGMT.Location = New System.Drawing.Point(4, 13)
        Me.lblGMT.Name = "lblGMT"
        Me.lblGMT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGMT.Size = New System.Drawing.Size(47, 16)
        Me.lblGMT.TabIndex = 2
        Me.lblGMT.Text = "gmt"
        Me.lblGMT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraGMT
        '
        Me.fraGMT.BackColor = System.Drawing.SystemColors.Control
        Me.fraGMT.Controls.Add(Me.lblGMT)
        Me.fraGMT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraGMT.Location = New System.Drawing.Point(70, 4)
        Me.fraGMT.Name = "fraGMT"
        Me.fraGMT.Padding = New System.Windows.Forms.Padding(0)
        Me.fraGMT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraGMT.Size = New System.Drawing.Size(51, 31)
        Me.fraGMT.TabIndex = 7
        Me.fraGMT.TabStop = False
        Me.fraGMT.Text = " GMT"
        '
        'lblLongitude
        '
        Me.lblLongitude.BackColor = System.Drawing.SystemColors.Control
        Me.lblLongitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLongitude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLongitude.Location = New System.Drawing.Point(4, 15)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLongitude.Size = New System.Drawing.Size(53, 14)
        Me.lblLongitude.TabIndex = 4
        Me.lblLongitude.Text = "longitude"
        Me.lblLongitude.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraLongitude
        '
        Me.fraLongitude.BackColor = System.Drawing.SystemColors.Control
        Me.fraLongitude.Controls.Add(Me.lblLongitude)
        Me.fraLongitude.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraLongitude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraLongitude.Location = New System.Drawing.Point(0, 4)
        Me.fraLongitude.Name = "fraLongitude"
        Me.fraLongitude.Padding = New System.Windows.Forms.Padding(0)
        Me.fraLongitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLongitude.Size = New System.Drawing.Size(71, 31)
        Me.fraLongitude.TabIndex = 8
        Me.fraLongitude.TabStop = False
        Me.fraLongitude.Text = "Longitude"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.fraLongitude)
        Me.Panel1.Controls.Add(Me.fraGMT)
        Me.Panel1.Location = New System.Drawing.Point(558, 588)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(122, 37)
        Me.Panel1.TabIndex = 9
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(12, 12)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(1169, 615)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 6
        Me.Picture1.TabStop = False
        '
        'frmMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(1190, 636)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Picture1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMap"
        Me.Text = "Click on the map to select the Longitude"
        Me.fraGMT.ResumeLayout(False)
        Me.fraLongitude.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
