' Moves or copies one player from the home grids into the visitor grids when vpaste is clicked,
' rescaling his numbers by values held in vraw and hraw. A home player is found by a column 0 cell
' whose SelectionBackColor equals homename.ForeColor. His values pass from the read step through
' the rescale to the write step in the shared htraded* fields; htradedADJ is set to 20 to tag a
' skater and otherwise holds a goalie's ADJ. Which grids are read and written depends on whether
' visitorlocale and homelocale show "F~A~F"; when neither does, no home grid is read here, so the
' htraded* fields and vTRADEplayer must already be set before the click. When hcut is disabled and
' hcopy enabled, the source row is blanked and sortemoutHOM re-orders the home side; the handler
' then resets marks, buttons and trade flags, re-sorts the visitor side and reminds the user to
' save.
Partial Public Class PlayerTrader
    Inherits Form

    ' ****************************************************
    '                   SWAP Section      
    ' ****************************************************

    Private Sub vpaste_Click(sender As Object, e As EventArgs) Handles vpaste.Click
        ' The handler splits first on visitorlocale. This branch covers a visitor showing "F~A~F"
        ' and then splits again on homelocale, which decides whether homedefense holds skaters or
        ' goalies.
        If visitorlocale.Text = "F~A~F" Then '****************************
            Dim i As Integer
            i = 0
            ' The name is emptied before the scans so that, if no home row carries the mark, the
            ' name written later is blank rather than one left over from an earlier paste.
            htradedplayer = ""
            ' Not i + 1 > RowCount is the same test as i < RowCount, so an empty grid skips the
            ' loop. The loop never stops early: it visits every row, so if several rows are marked
            ' the last one wins. Skater rows hold PTS, G, PM, PIM and AGE in columns 2 to 6.
            While Not i + 1 > homeoffense.RowCount
                If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                    htradedplayer = homeoffense(0, i).Value
                    htradedPTS = homeoffense(2, i).Value
                    htradedG = homeoffense(3, i).Value
                    htradedPM = homeoffense(4, i).Value
                    htradedPIM = homeoffense(5, i).Value
                    htradedAGE = homeoffense(6, i).Value
                    ' 20 acts as a tag, not a rating: the paste and removal steps test htradedADJ
                    ' = 20 to choose the skater path, and the ADJ rescale skips any value of 20.
                    htradedADJ = 20
                End If
                i = i + 1
            End While
            ' The one counter is reused for every scan, so it has to go back to 0 here; without
            ' the reset the next loop would start at the old row count and read nothing.
            i = 0
            ' When homelocale is not "F~A~F", the home side keeps skaters in both homeoffense and
            ' homedefense and goalies in homegoalie. Under "F~A~F", homedefense itself holds the
            ' goalies and is read with the goalie layout in the Else arm.
            If homelocale.Text <> "F~A~F" Then
                While Not i + 1 > homedefense.RowCount
                    If homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homedefense(0, i).Value
                        htradedPTS = homedefense(2, i).Value
                        htradedG = homedefense(3, i).Value
                        htradedPM = homedefense(4, i).Value
                        htradedPIM = homedefense(5, i).Value
                        htradedAGE = homedefense(6, i).Value
                        htradedADJ = 20
                    End If
                    i = i + 1
                End While
                i = 0
                While Not i + 1 > homegoalie.RowCount
                    ' Goalie rows use a different layout: GP in column 2, ADJ in column 3 and AGE
                    ' in column 4. The ADJ read here replaces the 20 tag, so a marked goalie is
                    ' sent down the goalie path even if a skater row was also marked.
                    If homegoalie(0, i).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homegoalie(0, i).Value
                        htradedGP = homegoalie(2, i).Value
                        htradedADJ = homegoalie(3, i).Value
                        htradedAGE = homegoalie(4, i).Value
                        ' A blank or single-space ADJ becomes 2, which is the top of the -8 to 2
                        ' range that the later rescale clamps to.
                        If htradedADJ = " " Or htradedADJ = "" Then
                            htradedADJ = 2
                        End If
                    End If
                    i = i + 1
                End While
            Else
                i = 0
                ' Under "F~A~F" the home goalies sit in homedefense, so it is read with the goalie
                ' columns (GP, ADJ, AGE in columns 2 to 4) instead of the skater columns.
                While Not i + 1 > homedefense.RowCount
                    If homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homedefense(0, i).Value
                        htradedGP = homedefense(2, i).Value
                        htradedADJ = homedefense(3, i).Value
                        htradedAGE = homedefense(4, i).Value
                        If htradedADJ = " " Or htradedADJ = "" Then
                            htradedADJ = 2
                        End If
                    End If
                    i = i + 1
                End While
            End If 'ends the F~A~F part 
            ' row is the buffer for every Rows.Add call below; it is filled just before each
            ' append.
            Dim row() As String
            ' In VB, And binds tighter than Or, so this reads as (home is "F~A~F" and vraw(2) =
            ' hraw(2)) or (home is not and vraw(2) = hraw(156)). The visitor's index-2 value is
            ' therefore compared with hraw(2) or with hraw(156), depending on the home locale. A
            ' match only rescales points; a mismatch also runs the step table below.
            If homelocale.Text = "F~A~F" And vraw(2) = hraw(2) Or homelocale.Text <> "F~A~F" AndAlso vraw(2) = hraw(156) Then 'same schedule as the original team
                If htradedPTS <> "" Then 'They made the playoffs, are in the same m ("option 1") and CAN be assigned a value
                    ' The / operator gives a fractional ratio here, not integer division. Example:
                    ' vraw(4)=40, hraw(4)=80 and PTS 25 give 12.5, which rounds away from zero to
                    ' 13. The cap is 2 * 40 = 80, so 13 stands. CInt of a blank PTS would throw,
                    ' which is why the scaling sits under the blank test.
                    Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                    pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                    ' The ceiling is twice vraw(4): with vraw(4)=82, anything above 164 becomes
                    ' 164. The same scale, round and cap steps recur in each branch of this
                    ' handler.
                    If pennc > CInt(vraw(4)) * 2 Then
                        pennc = CInt(vraw(4)) * 2
                    End If
                    htradedPTS = pennc
                Else 'just skips the player (does not add to the list of assigned players) because there is value to assign in the new schedule, and there can be no equitable deduction
                End If

            Else 'still in the  m but on a different schedule (this could mean "points" for the player, but there will be a penalty
                Dim dedmer As Integer = 0
                If homelocale.Text = "F~A~F" Then
                    ' dedmer is the home value minus the visitor's index-2 value, with the home
                    ' index chosen by the same homelocale rule as the test above. Its sign picks
                    ' the side of the table below: a negative value raises G, PM and PTS, a
                    ' positive one lowers them.
                    dedmer = hraw(2) - CInt(vraw(2))
                Else
                    dedmer = hraw(156) - CInt(vraw(2))
                End If
                If htradedPTS <> "" Then 'The points were INSERTED and assigned to the trade list. Check the punishment (n/a if ="") and alter the points and g/pm to reflect the new value to the new team.
                    ' The points are scaled exactly as in the matched branch; the difference is
                    ' that the table below then adjusts the scaled value further.
                    Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                    pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                    If pennc > CInt(vraw(4)) * 2 Then
                        pennc = CInt(vraw(4)) * 2
                    End If
                    htradedPTS = pennc
                Else
                    'leave the shit alone
                End If

                If htradedPTS <> "" Then 'Has a value. Might have hit a subtraction, but or still has a value.
                Else 'null the point value because it floated down into a blank. This may mean riding the pine, going overseas, going UFA, riding the pine and going overseas or staying on the bench. Using "G/A/P" might identify the folks who stay on the bench
                    ' A blank PTS becomes 0 so the table can add to it. With dedmer -1, such a
                    ' player ends at 30 points.
                    htradedPTS = 0
                End If

                ' Each step of dedmer moves G by 3 and PM by 10, against its sign. PTS rises by 30
                ' at -1 and by a flat 60 from -2 to -5, but falls by 30 per step on the positive
                ' side. Only the positive side clamps PTS to 1..35. A dedmer of 0 or beyond ±5
                ' hits Case Else and leaves all three values unchanged. Example: PTS 10 with
                ' dedmer -2 gives G +6, PM +20 and PTS 70.
                Select Case dedmer
                    Case "-5"
                        htradedG = htradedG + 15
                        htradedPM = htradedPM + 50
                        htradedPTS = htradedPTS + 60
                    Case "-4"
                        htradedG = htradedG + 12
                        htradedPM = htradedPM + 40
                        htradedPTS = htradedPTS + 60
                    Case "-3"
                        htradedG = htradedG + 9
                        htradedPM = htradedPM + 30
                        htradedPTS = htradedPTS + 60
                    Case "-2"
                        htradedG = htradedG + 6
                        htradedPM = htradedPM + 20
                        htradedPTS = htradedPTS + 60
                    Case "-1"
                        htradedG = htradedG + 3
                        htradedPM = htradedPM + 10
                        htradedPTS = htradedPTS + 30
                    ' Example: PTS 50 with dedmer 1 gives 20, inside 1..35 and kept. PTS 80 gives
                    ' 50, cut to 35. PTS 20 gives -10, raised to 1. So a positive step never
                    ' leaves PTS at 0 or below.
                    Case "1"
                        htradedG = htradedG - 3
                        htradedPM = htradedPM - 10
                        htradedPTS = htradedPTS - 30

                        If htradedPTS > 35 Then
                            htradedPTS = 35
                        ElseIf htradedPTS < 1 Then
                            htradedPTS = 1
                        End If

                    Case "2"
                        htradedG = htradedG - 6
                        htradedPM = htradedPM - 20
                        htradedPTS = htradedPTS - 60

                        If htradedPTS > 35 Then
                            htradedPTS = 35
                        ElseIf htradedPTS < 1 Then
                            htradedPTS = 1
                        End If

                    Case "3"
                        htradedG = htradedG - 9
                        htradedPM = htradedPM - 30
                        htradedPTS = htradedPTS - 90

                        If htradedPTS > 35 Then
                            htradedPTS = 35
                        ElseIf htradedPTS < 1 Then
                            htradedPTS = 1
                        End If

                    Case "4"
                        htradedG = htradedG - 12
                        htradedPM = htradedPM - 40
                        htradedPTS = htradedPTS - 120

                        If htradedPTS > 35 Then
                            htradedPTS = 35
                        ElseIf htradedPTS < 1 Then
                            htradedPTS = 1
                        End If

                    Case "5"
                        htradedG = htradedG - 15
                        htradedPM = htradedPM - 50
                        htradedPTS = htradedPTS - 150

                        If htradedPTS > 35 Then
                            htradedPTS = 35
                        ElseIf htradedPTS < 1 Then
                            htradedPTS = 1
                        End If

                    Case Else
                        'leave the shit alone
                End Select
                'find the max                        
                If htradedPTS > CInt(vraw(4)) * 2 Then
                    ' The cap runs after the table, so the +60 steps are bounded too. For a
                    ' negative dedmer this is the only upper limit. With vraw(4)=30, a PTS of 70
                    ' is cut to 60.
                    htradedPTS = CInt(vraw(4)) * 2
                End If
                'round the goals
                If htradedG < 1 Then
                    ' Subtractions can drive G negative, so anything under 1 becomes 0 and
                    ' anything over 19 becomes 19, leaving G in 0..19. PM gets no such bound.
                    htradedG = 0
                ElseIf htradedG > 19 Then
                    htradedG = 19
                End If

                'adjust the G-A-P factor                         
                If htradedADJ <> "" And CInt(htradedADJ) <> 20 Then
                    ' Skaters carry the 20 tag, so only a goalie's ADJ is changed. Each dedmer
                    ' step moves ADJ by 2, and the result is then clamped to -8..2. Example: ADJ 0
                    ' with dedmer -2 gives -4; ADJ -1 with dedmer 3 gives 5, clamped to 2.
                    htradedADJ = CInt(htradedADJ) + (2 * dedmer)
                    If htradedADJ > 2 Then
                        htradedADJ = 2
                    ElseIf htradedADJ < -8 Then 'do not change this mechanic; must remain!!!
                        htradedADJ = -8
                    End If
                End If
            End If
            'pasting to the visitor team
            If htradedADJ = 20 Then 'F or A. 
                ' An empty visitoroffense gets the player appended as its first row. Column 1 is
                ' written blank for skaters.
                If visitoroffense.RowCount < 1 Then
                    row = {htradedplayer, "", CInt(htradedPTS), CInt(htradedG), CInt(htradedPM), CInt(htradedPIM), htradedAGE}
                    visitoroffense.Rows.Add(row)
                Else
                    ' For a non-empty grid there are three tries in order. First, the row whose
                    ' column 0 Style.BackColor equals visitorname.ForeColor; note that BackColor
                    ' is tested here, where the home side tests SelectionBackColor. Second, the
                    ' first row with a blank name. Third, a new appended row. emsert stays True
                    ' until one of them writes.
                    i = 0
                    Dim emsert As Boolean = True
                    While Not (i + 1) > visitoroffense.RowCount
                        If visitoroffense(0, i).Style.BackColor = visitorname.ForeColor Then
                            visitoroffense(0, i).Value = htradedplayer
                            visitoroffense(1, i).Value = ""
                            visitoroffense(2, i).Value = CInt(htradedPTS)
                            visitoroffense(3, i).Value = CInt(htradedG)
                            visitoroffense(4, i).Value = CInt(htradedPM)
                            visitoroffense(5, i).Value = CInt(htradedPIM)
                            visitoroffense(6, i).Value = htradedAGE
                            emsert = False
                            ' Setting i to RowCount, followed by the i + 1 below, ends the loop
                            ' after the first match, so only one row is overwritten. Every later
                            ' scan uses the same exit.
                            i = visitoroffense.RowCount
                        End If
                        i = i + 1
                    End While
                    i = 0
                    If emsert = True Then
                        While Not (i + 1) > visitoroffense.RowCount
                            ' Only an empty name or a run of one to three spaces counts as blank;
                            ' a name of four or more spaces is treated as an occupied row.
                            If visitoroffense(0, i).Value = "" Or visitoroffense(0, i).Value = " " Or visitoroffense(0, i).Value = "  " Or visitoroffense(0, i).Value = "   " Then
                                visitoroffense(0, i).Value = htradedplayer
                                visitoroffense(1, i).Value = ""
                                visitoroffense(2, i).Value = CInt(htradedPTS)
                                visitoroffense(3, i).Value = CInt(htradedG)
                                visitoroffense(4, i).Value = CInt(htradedPM)
                                visitoroffense(5, i).Value = CInt(htradedPIM)
                                visitoroffense(6, i).Value = htradedAGE
                                emsert = False
                                i = visitoroffense.RowCount
                            End If
                            i = i + 1
                        End While
                    End If
                    ' The grid grows by one row only when no row was marked and none was blank.
                    If emsert = True Then
                        emsert = False
                        row = {htradedplayer, "", CInt(htradedPTS), CInt(htradedG), CInt(htradedPM), CInt(htradedPIM), htradedAGE}
                        visitoroffense.Rows.Add(row)
                    End If
                End If
            Else 'G
                ' In this branch goalies go to visitordefense, with "G" in column 1 and GP, ADJ
                ' and AGE in columns 2 to 4. This matches the layout read from homedefense under
                ' "F~A~F".
                If visitordefense.RowCount < 1 Then
                    row = {htradedplayer, "G", CInt(htradedGP), CInt(htradedADJ), htradedAGE, "", ""}
                    visitordefense.Rows.Add(row)
                Else
                    i = 0
                    Dim nope As Boolean = True
                    While Not (i + 1) > visitordefense.RowCount
                        ' Unlike the skater path, no marked row is tried here. The goalie takes
                        ' the first blank-name row, or is appended when there is none.
                        If visitordefense(0, i).Value = "" Or visitordefense(0, i).Value = " " Or visitordefense(0, i).Value = "  " Or visitordefense(0, i).Value = "   " Then
                            visitordefense(0, i).Value = htradedplayer
                            visitordefense(1, i).Value = "G"
                            visitordefense(2, i).Value = htradedGP
                            visitordefense(3, i).Value = htradedADJ
                            visitordefense(4, i).Value = htradedAGE
                            visitordefense(5, i).Value = ""
                            visitordefense(6, i).Value = ""
                            nope = False
                            i = visitordefense.RowCount
                        End If
                        i = i + 1
                    End While
                    If nope = True Then
                        nope = False
                        row = {htradedplayer, "G", CInt(htradedGP), CInt(htradedADJ), htradedAGE, "", ""}
                        visitordefense.Rows.Add(row)
                    End If
                End If
            End If  'ends the move of skater to offense/defense

            ' The selection colors are set equal to the normal row colors, both taken from
            ' visitorname, so a selected visitor row looks the same as an unselected one.
            visitoroffense.RowsDefaultCellStyle.SelectionBackColor = visitorname.BackColor
            visitordefense.RowsDefaultCellStyle.SelectionBackColor = visitorname.BackColor
            visitoroffense.RowsDefaultCellStyle.SelectionForeColor = visitorname.ForeColor
            visitordefense.RowsDefaultCellStyle.SelectionForeColor = visitorname.ForeColor

            visitoroffense.RowsDefaultCellStyle.BackColor = visitorname.BackColor
            visitordefense.RowsDefaultCellStyle.BackColor = visitorname.BackColor
            visitoroffense.RowsDefaultCellStyle.ForeColor = visitorname.ForeColor
            visitordefense.RowsDefaultCellStyle.ForeColor = visitorname.ForeColor
            'now copy/cut it from the home team
            'delete the offensive players from the source list
            If htradedADJ = 20 Then 'moves the F's and A's
                i = 0
                ' The source row is cleared only when hcut is disabled and hcopy is enabled. In
                ' any other button state the home grids are left unchanged, and only the visitor
                ' side gains the player.
                If hcut.Enabled = False And hcopy.Enabled = True Then
                    If homelocale.Text = "F~A~F" Then
                        ' This scan has no row bound and stops only at a marked row, so a marked
                        ' homeoffense row must exist.
                        While Not homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor 'Go down the list until you get to the player
                            If homeoffense(0, i).Style.SelectionBackColor <> homename.ForeColor Then
                                i = i + 1
                            End If
                        End While
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then 'clear that sucker
                            ' Columns 0 and 2 to 6 are blanked, but column 1 is kept. The row
                            ' itself stays in the grid until sortemoutHOM re-orders the home side.
                            homeoffense(0, i).Value = ""
                            homeoffense(2, i).Value = ""
                            homeoffense(3, i).Value = ""
                            homeoffense(4, i).Value = ""
                            homeoffense(5, i).Value = ""
                            homeoffense(6, i).Value = ""
                        End If
                    Else
                        ' With separate home grids, the skater may sit in either homeoffense or
                        ' homedefense. Both are tested at the same index, and homeoffense is
                        ' cleared if it holds the mark there; otherwise homedefense is cleared.
                        While Not (homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, i).Style.SelectionBackColor = homename.ForeColor) 'Go down the list until you get to the player
                            If homeoffense(0, i).Style.SelectionBackColor <> homename.ForeColor And homedefense(0, i).Style.SelectionBackColor <> homename.ForeColor Then
                                i = i + 1
                            End If
                        End While
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then 'clear that sucker
                            homeoffense(0, i).Value = ""
                            homeoffense(2, i).Value = ""
                            homeoffense(3, i).Value = ""
                            homeoffense(4, i).Value = ""
                            homeoffense(5, i).Value = ""
                            homeoffense(6, i).Value = ""
                        Else
                            homedefense(0, i).Value = ""
                            homedefense(2, i).Value = ""
                            homedefense(3, i).Value = ""
                            homedefense(4, i).Value = ""
                            homedefense(5, i).Value = ""
                            homedefense(6, i).Value = ""
                        End If
                    End If

                    ' The re-sort runs only after a clear, so a paste that leaves the home grids
                    ' unchanged also leaves their order untouched.
                    sortemoutHOM()
                End If
                i = 0

            Else 'this moves the G
                If hcut.Enabled = False And hcopy.Enabled = True Then 'deletes the G
                    Dim done As Boolean = False
                    Dim count As Integer = 0
                    ' The goalie grid follows the same homelocale rule as the read step. Under
                    ' "F~A~F", homedefense columns 0 to 4 are blanked, including column 1.
                    ' Otherwise homegoalie is used, and its column 1 is written back as "G", so
                    ' the emptied row keeps its goalie tag.
                    If homelocale.Text = "F~A~F" Then
                        While done = False
                            If homedefense(0, count).Style.SelectionBackColor = homename.ForeColor Then
                                homedefense(0, count).Value = ""
                                homedefense(1, count).Value = ""
                                homedefense(2, count).Value = ""
                                homedefense(3, count).Value = ""
                                homedefense(4, count).Value = ""
                                done = True
                            Else
                                count = count + 1
                            End If
                        End While
                    Else
                        While done = False 'deletes the G
                            If homegoalie(0, count).Style.SelectionBackColor = homename.ForeColor Then
                                homegoalie(0, count).Value = ""
                                homegoalie(1, count).Value = "G"
                                homegoalie(2, count).Value = ""
                                homegoalie(3, count).Value = ""
                                homegoalie(4, count).Value = ""
                                done = True
                            Else
                                count = count + 1
                            End If
                        End While
                    End If
                    count = 0
                    done = False
                    sortemoutHOM()
                End If
            End If

        Else 'visitor is a "f", "a" or "aa" and the player could be coming from a glue to cast, visa versa or from an "a" to and "f" or "aa" ********************************************************
            ' The visitor is not "F~A~F". With a home side of "F~A~F", skaters are read from
            ' homeoffense and goalies from homedefense. Otherwise the Else below reads no home
            ' grid at all.
            If homelocale.Text = "F~A~F" Then 'player coming from a glue to cast

                'deals with the goalies, no PM or G; this is a little more "nickel and diming"
                Dim i As Integer
                i = 0
                htradedplayer = ""
                While Not (i + 1) > homeoffense.RowCount  'gets the home offense player; they can't be coming from a different AHL or UFA to a different glue
                    If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homeoffense(0, i).Value
                        htradedPTS = homeoffense(2, i).Value
                        htradedG = homeoffense(3, i).Value
                        htradedPM = homeoffense(4, i).Value
                        htradedPIM = homeoffense(5, i).Value
                        htradedAGE = homeoffense(6, i).Value
                        htradedADJ = 20
                    End If
                    i = i + 1
                End While
                i = 0
                ' homedefense is scanned after homeoffense and read with the goalie layout. A mark
                ' here therefore overrides any skater found first and replaces the 20 tag with the
                ' row's own ADJ.
                While Not (i + 1) > homedefense.RowCount  'gets the home defense player; they can't be coming from a different AHL or UFA to a different glue
                    If homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homedefense(0, i).Value
                        htradedGP = homedefense(2, i).Value
                        htradedADJ = homedefense(3, i).Value
                        htradedAGE = homedefense(4, i).Value
                        If htradedADJ = " " Or htradedADJ = "" Then
                            htradedADJ = 2
                        End If
                    End If
                    i = i + 1
                End While

                ' The comparison is crossed relative to the first branch: here hraw(2) meets the
                ' visitor's index-156 value. A match only rescales points; otherwise dedmer runs
                ' the full table.
                If hraw(2) = vraw(156) Then 'if the for some reason the teams play the same schedule. Pretty cool if that happens.
                    If htradedPTS <> "" Then 'They made the playoffs; their punishment will be a deduction at the cast not from the glue level. 
                        Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                        pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                        If pennc > CInt(vraw(4)) * 2 Then
                            pennc = CInt(vraw(4)) * 2
                        End If
                        htradedPTS = pennc
                    Else 'just skips the player (does not add to the list of assigned players) because there is value to assign in the new schedule, and there can be no equitable deduction
                    End If

                Else 'still in the LGA but on a different schedules ("dedmer" for "lga" effects the fall of the players)
                    Dim dedmer As Integer = 0
                    ' Example: hraw(2)=3 and vraw(156)=1 give a dedmer of 2. The table then lowers
                    ' G by 6, PM by 20 and PTS by 60, after which PTS is clamped to 1..35.
                    dedmer = hraw(2) - CInt(vraw(156))
                    If htradedPTS <> "" Then 'The points were INSERTED and assigned to the trade list. Check the punishment (n/a if ="") and alter the points and g/pm to reflect the new value to the new team.
                        Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                        pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                        If pennc > CInt(vraw(4)) * 2 Then
                            pennc = CInt(vraw(4)) * 2
                        End If
                        htradedPTS = pennc
                    Else
                        'leave the shit alone
                    End If

                    If htradedPTS <> "" Then 'Has a value. Might have hit a subtraction, but or still has a value.
                    Else 'null the point value because it floated down into a blank. This may mean riding the pine, going overseas, going UFA, riding the pine and going overseas or staying on the bench. Using "G/A/P" might identify the folks who stay on the bench
                        htradedPTS = 0
                    End If

                    ' Same step sizes and clamps as the table in the "F~A~F" visitor branch; the
                    ' two copies have to be changed together to keep both paths consistent.
                    Select Case dedmer
                        Case "-5"
                            htradedG = htradedG + 15
                            htradedPM = htradedPM + 50
                            htradedPTS = htradedPTS + 60
                        Case "-4"
                            htradedG = htradedG + 12
                            htradedPM = htradedPM + 40
                            htradedPTS = htradedPTS + 60
                        Case "-3"
                            htradedG = htradedG + 9
                            htradedPM = htradedPM + 30
                            htradedPTS = htradedPTS + 60
                        Case "-2"
                            htradedG = htradedG + 6
                            htradedPM = htradedPM + 20
                            htradedPTS = htradedPTS + 60
                        Case "-1"
                            htradedG = htradedG + 3
                            htradedPM = htradedPM + 10
                            htradedPTS = htradedPTS + 30
                        Case "1"
                            htradedG = htradedG - 3
                            htradedPM = htradedPM - 10
                            htradedPTS = htradedPTS - 30

                            If htradedPTS > 35 Then
                                htradedPTS = 35
                            ElseIf htradedPTS < 1 Then
                                htradedPTS = 1
                            End If

                        Case "2"
                            htradedG = htradedG - 6
                            htradedPM = htradedPM - 20
                            htradedPTS = htradedPTS - 60

                            If htradedPTS > 35 Then
                                htradedPTS = 35
                            ElseIf htradedPTS < 1 Then
                                htradedPTS = 1
                            End If

                        Case "3"
                            htradedG = htradedG - 9
                            htradedPM = htradedPM - 30
                            htradedPTS = htradedPTS - 90

                            If htradedPTS > 35 Then
                                htradedPTS = 35
                            ElseIf htradedPTS < 1 Then
                                htradedPTS = 1
                            End If

                        Case "4"
                            htradedG = htradedG - 12
                            htradedPM = htradedPM - 40
                            htradedPTS = htradedPTS - 120

                            If htradedPTS > 35 Then
                                htradedPTS = 35
                            ElseIf htradedPTS < 1 Then
                                htradedPTS = 1
                            End If

                        Case "5"
                            htradedG = htradedG - 15
                            htradedPM = htradedPM - 50
                            htradedPTS = htradedPTS - 150

                            If htradedPTS > 35 Then
                                htradedPTS = 35
                            ElseIf htradedPTS < 1 Then
                                htradedPTS = 1
                            End If
                        Case Else
                            'leave the shit alone
                    End Select
                    'find the max                        
                    If htradedPTS > CInt(vraw(4)) * 2 Then
                        htradedPTS = CInt(vraw(4)) * 2
                    End If
                    'round the goals
                    If htradedG < 1 Then
                        htradedG = 0
                    ElseIf htradedG > 19 Then
                        htradedG = 19
                    End If

                    'adjust the G-A-P factor (and define it if needed)                   
                    If htradedADJ <> "" And CInt(htradedADJ) <> 20 Then
                        ' Skaters are again excluded by the 20 tag. Example: ADJ 2 with dedmer 1
                        ' gives 4, which is clamped to 2.
                        htradedADJ = CInt(htradedADJ) + (2 * dedmer)
                        If htradedADJ > 2 Then
                            htradedADJ = 2
                        ElseIf htradedADJ < -8 Then 'do not change this mechanic; must remain!!!
                            htradedADJ = -8
                        End If
                    End If
                End If

                'pasting to the visitor team
                If htradedADJ = 20 Then
                    ' Four scans run in order, each only if the one before found nothing: a marked
                    ' row in visitoroffense, a marked row in visitordefense, a blank row in
                    ' visitoroffense, then a blank row in visitordefense. Marks here use
                    ' SelectionBackColor. No row is appended, so when all four fail the visitor
                    ' grids are unchanged. Column 1 is never written on this path.
                    i = 0
                    Dim emsert As Boolean = True
                    While Not (i + 1) > visitoroffense.RowCount
                        If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitoroffense(0, i).Value = htradedplayer
                            visitoroffense(2, i).Value = CInt(htradedPTS)
                            visitoroffense(3, i).Value = CInt(htradedG)
                            visitoroffense(4, i).Value = CInt(htradedPM)
                            visitoroffense(5, i).Value = CInt(htradedPIM)
                            visitoroffense(6, i).Value = htradedAGE
                            emsert = False
                            i = visitoroffense.RowCount
                        End If
                        i = i + 1
                    End While
                    i = 0
                    If emsert = True Then
                        While Not (i + 1) > visitordefense.RowCount
                            ' visitordefense is tried only after visitoroffense has no mark, so
                            ' the offense grid wins when both grids hold a mark.
                            If visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitordefense(0, i).Value = htradedplayer
                                visitordefense(2, i).Value = CInt(htradedPTS)
                                visitordefense(3, i).Value = CInt(htradedG)
                                visitordefense(4, i).Value = CInt(htradedPM)
                                visitordefense(5, i).Value = CInt(htradedPIM)
                                visitordefense(6, i).Value = htradedAGE
                                emsert = False
                                i = visitordefense.RowCount
                            End If
                            i = i + 1
                        End While
                    End If
                    i = 0
                    If emsert = True Then
                        While Not (i + 1) > visitoroffense.RowCount
                            If visitoroffense(0, i).Value = "" Or visitoroffense(0, i).Value = " " Or visitoroffense(0, i).Value = "  " Or visitoroffense(0, i).Value = "   " Then
                                visitoroffense(0, i).Value = htradedplayer
                                visitoroffense(2, i).Value = CInt(htradedPTS)
                                visitoroffense(3, i).Value = CInt(htradedG)
                                visitoroffense(4, i).Value = CInt(htradedPM)
                                visitoroffense(5, i).Value = CInt(htradedPIM)
                                visitoroffense(6, i).Value = htradedAGE
                                emsert = False
                                i = visitoroffense.RowCount
                            End If
                            i = i + 1
                        End While
                    End If
                    i = 0
                    If emsert = True Then
                        While Not (i + 1) > visitordefense.RowCount
                            If visitordefense(0, i).Value = "" Or visitordefense(0, i).Value = " " Or visitordefense(0, i).Value = "  " Or visitordefense(0, i).Value = "   " Then
                                visitordefense(0, i).Value = htradedplayer
                                visitordefense(2, i).Value = CInt(htradedPTS)
                                visitordefense(3, i).Value = CInt(htradedG)
                                visitordefense(4, i).Value = CInt(htradedPM)
                                visitordefense(5, i).Value = CInt(htradedPIM)
                                visitordefense(6, i).Value = htradedAGE
                                emsert = False
                                i = visitordefense.RowCount
                            End If
                            i = i + 1
                        End While
                    End If
                Else 'G
                    ' A goalie goes to the marked visitorgoalie row. If none is marked, the
                    ' blank-name scan below writes into the first blank visitorgoalie row.
                    i = 0
                    Dim nope As Boolean = True
                    While Not (i + 1) > visitorgoalie.RowCount
                        ' Column 1 gets "G", and GP, ADJ and AGE go to columns 2 to 4, the layout
                        ' the home side read from homedefense.
                        If visitorgoalie(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitorgoalie(0, i).Value = htradedplayer
                            visitorgoalie(1, i).Value = "G"
                            visitorgoalie(2, i).Value = htradedGP
                            visitorgoalie(3, i).Value = htradedADJ
                            visitorgoalie(4, i).Value = htradedAGE
                            nope = False
                            i = visitorgoalie.RowCount
                        End If
                        i = i + 1
                    End While
                    i = 0
                    If nope = True Then
                        While Not (i + 1) > visitorgoalie.RowCount
                            If visitorgoalie(0, i).Value = "" Or visitorgoalie(0, i).Value = " " Or visitorgoalie(0, i).Value = "  " Or visitorgoalie(0, i).Value = "   " Then
                                visitorgoalie(0, i).Value = htradedplayer
                                visitorgoalie(1, i).Value = "G"
                                visitorgoalie(2, i).Value = htradedGP
                                visitorgoalie(3, i).Value = htradedADJ
                                visitorgoalie(4, i).Value = htradedAGE
                                nope = False
                                i = visitorgoalie.RowCount
                            End If
                            i = i + 1
                        End While
                    End If
                End If

                visitoroffense.RowsDefaultCellStyle.SelectionBackColor = visitorname.BackColor
                visitordefense.RowsDefaultCellStyle.SelectionBackColor = visitorname.BackColor
                visitoroffense.RowsDefaultCellStyle.SelectionForeColor = visitorname.ForeColor
                visitordefense.RowsDefaultCellStyle.SelectionForeColor = visitorname.ForeColor

                visitoroffense.RowsDefaultCellStyle.BackColor = visitorname.BackColor
                visitordefense.RowsDefaultCellStyle.BackColor = visitorname.BackColor
                visitoroffense.RowsDefaultCellStyle.ForeColor = visitorname.ForeColor
                visitordefense.RowsDefaultCellStyle.ForeColor = visitorname.ForeColor

                'now copy/cut it from the home team
                'delete the offensive players from the source list
                If htradedADJ = 20 Then 'moves the offensive player
                    i = 0
                    If hcut.Enabled = False And hcopy.Enabled = True Then
                        ' Skaters in this branch were read only from homeoffense, so only that
                        ' grid is searched. The scan has no bound and needs a marked row to exist.
                        While Not homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor
                            If homeoffense(0, i).Style.SelectionBackColor <> homename.ForeColor Then
                                i = i + 1
                            End If
                        End While
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            homeoffense(0, i).Value = ""
                            homeoffense(2, i).Value = ""
                            homeoffense(3, i).Value = ""
                            homeoffense(4, i).Value = ""
                            homeoffense(5, i).Value = ""
                            homeoffense(6, i).Value = ""
                        End If

                        ' The home side is re-sorted only after a row was blanked.
                        sortemoutHOM()
                    End If
                    i = 0

                Else 'this moves the defensive player
                    If hcut.Enabled = False And hcopy.Enabled = True Then 'deletes the D

                        i = 0
                        Dim np As Boolean = False
                        While Not (np)
                            ' Here homedefense holds goalies, and all seven columns are blanked,
                            ' including column 1. The first branch's homedefense clear leaves
                            ' columns 5 and 6 untouched.
                            If homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                                homedefense(0, i).Value = ""
                                homedefense(1, i).Value = ""
                                homedefense(2, i).Value = ""
                                homedefense(3, i).Value = ""
                                homedefense(4, i).Value = ""
                                homedefense(5, i).Value = ""
                                homedefense(6, i).Value = ""
                                np = True
                            Else
                                i = i + 1
                            End If
                        End While

                        i = 0
                        np = False
                        sortemoutHOM()
                    End If
                End If

            Else 'visitor team is not from a glue and the player has to be a player moving from AA or AHL par to an FAF or visa versa ******************************************
                'The calculations for these paste features are more symetrical since AHL and AA prospects have the same G/PM

                If vTRADEplayer = True Then 'from AHL par to an FAF or visa versa; need to reconcile "that" schedule to the target cast
                    ' When the index-156 values are equal, only the points are rescaled. G, PM,
                    ' PIM and AGE are copied as they are.
                    If vraw(156) = hraw(156) Then 'team are in the same "m", but maybe not on the same schedule; no penalty but some reconcilidation in the case of points
                        Dim i As Integer = 0
                        ' The target is the visitor row marked in either visitorOFFENSE or
                        ' visitorDEFENSE, tested at the same index i. The loop has no bound and
                        ' stops at the first index where either grid is marked, so such a mark
                        ' must exist.
                        While Not (visitorOFFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Or visitorDEFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor)
                            If visitorOFFENSE(0, i).Style.SelectionBackColor <> visitorNAME.ForeColor And visitorDEFENSE(0, i).Style.SelectionBackColor <> visitorNAME.ForeColor Then
                                i = i + 1
                            End If
                        End While
                        If visitorOFFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Then
                            visitorOFFENSE(0, i).Value = htradedplayer
                            ' A blank PTS is pasted as blank here, whereas the dedmer paths above
                            ' turn a blank into 0 before adjusting it.
                            If htradedPTS <> "" Then
                                Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                                pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                                If pennc > CInt(vraw(4)) * 2 Then
                                    pennc = CInt(vraw(4)) * 2
                                End If
                                ' Example: vraw(4)=60, hraw(4)=82 and PTS 41 give exactly 30. The
                                ' cap of 120 does not apply.
                                visitorOFFENSE(2, i).Value = pennc
                            Else
                                visitorOFFENSE(2, i).Value = ""
                            End If
                            visitorOFFENSE(3, i).Value = htradedG
                            visitorOFFENSE(4, i).Value = htradedPM
                            visitorOFFENSE(5, i).Value = htradedPIM
                            visitorOFFENSE(6, i).Value = htradedAGE
                        Else
                            ' The values are the same as for the offense target. Whether the
                            ' player lands in offense or defense depends only on where the visitor
                            ' mark sits, not on which home grid he came from.
                            visitorDEFENSE(0, i).Value = htradedplayer
                            If htradedPTS <> "" Then
                                Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                                pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                                If pennc > CInt(vraw(4)) * 2 Then
                                    pennc = CInt(vraw(4)) * 2
                                End If
                                visitorDEFENSE(2, i).Value = pennc
                            Else
                                visitorDEFENSE(2, i).Value = ""
                            End If
                            visitorDEFENSE(3, i).Value = htradedG
                            visitorDEFENSE(4, i).Value = htradedPM
                            visitorDEFENSE(5, i).Value = htradedPIM
                            visitorDEFENSE(6, i).Value = htradedAGE
                        End If
                        'now delete the bastard
                        If hcut.Enabled = False And hcopy.Enabled = True Then
                            ' The home row is found the same way as the visitor row, and columns 0
                            ' and 2 to 6 of whichever grid holds the mark are blanked; column 1 is
                            ' kept.
                            i = 0
                            While Not (homeOFFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Or homeDEFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor)
                                If homeOFFENSE(0, i).Style.SelectionBackColor <> homeNAME.ForeColor And homeDEFENSE(0, i).Style.SelectionBackColor <> homeNAME.ForeColor Then
                                    i = i + 1
                                End If
                            End While

                            If homeOFFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Then
                                homeOFFENSE(0, i).Value = ""
                                homeOFFENSE(2, i).Value = ""
                                homeOFFENSE(3, i).Value = ""
                                homeOFFENSE(4, i).Value = ""
                                homeOFFENSE(5, i).Value = ""
                                homeOFFENSE(6, i).Value = ""
                            Else
                                homeDEFENSE(0, i).Value = ""
                                homeDEFENSE(2, i).Value = ""
                                homeDEFENSE(3, i).Value = ""
                                homeDEFENSE(4, i).Value = ""
                                homeDEFENSE(5, i).Value = ""
                                homeDEFENSE(6, i).Value = ""
                            End If
                            sortemoutHOM()
                        End If
                        i = 0

                    Else 'teams in different conferences ... time to adjust to the original conference penalty
                        'the reconcilitation with the other teams, using the conference (or league) as the benchmark
                        Dim thisam As Integer = CInt(hraw(156)) - CInt(vraw(156))
                        ' thisam, set just above as hraw(156) minus vraw(156), drives the same
                        ' step table as dedmer, but the running points value in this branch is
                        ' gomdi.
                        Dim i As Integer = 0
                        While Not (visitorOFFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Or visitorDEFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor)
                            If visitorOFFENSE(0, i).Style.SelectionBackColor <> visitorNAME.ForeColor And visitorDEFENSE(0, i).Style.SelectionBackColor <> visitorNAME.ForeColor Then
                                i = i + 1
                            End If
                        End While
                        If visitorOFFENSE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Then
                            visitorOFFENSE(0, i).Value = htradedplayer
                            Dim gomdi As Integer
                            ' The rescaled points are written first and then read back into gomdi,
                            ' so the table adjusts the rescaled value rather than the raw
                            ' htradedPTS.
                            If htradedPTS <> "" Then 'this is for the shit who made the playoffs
                                Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                                pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                                If pennc > CInt(vraw(4)) * 2 Then
                                    pennc = CInt(vraw(4)) * 2
                                End If
                                visitorOFFENSE(2, i).Value = pennc
                            Else
                                visitorOFFENSE(2, i).Value = ""
                            End If
                            visitorOFFENSE(3, i).Value = htradedG
                            visitorOFFENSE(4, i).Value = htradedPM
                            visitorOFFENSE(5, i).Value = htradedPIM
                            visitorOFFENSE(6, i).Value = htradedAGE

                            If htradedPTS <> "" Then
                                gomdi = visitorOFFENSE(2, i).Value
                            Else
                                gomdi = 0
                            End If
                            ' This table has no Case Else: a thisam of 0 or beyond ±5 matches no
                            ' case and leaves gomdi, G and PM unchanged. Example: written points
                            ' of 20 with thisam 2 give -40, raised to 1. With thisam -2 they give
                            ' 80, which the cap below limits to twice vraw(4).
                            Select Case thisam 'no caluculations if you started in the same conference, no penalty
                                Case "-5"
                                    htradedG = htradedG + 15
                                    htradedPM = htradedPM + 50
                                    gomdi = gomdi + 60
                                Case "-4"
                                    htradedG = htradedG + 12
                                    htradedPM = htradedPM + 40
                                    gomdi = gomdi + 60
                                Case "-3"
                                    htradedG = htradedG + 9
                                    htradedPM = htradedPM + 30
                                    gomdi = gomdi + 60
                                Case "-2"
                                    htradedG = htradedG + 6
                                    htradedPM = htradedPM + 20
                                    gomdi = gomdi + 60
                                Case "-1"
                                    htradedG = htradedG + 3
                                    htradedPM = htradedPM + 10
                                    gomdi = gomdi + 30
                                Case "1"
                                    htradedG = htradedG - 3
                                    htradedPM = htradedPM - 10
                                    gomdi = gomdi - 30

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "2"
                                    htradedG = htradedG - 6
                                    htradedPM = htradedPM - 20
                                    gomdi = gomdi - 60

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "3"
                                    htradedG = htradedG - 9
                                    htradedPM = htradedPM - 30
                                    gomdi = gomdi - 90

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "4"
                                    htradedG = htradedG - 12
                                    htradedPM = htradedPM - 40
                                    gomdi = gomdi - 120

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "5"
                                    htradedG = htradedG - 15
                                    htradedPM = htradedPM - 50
                                    gomdi = gomdi - 150

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If
                            End Select
                            ' The adjusted PM, G and gomdi are written back only when PTS was
                            ' present. For a blank PTS the row keeps the unadjusted G and PM and a
                            ' blank points cell, even though the table still changed htradedG and
                            ' htradedPM.
                            If htradedPTS <> "" Then
                                visitorOFFENSE(4, i).Value = htradedPM

                                'find the max                        
                                If gomdi > CInt(vraw(4)) * 2 Then
                                    gomdi = CInt(vraw(4)) * 2
                                End If
                                'round the goals
                                If htradedG < 1 Then
                                    htradedG = 0
                                ElseIf htradedG > 19 Then
                                    htradedG = 19
                                End If

                                ' G is written after the 0..19 clamp, overwriting the unclamped
                                ' value stored a few lines above. PM was written with no bound.
                                visitorOFFENSE(3, i).Value = htradedG
                                visitorOFFENSE(2, i).Value = gomdi
                            Else
                            End If
                        Else
                            ' The defense path repeats the offense path step for step on
                            ' visitorDEFENSE: the same rescale, the same thisam table and the same
                            ' write-back only when PTS is present.
                            visitorDEFENSE(0, i).Value = htradedplayer
                            Dim gomdi As Integer
                            If htradedPTS <> "" Then
                                Dim pennc As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                                pennc = Math.Round(pennc, 0, MidpointRounding.AwayFromZero)
                                If pennc > CInt(vraw(4)) * 2 Then
                                    pennc = CInt(vraw(4)) * 2
                                End If
                                visitorDEFENSE(2, i).Value = pennc
                            Else
                                visitorDEFENSE(2, i).Value = ""
                            End If
                            visitorDEFENSE(3, i).Value = htradedG
                            visitorDEFENSE(4, i).Value = htradedPM
                            visitorDEFENSE(5, i).Value = htradedPIM
                            visitorDEFENSE(6, i).Value = htradedAGE

                            If htradedPTS <> "" Then
                                gomdi = visitorDEFENSE(2, i).Value
                            Else
                                gomdi = 0
                            End If
                            Select Case thisam
                                Case "-5"
                                    htradedG = htradedG + 15
                                    htradedPM = htradedPM + 50
                                    gomdi = gomdi + 60
                                Case "-4"
                                    htradedG = htradedG + 12
                                    htradedPM = htradedPM + 40
                                    gomdi = gomdi + 60
                                Case "-3"
                                    htradedG = htradedG + 9
                                    htradedPM = htradedPM + 30
                                    gomdi = gomdi + 60
                                Case "-2"
                                    htradedG = htradedG + 6
                                    htradedPM = htradedPM + 20
                                    gomdi = gomdi + 60
                                Case "-1"
                                    htradedG = htradedG + 3
                                    htradedPM = htradedPM + 10
                                    gomdi = gomdi + 30
                                Case "1"
                                    htradedG = htradedG - 3
                                    htradedPM = htradedPM - 10
                                    gomdi = gomdi - 30

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "2"
                                    htradedG = htradedG - 6
                                    htradedPM = htradedPM - 20
                                    gomdi = gomdi - 60

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "3"
                                    htradedG = htradedG - 9
                                    htradedPM = htradedPM - 30
                                    gomdi = gomdi - 90

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "4"
                                    htradedG = htradedG - 12
                                    htradedPM = htradedPM - 40
                                    gomdi = gomdi - 120

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If

                                Case "5"
                                    htradedG = htradedG - 15
                                    htradedPM = htradedPM - 50
                                    gomdi = gomdi - 150

                                    If gomdi > 35 Then
                                        gomdi = 35
                                    ElseIf gomdi < 1 Then
                                        gomdi = 1
                                    End If
                            End Select
                            If htradedPTS <> "" Then
                                visitorDEFENSE(4, i).Value = htradedPM

                                'find the max                        
                                If gomdi > CInt(vraw(4)) * 2 Then
                                    gomdi = CInt(vraw(4)) * 2
                                End If
                                'round the goals
                                If htradedG < 1 Then
                                    htradedG = 0
                                ElseIf htradedG > 19 Then
                                    htradedG = 19
                                End If

                                visitorDEFENSE(3, i).Value = htradedG
                                visitorDEFENSE(2, i).Value = gomdi
                            Else
                            End If
                        End If
                        ' The home row is cleared exactly as in the equal-value branch, and
                        ' sortemoutHOM runs only when a row was cleared.
                        If hcut.Enabled = False And hcopy.Enabled = True Then
                            i = 0
                            While Not (homeOFFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Or homeDEFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor)
                                If homeOFFENSE(0, i).Style.SelectionBackColor <> homeNAME.ForeColor And homeDEFENSE(0, i).Style.SelectionBackColor <> homeNAME.ForeColor Then
                                    i = i + 1
                                End If
                            End While

                            If homeOFFENSE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Then
                                homeOFFENSE(0, i).Value = ""
                                homeOFFENSE(2, i).Value = ""
                                homeOFFENSE(3, i).Value = ""
                                homeOFFENSE(4, i).Value = ""
                                homeOFFENSE(5, i).Value = ""
                                homeOFFENSE(6, i).Value = ""
                            Else
                                homeDEFENSE(0, i).Value = ""
                                homeDEFENSE(2, i).Value = ""
                                homeDEFENSE(3, i).Value = ""
                                homeDEFENSE(4, i).Value = ""
                                homeDEFENSE(5, i).Value = ""
                                homeDEFENSE(6, i).Value = ""
                            End If
                            sortemoutHOM()
                        End If
                        i = 0
                    End If

                Else 'goalie
                    'the reconcilitation with the other teams, using the conference (or league) as the benchmark
                    If vraw(156) = hraw(156) Then 'teams in the same conference; peachy; no monkey business
                        ' On the goalie path the target is the first visitorGOALIE row carrying
                        ' the mark. The loop has no bound, so a marked row must exist. With equal
                        ' index-156 values, GP, ADJ and AGE are copied unchanged, and column 1 is
                        ' not written.
                        Dim i As Integer = 0
                        Dim done As Boolean = False
                        While done = False
                            If visitorGOALIE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Then
                                visitorGOALIE(0, i).Value = htradedplayer
                                visitorGOALIE(2, i).Value = htradedGP
                                visitorGOALIE(3, i).Value = htradedADJ
                                visitorGOALIE(4, i).Value = htradedAGE
                                done = True
                            Else
                                i = i + 1
                            End If
                        End While
                        i = 0
                        done = False
                        'now delete the bastard
                        If hcopy.Enabled = True And hcut.Enabled = False Then
                            While done = False
                                ' Columns 0 and 2 to 4 of the home goalie row are blanked. Column
                                ' 1 is left as it was, whereas the first branch writes it back as
                                ' "G".
                                If homeGOALIE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Then
                                    homeGOALIE(0, i).Value = ""
                                    homeGOALIE(2, i).Value = ""
                                    homeGOALIE(3, i).Value = ""
                                    homeGOALIE(4, i).Value = ""
                                    done = True
                                Else
                                    i = i + 1
                                End If
                            End While
                            i = 0
                            done = False
                            sortemoutHOM()
                        End If
                    Else 'teams in different conferences ... time to adjust to the original conference penalty
                        'the reconcilitation with the other teams, using the conference (or league) as the benchmark
                        Dim dem As Integer = 0
                        ' dem is hraw(156) minus vraw(156), and each step moves ADJ by 2 before
                        ' the -8..2 clamp. Example: ADJ -3 with dem 1 gives -1; with dem -4 it
                        ' gives -11, clamped to -8. A blank ADJ skips the rescale and is pasted
                        ' blank.
                        dem = CInt(hraw(156)) - CInt(vraw(156))
                        Dim i As Integer = 0
                        Dim done As Boolean = False
                        While done = False
                            If visitorGOALIE(0, i).Style.SelectionBackColor = visitorNAME.ForeColor Then
                                visitorGOALIE(0, i).Value = htradedplayer
                                visitorGOALIE(2, i).Value = htradedGP
                                visitorGOALIE(4, i).Value = htradedAGE
                                If htradedADJ <> "" Then
                                    htradedADJ = CInt(htradedADJ) + (2 * dem)
                                    If htradedADJ > 2 Then
                                        htradedADJ = 2
                                    ElseIf htradedADJ < -8 Then 'do not change this mechanic; must remain!!!
                                        htradedADJ = -8
                                    End If
                                End If
                                ' ADJ is written after the rescale, whereas GP and AGE above are
                                ' copied as read.
                                visitorGOALIE(3, i).Value = htradedADJ
                                done = True
                            Else
                                i = i + 1
                            End If
                        End While
                        i = 0
                        done = False
                        'now delete the bastard
                        If hcopy.Enabled = True And hcut.Enabled = False Then
                            While done = False
                                If homeGOALIE(0, i).Style.SelectionBackColor = homeNAME.ForeColor Then
                                    homeGOALIE(0, i).Value = ""
                                    homeGOALIE(2, i).Value = ""
                                    homeGOALIE(3, i).Value = ""
                                    homeGOALIE(4, i).Value = ""
                                    done = True
                                Else
                                    i = i + 1
                                End If
                            End While
                            i = 0
                            done = False
                            sortemoutHOM()
                        End If
                    End If
                End If
            End If
        End If
        ' Every branch of the handler rejoins here. Marks are cleared on both sides and the shared
        ' name fields are emptied, so the next paste starts with no player held.
        vClearColors()
        hClearColors()
        htradedplayer = ""
        vtradedplayer = ""

        ' The buttons are disabled only after the removal steps above have read hcut and hcopy.
        ' Disabling them earlier would make those checks fail, and no source row would be cleared.
        ' The handler leaves all six buttons disabled.
        vpaste.Enabled = False
        vcopy.Enabled = False
        vcut.Enabled = False
        hpaste.Enabled = False
        hcopy.Enabled = False
        hcut.Enabled = False

        ' vTRADEplayer is reset after use. The non-"F~A~F" branch reads it to choose between
        ' skater and goalie, so it has to be set again before the next paste that takes that path.
        vTRADEgoalie = False
        vTRADEplayer = False
        hTRADEgoalie = False
        hTRADEplayer = False
        ' The visitor side is re-sorted once, after any paste. Colors are cleared on both sides
        ' before and after the sort, because the row lookups in this handler key on cell colors.
        sortemoutVIS()
        vClearColors()
        hClearColors()

        ' This handler writes only to the grids and saves nothing, so the message tells the user
        ' to save whichever teams changed.
        MessageBox.Show("The player has been pasted and the team(s) re-ordered. Remember to save the team (or BOTH teams if you cut instead of copying) to save your changes.", "PELNORIX Hockey")
        ' MessageBox.Show blocks until the user dismisses it, so SWAPPLAYERS is disabled only
        ' after the message is closed.
        SWAPPLAYERS.Enabled = False
    End Sub

End Class
