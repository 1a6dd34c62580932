''' <summary>
''' Drives the game screen's clock routines directly. Each test resets shared game globals through
''' Screen, sets the clock string and calls Checkclock, Clockrollspecial or AwardingPP, then checks
''' the globals and the screen's controls. The tests cover how much time one roll takes, how penalty
''' timers count down and end power plays, what happens at zero, and when a trailing side may pull
''' its goalie.
''' </summary>
Public Class ClockTests
    Private Shared Function Screen() As GameScreen
        Dim game = Global.BrasaDex.My.MyProject.Forms.GameScreen
        ' These are shared globals that earlier tests leave changed, so without this reset a test
        ' could start mid-period, with a score or at period end.
        period = 1 : vscore = 0 : hscore = 0 : antitime = "00:00" : periodend = False : DELAYEDPENALTY = False
        ' "---" marks an empty penalty slot, as the check after a penalty runs out shows, so all
        ' eight slots start free.
        vpen1check = "---" : vpen2check = "---" : vpen3check = "---" : vpen4check = "---"
        hpen1check = "---" : hpen2check = "---" : hpen3check = "---" : hpen4check = "---"
        Return game
    End Function

    <Fact>
    Sub ARollTakesThirtySecondsAboveTwoMinutesAndFifteenBelow()
        UI(Sub()
               Dim game = Screen()
               time = "20:00"
               game.Checkclock()
               ' 20:00 minus a thirty-second roll gives 19:30, and antitime climbs by the same
               ' 00:30.
               Assert.Equal("19:30", game.clock.Text)
               Assert.Equal("00:30", antitime)
               time = "02:30"
               game.Checkclock()
               ' 02:30 is still above two minutes, so the roll takes thirty seconds and lands
               ' exactly on 02:00.
               Assert.Equal("02:00", time)
               ' At two minutes or less a roll takes fifteen seconds, so 02:00 becomes 01:45.
               game.Clockrollspecial()
               Assert.Equal("01:45", time)
               ' antitime was 00:30 + 00:30 = 01:00, and the fifteen-second roll brings it to
               ' 01:15.
               Assert.Equal("01:15", antitime)
           End Sub)
    End Sub

    <Fact>
    Sub APenaltyThatRunsOutReleasesItsPlayerAndEndsThePowerPlay()
        UI(Sub()
               Dim game = Screen()
               vpen1check = "VIS Skater3" : vpen1time = "0:15" : vboxtotal = 0 : hboxtotal = 0
               hpen1check = "HOM Skater1" : hpen1time = "0:30"
               hpen2check = "HOM Skater2" : hpen2time = "2:00"
               ' One visitor penalty against two home penalties leaves the visitors a man up.
               game.AwardingPP()
               Assert.True(VPOWERPLAY)
               time = "01:00"
               ' A thirty-second roll empties the visitor's 0:15 slot, cuts 0:30 to 0:15 and 2:00
               ' to 1:45, and leaves the visitors with no one boxed against two home penalties,
               ' which is the two-man advantage.
               game.Checkclock()
               Assert.Equal("---", vpen1check)
               Assert.Equal("0:15", hpen1time)
               Assert.Equal("1:45  HOM Skater2", game.hbox2.Text)
               Assert.True(VPOWERPLAY2)
               ' The second roll ends the home 0:15 penalty, so one home player stays boxed and
               ' the advantage drops back to one man.
               game.Checkclock()
               Assert.Equal("---", hpen1check)
               Assert.True(VPOWERPLAY)
               Assert.False(VPOWERPLAY2)
           End Sub)
    End Sub

    <Fact>
    Sub ZeroOnTheClockEndsPlayInThePeriod()
        UI(Sub()
               Dim game = Screen()
               time = "00:15" : actiondice = True : shotchance = True
               ' A thirty-second roll from 00:15 would go below zero, so the clock stops at 00:00,
               ' sets periodend and clears the pending action and shot flags.
               game.Checkclock()
               Assert.Equal("00:00", game.clock.Text)
               Assert.True(periodend)
               Assert.False(actiondice Or shotchance)
               ' A further call at zero leaves the time at 00:00.
               game.Checkclock()
               Assert.Equal("00:00", time)
           End Sub)
    End Sub

    <Fact>
    Sub TheTrailingSideMayPullItsGoalieInTheLastTwoMinutes()
        UI(Sub()
               Dim game = Screen()
               period = 3 : vscore = 1 : hscore = 2 : time = "02:30"
               ' In the third period, with the visitors trailing 1-2, this roll brings 02:30 to
               ' 02:00, and the trailing side gets the pull flag while the leader does not.
               game.Checkclock()
               Assert.True(vpulltime)
               Assert.False(hpulltime)
           End Sub)
    End Sub
End Class
