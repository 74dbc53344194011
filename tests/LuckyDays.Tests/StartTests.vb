Public Class StartTests
    <Fact>
    Sub StartShowsSeededPeopleInTrialMode()
        Ui.Run(Sub()
                   Dim main = Ui.Start()
                   Assert.Equal({"Donald Trump", "Vladimir Putin"}, main.cboName.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
                   Assert.Equal("Donald Trump", main.cboName.Text)
                   Assert.Equal("14", main.cboBirthDay.Text)
                   Assert.Equal("Jun", main.cboBirthMonth.Text)
                   Assert.Equal("1946", main.cboBirthYear.Text)
                   Assert.True(main.btnRegister.Visible)
                   Assert.Equal(" Unlock", main.lblRegisterClose.Text)
                   Assert.Equal("2017", CStr(main.cboYear.Items(main.cboYear.Items.Count - 1)))
               End Sub)
    End Sub
End Class
