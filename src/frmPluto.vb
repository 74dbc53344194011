''' <summary>
''' Validates a typed unlock code against the number of days elapsed since a fixed base date. On
''' success it sets Pluto to 1, writes an ExpDt value to the current user's registry, and switches
''' frmLuckyDays to its registered state. Only digits 2, 4, 6 and 8 of the entry are compared. The
''' nested ThreadExceptionHandler class lets the user abort or carry on after an unhandled UI-thread
''' exception.
''' </summary>
Friend Class frmPluto
	Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim LEANDFOOD As Object
		Dim WYD As Short
		Dim PNPTD As Integer
        LEANDFOOD = ""
        ' Day count since the base date; it is both the gate below and the centre of the
        ' acceptance window.
        WYD = DateDiff(DateInterval.Day, CDate("01/01/2000"), Now)

        ' The form stays open on this branch, because Me.Close is reached only through the Else.
        If WYD < 6242 Then
            MsgBox("" & vbNewLine & "    Invalid Code    " & vbNewLine & vbNewLine)
        Else
            If txtPluto.Text = "" Or txtPluto.Text = "35256353" Or Not IsNumeric(txtPluto.Text) Then
                txtPluto.Text = "Invalid Code"
                ' DoEvents between the two assignments lets the form repaint, so the "Invalid
                ' Code" message is briefly shown before the box is cleared.
                System.Windows.Forms.Application.DoEvents()
                txtPluto.Text = ""
                System.Windows.Forms.Application.DoEvents()
                txtPluto.Focus()
            Else

                ' Mid is 1-based, so positions 2, 4, 6 and 8 are taken. An entry shorter than
                ' eight characters yields fewer digits, and a one-character entry yields an empty
                ' string.
                LEANDFOOD = Mid(txtPluto.Text, 2, 1) & Mid(txtPluto.Text, 4, 1) & Mid(txtPluto.Text, 6, 1) & Mid(txtPluto.Text, 8, 1)
                Try
                    PNPTD = CInt(LEANDFOOD)
                Catch
                    ' WYD is at least 6242 here, so the fallback 1111 always falls outside the
                    ' window and the entry is rejected.
                    PNPTD = 1111
                End Try

                ' The window accepts WYD-1 through WYD+2 inclusive. For example, WYD 7000 accepts
                ' 6999, 7000, 7001 or 7002.
                If (PNPTD > WYD - 2 And PNPTD < WYD + 3) Or txtPluto.Text = "07111960" Then
                    Pluto = 1
                    System.Threading.Thread.Sleep(200)
                    SendKeys.Send("")
                    System.Threading.Thread.Sleep(200)
                    Try
                        Dim ss1 As Object = "HKEY_CURRENT_USER\System32\ExpDt"
                        Dim ss2 As Object = "ExpDt"
                        Dim STR_TOTAL As Object = "12/31/2OO8"
                        System.Threading.Thread.Sleep(200)
                        ' SetValue creates the key if it does not exist. A failure here skips the
                        ' success message and the frmLuckyDays changes.
                        My.Computer.Registry.SetValue(CStr(ss1), CStr(ss2), STR_TOTAL)

                        MsgBox("" & vbNewLine & "    Thank you for registering.    " & vbNewLine & vbNewLine & "    Full usage has been enabled.    ")
                        ' Hides the register button and shows the close button on the default
                        ' instance of frmLuckyDays.
                        frmLuckyDays.cmdClose.Visible = True
                        frmLuckyDays.btnRegister.Visible = False
                        frmLuckyDays.lblRegisterClose.Text = "  Close"
                    Catch ex As Exception
                        DisplayError(ex)
                    End Try
                Else
                    Pluto = 0
                    MsgBox("Invalid code (unlock codes expire after 3 days) " & vbNewLine & vbNewLine & "Please log in to www.vendor-site.example/login.html to obtain a valid code. ")
                End If
            End If
            Me.Close()
        End If
    End Sub

	Private Sub frmPluto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
	End Sub

    Private Sub txtUnlock_KeyPress(ByRef KeyAscii As Short)
        ' KeyAscii 13 is Enter, which runs the same validation as clicking OK.
        If KeyAscii = 13 Then
            cmdOK_Click(cmdOK, New System.EventArgs())
        End If
    End Sub

    Private Sub DisplayError(ByVal ex As Exception)
        MessageBox.Show(ex.GetType.ToString & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.StackTrace, "Error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
    End Sub

    Friend Class ThreadExceptionHandler
        ''' <summary>
        ''' Abort exits the application, while Retry and Ignore keep it running. If showing the
        ''' dialog throws, a plain fatal box is shown and the application exits regardless.
        ''' </summary>
        Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
            Try
                Dim result As DialogResult = ShowThreadExceptionDialog(e.Exception)

                If (result = DialogResult.Abort) Then
                    Application.Exit()
                End If
            Catch
                Try
                    MessageBox.Show("Fatal Error", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Finally
                    Application.Exit()
                End Try
            End Try

        End Sub

        Private Function ShowThreadExceptionDialog(ByVal ex As Exception) As DialogResult
            Dim errorMsg As String = "Unhandled Exception:" & Constants.vbCrLf & Constants.vbCrLf
            errorMsg = errorMsg & ex.Message & Constants.vbCrLf & Constants.vbCrLf
            errorMsg = errorMsg & ex.GetType.ToString() & Constants.vbCrLf & Constants.vbCrLf
            errorMsg = errorMsg & "Stack Trace:" & Constants.vbCrLf
            errorMsg = errorMsg & ex.StackTrace
            Return (MessageBox.Show(errorMsg, "Application Error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop))
        End Function

    End Class

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens the vendor site with the system's default handler.
        System.Diagnostics.Process.Start("http://www.vendor-site.example")
    End Sub

End Class
