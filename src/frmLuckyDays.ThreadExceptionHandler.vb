' Reports an exception from the ThreadExceptionEventArgs in an Abort/Retry/Ignore dialog and exits
' the application only on Abort. If showing that dialog itself fails, a plain fatal-error box is
' shown and the application exits anyway.
Partial Class frmLuckyDays
    Inherits System.Windows.Forms.Form

Public WithEvents fraType As System.Windows.Forms.GroupBox
Public WithEvents fraList As System.Windows.Forms.GroupBox
Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
Public WithEvents fraDisplay As System.Windows.Forms.GroupBox
Public WithEvents fraGamblingTime As System.Windows.Forms.GroupBox
Public WithEvents Frame4 As System.Windows.Forms.GroupBox
Public WithEvents imgSettings As System.Windows.Forms.PictureBox

    Friend Class ThreadExceptionHandler

        Public Sub New()
        End Sub

        Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            Try
                Dim result As System.Windows.Forms.DialogResult = ShowThreadExceptionDialog(e.Exception)
                ' Retry and Ignore are handled alike: the handler simply returns, so the
                ' application keeps running.
                If result = System.Windows.Forms.DialogResult.Abort Then System.Windows.Forms.Application.Exit()
            Catch ex As Exception
                Try
                    MessageBox.Show("Fatal Error", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Finally
                    ' This exit sits in Finally so it still runs if the fallback message box also
                    ' throws.
                    System.Windows.Forms.Application.Exit()
                End Try
            End Try
        End Sub

        Private Function ShowThreadExceptionDialog(ByVal ex As Exception) As System.Windows.Forms.DialogResult
            ' Parts are separated by blank lines in the order message, full type name, stack
            ' trace.
            Dim errorMsg As String = "Unhandled Exception:" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.GetType().ToString() & vbCrLf & vbCrLf & "Stack Trace:" & vbCrLf & ex.StackTrace
            Return MessageBox.Show(errorMsg, "Application Error", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Stop)
        End Function

    End Class
End Class
