''' <summary>
''' Shows help topics for the rest of the program. Each clickable label, plus one menu-style method,
''' fills the shared default frmMsg form with a heading and a block of text and then displays it.
''' The support label is the exception: it opens a message box instead. Every frmMsg topic runs the
''' same steps in the same order: hide lblDaylightSavings, set lblHeading, reset lblMsg.Text, append
''' the topic's lines, then call Show. Because all topics write into one form, the most recent click
''' replaces whatever an earlier topic left there. The class keeps no fields of its own, and its
''' Load handler only positions the menu.
''' </summary>
Public Class frmHelpMenu

    ''' <summary>
    ''' Builds the daily-chart topic with the same steps and the same text as lblDailyChart_Click.
    ''' It takes no parameters and has no Handles clause, so nothing in this class wires it to an
    ''' event. Because the two texts match line for line, a wording change to this topic has to be
    ''' made in both places.
    ''' </summary>
    Sub mnuDailyChart_Click()

        ' Hiding the daylight-savings label first keeps it off this topic, whatever state the
        ' shared form was left in by the previous caller.
        frmMsg.lblDaylightSavings.Visible = False
        ' The heading and body are both set before Show. If frmMsg is already open, its heading is
        ' simply replaced in place.
        frmMsg.lblHeading.Text = "The Daily Chart"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "The daily chart shows the aspects the planets form between themselves on a given date." & vbCrLf & vbCrLf

        ' Each += reads the label's current text back and writes the longer string, so the label
        ' itself acts as the accumulator. Ending a paragraph with two vbCrLf leaves exactly one
        ' blank line before the next.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These aspects should not be confused with those the planets make to your birth chart." & vbCrLf & vbCrLf

        ' A single trailing vbCrLf breaks the line by hand. The label therefore shows line breaks
        ' exactly where these literals end, rather than wherever the text would reflow.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These are the configurations that the daily horoscope columns found in newspapers and" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "websites often use to make broad daily or weekly predictions for the public in general." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This report can be used to give you an extra understanding of the prevailing background" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "influences during a particular time period." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Each sun-sign is 'ruled' by a planet. Qualities of our ruling planet are reflected in our" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "personalities. The daily planetary aspects in the sky have a slightly more pronounced" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "effect on each sign, in general, if their ruling planet is aspected." & vbCrLf & vbCrLf
        ' This sentence starts a new paragraph only because the line above ended with two vbCrLf.
        ' Removing one of them would join the paragraphs with no blank line between them.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, Pluto rules the sign Scorpio. If Pluto is currently well aspected then the" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "general background influence will be mildly beneficial to all Scorpios. However, it" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "will not overrule their specific circumstances at the time but merely enhance them." & vbCrLf & vbCrLf
        ' Two line breaks after the list heading leave a blank line between it and the table of
        ' signs.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Here are the signs and their ruling planets." & vbCrLf & vbCrLf
        ' The two-column table is aligned only by the runs of spaces inside each literal. The
        ' columns line up only as well as the label's font allows, so renaming an entry means
        ' re-padding its row by hand.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Aries - Mars.                  Libra - Venus." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Taurus - Venus.              Scorpio - Pluto." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Gemini - Mercury.           Sagittarius - Jupiter." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Cancer - Moon.              Capricorn - Saturn." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Leo - Sun.                      Aquarius - Uranus." & vbCrLf
        ' The last row ends with one vbCrLf, so the message closes on a single trailing line
        ' break.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Virgo - Mercury.             Pisces - Neptune." & vbCrLf

        ' Show runs only after all the text is in place, so the form first appears with the
        ' complete topic. Show is modeless, so control returns at once and this menu stays usable
        ' while the help text is open.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' No sender or e is declared here; VB's relaxed delegate conversion lets a parameterless
    ''' method handle the Load event.
    ''' </summary>
    Private Sub frmHelpMenu_Load() Handles MyBase.Load
        ' Centres the help menu on its parent form each time Load fires, before the menu is first
        ' drawn.
        CenterToParent()
    End Sub

    ''' <summary>
    ''' Explains why only longitudes are asked for. Unlike topics that begin with their first
    ''' sentence, this one seeds lblMsg with two line breaks, which clears any earlier topic and
    ''' leaves two empty lines above the text.
    ''' </summary>
    Private Sub lblLongitudes_Click() Handles lblLongitudes.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Longitudes of Cities"
        frmMsg.lblMsg.Text = vbCrLf & vbCrLf
        ' The indent comes from the seven leading spaces in each literal, so any new line must
        ' repeat the same spaces to stay aligned with the rest.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       The software only needs the birth and current Longitude at this stage because the" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       Latitude is only required to calculate the Midheaven, Ascendant and house cusps. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       Because the planets orbit the Sun in roughly the same plane as the Earth's axis, only the" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       Longitude is needed to calculate the planet positions and aspects to the birthchart." & vbCrLf & vbCrLf
        ' This sentence is text only; nothing in this method looks up or stores city coordinates.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       To keep the download size smaller, city longitudes are not included in the program." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       The longitudes obtained by clicking on the ellipses [...] are accurate enough to use." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       To obtain the exact longitude of one of the world's +- 3 million towns and cities," & vbCrLf
        ' The topic ends with three line breaks, which leaves empty space below the last sentence
        ' before the form is shown.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       please use the longitude lookup facility at http://www.transit-reports.example/longitudes.html" & vbCrLf & vbCrLf & vbCrLf

        ' Show is called once all the longitude text is in place.
        frmMsg.Show()
    End Sub
    ''' <summary>
    ''' Explains how to run, print and save a report. The first line written is a lone vbCrLf, which
    ''' replaces any earlier topic and adds one empty line of top padding.
    ''' </summary>
    Private Sub lblRunning_Click() Handles lblRunning.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Running the Report"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = vbCrLf
        ' Body lines are indented by four spaces inside each literal, and every new line has to
        ' copy that indent to match.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Select the date from which you wish to view your Lucky Days.  Click 'OK'." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    A three-month report will be generated starting from the date you selected." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Click the 'Print' button to print the report." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    To add your own fonts or customize a report:" & vbCrLf
        ' The dashed line is plain text, typed to roughly underline the subheading above. Its
        ' length is a character count, not a measured width, so it may not match the heading
        ' exactly in a proportional font.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    ------------------------------------------" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Click the 'Print' button below the report." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    A dialog box will enable you to save the report to a text file name and folder you specify." & vbCrLf & vbCrLf

        ' Each subsection is a heading line, a dashed line, then its steps, all separated by the
        ' double break at the end of the previous block.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    To edit the report in MS-Word:" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    ----------------------------------------" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Open a new Word document and make sure the page orientation is Portrait." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Set the the font to Courier New (10 point). This is for the fixed spacing of the report." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Save this file as a blank page (e.g. template.doc), or as a document template for future use." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "    Then open the text file in NotePad, copy the contents and paste them into the Word document." & vbCrLf & vbCrLf

        ' The form is shown once the text has been fully assembled.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Explains how to read the lucky-day report. The opening assignment replaces the whole body,
    ''' so this topic needs no separate clear step.
    ''' </summary>
    Private Sub lblReading_Click() Handles lblReading.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Reading the Report"

        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "Good aspects (60 and 120 degrees) are depicted above the central date line, and bad aspects (90 and 180 degrees) below it. Conjunctions (0 degrees) vary according to the nature of the conjuncting planets." & vbCrLf & vbCrLf
        ' A single vbCrLf ends this line, so the sentence after it continues the same paragraph
        ' with no blank line.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Luck often occurs on days when there are good aspects on the top, and a final bad aspect ends." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This shape, where the good transits 'spill over' the bad, looks like a bird's beak, or a wave breaking." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The '$' rating is a rough indicator of the strength of the lucky day. It is calculated using the number and " & vbCrLf
        ' This literal has no trailing vbCrLf, so the next sentence is joined onto the same line
        ' of the label instead of starting a new one.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "quality of good transits you have on that day. Days with '$$$$' and '$$$$$' ratings are the luckiest and should be followed closely. "
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These are the days when many of the larger payouts can and will occur. " & vbCrLf & vbCrLf

        ' The paragraphs here end with a space before vbCrLf. The space is harmless because the
        ' break follows it, but it stays part of the label's text.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Lucky days have been observed to occur on the day after the $-arrow day, please bear this in mind. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You will notice that after each $-arrow day, the following day is marked as 'Lucky'. This is to remind you that " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "if luck has not yet come your way, it might still do so on the next day. However, if you did win on the $-arrow " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "day, do not gamble on the day marked as 'Lucky'. There is normally only one payout per 'beak' shape. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The best ('clear beaks') occur when there are several days of good transits following the lucky $-arrow day. " & vbCrLf & vbCrLf

        ' The '.???.' sample is literal wording for the reader; this method does not interpret or
        ' generate it.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Note: If a lucky day is represented as one or more question marks (e.g. .???.), please treat it with caution. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This means that it falls between the orbs of two bad transits below the date line, and is often not there at all. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The first planet shown is the transitting planet and the second one is the birthchart planet being aspected. " & vbCrLf
        ' 'VEcSU' is shown to the user as an example of the report's planet-pair notation. Nothing
        ' here parses such codes.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, 'VEcSU' means that Venus is currently forming a conjunction with the Sun in your birthchart. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Note that months showing a number of good Venus transits usually indicate a good month financially." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Please click the 'Explain' button to view a brief description of the influences of the planets and aspects. " & vbCrLf & vbCrLf
        ' The last literal has no trailing line break, so the message ends directly after its
        ' final sentence.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For some extra tips on how to read the report, please view http://www.transit-reports.example/faq.html"

        ' The topic appears only after the whole body, including the final unbroken line, is in
        ' the label.
        frmMsg.Show()
    End Sub


    ''' <summary>
    ''' Lists notes for advanced users. The body is restarted from a lone vbCrLf, which clears any
    ''' earlier topic and leaves one empty line above the first paragraph.
    ''' </summary>
    Private Sub lblAdvanced_Click() Handles lblAdvanced.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Advanced Users"

        ' Writing vbCrLf with = rather than += is what discards the previous topic's text. Every
        ' later line must append, or the paragraphs before it would be lost.
        frmMsg.lblMsg.Text = vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Please watch orbs made by transiting Venus (and Mercury) to the natal planets.  I would appreciate" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "some feedback regarding wins that occurred when they are the 'releasing' (below the line) planets." & vbCrLf & vbCrLf

        ' The orb figures in this paragraph are descriptive only. This method neither reads nor
        ' sets any orb value, so if the program's orbs change, this wording has to be edited by
        ' hand to stay accurate.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The software currently uses a 1.2 degree orb from transiting Venus to Uranus, Neptune and Pluto " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "as this generally produces more accurate results. Some users of this software have reported winning" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "(under the 'Beak' shape) when Mercury has barely separated from a bad aspect, sometimes by just" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "over half a degree. In addition, some payouts have been noted to occur when Venus has released" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "(moved beyond orb) by ONE degree from any square or opposition, or a conjunction with Saturn." & vbCrLf
        ' This literal and the next one have no vbCrLf. The three sentences therefore run together
        ' as one paragraph, ending only at the double break two lines further on.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "An analysis has revealed that it is often worthwhile to gamble on both days, both the day given by the "
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "program (using the Venus orb bias), as well as the previous day (when it has separated by about one degree). "
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This is because this shape usually pays well enough to easily cover both outlays." & vbCrLf & vbCrLf

        ' These long literals have no hand-placed breaks inside them, so their on-screen layout is
        ' left to the label rather than set by the string.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This aspect of the program, as well as the Mercury and Mars orbs, is still being refined. It appears to be related to the strength of the planet in the natal chart, but there is probably much more to this." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "It also seems that the more good activity there is above the line, the faster a final bad orb releases." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Wins have been noted with Saturn releasing by approximately a degree.  This means that, in all likelihood, all of the planets can act as luck-triggers when 'releasing' into an period of good transits." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Here are some concepts that do seem to be valid that have emerged by studying feedback from users." & vbCrLf & vbCrLf
        ' The list numbers are typed into the text, so inserting an item means renumbering the
        ' ones after it by hand.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "1. There is sometimes luck to be mined in the 'compression' period just before a set of bad transits begins." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "2. Some unlucky days are easily predictable. They work the exact opposite of lucky days, i.e. a last good transit ends and is swamped by a period of bad transits. The first day in particular is unlucky or difficult." & vbCrLf & vbCrLf

        ' Show is called after the numbered list is complete.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Explains the 'clear beak' idea. Its first line is assigned rather than appended, which
    ''' starts the body afresh.
    ''' </summary>
    Private Sub lblClearBeaks_Click() Handles lblClearBeaks.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Clear Beaks"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "A 'clear' beak refers specifically to the Lucky Day report." & vbCrLf & vbCrLf
        ' The exclusion of certain bad aspects described here is only stated to the user; this
        ' method does not apply or list any exclusion rule.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The reason why it only refers to this report is that certain bad aspects from slow-moving " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "planets are excluded from this report. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These aspects have been found to not inhibit the 'luck' factor. In fact, they seem at times" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "help cause the lucky event to take place." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, my best win occurred when Neptune was exactly opposing my natal Mars." & vbCrLf
        ' NEoMA follows the same transiting-planet, aspect-letter, natal-planet pattern that the
        ' reading topic illustrates with VEcSU.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Hence you will notice that Neptune opposed Mars (NEoMA) transits do not appear on " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "the Lucky Day report, only on the Full Transit report. " & vbCrLf & vbCrLf
        ' Each idea here is its own paragraph, separated by the double break at the end of the
        ' previous line.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "A clear beak occurs when there are no bad transits for a few days after the beak shape." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "After the lucky day indicated by the $-Arrow and the word 'Lucky', there should be no bad" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "transits for at least a day or two below the date line." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The longer the period of no bad transits at this time, the clearer and more defined the " & vbCrLf
        ' The closing sentence ends with one vbCrLf, and Show follows directly with no extra
        ' padding.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "beak shape is.  Please see www.transit-reports.example/example.html for a graphic showing a clear beak." & vbCrLf
        ' Show displays the topic once the final sentence has been appended.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Describes the settings screen. A lone vbCrLf resets the body and puts one empty line above
    ''' the first entry.
    ''' </summary>
    Private Sub lblSettings_Click() Handles lblSettings.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Settings"
        frmMsg.lblMsg.Text = vbCrLf
        ' Each entry is a caption, a run of spaces, then a description. Continuation lines begin
        ' with a long run of spaces so their text sits roughly under the first description, an
        ' alignment that holds only as far as the label's font allows.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Include Aspect:              These are the aspects that are included in the report. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                    The default settings only use the traditional Ptolemaic aspects." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                    These are the sextile, trine, conjunction, square and opposition." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                    The semi-sextiles(+), semi-squares(-) or inconjuncts(i) may be included." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                    The program does not currently use these aspects to calculate lucky days." & vbCrLf & vbCrLf
        ' The 0.1 to 4 degree range appears only in this help text; this method enforces no limit.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Custom Orb:                  Experiment with a Custom Orb of between 0.1 degrees and 4 degrees." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                     To enable the custom orb, select 'Custom Orb' on the Options screen." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Include Natal Moon:       Include transits of planets to the natal Moon on all reports." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Include Lucky Day Bias:   Use this toggle to turn off the Lucky Day orb bias." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                     (See the footnote in the help on Options regarding the Lucky Day orb bias.)" & vbCrLf & vbCrLf
        ' The two date formats are named here for the user; nothing in this method reads or stores
        ' a format.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Report Date Format:       Set the date format permanently for Lucky Day reports. (mm/dd or dd/mm)" & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Reset:                            Discards user changes and restores the default Lucky Days settings." & vbCrLf & vbCrLf
        ' The closing reminder ends with a single line break.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                                     Please click Save to save the settings (remember that you have adjusted them)." & vbCrLf

        ' The settings topic is shown once the reminder has been appended.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' This is the only topic that does not use frmMsg. MsgBox is modal, so the handler returns
    ''' only after the user dismisses the box, and the shared form's heading and body are left as
    ''' they were.
    ''' </summary>
    Private Sub lblSupport_Click() Handles lblSupport.Click
        ' The spaces around each line widen the box and roughly centre the two lines. The & _
        ' continuation splits one string expression across two source lines.
        MsgBox("   Please visit http://www.transit-reports.example/contact.html to    " & vbCrLf & _
               "   view FAQ or obtain contact details.   ")
    End Sub

    ''' <summary>
    ''' Explains registration and unlocking. Seeding the body with a lone vbCrLf clears any previous
    ''' topic and pads the top by one empty line.
    ''' </summary>
    Private Sub lblRegistering_Click() Handles lblRegistering.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Registering for Full Use"
        frmMsg.lblMsg.Text = vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The program will run in unregistered, demo mode when first set up or copied to a new computer." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If you wish to copy the program on to a second computer then you will need to copy the setup.exe " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "program to that computer and run it to set it up on that machine." & vbCrLf & vbCrLf
        ' Each statement here is its own paragraph, with a blank line between them from the double
        ' break.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "New members select a User ID, password and receive an Unlock code when they purchase the software. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Existing members can log on to www.transit-reports.example/login.html to obtain a current, valid Unlock code. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Once you have obtained this code, click the 'Unlock' button and paste the code into the field provided. " & vbCrLf & vbCrLf
        ' The year limit is wording only; nothing in this method checks a date or an unlock state.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This will enable you to run future reports up to the year 2050. " & vbCrLf & vbCrLf
        ' No line break follows the last sentence, so the message ends right after it.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Once the software has been unlocked, the 'Unlock' button gets replaced by a 'Close' button."

        ' Show is called after the final unbroken sentence has been appended.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Shows the upgrade topic. Both this parameterless method and the overload taking sender and e
    ''' list lblUpgrading.Click in their Handles clauses, so one click runs both. They build
    ''' identical text, so any wording change must be made in both.
    ''' </summary>
    Private Sub lblUpgrading_Click() Handles lblUpgrading.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Upgrading the Lucky Days Program"
        ' A lone vbCrLf replaces any earlier text and leaves one empty line at the top of the
        ' upgrade topic.
        frmMsg.lblMsg.Text = vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Please feel free to upgrade your program from time to time to pick up the latest version." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You can see which version you have by looking at the lower right of the main screen." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This version (v2.3) will be installed in a new folder:- Program Files/Lucky Days 2.3 " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If ever you re-install this same version 2.3 you will not lose your existing v2.3 data if you do so. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This is because Microsoft saves program data for each version and relinks it again if it is re-installed. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Also, if you own any version of the program and have previously unlocked it by entering a" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Registration (unlock)Code into it, you will not have to unlock it again on your current computer." & vbCrLf & vbCrLf
        ' The numbered steps that follow are typed as text with their own numbers and double
        ' breaks, and have to be renumbered by hand if a step is added.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "To upgrade the software, please do the following:" & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "1. Go to http://www.transit-reports.example/download.html and click on the download link." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "2. Either run the setup.exe program directly or first save on to your computer and then run it." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The program will then run as a new version separate from any older version you may have." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This will enable you to copy any of your older data to the new verson before deleting the old one." & vbCrLf & vbCrLf

        ' Show is called once the full upgrade text has been assembled.
        frmMsg.Show()
        End Sub
    ''' <summary>
    ''' Walks the user through entering birth details. The opening vbCrLf clears the previous topic
    ''' and leaves one empty line above step 1.
    ''' </summary>
    Private Sub lblBirthDetails_Click() Handles lblBirthDetails.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "How to Enter your Birth Details"
        frmMsg.lblMsg.Text = vbCrLf
        ' Steps are numbered by hand and followed by spaces; adding a step means renumbering the
        ' ones after it.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "1.    Click on the 'New' button, enter your name, then click 'OK'." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "2.    Select your Date of Birth and Time of Birth from the drop-down boxes." & vbCrLf
        ' Continuation lines use leading spaces so they sit roughly under the text of the step
        ' above. Keep the same run of spaces when adding lines.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       (If the time of birth is unknown, enter an approximate time (or 12.00 PM). The report will still" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       be accurate enough for use since the planets move a relatively small distance each day)." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "3.    Next, select the accuracy of your birth time. This is required for some subtle orb allowances." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "4.    Select whether daylight saving was in operation on your birth day, and the hours, if applicable." & vbCrLf & vbCrLf
        ' The ellipses and map described here belong to another screen; this method only shows the
        ' instructions.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "5.    Then select the Longitude of your place of birth.  If you do no know this, click the ellipses [...] " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       next to the Birth Longitude boxes and click on the map on the approximate place of your birth." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "6.    Finally, select the Longitude where you currently reside, or click the ellipses to use the map." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "7.    If you wish to save these details, click on the 'Save' button." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       If you save more than one person, the system will ask you whether you wish to save this" & vbCrLf
        ' The Yes/No choice is only described to the user; this method neither asks it nor saves
        ' anything.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "       person as 'default' (top of the list). Click 'Yes' to do so, else 'No' to save at the end of the list." & vbCrLf & vbCrLf

        ' Show is called once all seven steps are in place.
        frmMsg.Show()

    End Sub
    ''' <summary>
    ''' Shows the progressed-planets topic. The standard sender and e match the Click event
    ''' signature but are never read. Because the method is Public, other code can call it directly
    ''' with any arguments, Nothing included.
    ''' </summary>
    Public Sub lblProgressedPlanets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProgressedPlanets.Click

        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Progressed Planets"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "Progressed planet influences work on a 'day for a year' basis from the day of your birth." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This is because a planet forming an aspect to your birth chart during the early days of your life " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "influences you in the same manner when you are the same number of years old. " & vbCrLf & vbCrLf

        ' This example restates the day-for-a-year rule from the paragraph above: a contact 30
        ' days after birth maps to age 30.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, if the planet Venus forms a conjunction with your Sun when you are 30 days old, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "you can expect the same beneficial influence when you are 30 years old." & vbCrLf & vbCrLf

        ' The start-date rule is described to the user only; this method does not set any report
        ' date.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If you select the Progressed Planets option, the report Start Date will therefore be your birth date." & vbCrLf & vbCrLf

        ' Orb widths mentioned here are wording only; no calculation in this method uses them.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The influence of a progressed planet aspect can be fully felt when the aspect is within a degree, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "and then fading away steadily as the aspect separates by a degree." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The closer the aspect is to 'exact' the stronger the influence, especially during the period " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "when this aspect is approaching." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Nobody really knows why they work, but they work well and with uncanny accuracy." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Extra-ordinary events can often occur when a progressed aspect is near its peak. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Progressions can therefore be used as a reliable method of prediction. " & vbCrLf & vbCrLf

        ' This paragraph ends with a single vbCrLf, and the next line is the last one appended
        ' before Show.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You should not place too much emphasis on them or be dismayed when facing the difficult ones." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "We all get them and they often help to improve situations that need attention or re-orientation." & vbCrLf

        ' Show runs after the final advice line has been added.
        frmMsg.Show()

    End Sub


    ''' <summary>
    ''' Shows the progressed-Moon topic. Like the other Public handlers, it ignores sender and e, so
    ''' it can be invoked from code as well as by a click.
    ''' </summary>
    Public Sub lblProgressedMoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProgressedMoon.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "The Progressed Moon"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "The progressed Moon is known as the 'Timer of Events'. The effects only last about a month." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "As with planet progressions, the position of the Moon as it forms aspects to your birth chart " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "during the first few months of your life correlate with events that occur later in your life." & vbCrLf & vbCrLf

        ' This example uses the same day-for-a-year mapping: day 20 after birth corresponds to the
        ' 20th year.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, if the Moon forms a conjunction with your natal Venus when you are 20 days old, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "you can often expect the same good influence around the exact contact during your 20th year." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Progressed Moon aspects usually fire in a remarkably accurate manner. As a result, they can " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "be used to 'rectify' or validate the accuracy of a birth chart." & vbCrLf & vbCrLf

        ' The rectification example below follows from the rule in this text: 24 hours stand for
        ' 12 months, so one month of error corresponds to 24 / 12 = 2 hours of birth time.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Because the progressed Moon moves about 12 to 14 degrees per day, and each day after your " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "birth represents one year of your life, the exact dates of events correlate to exact times " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "the transitting Moon made to points in your birthchart in the first few months of your life." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Hence, 12 months correlate to 24 hours, and as a result, if you find that events consistently occur, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "for example, one month before the exact  progressed moon date that they should have, then " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "it is likely that your correct birth time is two hours later than that which you previously thought. " & vbCrLf & vbCrLf

        ' Rectification is only explained here; this method changes no birth time.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "To rectify a birth chart, adjust the birth time until the events best match progressed Moon dates. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Your chances of winning money increases around the dates of fortunate progressed Moon aspects. " & vbCrLf
        ' The last line ends with one vbCrLf, leaving a single break before Show.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "At these times, look closely at fortunate transits or the beak shape for a potentially good win. " & vbCrLf

        ' The form is shown once the whole Moon topic is written.
        frmMsg.Show()


    End Sub

    ''' <summary>
    ''' This is the clicked version of the daily-chart topic, wired to lblDailyChart.Click. Its text
    ''' matches mnuDailyChart_Click line for line.
    ''' </summary>
    Public Sub lblDailyChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDailyChart.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "The Daily Chart"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "The daily chart shows the aspects the planets form between themselves on a given date." & vbCrLf & vbCrLf

        ' Each paragraph of the daily-chart text ends with a double break, the same as in
        ' mnuDailyChart_Click, so the two produce identical output.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These aspects should not be confused with those the planets make to your birth chart." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These are the configurations that the daily horoscope columns found in newspapers and" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "websites often use to make broad daily or weekly predictions for the public in general." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This report can be used to give you an extra understanding of the prevailing background" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "influences during a particular time period." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Each sun-sign is 'ruled' by a planet. Qualities of our ruling planet are reflected in our" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "personalities. The daily planetary aspects in the sky have a slightly more pronounced" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "effect on each sign, in general, if their ruling planet is aspected." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, Pluto rules the sign Scorpio. If Pluto is currently well aspected then the" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "general background influence will be mildly beneficial to all Scorpios. However, it" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "will not overrule their specific circumstances at the time but merely enhance them." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Here are the signs and their ruling planets." & vbCrLf & vbCrLf
        ' The sign table is padded with spaces for alignment in the same way as the other copy of
        ' this topic. Both copies need re-padding if an entry changes.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Aries - Mars.                  Libra - Venus." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Taurus - Venus.              Scorpio - Pluto." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Gemini - Mercury.           Sagittarius - Jupiter." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Cancer - Moon.              Capricorn - Saturn." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Leo - Sun.                      Aquarius - Uranus." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Virgo - Mercury.             Pisces - Neptune." & vbCrLf

        ' Show displays the daily chart once the last table row has been appended.
        frmMsg.Show()
    End Sub
    ''' <summary>
    ''' Explains the time-of-day option. Unlike most topics, it starts lblMsg from an empty string,
    ''' so the first sentence sits on the very top line with no padding.
    ''' </summary>
    Public Sub lblGamblingTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGamblingTime.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Time at which to calculate planet positions"
        ' Assigning an empty string clears the previous topic, and the appends that follow build
        ' on nothing.
        frmMsg.lblMsg.Text = ""
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The lucky day software needs to calculate the planet positions for a particular time each day." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This option sets the time at which the planet positions are calculated for the reports." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Note that, because the planets move relatively slowly, this will seldom change the report output." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "It is more likely to affect the dates when a transit is made by Mercury." & vbCrLf & vbCrLf
        ' The Mercury morning/afternoon case is an illustration for the user; nothing here
        ' computes positions or times.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "For example, it is possible that a Mercury transit is within orb (range) of an aspect in the morning, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "but has moved out of orb in the afternoon." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If you experiment with this option, noting Mercury transits in particular, you might occasionally " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "see a Mercury transit shift by a day either way as a result." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You should therefore set this time to the approximate time of day you will be gambling at or" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "interested in so that the report output can be as accurate as possible." & vbCrLf & vbCrLf
        ' This append adds two more breaks after a line that already ended with two, leaving four
        ' trailing line breaks of empty space at the bottom.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + vbCrLf & vbCrLf
        ' Show runs once the padded text is complete.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Describes every report option. The body is cleared to an empty string first, so the 'Report
    ''' Type:' caption starts on the top line.
    ''' </summary>
    Public Sub lblOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOptions.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Report Options"
        frmMsg.lblMsg.Text = ""
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Report Type:" & vbCrLf
        ' The asterisk after 'bias' points to the '*Orb Bias' footnote appended near the end of
        ' this same text.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Lucky Days:        The default Lucky Days report which uses a bias* and excludes certain bad aspects." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Full Transits:       Excludes the Lucky Day bias and includes all transit aspects within orb." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Progressed Planets:  Your 'day for a year' secondary progressions starting from the day of your birth." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Progressed Moon:    Lists the dates of your progressed Moon (the 'timer of events') aspects." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Daily Chart:        Displays the daily (horary) aspects the planets form between themselves." & vbCrLf & vbCrLf
        ' The two day-selection entries form their own block, separated from the report types by
        ' the double break above.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Luckiest Days:    These are days identified by the beak shape, as well as other well aspected days." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Possible Days:   Check this option to include days that have good, relatively unchallenged transits." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Orb:" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "1 Degree:           Uses the default 1 degree orb and includes the Lucky Day orb bias*" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "2 Degree:           Uses a 2 degree orb for all calculations and includes the Lucky Day orb bias." & vbCrLf
        ' This line ends with one break and the next begins with a space. The Calendar entry
        ' therefore starts on its own line, slightly indented compared with the orb entries.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Custom:             To experiment with orbs, click this option and set the orb on the Settings screen." & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + " Calendar:          Shows your lucky days as blue blocks on a monthly calendar. Also includes possible days." & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + " Include Moon:   Include transits to the natal Moon position for the report. See help on Settings." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         On average, it is better to leave this option unchecked for the Lucky Day reports." & vbCrLf & vbCrLf
        ' The orb values in this footnote are text only. Nothing here reads the program's orb
        ' settings, so they must be kept in step by hand with whatever code applies the bias.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + " *Orb Bias          A 2.5 degree orb for transits of Venus to Jupiter and Saturn." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         A 1.2 degree orb is for transits from Venus to Uranus, Neptune and Pluto." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         A 1 degree orb is used from Venus to Mars, and 0.7 degrees for all transits to Mercury. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         Uses 1.1 degrees for bad aspects from Mars." & vbCrLf

        ' The Mercury release range is wording for the user; no value in this method depends on
        ' it.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         The transitting Mercury orb is currently set at 1 degree, but has been observed to " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         release from a square or opposition anywhere between 0.5 and 1.8 degrees." & vbCrLf
        ' The last literal has no line break, so the footnote ends the message without trailing
        ' space.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "                         (This particular release can therefore make a lucky day fire a day earlier)"
        ' Show is called after the footnote's final unbroken line.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Explains how the lucky-day idea works. It is Private but still takes sender and e, which it
    ''' does not use.
    ''' </summary>
    Private Sub lblHow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHow.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "How Does it Work?"

        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "On any given day, you may have so-called 'good' and 'bad' planetary aspects (transits) acting on you. " & vbCrLf & vbCrLf
        ' Each short statement here gets its own paragraph through the double break at its end.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The program shows the good aspects above the date line and the bad ones below it." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Lucky days tend to occur when there are one or more good aspects in effect when the last 'bad' " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "aspect goes out of 'orb' (range). This pattern exists fairly often at times when people experience " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "the phenomenon known as 'luck'.  All of the planets have been observed to bring luck. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If you depict these transits graphically (see www.transit-reports.example/example.html), with the good aspects " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "above a horizontal line and the bad below, a shape is sometimes formed that looks like a bird's beak, " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "with the last curved top arc(s) extending further over than the last curved bottom arc." & vbCrLf & vbCrLf
        ' A single break ends this line, so the statistics that follow stay in the same paragraph.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "On the day after the last bad transit, lucky events often occur.  Usually there is a single lucky payout or event." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "An analysis of wins made over a period of 14 years revealed that this 'beak' shape is in operation in over " & vbCrLf
        ' No break ends this literal, so it and the next sentence form one line in the label.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "60 percent of lucky days. In other words, if you look back on 10 winning days, 6 or more will occur "
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "when this shape is in effect. Other wins tend to occur when there are upwards of 6 or 8 good transits on the same day. " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "These generally pay less and are much harder to accurately pinpoint. Also, please bear in mind that good transits don't necessarily bring money. There are many ways luck can manifest itself in your life." & vbCrLf & vbCrLf
        ' This long paragraph has no internal breaks, so its wrapping is left entirely to the
        ' label.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Your Lucky Day should fall on the day of the draw, game or race. It does not seem to matter when you purchase your ticket. Stock market traders, however, unless they know the date on which they will be closing their trades, should always try and make their purchases under good aspects. In particular, you should try and avoid making financial decisions when bad Saturn, Uranus, Neptune or Pluto aspects are affecting you." & vbCrLf & vbCrLf
        ' The & _ continuation spreads one append across two source lines; both sentences are
        ' added to the label in a single assignment.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Please note:  It takes a little time to learn to follow your transits the way the software displays them." & vbCrLf & _
            "If it is a little too technical to begin with, check the 'Calendar' option for a simplified version." & vbCrLf & vbCrLf

        ' Show runs after the two-part note has been appended.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' Explains solar arcs. Its opening assignment starts the body afresh with the first sentence.
    ''' </summary>
    Private Sub lblSolar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSolar.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Solar Arcs"
        ' Assigning the first line resets the shared label before this topic's text is added.
        frmMsg.lblMsg.Text = "Solar Arcs (Primary Directions) are of at least equal importance to progressed planets (also known as" & vbCrLf
        ' This continues the sentence begun in the opening assignment, which ended with a single
        ' break, so the two lines read as one paragraph.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Secondary Progressions) and involve adding about a degree a year to your natal planet positions." & vbCrLf & vbCrLf

        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Many astrologers feel that they are even more important than secondary progressions since their " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "effects are said to manifest more as external events than the 'internalized' effects of progressions." & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This does not mean that progressions do not correlate with physical events: they do, just less so." & vbCrLf & vbCrLf
        ' The 0.98 degree average is quoted text; this method does no arc calculation.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The average movement is a little less, or more, than one degree as it relates to the Sun's " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "actual daily movement for each day following your birth (the average is 0.98 degrees)." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The effects of their aspects therefore occur slightly later, or earlier, each year as life progresses." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If we simply add 1 to each degree for each year of life they are fairly accurate up to around age 30" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "but by age 60 this slight variation from an exact degree can cause a discrepancy of over 2 years." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "They have not been included on the main screen to keep the program relatively simple to follow." & vbCrLf & vbCrLf
        ' The way to open Solar Arc reports is described to the user only; this method does not
        ' open any report.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You can run Solar Arc reports by clicking the word 'Your' near the top of the main screen." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Note that it is generally accepted that only the conjunctions, squares and oppositions (as well as " & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "the semi-squares and inconjunctions) are relevant. " & vbCrLf & vbCrLf

        ' The aspect set actually included in reports is only described here and is not read from
        ' any setting in this method.
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "However, all the aspects are included in the report in case you disagree with this or would" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "like to test this or make your own evaluations." & vbCrLf & vbCrLf

        ' Show displays the solar arc topic once its last paragraph is in place.
        frmMsg.Show()
    End Sub

    ''' <summary>
    ''' This overload takes the standard sender and e, which it ignores. It handles
    ''' lblUpgrading.Click together with the parameterless method above, and both write the same
    ''' heading and body to frmMsg.
    ''' </summary>
    Private Sub lblUpgrading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUpgrading.Click
        frmMsg.lblDaylightSavings.Visible = False
        frmMsg.lblHeading.Text = "Upgrading the Lucky Days Program"
        ' Resetting to a lone vbCrLf here repeats the other overload's reset, so the body is
        ' rebuilt from scratch whichever of the two runs last.
        frmMsg.lblMsg.Text = vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Please feel free to upgrade your program from time to time to pick up the latest version." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "You can see which version you have by looking at the lower right of the main screen." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This version (v2.3) will be installed in a new folder:- Program Files/Lucky Days 2.3 " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "If ever you re-install this same version 2.3 you will not lose your existing v2.3 data if you do so. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This is because Microsoft saves program data for each version and relinks it again if it is re-installed. " & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Also, if you own any version of the program and have previously unlocked it by entering a" & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "Registration (unlock)Code into it, you will not have to unlock it again on your current computer." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "To upgrade the software, please do the following:" & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "1. Go to http://www.transit-reports.example/download.html and click on the download link." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "2. Either run the setup.exe program directly or first save on to your computer and then run it." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "The program will then run as a new version separate from any older version you may have." & vbCrLf & vbCrLf
        frmMsg.lblMsg.Text = frmMsg.lblMsg.Text + "This will enable you to copy any of your older data to the new verson before deleting the old one." & vbCrLf & vbCrLf

        ' Show is called again on the already-visible form, which stays open with the same upgrade
        ' text.
        frmMsg.Show()
    End Sub

End Class
