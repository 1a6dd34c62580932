''' <summary>
''' Covers pulling the goalie, the options panel's quick auto sim, three-star selection, and the
''' save panel's text and CSV exports. Each game comes from NewGame, state is set directly, and the
''' export files are written to the harness folder and read back once UI returns.
''' </summary>
Public Class SaveStatsTests
    <Fact>
    Sub TheTrailingSidePullsItsGoalieAndGetsHimBackAtAStoppage()
        UI(Sub()
               Dim game = NewGame()
               ' TeamsPicked set both sides to index 1, and the pull button is expected here only
               ' after the visitors are switched to index 0.
               game.vcontrol.SelectedIndex = 0
               ' The visitors trail 1-2 with 2:30 left in the third, which is expected to make
               ' Checkclock show vpull.
               period = 3 : vscore = 1 : hscore = 2 : time = "02:30"
               game.Checkclock()
               Assert.True(game.vpull.Visible)
               Click(game.vpull)
               Assert.False(vgoalie1in Or vgoalie2in Or vgoalie3in Or game.vgk.Visible Or game.vpull.Visible)
               DELAYEDPENALTY = True : DELPENSIDE = "h" : DELPENPLAYER = "HOM Skater2" : DELPENNAME = "hooking" : DELPENTYPE = "min"
               ' A delayed penalty rolled by Penaltyroll acts as the stoppage at which the pulled
               ' goalie can be sent back.
               game.Penaltyroll()
               Assert.True(game.vpull.Visible)
               Click(game.vpull)
               Assert.True((vgoalie1in Or vgoalie2in Or vgoalie3in) And game.vgk.Visible)
               Assert.Equal("PULL GOALIE", game.vpull.Text)
               Assert.Contains("returns to the crease", game.pxp.Text)
           End Sub)
    End Sub

    <Fact>
    Sub QuickAutoSimKeepsAutorollOnWhenTheOptionsClose()
        UI(Sub()
               Dim game = NewGame()
               Click(game.Button5)
               Click(game.Button6)
               Click(game.Button5)
               Assert.True(game.CheckBox1.Checked)
               game.TabchangerDISABLE.Checked = False
           End Sub)
    End Sub

    <Fact>
    Sub TheStarsFollowTheirRatings()
        UI(Sub()
               Dim game = NewGame()
               ' The expected order follows goals and then assists. v2 has 3 goals and an assist
               ' and ranks above v1 with 3 goals, while v3 with 2 goals is third despite its 5
               ' shots.
               v1sh = 3 : v1g = 3
               v2sh = 2 : v2g = 3 : v2a = 1
               v3sh = 5 : v3g = 2
               game.Calculatestars()
               Assert.Equal({"VIS Skater1", "VIS Skater0", "VIS Skater2"}, {game.star1player.Text, game.star2player.Text, game.star3player.Text})
           End Sub)
    End Sub

    <Fact>
    Sub SaveStatsNamesTheStarsAndWritesTheTextAndCsvExports()
        Dim text = Path.Combine(Folder, "game.txt")
        Dim csv = Path.Combine(Folder, "game.csv")
        File.Delete(text) : File.Delete(csv)
        UI(Sub()
               Dim game = NewGame()
               ' A shot rating of 200 with red and white dice at zero is expected to score for
               ' Skater4, with the assist to Skater12.
               vpossession = True : puckcarrier = "VIS Skater4" : assist1 = "VIS Skater12" : shotrating = 200 : reddice = 0 : whitedice = 0
               game.Shotresult()
               Click(game.Button4)
               Assert.True(game.SavePanel.Visible)
               Assert.Equal("VIS Skater4", game.star1player.Text)
               Answer(text)
               Click(game.SAVETXT)
               game.CSVvis.Checked = True
               Answer(csv)
               Click(game.SAVECSV)
               ' The InitialCSV setting is expected to remember the folder of the last CSV save.
               Assert.Equal(Folder, Global.BrasaDex.My.MySettingsProperty.Settings.InitialCSV)
           End Sub)
        Dim report = File.ReadAllText(text)
        Assert.Contains("Visitors @ Homers", report)
        Assert.Contains("(1) 00:00 VIS VIS Skater4 (VIS Skater12)", report)
        ' Matches reads a regex, where " +" means one or more spaces, so the pattern matches a
        ' line such as "VIS Skater4  1  1  1  0  1  1 " with no plus signs.
        Assert.Matches("VIS Skater4 +1 +1 +1 +0 +1 +1 ", report)
        Dim lines = File.ReadAllLines(csv)
        Assert.Equal("TEAM,PLAYER,SH,G,A,P,+/-,PIM,NOTES", lines(0))
        Assert.Contains("VIS,VIS Skater4,1,1,0,1,1,0,", lines)
        Assert.Contains("VIS,VIS Skater12,0,0,1,1,1,0,", lines)
        ' With only CSVvis checked, the expected layout is the header, the 20 visiting skaters,
        ' the goalie header and the 3 visiting goalies, which makes 25 lines.
        Assert.Equal(21, Array.IndexOf(lines, "TEAM,GOALIE,GA,SH,SV,SV%"))
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("HOM"))
        Assert.Equal(25, lines.Length)
    End Sub
End Class
