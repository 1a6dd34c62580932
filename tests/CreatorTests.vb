''' <summary>
''' Exercises the team and draft-class editor form end to end. A test picks the mode through
''' isDraftClass in Editor, fills controls, supplies a path through Answer and clicks a button. It
''' then reads the saved file with Fields or loads it into another form (TeamSelect, Intro) to show
''' the file reads back. Team files are checked by field position: the name comes first, skaters
''' start at index 23 in groups of five fields, and goalies start at 123. Draft-class tests build
''' rows with Generated and select rows through ClickRow, so the form's cell-click handler runs as
''' it would for a user.
''' </summary>
Public Class CreatorTests
    Private Shared Function Editor(draftClass As Boolean) As Creator
        ' The flag is set before the form is fetched and shown, because the draft test checks
        ' DraftClassPanel right after opening.
        isDraftClass = draftClass
        Dim form = Global.BrasaDex.My.MyProject.Forms.Creator
        form.Show()
        Return form
    End Function

    <Fact>
    Sub ATeamMadeByHandSavesAFileTeamSelectLoads()
        ' Any earlier copy is deleted so the assertions read only this run's save.
        Dim saved = Path.Combine(Folder, "handmade.pelnorix")
        File.Delete(saved)
        UI(Sub()
               Dim form = Editor(False)
               form.Teamname.Text = "Handmade Hawks" : form.Teamabb.Text = "HMH" : form.Leagueabb.Text = "TL"
               form.arenaname.Text = "Hand Arena" : form.pxpname.Text = "Handmade"
               form.ArenaCapacity.Text = "8000" : form.ArenaAttendance.Text = "6000"
               ' Shot values are i Mod 19, so Skater Number1 gets 1, Skater Number18 gets 18 (the
               ' highest), Skater Number19 gets 0 and Skater Number20 gets 1.
               For i = 1 To 20
                   form.Controls.Find("s" & i & "name", True)(0).Text = "Skater Number" & i
                   form.Controls.Find("s" & i & "shot", True)(0).Text = CStr(i Mod 19)
               Next
               form.g1name.Text = "Goalie One" : form.g1save.Text = "91" : form.g1gp.Text = "40"
               ' The path is supplied before the save click that asks for it.
               Answer(saved)
               Click(form.savebutton)
           End Sub)
        Dim team = Fields(saved)
        Assert.Equal("Handmade Hawks", team(0))
        ' The save may reorder skaters, so Skater Number1 is searched for anywhere in the name
        ' positions 23 to 118 (23 + 5 × 19). The two fields after the name must both be 1.
        Dim first = Array.IndexOf(team, "Skater Number1")
        Assert.InRange(first, 23, 118)
        Assert.Equal({"1", "1"}, team.Skip(first + 1).Take(2))
        ' 123 = 23 + 20 × 5, the first field after the twenty skater groups, where the first
        ' goalie name is stored.
        Assert.Equal("Goalie One", team(123))
        UI(Sub()
               Dim pick = Global.BrasaDex.My.MyProject.Forms.TeamSelect
               pick.Show()
               Answer(saved)
               Click(pick.Button1)
               Assert.Equal("Handmade Hawks", pick.visitorname.Text)
               ' Skater Number18, the highest shot entered (18 Mod 19 = 18), is expected at the
               ' top of the loaded visitor offense.
               Assert.Equal("Skater Number18", pick.visitoroffense(0, 0).Value)
           End Sub)
    End Sub

    <Fact>
    Sub RandomPlayersTakeTheirNamesFromTheNameLists()
        ' The name resources are split into lines so that each generated first and last name can
        ' be checked against them.
        Dim firsts = Global.BrasaDex.My.Resources.Resources.malefirstnames.Split({Environment.NewLine}, StringSplitOptions.None)
        Dim lasts = Global.BrasaDex.My.Resources.Resources.Lastnames.Split({Environment.NewLine}, StringSplitOptions.None)
        UI(Sub()
               Dim form = Editor(False)
               ' Ticking randomcheck is what must reveal the Randomaction button.
               form.randomcheck.Checked = True
               Assert.True(form.Randomaction.Visible)
               form.randomtop.Checked = True
               ' With randomtop and type index 5, one click fills skater rows 1 to 10, and s11name
               ' staying empty shows that no row past the tenth is filled.
               form.randomtype.SelectedIndex = 5
               Click(form.Randomaction)
               For i = 1 To 10
                   ' Each name must split at a space into a first name from one list and a last
                   ' name from the other.
                   Dim name = form.Controls.Find("s" & i & "name", True)(0).Text.Split(" "c)
                   Assert.Contains(name(0), firsts)
                   Assert.Contains(name(1), lasts)
               Next
               Assert.Equal("", form.s11name.Text)
           End Sub)
    End Sub

    <Fact>
    Sub ATeamLoadedAndSavedAgainKeepsItsPlayers()
        ' The team file built here is loaded, then saved under a second name, and the two files
        ' are compared.
        Dim original = TeamFile("roundtrip.pelnorix", "Round Trippers", "RTT")
        Dim saved = Path.Combine(Folder, "roundtrip-again.pelnorix")
        File.Delete(saved)
        UI(Sub()
               Dim form = Editor(False)
               Answer(original)
               Click(form.loadbutton)
               Assert.Equal("Round Trippers", form.Teamname.Text)
               ' Arena values are entered before saving, and only the player and goalie fields are
               ' compared afterwards.
               form.ArenaCapacity.Text = "12000" : form.ArenaAttendance.Text = "9000"
               Answer(saved)
               Click(form.savebutton)
           End Sub)
        Dim before = Fields(original)
        Dim after = Fields(saved)
        ' Each skater group starts at 23 + 5k. Joining its five fields and sorting the twenty
        ' strings makes the check ignore a change in order but catch any changed field.
        Dim players = Function(team As String()) Enumerable.Range(0, 20).Select(Function(k) String.Join("|", team.Skip(23 + 5 * k).Take(5))).OrderBy(Function(p) p)
        Assert.Equal(players(before), players(after))
        ' Fields 123 to 128 hold the three goalies as name and adjustment pairs.
        Assert.Equal(before.Skip(123).Take(6), after.Skip(123).Take(6))
    End Sub

    <Fact>
    Sub ADraftClassIsSavedAsAFreeAgentFileTheAgerLoads()
        Dim saved = Path.Combine(Folder, "draft.xegf")
        File.Delete(saved)
        UI(Sub()
               Dim form = Editor(True)
               Assert.True(form.DraftClassPanel.Visible)
               form.DraftClassName.Text = "Class Of Tests"
               ' Button2 generates a class of the chosen size: 12 skaters and 3 goalies.
               form.skatercount.SelectedItem = "12"
               form.goaliecount.SelectedItem = "3"
               Click(form.Button2)
               Assert.Equal(12, form.skaterClassTable.RowCount)
               ' The path and "OK" are supplied for the prompts that the Button3 save raises.
               Answer(saved, "OK")
               Click(form.Button3)
           End Sub)
        Dim lines = File.ReadAllLines(saved)
        ' The first line carries the class name typed into DraftClassName.
        Assert.Equal("Class Of Tests,F~A~F,0,x,82,", lines(0))
        ' This counts the header, one line, the 12 skaters, one line, the 3 goalies and one more
        ' line, 19 lines in all.
        Assert.Equal(1 + 1 + 12 + 1 + 3 + 1, lines.Length)
        ' The skater lines start at index 2, and column 6 of each must lie from 18 to 21.
        Assert.All(lines.Skip(2).Take(12), Sub(l) Assert.InRange(CInt(l.Split(","c)(6)), 18, 21))
        UI(Sub()
               Dim menu = Global.BrasaDex.My.MyProject.Forms.Intro
               menu.Show()
               Answer(saved)
               ' Intro reads the file back and must show the class name in FAFisLoaded.
               Click(menu.LoadFaf)
               Assert.Contains("Class Of Tests", menu.FAFisLoaded.Text)
           End Sub)
    End Sub

    ''' <summary>The draft class creator with 12 skaters and 3 goalies generated.</summary>
    Private Shared Function Generated() As Creator
        Dim form = Editor(True)
        form.skatercount.SelectedItem = "12"
        form.goaliecount.SelectedItem = "3"
        Click(form.Button2)
        Return form
    End Function

    ''' <summary>Clicks a row of a class table as a user's click does.</summary>
    Private Shared Sub ClickRow(form As Creator, grid As DataGridView, row As Integer)
        ' CurrentCell is set first so that the grid's current row matches the event arguments, as
        ' a real click would leave it. The handler is then found by the name pattern grid name &
        ' "_CellClick".
        grid.CurrentCell = grid(0, row)
        Invoke(form, grid.Name & "_CellClick", grid, New DataGridViewCellEventArgs(0, row))
    End Sub

    Private Shared Function Named(grid As DataGridView, name As String) As DataGridViewRow
        ' Rows are found by the name in column 0 because a click can re-sort the table. First
        ' throws if no row has that name.
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(g) g.Cells(0).Value = name)
    End Function

    <Fact>
    Sub ClickingOneGoalieAfterAnotherKeepsTheirGamesAndAdjustments()
        UI(Sub()
               Dim form = Generated()
               Dim goalies = form.goalieClassTable
               ' Each row holds name, games, adjustment and a fourth value, written straight into
               ' the grid's cells.
               Dim rows = {({"Troy Lambert", "43", "-3", "19"}), ({"Luke Barker", "38", "-5", "20"}), ({"Joel Irwin", "27", "-4", "21"})}
               For r = 0 To 2
                   For c = 0 To 3
                       goalies(c, r).Value = rows(r)(c)
                   Next
               Next
               ' Selecting row 0 and then row 1 makes the handler move from one goalie to the
               ' next. The check is that neither goalie's name, games or adjustment is overwritten
               ' by the other's.
               ClickRow(form, goalies, 0)
               ClickRow(form, goalies, 1)
               For Each goalie In rows
                   Assert.Equal(goalie.Take(3), Named(goalies, goalie(0)).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) CStr(c.Value)))
               Next
           End Sub)
    End Sub

    <Fact>
    Sub ARandomizedSkaterTakesTheRolledPlusMinus()
        UI(Sub()
               Dim form = Generated()
               ClickRow(form, form.skaterClassTable, 0)
               form.DCrandomizeName.Checked = False
               form.DCrandomizeStats.Checked = True
               ' The loop clicks until randomPMnumber is nonzero, so a rolled value can be told
               ' apart from an unchanged zero.
               Do
                   Click(form.DCrandomizer)
               Loop While randomPMnumber = 0
               ' The skater is found by the name shown in DCPlayerName, since the edit can re-sort
               ' rows, and column 3 must hold the roll.
               Assert.Equal(randomPMnumber, Named(form.skaterClassTable, form.DCPlayerName.Text).Cells(3).Value)
           End Sub)
    End Sub

    <Fact>
    Sub AnEditedTopRowSortsToItsNewPlace()
        UI(Sub()
               Dim form = Generated()
               Dim skaters = form.skaterClassTable
               Dim goalies = form.goalieClassTable
               Dim values = Function(grid As DataGridView, column As Integer) grid.Rows.Cast(Of DataGridViewRow).Select(Function(g) CInt(g.Cells(column).Value)).ToList()
               ClickRow(form, skaters, 0)
               Dim edited = form.DCPlayerName.Text
               ' Points are set to 0 on the top row, and clicking another row stores the edit.
               form.fieldPTSgp.Text = "0"
               ClickRow(form, skaters, 1)
               ' Column 1 must stay in descending order after the edit, with the edited player
               ' holding 0.
               Assert.Equal(values(skaters, 1).OrderByDescending(Function(v) v), values(skaters, 1))
               Assert.Equal(0, CInt(Named(skaters, edited).Cells(1).Value))
               ClickRow(form, goalies, 0)
               edited = form.DCPlayerName.Text
               ' The value chosen always differs from the top goalie's current adjustment: -8 if
               ' it is already 2, otherwise 2.
               Dim adjustment = If(CInt(goalies(2, 0).Value) = 2, -8, 2)
               form.ComboBoxGadj.SelectedItem = adjustment
               ClickRow(form, goalies, 1)
               ' Goalie column 2 sorts in ascending order, unlike skater column 1.
               Assert.Equal(values(goalies, 2).OrderBy(Function(v) v), values(goalies, 2))
               Assert.Equal(adjustment, CInt(Named(goalies, edited).Cells(2).Value))
           End Sub)
    End Sub

    <Fact>
    Sub AStatBoxRefusesALetter()
        UI(Sub()
               Dim form = Editor(False)
               ' Each box must refuse the letter x and accept the digit 7, covering skater stat
               ' boxes, arena capacity and TsweatR.
               For Each statBox In {form.s5points, form.s7shot, form.s3pim, form.ArenaCapacity, form.TsweatR}
                   Assert.True(Refused(statBox, "x"c))
                   Assert.False(Refused(statBox, "7"c))
               Next
           End Sub)
    End Sub
End Class
