' Generates a random draft class of skaters and goalies, shows it in two grids for editing, and
' saves it as a comma-separated file; the same form also switches between jersey colour panels.
' randomplayerratings and randomgoalieratings leave their results in shared form fields
' (randomPnumber, randomSHnumber, randomPMnumber, randomPIMnumber, randomSVnumber,
' randomGPnumber), and Button2_Click reads those fields right after each call to fill DataTables
' bound to skaterClassTable and goalieClassTable. The editing handlers and Button3_Click then work
' on the grids by column index. While a skater is being edited, keyPTSgp.Text holds "PTS", and the
' name, PTS and G% editors use that text to pick which grid they write to.
Option Explicit On
Imports System.IO

Partial Public Class Creator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rolls one skater's raw numbers into the shared fields. Each stat starts from a wide random
    ''' draw and gets three nudges toward a central value, so extreme starts are pulled inward.
    ''' Points and PIM are then scaled to the chosen season length.
    ''' </summary>
    Sub randomplayerratings()
        ' G% value. Three passes push it toward 9, and it is then clamped to 0..19, the same range
        ' that skaterClassTable_CellClick offers in ComboBoxGadj. Example: a start of 15 with
        ' draws 2, 4 and 1 goes 13, 9, 10.
        randomSHnumber = Dice.Next(-11, 22)
        ' countmagic is a shared loop counter. Every three-pass loop below stops when it equals 3,
        ' so it must be 0 on entry, which is why it is reset before each loop.
        countmagic = 0
        Do Until countmagic = 3
            If randomSHnumber <= 9 Then
                randomSHnumber += Dice.Next(0, 6)
            Else
                randomSHnumber -= Dice.Next(0, 6)
            End If
            countmagic += 1
        Loop
        countmagic = 0
        If randomSHnumber < 0 Then
            randomSHnumber = 0
        ElseIf randomSHnumber > 19 Then
            randomSHnumber = 19
        End If

        countmagic = 0
        ' Points have a floor of 0 and no ceiling. Values above 40 are pulled down by up to
        ' Dice.Next(0, 31) per pass, and values from 14 to 40 by the smaller Dice.Next(0, 11).
        ' Example: a start of 100 with draws 20, 25 and 10 ends at 45.
        randomPnumber = Dice.Next(-10, 110)

        Do Until countmagic = 3
            If randomPnumber <= 13 Then
                randomPnumber += Dice.Next(0, 11)
            Else
                If randomPnumber > 40 Then
                    randomPnumber -= Dice.Next(0, 31)
                Else
                    randomPnumber -= Dice.Next(0, 11)
                End If


            End If

            countmagic += 1
        Loop
        countmagic = 0
        If randomPnumber < 0 Then
            randomPnumber = 0
        End If

        ' *************** PLUS/MINUS ******************
        randomPMnumber = Dice.Next(-41, 41)
        ' Plus/minus drifts toward 0 from either side and is not clamped, so it can stay negative.
        Do Until countmagic = 3
            If randomPMnumber <= 0 Then
                randomPMnumber += Dice.Next(0, 11)
            Else
                randomPMnumber -= Dice.Next(0, 11)
            End If

            countmagic += 1
        Loop
        countmagic = 0

        ' *************** PENALTY MINUTES ******************

        randomPIMnumber = Dice.Next(-20, 220)
        ' PIM uses the same scheme as points with a wider downward step above 80 and a floor of 0.
        Do Until countmagic = 3
            If randomPIMnumber <= 20 Then
                randomPIMnumber += Dice.Next(0, 11)
            Else
                If randomPIMnumber > 80 Then
                    randomPIMnumber -= Dice.Next(0, 61)
                Else
                    randomPIMnumber -= Dice.Next(0, 11)
                End If
            End If
            countmagic += 1
        Loop
        countmagic = 0
        If randomPIMnumber < 0 Then
            randomPIMnumber = 0
        End If

        ' MODIFY


        If DraftClassPanel.Visible = True Then
            If DraftClassSeasonLength.SelectedItem <> "82" Then
                Dim decimalPIM As Decimal
                Dim decimalPM As Decimal
                Dim decimalP As Decimal


                ' Each stat is scaled by (length + offset) / 82, with offsets of 5 for PIM, 8 for
                ' +/- and 3 for points. Example: a 40-game season with 60 points gives 43 / 82 *
                ' 60 = 31.46, which rounds to 31.
                decimalPIM = (CInt(DraftClassSeasonLength.SelectedItem) + 5) / 82 * randomPIMnumber


                decimalPM = (CInt(DraftClassSeasonLength.SelectedItem) + 8) / 82 * randomPMnumber


                decimalP = (CInt(DraftClassSeasonLength.SelectedItem) + 3) / 82 * randomPnumber

                ' Rounding is away from zero, so a scaled value of 12.5 becomes 13 and -12.5
                ' becomes -13.
                randomPIMnumber = Convert.ToInt32(Math.Round(decimalPIM, 0, MidpointRounding.AwayFromZero))
                randomPMnumber = Convert.ToInt32(Math.Round(decimalPM, 0, MidpointRounding.AwayFromZero))
                randomPnumber = Convert.ToInt32(Math.Round(decimalP, 0, MidpointRounding.AwayFromZero))
            End If
        Else ' normalnew

            If Seasonlength.SelectedItem <> "82" Then
                Dim decimalPIM As Decimal
                Dim decimalPM As Decimal
                Dim decimalP As Decimal


                decimalPIM = (CInt(Seasonlength.SelectedItem) + 5) / 82 * randomPIMnumber


                decimalPM = (CInt(Seasonlength.SelectedItem) + 8) / 82 * randomPMnumber


                decimalP = (CInt(Seasonlength.SelectedItem) + 3) / 82 * randomPnumber

                randomPIMnumber = Convert.ToInt32(Math.Round(decimalPIM, 0, MidpointRounding.AwayFromZero))
                randomPMnumber = Convert.ToInt32(Math.Round(decimalPM, 0, MidpointRounding.AwayFromZero))
                randomPnumber = Convert.ToInt32(Math.Round(decimalP, 0, MidpointRounding.AwayFromZero))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rolls one goalie's save percentage and games played into randomSVnumber and randomGPnumber,
    ''' using the same three-pass nudging as the skater roll.
    ''' </summary>
    Sub randomgoalieratings()
        ' Three passes nudge the save percentage toward 91 by Dice.Next(0, 3) each.
        randomSVnumber = Dice.Next(85, 98)
        countmagic = 0
        Do Until countmagic = 3
            If randomSVnumber <= 91 Then
                randomSVnumber += Dice.Next(0, 3)
            Else
                randomSVnumber -= Dice.Next(0, 3)
            End If
            countmagic += 1
        Loop
        countmagic = 0
        ' SV% ARE RARELY ABOVE 93 IN ANY LEAGUE SO THIS GIVES A LITTLE COMPETITION FOR THAT 94+
        Dim tempGOALIEnumber As Integer = Dice.Next(1, 4)
        ' Only when the extra draw equals 2 does a value above 93 survive. Any other draw caps it
        ' at 92; for example, 95 with a draw of 3 becomes 92.
        If tempGOALIEnumber <> 2 And randomSVnumber > 93 Then
            randomSVnumber = 92
        End If
        ' Games played is nudged toward 26. Values at or below 26 only ever go up, and values
        ' above it drop by at most six per pass, so it never goes below its starting draw's floor.
        randomGPnumber = Dice.Next(1, 70)

        Do Until countmagic = 3
            If randomGPnumber <= 26 Then
                randomGPnumber += Dice.Next(0, 7)
            Else
                randomGPnumber -= Dice.Next(0, 7)
            End If
            countmagic += 1
        Loop
        countmagic = 0


        ' NOW MODIFY
        If DraftClassPanel.Visible = True Then
            If DraftClassSeasonLength.SelectedItem <> "82" Then
                Dim decimalGP As Decimal
                ' Games played is scaled by (length + 1) / 82 when the season is not 82 games.
                ' Example: 30 games in a 40-game season gives 41 / 82 * 30 = 15.
                decimalGP = (CInt(DraftClassSeasonLength.SelectedItem) + 1) / 82 * randomGPnumber
                randomGPnumber = Convert.ToInt32(Math.Round(decimalGP, 0, MidpointRounding.AwayFromZero))
            End If
        Else
            If Seasonlength.SelectedItem <> "82" Then
                Dim decimalGP As Decimal
                decimalGP = (CInt(Seasonlength.SelectedItem) + 1) / 82 * randomGPnumber
                randomGPnumber = Convert.ToInt32(Math.Round(decimalGP, 0, MidpointRounding.AwayFromZero))
            End If


        End If
    End Sub

    ''' <summary>
    ''' The third-jersey entry becomes index 2, after road at 0 and home at 1, matching the indices
    ''' used by jerseySelector_SelectedIndexChanged. The colour previews are built from the T* RGB
    ''' text boxes, which are converted to the numbers Color.FromArgb takes.
    ''' </summary>
    Private Sub HasThird_CheckedChanged(sender As Object, e As EventArgs) Handles HasThird.CheckedChanged
        If HasThird.Checked = True Then

            jerseySelector.Items.Add("Third jersey")
            jerseySelector.SelectedIndex = 2

            thirdaccent.BackColor = Color.FromArgb(TaccentR.Text, TaccentG.Text, TaccentB.Text)
            thirdcolors.BackColor = Color.FromArgb(TsweatR.Text, TsweatG.Text, TsweatB.Text)
            thirdcolors.ForeColor = Color.FromArgb(TcolorR.Text, TcolorG.Text, TcolorB.Text)

        Else
            ' Home is selected before the third entry is removed, so the selection never points at
            ' the item being dropped.
            jerseySelector.SelectedIndex = 1
            jerseySelector.Items.Remove("Third jersey")
        End If
    End Sub

    ''' <summary>
    ''' Shows exactly one panel: index 0 shows road, 1 shows home, and any other index, including 2,
    ''' shows third.
    ''' </summary>
    Private Sub jerseySelector_SelectedIndexChanged(sender As Object, e As EventArgs) Handles jerseySelector.SelectedIndexChanged
        If jerseySelector.SelectedIndex = 0 Then
            homePanel.Visible = False
            thirdPanel.Visible = False
            roadPanel.Visible = True
        ElseIf jerseySelector.SelectedIndex = 1 Then
            homePanel.Visible = True
            thirdPanel.Visible = False
            roadPanel.Visible = False
        Else
            homePanel.Visible = False
            thirdPanel.Visible = True
            roadPanel.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Button4_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' MouseDown fires before Click, so the wait text is set before Button2_Click starts its work.
    ''' Button2_Click restores the text when it finishes.
    ''' </summary>
    Private Sub Button2_MouseDown(sender As Object, e As EventArgs) Handles Button2.MouseDown
        Button2.Text = "PLEASE WAIT..."
    End Sub
    ''' <summary>
    ''' Rebuilds both draft-class grids from scratch, using the counts chosen in skatercount and
    ''' goaliecount.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim Ncount2 As Integer = CInt(skatercount.SelectedItem)
        Dim GoalieNcount As Integer = CInt(goaliecount.SelectedItem)
        Dim Nnumber2 As Integer = 0

        ' Unbinding the old DataTable before clearing rows and columns lets the grid be rebound to
        ' a new table with a fresh column set.
        skaterClassTable.DataSource = Nothing
        skaterClassTable.Refresh()

        skaterClassTable.Rows.Clear()
        skaterClassTable.Columns.Clear()

        goalieClassTable.DataSource = Nothing
        goalieClassTable.Refresh()

        goalieClassTable.Rows.Clear()
        goalieClassTable.Columns.Clear()
        Dim RowString2() As String
        Dim DataTableName2 As New DataTable()


        ' The column order is relied on by index: Button3_Click writes columns 0 to 5 in this
        ' order, and skaterClassTable_CellClick reads PTS from 1, G% from 2, +/- from 3, PIM from
        ' 4 and AGE from 5.
        DataTableName2.Columns.Add("SKATERS")
        DataTableName2.Columns.Add("PTS", GetType(Integer))
        DataTableName2.Columns.Add("G%", GetType(Integer))
        DataTableName2.Columns.Add("+/-", GetType(Integer))
        DataTableName2.Columns.Add("PIM", GetType(Integer))
        DataTableName2.Columns.Add("AGE", GetType(String))

        Dim goalieDatatableName2 As New DataTable()

        goalieDatatableName2.Columns.Add("GOALIES")
        goalieDatatableName2.Columns.Add("GP", GetType(Integer))
        goalieDatatableName2.Columns.Add("ADJ", GetType(Integer))
        goalieDatatableName2.Columns.Add("AGE", GetType(String))

        ' Runs once per requested skater. A count of 0 adds no rows.
        Do Until (Nnumber2 + 1) > Ncount2
            Call randomplayerratings()

            ' This multiplies PIM by 82 / season length, undoing most of the length scaling
            ' applied in randomplayerratings. CInt yields the whole number. Example: PIM 60 in a
            ' 40-game season is first scaled to 45 / 82 * 60 = 32.93, which rounds to 33, and then
            ' becomes 33 * 82 / 40 = 67.65, which gives 68.
            randomPIMnumber = Convert.ToInt32(Math.Round(CInt(randomPIMnumber * (82 / CInt(DraftClassSeasonLength.SelectedItem))), 0, MidpointRounding.AwayFromZero))

            If Agecheck.Checked = True Then
                ' Row values are given as strings and converted by the DataTable to each column's
                ' type. AGE stays a string, and it is left empty when age generation is off.
                RowString2 = {firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1)), Convert.ToInt32(randomPnumber), randomSHnumber, randomPMnumber, randomPIMnumber, Dice.Next(CInt(lowAge.SelectedItem), CInt(hiAge.SelectedItem) + 1)}
            Else
                RowString2 = {firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1)), Convert.ToInt32(randomPnumber), randomSHnumber, randomPMnumber, randomPIMnumber, ""}
            End If
            DataTableName2.Rows.Add(RowString2)

            Nnumber2 += 1


        Loop

        ' Column widths, sort modes and alignment can only be set after binding, because binding
        ' creates the grid columns.
        skaterClassTable.DataSource = DataTableName2
        skaterClassTable.BindingContext(DataTableName2).EndCurrentEdit()

        skaterClassTable.Columns(0).Width = 137

        skaterClassTable.Columns(1).Width = 35
        skaterClassTable.Columns(2).Width = 35
        skaterClassTable.Columns(3).Width = 35
        skaterClassTable.Columns(4).Width = 40
        skaterClassTable.Columns(5).Width = 35

        skaterClassTable.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
        skaterClassTable.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
        skaterClassTable.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
        skaterClassTable.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
        skaterClassTable.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
        skaterClassTable.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic

        skaterClassTable.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        skaterClassTable.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        skaterClassTable.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        skaterClassTable.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        skaterClassTable.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Nnumber2 = 0

        Do Until (Nnumber2 + 1) > GoalieNcount
            Call randomgoalieratings()

            ' ADJ is 88 minus the save percentage, limited to the range -8 to 2. Example: 86 or
            ' lower gives 2, 92 gives -4, and 96 or higher gives -8.
            Dim stimmieSV As Integer = 2
            Select Case randomSVnumber
                Case -9999 To 86
                    stimmieSV = 2
                Case Is = 87
                    stimmieSV = 1
                Case Is = 88
                    stimmieSV = 0
                Case Is = 89
                    stimmieSV = -1
                Case Is = 90
                    stimmieSV = -2
                Case Is = 91
                    stimmieSV = -3
                Case Is = 92
                    stimmieSV = -4
                Case Is = 93
                    stimmieSV = -5
                Case Is = 94
                    stimmieSV = -6
                Case Is = 95
                    stimmieSV = -7
                Case 96 To 9999
                    stimmieSV = -8
            End Select

            If Agecheck.Checked = True Then
                RowString2 = {firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1)), randomGPnumber, Convert.ToInt32(stimmieSV), Dice.Next(CInt(lowAge.SelectedItem), CInt(hiAge.SelectedItem) + 1)}
            Else
                RowString2 = {firstname(Dice.Next(0, jcrew - 1)) & " " & lastname(Dice.Next(0, LN - 1)), randomGPnumber, Convert.ToInt32(stimmieSV), ""}
            End If
            goalieDatatableName2.Rows.Add(RowString2)
            Nnumber2 += 1


        Loop

        goalieClassTable.DataSource = goalieDatatableName2
        goalieClassTable.BindingContext(goalieDatatableName2).EndCurrentEdit()

        goalieClassTable.Columns(0).Width = 145
        goalieClassTable.Columns(1).Width = 35
        goalieClassTable.Columns(2).Width = 40
        goalieClassTable.Columns(3).Width = 35

        ' The goalie name and age columns cannot be sorted, while GP and ADJ can; in the skater
        ' grid every column is sortable.
        goalieClassTable.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        goalieClassTable.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
        goalieClassTable.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
        goalieClassTable.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable


        goalieClassTable.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        goalieClassTable.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        goalieClassTable.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Reveals the save button and both grids only after a class exists, then switches to the
        ' second tab.
        Button3.Visible = True
        Label51.Visible = True
        goalieClassTable.Visible = True
        skaterClassTable.Visible = True

        TabControl1.SelectedIndex = 1

        goalieClassTable.ClearSelection()
        skaterClassTable.ClearSelection()

        Button2.Text = "GENERATE PLAYERS"
    End Sub
    ''' <summary>
    ''' Saves the grids in their current displayed order, including any sort or edits, and
    ''' overwrites an existing file of the same name.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dialog1 As New SaveFileDialog

        dialog1.FileName = DraftClassName.Text
        dialog1.FilterIndex = 2
        dialog1.RestoreDirectory = True
        dialog1.Filter = "PELNORIX Free agent files (*.xegf)|*.xegf"
        If dialog1.ShowDialog = DialogResult.OK Then

            Using dayOne As StreamWriter = New StreamWriter(dialog1.FileName, False)
                ' The header line holds the class name, the marker F~A~F, the league-level index,
                ' an x, and the season length.
                dayOne.WriteLine(DraftClassName.Text & ",F~A~F," & DraftClassLeagueLevel.SelectedIndex & ",x," & DraftClassSeasonLength.SelectedItem & ",")

                Dim skaterloop As Integer = 0

                dayOne.WriteLine("--SKATERS--,")
                Do Until (skaterloop + 1) > skaterClassTable.RowCount
                    ' Skater lines leave the second field empty, where goalie lines put G.
                    ' Trailing commas give both kinds ten fields: name, type, four stat or blank
                    ' fields, age, and blanks.
                    dayOne.WriteLine(skaterClassTable.Item(0, skaterloop).Value & ",," & skaterClassTable.Item(1, skaterloop).Value & "," & skaterClassTable.Item(2, skaterloop).Value & "," & skaterClassTable.Item(3, skaterloop).Value & "," & skaterClassTable.Item(4, skaterloop).Value & "," & skaterClassTable.Item(5, skaterloop).Value & ",,,")
                    skaterloop += 1
                Loop

                dayOne.WriteLine("--GOALIES--,")
                skaterloop = 0
                Do Until (skaterloop + 1) > goalieClassTable.RowCount
                    ' Goalie lines hold name, G, GP, ADJ and AGE, padded with commas to the same
                    ' ten fields as skater lines.
                    dayOne.WriteLine(goalieClassTable.Item(0, skaterloop).Value & ",G," & goalieClassTable.Item(1, skaterloop).Value & "," & goalieClassTable.Item(2, skaterloop).Value & "," & goalieClassTable.Item(3, skaterloop).Value & ",,,,,")
                    skaterloop += 1
                Loop


                ' The section markers --SKATERS--, --GOALIES-- and --END-- separate the two row
                ' kinds in the file.
                dayOne.WriteLine("--END--,")

                MessageBox.Show("The Free Agent Final has been saved.", "PELNORIX Hockey")
            End Using

        End If
    End Sub
    Private Sub goalieClassTable_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles goalieClassTable.CellContentDoubleClick
        goalieClassTable.ClearSelection()
    End Sub
    ''' <summary>
    ''' Restricting input to digits and backspace keeps fieldPTSgp text convertible by CInt in
    ''' fieldPTSgp_TextChanged, which handles the empty case on its own.
    ''' </summary>
    Private Sub FieldPTsGP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fieldPTSgp.KeyPress

        If Asc(e.KeyChar) <> 8 Then   'make sure it is not backspace

            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then  'make sure it is a number

                e.KeyChar = ChrW(0)   'output nothing
                e.Handled = True
            End If

        End If

    End Sub
    Private Sub FieldPIM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FieldPIM.KeyPress

        If Asc(e.KeyChar) <> 8 Then   'make sure it is not backspace

            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then  'make sure it is a number

                e.KeyChar = ChrW(0)   'output nothing
                e.Handled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' keyPTSgp.Text acts as a mode flag: "PTS" means a skater row is being edited, and anything
    ''' else means a goalie row. The name is copied live into column 0 of the current row, which
    ''' keeps the name lookups in fieldPTSgp_TextChanged matching.
    ''' </summary>
    Private Sub DCPlayerName_TextChanged(sender As Object, e As EventArgs) Handles DCPlayerName.TextChanged
        If keyPTSgp.Text = "PTS" Then

            Dim currentRow As Integer = skaterClassTable.CurrentRow.Index

            skaterClassTable.Item(0, currentRow).Value = DCPlayerName.Text
        Else

            Dim currentRow As Integer = goalieClassTable.CurrentRow.Index

            goalieClassTable.Item(0, currentRow).Value = DCPlayerName.Text

        End If


    End Sub

    ''' <summary>
    ''' Finds the first row whose name equals DCPlayerName.Text and writes the field into column 1,
    ''' PTS for skaters or GP for goalies, using 0 when the field is empty. Setting the index to
    ''' RowCount ends the search after the first match, so with duplicate names only the first row
    ''' is updated.
    ''' </summary>
    Private Sub fieldPTSgp_TextChanged(sender As Object, e As EventArgs) Handles fieldPTSgp.TextChanged
        Dim hometeam As Integer = 0
        Dim awayteam As Integer = 0
        If keyPTSgp.Text = "PTS" Then

            Do Until hometeam + 1 > skaterClassTable.RowCount

                If skaterClassTable.Item(0, hometeam).Value = DCPlayerName.Text Then
                    skaterClassTable.Rows(hometeam).Selected = True
                    skaterClassTable.CurrentCell = skaterClassTable.Rows(hometeam).Cells(0)
                    If fieldPTSgp.Text = "" Then
                        skaterClassTable.Item(1, hometeam).Value = 0
                    Else
                        skaterClassTable.Item(1, hometeam).Value = CInt(fieldPTSgp.Text)
                    End If

                    hometeam = skaterClassTable.RowCount
                Else
                    hometeam += 1
                End If
            Loop

            ' skaterClassTable_CellClick sets the text while the field is hidden, so loading a row
            ' does not re-sort. Only user edits re-sort the table by PTS, descending.
            If fieldPTSgp.Visible = True Then
                skaterClassTable.Sort(skaterClassTable.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            End If

            ' Sorting moves rows, so the edited row is found again by name and made current and
            ' selected.
            hometeam = 0
            Do Until hometeam + 1 > skaterClassTable.RowCount

                If skaterClassTable.Item(0, hometeam).Value = DCPlayerName.Text Then
                    skaterClassTable.Rows(hometeam).Selected = True
                    skaterClassTable.CurrentCell = skaterClassTable.Rows(hometeam).Cells(0)

                    hometeam = skaterClassTable.RowCount

                Else
                    hometeam += 1
                End If
            Loop
        Else
            Do Until hometeam + 1 > goalieClassTable.RowCount


                If goalieClassTable.Item(0, hometeam).Value = DCPlayerName.Text Then

                    goalieClassTable.Rows(hometeam).Selected = True
                    goalieClassTable.CurrentCell = goalieClassTable.Rows(hometeam).Cells(0)
                    If fieldPTSgp.Text = "" Then
                        goalieClassTable.Item(1, hometeam).Value = 0
                    Else
                        goalieClassTable.Item(1, hometeam).Value = CInt(fieldPTSgp.Text)

                    End If


                    hometeam = goalieClassTable.RowCount
                Else
                    hometeam += 1
                End If
            Loop


        End If

    End Sub

    ''' <summary>
    ''' A second click on the row already loaded in the editor hides the editor. Any other click
    ''' loads that row's values into the editor controls and sets the mode to skater.
    ''' </summary>
    Private Sub skaterClassTable_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles skaterClassTable.CellClick
        Dim currentRow As Integer = skaterClassTable.CurrentRow.Index
        keyPTSgp.Text = "PTS"
        If DCPlayerName.Visible = True And DCPlayerName.Text = skaterClassTable.Item(0, currentRow).Value Then

            skaterClassTable.ClearSelection()
            DCPlayerName.Visible = False
            DCrandomizeName.Visible = False
            DCrandomizeStats.Visible = False
            DCrandomizer.Visible = False
            keyPTSgp.Visible = False
            keyGadj.Visible = False
            keyPM.Visible = False
            keyPIM.Visible = False
            keyage.Visible = False
            ComboBoxAge.Visible = False
            fieldPTSgp.Visible = False
            FieldPIM.Visible = False
            ComboBoxPM.Visible = False
            ComboBoxGadj.Visible = False
        Else

            skaterClassTable.ClearSelection()
            Dim awayteam As Integer = 0

            awayteam = 0

            goalieClassTable.ClearSelection()

            skaterClassTable.Rows(currentRow).Selected = True
            DCPlayerName.Text = skaterClassTable.Item(0, currentRow).Value.ToString
            DCPlayerName.Visible = True
            DCrandomizeName.Visible = True
            DCrandomizeStats.Visible = True
            DCrandomizer.Visible = True
            keyPTSgp.Visible = True
            keyGadj.Text = "G%"
            keyGadj.Visible = True
            keyPM.Visible = True
            keyPIM.Visible = True
            ComboBoxAge.SelectedItem = skaterClassTable.Item(5, currentRow).Value
            keyage.Visible = True
            ComboBoxAge.Visible = True
            ' Hiding the field before setting its text stops fieldPTSgp_TextChanged from sorting
            ' while the row loads.
            fieldPTSgp.Visible = False
            fieldPTSgp.Text = skaterClassTable.Item(1, currentRow).Value
            fieldPTSgp.Visible = True
            FieldPIM.Text = skaterClassTable.Item(4, currentRow).Value
            FieldPIM.Visible = True
            Dim PM As String = skaterClassTable.Item(3, currentRow).Value
            ComboBoxPM.SelectedItem = PM
            ComboBoxPM.Visible = True
            ComboBoxGadj.Items.Clear()
            ' G% choices run from 19 down to 0, matching the clamp in randomplayerratings. They
            ' are added as Integers, so the Integer read from column 2 matches an item when
            ' selected.
            awayteam = 19
            Do Until awayteam < 0
                ComboBoxGadj.Items.Add(awayteam)
                awayteam -= 1
            Loop
            Dim ADJ As Integer = skaterClassTable.Item(2, currentRow).Value
            ComboBoxGadj.SelectedItem = ADJ
            ComboBoxGadj.Visible = True

        End If

    End Sub

End Class
