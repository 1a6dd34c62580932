''' <summary>
''' Exercises team select: loading rosters, carrying options to the next form through saved
''' settings, scratching players and swapping lines by double-click, rejecting a bad team file, and
''' the MENU and EXIT buttons. Most tests start from TeamsPicked, which loads two generated team
''' files and sets CPU control, 20-minute periods and a home host.
''' </summary>
Public Class TeamSelectTests
    <Fact>
    Sub AdvanceThenNextOpensTheGameWithBothRosters()
        UI(Sub()
               Dim pick = TeamsPicked()
               Assert.Equal("Visitors", pick.visitorname.Text)
               ' Defence rows come from skaters 10 to 19, so row 9 holds Skater19.
               Assert.Equal("HOM Skater19", pick.Homedefense(0, 9).Value)
               ' Index 1 is expected to give 15-minute periods, where index 0 gives 20:00.
               pick.ComboBox3.SelectedIndex = 1
               Click(pick.showtime)
               Click(pick.Button8)
               Dim game = Global.BrasaDex.My.MyProject.Forms.GameScreen
               Assert.True(game.Visible)
               Assert.Equal("VIS Skater0", game.visitoroffense(0, 0).Value)
               Assert.Equal("HOM GoalieA", game.Homegoalie(0, 0).Value)
               Assert.Equal("15:00", game.clock.Text)
               Assert.True(game.ROLLBUTTON.Enabled)
           End Sub)
    End Sub

    <Fact>
    Sub OptionsSavedByOneTeamSelectComeBackInTheNext()
        UI(Sub()
               Dim pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               pick.ComboBox3.SelectedIndex = 2
               pick.ComboBox4.SelectedIndex = 4
               ' Each toggle is clicked only from its opposite state, so the test holds whatever
               ' settings an earlier run saved.
               If pick.Button9.Text = "HOME HOSTS" Then Click(pick.Button9)
               If pick.Button12.Text = "ON" Then Click(pick.Button12)
               If pick.hcontrolBUTT.Text = "HUMAN" Then Click(pick.hcontrolBUTT)
               pick.NeutralName.Text = "Lakeside"
               Global.BrasaDex.My.MySettingsProperty.Settings.Save()
               ' Disposing the form and reloading the settings makes the next default instance
               ' read the stored values.
               pick.Dispose()
               Global.BrasaDex.My.MySettingsProperty.Settings.Reload()
               pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               Assert.Equal(2, pick.ComboBox3.SelectedIndex)
               Assert.Equal(4, pick.ComboBox4.SelectedIndex)
               Assert.Equal("NEUTRAL SITE", pick.Button9.Text)
               Assert.Equal(1, pick.ComboBox5.SelectedIndex)
               Assert.Equal("Lakeside", pick.NeutralName.Text)
               Assert.Equal(1, pick.ComboBox7.SelectedIndex)
               Assert.Equal(1, pick.hcontrol.SelectedIndex)
               Assert.Equal("SOUND: ON", pick.Button5.Text)
           End Sub)
    End Sub

    <Fact>
    Sub VisitorDoubleClicksScratchAPlayerAndSwapTwoLines()
        UI(Sub()
               Dim pick = TeamsPicked()
               ' A double-click in column 0 toggles the scratch: the first gives "OUT" and a
               ' second clears it.
               DoubleClick(pick.visitoroffense, 0, 3)
               Assert.Equal("OUT", vostatus(3))
               DoubleClick(pick.visitoroffense, 0, 3)
               Assert.Equal("", vostatus(3))
               DoubleClick(pick.visitorgoalie, 0, 2)
               Assert.Equal("OUT", vgstatus(2))
               ' Double-clicks in column 1 on two rows swap their line numbers. Offence row 2
               ' (skater 2) holds 1 and defence row 7 (skater 17) holds 4, so after the swap they
               ' read 4 and 1.
               DoubleClick(pick.visitoroffense, 1, 2)
               DoubleClick(pick.visitordefense, 1, 7)
               Assert.Equal("4", pick.visitoroffense(1, 2).Value)
               Assert.Equal("1", pick.visitordefense(1, 7).Value)
               ' Offence row 9 holds 3 and row 0 holds 1. After the swap the pick is expected to
               ' be cleared and the first cell's colour restored.
               DoubleClick(pick.visitoroffense, 1, 9)
               DoubleClick(pick.visitoroffense, 1, 0)
               Assert.Equal("1", pick.visitoroffense(1, 9).Value)
               Assert.Equal("3", pick.visitoroffense(1, 0).Value)
               Assert.False(vlineswapNOW)
               Assert.Equal(pick.visitorname.BackColor, pick.visitoroffense(1, 2).Style.BackColor)
           End Sub)
    End Sub

    <Fact>
    Sub AHomeTeamLoadsWhateverItsExtensionsCaseAndARejectedOneTurnsStartOff()
        UI(Sub()
               Dim pick = TeamsPicked()
               ' The upper-case extension is expected to load like the lower-case one.
               Answer(TeamFile("upper.PELNORIX", "Uppers", "UPP"))
               Click(pick.Button2)
               Assert.Equal("Uppers", pick.homename.Text)
               Assert.True(pick.showtime.Enabled)
               Dim noGoalies = TeamFile("nogoalies.pelnorix", "Empties", "EMP")
               ' Each goalie name becomes a space, so the file has no goalies. The load is then
               ' expected to show a message, answered "OK", and to leave start disabled.
               File.WriteAllText(noGoalies, Text.RegularExpressions.Regex.Replace(File.ReadAllText(noGoalies), "EMP Goalie\w", " "))
               Answer(noGoalies, "OK")
               Click(pick.Button2)
               Assert.False(pick.homename.Visible)
               Assert.False(pick.showtime.Enabled)
           End Sub)
    End Sub

    <Fact>
    Sub MenuReturnsToTheMainMenuAndExitEndsTheProgram()
        UI(Sub()
               Dim pick = TeamsPicked()
               ' Confirming MENU disposes team select and shows Intro. Confirming EXIT from a new
               ' team select disposes the menu too.
               Answer("Yes")
               Click(pick.Button3)
               Assert.True(pick.IsDisposed)
               Assert.True(Global.BrasaDex.My.MyProject.Forms.Intro.Visible)
               pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               Dim menu = Global.BrasaDex.My.MyProject.Forms.Intro
               Answer("Yes")
               Click(pick.Button4)
               Assert.True(menu.IsDisposed)
           End Sub)
    End Sub
End Class
