''' <summary>
''' Checks how posted match messages fill the court panels of the three display types: conventional,
''' best of three and para. Each test opens a display with OpenDisplay(display type, courts, offset)
''' and posts JSON messages, most built by Match. It then reads the panels' label texts, colours and
''' flag images. MATCH_LOADED and MATCH_UPDATE fill a court, while INTERMEDIATE, MATCH_END,
''' NEXTMATCH and NEXTMATCH_CLEAR are checked for their effect on round wins, court clean-up and the
''' coming-up slots.
''' </summary>
Public Class MatchTests
    <Fact>
    Public Sub ConventionalPanelShowsTheMatch()
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(0, 3, 0)
        ' Updates carry running totals, and the panel shows each round's difference. Blue's 3, 9,
        ' 12 shows as 3, 6, 3 with total 12. Red's 1, 4, 10 shows as 1, 3, 6 with total 10.
        Post(Match("MATCH_LOADED", 1, "1", 0, 0), Match("MATCH_UPDATE", 1, "1", 3, 1), Match("MATCH_UPDATE", 1, "2", 9, 4), Match("MATCH_UPDATE", 1, "3", 12, 10))
        Run(Sub()
                Dim p As pnlCourtFightRegular = d.Fight(0)
                Assert.Equal("Open 2026", d.lblEvent.Text)
                Assert.Equal({"KIM A", "LEE B", "KOR", "JPN"}, {p.lblNameBlue.Text, p.lblNameRed.Text, p.lblIsoBlue.Text, p.lblIsoRed.Text})
                Assert.Equal({"Final M-58kg Round 3", "1:23", "101"}, {p.lblInfo.Text, p.lblRoundtime.Text, p.lblMatchIDCourt.Text})
                Assert.NotNull(p.imgFlagBlue)
                Assert.NotNull(p.imgFlagRed)
                Assert.Equal({"3", "6", "3", "12", "1"}, {p.lblScoreBlue_R1.Text, p.lblScoreBlue_R2.Text, p.lblScoreBlue_R3.Text, p.lblScoreBlue_Total.Text, p.lblScoreBlue_GJ.Text})
                Assert.Equal({"1", "3", "6", "10", "2"}, {p.lblScoreRed_R1.Text, p.lblScoreRed_R2.Text, p.lblScoreRed_R3.Text, p.lblScoreRed_Total.Text, p.lblScoreRed_GJ.Text})
                ' Only the round 3 label is yellow, matching the last round posted.
                Assert.Equal({Color.White, Color.White, Color.Yellow, Color.White}, {p.lblCourt1_R1.ForeColor, p.lblCourt1_R2.ForeColor, p.lblCourt1_R3.ForeColor, p.lblCourt1_GR.ForeColor})
            End Sub)
    End Sub

    <Fact>
    Public Sub ConventionalRulesForGoldenPointTotalsOffsetAndMissingRound()
        ' Offset 2 puts court 3 on the first panel.
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(0, 5, 2)
        ' Round "4" is the golden round. Its 1-0 fills the GR labels and lifts blue's total from 0
        ' to 1.
        Post(Match("MATCH_LOADED", 3, "1", 0, 0), Match("MATCH_UPDATE", 3, "4", 1, 0))
        Dim p As pnlCourtFightRegular = d.Fight(0)
        Assert.Equal({"1", "0", "1"}, Run(Function() {p.lblScoreBlue_GR.Text, p.lblScoreRed_GR.Text, p.lblScoreBlue_Total.Text}))
        Assert.Equal(Color.Yellow, Run(Function() p.lblCourt1_GR.ForeColor))

        ' Under rules 1 the totals are left to the round wins.
        Post(Match("MATCH_UPDATE", 3, "1", 7, 5, rules:=1))
        ' Blue takes round 1 by 7-5, so the totals read one round win for blue and none for red.
        Assert.Equal({"7", "1", "0"}, Run(Function() {p.lblScoreBlue_R1.Text, p.lblScoreBlue_Total.Text, p.lblScoreRed_Total.Text}))

        ' A message without a round is ignored.
        Post(Match("MATCH_UPDATE", 3, """""", 20, 20))
        ' Round 1 therefore keeps its earlier 7.
        Assert.Equal("7", Run(Function() p.lblScoreBlue_R1.Text))
    End Sub

    <Fact>
    Public Sub BestOfThreeShowsRoundScoresAndCountsRoundWins()
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(1, 3, 0)
        ' Best of three shows each round's score as sent, 5-2 then 3-4. The totals come only from
        ' the INTERMEDIATE result: awayType WIN gives red 1, while blue's 5-2 first round leaves
        ' blue at 0.
        Post(Match("MATCH_LOADED", 2, "1", 0, 0, 1), Match("MATCH_UPDATE", 2, "1", 5, 2, 1), Match("MATCH_UPDATE", 2, "2", 3, 4, 1),
             Match("INTERMEDIATE", 2, "2", 3, 4, 1, ",""result"":{""homeType"":""SCORE"",""awayType"":""WIN""}"))
        Run(Sub()
                ' Court 2 lands in FightBO3(1), since no offset is set.
                Dim p As pnlCourtFightBO3 = d.FightBO3(1)
                Assert.Equal({"KIM A", "101"}, {p.lblNameBlue.Text, p.lblMatchIDCourt.Text})
                Assert.Equal({"5", "3", "0"}, {p.lblScoreBlue_R1.Text, p.lblScoreBlue_R2.Text, p.lblScoreBlue_Total.Text})
                Assert.Equal({"2", "4", "1"}, {p.lblScoreRed_R1.Text, p.lblScoreRed_R2.Text, p.lblScoreRed_Total.Text})
                Assert.Equal(Color.Yellow, p.lblCourt1_R2.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ParaShowsRoundOneGoldenRoundAndTotals()
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(2, 3, 0)
        ' After 6-3 in round 1, the update at round 2 reads 8-3. The para panel shows it as the
        ' golden round and as the totals, with round 1 kept at 6-3.
        Post(Match("MATCH_LOADED", 3, "1", 0, 0), Match("MATCH_UPDATE", 3, "1", 6, 3), Match("MATCH_UPDATE", 3, "2", 8, 3))
        Run(Sub()
                Dim p As pnlCourtFightPara = d.FightPARA(2)
                Assert.Equal({"KIM A", "LEE B"}, {p.lblNameBlue.Text, p.lblNameRed.Text})
                Assert.Equal({"6", "8", "8", "1"}, {p.lblScoreBlue_R1.Text, p.lblScoreBlue_GR.Text, p.lblScoreBlue_Total.Text, p.lblScoreBlue_GJ.Text})
                Assert.Equal({"3", "3", "3", "2"}, {p.lblScoreRed_R1.Text, p.lblScoreRed_GR.Text, p.lblScoreRed_Total.Text, p.lblScoreRed_GJ.Text})
                Assert.Equal({Color.White, Color.Yellow}, {p.lblCourt1_R1.ForeColor, p.lblCourt1_GR.ForeColor})
            End Sub)
    End Sub

    <Fact>
    Public Sub MatchLoadedClearsAndMatchEndClearsTheCourtAfterSixtyTicks()
        ' The control panel was loaded with 3 courts; 5 are chosen afterwards.
        ShowPanel()
        SaveSetting("TELVERIX", "MultipleMatchesDisplay", "Courts", "3")
        Dim panel As TKW_Webserver = Run(Function()
                                             ScoreCourts.Clear()
                                             TimeOutCourt.Clear()
                                             Dim f As New TKW_Webserver
                                             f.Show()
                                             f.cmbCourts.SelectedIndex = 5
                                             Return f
                                         End Function)
        ' UiError is cleared so that an error raised while the court is cleaned up is caught by
        ' the last assertion.
        UiError = Nothing
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(0, 5, 0)
        ' Court 5 is Fight(4), since no offset is set.
        Dim p As pnlCourtFightRegular = d.Fight(4)
        Post(Match("MATCH_LOADED", 5, "1", 0, 0), Match("MATCH_UPDATE", 5, "4", 2, 0))
        Assert.Equal("2", Run(Function() p.lblScoreBlue_GR.Text))
        ' A new MATCH_LOADED clears the golden round score of 2 left from before. MATCH_END starts
        ' a timeout of about sixty seconds on TimeOutCourt(4).
        Post(Match("MATCH_LOADED", 5, "1", 0, 0), Match("MATCH_UPDATE", 5, "1", 4, 2), Match("MATCH_END", 5, "1", 4, 2))
        Assert.Equal({"0", "4", "KIM A"}, Run(Function() {p.lblScoreBlue_GR.Text, p.lblScoreBlue_R1.Text, p.lblNameBlue.Text}))
        Assert.True(TimeOutCourt(4).TimeOutActive)
        Assert.InRange(TimeOutCourt(4).TimeRemaining, 55, 60)

        ' With a 10 ms interval the sixty ticks pass quickly. The court is then blanked, with
        ' round time 000 and scores 0, and its timeout ends.
        Run(Sub() panel.tmrCleanCourt.Interval = 10)
        Assert.True(WaitFor(Function() p.lblNameBlue.Text = "" AndAlso p.lblRoundtime.Text = "000" AndAlso p.lblScoreBlue_R1.Text = "0"))
        Assert.False(TimeOutCourt(4).TimeOutActive)
        Assert.Null(UiError)
        Run(Sub() panel.Dispose())
    End Sub

    <Fact>
    Public Sub NextMatchFillsComingUpSlotsAndClearEmptiesThem()
        Dim d As TKW_MultipleMatches_scroll = OpenDisplay(0, 3, 0)
        ' Builds a NEXTMATCH for court 2 whose matchNo is the slot and whose matchId is 10
        ' followed by it, so slot 3 gives 103.
        Dim nextMatch = Function(slot As Integer) "{""NEXTMATCH"":{""venueNo"":2,""tournamentId"":""T1"",""matchId"":""10" & slot & """,""courtNo"":2,""matchNo"":" & slot &
            ",""blueName"":""PARK C"",""redName"":""SATO D"",""blueIso"":""KOR"",""redIso"":""JPN"",""blueFlag"":""kor"",""redFlag"":""jpn"",""weightClass"":""F-49kg"",""round"":""Semi""}}"
        Post(nextMatch(1), nextMatch(3))
        ' Court 2 is NextMatch(1). Slot 1 fills the first row and slot 3 the third, while slot 2
        ' stays blank.
        Dim p As pnlNextMatch = d.NextMatch(1)
        Run(Sub()
                Assert.Equal({"101", "PARK C", "SATO D", "KOR", "JPN", "F-49kg", "Semi"}, {p.lblMatchID1.Text, p.lblBluePlayer1.Text, p.lblRedPlayer1.Text, p.lblBlueISO1.Text, p.lblRedISO1.Text, p.lblWeightclass1.Text, p.lblRound1.Text})
                Assert.NotNull(p.imgFlagBlue1)
                Assert.Equal({"", "103"}, {p.lblMatchID2.Text, p.lblMatchID3.Text})
            End Sub)

        ' A clear for court 2 empties every slot and drops the flag images.
        Post("{""NEXTMATCH_CLEAR"":{""Courtno"": 2, ""venueNo"": 2}}")
        Run(Sub()
                Assert.Equal({"", "", ""}, {p.lblMatchID1.Text, p.lblBluePlayer1.Text, p.lblMatchID3.Text})
                Assert.Null(p.imgFlagBlue1)
            End Sub)
    End Sub
End Class
