<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmResults
#Region "Windows Form Designer generated code "
	Public Sub New()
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
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Public WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents btnExplain As System.Windows.Forms.Button
    Friend WithEvents btnInterpret As System.Windows.Forms.Button
    Public WithEvents cboMonth As System.Windows.Forms.ComboBox
    Public WithEvents cboDay As System.Windows.Forms.ComboBox
    Friend WithEvents imgHeart As System.Windows.Forms.PictureBox
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents imgDollar As System.Windows.Forms.PictureBox
#End Region
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResults))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.imgDollar = New System.Windows.Forms.PictureBox
        Me.lblImage = New System.Windows.Forms.Label
        Me.imgHeart = New System.Windows.Forms.PictureBox
        Me.cboDay = New System.Windows.Forms.ComboBox
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me.btnInterpret = New System.Windows.Forms.Button
        Me.btnExplain = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.txtResults = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.imgDollar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHeart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 527)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(837, 47)
        Me.Panel1.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.imgDollar)
        Me.Panel2.Controls.Add(Me.lblImage)
        Me.Panel2.Controls.Add(Me.imgHeart)
        Me.Panel2.Controls.Add(Me.cboDay)
        Me.Panel2.Controls.Add(Me.cboMonth)
        Me.Panel2.Controls.Add(Me.btnInterpret)
        Me.Panel2.Controls.Add(Me.btnExplain)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, -8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(837, 55)
        Me.Panel2.TabIndex = 7
        '
        'imgDollar
        '
        Me.imgDollar.BackColor = System.Drawing.Color.Transparent
        Me.imgDollar.BackgroundImage = My.Resources.Resources.dollarsmall
        Me.imgDollar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgDollar.Location = New System.Drawing.Point(393, 14)
        Me.imgDollar.Name = "imgDollar"
        Me.imgDollar.Size = New System.Drawing.Size(24, 23)
        Me.imgDollar.TabIndex = 111
        Me.imgDollar.TabStop = False
        '
        'lblImage
        '
        Me.lblImage.AutoSize = True
        Me.lblImage.BackColor = System.Drawing.Color.Transparent
        Me.lblImage.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImage.ForeColor = System.Drawing.Color.Gray
        Me.lblImage.Location = New System.Drawing.Point(261, 19)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(103, 13)
        Me.lblImage.TabIndex = 110
        Me.lblImage.Text = "Venus return (love)"
        '
        'imgHeart
        '
        Me.imgHeart.BackColor = System.Drawing.Color.Transparent
        Me.imgHeart.BackgroundImage = My.Resources.Resources.imgHeart
        Me.imgHeart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgHeart.Location = New System.Drawing.Point(237, 14)
        Me.imgHeart.Name = "imgHeart"
        Me.imgHeart.Size = New System.Drawing.Size(24, 23)
        Me.imgHeart.TabIndex = 10
        Me.imgHeart.TabStop = False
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
        Me.cboDay.Location = New System.Drawing.Point(86, 13)
        Me.cboDay.Name = "cboDay"
        Me.cboDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDay.Size = New System.Drawing.Size(56, 25)
        Me.cboDay.TabIndex = 109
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
        Me.cboMonth.Location = New System.Drawing.Point(26, 13)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMonth.Size = New System.Drawing.Size(56, 25)
        Me.cboMonth.TabIndex = 107
        '
        'btnInterpret
        '
        Me.btnInterpret.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInterpret.Location = New System.Drawing.Point(145, 12)
        Me.btnInterpret.Name = "btnInterpret"
        Me.btnInterpret.Size = New System.Drawing.Size(72, 26)
        Me.btnInterpret.TabIndex = 106
        Me.btnInterpret.Text = "&Explain"
        Me.btnInterpret.UseVisualStyleBackColor = True
        '
        'btnExplain
        '
        Me.btnExplain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExplain.Location = New System.Drawing.Point(575, 13)
        Me.btnExplain.Name = "btnExplain"
        Me.btnExplain.Size = New System.Drawing.Size(72, 26)
        Me.btnExplain.TabIndex = 105
        Me.btnExplain.Text = "&Help"
        Me.btnExplain.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(729, 13)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 26)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(649, 13)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 26)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtResults
        '
        Me.txtResults.AcceptsReturn = True
        Me.txtResults.BackColor = System.Drawing.Color.Blue
        Me.txtResults.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtResults.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResults.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.MaxLength = 0
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtResults.Size = New System.Drawing.Size(837, 513)
        Me.txtResults.TabIndex = 0
        Me.txtResults.WordWrap = False
        '
        'frmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(837, 574)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtResults)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmResults"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.imgDollar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHeart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
