<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.btnPrint = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.btnExplain = New System.Windows.Forms.Button
        Me.chkAspects = New System.Windows.Forms.CheckBox
        Me.chkGraph = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(3, 509)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(36, 20)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.UseWaitCursor = True
        '
        'PrintDocument1
        '
        '
        'btnExplain
        '
        Me.btnExplain.Location = New System.Drawing.Point(40, 509)
        Me.btnExplain.Name = "btnExplain"
        Me.btnExplain.Size = New System.Drawing.Size(50, 20)
        Me.btnExplain.TabIndex = 7
        Me.btnExplain.TabStop = False
        Me.btnExplain.Text = "&Explain"
        Me.btnExplain.UseVisualStyleBackColor = True
        Me.btnExplain.UseWaitCursor = True
        '
        'chkAspects
        '
        Me.chkAspects.AutoSize = True
        Me.chkAspects.Location = New System.Drawing.Point(96, 514)
        Me.chkAspects.Name = "chkAspects"
        Me.chkAspects.Size = New System.Drawing.Size(64, 17)
        Me.chkAspects.TabIndex = 8
        Me.chkAspects.Text = "Aspects"
        Me.chkAspects.UseVisualStyleBackColor = True
        Me.chkAspects.UseWaitCursor = True
        '
        'chkGraph
        '
        Me.chkGraph.AutoSize = True
        Me.chkGraph.Checked = True
        Me.chkGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGraph.Location = New System.Drawing.Point(166, 514)
        Me.chkGraph.Name = "chkGraph"
        Me.chkGraph.Size = New System.Drawing.Size(55, 17)
        Me.chkGraph.TabIndex = 9
        Me.chkGraph.Text = "Graph"
        Me.chkGraph.UseVisualStyleBackColor = True
        Me.chkGraph.UseWaitCursor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(975, 509)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(41, 20)
        Me.btnSave.TabIndex = 10
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.UseWaitCursor = True
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 532)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkGraph)
        Me.Controls.Add(Me.chkAspects)
        Me.Controls.Add(Me.btnExplain)
        Me.Controls.Add(Me.btnPrint)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraph"
        Me.UseWaitCursor = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnExplain As System.Windows.Forms.Button
    Friend WithEvents chkAspects As System.Windows.Forms.CheckBox
    Friend WithEvents chkGraph As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
