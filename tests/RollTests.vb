''' <summary>
''' Checks the roll handler and the odd-man rush calculation on a new game screen, setting shared
''' state directly before each call.
''' </summary>
Public Class RollTests
    <Fact>
    Sub ARollShowsThreeDiceAndRunsThePendingHandler()
        UI(Sub()
               Dim game = NewGame()
               ' A pending goalie scrum is expected to be resolved by the roll, which shows three
               ' dice from 0 to 9.
               goaliescrum = True : puckcarrier = "VIS Skater1" : passdefender = "HOM Skater12"
               Invoke(game, "ROLLBUTTON_Click", Nothing, EventArgs.Empty)
               For Each die In {game.reddiceshow, game.whitediceshow, game.yellowdiceshow}
                   Assert.InRange(CInt(die.Text), 0, 9)
               Next
               Assert.False(goaliescrum)
               Assert.True(goaliescrumresolve)
               Assert.True(freetoadvance)
           End Sub)
    End Sub

    <Fact>
    Sub AnOddManRushPicksTheNextFreeForwardsAfterTheReceiver()
        UI(Sub()
               Dim game = NewGame()
               ' The receiver is Skater8, Skater9 is scratched and Skater0 sits in the penalty
               ' slot, so the search is expected to skip all three and pick Skater1 and then
               ' Skater2.
               vpossession = True : whitedice = 8 : rushone = "VIS Skater8" : infractor = "3v0"
               vostatus(9) = "OUT"
               vpen1check = "VIS Skater0"
               game.oddManCalc()
               Assert.Equal("VIS Skater1", rushtwo)
               Assert.Equal("VIS Skater2", rushthree)
               ' In a 2v1 only a second attacker is picked, so rushthree stays empty.
               vpossession = False : yellowdice = 3 : rushone = "HOM Skater3" : infractor = "2v1"
               game.oddManCalc()
               Assert.Equal("HOM Skater4", rushtwo)
               Assert.Equal("", rushthree)
           End Sub)
    End Sub
End Class
