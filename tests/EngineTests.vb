''' <summary>
''' Calls the game screen's play routines directly with dice and shared globals set by the test,
''' then checks the globals, scoreboards, scoresheet grids and play-by-play text that the routines
''' update. Faceoffroll, Actionchartplay and Shotresult read reddice, whitedice and yellowdice, and
''' possession, zone and the power-play flags decide which result each roll gives. Because this
''' state is global, a test clears a flag it turns on, such as VPOWERPLAY, so that later tests start
''' at even strength.
''' </summary>
Public Class EngineTests
    <Fact>
    Sub AFaceoffGivesThePuckToTheSideTheDiceFavour()
        UI(Sub()
               Dim game = NewGame()
               ' With a faceoff at location 5 and these dice, the visitors win the draw and get
               ' the puck in zone 2, with the centre marker shown and the action dice flag set.
               faceofflocation = 5 : reddice = 2 : whitedice = 4 : yellowdice = 4
               game.Faceoffroll()
               Assert.True(vpossession)
               Assert.Equal(1, vfow)
               Assert.StartsWith("VIS ", puckcarrier)
               Assert.Equal(2D, zone)
               Assert.True(game.center.Visible)
               Assert.True(actiondice)
               ' Moving to location 8 and setting red to 7 gives the home side the puck in zone 4,
               ' and the marker moves to hhicircle.
               faceofflocation = 8 : reddice = 7
               game.Faceoffroll()
               Assert.False(vpossession)
               Assert.StartsWith("HOM ", puckcarrier)
               Assert.Equal(4D, zone)
               Assert.True(game.hhicircle.Visible And Not game.center.Visible)
               ' Each side has won one of the two faceoffs, so the cell reads 50.
               Assert.Equal("50", CStr(game.TeamStatBox(2, 10).Value))
           End Sub)
    End Sub

    <Fact>
    Sub TheChartReachesEachPlayFromTheZonesThatAllowIt()
        UI(Sub()
               Dim game = NewGame()
               ' All hundred rolls are fed in, with red as the tens digit and white as the units
               ' digit, and the set of distinct plays is collected.
               Dim plays = Function(possession As Boolean, inZone As Decimal)
                               Dim found As New HashSet(Of String)
                               vpossession = possession : zone = inZone
                               For roll = 0 To 99
                                   reddice = roll \ 10 : whitedice = roll Mod 10
                                   found.Add(game.Actionchartplay())
                               Next
                               Return found
                           End Function
               Dim everyPlay = {"Carryone", "Carrytwo", "Breakawaycarry", "Passoneclean", "Passtwoclean", "Passtwo", "Breakawaypass",
                                "Turnover", "Boardbattle", "PoP", "Penaltyroll", "DumpthePuck"}
               ' From zone 1 with the puck, every one of the twelve plays can be reached.
               Assert.Equal(everyPlay.OrderBy(Function(p) p), plays(True, 1).OrderBy(Function(p) p))
               ' Zone 1 with the puck matches zone 4 without it, and zone 4 with the puck matches
               ' zone 1 without it, so the chart mirrors by possession.
               Assert.Equal(plays(True, 1), plays(False, 4))
               ' From zone 4 with the puck, no dump or breakaway play can come up.
               Assert.False(plays(True, 4).Overlaps({"DumpthePuck", "Breakawaypass", "Breakawaycarry"}))
               Assert.Equal(plays(True, 4), plays(False, 1))
               ' From zone 2, no two-line pass can come up.
               Assert.False(plays(True, 2).Overlaps({"Passtwo", "Passtwoclean"}))
               ' A visitor power play removes the clean passes and the two-line pass from zone 1,
               ' and the flag is cleared afterwards so later tests start at even strength.
               VPOWERPLAY = True
               Assert.False(plays(True, 1).Overlaps({"Passoneclean", "Passtwo", "Passtwoclean"}))
               VPOWERPLAY = False
           End Sub)
    End Sub

    <Fact>
    Sub TheStrategyOfTheSideWithThePuckShiftsTheChart()
        UI(Sub()
               Dim game = NewGame()
               Dim play = Function(roll As Integer)
                              reddice = roll \ 10 : whitedice = roll Mod 10
                              Return game.Actionchartplay()
                          End Function
               vpossession = True : zone = 1
               ' Setting only the home tempo while the visitors hold the puck leaves rolls 58 and
               ' 92 at the base results.
               game.htempobox.SelectedIndex = 2
               Assert.Equal({"Passoneclean", "DumpthePuck"}, {play(58), play(92)})
               ' Visitor tempo 1 turns the same two rolls into Carrytwo and Breakawaypass.
               game.vtempobox.SelectedIndex = 1
               Assert.Equal({"Carrytwo", "Breakawaypass"}, {play(58), play(92)})
               ' Visitor tempo 2 gives the base pair again, but at rolls 55 and 95, so the chart's
               ' ranges have moved.
               game.vtempobox.SelectedIndex = 2
               Assert.Equal({"Passoneclean", "DumpthePuck"}, {play(55), play(95)})
               ' With home possession in zone 3, the home tempo set earlier (index 2) gives the
               ' same pair at rolls 61 and 93.
               vpossession = False : zone = 3
               Assert.Equal({"Passoneclean", "DumpthePuck"}, {play(61), play(93)})
           End Sub)
    End Sub

    <Fact>
    Sub AGoalCountsForTheScorerHisAssistantsAndAgainstTheGoalie()
        UI(Sub()
               Dim game = NewGame()
               vpossession = True : puckcarrier = "VIS Skater2" : assist1 = "VIS Skater11" : assist2 = "VIS Skater2"
               ' A shot rating of 200 with a 9-9 roll must score.
               shotrating = 200 : reddice = 9 : whitedice = 9
               game.Shotresult()
               Assert.Equal(1, vscore)
               Assert.Equal("1", game.vscoreboard.Text)
               ' VIS Skater2 sits in offense row 2, and VIS Skater11 in defense row 11 - 10 = 1.
               Assert.Equal({"1", "1", "0", "1", "1"}, Enumerable.Range(0, 5).Select(Function(c) CStr(game.voscoresheet(c, 2).Value)))
               Assert.Equal({"0", "0", "1", "1", "1"}, Enumerable.Range(0, 5).Select(Function(c) CStr(game.vdscoresheet(c, 1).Value)))
               ' The home goalie in net is chosen from the in-net flags to find his scoresheet
               ' row.
               Dim inNet = If(hgoalie1in, 0, If(hgoalie2in, 1, 2))
               Assert.Equal({"1", "1", "0", "0"}, Enumerable.Range(0, 4).Select(Function(c) CStr(game.hgscoresheet(c, inNet).Value)))
               Assert.Equal("3", vgoal(1))
               Assert.Equal(1, v3gwg)
               Assert.Contains("VIS Skater2 (VIS Skater11)", game.Scoresummary.Text)
               Assert.Equal("1", CStr(game.TeamStatBox(2, 2).Value))
               ' After the goal, play restarts with a faceoff at location 5.
               Assert.True(faceoff)
               Assert.Equal(5, faceofflocation)
           End Sub)
    End Sub

    <Fact>
    Sub AnEvenStrengthGoalGivesTheLineScoredOnAMinusAndAPowerPlayGoalNone()
        UI(Sub()
               Dim game = NewGame()
               ' Each skater's line, name and +/- on his scoresheet row.
               Dim skaters = Function(grids As DataGridView(), sheets As DataGridView())
                                 Return Enumerable.Range(0, 20).Select(Function(r) {CStr(grids(r \ 10)(1, r Mod 10).Value), CStr(grids(r \ 10)(0, r Mod 10).Value), CStr(sheets(r \ 10)(4, r Mod 10).Value)}).ToList()
                             End Function
               faceoffline = 2
               For Each powerplay In {False, True}
                   VPOWERPLAY = powerplay
                   vpossession = True : puckcarrier = "VIS Skater0" : shotrating = 200 : reddice = 0 : whitedice = 0
                   game.Shotresult()
                   Assert.All(skaters({game.Homeoffense, game.Homedefense}, {game.hoscoresheet, game.hdscoresheet}), Sub(s) Assert.Equal(If(s(0) = "2", "-1", "0"), s(2)))
                   Assert.All(skaters({game.visitoroffense, game.visitordefense}, {game.voscoresheet, game.vdscoresheet}), Sub(s) Assert.Equal(If(s(0) = "2" Or s(1) = "VIS Skater0", "1", "0"), s(2)))
               Next
               VPOWERPLAY = False
               Assert.Equal({0, -1}, {h1pm, h11pm})
               Assert.Equal(Drawing.Color.LightYellow, game.hdscoresheet.Rows(0).DefaultCellStyle.ForeColor)
           End Sub)
    End Sub

    <Fact>
    Sub ALoosePuckKeepsTheShotsResultAheadOfTheBoardBattle()
        UI(Sub()
               Dim game = NewGame()
               game.pxp.Text = "VIS Skater3 SHOOTS!"
               ' A shot rating of 0 with a 9-9 roll and yellow 7 gives a loose puck.
               vpossession = True : puckcarrier = "VIS Skater3" : shotrating = 0 : reddice = 9 : whitedice = 9 : yellowdice = 7
               game.Shotresult()
               ' The loose-puck text must be added after the SHOOTS line, with more text following
               ' it, rather than replacing that line.
               Assert.StartsWith("VIS Skater3 SHOOTS! ", game.pxp.Text)
               Assert.Matches("can't hold it, the puck is loose! \S", game.pxp.Text)
           End Sub)
    End Sub

    <Fact>
    Sub AShotOffThePostLeavesThePuckWhereTheShotWas()
        UI(Sub()
               Dim game = NewGame()
               ' The puck marker is placed at the home crease before the shot.
               game.center.Visible = False : game.hcrease.Visible = True
               ' The shooter's side wins the battle for the loose puck.
               game.visitoroffense(3, 0).Value = "9" : game.Homedefense(3, 9).Value = "0"
               game.pxp.Text = "VIS Skater3 SHOOTS!"
               ' A shot rating of -100 with a 0-0 roll and yellow 9 must hit the post.
               vpossession = True : zone = 4 : puckcarrier = "VIS Skater3" : shotrating = -100 : reddice = 0 : whitedice = 0 : yellowdice = 9
               game.Shotresult()
               Assert.Contains("Off the post!", game.pxp.Text)
               Assert.True(game.hcrease.Visible)
               Dim line = game.pxp.Text
               ' A Carryone after the post must add new play-by-play, so play goes on from the
               ' crease.
               game.Carryone()
               Assert.NotEqual(line, game.pxp.Text)
           End Sub)
    End Sub

    <Fact>
    Sub ASaveCountsAShotAndNoGoalAndAMissCountsNeither()
        UI(Sub()
               Dim game = NewGame()
               ' A shot rating of 5 with a 9-9 roll and yellow 1 must be a save.
               vpossession = False : puckcarrier = "HOM Skater4" : shotrating = 5
               reddice = 9 : whitedice = 9 : yellowdice = 1
               game.Shotresult()
               Assert.Equal(0, hscore)
               Assert.Equal(1, hshots)
               Assert.Equal("1", game.hshotscoreboard.Text)
               Assert.Equal("1", CStr(game.hoscoresheet(0, 4).Value))
               Dim inNet = If(vgoalie1in, 0, If(vgoalie2in, 1, 2))
               Assert.Equal({"0", "1", "1", "100"}, Enumerable.Range(0, 4).Select(Function(c) CStr(game.vgscoresheet(c, inNet).Value)))
               Assert.Equal(Drawing.Color.LightYellow, game.vgscoresheet.Rows(inNet).DefaultCellStyle.ForeColor)
               ' The same roll with yellow 9 must miss, so the shot count and the shooter's shot
               ' cell stay at 1.
               vpossession = False : puckcarrier = "HOM Skater4" : reddice = 9 : whitedice = 9 : yellowdice = 9
               game.Shotresult()
               Assert.Equal(1, hshots)
               Assert.Equal("1", CStr(game.hoscoresheet(0, 4).Value))
           End Sub)
    End Sub

    <Fact>
    Sub APowerPlayGoalFreesThePenalisedPlayer()
        UI(Sub()
               Dim game = NewGame()
               ' One home minor and one home major give the visitors a two-man advantage.
               hpen1check = "HOM Skater13" : hpen1type = "min" : hpen1time = "1:30" : hpenorder = 1 : hpen1order = 1
               hpen2check = "HOM Skater14" : hpen2type = "maj" : hpen2time = "4:00" : hpen2order = 2
               vboxtotal = 0 : hboxtotal = 0
               game.AwardingPP()
               Assert.True(VPOWERPLAY2)
               vpossession = True : puckcarrier = "VIS Skater0" : shotrating = 200 : reddice = 0 : whitedice = 0
               ' The power-play goal frees the player serving the minor but not the one serving
               ' the major, so the advantage drops to one man.
               game.Shotresult()
               Assert.Equal("---", hpen1check)
               Assert.Equal("0:00  ---", game.hbox1.Text)
               Assert.Equal("HOM Skater14", hpen2check)
               Assert.True(VPOWERPLAY)
               Assert.Equal(1, vppg)
               Assert.Equal(1, v1ppg)
               ' The scorer's +/- cell stays 0 because the goal came on a power play.
               Assert.Equal("0", CStr(game.voscoresheet(4, 0).Value))
               Assert.Contains("(PPG)", game.Scoresummary.Text)
           End Sub)
    End Sub

    <Fact>
    Sub AScuffleEndsWithAFaceoffOnAWhistleAndPlaysOnWithout()
        UI(Sub()
               Dim game = NewGame()
               ' A scuffle with a whistle sets a faceoff, clears infractor and takes thirty
               ' seconds, 10:00 to 09:30.
               time = "10:00" : scuffleTimeWhistle = True : infractor = "dual"
               game.Scufflesettle()
               Assert.True(faceoff)
               Assert.Equal("", infractor)
               Assert.Equal("09:30", time)
               ' Without a whistle, play resumes with the action dice, and every scuffle flag ends
               ' cleared.
               faceoff = False : actiondice = False : scuffleTime = True
               game.Scufflesettle()
               Assert.True(actiondice)
               Assert.False(faceoff Or scuffleTime Or scuffleTimeWhistle)
           End Sub)
    End Sub
End Class
