Imports System.Drawing.Printing
Public Class frmGraph

    ''' <summary>
    ''' Paint and PrintPage are wired here by AddHandler, so their handlers must carry no Handles
    ''' clause, or each event would run them twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Paint, AddressOf frmGraph_Paint
        AddHandler PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
    End Sub

    Private Sub frmGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent()
        ' In Simple mode the layout depends on mGraphics. Otherwise only chkGraph shows and Save
        ' is hidden.
        If Simple Then
            If mGraphics = False Then
                btnSave.Left = 665
                chkAspects.Visible = True
            Else
                chkAspects.Visible = False
            End If
            chkGraph.Visible = False
        Else
            chkAspects.Visible = False
            chkGraph.Visible = True
            chkGraph.Left = btnExplain.Left + 55
            btnSave.Visible = False
            chkAspects.Visible = False
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Landscape is set on every click before Print, so each printout has the same orientation.
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDocument1.Print()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub
    Private Sub btnExplain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExplain.Click

        Dim f As New frmInfluences

        f.Show()

    End Sub
    ''' <summary>
    ''' Unknown input returns three spaces and leaves strNextYear alone. "Dec" also sets strNextYear
    ''' to the year in frmLuckyDays.cboYear plus one, which throws if that text is not an integer.
    ''' </summary>
    Private Function NextMonth(ByVal strMonth As String) As String

        Dim strRetMonth As String = "   "

        Select Case strMonth

            Case Is = "Jan" : strRetMonth = "Feb"

            Case Is = "Feb" : strRetMonth = "Mar"

            Case Is = "Mar" : strRetMonth = "Apr"

            Case Is = "Apr" : strRetMonth = "May"

            Case Is = "May" : strRetMonth = "Jun"

            Case Is = "Jun" : strRetMonth = "Jul"

            Case Is = "Jul" : strRetMonth = "Aug"

            Case Is = "Aug" : strRetMonth = "Sep"

            Case Is = "Sep" : strRetMonth = "Oct"

            Case Is = "Oct" : strRetMonth = "Nov"

            Case Is = "Nov" : strRetMonth = "Dec"

            Case Is = "Dec" : strRetMonth = "Jan" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

        End Select

        Return strRetMonth

    End Function
    ''' <summary>
    ''' Two months ahead. Both "Nov" and "Dec" roll over, so they set strNextYear the same way
    ''' NextMonth does.
    ''' </summary>
    Private Function NextNextMonth(ByVal strMonth As String) As String

        Dim strRetMonth As String = "   "

        Select Case strMonth

            Case Is = "Jan" : strRetMonth = "Mar"

            Case Is = "Feb" : strRetMonth = "Apr"

            Case Is = "Mar" : strRetMonth = "May"

            Case Is = "Apr" : strRetMonth = "Jun"

            Case Is = "May" : strRetMonth = "Jul"

            Case Is = "Jun" : strRetMonth = "Aug"

            Case Is = "Jul" : strRetMonth = "Sep"

            Case Is = "Aug" : strRetMonth = "Oct"

            Case Is = "Sep" : strRetMonth = "Nov"

            Case Is = "Oct" : strRetMonth = "Dec"

            Case Is = "Nov" : strRetMonth = "Jan" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

            Case Is = "Dec" : strRetMonth = "Feb" : strNextYear = CStr(CInt(frmLuckyDays.cboYear.Text) + 1)

        End Select

        Return strRetMonth

    End Function
    Private Sub chkAspects_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAspects.CheckedChanged


        ' Refresh repaints at once, so the paint handler sees the new checkbox state.
        Me.Refresh()

    End Sub
    Private Sub chkGraph_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles chkGraph.CheckedChanged
        ' mGraphics is cleared before closing, so the next load of this form takes the
        ' non-graphics layout.
        If chkGraph.Checked = False Then
            mGraphics = False
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' CopyFromScreen copies whatever is on screen over the form, so the buttons are hidden
        ' first.
        btnPrint.Visible = False
        btnSave.Visible = False
        btnExplain.Visible = False
        If Simple Or mGraphics = False Then
            chkAspects.Visible = False
            chkGraph.Visible = False
        End If
        Dim bmGraph As Bitmap
        '================== Calculate the Bounds of the screen area
        If Simple Then
            If mGraphics = True Then
                ' The whole screen size is passed, but the capture starts 50,30 pixels inside the
                ' form's corner and only the bitmap's 978x528 pixels are kept.
                bmGraph = New Bitmap(978, 528, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Dim grGraph As Graphics = Graphics.FromImage(bmGraph)
                grGraph.CopyFromScreen(Me.Location.X + 50, Me.Location.Y + 30, 0, 0, _
                                       Screen.PrimaryScreen.Bounds.Size, CopyPixelOperation.SourceCopy)
            Else
                bmGraph = New Bitmap(630, 692, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
                Dim grGraph As Graphics = Graphics.FromImage(bmGraph)
                grGraph.CopyFromScreen(Me.Location.X + 45, Me.Location.Y + 30, 0, 0, _
                                       Screen.PrimaryScreen.Bounds.Size, CopyPixelOperation.SourceCopy)
            End If
        End If

        Dim saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        saveFileDialog1.Filter = "gif files (*.gif)|*.gif"
        saveFileDialog1.FilterIndex = 1

        saveFileDialog1.RestoreDirectory = True
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                bmGraph.Save(saveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            Else
                ' On cancel, only Print and Save are shown again before returning.
                btnPrint.Visible = True
                btnSave.Visible = True
                Return
        End If

        btnPrint.Visible = True
        btnSave.Visible = True
        If Simple Or mGraphics = False Then
            chkAspects.Visible = True
            chkGraph.Visible = False
        End If
    End Sub

End Class
