''' <summary>
''' Loads a team file into the Developer form, enters the same season for every player, runs the
''' development step and checks the saved file field by field and through TeamSelect. AgedTeam
''' appends the extra lines the creator writes so that age fields exist at fixed positions. Develop
''' fills every stat box before clicking DEVELOPBUTTON. Other tests cover a team with an empty
''' skater slot, which keys the stat boxes accept, and the return to the main menu.
''' </summary>
Public Class DeveloperTests
    ''' <summary>A team file with the creator's third-kit, logo and age fields, 227 in all.</summary>
    Private Shared Function AgedTeam(fileName As String, team As String, abbr As String) As String
        Dim full = TeamFile(fileName, team, abbr)
        ' Every skater is 25 except the first three, who are set to 24, 21 and 30 to reach
        ' different age rules. The third appended line gives the goalies the ages 31, 22 and 36.
        Dim ages = Enumerable.Repeat("25", 20).ToArray()
        ages(0) = "24" : ages(1) = "21" : ages(2) = "30"
        File.AppendAllLines(full, {"x,,,,,,,,,x,", String.Join(",", ages) & ",", "31,22,36,,,,,,,,", New String(","c, 30)})
        Return full
    End Function

    Private Shared Function Loaded(file As String) As Developer
        Dim form = Global.BrasaDex.My.MyProject.Forms.Developer
        form.Show()
        Answer(file)
        Click(form.Button1)
        Return form
    End Function

    ''' <summary>Enters the same season for every skater and goalie, then develops.</summary>
    Private Shared Sub Develop(form As Developer)
        ' This is one season of stats, keyed by the part of the box name that names the stat.
        Dim skater As New Dictionary(Of String, String) From {{"GP", "82"}, {"SH", "100"}, {"G", "20"}, {"PTS", "60"}, {"PIM", "41"}, {"PLUS", "4"}}
        ' Box names are side & stat & index. vo and vd are the two skater grids, and indices 0 to
        ' 9 in each cover all twenty skaters.
        For i = 0 To 9
            For Each side In {"vo", "vd"}
                For Each stat In skater
                    form.Controls.Find(side & stat.Key & i, True)(0).Text = stat.Value
                Next
            Next
        Next
        For i = 0 To 2
            form.Controls.Find("vgGP" & i, True)(0).Text = "60"
            form.Controls.Find("vgSH" & i, True)(0).Text = "1000"
            form.Controls.Find("vgSV" & i, True)(0).Text = "95"
        Next
        ' The button is checked as enabled only after every box holds a value.
        Assert.True(form.DEVELOPBUTTON.Enabled)
        ' "OK" is supplied for the prompt that follows the develop click.
        Answer("OK")
        Click(form.DEVELOPBUTTON)
    End Sub

    <Fact>
    Sub ATeamDevelopedAndSavedChangesRatingsAndAgesByTheRules()
        Dim saved = Path.Combine(Folder, "developed.pelnorix")
        File.Delete(saved)
        UI(Sub()
               Dim form = Loaded(AgedTeam("aged.pelnorix", "Agers", "AGE"))
               Develop(form)
               Answer(saved)
               Click(form.Button8)
           End Sub)
        Dim team = Fields(saved)
        Dim skater = Function(name As String)
                         ' A skater's slot is (name index - 23) \ 5. The lambda takes two fields
                         ' from the slot's own group and one field each from the blocks that start
                         ' at 131 and 167, indexed by the same slot.
                         Dim slot = (Array.IndexOf(team, name) - 23) \ 5
                         Return {team(25 + 5 * slot), team(131 + slot), team(26 + 5 * slot), team(27 + 5 * slot), team(167 + slot)}
                     End Function
        ' G%, points, +/-, PIM and age: a 24-year-old weighs last season a quarter, a 21-year-old a
        ' third, and a 30-year-old may not rise.
        Assert.Equal({"14", "30", "1", "18", "25"}, skater("AGE Skater0"))
        ' Each age rises by one: 24, 21 and 30 become 25, 22 and 31.
        Assert.Equal({"14", "34", "1", "20", "22"}, skater("AGE Skater1"))
        Assert.Equal({"10", "22", "0", "10", "31"}, skater("AGE Skater2"))
        ' Goalies: name, ADJ, then GP and age; past 34 ADJ rises by one to at most 2.
        Assert.Equal({"AGE GoalieA", "-3", "AGE GoalieB", "-2", "AGE GoalieC", "2"}, team.Skip(123).Take(6))
        ' Fields 151 to 153 hold the goalies' GP.
        Assert.Equal({"38", "38", "32"}, team.Skip(151).Take(3))
        ' Fields 187 to 189 hold the goalie ages, 31, 22 and 36 each raised by one. This is why
        ' the 37-year-old GoalieC's adjustment reaches 2.
        Assert.Equal({"32", "23", "37"}, team.Skip(187).Take(3))
        Assert.Equal(228, team.Length)
        UI(Sub()
               Dim pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               Answer(saved)
               Click(pick.Button1)
               Assert.Equal("Agers", pick.visitorname.Text)
               Assert.Equal("AGE GoalieA", pick.visitorgoalie(0, 0).Value)
           End Sub)
    End Sub

    <Fact>
    Sub ATeamWithAnEmptySlotDevelopsAndKeepsTheSlotLast()
        Dim holey = TeamFile("holey.pelnorix", "Holes", "HOL")
        ' The two Replace calls blank the five fields of HOL Skater5 and the first value of the
        ' "25,26,27,28,29," run, leaving a hole in the skater data.
        File.WriteAllText(holey, File.ReadAllText(holey).Replace("HOL Skater5,3,7,0,10,", ",,,,,").Replace("25,26,27,28,29,", ",26,27,28,29,"))
        UI(Sub()
               Dim form = Loaded(holey)
               Develop(form)
               Assert.True(form.Button8.Enabled)
               ' The empty slot must end up in the last defense row, index 9.
               Assert.Equal("", form.visitordefense(0, 9).Value & "")
               ' The other 19 rows across both grids must still hold names.
               Assert.Equal(19, form.visitoroffense.Rows.Cast(Of DataGridViewRow).Concat(form.visitordefense.Rows.Cast(Of DataGridViewRow)).Count(Function(r) r.Cells(0).Value & "" <> ""))
           End Sub)
    End Sub

    <Fact>
    Sub StatBoxesTakeDigitsAndOnlyPlusMinusTakesAMinusSign()
        UI(Sub()
               Dim form = Global.BrasaDex.My.MyProject.Forms.Developer
               Assert.True(Refused(form.voGP0, "a"c))
               ' vgSV2 is a goalie box, so it refuses the minus sign that PLUS boxes accept.
               Assert.True(Refused(form.vgSV2, "-"c))
               Assert.False(Refused(form.vdSH9, "7"c))
               Assert.False(Refused(form.vdPLUS3, "-"c))
               ' PLUS boxes still refuse letters.
               Assert.True(Refused(form.voPLUS0, "x"c))
           End Sub)
    End Sub

    <Fact>
    Sub MenuReturnsToTheMainMenu()
        UI(Sub()
               Dim form = Global.BrasaDex.My.MyProject.Forms.Developer
               form.Show()
               ' "Yes" answers the prompt raised by leaving, after which the form must be disposed
               ' and Intro shown.
               Answer("Yes")
               Click(form.Button3)
               Assert.True(form.IsDisposed)
               Assert.True(Global.BrasaDex.My.MyProject.Forms.Intro.Visible)
           End Sub)
    End Sub
End Class
