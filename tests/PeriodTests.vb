''' <summary>
''' Tests the end of periods, overtime, shootouts and the end of the game by writing the program's
''' shared variables directly (time, period, scores, flags) and then driving ROLLBUTTON_Click or
''' another game screen method. The tests check the flags and controls left behind. Each test relies
''' on UI abandoning any game left open, which resets that shared state before the next test.
''' </summary>
Public Class PeriodTests
    ''' <summary>
    ''' The handler is found by name through reflection, so renaming ROLLBUTTON_Click breaks these
    ''' tests at run time rather than at compile time.
    ''' </summary>
    Private Shared Sub Roll(game As GameScreen)
        Invoke(game, "ROLLBUTTON_Click", Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Sub APeriodThatEndsStartsTheNextWithTheClockReset()
        UI(Sub()
               Dim game = NewGame()
               ' With 15 seconds left, Checkclock and one roll are expected to announce the end of
               ' period 1 only: advanceperiod is set and periodend is cleared. The second roll
               ' then starts period 2.
               time = "00:15" : actiondice = True
               game.Checkclock()
               Roll(game)
               Assert.False(periodend)
               Assert.True(advanceperiod)
               Assert.Contains("end of period 1", game.pxp.Text)
               Roll(game)
               Assert.Equal(2, period)
               Assert.Equal("2", game.perscoreboard.Text)
               ' TeamsPicked chose 20-minute periods, so the new period's clock is expected back
               ' at 20:00 and antitime at 00:00.
               Assert.Equal("20:00", game.clock.Text)
               Assert.Equal("00:00", antitime)
               Assert.Equal("0", CStr(game.TeamStatBox(3, 2).Value))
               Assert.Equal("-", CStr(game.TeamStatBox(4, 2).Value))
               Assert.True(faceoff And game.vtempopanel.Visible)
           End Sub)
    End Sub

    ''' <summary>
    ''' Each row gives the ComboBox4 overtime index, the clock expected when period 4 starts (""
    ''' means no overtime), and the outcome expected after the fourth period. Type 2, for example,
    ''' gives a 05:00 overtime followed by a shootout, while type 4 ends the game tied after the
    ''' third.
    ''' </summary>
    <Theory>
    <InlineData(0, "20:00", "another overtime")>
    <InlineData(1, "20:00", "tie")>
    <InlineData(2, "05:00", "shootout")>
    <InlineData(4, "", "tie")>
    Sub ATieAfterTheThirdGoesToOvertimeAsTheChosenTypeSays(otType As Integer, otClock As String, afterOvertime As String)
        UI(Sub()
               Dim pick = TeamsPicked()
               pick.ComboBox4.SelectedIndex = otType
               Click(pick.showtime)
               Click(pick.Button8)
               Dim game = Global.BrasaDex.My.MyProject.Forms.GameScreen
               For Each endOf In {3, 4}
                   ' Setting periodend with a 2-2 score makes the next roll handle the end of a
                   ' tied period.
                   period = endOf : vscore = 2 : hscore = 2 : periodend = True
                   Roll(game)
                   If otClock = "" Then
                       Assert.True(gameend)
                       Exit For
                   End If
                   ' Only after the third does a second roll start period 4. After the fourth, the
                   ' outcome is checked without another roll.
                   If endOf = 3 Then
                       Roll(game)
                       Assert.Equal(4, period)
                       Assert.Equal(otClock, time)
                   End If
               Next
               Select Case afterOvertime
                   Case "another overtime"
                       Assert.True(advanceperiod)
                   Case "tie"
                       Assert.True(gameend)
                       Assert.Equal(vscore, hscore)
                   Case "shootout"
                       Assert.True(gotoshootout And Shootoutintro)
               End Select
           End Sub)
    End Sub

    <Fact>
    Sub APenaltyPendingAtTheHornIsCalledBeforeThePeriodEnds()
        UI(Sub()
               Dim game = NewGame()
               ' A delayed minor against the home side is still pending when 15 seconds remain.
               time = "00:15" : DELAYEDPENALTY = True : delpengo = False
               DELPENSIDE = "h" : DELPENPLAYER = "HOM Skater3" : DELPENNAME = "tripping" : DELPENTYPE = "min"
               game.Checkclock()
               Roll(game)
               ' The first roll is expected to leave the period open and set delpengo. The second
               ' roll calls the penalty, so the player reaches hpen1check, and only the third roll
               ' announces the end of the period.
               Assert.True(periodend And delpengo)
               Roll(game)
               Assert.Equal("HOM Skater3", hpen1check)
               Assert.False(DELAYEDPENALTY)
               Roll(game)
               Assert.False(periodend)
               Assert.True(advanceperiod)
           End Sub)
    End Sub

    <Fact>
    Sub AShootoutEndsWithAWinnerAndItsStats()
        UI(Sub()
               Dim game = NewGame()
               period = 4 : vscore = 1 : hscore = 1 : gotoshootout = True : Shootoutintro = True
               Dim rolls = 0
               ' The cap of 500 rolls makes a shootout that never ends fail the test instead of
               ' hanging it.
               Do Until gameend Or rolls > 500
                   Roll(game)
                   rolls += 1
               Loop
               Assert.True(gameend)
               Assert.False(gotoshootout)
               ' An even turn count of at least 6 means both sides shot the same number of times,
               ' at least three each. The winner gains one goal on the 1-1 score, which gives a
               ' total of 3.
               Assert.True(shootoutturn >= 6 And shootoutturn Mod 2 = 0)
               Assert.NotEqual(vshootoutscore, hshootoutscore)
               Assert.Equal(3, vscore + hscore)
               Assert.Equal(vscore > hscore, vshootoutscore > hshootoutscore)
               Assert.Equal(vshootoutscore, v1shootoutG + v2shootoutG + v3shootoutG + v4shootoutG + v5shootoutG + v6shootoutG + v7shootoutG + v8shootoutG + v9shootoutG + v10shootoutG)
               ' Home shots are shootoutturn \ 2, and every home miss counts as a save for a
               ' visiting goalie. For example, 6 turns with one home goal gives 2 saves.
               Assert.Equal(shootoutturn \ 2 - hshootoutscore, vg1shootoutSV + vg2shootoutSV + vg3shootoutSV)
           End Sub)
    End Sub

    <Fact>
    Sub TheEndOfTheGameHidesRollAndAnOvertimeGoalEndsIt()
        UI(Sub()
               Dim game = NewGame()
               period = 3 : vscore = 2 : hscore = 1 : periodend = True
               Roll(game)
               Assert.True(gameend)
               Assert.False(game.ROLLBUTTON.Visible)
               Assert.Contains("Final: Visitors 2, Homers 1", game.pxp.Text)
               Dim final = game.pxp.Text
               ' Once the game has ended, a further roll is expected to add nothing to the
               ' play-by-play.
               Roll(game)
               Assert.Equal(final, game.pxp.Text)
               gameend = False : game.ROLLBUTTON.Visible = True
               ' The state is restored by hand so that Goalscored can be tried as a home goal in
               ' period 4 on a 2-2 score.
               period = 4 : vscore = 2 : hscore = 2 : vpossession = False : puckcarrier = "HOM Skater0" : faceoff = False
               game.Goalscored()
               Assert.True(gameend)
               Assert.False(faceoff)
           End Sub)
    End Sub
End Class
