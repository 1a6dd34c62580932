' Writes the current game to a plain-text report that the user picks through a save dialog. The
' report is built one section at a time in a fixed order: notes, header and locale lines, goals
' and shots by period, three stars, scoring summary, team stats, penalty summary, per-player box
' scores with goalies, and play-by-play. Each section has its own checkbox on the form, but every
' padded string for the upper tables is built before any checkbox is tested. Numbers come from
' counters and grids kept elsewhere in the form and are only read here, except the faceoff
' percentage fields and the per-player name fields, which this handler assigns. Columns line up
' through hand-written runs of spaces and one-character left padding, so the widths hold only
' while values stay within the digit counts each step expects. After a successful save, the folder
' of the saved file is stored back into the setting that the next dialog opens in.
Imports System.Math
Imports System.IO
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the SAVETXT click. Cancelling the dialog returns without creating a file. Otherwise
    ''' the whole report is written inside one Try, so any exception stops writing at that point and
    ''' is shown in a message box titled Save. The exception can come from opening the file, from
    ''' calling ToString on an empty grid cell, or from a CInt conversion that fails. Because
    ''' AutoFlush is on, the lines written before a failure stay in the file.
    ''' </summary>
    Private Sub SAVETXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVETXT.Click


        ' A new dialog is built on every click. Only the starting folder carries over from one
        ' save to the next, through My.Settings; nothing else the user changed in an earlier
        ' dialog is kept.
        Dim savetextbox As SaveFileDialog 'Dialog for Save text box
        savetextbox = New SaveFileDialog()
        ' Browsing starts in the folder remembered from the last save that got through every
        ' write. The same setting is rewritten near the end of the Try, after all selected
        ' sections have been written.
        savetextbox.InitialDirectory = My.Settings.InitialSave 'Sets up initial directory to the saved directory setting
        ' The suggested name joins each side's short label with its score, visitor first. For
        ' example, labels AAA and BBB with scores 3 and 2 give "AAA 3 BBB 2". The labels and
        ' scores are the same values the report tables use below.
        savetextbox.FileName = vraw(1) + " " + vscore.ToString + " " + hraw(1) + " " + hscore.ToString 'Displays the file name in the savetextbox FileName box
        savetextbox.Filter = "Text Files (*.txt)|*.txt"
        savetextbox.Title = "Save"
        ' Any result other than OK, such as Cancel or closing the dialog, returns before the
        ' writer is created. No file is touched and the remembered folder stays unchanged.
        If savetextbox.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' Declared outside the Try so that the Finally block can still dispose it when a later
        ' write throws. It stays Nothing if the StreamWriter constructor itself fails.
        Dim myWriter As IO.StreamWriter = Nothing
        Try 'Try user text file writing

            ' Opens the chosen path for writing and replaces any existing content. AutoFlush
            ' pushes each write to the file at once, which is why a failure partway through leaves
            ' a partial report rather than an empty file.
            myWriter = New IO.StreamWriter(savetextbox.FileName) : myWriter.AutoFlush = True 'Writes lines to text file

            ' When selected, the notes are the first lines of the report, followed by a line
            ' holding one space. That one-space line is the spacer used all through the report in
            ' place of an empty line.
            If TXTnotes.Checked = True Then
                ' A box that is empty or holds one space counts as having no notes and prints
                ' "None". Any other content, including two spaces, is written as it stands after
                ' the label.
                If UNotes.Text = "" Or UNotes.Text = " " Then
                    myWriter.WriteLine("Game Notes: None")
                    myWriter.WriteLine(" ")
                Else
                    ' Notes that span several lines go out in one WriteLine, so the line breaks
                    ' inside the text box carry into the file unchanged.
                    myWriter.WriteLine("Game Notes: " + UNotes.Text)
                    myWriter.WriteLine(" ")
                End If

            End If

            ' The header and locale lines are written with no checkbox test. A report with every
            ' option cleared still holds these two lines and a spacer.
            myWriter.WriteLine(Headerline.Text)
            myWriter.WriteLine(LocaleLine.Text)
            myWriter.WriteLine(" ")

            ' Pads the visitor's short label on the left so the team column lines up across the
            ' tables. "ABC" (3 characters) gets three spaces and becomes 6 wide. "AB" gets four
            ' spaces and "ABCD" gets two, so both also become 6 wide. A single letter gets six
            ' spaces and becomes 7 wide.
            Dim vsaveraw As String = vraw(1)
            If vraw(1).Length = 3 Then
                vsaveraw = "   " + vraw(1)
            ElseIf vraw(1).Length = 2 Then
                vsaveraw = "    " + vraw(1)
            ElseIf vraw(1).Length = 1 Then
                vsaveraw = "      " + vraw(1)
            ElseIf vraw(1).Length = 4 Then
                vsaveraw = "  " + vraw(1)
            Else
                ' Covers every other length. An empty label becomes one space, a five-character
                ' label becomes 6 wide, and six or more characters give a wider column than the
                ' padded labels above.
                vsaveraw = " " + vraw(1)
            End If

            ' A period goal count is right-aligned to two characters only when it has one digit: 4
            ' becomes " 4" and 12 stays "12". The same one-space rule is used for every count in
            ' this method, so a three-digit value widens its column by one.
            Dim v1psg As String = v1pgoals.ToString
            If v1pgoals.ToString.Length = 1 Then
                v1psg = " " + v1pgoals.ToString
            End If
            Dim v2psg As String = v2pgoals.ToString
            If v2pgoals.ToString.Length = 1 Then
                v2psg = " " + v2pgoals.ToString
            End If
            Dim v3psg As String = v3pgoals.ToString
            If v3pgoals.ToString.Length = 1 Then
                v3psg = " " + v3pgoals.ToString
            End If
            ' The fourth goals column reads TeamStatBox cell (5, 2) for the visitor and cell (5,
            ' 3) for home. Cell (5, 1) supplies the heading of that column in both the goals and
            ' shots headers. ToString is called on the cell value directly, so an empty cell
            ' raises an exception and the save ends in the Catch.
            Dim vPsg As String = TeamStatBox.Item(5, 2).Value.ToString
            If TeamStatBox.Item(5, 2).Value.ToString.Length = 1 Then
                vPsg = " " + TeamStatBox.Item(5, 2).Value.ToString
            End If

            ' Uses the same score counter as the suggested file name, so the name and the total
            ' column always agree.
            Dim vtotsg As String = vscore.ToString
            If vscore.ToString.Length = 1 Then
                vtotsg = " " + vscore.ToString
            End If

            ' Pads the home label the same way as vsaveraw. When both labels are 2 to 4 characters
            ' long, both rows start at the same width.
            Dim hsaveraw As String = hraw(1)

            If hraw(1).Length = 3 Then
                hsaveraw = "   " + hraw(1)
            ElseIf hraw(1).Length = 2 Then
                hsaveraw = "    " + hraw(1)
            ElseIf hraw(1).Length = 1 Then
                hsaveraw = "      " + hraw(1)
            ElseIf hraw(1).Length = 4 Then
                hsaveraw = "  " + hraw(1)
            Else
                hsaveraw = " " + hraw(1)
            End If
            ' Home period goals follow the same one-digit rule as the visitor's. h1pgoals through
            ' h3pgoals are only read here.
            Dim h1psg As String = h1pgoals.ToString
            If h1pgoals.ToString.Length = 1 Then
                h1psg = " " + h1pgoals.ToString
            End If

            Dim h2psg As String = h2pgoals.ToString
            If h2pgoals.ToString.Length = 1 Then
                h2psg = " " + h2pgoals.ToString
            End If
            Dim h3psg As String = h3pgoals.ToString
            If h3pgoals.ToString.Length = 1 Then
                h3psg = " " + h3pgoals.ToString
            End If
            ' Home fourth-column goals come from cell (5, 3), paired with the visitor's (5, 2). An
            ' empty cell raises the same exception as on the visitor side.
            Dim hPsg As String = TeamStatBox.Item(5, 3).Value.ToString
            If TeamStatBox.Item(5, 3).Value.ToString.Length = 1 Then
                hPsg = " " + TeamStatBox.Item(5, 3).Value.ToString
            End If
            ' Same counter as in the suggested file name.
            Dim htotsg As String = hscore.ToString
            If hscore.ToString.Length = 1 Then
                htotsg = " " + hscore.ToString
            End If

            ' Shots by period use the same two-character rule as goals: 8 becomes " 8", and 11
            ' stays "11".
            Dim voneshotssg As String = voneshots.ToString
            If voneshots.ToString.Length = 1 Then
                voneshotssg = " " + voneshots.ToString
            End If
            Dim vtwoshotssg As String = vtwoshots.ToString
            If vtwoshots.ToString.Length = 1 Then
                vtwoshotssg = " " + vtwoshots.ToString
            End If
            Dim vthreeshotssg As String = vthreeshots.ToString
            If vthreeshots.ToString.Length = 1 Then
                vthreeshotssg = " " + vthreeshots.ToString
            End If
            ' The fourth shots column comes from cells (5, 6) for the visitor and (5, 7) for home,
            ' under the same (5, 1) heading as the goals column.
            Dim vPshotssg As String = TeamStatBox.Item(5, 6).Value.ToString
            If TeamStatBox.Item(5, 6).Value.ToString.Length = 1 Then
                vPshotssg = " " + TeamStatBox.Item(5, 6).Value.ToString
            End If
            ' The shot total is summed from four counters, vfourshots included, instead of being
            ' read from a grid cell. It is recomputed from the counters on every save. For
            ' example, 8, 11, 9 and 0 give 28, and a total under 10 gets the leading space.
            Dim vtotalshotssg As String = (voneshots + vtwoshots + vthreeshots + vfourshots).ToString
            If (voneshots + vtwoshots + vthreeshots + vfourshots).ToString.Length = 1 Then
                vtotalshotssg = " " + (voneshots + vtwoshots + vthreeshots + vfourshots).ToString
            End If
            Dim honeshotssg As String = honeshots.ToString
            If honeshots.ToString.Length = 1 Then
                honeshotssg = " " + honeshots.ToString
            End If
            Dim htwoshotssg As String = htwoshots.ToString
            If htwoshots.ToString.Length = 1 Then
                htwoshotssg = " " + htwoshots.ToString
            End If
            Dim hthreeshotssg As String = hthreeshots.ToString
            If hthreeshots.ToString.Length = 1 Then
                hthreeshotssg = " " + hthreeshots.ToString
            End If
            Dim hPshotssg As String = TeamStatBox.Item(5, 7).Value.ToString
            If TeamStatBox.Item(5, 7).Value.ToString.Length = 1 Then
                hPshotssg = " " + TeamStatBox.Item(5, 7).Value.ToString
            End If
            ' The home total is summed the same way, from honeshots through hfourshots.
            Dim htotalshotssg As String = (honeshots + htwoshots + hthreeshots + hfourshots).ToString
            If (honeshots + htwoshots + hthreeshots + hfourshots).ToString.Length = 1 Then
                htotalshotssg = " " + (honeshots + htwoshots + hthreeshots + hfourshots).ToString
            End If

            ' Writes a three-line table: a header, then the visitor row, then the home row. Each
            ' row prints the padded label twice, once before the goals block and again before the
            ' shots block, with six spaces between the blocks.
            If TXTgoalandshot.Checked = True Then
                ' The fourth column heading is concatenated with &, so whatever the cell holds is
                ' turned into text. The heading appears once over goals and once over shots.
                myWriter.WriteLine(" GOALS   1  2  3  " & TeamStatBox.Item(5, 1).Value & "  TOTAL     SHOTS   1  2  3  " & TeamStatBox.Item(5, 1).Value & "  TOTAL")
                ' With single-digit goals 1, 0, 2, 0 and a total of 3, each value takes two
                ' characters with one space between them, and the total follows after three
                ' spaces. Six spaces then separate the repeated label and the shots figures, which
                ' follow the same spacing.
                myWriter.WriteLine(vsaveraw + "  " + v1psg + " " + v2psg + " " + v3psg + " " + vPsg + "   " + vtotsg + "      " + vsaveraw + "  " + voneshotssg + " " + vtwoshotssg + " " + vthreeshotssg + " " + vPshotssg + "   " + vtotalshotssg)
                ' The home row uses the same separators, so it lines up under the visitor row
                ' whenever both labels pad to the same width.
                myWriter.WriteLine(hsaveraw + "  " + h1psg + " " + h2psg + " " + h3psg + " " + hPsg + "   " + htotsg + "      " + hsaveraw + "  " + honeshotssg + " " + htwoshotssg + " " + hthreeshotssg + " " + hPshotssg + "   " + htotalshotssg)

            End If


            ' Each star line pads the team text to five characters with PadRight, so "AAA" becomes
            ' "AAA  " and all three player names start in the same column. Team text longer than
            ' five characters is left as it is and pushes its player name right.
            If TXTStars.Checked = True Then
                myWriter.WriteLine(" ")
                myWriter.WriteLine("----- THREE STARS OF THE GAME -----")
                myWriter.WriteLine("#1:  " + star1TM.Text.PadRight(5) + star1player.Text)
                myWriter.WriteLine("#2:  " + star2TM.Text.PadRight(5) + star2player.Text)
                myWriter.WriteLine("#3:  " + star3TM.Text.PadRight(5) + star3player.Text)
            End If

            ' The summary text goes out with Write, not WriteLine. The two spacer lines after it
            ' supply the line break when the text does not end with one.
            If TXTscoresummary.Checked = True Then
                myWriter.Write(Scoresummary.Text)
                myWriter.WriteLine(" ")
                myWriter.WriteLine(" ")
            End If

            ' The faceoff win percentage is computed on every save, whatever the team stats
            ' checkbox says, and is stored in form fields. The three guarded branches avoid
            ' dividing by zero. With no faceoffs both sides get 0, and a side that won every
            ' faceoff gets 100.
            If vfow = 0 And hfow = 0 Then
                vFOWperc = 0
                hFOWperc = 0
            ElseIf vfow = 0 And hfow <> 0 Then
                vFOWperc = 0
                hFOWperc = 100
            ElseIf vfow <> 0 And hfow = 0 Then
                vFOWperc = 100
                hFOWperc = 0
            Else
                ' The / operator divides in floating point. For example, vfow 12 and hfow 8 give
                ' 12/20*100 = 60. With 1 and 7 the raw value is 12.5, which rounds away from zero
                ' to 13.
                vFOWperc = ((vfow / (vfow + hfow)) * 100)
                vFOWperc = Math.Round(vFOWperc, 0, MidpointRounding.AwayFromZero)
                ' Deriving home as 100 minus the visitor value keeps the pair summing to 100 after
                ' rounding; with 1 and 7 home gets 87.
                hFOWperc = 100 - vFOWperc
            End If
            ' Centers the percentage in three characters. One digit gets a space on each side (" 5
            ' "), two digits get a trailing space ("60 "), and 100 already fills all three.
            Dim vFOWpercMod As String = vFOWperc.ToString
            If vFOWperc.ToString.Length = 1 Then
                vFOWpercMod = " " + vFOWperc.ToString + " "
            ElseIf vFOWperc.ToString.Length = 2 Then
                vFOWpercMod = vFOWperc.ToString + " "
            Else
                vFOWpercMod = vFOWperc.ToString
            End If
            ' Same three-character layout for home, so "40 " sits under "60 " in the team stats
            ' table.
            Dim hFOWpercMod As String = hFOWperc.ToString
            If hFOWperc.ToString.Length = 1 Then
                hFOWpercMod = " " + hFOWperc.ToString + " "
            ElseIf hFOWperc.ToString.Length = 2 Then
                hFOWpercMod = hFOWperc.ToString + " "
            Else
                hFOWpercMod = hFOWperc.ToString
            End If
            ' The PIM values come from cells (3, 10) for the visitor and (3, 11) for home. CStr
            ' keeps the raw value, but the length check calls ToString on the cell, which throws
            ' when the cell is empty.
            Dim vPIM As String = CStr(TeamStatBox.Item(3, 10).Value)
            If TeamStatBox.Item(3, 10).Value.ToString.Length = 1 Then
                vPIM = " " + TeamStatBox.Item(3, 10).Value.ToString
            End If
            Dim hPIM As String = CStr(TeamStatBox.Item(3, 11).Value)
            If TeamStatBox.Item(3, 11).Value.ToString.Length = 1 Then
                hPIM = " " + TeamStatBox.Item(3, 11).Value.ToString
            End If
            ' Power-play goals are padded to two characters like the other counts. The
            ' short-handed goal counts are written later through CStr with no padding.
            Dim vppgmod As String = vppg.ToString
            If vppg.ToString.Length = 1 Then
                vppgmod = " " + vppg.ToString
            End If
            Dim hppgmod As String = hppg.ToString
            If hppg.ToString.Length = 1 Then
                hppgmod = " " + hppg.ToString
            End If
            Dim vPPcountmod As String = vPPcount.ToString
            If vPPcount.ToString.Length = 1 Then
                vPPcountmod = " " + vPPcount.ToString
            End If
            Dim hPPcountmod As String = hPPcount.ToString
            If hPPcount.ToString.Length = 1 Then
                hPPcountmod = " " + hPPcount.ToString
            End If
            Dim vppperc As String = TeamStatBox.Item(6, 10).Value & "%"
            Dim hppperc As String = TeamStatBox.Item(6, 11).Value & "%"

            ' Table row layout: label, total shots, faceoff percentage, PIM, power-play goals,
            ' then short-handed goals. For example, label "   AAA", 28 shots, 60 percent, 4 PIM, 1
            ' PPG and 0 SHG print as "   AAA  28  60    4    1   0".
            If TXTteamstats.Checked = True Then
                myWriter.WriteLine("----- TEAM STATS -----")
                myWriter.WriteLine("        SH  FO%  PIM  PPG  SHG ")
                myWriter.WriteLine(vsaveraw + "  " + vtotalshotssg + "  " + vFOWpercMod + "  " + vPIM + "   " + vppgmod + "   " + CStr(vshg))
                ' The home row uses the same separators and the same padded values, computed above
                ' whether or not this section is selected.
                myWriter.WriteLine(hsaveraw + "  " + htotalshotssg + "  " + hFOWpercMod + "  " + hPIM + "   " + hppgmod + "   " + CStr(hshg))
                myWriter.WriteLine(" ")
            End If

            ' The penalty summary follows the same pattern as the scoring summary: Write with no
            ' newline, then two spacer lines.
            If TXTpenaltysum.Checked = True Then
                myWriter.Write(Pensummary.Text)
                myWriter.WriteLine(" ")
                myWriter.WriteLine(" ")
            End If

            ' Box scores run in this order: visitor offense grid, visitor defense grid, visitor
            ' goalies, then the same three groups for home. Each of the 20 skater slots per team
            ' reads its name from column 0 of a grid row and its stats from numbered counters.
            ' Offense row i pairs with counter set i + 1, and defense row i pairs with set i + 11.
            If TXTplayerstats.Checked = True Then

                myWriter.WriteLine("----- TEAM BOX SCORES -----")
                ' vraw(0) is written as the visitor's box-score heading, while vraw(1) is used as
                ' the short label everywhere else in the report.
                myWriter.WriteLine(vraw(0))
                ' Twenty-two spaces put the G of GP at position 22 and its P at 23. A single-digit
                ' games-played value, written after the 21-character name and two spaces, lands
                ' under the P.
                myWriter.WriteLine("                      GP   SH   G   A   P  +/-  PIM  PPG  SHG  GWG")

                'visitor team
                'visitor player number 1
                If visitoroffense.Item(0, 0).Value = " " Or visitoroffense.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else

                    ' Reached only when the row's name cell is neither empty nor a single space.
                    ' Blank rows produce no line at all, so a grid with six named rows prints six
                    ' rows.
                    vp1longname = visitoroffense.Item(0, 0).Value
                    ' Names longer than 21 characters are cut one character at a time down to 18
                    ' and then given "...", so they fill exactly 21. A 25-character name loses 7
                    ' characters. Names of 21 or fewer are padded with trailing spaces to 21, and
                    ' a name of exactly 21 passes through the padding loop unchanged.
                    If vp1longname.Length > 21 Then 'existing player
                        Do Until vp1longname.Length = 18
                            vp1longname = vp1longname.Substring(0, vp1longname.Length - 1)
                        Loop
                        vp1longname = vp1longname + "..."
                    Else
                        Do Until vp1longname.Length = 21
                            vp1longname = vp1longname + " "
                        Loop
                    End If

                    ' Shots under 10 get one leading space, so the column stays two characters
                    ' wide up to 99.
                    Dim v1Shmod As String = v1sh.ToString
                    If v1sh < 10 Then
                        v1Shmod = " " + v1sh.ToString
                    End If

                    ' Plus/minus gets a leading space when it is zero or positive, so it lines up
                    ' with negative values that carry a minus sign. So 3 becomes " 3", 0 becomes "
                    ' 0", and -3 stays "-3". Values of 10 and above or -10 and below take three
                    ' characters.
                    Dim v1pmmod As String = v1pm.ToString
                    If v1pm > -1 Then
                        v1pmmod = " " + v1pm.ToString
                    End If

                    ' Penalty minutes under 10 get one leading space: 2 becomes " 2", and 14 stays
                    ' "14".
                    Dim v1PIMmod As String = v1PIM.ToString
                    If v1PIM < 10 Then
                        v1PIMmod = " " + v1PIM.ToString
                    End If
                    ' Goals, assists, points, PPG, SHG and GWG go through CStr with no padding. A
                    ' two-digit entry in any of them moves every later column in that row one
                    ' place to the right.
                    myWriter.WriteLine(vp1longname + "  " + CStr(v1gp) + "   " + v1Shmod + "   " + CStr(v1g) + "   " + CStr(v1a) + "   " + CStr(v1p) + "  " + v1pmmod + "   " + v1PIMmod + "    " + CStr(v1ppg) + "    " + CStr(v1shg) + "    " + CStr(v1gwg))
                End If


                'visitor player number 2
                If visitoroffense.Item(0, 1).Value = " " Or visitoroffense.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Second offense row, feeding counters v2. The remaining skater blocks for
                    ' both teams repeat the first block's steps with their own counter sets. Any
                    ' change to the row layout has to be made in all forty blocks, or the edited
                    ' rows will drift out of line with the rest.
                    vp2longname = visitoroffense.Item(0, 1).Value
                    ' For example, a 30-character name is shortened 12 times to reach 18
                    ' characters before the ellipsis is added, ending at 21.
                    If vp2longname.Length > 21 Then 'existing player
                        Do Until vp2longname.Length = 18
                            vp2longname = vp2longname.Substring(0, vp2longname.Length - 1)
                        Loop
                        vp2longname = vp2longname + "..."
                    Else
                        Do Until vp2longname.Length = 21
                            vp2longname = vp2longname + " "
                        Loop
                    End If

                    Dim v2Shmod As String = v2sh.ToString
                    If v2sh < 10 Then
                        v2Shmod = " " + v2sh.ToString
                    End If

                    Dim v2pmmod As String = v2pm.ToString
                    ' Zero counts as non-negative here, so an even player prints " 0" in the +/-
                    ' column.
                    If v2pm > -1 Then
                        v2pmmod = " " + v2pm.ToString
                    End If

                    Dim v2PIMmod As String = v2PIM.ToString
                    If v2PIM < 10 Then
                        v2PIMmod = " " + v2PIM.ToString
                    End If
                    ' Same separator pattern as the first row. Assists, points and the three
                    ' goal-type counts go through CStr with no padding.
                    myWriter.WriteLine(vp2longname + "  " + CStr(v2gp) + "   " + v2Shmod + "   " + CStr(v2g) + "   " + CStr(v2a) + "   " + CStr(v2p) + "  " + v2pmmod + "   " + v2PIMmod + "    " + CStr(v2ppg) + "    " + CStr(v2shg) + "    " + CStr(v2gwg))

                End If


                'visitor player number 3
                If visitoroffense.Item(0, 2).Value = " " Or visitoroffense.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Third offense row (grid row 2), counters v3. vp3longname is not declared in
                    ' this method, so it keeps the trimmed or padded name after the handler
                    ' returns until the next save overwrites it.
                    vp3longname = visitoroffense.Item(0, 2).Value
                    If vp3longname.Length > 21 Then 'existing player
                        Do Until vp3longname.Length = 18
                            vp3longname = vp3longname.Substring(0, vp3longname.Length - 1)
                        Loop
                        vp3longname = vp3longname + "..."
                    Else
                        Do Until vp3longname.Length = 21
                            vp3longname = vp3longname + " "
                        Loop
                    End If

                    Dim v3Shmod As String = v3sh.ToString
                    ' 9 shots print as " 9" and 10 shots as "10", so the shots column stays two
                    ' characters wide for these values.
                    If v3sh < 10 Then
                        v3Shmod = " " + v3sh.ToString
                    End If

                    Dim v3pmmod As String = v3pm.ToString
                    If v3pm > -1 Then
                        v3pmmod = " " + v3pm.ToString
                    End If

                    Dim v3PIMmod As String = v3PIM.ToString
                    ' A PIM of 2 becomes " 2" and 12 stays "12". A value of 100 or more takes
                    ' three characters and pushes the PPG column right.
                    If v3PIM < 10 Then
                        v3PIMmod = " " + v3PIM.ToString
                    End If
                    myWriter.WriteLine(vp3longname + "  " + CStr(v3gp) + "   " + v3Shmod + "   " + CStr(v3g) + "   " + CStr(v3a) + "   " + CStr(v3p) + "  " + v3pmmod + "   " + v3PIMmod + "    " + CStr(v3ppg) + "    " + CStr(v3shg) + "    " + CStr(v3gwg))

                End If


                'visitor player number 4
                If visitoroffense.Item(0, 3).Value = " " Or visitoroffense.Item(0, 3).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Fourth offense row (grid row 3), counters v4. A name cell holding two or
                    ' more spaces is not caught by the blank test, so it is padded to 21 spaces
                    ' and the slot still prints a row of its counters.
                    vp4longname = visitoroffense.Item(0, 3).Value
                    If vp4longname.Length > 21 Then 'existing player
                        Do Until vp4longname.Length = 18
                            vp4longname = vp4longname.Substring(0, vp4longname.Length - 1)
                        Loop
                        vp4longname = vp4longname + "..."
                    Else
                        Do Until vp4longname.Length = 21
                            vp4longname = vp4longname + " "
                        Loop
                    End If

                    Dim v4Shmod As String = v4sh.ToString
                    If v4sh < 10 Then
                        v4Shmod = " " + v4sh.ToString
                    End If

                    ' Plus/minus 5 becomes " 5" and -5 stays "-5", both two characters wide. A
                    ' value of 12 becomes " 12", one wider than the column.
                    Dim v4pmmod As String = v4pm.ToString
                    If v4pm > -1 Then
                        v4pmmod = " " + v4pm.ToString
                    End If

                    Dim v4PIMmod As String = v4PIM.ToString
                    If v4PIM < 10 Then
                        v4PIMmod = " " + v4PIM.ToString
                    End If
                    myWriter.WriteLine(vp4longname + "  " + CStr(v4gp) + "   " + v4Shmod + "   " + CStr(v4g) + "   " + CStr(v4a) + "   " + CStr(v4p) + "  " + v4pmmod + "   " + v4PIMmod + "    " + CStr(v4ppg) + "    " + CStr(v4shg) + "    " + CStr(v4gwg))

                End If


                'visitor player number 5
                If visitoroffense.Item(0, 4).Value = " " Or visitoroffense.Item(0, 4).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Fifth offense row (grid row 4), counters v5. A row with a blank name is
                    ' skipped even when its counters are non-zero, so those numbers never reach
                    ' the file.
                    vp5longname = visitoroffense.Item(0, 4).Value
                    If vp5longname.Length > 21 Then 'existing player
                        Do Until vp5longname.Length = 18
                            vp5longname = vp5longname.Substring(0, vp5longname.Length - 1)
                        Loop
                        vp5longname = vp5longname + "..."
                    Else
                        Do Until vp5longname.Length = 21
                            vp5longname = vp5longname + " "
                        Loop
                    End If

                    Dim v5Shmod As String = v5sh.ToString
                    If v5sh < 10 Then
                        v5Shmod = " " + v5sh.ToString
                    End If

                    Dim v5pmmod As String = v5pm.ToString
                    If v5pm > -1 Then
                        v5pmmod = " " + v5pm.ToString
                    End If

                    Dim v5PIMmod As String = v5PIM.ToString
                    If v5PIM < 10 Then
                        v5PIMmod = " " + v5PIM.ToString
                    End If
                    ' GP is written with CStr and no padding, so a single-digit value sits under
                    ' the P of the GP heading.
                    myWriter.WriteLine(vp5longname + "  " + CStr(v5gp) + "   " + v5Shmod + "   " + CStr(v5g) + "   " + CStr(v5a) + "   " + CStr(v5p) + "  " + v5pmmod + "   " + v5PIMmod + "    " + CStr(v5ppg) + "    " + CStr(v5shg) + "    " + CStr(v5gwg))

                End If


                'visitor player number 6
                If visitoroffense.Item(0, 5).Value = " " Or visitoroffense.Item(0, 5).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Sixth offense row (grid row 5), counters v6.
                    vp6longname = visitoroffense.Item(0, 5).Value
                    ' A name of exactly 22 characters is cut to 18 and gets "...". It prints at 21
                    ' characters, with its last four characters replaced by three dots.
                    If vp6longname.Length > 21 Then 'existing player
                        Do Until vp6longname.Length = 18
                            vp6longname = vp6longname.Substring(0, vp6longname.Length - 1)
                        Loop
                        vp6longname = vp6longname + "..."
                    Else
                        Do Until vp6longname.Length = 21
                            vp6longname = vp6longname + " "
                        Loop
                    End If
                    Dim v6Shmod As String = v6sh.ToString
                    If v6sh < 10 Then
                        v6Shmod = " " + v6sh.ToString
                    End If

                    Dim v6pmmod As String = v6pm.ToString
                    If v6pm > -1 Then
                        v6pmmod = " " + v6pm.ToString
                    End If

                    Dim v6PIMmod As String = v6PIM.ToString
                    If v6PIM < 10 Then
                        v6PIMmod = " " + v6PIM.ToString
                    End If
                    myWriter.WriteLine(vp6longname + "  " + CStr(v6gp) + "   " + v6Shmod + "   " + CStr(v6g) + "   " + CStr(v6a) + "   " + CStr(v6p) + "  " + v6pmmod + "   " + v6PIMmod + "    " + CStr(v6ppg) + "    " + CStr(v6shg) + "    " + CStr(v6gwg))

                End If


                'visitor player number 7
                If visitoroffense.Item(0, 6).Value = " " Or visitoroffense.Item(0, 6).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Seventh offense row (grid row 6), counters v7.
                    vp7longname = visitoroffense.Item(0, 6).Value
                    ' Names of 21 characters or fewer are only padded and never cut; the ellipsis
                    ' appears only at 22 characters or more.
                    If vp7longname.Length > 21 Then 'existing player
                        Do Until vp7longname.Length = 18
                            vp7longname = vp7longname.Substring(0, vp7longname.Length - 1)
                        Loop
                        vp7longname = vp7longname + "..."
                    Else
                        Do Until vp7longname.Length = 21
                            vp7longname = vp7longname + " "
                        Loop
                    End If

                    Dim v7Shmod As String = v7sh.ToString
                    If v7sh < 10 Then
                        v7Shmod = " " + v7sh.ToString
                    End If

                    Dim v7pmmod As String = v7pm.ToString
                    If v7pm > -1 Then
                        v7pmmod = " " + v7pm.ToString
                    End If

                    Dim v7PIMmod As String = v7PIM.ToString
                    If v7PIM < 10 Then
                        v7PIMmod = " " + v7PIM.ToString
                    End If
                    myWriter.WriteLine(vp7longname + "  " + CStr(v7gp) + "   " + v7Shmod + "   " + CStr(v7g) + "   " + CStr(v7a) + "   " + CStr(v7p) + "  " + v7pmmod + "   " + v7PIMmod + "    " + CStr(v7ppg) + "    " + CStr(v7shg) + "    " + CStr(v7gwg))

                End If


                'visitor player number 8
                If visitoroffense.Item(0, 7).Value = " " Or visitoroffense.Item(0, 7).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Eighth offense row (grid row 7), counters v8.
                    vp8longname = visitoroffense.Item(0, 7).Value
                    If vp8longname.Length > 21 Then 'existing player
                        Do Until vp8longname.Length = 18
                            vp8longname = vp8longname.Substring(0, vp8longname.Length - 1)
                        Loop
                        vp8longname = vp8longname + "..."
                    Else
                        Do Until vp8longname.Length = 21
                            vp8longname = vp8longname + " "
                        Loop
                    End If

                    ' If v8sh is 100 or more, it prints three characters wide and shifts the rest
                    ' of the row one place to the right.
                    Dim v8Shmod As String = v8sh.ToString
                    If v8sh < 10 Then
                        v8Shmod = " " + v8sh.ToString
                    End If

                    Dim v8pmmod As String = v8pm.ToString
                    If v8pm > -1 Then
                        v8pmmod = " " + v8pm.ToString
                    End If

                    Dim v8PIMmod As String = v8PIM.ToString
                    If v8PIM < 10 Then
                        v8PIMmod = " " + v8PIM.ToString
                    End If
                    myWriter.WriteLine(vp8longname + "  " + CStr(v8gp) + "   " + v8Shmod + "   " + CStr(v8g) + "   " + CStr(v8a) + "   " + CStr(v8p) + "  " + v8pmmod + "   " + v8PIMmod + "    " + CStr(v8ppg) + "    " + CStr(v8shg) + "    " + CStr(v8gwg))

                End If


                'visitor player number 9
                If visitoroffense.Item(0, 8).Value = " " Or visitoroffense.Item(0, 8).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Ninth offense row (grid row 8), counters v9.
                    vp9longname = visitoroffense.Item(0, 8).Value
                    If vp9longname.Length > 21 Then 'existing player
                        Do Until vp9longname.Length = 18
                            vp9longname = vp9longname.Substring(0, vp9longname.Length - 1)
                        Loop
                        vp9longname = vp9longname + "..."
                    Else
                        Do Until vp9longname.Length = 21
                            vp9longname = vp9longname + " "
                        Loop
                    End If
                    Dim v9Shmod As String = v9sh.ToString
                    If v9sh < 10 Then
                        v9Shmod = " " + v9sh.ToString
                    End If

                    Dim v9pmmod As String = v9pm.ToString
                    ' The threshold is -1, so only a negative value keeps its own sign as the
                    ' first character.
                    If v9pm > -1 Then
                        v9pmmod = " " + v9pm.ToString
                    End If

                    Dim v9PIMmod As String = v9PIM.ToString
                    If v9PIM < 10 Then
                        v9PIMmod = " " + v9PIM.ToString
                    End If
                    myWriter.WriteLine(vp9longname + "  " + CStr(v9gp) + "   " + v9Shmod + "   " + CStr(v9g) + "   " + CStr(v9a) + "   " + CStr(v9p) + "  " + v9pmmod + "   " + v9PIMmod + "    " + CStr(v9ppg) + "    " + CStr(v9shg) + "    " + CStr(v9gwg))

                End If


                'visitor player number 10
                If visitoroffense.Item(0, 9).Value = " " Or visitoroffense.Item(0, 9).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Tenth and last offense row (grid row 9), counters v10. Offense grid rows
                    ' beyond index 9 are not read.
                    vp10longname = visitoroffense.Item(0, 9).Value
                    If vp10longname.Length > 21 Then 'existing player
                        Do Until vp10longname.Length = 18
                            vp10longname = vp10longname.Substring(0, vp10longname.Length - 1)
                        Loop
                        vp10longname = vp10longname + "..."
                    Else
                        Do Until vp10longname.Length = 21
                            vp10longname = vp10longname + " "
                        Loop
                    End If

                    Dim v10Shmod As String = v10sh.ToString
                    If v10sh < 10 Then
                        v10Shmod = " " + v10sh.ToString
                    End If

                    Dim v10pmmod As String = v10pm.ToString
                    If v10pm > -1 Then
                        v10pmmod = " " + v10pm.ToString
                    End If

                    Dim v10PIMmod As String = v10PIM.ToString
                    If v10PIM < 10 Then
                        v10PIMmod = " " + v10PIM.ToString
                    End If
                    myWriter.WriteLine(vp10longname + "  " + CStr(v10gp) + "   " + v10Shmod + "   " + CStr(v10g) + "   " + CStr(v10a) + "   " + CStr(v10p) + "  " + v10pmmod + "   " + v10PIMmod + "    " + CStr(v10ppg) + "    " + CStr(v10shg) + "    " + CStr(v10gwg))

                End If
                myWriter.Flush()


                'visitor DEFENSEMAN number 1
                If visitordefense.Item(0, 0).Value = " " Or visitordefense.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Defense rows follow the offense rows in the same table with no heading of
                    ' their own. visitordefense row 0 pairs with counters v11, so defense row i
                    ' uses set i + 11.
                    vp11longname = visitordefense.Item(0, 0).Value
                    ' Same trimming rule as the offense rows: more than 21 characters become the
                    ' first 18 plus "...", and everything else is padded with trailing spaces to
                    ' 21.
                    If vp11longname.Length > 21 Then 'existing player
                        Do Until vp11longname.Length = 18
                            vp11longname = vp11longname.Substring(0, vp11longname.Length - 1)
                        Loop
                        vp11longname = vp11longname + "..."
                    Else
                        Do Until vp11longname.Length = 21
                            vp11longname = vp11longname + " "
                        Loop
                    End If

                    Dim v11Shmod As String = v11sh.ToString
                    If v11sh < 10 Then
                        v11Shmod = " " + v11sh.ToString
                    End If

                    Dim v11pmmod As String = v11pm.ToString
                    If v11pm > -1 Then
                        v11pmmod = " " + v11pm.ToString
                    End If

                    Dim v11PIMmod As String = v11PIM.ToString
                    If v11PIM < 10 Then
                        v11PIMmod = " " + v11PIM.ToString
                    End If
                    ' Because the defense rows share the offense header, their separators must
                    ' stay identical to the offense rows for the GP to GWG columns to line up.
                    myWriter.WriteLine(vp11longname + "  " + CStr(v11gp) + "   " + v11Shmod + "   " + CStr(v11g) + "   " + CStr(v11a) + "   " + CStr(v11p) + "  " + v11pmmod + "   " + v11PIMmod + "    " + CStr(v11ppg) + "    " + CStr(v11shg) + "    " + CStr(v11gwg))

                End If


                'visitor DEFENSEMAN number 2
                If visitordefense.Item(0, 1).Value = " " Or visitordefense.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Second defense row (grid row 1), counters v12.
                    vp12longname = visitordefense.Item(0, 1).Value
                    If vp12longname.Length > 21 Then 'existing player
                        Do Until vp12longname.Length = 18
                            vp12longname = vp12longname.Substring(0, vp12longname.Length - 1)
                        Loop
                        vp12longname = vp12longname + "..."
                    Else
                        Do Until vp12longname.Length = 21
                            vp12longname = vp12longname + " "
                        Loop
                    End If

                    Dim v12Shmod As String = v12sh.ToString
                    If v12sh < 10 Then
                        v12Shmod = " " + v12sh.ToString
                    End If

                    Dim v12pmmod As String = v12pm.ToString
                    If v12pm > -1 Then
                        ' A defense pairing at +1 prints " 1", the same width as -1.
                        v12pmmod = " " + v12pm.ToString
                    End If

                    Dim v12PIMmod As String = v12PIM.ToString
                    If v12PIM < 10 Then
                        v12PIMmod = " " + v12PIM.ToString
                    End If
                    myWriter.WriteLine(vp12longname + "  " + CStr(v12gp) + "   " + v12Shmod + "   " + CStr(v12g) + "   " + CStr(v12a) + "   " + CStr(v12p) + "  " + v12pmmod + "   " + v12PIMmod + "    " + CStr(v12ppg) + "    " + CStr(v12shg) + "    " + CStr(v12gwg))

                End If


                'visitor DEFENSEMAN number 3
                If visitordefense.Item(0, 2).Value = " " Or visitordefense.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Third defense row (grid row 2), counters v13.
                    vp13longname = visitordefense.Item(0, 2).Value
                    If vp13longname.Length > 21 Then 'existing player
                        Do Until vp13longname.Length = 18
                            vp13longname = vp13longname.Substring(0, vp13longname.Length - 1)
                        Loop
                        vp13longname = vp13longname + "..."
                    Else
                        Do Until vp13longname.Length = 21
                            vp13longname = vp13longname + " "
                        Loop
                    End If

                    ' 0 shots prints as " 0"; the column is never left empty for a listed player.
                    Dim v13Shmod As String = v13sh.ToString
                    If v13sh < 10 Then
                        v13Shmod = " " + v13sh.ToString
                    End If

                    Dim v13pmmod As String = v13pm.ToString
                    If v13pm > -1 Then
                        v13pmmod = " " + v13pm.ToString
                    End If

                    Dim v13PIMmod As String = v13PIM.ToString
                    If v13PIM < 10 Then
                        v13PIMmod = " " + v13PIM.ToString
                    End If
                    myWriter.WriteLine(vp13longname + "  " + CStr(v13gp) + "   " + v13Shmod + "   " + CStr(v13g) + "   " + CStr(v13a) + "   " + CStr(v13p) + "  " + v13pmmod + "   " + v13PIMmod + "    " + CStr(v13ppg) + "    " + CStr(v13shg) + "    " + CStr(v13gwg))

                End If

                'visitor DEFENSEMAN number 4
                If visitordefense.Item(0, 3).Value = " " Or visitordefense.Item(0, 3).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Fourth defense row (grid row 3), counters v14.
                    vp14longname = visitordefense.Item(0, 3).Value
                    If vp14longname.Length > 21 Then 'existing player
                        Do Until vp14longname.Length = 18
                            vp14longname = vp14longname.Substring(0, vp14longname.Length - 1)
                        Loop
                        vp14longname = vp14longname + "..."
                    Else
                        Do Until vp14longname.Length = 21
                            vp14longname = vp14longname + " "
                        Loop
                    End If

                    Dim v14Shmod As String = v14sh.ToString
                    If v14sh < 10 Then
                        v14Shmod = " " + v14sh.ToString
                    End If

                    Dim v14pmmod As String = v14pm.ToString
                    If v14pm > -1 Then
                        v14pmmod = " " + v14pm.ToString
                    End If

                    Dim v14PIMmod As String = v14PIM.ToString
                    If v14PIM < 10 Then
                        ' 0 penalty minutes prints as " 0", so quiet players still fill the PIM
                        ' column.
                        v14PIMmod = " " + v14PIM.ToString
                    End If
                    myWriter.WriteLine(vp14longname + "  " + CStr(v14gp) + "   " + v14Shmod + "   " + CStr(v14g) + "   " + CStr(v14a) + "   " + CStr(v14p) + "  " + v14pmmod + "   " + v14PIMmod + "    " + CStr(v14ppg) + "    " + CStr(v14shg) + "    " + CStr(v14gwg))

                End If

                'visitor DEFENSEMAN number 5
                If visitordefense.Item(0, 4).Value = " " Or visitordefense.Item(0, 4).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Fifth defense row (grid row 4), counters v15.
                    vp15longname = visitordefense.Item(0, 4).Value
                    If vp15longname.Length > 21 Then 'existing player
                        Do Until vp15longname.Length = 18
                            vp15longname = vp15longname.Substring(0, vp15longname.Length - 1)
                        Loop
                        vp15longname = vp15longname + "..."
                    Else
                        Do Until vp15longname.Length = 21
                            vp15longname = vp15longname + " "
                        Loop
                    End If

                    Dim v15Shmod As String = v15sh.ToString
                    If v15sh < 10 Then
                        v15Shmod = " " + v15sh.ToString
                    End If

                    Dim v15pmmod As String = v15pm.ToString
                    If v15pm > -1 Then
                        v15pmmod = " " + v15pm.ToString
                    End If

                    Dim v15PIMmod As String = v15PIM.ToString
                    If v15PIM < 10 Then
                        v15PIMmod = " " + v15PIM.ToString
                    End If
                    myWriter.WriteLine(vp15longname + "  " + CStr(v15gp) + "   " + v15Shmod + "   " + CStr(v15g) + "   " + CStr(v15a) + "   " + CStr(v15p) + "  " + v15pmmod + "   " + v15PIMmod + "    " + CStr(v15ppg) + "    " + CStr(v15shg) + "    " + CStr(v15gwg))
                End If

                'visitor DEFENSEMAN number 6
                If visitordefense.Item(0, 5).Value = " " Or visitordefense.Item(0, 5).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Sixth defense row (grid row 5), counters v16.
                    vp16longname = visitordefense.Item(0, 5).Value
                    If vp16longname.Length > 21 Then 'existing player
                        Do Until vp16longname.Length = 18
                            vp16longname = vp16longname.Substring(0, vp16longname.Length - 1)
                        Loop
                        vp16longname = vp16longname + "..."
                    Else
                        Do Until vp16longname.Length = 21
                            vp16longname = vp16longname + " "
                        Loop
                    End If

                    Dim v16Shmod As String = v16sh.ToString
                    If v16sh < 10 Then
                        v16Shmod = " " + v16sh.ToString
                    End If

                    Dim v16pmmod As String = v16pm.ToString
                    If v16pm > -1 Then
                        v16pmmod = " " + v16pm.ToString
                    End If

                    Dim v16PIMmod As String = v16PIM.ToString
                    If v16PIM < 10 Then
                        v16PIMmod = " " + v16PIM.ToString
                    End If
                    myWriter.WriteLine(vp16longname + "  " + CStr(v16gp) + "   " + v16Shmod + "   " + CStr(v16g) + "   " + CStr(v16a) + "   " + CStr(v16p) + "  " + v16pmmod + "   " + v16PIMmod + "    " + CStr(v16ppg) + "    " + CStr(v16shg) + "    " + CStr(v16gwg))
                End If


                'visitor DEFENSEMAN number 7
                If visitordefense.Item(0, 6).Value = " " Or visitordefense.Item(0, 6).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Seventh defense row (grid row 6), counters v17.
                    vp17longname = visitordefense.Item(0, 6).Value
                    If vp17longname.Length > 21 Then 'existing player
                        Do Until vp17longname.Length = 18
                            vp17longname = vp17longname.Substring(0, vp17longname.Length - 1)
                        Loop
                        vp17longname = vp17longname + "..."
                    Else
                        Do Until vp17longname.Length = 21
                            vp17longname = vp17longname + " "
                        Loop
                    End If

                    Dim v17Shmod As String = v17sh.ToString
                    If v17sh < 10 Then
                        v17Shmod = " " + v17sh.ToString
                    End If

                    Dim v17pmmod As String = v17pm.ToString
                    If v17pm > -1 Then
                        v17pmmod = " " + v17pm.ToString
                    End If

                    Dim v17PIMmod As String = v17PIM.ToString
                    If v17PIM < 10 Then
                        v17PIMmod = " " + v17PIM.ToString
                    End If
                    myWriter.WriteLine(vp17longname + "  " + CStr(v17gp) + "   " + v17Shmod + "   " + CStr(v17g) + "   " + CStr(v17a) + "   " + CStr(v17p) + "  " + v17pmmod + "   " + v17PIMmod + "    " + CStr(v17ppg) + "    " + CStr(v17shg) + "    " + CStr(v17gwg))
                End If

                'visitor DEFENSEMAN number 8
                If visitordefense.Item(0, 7).Value = " " Or visitordefense.Item(0, 7).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Eighth defense row (grid row 7), counters v18.
                    vp18longname = visitordefense.Item(0, 7).Value
                    If vp18longname.Length > 21 Then 'existing player
                        Do Until vp18longname.Length = 18
                            vp18longname = vp18longname.Substring(0, vp18longname.Length - 1)
                        Loop
                        vp18longname = vp18longname + "..."
                    Else
                        Do Until vp18longname.Length = 21
                            vp18longname = vp18longname + " "
                        Loop
                    End If

                    Dim v18Shmod As String = v18sh.ToString
                    If v18sh < 10 Then
                        v18Shmod = " " + v18sh.ToString
                    End If

                    Dim v18pmmod As String = v18pm.ToString
                    If v18pm > -1 Then
                        v18pmmod = " " + v18pm.ToString
                    End If

                    Dim v18PIMmod As String = v18PIM.ToString
                    If v18PIM < 10 Then
                        v18PIMmod = " " + v18PIM.ToString
                    End If
                    myWriter.WriteLine(vp18longname + "  " + CStr(v18gp) + "   " + v18Shmod + "   " + CStr(v18g) + "   " + CStr(v18a) + "   " + CStr(v18p) + "  " + v18pmmod + "   " + v18PIMmod + "    " + CStr(v18ppg) + "    " + CStr(v18shg) + "    " + CStr(v18gwg))
                End If

                'visitor DEFENSEMAN number 9
                If visitordefense.Item(0, 8).Value = " " Or visitordefense.Item(0, 8).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Ninth defense row (grid row 8), counters v19.
                    vp19longname = visitordefense.Item(0, 8).Value
                    If vp19longname.Length > 21 Then 'existing player
                        Do Until vp19longname.Length = 18
                            vp19longname = vp19longname.Substring(0, vp19longname.Length - 1)
                        Loop
                        vp19longname = vp19longname + "..."
                    Else
                        Do Until vp19longname.Length = 21
                            vp19longname = vp19longname + " "
                        Loop
                    End If

                    Dim v19Shmod As String = v19sh.ToString
                    If v19sh < 10 Then
                        v19Shmod = " " + v19sh.ToString
                    End If

                    Dim v19pmmod As String = v19pm.ToString
                    If v19pm > -1 Then
                        v19pmmod = " " + v19pm.ToString
                    End If

                    Dim v19PIMmod As String = v19PIM.ToString
                    If v19PIM < 10 Then
                        v19PIMmod = " " + v19PIM.ToString
                    End If
                    myWriter.WriteLine(vp19longname + "  " + CStr(v19gp) + "   " + v19Shmod + "   " + CStr(v19g) + "   " + CStr(v19a) + "   " + CStr(v19p) + "  " + v19pmmod + "   " + v19PIMmod + "    " + CStr(v19ppg) + "    " + CStr(v19shg) + "    " + CStr(v19gwg))
                End If


                'visitor DEFENSEMAN number 10
                If visitordefense.Item(0, 9).Value = " " Or visitordefense.Item(0, 9).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Tenth defense row (grid row 9), counters v20, the last visitor skater slot.
                    vp20longname = visitordefense.Item(0, 9).Value
                    If vp20longname.Length > 21 Then 'existing player
                        Do Until vp20longname.Length = 18
                            vp20longname = vp20longname.Substring(0, vp20longname.Length - 1)
                        Loop
                        vp20longname = vp20longname + "..."
                    Else
                        Do Until vp20longname.Length = 21
                            vp20longname = vp20longname + " "
                        Loop
                    End If

                    Dim v20Shmod As String = v20sh.ToString
                    If v20sh < 10 Then
                        v20Shmod = " " + v20sh.ToString
                    End If

                    Dim v20pmmod As String = v20pm.ToString
                    If v20pm > -1 Then
                        v20pmmod = " " + v20pm.ToString
                    End If
                    Dim v20PIMmod As String = v20PIM.ToString
                    If v20PIM < 10 Then
                        v20PIMmod = " " + v20PIM.ToString
                    End If
                    myWriter.WriteLine(vp20longname + "  " + CStr(v20gp) + "   " + v20Shmod + "   " + CStr(v20g) + "   " + CStr(v20a) + "   " + CStr(v20p) + "  " + v20pmmod + "   " + v20PIMmod + "    " + CStr(v20ppg) + "    " + CStr(v20shg) + "    " + CStr(v20gwg))
                End If
                myWriter.Flush()

                '-----------------------VISITOR GOALIES----------------------------------

                myWriter.WriteLine(" ")
                ' The goalie header starts with the padded visitor label. Its columns are GP, GA,
                ' SH, SV and SV%, unlike the skater header above.
                myWriter.WriteLine(vsaveraw + " GOALIES        GP   GA  SH  SV  SV%")

                'visitor goalie number 1
                If visitorgoalie.Item(0, 0).Value = " " Or visitorgoalie.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Goalie names get the same 21-character trim or pad as skater names, so
                    ' goalie rows start their numbers in the same column as skater rows.
                    vg1longname = visitorgoalie.Item(0, 0).Value
                    If vg1longname.Length > 21 Then 'existing player
                        Do Until vg1longname.Length = 18
                            vg1longname = vg1longname.Substring(0, vg1longname.Length - 1)
                        Loop
                        vg1longname = vg1longname + "..."
                    Else
                        Do Until vg1longname.Length = 21
                            vg1longname = vg1longname + " "
                        Loop
                    End If


                    ' A visitor goalie whose games-played counter is 0 gets a placeholder line
                    ' instead of numbers. vgscoresheet is not read for that row, so an empty
                    ' save-percentage cell there causes no error.
                    If vg1gp = 0 Then
                        myWriter.WriteLine(vg1longname + "   No stats collected")
                    Else
                        ' Goals against, shots and saves are each padded to two characters when
                        ' below 10; for example, 3 goals against prints as " 3".
                        Dim vg1gamodsv As String = vg1ga.ToString
                        If vg1ga < 10 Then
                            vg1gamodsv = " " + vg1ga.ToString
                        End If

                        Dim vg1shmodsv As String = vg1sh.ToString
                        If vg1sh < 10 Then
                            vg1shmodsv = " " + vg1sh.ToString
                        End If

                        Dim vg1svmodsv As String = vg1sv.ToString
                        If vg1sv < 10 Then
                            vg1svmodsv = " " + vg1sv.ToString
                        End If


                        ' Save percentage comes from column 3 of vgscoresheet in the goalie's row.
                        ' CInt is used only for the below-10 test, and a value it cannot convert
                        ' throws and ends the save in the Catch. The written text is the cell's
                        ' own value with "%" appended, so 8 becomes " 8%" and 91 becomes "91%".
                        Dim vg1svpercmod As String = CStr(vgscoresheet.Item(3, 0).Value)
                        If CInt(vgscoresheet.Item(3, 0).Value) < 10 Then
                            vg1svpercmod = " " & vgscoresheet.Item(3, 0).Value & "%"
                        Else
                            vg1svpercmod = vgscoresheet.Item(3, 0).Value & "%"
                        End If

                        ' Row layout: name, two spaces, GP, three spaces, then GA, SH, SV and SV%
                        ' separated by two spaces each.
                        myWriter.WriteLine(vg1longname + "  " + CStr(vg1gp) + "   " + vg1gamodsv + "  " + vg1shmodsv + "  " + vg1svmodsv + "  " + vg1svpercmod)
                    End If
                End If
                'visitor goalie number 2
                If visitorgoalie.Item(0, 1).Value = " " Or visitorgoalie.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Second visitor goalie: grid row 1, counters vg2, and row 1 of vgscoresheet.
                    vg2longname = visitorgoalie.Item(0, 1).Value
                    If vg2longname.Length > 21 Then 'existing player
                        Do Until vg2longname.Length = 18
                            vg2longname = vg2longname.Substring(0, vg2longname.Length - 1)
                        Loop
                        vg2longname = vg2longname + "..."
                    Else
                        Do Until vg2longname.Length = 21
                            vg2longname = vg2longname + " "
                        Loop
                    End If

                    ' Same zero-games test as the first goalie, so a dressed goalie who never
                    ' played prints only the placeholder.
                    If vg2gp = 0 Then
                        myWriter.WriteLine(vg2longname + "   No stats collected")
                    Else

                        Dim vg2gamodsv As String = vg2ga.ToString
                        If vg2ga < 10 Then
                            vg2gamodsv = " " + vg2ga.ToString
                        End If

                        Dim vg2shmodsv As String = vg2sh.ToString
                        If vg2sh < 10 Then
                            vg2shmodsv = " " + vg2sh.ToString
                        End If

                        Dim vg2svmodsv As String = vg2sv.ToString
                        If vg2sv < 10 Then
                            vg2svmodsv = " " + vg2sv.ToString
                        End If


                        ' Because CInt rounds, a cell holding 9.6 converts to 10 and gets no
                        ' leading space, while the written text stays "9.6%".
                        Dim vg2svpercmod As String = CStr(vgscoresheet.Item(3, 1).Value)
                        If CInt(vgscoresheet.Item(3, 1).Value) < 10 Then
                            vg2svpercmod = " " & vgscoresheet.Item(3, 1).Value & "%"
                        Else
                            vg2svpercmod = vgscoresheet.Item(3, 1).Value & "%"
                        End If

                        myWriter.WriteLine(vg2longname + "  " + CStr(vg2gp) + "   " + vg2gamodsv + "  " + vg2shmodsv + "  " + vg2svmodsv + "  " + vg2svpercmod)
                    End If
                End If

                'visitor goalie number 3
                If visitorgoalie.Item(0, 2).Value = " " Or visitorgoalie.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Third and last visitor goalie: grid row 2, counters vg3, and row 2 of
                    ' vgscoresheet.
                    vg3longname = visitorgoalie.Item(0, 2).Value
                    If vg3longname.Length > 21 Then 'existing player
                        Do Until vg3longname.Length = 18
                            vg3longname = vg3longname.Substring(0, vg3longname.Length - 1)
                        Loop
                        vg3longname = vg3longname + "..."
                    Else
                        Do Until vg3longname.Length = 21
                            vg3longname = vg3longname + " "
                        Loop
                    End If

                    If vg3gp = 0 Then
                        myWriter.WriteLine(vg3longname + "   No stats collected")
                    Else

                        Dim vg3gamodsv As String = vg3ga.ToString
                        If vg3ga < 10 Then
                            vg3gamodsv = " " + vg3ga.ToString
                        End If

                        Dim vg3shmodsv As String = vg3sh.ToString
                        If vg3sh < 10 Then
                            vg3shmodsv = " " + vg3sh.ToString
                        End If

                        Dim vg3svmodsv As String = vg3sv.ToString
                        If vg3sv < 10 Then
                            vg3svmodsv = " " + vg3sv.ToString
                        End If


                        ' The row index into vgscoresheet matches the goalie grid row, so the two
                        ' grids must keep their goalies in the same order.
                        Dim vg3svpercmod As String = CStr(vgscoresheet.Item(3, 2).Value)
                        If CInt(vgscoresheet.Item(3, 2).Value) < 10 Then
                            vg3svpercmod = " " & vgscoresheet.Item(3, 2).Value & "%"
                        Else
                            vg3svpercmod = vgscoresheet.Item(3, 2).Value & "%"
                        End If

                        ' Same separators as the other goalie rows.
                        myWriter.WriteLine(vg3longname + "  " + CStr(vg3gp) + "   " + vg3gamodsv + "  " + vg3shmodsv + "  " + vg3svmodsv + "  " + vg3svpercmod)
                    End If
                End If

                'Home team
                myWriter.WriteLine(" ")
                ' The home section opens with a spacer and hraw(0) as its heading, matching the
                ' visitor's use of vraw(0).
                myWriter.WriteLine(hraw(0))
                ' This header is identical to the visitor skater header, so the home rows use the
                ' same column positions.
                myWriter.WriteLine("                      GP   SH   G   A   P  +/-  PIM  PPG  SHG  GWG")

                'home team
                'home player number 1
                If Homeoffense.Item(0, 0).Value = " " Or Homeoffense.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 0 with counters h1. The home blocks mirror the visitor
                    ' blocks field for field but read Homeoffense, Homedefense and Homegoalie.
                    hp1longname = Homeoffense.Item(0, 0).Value
                    ' A 23-character name is cut five times to 18, then gets "..." to reach 21.
                    If hp1longname.Length > 21 Then 'existing player
                        Do Until hp1longname.Length = 18
                            hp1longname = hp1longname.Substring(0, hp1longname.Length - 1)
                        Loop
                        hp1longname = hp1longname + "..."
                    Else
                        Do Until hp1longname.Length = 21
                            hp1longname = hp1longname + " "
                        Loop
                    End If

                    Dim h1Shmod As String = h1sh.ToString
                    If h1sh < 10 Then
                        h1Shmod = " " + h1sh.ToString
                    End If

                    Dim h1pmmod As String = h1pm.ToString
                    If h1pm > -1 Then
                        h1pmmod = " " + h1pm.ToString
                    End If

                    Dim h1PIMmod As String = h1PIM.ToString
                    If h1PIM < 10 Then
                        h1PIMmod = " " + h1PIM.ToString
                    End If
                    ' Same separators as the visitor rows, so both teams' tables share one layout.
                    myWriter.WriteLine(hp1longname + "  " + CStr(h1gp) + "   " + h1Shmod + "   " + CStr(h1g) + "   " + CStr(h1a) + "   " + CStr(h1p) + "  " + h1pmmod + "   " + h1PIMmod + "    " + CStr(h1ppg) + "    " + CStr(h1shg) + "    " + CStr(h1gwg))

                End If


                'home player number 2
                If Homeoffense.Item(0, 1).Value = " " Or Homeoffense.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 1, counters h2.
                    hp2longname = Homeoffense.Item(0, 1).Value
                    If hp2longname.Length > 21 Then 'existing player
                        Do Until hp2longname.Length = 18
                            hp2longname = hp2longname.Substring(0, hp2longname.Length - 1)
                        Loop
                        hp2longname = hp2longname + "..."
                    Else
                        Do Until hp2longname.Length = 21
                            hp2longname = hp2longname + " "
                        Loop
                    End If

                    Dim h2Shmod As String = h2sh.ToString
                    If h2sh < 10 Then
                        h2Shmod = " " + h2sh.ToString
                    End If

                    Dim h2pmmod As String = h2pm.ToString
                    ' A home player at -2 prints "-2"; at 2 they print " 2".
                    If h2pm > -1 Then
                        h2pmmod = " " + h2pm.ToString
                    End If

                    Dim h2PIMmod As String = h2PIM.ToString
                    If h2PIM < 10 Then
                        h2PIMmod = " " + h2PIM.ToString
                    End If
                    myWriter.WriteLine(hp2longname + "  " + CStr(h2gp) + "   " + h2Shmod + "   " + CStr(h2g) + "   " + CStr(h2a) + "   " + CStr(h2p) + "  " + h2pmmod + "   " + h2PIMmod + "    " + CStr(h2ppg) + "    " + CStr(h2shg) + "    " + CStr(h2gwg))

                End If


                'home player number 3
                If Homeoffense.Item(0, 2).Value = " " Or Homeoffense.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 2, counters h3.
                    hp3longname = Homeoffense.Item(0, 2).Value
                    If hp3longname.Length > 21 Then 'existing player
                        Do Until hp3longname.Length = 18
                            hp3longname = hp3longname.Substring(0, hp3longname.Length - 1)
                        Loop
                        hp3longname = hp3longname + "..."
                    Else
                        Do Until hp3longname.Length = 21
                            hp3longname = hp3longname + " "
                        Loop
                    End If

                    Dim h3Shmod As String = h3sh.ToString
                    If h3sh < 10 Then
                        h3Shmod = " " + h3sh.ToString
                    End If

                    Dim h3pmmod As String = h3pm.ToString
                    If h3pm > -1 Then
                        h3pmmod = " " + h3pm.ToString
                    End If

                    Dim h3PIMmod As String = h3PIM.ToString
                    If h3PIM < 10 Then
                        h3PIMmod = " " + h3PIM.ToString
                    End If
                    myWriter.WriteLine(hp3longname + "  " + CStr(h3gp) + "   " + h3Shmod + "   " + CStr(h3g) + "   " + CStr(h3a) + "   " + CStr(h3p) + "  " + h3pmmod + "   " + h3PIMmod + "    " + CStr(h3ppg) + "    " + CStr(h3shg) + "    " + CStr(h3gwg))

                End If


                'home player number 4
                If Homeoffense.Item(0, 3).Value = " " Or Homeoffense.Item(0, 3).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 3, counters h4.
                    hp4longname = Homeoffense.Item(0, 3).Value
                    If hp4longname.Length > 21 Then 'existing player
                        Do Until hp4longname.Length = 18
                            hp4longname = hp4longname.Substring(0, hp4longname.Length - 1)
                        Loop
                        hp4longname = hp4longname + "..."
                    Else
                        Do Until hp4longname.Length = 21
                            hp4longname = hp4longname + " "
                        Loop
                    End If

                    Dim h4Shmod As String = h4sh.ToString
                    If h4sh < 10 Then
                        h4Shmod = " " + h4sh.ToString
                    End If

                    Dim h4pmmod As String = h4pm.ToString
                    If h4pm > -1 Then
                        h4pmmod = " " + h4pm.ToString
                    End If

                    Dim h4PIMmod As String = h4PIM.ToString
                    If h4PIM < 10 Then
                        h4PIMmod = " " + h4PIM.ToString
                    End If
                    myWriter.WriteLine(hp4longname + "  " + CStr(h4gp) + "   " + h4Shmod + "   " + CStr(h4g) + "   " + CStr(h4a) + "   " + CStr(h4p) + "  " + h4pmmod + "   " + h4PIMmod + "    " + CStr(h4ppg) + "    " + CStr(h4shg) + "    " + CStr(h4gwg))

                End If


                'home player number 5
                If Homeoffense.Item(0, 4).Value = " " Or Homeoffense.Item(0, 4).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 4, counters h5; a blank name here skips the row even when
                    ' h5 has non-zero stats.
                    hp5longname = Homeoffense.Item(0, 4).Value
                    If hp5longname.Length > 21 Then 'existing player
                        Do Until hp5longname.Length = 18
                            hp5longname = hp5longname.Substring(0, hp5longname.Length - 1)
                        Loop
                        hp5longname = hp5longname + "..."
                    Else
                        Do Until hp5longname.Length = 21
                            hp5longname = hp5longname + " "
                        Loop
                    End If

                    Dim h5Shmod As String = h5sh.ToString
                    If h5sh < 10 Then
                        h5Shmod = " " + h5sh.ToString
                    End If

                    Dim h5pmmod As String = h5pm.ToString
                    If h5pm > -1 Then
                        h5pmmod = " " + h5pm.ToString
                    End If

                    Dim h5PIMmod As String = h5PIM.ToString
                    If h5PIM < 10 Then
                        h5PIMmod = " " + h5PIM.ToString
                    End If
                    myWriter.WriteLine(hp5longname + "  " + CStr(h5gp) + "   " + h5Shmod + "   " + CStr(h5g) + "   " + CStr(h5a) + "   " + CStr(h5p) + "  " + h5pmmod + "   " + h5PIMmod + "    " + CStr(h5ppg) + "    " + CStr(h5shg) + "    " + CStr(h5gwg))

                End If


                'home player number 6
                If Homeoffense.Item(0, 5).Value = " " Or Homeoffense.Item(0, 5).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 5, counters h6.
                    hp6longname = Homeoffense.Item(0, 5).Value
                    If hp6longname.Length > 21 Then 'existing player
                        Do Until hp6longname.Length = 18
                            hp6longname = hp6longname.Substring(0, hp6longname.Length - 1)
                        Loop
                        hp6longname = hp6longname + "..."
                    Else
                        Do Until hp6longname.Length = 21
                            hp6longname = hp6longname + " "
                        Loop
                    End If
                    Dim h6Shmod As String = h6sh.ToString
                    If h6sh < 10 Then
                        h6Shmod = " " + h6sh.ToString
                    End If

                    Dim h6pmmod As String = h6pm.ToString
                    If h6pm > -1 Then
                        h6pmmod = " " + h6pm.ToString
                    End If

                    Dim h6PIMmod As String = h6PIM.ToString
                    If h6PIM < 10 Then
                        h6PIMmod = " " + h6PIM.ToString
                    End If
                    myWriter.WriteLine(hp6longname + "  " + CStr(h6gp) + "   " + h6Shmod + "   " + CStr(h6g) + "   " + CStr(h6a) + "   " + CStr(h6p) + "  " + h6pmmod + "   " + h6PIMmod + "    " + CStr(h6ppg) + "    " + CStr(h6shg) + "    " + CStr(h6gwg))

                End If


                'home player number 7
                If Homeoffense.Item(0, 6).Value = " " Or Homeoffense.Item(0, 6).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 6, counters h7.
                    hp7longname = Homeoffense.Item(0, 6).Value
                    If hp7longname.Length > 21 Then 'existing player
                        Do Until hp7longname.Length = 18
                            hp7longname = hp7longname.Substring(0, hp7longname.Length - 1)
                        Loop
                        hp7longname = hp7longname + "..."
                    Else
                        Do Until hp7longname.Length = 21
                            hp7longname = hp7longname + " "
                        Loop
                    End If

                    Dim h7Shmod As String = h7sh.ToString
                    If h7sh < 10 Then
                        h7Shmod = " " + h7sh.ToString
                    End If

                    Dim h7pmmod As String = h7pm.ToString
                    If h7pm > -1 Then
                        h7pmmod = " " + h7pm.ToString
                    End If

                    Dim h7PIMmod As String = h7PIM.ToString
                    If h7PIM < 10 Then
                        h7PIMmod = " " + h7PIM.ToString
                    End If
                    myWriter.WriteLine(hp7longname + "  " + CStr(h7gp) + "   " + h7Shmod + "   " + CStr(h7g) + "   " + CStr(h7a) + "   " + CStr(h7p) + "  " + h7pmmod + "   " + h7PIMmod + "    " + CStr(h7ppg) + "    " + CStr(h7shg) + "    " + CStr(h7gwg))

                End If


                'home player number 8
                If Homeoffense.Item(0, 7).Value = " " Or Homeoffense.Item(0, 7).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 7, counters h8.
                    hp8longname = Homeoffense.Item(0, 7).Value
                    If hp8longname.Length > 21 Then 'existing player
                        Do Until hp8longname.Length = 18
                            hp8longname = hp8longname.Substring(0, hp8longname.Length - 1)
                        Loop
                        hp8longname = hp8longname + "..."
                    Else
                        Do Until hp8longname.Length = 21
                            hp8longname = hp8longname + " "
                        Loop
                    End If

                    Dim h8Shmod As String = h8sh.ToString
                    If h8sh < 10 Then
                        h8Shmod = " " + h8sh.ToString
                    End If

                    Dim h8pmmod As String = h8pm.ToString
                    If h8pm > -1 Then
                        h8pmmod = " " + h8pm.ToString
                    End If

                    Dim h8PIMmod As String = h8PIM.ToString
                    If h8PIM < 10 Then
                        h8PIMmod = " " + h8PIM.ToString
                    End If
                    myWriter.WriteLine(hp8longname + "  " + CStr(h8gp) + "   " + h8Shmod + "   " + CStr(h8g) + "   " + CStr(h8a) + "   " + CStr(h8p) + "  " + h8pmmod + "   " + h8PIMmod + "    " + CStr(h8ppg) + "    " + CStr(h8shg) + "    " + CStr(h8gwg))

                End If


                'home player number 9
                If Homeoffense.Item(0, 8).Value = " " Or Homeoffense.Item(0, 8).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 8, counters h9.
                    hp9longname = Homeoffense.Item(0, 8).Value
                    If hp9longname.Length > 21 Then 'existing player
                        Do Until hp9longname.Length = 18
                            hp9longname = hp9longname.Substring(0, hp9longname.Length - 1)
                        Loop
                        hp9longname = hp9longname + "..."
                    Else
                        Do Until hp9longname.Length = 21
                            hp9longname = hp9longname + " "
                        Loop
                    End If

                    Dim h9Shmod As String = h9sh.ToString
                    If h9sh < 10 Then
                        h9Shmod = " " + h9sh.ToString
                    End If

                    Dim h9pmmod As String = h9pm.ToString
                    If h9pm > -1 Then
                        h9pmmod = " " + h9pm.ToString
                    End If

                    Dim h9PIMmod As String = h9PIM.ToString
                    If h9PIM < 10 Then
                        h9PIMmod = " " + h9PIM.ToString
                    End If
                    myWriter.WriteLine(hp9longname + "  " + CStr(h9gp) + "   " + h9Shmod + "   " + CStr(h9g) + "   " + CStr(h9a) + "   " + CStr(h9p) + "  " + h9pmmod + "   " + h9PIMmod + "    " + CStr(h9ppg) + "    " + CStr(h9shg) + "    " + CStr(h9gwg))

                End If


                'home player number 10
                If Homeoffense.Item(0, 9).Value = " " Or Homeoffense.Item(0, 9).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home offense row 9, counters h10, the last offense slot read for home.
                    hp10longname = Homeoffense.Item(0, 9).Value
                    If hp10longname.Length > 21 Then 'existing player
                        Do Until hp10longname.Length = 18
                            hp10longname = hp10longname.Substring(0, hp10longname.Length - 1)
                        Loop
                        hp10longname = hp10longname + "..."
                    Else
                        Do Until hp10longname.Length = 21
                            hp10longname = hp10longname + " "
                        Loop
                    End If

                    Dim h10Shmod As String = h10sh.ToString
                    If h10sh < 10 Then
                        h10Shmod = " " + h10sh.ToString
                    End If

                    Dim h10pmmod As String = h10pm.ToString
                    If h10pm > -1 Then
                        h10pmmod = " " + h10pm.ToString
                    End If

                    Dim h10PIMmod As String = h10PIM.ToString
                    If h10PIM < 10 Then
                        h10PIMmod = " " + h10PIM.ToString
                    End If
                    myWriter.WriteLine(hp10longname + "  " + CStr(h10gp) + "   " + h10Shmod + "   " + CStr(h10g) + "   " + CStr(h10a) + "   " + CStr(h10p) + "  " + h10pmmod + "   " + h10PIMmod + "    " + CStr(h10ppg) + "    " + CStr(h10shg) + "    " + CStr(h10gwg))

                End If
                myWriter.Flush()

                'home DEFENSEMAN number 1
                If Homedefense.Item(0, 0).Value = " " Or Homedefense.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 0 pairs with counters h11, following the same i + 11
                    ' mapping as the visitor side.
                    hp11longname = Homedefense.Item(0, 0).Value
                    If hp11longname.Length > 21 Then 'existing player
                        Do Until hp11longname.Length = 18
                            hp11longname = hp11longname.Substring(0, hp11longname.Length - 1)
                        Loop
                        hp11longname = hp11longname + "..."
                    Else
                        Do Until hp11longname.Length = 21
                            hp11longname = hp11longname + " "
                        Loop
                    End If

                    Dim h11Shmod As String = h11sh.ToString
                    If h11sh < 10 Then
                        h11Shmod = " " + h11sh.ToString
                    End If

                    Dim h11pmmod As String = h11pm.ToString
                    If h11pm > -1 Then
                        h11pmmod = " " + h11pm.ToString
                    End If

                    Dim h11PIMmod As String = h11PIM.ToString
                    If h11PIM < 10 Then
                        h11PIMmod = " " + h11PIM.ToString
                    End If
                    myWriter.WriteLine(hp11longname + "  " + CStr(h11gp) + "   " + h11Shmod + "   " + CStr(h11g) + "   " + CStr(h11a) + "   " + CStr(h11p) + "  " + h11pmmod + "   " + h11PIMmod + "    " + CStr(h11ppg) + "    " + CStr(h11shg) + "    " + CStr(h11gwg))

                End If


                'home DEFENSEMAN number 2
                If Homedefense.Item(0, 1).Value = " " Or Homedefense.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 1, counters h12.
                    hp12longname = Homedefense.Item(0, 1).Value
                    If hp12longname.Length > 21 Then 'existing player
                        Do Until hp12longname.Length = 18
                            hp12longname = hp12longname.Substring(0, hp12longname.Length - 1)
                        Loop
                        hp12longname = hp12longname + "..."
                    Else
                        Do Until hp12longname.Length = 21
                            hp12longname = hp12longname + " "
                        Loop
                    End If

                    Dim h12Shmod As String = h12sh.ToString
                    If h12sh < 10 Then
                        h12Shmod = " " + h12sh.ToString
                    End If

                    Dim h12pmmod As String = h12pm.ToString
                    If h12pm > -1 Then
                        h12pmmod = " " + h12pm.ToString
                    End If

                    Dim h12PIMmod As String = h12PIM.ToString
                    If h12PIM < 10 Then
                        h12PIMmod = " " + h12PIM.ToString
                    End If
                    myWriter.WriteLine(hp12longname + "  " + CStr(h12gp) + "   " + h12Shmod + "   " + CStr(h12g) + "   " + CStr(h12a) + "   " + CStr(h12p) + "  " + h12pmmod + "   " + h12PIMmod + "    " + CStr(h12ppg) + "    " + CStr(h12shg) + "    " + CStr(h12gwg))

                End If


                'home DEFENSEMAN number 3
                If Homedefense.Item(0, 2).Value = " " Or Homedefense.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 2, counters h13.
                    hp13longname = Homedefense.Item(0, 2).Value
                    If hp13longname.Length > 21 Then 'existing player
                        Do Until hp13longname.Length = 18
                            hp13longname = hp13longname.Substring(0, hp13longname.Length - 1)
                        Loop
                        hp13longname = hp13longname + "..."
                    Else
                        Do Until hp13longname.Length = 21
                            hp13longname = hp13longname + " "
                        Loop
                    End If

                    Dim h13Shmod As String = h13sh.ToString
                    If h13sh < 10 Then
                        h13Shmod = " " + h13sh.ToString
                    End If

                    Dim h13pmmod As String = h13pm.ToString
                    If h13pm > -1 Then
                        h13pmmod = " " + h13pm.ToString
                    End If

                    Dim h13PIMmod As String = h13PIM.ToString
                    If h13PIM < 10 Then
                        h13PIMmod = " " + h13PIM.ToString
                    End If
                    myWriter.WriteLine(hp13longname + "  " + CStr(h13gp) + "   " + h13Shmod + "   " + CStr(h13g) + "   " + CStr(h13a) + "   " + CStr(h13p) + "  " + h13pmmod + "   " + h13PIMmod + "    " + CStr(h13ppg) + "    " + CStr(h13shg) + "    " + CStr(h13gwg))

                End If

                'home DEFENSEMAN number 4
                If Homedefense.Item(0, 3).Value = " " Or Homedefense.Item(0, 3).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 3, counters h14.
                    hp14longname = Homedefense.Item(0, 3).Value
                    If hp14longname.Length > 21 Then 'existing player
                        Do Until hp14longname.Length = 18
                            hp14longname = hp14longname.Substring(0, hp14longname.Length - 1)
                        Loop
                        hp14longname = hp14longname + "..."
                    Else
                        Do Until hp14longname.Length = 21
                            hp14longname = hp14longname + " "
                        Loop
                    End If

                    Dim h14Shmod As String = h14sh.ToString
                    If h14sh < 10 Then
                        h14Shmod = " " + h14sh.ToString
                    End If

                    Dim h14pmmod As String = h14pm.ToString
                    If h14pm > -1 Then
                        h14pmmod = " " + h14pm.ToString
                    End If

                    Dim h14PIMmod As String = h14PIM.ToString
                    If h14PIM < 10 Then
                        h14PIMmod = " " + h14PIM.ToString
                    End If
                    myWriter.WriteLine(hp14longname + "  " + CStr(h14gp) + "   " + h14Shmod + "   " + CStr(h14g) + "   " + CStr(h14a) + "   " + CStr(h14p) + "  " + h14pmmod + "   " + h14PIMmod + "    " + CStr(h14ppg) + "    " + CStr(h14shg) + "    " + CStr(h14gwg))

                End If

                'home DEFENSEMAN number 5
                If Homedefense.Item(0, 4).Value = " " Or Homedefense.Item(0, 4).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 4, counters h15.
                    hp15longname = Homedefense.Item(0, 4).Value
                    If hp15longname.Length > 21 Then 'existing player
                        Do Until hp15longname.Length = 18
                            hp15longname = hp15longname.Substring(0, hp15longname.Length - 1)
                        Loop
                        hp15longname = hp15longname + "..."
                    Else
                        Do Until hp15longname.Length = 21
                            hp15longname = hp15longname + " "
                        Loop
                    End If

                    Dim h15Shmod As String = h15sh.ToString
                    If h15sh < 10 Then
                        h15Shmod = " " + h15sh.ToString
                    End If

                    Dim h15pmmod As String = h15pm.ToString
                    If h15pm > -1 Then
                        h15pmmod = " " + h15pm.ToString
                    End If

                    Dim h15PIMmod As String = h15PIM.ToString
                    If h15PIM < 10 Then
                        h15PIMmod = " " + h15PIM.ToString
                    End If
                    myWriter.WriteLine(hp15longname + "  " + CStr(h15gp) + "   " + h15Shmod + "   " + CStr(h15g) + "   " + CStr(h15a) + "   " + CStr(h15p) + "  " + h15pmmod + "   " + h15PIMmod + "    " + CStr(h15ppg) + "    " + CStr(h15shg) + "    " + CStr(h15gwg))
                End If

                'home DEFENSEMAN number 6
                If Homedefense.Item(0, 5).Value = " " Or Homedefense.Item(0, 5).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 5, counters h16.
                    hp16longname = Homedefense.Item(0, 5).Value
                    If hp16longname.Length > 21 Then 'existing player
                        Do Until hp16longname.Length = 18
                            hp16longname = hp16longname.Substring(0, hp16longname.Length - 1)
                        Loop
                        hp16longname = hp16longname + "..."
                    Else
                        Do Until hp16longname.Length = 21
                            hp16longname = hp16longname + " "
                        Loop
                    End If

                    Dim h16Shmod As String = h16sh.ToString
                    If h16sh < 10 Then
                        h16Shmod = " " + h16sh.ToString
                    End If

                    Dim h16pmmod As String = h16pm.ToString
                    If h16pm > -1 Then
                        h16pmmod = " " + h16pm.ToString
                    End If

                    Dim h16PIMmod As String = h16PIM.ToString
                    If h16PIM < 10 Then
                        h16PIMmod = " " + h16PIM.ToString
                    End If
                    myWriter.WriteLine(hp16longname + "  " + CStr(h16gp) + "   " + h16Shmod + "   " + CStr(h16g) + "   " + CStr(h16a) + "   " + CStr(h16p) + "  " + h16pmmod + "   " + h16PIMmod + "    " + CStr(h16ppg) + "    " + CStr(h16shg) + "    " + CStr(h16gwg))
                End If

                'home DEFENSEMAN number 7
                If Homedefense.Item(0, 6).Value = " " Or Homedefense.Item(0, 6).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 6, counters h17.
                    hp17longname = Homedefense.Item(0, 6).Value
                    If hp17longname.Length > 21 Then 'existing player
                        Do Until hp17longname.Length = 18
                            hp17longname = hp17longname.Substring(0, hp17longname.Length - 1)
                        Loop
                        hp17longname = hp17longname + "..."
                    Else
                        Do Until hp17longname.Length = 21
                            hp17longname = hp17longname + " "
                        Loop
                    End If

                    Dim h17Shmod As String = h17sh.ToString
                    If h17sh < 10 Then
                        h17Shmod = " " + h17sh.ToString
                    End If

                    Dim h17pmmod As String = h17pm.ToString
                    If h17pm > -1 Then
                        h17pmmod = " " + h17pm.ToString
                    End If

                    Dim h17PIMmod As String = h17PIM.ToString
                    If h17PIM < 10 Then
                        h17PIMmod = " " + h17PIM.ToString
                    End If
                    myWriter.WriteLine(hp17longname + "  " + CStr(h17gp) + "   " + h17Shmod + "   " + CStr(h17g) + "   " + CStr(h17a) + "   " + CStr(h17p) + "  " + h17pmmod + "   " + h17PIMmod + "    " + CStr(h17ppg) + "    " + CStr(h17shg) + "    " + CStr(h17gwg))
                End If

                'home DEFENSEMAN number 8
                If Homedefense.Item(0, 7).Value = " " Or Homedefense.Item(0, 7).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 7, counters h18.
                    hp18longname = Homedefense.Item(0, 7).Value
                    If hp18longname.Length > 21 Then 'existing player
                        Do Until hp18longname.Length = 18
                            hp18longname = hp18longname.Substring(0, hp18longname.Length - 1)
                        Loop
                        hp18longname = hp18longname + "..."
                    Else
                        Do Until hp18longname.Length = 21
                            hp18longname = hp18longname + " "
                        Loop
                    End If

                    Dim h18Shmod As String = h18sh.ToString
                    If h18sh < 10 Then
                        h18Shmod = " " + h18sh.ToString
                    End If

                    Dim h18pmmod As String = h18pm.ToString
                    If h18pm > -1 Then
                        h18pmmod = " " + h18pm.ToString
                    End If

                    Dim h18PIMmod As String = h18PIM.ToString
                    If h18PIM < 10 Then
                        h18PIMmod = " " + h18PIM.ToString
                    End If
                    myWriter.WriteLine(hp18longname + "  " + CStr(h18gp) + "   " + h18Shmod + "   " + CStr(h18g) + "   " + CStr(h18a) + "   " + CStr(h18p) + "  " + h18pmmod + "   " + h18PIMmod + "    " + CStr(h18ppg) + "    " + CStr(h18shg) + "    " + CStr(h18gwg))
                End If

                'home DEFENSEMAN number 9
                If Homedefense.Item(0, 8).Value = " " Or Homedefense.Item(0, 8).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 8, counters h19.
                    hp19longname = Homedefense.Item(0, 8).Value
                    If hp19longname.Length > 21 Then 'existing player
                        Do Until hp19longname.Length = 18
                            hp19longname = hp19longname.Substring(0, hp19longname.Length - 1)
                        Loop
                        hp19longname = hp19longname + "..."
                    Else
                        Do Until hp19longname.Length = 21
                            hp19longname = hp19longname + " "
                        Loop
                    End If

                    Dim h19Shmod As String = h19sh.ToString
                    If h19sh < 10 Then
                        h19Shmod = " " + h19sh.ToString
                    End If

                    Dim h19pmmod As String = h19pm.ToString
                    If h19pm > -1 Then
                        h19pmmod = " " + h19pm.ToString
                    End If

                    Dim h19PIMmod As String = h19PIM.ToString
                    If h19PIM < 10 Then
                        h19PIMmod = " " + h19PIM.ToString
                    End If
                    myWriter.WriteLine(hp19longname + "  " + CStr(h19gp) + "   " + h19Shmod + "   " + CStr(h19g) + "   " + CStr(h19a) + "   " + CStr(h19p) + "  " + h19pmmod + "   " + h19PIMmod + "    " + CStr(h19ppg) + "    " + CStr(h19shg) + "    " + CStr(h19gwg))
                End If


                'home DEFENSEMAN number 10
                If Homedefense.Item(0, 9).Value = " " Or Homedefense.Item(0, 9).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Home defense row 9, counters h20, the last home skater slot.
                    hp20longname = Homedefense.Item(0, 9).Value
                    If hp20longname.Length > 21 Then 'existing player
                        Do Until hp20longname.Length = 18
                            hp20longname = hp20longname.Substring(0, hp20longname.Length - 1)
                        Loop
                        hp20longname = hp20longname + "..."
                    Else
                        Do Until hp20longname.Length = 21
                            hp20longname = hp20longname + " "
                        Loop
                    End If

                    Dim h20Shmod As String = h20sh.ToString
                    If h20sh < 10 Then
                        h20Shmod = " " + h20sh.ToString
                    End If

                    Dim h20pmmod As String = h20pm.ToString
                    If h20pm > -1 Then
                        h20pmmod = " " + h20pm.ToString
                    End If
                    Dim h20PIMmod As String = h20PIM.ToString
                    If h20PIM < 10 Then
                        h20PIMmod = " " + h20PIM.ToString
                    End If
                    myWriter.WriteLine(hp20longname + "  " + CStr(h20gp) + "   " + h20Shmod + "   " + CStr(h20g) + "   " + CStr(h20a) + "   " + CStr(h20p) + "  " + h20pmmod + "   " + h20PIMmod + "    " + CStr(h20ppg) + "    " + CStr(h20shg) + "    " + CStr(h20gwg))
                End If
                myWriter.Flush() 'flush for stat memory

                '-----------------------HOME GOALIES----------------------------------

                myWriter.WriteLine(" ")
                ' The home goalie header starts with the padded home label and uses the same
                ' columns as the visitor goalie header.
                myWriter.WriteLine(hsaveraw + " GOALIES        GP   GA  SH  SV  SV%")

                'home goalie number 1
                If Homegoalie.Item(0, 0).Value = " " Or Homegoalie.Item(0, 0).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' First home goalie, trimmed or padded to 21 characters like every other name.
                    hg1longname = Homegoalie.Item(0, 0).Value
                    If hg1longname.Length > 21 Then 'existing player
                        Do Until hg1longname.Length = 18
                            hg1longname = hg1longname.Substring(0, hg1longname.Length - 1)
                        Loop
                        hg1longname = hg1longname + "..."
                    Else
                        Do Until hg1longname.Length = 21
                            hg1longname = hg1longname + " "
                        Loop
                    End If


                    ' A home goalie gets the placeholder line when the shots counter is 0, where
                    ' the visitor side tests games played. A home goalie who played but faced no
                    ' shots therefore prints the placeholder, and hgscoresheet is not read for
                    ' that row.
                    If hg1sh = 0 Then
                        myWriter.WriteLine(hg1longname + "   No stats collected")
                    Else
                        Dim hg1gamodsv As String = hg1ga.ToString
                        If hg1ga < 10 Then
                            hg1gamodsv = " " + hg1ga.ToString
                        End If

                        Dim hg1shmodsv As String = hg1sh.ToString
                        If hg1sh < 10 Then
                            hg1shmodsv = " " + hg1sh.ToString
                        End If

                        Dim hg1svmodsv As String = hg1sv.ToString
                        If hg1sv < 10 Then
                            hg1svmodsv = " " + hg1sv.ToString
                        End If

                        ' Save percentage for home comes from column 3 of hgscoresheet in the
                        ' goalie's row, with the same CInt test and "%" suffix as the visitor
                        ' side.
                        Dim hg1svpercmod As String = CStr(hgscoresheet.Item(3, 0).Value)
                        If CInt(hgscoresheet.Item(3, 0).Value) < 10 Then
                            hg1svpercmod = " " & hgscoresheet.Item(3, 0).Value & "%"
                        Else
                            hg1svpercmod = hgscoresheet.Item(3, 0).Value & "%"
                        End If

                        ' Same separators as the visitor goalie rows.
                        myWriter.WriteLine(hg1longname + "  " + CStr(hg1gp) + "   " + hg1gamodsv + "  " + hg1shmodsv + "  " + hg1svmodsv + "  " + hg1svpercmod)
                    End If
                End If


                'home goalie number 2
                If Homegoalie.Item(0, 1).Value = " " Or Homegoalie.Item(0, 1).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Second home goalie: grid row 1, counters hg2, and row 1 of hgscoresheet.
                    hg2longname = Homegoalie.Item(0, 1).Value
                    If hg2longname.Length > 21 Then 'existing player
                        Do Until hg2longname.Length = 18
                            hg2longname = hg2longname.Substring(0, hg2longname.Length - 1)
                        Loop
                        hg2longname = hg2longname + "..."
                    Else
                        Do Until hg2longname.Length = 21
                            hg2longname = hg2longname + " "
                        Loop
                    End If
                    ' The zero-shots test again decides between the placeholder and the full row.
                    If hg2sh = 0 Then
                        myWriter.WriteLine(hg2longname + "   No stats collected")
                    Else

                        Dim hg2gamodsv As String = hg2ga.ToString
                        If hg2ga < 10 Then
                            hg2gamodsv = " " + hg2ga.ToString
                        End If

                        Dim hg2shmodsv As String = hg2sh.ToString
                        If hg2sh < 10 Then
                            hg2shmodsv = " " + hg2sh.ToString
                        End If

                        Dim hg2svmodsv As String = hg2sv.ToString
                        If hg2sv < 10 Then
                            hg2svmodsv = " " + hg2sv.ToString
                        End If

                        ' A cell holding 7 prints " 7%"; one holding 100 prints "100%", one
                        ' character wider than the two-digit values.
                        Dim hg2svpercmod As String = CStr(hgscoresheet.Item(3, 1).Value)
                        If CInt(hgscoresheet.Item(3, 1).Value) < 10 Then
                            hg2svpercmod = " " & hgscoresheet.Item(3, 1).Value & "%"
                        Else
                            hg2svpercmod = hgscoresheet.Item(3, 1).Value & "%"
                        End If

                        myWriter.WriteLine(hg2longname + "  " + CStr(hg2gp) + "   " + hg2gamodsv + "  " + hg2shmodsv + "  " + hg2svmodsv + "  " + hg2svpercmod)
                    End If
                End If

                'home goalie number 3
                If Homegoalie.Item(0, 2).Value = " " Or Homegoalie.Item(0, 2).Value = "" Then 'this if block fixes button clicking repetitive issue
                Else
                    ' Third and last home goalie: grid row 2, counters hg3, and row 2 of
                    ' hgscoresheet.
                    hg3longname = Homegoalie.Item(0, 2).Value
                    If hg3longname.Length > 21 Then 'existing player
                        Do Until hg3longname.Length = 18
                            hg3longname = hg3longname.Substring(0, hg3longname.Length - 1)
                        Loop
                        hg3longname = hg3longname + "..."
                    Else
                        Do Until hg3longname.Length = 21
                            hg3longname = hg3longname + " "
                        Loop
                    End If
                    If hg3sh = 0 Then
                        myWriter.WriteLine(hg3longname + "   No stats collected")
                    Else

                        Dim hg3gamodsv As String = hg3ga.ToString
                        If hg3ga < 10 Then
                            hg3gamodsv = " " + hg3ga.ToString
                        End If

                        Dim hg3shmodsv As String = hg3sh.ToString
                        If hg3sh < 10 Then
                            hg3shmodsv = " " + hg3sh.ToString
                        End If

                        Dim hg3svmodsv As String = hg3sv.ToString
                        If hg3sv < 10 Then
                            hg3svmodsv = " " + hg3sv.ToString
                        End If

                        ' The row index into hgscoresheet matches the goalie grid row, so both
                        ' grids must list goalies in the same order.
                        Dim hg3svpercmod As String = CStr(hgscoresheet.Item(3, 2).Value)
                        If CInt(hgscoresheet.Item(3, 2).Value) < 10 Then
                            hg3svpercmod = " " & hgscoresheet.Item(3, 2).Value & "%"
                        Else
                            hg3svpercmod = hgscoresheet.Item(3, 2).Value & "%"
                        End If

                        myWriter.WriteLine(hg3longname + "  " + CStr(hg3gp) + "   " + hg3gamodsv + "  " + hg3shmodsv + "  " + hg3svmodsv + "  " + hg3svpercmod)
                    End If
                End If
                ' A closing spacer separates the box scores from the play-by-play text that may
                ' follow.
                myWriter.WriteLine(" ")
            End If 'Player Stats text option


            ' Play-by-play is the last section and goes out with Write, so the file ends exactly
            ' where the game summary text ends.
            If TXTpxp.Checked = True Then
                myWriter.Write(gamesummary.Text)
            End If

            ' The folder of the chosen file is remembered only when every write above succeeded,
            ' because an exception jumps to the Catch before this line.
            Dim saveloc As String = Path.GetDirectoryName(savetextbox.FileName)
            My.Settings.InitialSave = saveloc 'saves classic save location!

            ' Closing here ends writing on success. The Finally below still calls Dispose, which
            ' has no further effect on a writer that is already closed.
            myWriter.Close()

        Catch ex As Exception 'End Try user text file writing
            ' Shows the exception text and returns normally without rethrowing. The partial file
            ' stays on disk and the remembered folder is unchanged.
            MessageBox.Show(ex.Message, "Save")
        Finally
            ' Runs after success, after a failure and after the message box. The Nothing check
            ' covers the case where the StreamWriter constructor threw, such as for a path the
            ' process cannot open for writing.
            If myWriter IsNot Nothing Then myWriter.Dispose()
        End Try

    End Sub


End Class
