''' <summary>The rules the reports rest on: days marked, orbs, the natal Moon, Lucky against Full.</summary>
Public Class RuleTests

    ''' <summary>All codes GraphArr holds, row by row.</summary>
    Private Function Codes() As String()
        ' Cast(Of Object) walks the two-dimensional GraphArr row by row, and the filter keeps only
        ' five-character cells that begin and end with a capital. So "VEsMA" is kept, while
        ' ".....", ".???.", "$--->" ('$' is not a letter), "Poss." and "Lucky" (lower-case last
        ' letter) are dropped; the Nothing check skips unset cells before Length is read.
        Return GraphArr.Cast(Of Object).Select(Function(c) CStr(c)).Where(Function(c) c IsNot Nothing AndAlso c.Length = 5 AndAlso Char.IsUpper(c(0)) AndAlso Char.IsUpper(c(4))).ToArray()
    End Function

    ''' <summary>
    ''' Returns the marked cells of one GraphArr row over days 1 to MaxDays, so column 0 is never
    ''' read; these tests use it for rows 59 and 60.
    ''' </summary>
    Private Function Marks(row As Integer) As String()
        Return Enumerable.Range(1, MaxDays).Select(Function(d) CStr(GraphArr(row, d))).Where(Function(c) c <> ".....").ToArray()
    End Function

    <Fact>
    Sub PossibleDaysAddGoodUnchallengedDaysToTheBeaks()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   ' Row 59 is captured from the report run without possible days, to check later
                   ' that turning the option on leaves it untouched.
                   Dim beaks As String() = Marks(59)
                   Assert.Empty(Marks(60))
                   main.optPossibleDays.Checked = True
                   main.btnOK.PerformClick()
                   Assert.Equal(beaks, Marks(59))
                   Assert.NotEmpty(Marks(60))
                   For d As Integer = 1 To MaxDays
                       If CStr(GraphArr(60, d)) = "Poss." Then
                           Assert.Equal("P", SimpleArr(d))
                           ' Good transits are counted in rows 0 to 26 of the day's column.
                           Dim good As Integer = Ui.Column(d).Take(27).Count(Function(c) c <> ".....")
                           ' Bad transits are counted in rows 28 to 57; row 27 falls in neither
                           ' count.
                           Dim bad As Integer = Ui.Column(d).Skip(28).Take(30).Count(Function(c) c <> ".....")
                           ' A Poss. day needs at least two good marks and more than twice the bad
                           ' ones. For example, good 3 with bad 1 passes (3 > 2), but good 2 with
                           ' bad 1 fails because 2 > 2 is false.
                           Assert.True(good >= 2 And good > 2 * bad)
                       End If
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub ABeakBetweenTwoBadTransitsIsDoubtfulAndHasNoLuckyDay()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   ' 23 April 2010 (day 54) is clear after Venus square Mars, but Mercury squares Pluto from the 24th.
                   Assert.Equal({".???.", "$--->"}, {GraphArr(58, 54), GraphArr(59, 54)})
                   ' Day 53 is the day before the beak and day 55 the day after, so each bad
                   ' transit sits in a neighbouring column.
                   Assert.Contains("VEsMA", Ui.Column(53))
                   Assert.Contains("MEsPL", Ui.Column(55))
                   Assert.NotEqual("Lucky", GraphArr(59, 55))
               End Sub)
    End Sub

    <Fact>
    Sub OrbsWidenAndNarrowWhatIsFoundAndTheBiasWidensVenus()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.cmdSettings.PerformClick()
                   Ui.Open(Of frmSettings)().chkBias.Checked = False
                   ' The custom orb chosen by index 2 is checked below only by its effect: it
                   ' finds fewer codes than one degree.
                   Ui.Open(Of frmSettings)().cboCustomOrb.SelectedIndex = 2
                   Ui.Open(Of frmSettings)().btnSave.PerformClick()
                   main.opt1DegreeOrb.Checked = True
                   main.btnOK.PerformClick()
                   Dim oneDegree As String() = Codes()
                   main.opt2DegreeOrb.Checked = True
                   main.btnOK.PerformClick()
                   Dim twoDegrees As String() = Codes()
                   main.optCustomOrb.Checked = True
                   main.btnOK.PerformClick()
                   Dim custom As String() = Codes()
                   ' Orbs must order the finds strictly: custom finds fewer codes than one degree,
                   ' and two degrees finds more.
                   Assert.True(twoDegrees.Length > oneDegree.Length And custom.Length < oneDegree.Length)
                   ' Except compares distinct codes, so these checks show subsets (custom within
                   ' one degree, one degree within two) without counting repeats.
                   Assert.Equal(0, custom.Except(oneDegree).Count())
                   Assert.Equal(0, oneDegree.Except(twoDegrees).Count())

                   ' The bias gives Venus 2.5 degrees to Jupiter and Saturn and leaves the others at 1.
                   main.opt1DegreeOrb.Checked = True
                   ' The bias is switched on through the module field directly, after the saved
                   ' setting turned it off.
                   mIncludeBias = True
                   main.btnOK.PerformClick()
                   Dim biased As String() = Codes()
                   Dim venus = Function(c As String) c.StartsWith("VE") And (c.EndsWith("JU") Or c.EndsWith("SA"))
                   Assert.True(biased.Count(venus) > oneDegree.Count(venus))
                   ' Uranus codes must match in content and order, showing the bias touches Venus
                   ' alone.
                   Assert.Equal(oneDegree.Where(Function(c) c.StartsWith("UR")), biased.Where(Function(c) c.StartsWith("UR")))
               End Sub)
    End Sub

    <Fact>
    Sub TransitsToTheNatalMoonAreFoundOnlyWhenItIsIncluded()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 3, 2010)
                   main.btnOK.PerformClick()
                   ' On a fresh start, no code ends in the natal Moon's "MO" until chkMoon is
                   ' checked.
                   Assert.DoesNotContain(Codes(), Function(c) c.EndsWith("MO"))
                   main.chkMoon.Checked = True
                   main.btnOK.PerformClick()
                   Assert.Contains(Codes(), Function(c) c.EndsWith("MO"))
               End Sub)
    End Sub

    <Fact>
    Sub LuckyDaysLeaveOutSlowPlanetSquaresButSaturnsToThePersonalPlanets()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 11, 2011)
                   main.btnOK.PerformClick()
                   Dim lucky As String() = Codes()
                   ' cmdTransits reruns the same date as the full report, so the two code lists
                   ' differ only by the Lucky rules.
                   main.cmdTransits.PerformClick()
                   Dim full As String() = Codes()
                   ' Pluto squares natal Neptune all through; Saturn squares natal Venus in late November.
                   Assert.Contains("PLsNE", full)
                   Assert.DoesNotContain("PLsNE", lucky)
                   Assert.Contains("SAsVE", full)
                   Assert.Contains("SAsVE", lucky)
               End Sub)
    End Sub

    <Fact>
    Sub AVenusReturnInTheWindowIsShownWithTheReport()
        Ui.Run(Sub()
                   Dim main = Ui.StartAt(1, 6, 2010)
                   main.btnOK.PerformClick()
                   ' A Venus return inside the window sets AnnualReturn to "V", and the results
                   ' window shows the matching label and heart.
                   Assert.Equal("V", AnnualReturn)
                   Assert.Equal("Venus return (love)", Ui.Open(Of frmResults)().lblImage.Text)
                   Assert.True(Ui.Open(Of frmResults)().imgHeart.Visible)
               End Sub)
    End Sub
End Class
