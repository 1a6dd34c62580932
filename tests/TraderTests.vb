Public Class TraderTests
    Private Shared Function Trader() As PlayerTrader
        Dim form = Global.BrasaDex.My.MyProject.Forms.PlayerTrader
        form.Show()
        Return form
    End Function

    Private Shared Function Names(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value & "")).ToArray()
    End Function

    Private Shared Function Row(grids As DataGridView(), name As String) As String()
        Dim found = grids.SelectMany(Function(g) g.Rows.Cast(Of DataGridViewRow)).First(Function(r) r.Cells(0).Value & "" = name)
        Return found.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value & "")).ToArray()
    End Function

    Private Shared Function FreeAgents(fileName As String, ParamArray records() As String) As String
        Dim full = Path.Combine(Folder, fileName)
        File.WriteAllLines(full, {"Free Agents,F~A~F,0,x,82,", "--SKATERS--,"}.Concat(records.Where(Function(r) Not r.Contains(",G,"))).Concat({"--GOALIES--,"}).Concat(records.Where(Function(r) r.Contains(",G,"))).Concat({"--END--,"}))
        Return full
    End Function

    <Fact>
    Sub ATradeSavedAndReloadedShowsThePlayersExchangedWithAdjustedPoints()
        Dim betas = TeamFile("betas.pelnorix", "Betas", "BET")
        File.WriteAllText(betas, File.ReadAllText(betas).Replace("TL,Betas Arena,82,", "TL,Betas Arena,41,"))
        Dim alphasSaved = Path.Combine(Folder, "alphas-traded.pelnorix")
        Dim betasSaved = Path.Combine(Folder, "betas-traded.pelnorix")
        File.Delete(alphasSaved) : File.Delete(betasSaved)
        UI(Sub()
               Dim t = Trader()
               Answer(TeamFile("alphas.pelnorix", "Alphas", "ALP"))
               Click(t.Button1)
               Answer(betas)
               Click(t.Button2)
               Assert.True(t.Label4.Visible)
               DoubleClick(t.visitoroffense, 0, 3)
               DoubleClick(t.homeoffense, 0, 3)
               Answer("OK")
               Click(t.SWAPPLAYERS)
               Answer(alphasSaved)
               Click(t.Button8)
               Answer(betasSaved)
               Click(t.Button9)
               Assert.Equal("SAVE TEAM", t.Button8.Text)
               Answer(alphasSaved)
               Click(t.Button1)
               Answer(betasSaved)
               Click(t.Button2)
               Assert.Equal({"BET Skater3", "1", "46"}, Row({t.visitoroffense, t.visitordefense}, "BET Skater3").Take(3))
               Assert.Equal({"ALP Skater3", "1", "12"}, Row({t.homeoffense, t.homedefense}, "ALP Skater3").Take(3))
               Assert.DoesNotContain("ALP Skater3", Names(t.visitoroffense).Concat(Names(t.visitordefense)))
           End Sub)
        UI(Sub()
               Dim pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               Answer(alphasSaved)
               Click(pick.Button1)
               Assert.Equal("BET Skater3", pick.visitoroffense(0, 0).Value)
           End Sub)
    End Sub

    <Fact>
    Sub AFreeAgentSignsAndAReleasedPlayerGoesToANewFreeAgentFile()
        Dim pool = FreeAgents("pool-sign.xegf", "Joe Free,,40,8,5,20,24,FA,AHL,")
        Dim teamSaved = Path.Combine(Folder, "signed.pelnorix")
        Dim released = Path.Combine(Folder, "released.xegf")
        File.Delete(released) : File.Delete(teamSaved)
        UI(Sub()
               Dim t = Trader()
               Answer(TeamFile("signers.pelnorix", "Signers", "SIG"))
               Click(t.Button1)
               Answer(pool)
               Click(t.Button2)
               DoubleClick(t.homeoffense, 0, 0)
               Click(t.hcut)
               DoubleClick(t.visitoroffense, 0, 3)
               Answer("OK")
               Click(t.vpaste)
               Assert.Equal("24", Row({t.visitoroffense, t.visitordefense}, "Joe Free")(6))
               Click(t.hCreateFAF)
               t.hFAFname.Text = "Released"
               Answer(released)
               Click(t.hFAFcreate)
               Assert.Equal(0, t.homeoffense.RowCount)
               Dim leaving = Array.IndexOf(Names(t.visitoroffense), "SIG Skater12")
               DoubleClick(t.visitoroffense, 0, leaving)
               Click(t.vcut)
               Answer("OK")
               Click(t.hpaste)
               Answer(teamSaved)
               Click(t.Button8)
               Answer(released, "OK")
               Click(t.Button9)
               Answer(teamSaved)
               Click(t.Button1)
               Answer(released)
               Click(t.Button2)
               Assert.Equal("24", Row({t.visitoroffense, t.visitordefense}, "Joe Free")(6))
               Assert.DoesNotContain("SIG Skater12", Names(t.visitoroffense).Concat(Names(t.visitordefense)))
               Assert.DoesNotContain("SIG Skater3", Names(t.visitoroffense).Concat(Names(t.visitordefense)))
               Assert.Equal({"SIG Skater12"}, Names(t.homeoffense))
           End Sub)
        Assert.Equal({"Released,F~A~F,0,x,82,", "--SKATERS--,", "SIG Skater12,,32,10,0,10,,,,", "--GOALIES--,", "--END--,"}, File.ReadAllLines(released))
    End Sub

    <Fact>
    Sub ATeamSavedWithReleasedPlayersPlaysAPeriod()
        Dim teamSaved = Path.Combine(Folder, "releasers-saved.pelnorix")
        File.Delete(teamSaved) : File.Delete(Path.Combine(Folder, "let-go.xegf"))
        UI(Sub()
               Dim t = Trader()
               Answer(TeamFile("releasers.pelnorix", "Releasers", "REL"))
               Click(t.Button1)
               Click(t.hCreateFAF)
               t.hFAFname.Text = "Let go"
               Answer(Path.Combine(Folder, "let-go.xegf"))
               Click(t.hFAFcreate)
               For Each grid In {t.visitoroffense, t.visitorgoalie}
                   DoubleClick(grid, 0, 0)
                   Click(t.vcut)
                   Answer("OK")
                   Click(t.hpaste)
               Next
               Answer(teamSaved)
               Click(t.Button8)
           End Sub)
        UI(Sub()
               Dim pick = TeamsPicked()
               Answer(teamSaved)
               Click(pick.Button1)
               Click(pick.showtime)
               Click(pick.Button8)
               Dim game = Global.BrasaDex.My.MyProject.Forms.GameScreen
               Do Until period = 2
                   Invoke(game, "ROLLBUTTON_Click", Nothing, EventArgs.Empty)
               Loop
           End Sub)
    End Sub

    <Fact>
    Sub AGoalieKeepsHisAgeAndBlankPointsStayBlankWhenMoved()
        File.Delete(Path.Combine(Folder, "empty.xegf"))
        UI(Sub()
               Dim t = Trader()
               Answer(FreeAgents("pool-goalie.xegf", "Sam Stop,G,40,0,27,FA,AHL,,,"))
               Click(t.Button1)
               Click(t.hCreateFAF)
               Answer(Path.Combine(Folder, "empty.xegf"))
               Click(t.hFAFcreate)
               DoubleClick(t.visitordefense, 0, 0)
               Click(t.vcut)
               Answer("OK")
               Click(t.hpaste)
               Assert.Equal({"Sam Stop", "G", "40", "0", "27"}, Row({t.homedefense}, "Sam Stop").Take(5))
               Answer(TeamFile("blanks.pelnorix", "Blanks", "BLK"))
               Click(t.Button1)
               Dim pointless = TeamFile("pointless.pelnorix", "Pointless", "PTL")
               File.WriteAllText(pointless, File.ReadAllText(pointless).Replace("20,21,22,23,24,", ",21,22,23,24,"))
               Answer(pointless)
               Click(t.Button2)
               DoubleClick(t.homeoffense, 0, Array.IndexOf(Names(t.homeoffense), "PTL Skater0"))
               Click(t.hcut)
               DoubleClick(t.visitoroffense, 0, 2)
               Answer("OK")
               Click(t.vpaste)
               Assert.Equal("", Row({t.visitoroffense, t.visitordefense}, "PTL Skater0")(2))
           End Sub)
    End Sub

    <Fact>
    Sub MenuReturnsToTheMainMenu()
        UI(Sub()
               Dim t = Trader()
               Answer("Yes")
               Click(t.Button3)
               Assert.True(t.IsDisposed)
               Assert.True(Global.BrasaDex.My.MyProject.Forms.Intro.Visible)
           End Sub)
    End Sub
End Class
