''' <summary>
''' On OK, writes a fixed date string as the value ExpDt under a fixed HKEY_CURRENT_USER key, shows
''' a refund message, and closes frmLuckyDays and then itself. Cancel only closes this window, which
''' Load centres on its parent.
''' </summary>
Public Class frmLock

    Private Sub cmdOK_Click(ByVal sender As Object, _
                      ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Save in registry

        Dim path As Object = "HKEY_CURRENT_USER\System32\ExpDt"

        Dim keyValue As Object = "ExpDt"

        Dim regValue As Object = "12/31/2008"

        My.Computer.Registry.SetValue(path, keyValue, regValue)

        MsgBox("Please email me with the code 01012008 for a refund" _
             + vbCrLf + " before the 60-Day Refund Period is up. Thank you.")
        frmLuckyDays.Close()

        Me.Close()
    End Sub

    Private Sub frmLock_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load

        Me.CenterToParent()

    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
