' Swaps one marked player between the visitor and home rosters in the form's grids, rescaling the
' incoming player's numbers for the receiving team. A row counts as marked when the
' SelectionBackColor of its column 0 cell equals the team name label's ForeColor, and every search
' below relies on that marker. The click handler picks one of four branches from whether each
' side's locale text equals "F~A~F", reads both marked players into shared fields such as
' vtradedplayer and htradedPTS, then writes each player into the other side's marked row. Points
' are scaled by the ratio of element 4 of the vraw and hraw arrays and shifted by a table keyed on
' a rating difference, while rows in the GP, ADJ, AGE layout get ADJ moved by twice that
' difference. Afterwards it clears the trade state, disables the move buttons, re-sorts both teams
' and reminds the user to save both.
Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does the whole swap in one pass: pick a branch from the two locale texts, read each side's
    ''' marked player into the shared traded-player fields, write each player into the other side's
    ''' marked row, then reset and re-sort. Each side needs a marked row before the click, because
    ''' the searches in the last three branches keep advancing until they meet one. Both players are
    ''' read before either is written, so neither is overwritten before its values have been copied
    ''' into the fields.
    ''' </summary>
    Private Sub SWAPPLAYERS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SWAPPLAYERS.Click
        ' Row cursors for the first-match searches used when one or both locale texts differ from
        ' "F~A~F"; each such search sets its cursor back to 0 when done, so the next search starts
        ' at the top row.
        Dim hselectRW, vselectRW As Integer
        hselectRW = 0
        vselectRW = 0
        'first we need to compare the codes to see whether 2 players are being traded at once.
        If visitorlocale.Text = "F~A~F" And homelocale.Text = "F~A~F" Then
            'two skaters are being traded
            Dim x As Integer = 0
            ' Both locale texts equal "F~A~F", and either side's marked player may sit in its
            ' offense grid or its defense grid. Emptying vtradedplayer first lets the test after
            ' this loop tell whether any visitor offense row was marked.
            vtradedplayer = ""
            ' The condition Not x + 1 > RowCount is the same as x < RowCount, so x walks rows 0 to
            ' RowCount - 1. The loop never stops early, so if several rows carry the marker the
            ' last one read supplies the values.
            Do While Not x + 1 > visitoroffense.RowCount
                If visitoroffense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                    vtradedplayer = visitoroffense(0, x).Value
                    ' Offense rows hold the name in column 0 and PTS, G, PM, PIM and AGE in
                    ' columns 2 to 6; column 1 is never read.
                    vtradedPTS = visitoroffense(2, x).Value
                    vtradedG = visitoroffense(3, x).Value
                    vtradedPM = visitoroffense(4, x).Value
                    vtradedPIM = visitoroffense(5, x).Value
                    vtradedAGE = visitoroffense(6, x).Value
                    ' 20 acts as a flag that the player came from the offense grid: the test
                    ' vtradedADJ = 20 further down sends the player through the points-and-goals
                    ' adjustment, and any other ADJ takes the ADJ shift instead. A defense row
                    ' whose own ADJ cell held 20 would follow the same path.
                    vtradedADJ = 20
                End If
                x = x + 1
            Loop
            x = 0
            ' The defense grid is searched only when no offense row was marked. Defense rows are
            ' read in a different layout from offense rows: GP in column 2, ADJ in column 3 and
            ' AGE in column 4.
            If vtradedplayer = "" Then
                Do While Not x + 1 > visitordefense.RowCount
                    If visitordefense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitordefense(0, x).Value
                        vtradedGP = visitordefense(2, x).Value
                        vtradedADJ = visitordefense(3, x).Value
                        vtradedAGE = visitordefense(4, x).Value
                        ' A blank or single-space ADJ becomes 2, the upper bound of the clamp
                        ' applied later, so the shift starts from the top: with difference -1 the
                        ' value becomes 2 + 2 * -1 = 0.
                        If vtradedADJ = " " Or vtradedADJ = "" Then vtradedADJ = 2
                    End If
                    x = x + 1
                Loop
            End If

            'got both players
            x = 0
            hselectRW = 0
            ' htradedplayer is emptied so the test after the home offense scan can tell whether a
            ' home offense row was marked.
            htradedplayer = ""
            Do While Not x + 1 > homeoffense.RowCount
                ' Home rows are marked by homename.ForeColor rather than the visitor label's
                ' colour, so each side's selection is found on its own; again the last marked row
                ' wins.
                If homeoffense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                    htradedplayer = homeoffense(0, x).Value
                    htradedPTS = homeoffense(2, x).Value
                    htradedG = homeoffense(3, x).Value
                    htradedPM = homeoffense(4, x).Value
                    htradedPIM = homeoffense(5, x).Value
                    htradedAGE = homeoffense(6, x).Value
                    ' Same flag value as on the visitor side: 20 sends this home player through
                    ' the points-and-goals adjustment further down.
                    htradedADJ = 20
                End If
                x = x + 1
            Loop
            x = 0
            ' Reached only when no home offense row was marked; home defense rows are read in the
            ' GP, ADJ, AGE layout in columns 2 to 4.
            If htradedplayer = "" Then
                Do While Not x + 1 > homedefense.RowCount
                    If homedefense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homedefense(0, x).Value
                        htradedGP = homedefense(2, x).Value
                        htradedADJ = homedefense(3, x).Value
                        htradedAGE = homedefense(4, x).Value
                        ' Blank or single-space ADJ is replaced by 2 before the ADJ shift, as on
                        ' the visitor side.
                        If htradedADJ = " " Or htradedADJ = "" Then htradedADJ = 2
                    End If
                    x = x + 1
                Loop
            End If


            'got both players
            x = 0
            Dim difference As Integer = 0
            ' difference compares element 2 of the two raw arrays from the point of view of the
            ' visitor player, who moves to the home team. With vraw(2) = 4 and hraw(2) = 6 it is
            ' -2, which raises that player's numbers below; a positive value lowers them.
            difference = (vraw(2) - CInt(hraw(2)))

            ' Only the offense-grid flag value selects the points-and-goals path; players read
            ' from the defense grid go to the ADJ shift in the Else part.
            If vtradedADJ = 20 Then
                'counteroffer has been accepted
                'points shift 2 *(currentHRW-currentVRW)/svrw %
                If vtradedPTS <> "" Then
                    ' Points are rescaled by the ratio of element 4 of the receiving and giving
                    ' raw arrays. With hraw(4) = 60, vraw(4) = 80 and vtradedPTS = 40 the result
                    ' is 60 / 80 * 40 = 30.
                    Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                    ' MidpointRounding.AwayFromZero turns 22.5 into 23, where the default banker's
                    ' rounding of Math.Round would give 22.
                    ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                    ' Scaled points never exceed twice hraw(4): with hraw(4) = 60, a scaled value
                    ' of 130 is cut to 120.
                    If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2
                    'reduce points adjustment after GP shift
                    vtradedPTS = ptsshift
                Else
                    'dont allow points adjustment when rw-skater has no team points left: minors call-up
                End If
                ' An empty points cell skipped the scaling above; it is set to 0 here so the
                ' additions and subtractions in the table have a number to work on.
                If vtradedPTS = "" Then
                    vtradedPTS = 0

                End If
                'goals has 2 possible adjustments
                Select Case difference


                    '1) -5+           make it +15 goals
                    '                 +50 PM (4 pts)
                    '                 +60 pts (10 pts)
                    Case -5
                        ' Each Case matches one exact value, so a difference of 0 or one beyond
                        ' the range -5 to 5 changes nothing here, and only the clamps after the
                        ' Select apply. On the raising side each step adds 3 goals and 10 PM,
                        ' while points gain 30 for -1 and a flat 60 for -2 to -5.
                        vtradedG = vtradedG + 15
                        vtradedPM = vtradedPM + 50
                        vtradedPTS = vtradedPTS + 60

                        '2) -4             +12 goals
                        '                 +40 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -4
                        ' Worked case: G 5, PM -4 and PTS 30 with difference -4 become 17, 36 and
                        ' 90, and the 90 is then held to twice hraw(4) after the Select.
                        vtradedG = vtradedG + 12
                        vtradedPM = vtradedPM + 40
                        vtradedPTS = vtradedPTS + 60

                        '3)  -3           +9 goals
                        '                 +30 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -3
                        ' The raising cases apply no 35-point ceiling, unlike the lowering cases,
                        ' so the only upper limit on points here is the twice-hraw(4) cap after
                        ' the Select.
                        vtradedG = vtradedG + 9
                        vtradedPM = vtradedPM + 30
                        vtradedPTS = vtradedPTS + 60

                        '4) -2            +6 goals
                        '                 +20 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -2
                        ' Example: 12 scaled points with difference -2 become 72, and stay 72 as
                        ' long as hraw(4) is at least 36.
                        vtradedG = vtradedG + 6
                        vtradedPM = vtradedPM + 20
                        vtradedPTS = vtradedPTS + 60

                        '5) -1            +3 goals
                        '                 +10 PM (4 pts)
                        '                 +30 PTS (10 pts)
                    Case -1
                        ' At -1 the bonus is smaller than at the other raising steps: +3 goals,
                        ' +10 PM and +30 points.
                        vtradedG = vtradedG + 3
                        vtradedPM = vtradedPM + 10
                        vtradedPTS = vtradedPTS + 30

                        '6) (1           -3 goals
                        '                 -10 PM (4 pts)
                        '                 -30 PTS (10 pts)
                    Case 1
                        ' The lowering cases subtract 3 goals, 10 PM and 30 points per step, then
                        ' force points into 1 to 35. PTS 50 with difference 1 gives 20, while PTS
                        ' 90 gives 60, cut to 35.
                        vtradedG = vtradedG - 3
                        vtradedPM = vtradedPM - 10
                        vtradedPTS = vtradedPTS - 30
                        If vtradedPTS > 35 Then vtradedPTS = 35
                        If vtradedPTS < 1 Then vtradedPTS = 1

                        '7) (2           -6 goals
                        '                 -20 PM (4 pts)
                        '                 -60 PTS (10 pts)
                    Case 2
                        ' PTS 20 with difference 2 falls to -40 and is lifted to the floor of 1;
                        ' goals may go negative here and are floored to 0 after the Select.
                        vtradedG = vtradedG - 6
                        vtradedPM = vtradedPM - 20
                        vtradedPTS = vtradedPTS - 60
                        If vtradedPTS > 35 Then vtradedPTS = 35
                        If vtradedPTS < 1 Then vtradedPTS = 1
                        '8) (3           -9 goals
                        '                 -30 PM (4 pts)
                        '                 -90 PTS (10 pts)
                    Case 3
                        vtradedG = vtradedG - 9
                        vtradedPM = vtradedPM - 30
                        ' 10 * 9 is 90 points, three steps of 30, the same amount as the literal
                        ' 90 used for the home player's Case 3.
                        vtradedPTS = vtradedPTS - (10 * 9)
                        If vtradedPTS > 35 Then vtradedPTS = 35
                        If vtradedPTS < 1 Then vtradedPTS = 1
                        '9) (4           -12 goals
                        '                 -40 PM (4 pts)
                        '                 -120 PTS (10 pts)
                    Case 4
                        vtradedG = vtradedG - 12
                        vtradedPM = vtradedPM - 40
                        ' 10 * 12 is 120 points; with PTS 100 the result -20 is lifted to 1.
                        vtradedPTS = vtradedPTS - (10 * 12)
                        If vtradedPTS > 35 Then vtradedPTS = 35
                        If vtradedPTS < 1 Then vtradedPTS = 1
                        '10) 5+          -15 goals
                        '                 -50 PM (4 pts)
                        '                 -150 PTS (10 pts)
                    Case 5
                        vtradedG = vtradedG - 15
                        vtradedPM = vtradedPM - 50
                        ' 10 * 15 is 150 points, five steps of 30, the largest reduction the table
                        ' applies.
                        vtradedPTS = vtradedPTS - (10 * 15)
                        If vtradedPTS > 35 Then vtradedPTS = 35
                        If vtradedPTS < 1 Then vtradedPTS = 1

                End Select
                'see if PTs don't exceed max
                If vtradedPTS > CInt(hraw(4)) * 2 Then vtradedPTS = CInt(hraw(4)) * 2
                'now check that Goals isn't out of bounds
                If vtradedG < 1 Then vtradedG = 0
                ' Together with the line above, goals end between 0 and 19: -5 becomes 0 and 22
                ' becomes 19.
                If vtradedG > 19 Then vtradedG = 19
            Else
                ' Players read from a defense grid carry ADJ instead of points. ADJ moves 2 per
                ' step of difference and is held between -8 and 2, with no ±5 limit on the step
                ' count: ADJ 0 with difference -3 gives -6, ADJ -7 with -2 gives -11 and then -8,
                ' ADJ 1 with 1 gives 3 and then 2.
                If vtradedADJ <> "" And CInt(vtradedADJ) <> 20 Then
                    vtradedADJ = CInt(vtradedADJ) + 2 * (difference)
                    If vtradedADJ > 2 Then vtradedADJ = 2
                    If vtradedADJ < -8 Then vtradedADJ = -8
                End If
            End If

            Dim hdifference As Integer = 0
            ' hdifference is the same comparison seen from the home player, so it is the negative
            ' of difference: with vraw(2) = 4 and hraw(2) = 6 it is 2, and the home player's
            ' numbers are lowered while the visitor player's are raised.
            hdifference = (hraw(2) - CInt(vraw(2)))
            ' Offense-flagged home players take the points-and-goals path, now measured against
            ' the visitor team's figures.
            If htradedADJ = 20 Then
                'counteroffer has been accepted
                'points shift 2 *(currentHRW-currentVRW)/svrw %
                If htradedPTS <> "" Then
                    ' The ratio is inverted for the move to the visitor team: vraw(4) = 80,
                    ' hraw(4) = 60 and 30 points give 80 / 60 * 30 = 40, capped at 2 * 80 = 160.
                    Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                    ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                    If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2
                    'reduce points adjustment after GP shift
                    htradedPTS = ptsshift
                Else
                    'dont allow points adjustment when skater has no team points left: minors call-up
                End If
                ' Empty home points become 0 so the table arithmetic can run on them.
                If htradedPTS = "" Then
                    htradedPTS = 0
                End If
                'goals has 2 possible adjustments
                Select Case hdifference


                    '1) -5+           make it +15 goals
                    '                 +50 PM (4 pts)
                    '                 +60 pts (10 pts)
                    Case -5
                        ' Same step table as the visitor player's. When both traded players are
                        ' offense-flagged, one is raised by exactly the number of steps the other
                        ' is lowered by.
                        htradedG = htradedG + 15
                        htradedPM = htradedPM + 50
                        htradedPTS = htradedPTS + 60

                        '2) -4             +12 goals
                        '                 +40 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -4
                        htradedG = htradedG + 12
                        htradedPM = htradedPM + 40
                        htradedPTS = htradedPTS + 60

                        '3)  -3           +9 goals
                        '                 +30 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -3
                        htradedG = htradedG + 9
                        htradedPM = htradedPM + 30
                        htradedPTS = htradedPTS + 60

                        '4) -2            +6 goals
                        '                 +20 PM (4 pts)
                        '                 +60 PTS (10 pts)
                    Case -2
                        htradedG = htradedG + 6
                        htradedPM = htradedPM + 20
                        htradedPTS = htradedPTS + 60

                        '5) -1            +3 goals
                        '                 +10 PM (4 pts)
                        '                 +30 PTS (10 pts)
                    Case -1
                        ' Example: G 10, PM 0 and PTS 25 with hdifference -1 become 13, 10 and 55.
                        htradedG = htradedG + 3
                        htradedPM = htradedPM + 10
                        htradedPTS = htradedPTS + 30

                        '6) (1           -3 goals
                        '                 -10 PM (4 pts)
                        '                 -30 PTS (10 pts)
                    Case 1
                        ' Lowering steps clamp points to 1 to 35: PTS 40 with hdifference 1 gives
                        ' 10, and PTS 70 gives 40, cut to 35.
                        htradedG = htradedG - 3
                        htradedPM = htradedPM - 10
                        htradedPTS = htradedPTS - 30
                        If htradedPTS > 35 Then htradedPTS = 35
                        If htradedPTS < 1 Then htradedPTS = 1

                        '7) (2           -6 goals
                        '                 -20 PM (4 pts)
                        '                 -60 PTS (10 pts)
                    Case 2
                        htradedG = htradedG - 6
                        htradedPM = htradedPM - 20
                        htradedPTS = htradedPTS - 60
                        If htradedPTS > 35 Then htradedPTS = 35
                        If htradedPTS < 1 Then htradedPTS = 1
                        '8) (3           -9 goals
                        '                 -30 PM (4 pts)
                        '                 -90 PTS (10 pts)
                    Case 3
                        htradedG = htradedG - 9
                        htradedPM = htradedPM - 30
                        ' The step of 90 is written here as a literal rather than 10 * 9; the
                        ' result is the same.
                        htradedPTS = htradedPTS - 90
                        If htradedPTS > 35 Then htradedPTS = 35
                        If htradedPTS < 1 Then htradedPTS = 1
                        '9) (4           -12 goals
                        '                 -40 PM (4 pts)
                        '                 -120 PTS (10 pts)
                    Case 4
                        htradedG = htradedG - 12
                        htradedPM = htradedPM - 40
                        ' PTS 140 with hdifference 4 gives 20, which already lies inside 1 to 35.
                        htradedPTS = htradedPTS - 120
                        If htradedPTS > 35 Then htradedPTS = 35
                        If htradedPTS < 1 Then htradedPTS = 1
                        '10) 5+          -15 goals
                        '                 -50 PM (4 pts)
                        '                 -150 PTS (10 pts)
                    Case 5
                        htradedG = htradedG - 15
                        htradedPM = htradedPM - 50
                        ' The largest cut: PTS 200 with hdifference 5 gives 50, then 35.
                        htradedPTS = htradedPTS - 150
                        If htradedPTS > 35 Then htradedPTS = 35
                        If htradedPTS < 1 Then htradedPTS = 1
                End Select
                'see if PTs don't exceed max
                If htradedPTS > CInt(vraw(4)) * 2 Then htradedPTS = CInt(vraw(4)) * 2
                'now check that Goals isn't out of bounds
                If htradedG < 1 Then htradedG = 0
                ' The home player's goals end between 0 and 19, the same bounds as the visitor
                ' player's.
                If htradedG > 19 Then htradedG = 19
            Else
                ' Defense-grid home players get the ADJ shift in the range -8 to 2: ADJ -1 with
                ' hdifference -2 gives -5, and ADJ 2 with hdifference 3 gives 8, then 2.
                If htradedADJ <> "" And CInt(htradedADJ) <> 20 Then
                    htradedADJ = CInt(htradedADJ) + 2 * (hdifference)
                    If htradedADJ > 2 Then htradedADJ = 2
                    If htradedADJ < -8 Then htradedADJ = -8
                End If
            End If
            'got both players' changes- lets see if they moved rws
            Dim ctr As Integer = 0
            ' These flags record which grid holds each destination row: htradedstatus is True when
            ' the visitor's marked row is in visitoroffense, so the home player is written there,
            ' and vtradedstatus does the same for the home side.
            Dim htradedstatus, vtradedstatus As Boolean
            htradedstatus = False
            x = 0
            ' ctr counts unmarked rows until the first marked one, so it ends equal to that row's
            ' index.
            Do While Not x + 1 > visitoroffense.RowCount
                If visitoroffense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                    ' Setting x to RowCount ends the loop after the increment below, and ctr is
                    ' not increased for the marked row itself.
                    x = visitoroffense.RowCount
                    htradedstatus = True
                Else
                    ctr = ctr + 1
                End If
                x = x + 1
            Loop
            x = 0
            If htradedstatus = False Then
                ' ctr restarts at 0 because the offense scan left it at the offense row count.
                ctr = 0
                Do While Not x + 1 > visitordefense.RowCount
                    If visitordefense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                        ' This scan stops at the first marked defense row, whereas the read loops
                        ' earlier kept going to the last one.
                        x = visitordefense.RowCount


                    Else
                        ctr = ctr + 1
                    End If
                    x = x + 1
                Loop
            End If
            If htradedstatus = True Then
                ' The home player overwrites the visitor's marked offense row in columns 0 and 2
                ' to 6; column 1 keeps its old content.
                visitoroffense(0, ctr).Value = htradedplayer
                visitoroffense(2, ctr).Value = htradedPTS
                visitoroffense(3, ctr).Value = htradedG
                visitoroffense(4, ctr).Value = htradedPM
                visitoroffense(5, ctr).Value = htradedPIM
                visitoroffense(6, ctr).Value = htradedAGE
            Else
                ' A defense destination receives GP, ADJ and AGE in columns 2 to 4, the layout the
                ' read loops use, plus "G" in column 1 and emptied columns 5 and 6. Which fields
                ' are written depends on the grid holding the destination row, not on the grid the
                ' incoming player came from.
                visitordefense(0, ctr).Value = htradedplayer
                visitordefense(1, ctr).Value = "G"
                visitordefense(2, ctr).Value = htradedGP
                visitordefense(3, ctr).Value = htradedADJ
                visitordefense(4, ctr).Value = htradedAGE

                visitordefense(5, ctr).Value = ""
                visitordefense(6, ctr).Value = ""

            End If
            ctr = 0
            ' Same counting scan on the home side, giving the index in homeoffense or homedefense
            ' where the visitor player goes.
            vtradedstatus = False
            x = 0

            Do While Not x + 1 > homeoffense.RowCount
                If homeoffense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                    x = homeoffense.RowCount
                    vtradedstatus = True
                Else
                    ctr = ctr + 1
                End If
                x = x + 1
            Loop
            x = 0
            If vtradedstatus = False Then
                ' The count restarts at 0 for the home defense grid.
                ctr = 0
                Do While Not x + 1 > homedefense.RowCount
                    If homedefense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                        x = homedefense.RowCount

                    Else
                        ctr = ctr + 1
                    End If
                    x = x + 1
                Loop
            End If
            If vtradedstatus = True Then
                ' The visitor player, already adjusted above, replaces the home team's marked
                ' offense row in columns 0 and 2 to 6.
                homeoffense(0, ctr).Value = vtradedplayer
                homeoffense(2, ctr).Value = vtradedPTS
                homeoffense(3, ctr).Value = vtradedG
                homeoffense(4, ctr).Value = vtradedPM
                homeoffense(5, ctr).Value = vtradedPIM
                homeoffense(6, ctr).Value = vtradedAGE

            Else
                ' Home defense destination, written in the GP, ADJ, AGE layout with "G" in column
                ' 1 and columns 5 and 6 emptied.
                homedefense(0, ctr).Value = vtradedplayer
                homedefense(1, ctr).Value = "G"
                homedefense(2, ctr).Value = vtradedGP
                homedefense(3, ctr).Value = vtradedADJ
                homedefense(4, ctr).Value = vtradedAGE
                homedefense(5, ctr).Value = ""
                homedefense(6, ctr).Value = ""
            End If


        ElseIf visitorlocale.Text <> "F~A~F" And homelocale.Text = "F~A~F" Then


            ' Only the home locale text equals "F~A~F". The visitor player is read according to
            ' vTRADEplayer: True reads a skater from the offense or defense grid, otherwise a
            ' goalie from visitorgoalie.
            If vTRADEplayer = True Then
                vtradedplayer = ""
                vselectRW = 0
                Dim vstatus As Boolean = False
                'skater traded
                Do While vstatus <> True
                    ' The offense and defense grids are checked at the same row index, offense
                    ' first, and the loop has no row limit: it ends only when a marked row is met,
                    ' and stops at the first one.
                    If visitoroffense(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                        vstatus = True
                        vtradedplayer = visitoroffense(0, vselectRW).Value()
                        vtradedPTS = visitoroffense(2, vselectRW).Value()
                        vtradedG = visitoroffense(3, vselectRW).Value()
                        vtradedPM = visitoroffense(4, vselectRW).Value()
                        vtradedPIM = visitoroffense(5, vselectRW).Value()
                        vtradedAGE = visitoroffense(6, vselectRW).Value()
                    Else
                        ' Here defense rows are read with the skater layout, PTS to AGE in columns
                        ' 2 to 6, unlike the GP, ADJ, AGE layout the first branch used for them.
                        If visitordefense(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                            vstatus = True
                            vtradedplayer = visitordefense(0, vselectRW).Value()
                            vtradedPTS = visitordefense(2, vselectRW).Value()
                            vtradedG = visitordefense(3, vselectRW).Value()
                            vtradedPM = visitordefense(4, vselectRW).Value()
                            vtradedPIM = visitordefense(5, vselectRW).Value()
                            vtradedAGE = visitordefense(6, vselectRW).Value()
                        End If
                    End If
                    ' Both grids advance together to the next index.
                    vselectRW = vselectRW + 1
                Loop
                ' The flag and cursor are put back to their starting values once the visitor
                ' player is found.
                vstatus = False
                vselectRW = 0
            Else
                vtradedplayer = ""
                vselectRW = 0
                Dim vstatus As Boolean = False
                'goalie traded
                Do While vstatus <> True
                    ' Goalie rows give GP in column 2, ADJ in column 3 and AGE in column 4.
                    If visitorgoalie(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                        vstatus = True
                        vtradedplayer = visitorgoalie(0, vselectRW).Value()
                        vtradedGP = visitorgoalie(2, vselectRW).Value()
                        vtradedADJ = visitorgoalie(3, vselectRW).Value()
                        vtradedAGE = visitorgoalie(4, vselectRW).Value()
                    End If
                    vselectRW = vselectRW + 1
                Loop
                vstatus = False
                vselectRW = 0
            End If
            'got player
            Dim x As Integer = 0
            hselectRW = 0
            ' The home player is read exactly as in the first branch: the last marked offense row,
            ' else the defense grid in the GP, ADJ, AGE layout.
            htradedplayer = ""
            Do While Not x + 1 > homeoffense.RowCount
                If homeoffense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                    htradedplayer = homeoffense(0, x).Value
                    htradedPTS = homeoffense(2, x).Value
                    htradedG = homeoffense(3, x).Value
                    htradedPM = homeoffense(4, x).Value
                    htradedPIM = homeoffense(5, x).Value
                    htradedAGE = homeoffense(6, x).Value
                    ' Flag value 20 marks an offense-grid home player, as in the first branch.
                    htradedADJ = 20
                End If
                x = x + 1
            Loop
            x = 0
            If htradedplayer = "" Then
                Do While Not x + 1 > homedefense.RowCount
                    If homedefense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                        htradedplayer = homedefense(0, x).Value
                        htradedGP = homedefense(2, x).Value
                        htradedADJ = homedefense(3, x).Value
                        htradedAGE = homedefense(4, x).Value
                        ' Blank or single-space ADJ becomes 2.
                        If htradedADJ = " " Or htradedADJ = "" Then htradedADJ = 2
                    End If
                    x = x + 1
                Loop
            End If

            'got both players
            x = 0
            ' z will hold the index of the visitor's marked row that receives the home player.
            Dim z As Integer = 0

            'got both players' changes- lets see if they moved rws
            Dim vtradedstatus As Boolean


            ' The visitor side's write is chosen by the same vTRADEplayer flag that chose how the
            ' visitor player was read, so a skater slot gets the skater columns and a goalie slot
            ' gets GP, ADJ and AGE.
            If vTRADEplayer = True Then
                'switchplayersskater
                If vraw(156) = hraw(2) Then
                    ' Reached when vraw(156) equals hraw(2), in which case only the points are
                    ' rescaled. The loop moves z while neither visitor grid's row z is marked, so
                    ' it stops at the first index where either one is.
                    Do While Not (visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, z).Style.SelectionBackColor = visitorname.ForeColor)
                        If visitoroffense(0, z).Style.SelectionBackColor <> visitorname.ForeColor And visitordefense(0, z).Style.SelectionBackColor <> visitorname.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    ' If both grids are marked at index z, the offense row takes the player.
                    If visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Then

                        visitoroffense(0, z).Value = htradedplayer

                        If htradedPTS <> "" Then
                            ' Points move to the visitor scale: vraw(4) = 50, hraw(4) = 40 and 36
                            ' points give 50 / 40 * 36 = 45, under the cap of 2 * 50 = 100.
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2
                            visitoroffense(2, z).Value = ptsshift
                        Else
                            ' An empty points value stays empty in the cell; no 0 is substituted
                            ' on this path.
                            visitoroffense(2, z).Value = ""
                        End If
                        ' Goals, PM, PIM and age are copied without change, since no step table is
                        ' applied on this path.
                        visitoroffense(3, z).Value = htradedG
                        visitoroffense(4, z).Value = htradedPM
                        visitoroffense(5, z).Value = htradedPIM
                        visitoroffense(6, z).Value = htradedAGE
                    Else
                        ' A defense destination here takes the same skater columns 2 to 6 as an
                        ' offense row.
                        visitordefense(0, z).Value = htradedplayer

                        If htradedPTS <> "" Then
                            ' Same scaling and cap as for an offense destination.
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitordefense(2, z).Value = ptsshift
                        Else
                            visitordefense(2, z).Value = ""
                        End If
                        visitordefense(3, z).Value = htradedG
                        visitordefense(4, z).Value = htradedPM
                        visitordefense(5, z).Value = htradedPIM
                        visitordefense(6, z).Value = htradedAGE
                    End If
                    ' z goes back to 0 before the home side's scan further down.
                    z = 0
                Else
                    'we need to swap skaters
                    Dim ratingdif As Integer = CInt(hraw(2)) - CInt(vraw(156))
                    ' Reached when vraw(156) differs from hraw(2); ratingdif = hraw(2) -
                    ' vraw(156). With hraw(2) = 3 and vraw(156) = 5 it is -2, which raises the
                    ' incoming home player's goals, PM and points.
                    z = 0
                    Do While Not (visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, z).Style.SelectionBackColor = visitorname.ForeColor)
                        If visitoroffense(0, z).Style.SelectionBackColor <> visitorname.ForeColor And visitordefense(0, z).Style.SelectionBackColor <> visitorname.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    If visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Then
                        visitoroffense(0, z).Value = htradedplayer
                        ' tempholder carries the scaled points through the step table before they
                        ' are written back.
                        Dim tempholder As Integer
                        If htradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitoroffense(2, z).Value = ptsshift
                        Else
                            visitoroffense(2, z).Value = ""
                        End If
                        ' These unadjusted values are written first; goals, PM and points are
                        ' overwritten after the table only when the player had points.
                        visitoroffense(3, z).Value = htradedG
                        visitoroffense(4, z).Value = htradedPM
                        visitoroffense(5, z).Value = htradedPIM
                        visitoroffense(6, z).Value = htradedAGE


                        If htradedPTS <> "" Then
                            ' Reading the cell back picks up the scaled value written just above;
                            ' with empty points the table starts from 0 instead.
                            tempholder = visitoroffense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' The table changes htradedG and htradedPM themselves, so the
                                ' adjusted values stay in these fields after the swap. As before,
                                ' only the exact values -5 to 5 other than 0 match a Case.
                                htradedG = htradedG + 15
                                htradedPM = htradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                htradedG = htradedG + 12
                                htradedPM = htradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                htradedG = htradedG + 9
                                htradedPM = htradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                htradedG = htradedG + 6
                                htradedPM = htradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                ' Example: 18 scaled points with ratingdif -1 become 48, and G 4
                                ' becomes 7.
                                htradedG = htradedG + 3
                                htradedPM = htradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' Lowering steps clamp tempholder to 1 to 35: 45 scaled points
                                ' with ratingdif 1 give 15.
                                htradedG = htradedG - 3
                                htradedPM = htradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                htradedG = htradedG - 6
                                htradedPM = htradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                htradedG = htradedG - 9
                                htradedPM = htradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                htradedG = htradedG - 12
                                htradedPM = htradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                htradedG = htradedG - 15
                                htradedPM = htradedPM - 50
                                ' 160 scaled points with ratingdif 5 give 10, already inside 1 to
                                ' 35.
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If htradedPTS <> "" Then
                            ' PM, goals and points are written again only when the player had
                            ' points; with empty points the cells keep the unadjusted G and PM
                            ' written above and an empty points cell, so the table's result is not
                            ' stored.
                            visitoroffense(4, z).Value = htradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(vraw(4)) * 2 Then tempholder = CInt(vraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If htradedG < 1 Then htradedG = 0
                            ' Goals are floored to 0 and capped at 19 before they reach column 3.
                            If htradedG > 19 Then htradedG = 19
                            visitoroffense(3, z).Value = htradedG

                            ' tempholder, after the table and the 2 * vraw(4) cap, replaces the
                            ' scaled value written earlier: 100 points with vraw(4) = 40 end as
                            ' 80.
                            visitoroffense(2, z).Value = tempholder
                        End If
                    Else
                        ' Defense destination: the same sequence of scale, write, step table and
                        ' rewrite, against visitordefense.
                        visitordefense(0, z).Value = htradedplayer
                        Dim tempholder As Integer
                        If htradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitordefense(2, z).Value = ptsshift
                        Else
                            visitordefense(2, z).Value = ""
                        End If
                        visitordefense(3, z).Value = htradedG
                        visitordefense(4, z).Value = htradedPM
                        visitordefense(5, z).Value = htradedPIM
                        visitordefense(6, z).Value = htradedAGE


                        If htradedPTS <> "" Then
                            ' Read back the scaled points from the defense cell, or start from 0
                            ' when the player had none.
                            tempholder = visitordefense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' Same step table, again changing htradedG and htradedPM in place.
                                htradedG = htradedG + 15
                                htradedPM = htradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                htradedG = htradedG + 12
                                htradedPM = htradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                htradedG = htradedG + 9
                                htradedPM = htradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                htradedG = htradedG + 6
                                htradedPM = htradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                htradedG = htradedG + 3
                                htradedPM = htradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 33 points with ratingdif 1 become 3; with ratingdif 2 they would
                                ' reach -27 and be lifted to 1.
                                htradedG = htradedG - 3
                                htradedPM = htradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                htradedG = htradedG - 6
                                htradedPM = htradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                htradedG = htradedG - 9
                                htradedPM = htradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                htradedG = htradedG - 12
                                htradedPM = htradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                htradedG = htradedG - 15
                                htradedPM = htradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If htradedPTS <> "" Then
                            ' Adjusted PM, goals and points reach the defense row only when the
                            ' player had points.
                            visitordefense(4, z).Value = htradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(vraw(4)) * 2 Then tempholder = CInt(vraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If htradedG < 1 Then htradedG = 0
                            If htradedG > 19 Then htradedG = 19
                            visitordefense(3, z).Value = htradedG

                            visitordefense(2, z).Value = tempholder
                        End If
                    End If
                    ' z back to 0 before the home side's scan.
                    z = 0
                End If
            Else
                'switchplayersgoalie
                If vraw(156) = hraw(2) Then
                    ' Goalie trade with vraw(156) equal to hraw(2): the home player's GP, ADJ and
                    ' AGE go into the visitor's first marked goalie row unchanged. The loop has no
                    ' row limit and ends only on a match.
                    Dim goalierow As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If visitorgoalie(0, goalierow).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitorgoalie(0, goalierow).Value = htradedplayer
                            visitorgoalie(2, goalierow).Value = htradedGP
                            visitorgoalie(3, goalierow).Value = htradedADJ
                            visitorgoalie(4, goalierow).Value = htradedAGE
                            found = True
                        Else
                            goalierow = goalierow + 1
                        End If
                    Loop
                    ' Row counter and flag are reset after the copy.
                    goalierow = 0
                    found = False
                Else
                    'we need to swap goalies
                    Dim ratingdif As Integer = CInt(hraw(2)) - CInt(vraw(156))
                    ' ratingdif = hraw(2) - vraw(156) drives the incoming goalie's ADJ shift
                    ' instead of the step table.
                    Dim goalierow As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If visitorgoalie(0, goalierow).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitorgoalie(0, goalierow).Value = htradedplayer

                            visitorgoalie(2, goalierow).Value = htradedGP
                            visitorgoalie(4, goalierow).Value = htradedAGE
                            ' ADJ moves 2 per rating step, clamped to -8 to 2: ADJ -2 with
                            ' ratingdif 2 gives 2, and ADJ -5 with ratingdif -3 gives -11, then
                            ' -8. An empty ADJ is written unchanged.
                            If htradedADJ <> "" Then
                                htradedADJ = CInt(htradedADJ) + 2 * (ratingdif)
                                If htradedADJ > 2 Then htradedADJ = 2
                                If htradedADJ < -8 Then htradedADJ = -8
                            End If
                            ' ADJ is written after the shift, so column 3 receives the clamped
                            ' value.
                            visitorgoalie(3, goalierow).Value = htradedADJ
                            found = True
                        Else
                            goalierow = goalierow + 1
                        End If
                    Loop
                    goalierow = 0
                    found = False

                End If

            End If
            'we need to now relate the homecode
            z = 0
            ' The home side now receives the visitor player, found with the same counting scans as
            ' in the first branch and written without any rating step or points rescaling.
            vtradedstatus = False
            x = 0
            Do While Not x + 1 > homeoffense.RowCount
                If homeoffense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                    x = homeoffense.RowCount
                    vtradedstatus = True
                Else
                    z = z + 1
                End If
                x = x + 1
            Loop
            x = 0
            If vtradedstatus = False Then
                z = 0
                Do While Not x + 1 > homedefense.RowCount
                    If homedefense(0, x).Style.SelectionBackColor = homename.ForeColor Then
                        x = homedefense.RowCount


                    Else
                        z = z + 1
                    End If
                    x = x + 1
                Loop
            End If
            If vtradedstatus = True Then
                ' An offense destination takes the visitor player's values exactly as read.
                homeoffense(0, z).Value = vtradedplayer
                homeoffense(2, z).Value = vtradedPTS
                homeoffense(3, z).Value = vtradedG
                homeoffense(4, z).Value = vtradedPM
                homeoffense(5, z).Value = vtradedPIM
                homeoffense(6, z).Value = vtradedAGE
            Else
                ' A defense destination takes GP, ADJ and AGE with "G" in column 1 and columns 5
                ' and 6 emptied.
                homedefense(0, z).Value = vtradedplayer
                homedefense(1, z).Value = "G"
                homedefense(2, z).Value = vtradedGP
                homedefense(3, z).Value = vtradedADJ
                homedefense(4, z).Value = vtradedAGE
                homedefense(5, z).Value = ""
                homedefense(6, z).Value = ""
            End If

        ElseIf visitorlocale.Text = "F~A~F" And homelocale.Text <> "F~A~F" Then


            ' Only the visitor locale text equals "F~A~F"; this mirrors the previous branch with
            ' the roles swapped. hTRADEplayer decides whether the home player is a skater from
            ' homeoffense or homedefense or a goalie from homegoalie.
            If hTRADEplayer = True Then
                htradedplayer = ""
                hselectRW = 0
                Dim hstatus As Boolean = False
                'skater traded
                Do While hstatus <> True
                    ' Offense and defense are tested at the same index, offense first, until a
                    ' marked row appears; there is no row limit.
                    If homeoffense(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                        hstatus = True
                        htradedplayer = homeoffense(0, hselectRW).Value()
                        htradedPTS = homeoffense(2, hselectRW).Value()
                        htradedG = homeoffense(3, hselectRW).Value()
                        htradedPM = homeoffense(4, hselectRW).Value()
                        htradedPIM = homeoffense(5, hselectRW).Value()
                        htradedAGE = homeoffense(6, hselectRW).Value()
                    Else
                        ' Home defense rows are read here with the skater layout in columns 2 to
                        ' 6.
                        If homedefense(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                            hstatus = True
                            htradedplayer = homedefense(0, hselectRW).Value()
                            htradedPTS = homedefense(2, hselectRW).Value()
                            htradedG = homedefense(3, hselectRW).Value()
                            htradedPM = homedefense(4, hselectRW).Value()
                            htradedPIM = homedefense(5, hselectRW).Value()
                            htradedAGE = homedefense(6, hselectRW).Value()
                        End If
                    End If
                    hselectRW = hselectRW + 1
                Loop
                hstatus = False
                hselectRW = 0
            Else
                htradedplayer = ""
                hselectRW = 0
                Dim hstatus As Boolean = False
                'goalie traded
                Do While hstatus <> True
                    ' Home goalie rows give GP, ADJ and AGE in columns 2 to 4.
                    If homegoalie(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                        hstatus = True
                        htradedplayer = homegoalie(0, hselectRW).Value()
                        htradedGP = homegoalie(2, hselectRW).Value()
                        htradedADJ = homegoalie(3, hselectRW).Value()
                        htradedAGE = homegoalie(4, hselectRW).Value()
                    End If
                    hselectRW = hselectRW + 1
                Loop
                hstatus = False
                hselectRW = 0
            End If
            'got player
            Dim x As Integer = 0
            vselectRW = 0
            ' The visitor player is read as in the first branch: the last marked offense row,
            ' flagged with ADJ 20, otherwise the defense grid in the GP, ADJ, AGE layout.
            vtradedplayer = ""
            Do While Not x + 1 > visitoroffense.RowCount
                If visitoroffense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                    vtradedplayer = visitoroffense(0, x).Value
                    vtradedPTS = visitoroffense(2, x).Value
                    vtradedG = visitoroffense(3, x).Value
                    vtradedPM = visitoroffense(4, x).Value
                    vtradedPIM = visitoroffense(5, x).Value
                    vtradedAGE = visitoroffense(6, x).Value
                    vtradedADJ = 20
                End If
                x = x + 1
            Loop
            x = 0
            If vtradedplayer = "" Then
                Do While Not x + 1 > visitordefense.RowCount
                    If visitordefense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitordefense(0, x).Value
                        vtradedGP = visitordefense(2, x).Value
                        vtradedADJ = visitordefense(3, x).Value
                        vtradedAGE = visitordefense(4, x).Value
                        ' Blank or single-space ADJ becomes 2.
                        If vtradedADJ = " " Or vtradedADJ = "" Then vtradedADJ = 2
                    End If
                    x = x + 1
                Loop
            End If

            'got both players
            x = 0
            ' z will index the home team's marked row that receives the visitor player.
            Dim z As Integer = 0

            'got both players' changes- lets see if they moved rws
            Dim htradedstatus As Boolean


            If hTRADEplayer = True Then
                'switchplayersskater
                If hraw(156) = vraw(2) Then
                    ' Reached when hraw(156) equals vraw(2), so only the points are rescaled. z
                    ' stops at the first index where either home grid is marked.
                    Do While Not (homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, z).Style.SelectionBackColor = homename.ForeColor)
                        If homeoffense(0, z).Style.SelectionBackColor <> homename.ForeColor And homedefense(0, z).Style.SelectionBackColor <> homename.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    If homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Then

                        homeoffense(0, z).Value = vtradedplayer

                        If vtradedPTS <> "" Then
                            ' Rescaling to the home side: hraw(4) = 30, vraw(4) = 45 and 27 points
                            ' give 30 / 45 * 27 = 18, under the cap of 60.
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2
                            homeoffense(2, z).Value = ptsshift
                        Else
                            ' Empty points stay empty in the cell.
                            homeoffense(2, z).Value = ""
                        End If
                        ' The other statistics are copied unchanged on this path.
                        homeoffense(3, z).Value = vtradedG
                        homeoffense(4, z).Value = vtradedPM
                        homeoffense(5, z).Value = vtradedPIM
                        homeoffense(6, z).Value = vtradedAGE
                    Else
                        ' Defense destination, written with the same skater columns as an offense
                        ' row.
                        homedefense(0, z).Value = vtradedplayer

                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homedefense(2, z).Value = ptsshift
                        Else
                            homedefense(2, z).Value = ""
                        End If
                        homedefense(3, z).Value = vtradedG
                        homedefense(4, z).Value = vtradedPM
                        homedefense(5, z).Value = vtradedPIM
                        homedefense(6, z).Value = vtradedAGE
                    End If
                    z = 0
                Else
                    'we need to swap skaters
                    Dim ratingdif As Integer = CInt(vraw(2)) - CInt(hraw(156))
                    ' Reached when hraw(156) differs from vraw(2); ratingdif = vraw(2) -
                    ' hraw(156). With vraw(2) = 7 and hraw(156) = 4 it is 3, which lowers the
                    ' incoming visitor player by 9 goals, 30 PM and 90 points.
                    z = 0
                    Do While Not (homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, z).Style.SelectionBackColor = homename.ForeColor)
                        If homeoffense(0, z).Style.SelectionBackColor <> homename.ForeColor And homedefense(0, z).Style.SelectionBackColor <> homename.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    If homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Then
                        homeoffense(0, z).Value = vtradedplayer
                        ' tempholder carries the scaled points through the table.
                        Dim tempholder As Integer
                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homeoffense(2, z).Value = ptsshift
                        Else
                            homeoffense(2, z).Value = ""
                        End If
                        homeoffense(3, z).Value = vtradedG
                        homeoffense(4, z).Value = vtradedPM
                        homeoffense(5, z).Value = vtradedPIM
                        homeoffense(6, z).Value = vtradedAGE


                        If vtradedPTS <> "" Then
                            ' Read back the scaled points from the cell, or start from 0 when the
                            ' player had none.
                            tempholder = homeoffense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' The table is applied to vtradedG and vtradedPM in place; a
                                ' ratingdif of 0 or outside -5 to 5 matches no Case.
                                vtradedG = vtradedG + 15
                                vtradedPM = vtradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                vtradedG = vtradedG + 12
                                vtradedPM = vtradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                vtradedG = vtradedG + 9
                                vtradedPM = vtradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                vtradedG = vtradedG + 6
                                vtradedPM = vtradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                ' Example: 20 points with ratingdif -1 become 50.
                                vtradedG = vtradedG + 3
                                vtradedPM = vtradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' Lowering steps clamp to 1 to 35: 70 points with ratingdif 1 give
                                ' 40, then 35.
                                vtradedG = vtradedG - 3
                                vtradedPM = vtradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                vtradedG = vtradedG - 6
                                vtradedPM = vtradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                ' G 5 with ratingdif 3 becomes -4 and is floored to 0 below when
                                ' the player has points.
                                vtradedG = vtradedG - 9
                                vtradedPM = vtradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                vtradedG = vtradedG - 12
                                vtradedPM = vtradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                vtradedG = vtradedG - 15
                                vtradedPM = vtradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If vtradedPTS <> "" Then
                            ' PM, goals and points overwrite the earlier cells only when points
                            ' were present.
                            homeoffense(4, z).Value = vtradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(hraw(4)) * 2 Then tempholder = CInt(hraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If vtradedG < 1 Then vtradedG = 0
                            ' Goals end between 0 and 19 before column 3 is rewritten.
                            If vtradedG > 19 Then vtradedG = 19
                            homeoffense(3, z).Value = vtradedG

                            ' Final points after the table and the 2 * hraw(4) cap replace the
                            ' scaled value written earlier.
                            homeoffense(2, z).Value = tempholder
                        End If
                    Else
                        ' Defense destination on the home side, following the same sequence.
                        homedefense(0, z).Value = vtradedplayer
                        Dim tempholder As Integer
                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homedefense(2, z).Value = ptsshift
                        Else
                            homedefense(2, z).Value = ""
                        End If
                        homedefense(3, z).Value = vtradedG
                        homedefense(4, z).Value = vtradedPM
                        homedefense(5, z).Value = vtradedPIM
                        homedefense(6, z).Value = vtradedAGE


                        If vtradedPTS <> "" Then
                            ' Scaled points read back from the defense cell, or 0 when empty.
                            tempholder = homedefense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' Same step table, again changing vtradedG and vtradedPM in place.
                                vtradedG = vtradedG + 15
                                vtradedPM = vtradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                vtradedG = vtradedG + 12
                                vtradedPM = vtradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                vtradedG = vtradedG + 9
                                vtradedPM = vtradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                vtradedG = vtradedG + 6
                                vtradedPM = vtradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                vtradedG = vtradedG + 3
                                vtradedPM = vtradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 31 points with ratingdif 1 become 1; 80 points become 50 and are
                                ' cut to 35.
                                vtradedG = vtradedG - 3
                                vtradedPM = vtradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                vtradedG = vtradedG - 6
                                vtradedPM = vtradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                vtradedG = vtradedG - 9
                                vtradedPM = vtradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                vtradedG = vtradedG - 12
                                vtradedPM = vtradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                vtradedG = vtradedG - 15
                                vtradedPM = vtradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If vtradedPTS <> "" Then
                            ' The adjusted values reach the defense row only when the player had
                            ' points.
                            homedefense(4, z).Value = vtradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(hraw(4)) * 2 Then tempholder = CInt(hraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If vtradedG < 1 Then vtradedG = 0
                            If vtradedG > 19 Then vtradedG = 19
                            homedefense(3, z).Value = vtradedG

                            homedefense(2, z).Value = tempholder
                        End If
                    End If
                    ' z back to 0 before the visitor side's scan.
                    z = 0
                End If
            Else
                'switchplayersgoalie
                If hraw(156) = vraw(2) Then
                    ' Goalie trade with equal values: the visitor player's GP, ADJ and AGE are
                    ' copied unchanged into the home team's first marked goalie row.
                    Dim goalierow As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If homegoalie(0, goalierow).Style.SelectionBackColor = homename.ForeColor Then
                            homegoalie(0, goalierow).Value = vtradedplayer
                            homegoalie(2, goalierow).Value = vtradedGP
                            homegoalie(3, goalierow).Value = vtradedADJ
                            homegoalie(4, goalierow).Value = vtradedAGE
                            found = True
                        Else
                            goalierow = goalierow + 1
                        End If
                    Loop
                    goalierow = 0
                    found = False
                Else
                    'we need to swap goalies
                    Dim ratingdif As Integer = CInt(vraw(2)) - CInt(hraw(156))
                    ' ratingdif = vraw(2) - hraw(156) shifts the incoming visitor goalie's ADJ.
                    Dim goalierow As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If homegoalie(0, goalierow).Style.SelectionBackColor = homename.ForeColor Then
                            homegoalie(0, goalierow).Value = vtradedplayer
                            homegoalie(2, goalierow).Value = vtradedGP
                            homegoalie(4, goalierow).Value = vtradedAGE
                            ' ADJ 0 with ratingdif -4 gives -8; ADJ -3 with ratingdif 1 gives -1.
                            ' An empty ADJ is written unchanged.
                            If vtradedADJ <> "" Then
                                vtradedADJ = CInt(vtradedADJ) + 2 * (ratingdif)
                                If vtradedADJ > 2 Then vtradedADJ = 2
                                If vtradedADJ < -8 Then vtradedADJ = -8
                            End If
                            ' The clamped ADJ goes into column 3.
                            homegoalie(3, goalierow).Value = vtradedADJ
                            found = True
                        Else
                            goalierow = goalierow + 1
                        End If
                    Loop
                    goalierow = 0
                    found = False

                End If

            End If
            'we need to now relate the visitor code
            z = 0
            ' The visitor side now receives the home player through the counting scans of the
            ' first branch, without rescaling or rating steps.
            htradedstatus = False
            x = 0
            Do While Not x + 1 > visitoroffense.RowCount
                If visitoroffense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                    x = visitoroffense.RowCount
                    htradedstatus = True
                Else
                    z = z + 1
                End If
                x = x + 1
            Loop
            x = 0
            If htradedstatus = False Then
                z = 0
                Do While Not x + 1 > visitordefense.RowCount
                    If visitordefense(0, x).Style.SelectionBackColor = visitorname.ForeColor Then
                        x = visitordefense.RowCount


                    Else
                        z = z + 1
                    End If
                    x = x + 1
                Loop
            End If
            If htradedstatus = True Then
                ' An offense destination takes the home player's values as read.
                visitoroffense(0, z).Value = htradedplayer
                visitoroffense(2, z).Value = htradedPTS
                visitoroffense(3, z).Value = htradedG
                visitoroffense(4, z).Value = htradedPM
                visitoroffense(5, z).Value = htradedPIM
                visitoroffense(6, z).Value = htradedAGE
            Else
                ' A defense destination takes GP, ADJ and AGE with "G" in column 1 and columns 5
                ' and 6 emptied.
                visitordefense(0, z).Value = htradedplayer
                visitordefense(1, z).Value = "G"
                visitordefense(2, z).Value = htradedGP
                visitordefense(3, z).Value = htradedADJ
                visitordefense(4, z).Value = htradedAGE
                visitordefense(5, z).Value = ""
                visitordefense(6, z).Value = ""
            End If
        Else
            ' Neither locale text equals "F~A~F". vTRADEplayer alone decides how both players are
            ' read: True reads a skater from each side's offense or defense grid, otherwise a
            ' goalie from each side's goalie grid.
            If vTRADEplayer = True Then
                vtradedplayer = ""
                vselectRW = 0
                Dim vstatus As Boolean = False
                'skater traded
                Do While vstatus <> True
                    ' Visitor offense and defense are tested at the same index, offense first,
                    ' until a marked row appears.
                    If visitoroffense(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                        vstatus = True
                        vtradedplayer = visitoroffense(0, vselectRW).Value()
                        vtradedPTS = visitoroffense(2, vselectRW).Value()
                        vtradedG = visitoroffense(3, vselectRW).Value()
                        vtradedPM = visitoroffense(4, vselectRW).Value()
                        vtradedPIM = visitoroffense(5, vselectRW).Value()
                        vtradedAGE = visitoroffense(6, vselectRW).Value()
                    Else
                        ' Defense rows are read with the skater layout in columns 2 to 6.
                        If visitordefense(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                            vstatus = True
                            vtradedplayer = visitordefense(0, vselectRW).Value()
                            vtradedPTS = visitordefense(2, vselectRW).Value()
                            vtradedG = visitordefense(3, vselectRW).Value()
                            vtradedPM = visitordefense(4, vselectRW).Value()
                            vtradedPIM = visitordefense(5, vselectRW).Value()
                            vtradedAGE = visitordefense(6, vselectRW).Value()
                        End If
                    End If
                    vselectRW = vselectRW + 1
                Loop
                vstatus = False
                vselectRW = 0
                'got player
                htradedplayer = ""
                ' The home search reuses vstatus, which was set back to False just above, and
                ' starts its own cursor at 0.
                hselectRW = 0
                Do While vstatus <> True
                    ' Home offense and defense are tested at the same index, offense first.
                    If homeoffense(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                        vstatus = True
                        htradedplayer = homeoffense(0, hselectRW).Value()
                        htradedPTS = homeoffense(2, hselectRW).Value()
                        htradedG = homeoffense(3, hselectRW).Value()
                        htradedPM = homeoffense(4, hselectRW).Value()
                        htradedPIM = homeoffense(5, hselectRW).Value()
                        htradedAGE = homeoffense(6, hselectRW).Value()

                    Else
                        ' Home defense rows are read with the skater layout as well.
                        If homedefense(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                            vstatus = True
                            htradedplayer = homedefense(0, hselectRW).Value()
                            htradedPTS = homedefense(2, hselectRW).Value()
                            htradedG = homedefense(3, hselectRW).Value()
                            htradedPM = homedefense(4, hselectRW).Value()
                            htradedPIM = homedefense(5, hselectRW).Value()
                            htradedAGE = homedefense(6, hselectRW).Value()
                        End If
                    End If
                    hselectRW = hselectRW + 1
                Loop
                vstatus = False
                hselectRW = 0
            Else
                ' Goalie trade: both visitorgoalie and homegoalie are searched.
                vtradedplayer = ""
                vselectRW = 0
                Dim vstatus As Boolean = False
                'goalie traded
                Do While vstatus <> True
                    ' Visitor goalie rows give GP, ADJ and AGE in columns 2 to 4.
                    If visitorgoalie(0, vselectRW).Style.SelectionBackColor = visitorname.ForeColor Then
                        vstatus = True
                        vtradedplayer = visitorgoalie(0, vselectRW).Value()
                        vtradedGP = visitorgoalie(2, vselectRW).Value()
                        vtradedADJ = visitorgoalie(3, vselectRW).Value()
                        vtradedAGE = visitorgoalie(4, vselectRW).Value()
                    End If
                    vselectRW = vselectRW + 1
                Loop
                vstatus = False
                vselectRW = 0
                'got player
                htradedplayer = ""
                hselectRW = 0
                ' Home goalie search, again reusing vstatus after it was reset.
                Do While vstatus <> True
                    If homegoalie(0, hselectRW).Style.SelectionBackColor = homename.ForeColor Then
                        vstatus = True
                        htradedplayer = homegoalie(0, hselectRW).Value()
                        htradedGP = homegoalie(2, hselectRW).Value()
                        htradedADJ = homegoalie(3, hselectRW).Value()
                        htradedAGE = homegoalie(4, hselectRW).Value()
                    End If
                    hselectRW = hselectRW + 1
                Loop
                vstatus = False
                hselectRW = 0
            End If



            ' The visitor side's write is chosen by vTRADEplayer, and the home side's further down
            ' by hTRADEplayer.
            If vTRADEplayer = True Then
                'switchplayersskater
                If vraw(156) = hraw(156) Then
                    ' When vraw(156) equals hraw(156) neither player gets the step table; z finds
                    ' the first index marked in either visitor grid.
                    Dim z As Integer = 0
                    Do While Not (visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, z).Style.SelectionBackColor = visitorname.ForeColor)
                        If visitoroffense(0, z).Style.SelectionBackColor <> visitorname.ForeColor And visitordefense(0, z).Style.SelectionBackColor <> visitorname.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    If visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Then

                        visitoroffense(0, z).Value = htradedplayer

                        If htradedPTS <> "" Then
                            ' vraw(4) = 90, hraw(4) = 60 and 20 points give 90 / 60 * 20 = 30,
                            ' under the cap of 180.
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2
                            visitoroffense(2, z).Value = ptsshift
                        Else
                            ' Empty points stay empty.
                            visitoroffense(2, z).Value = ""
                        End If
                        visitoroffense(3, z).Value = htradedG
                        visitoroffense(4, z).Value = htradedPM
                        visitoroffense(5, z).Value = htradedPIM
                        visitoroffense(6, z).Value = htradedAGE
                    Else
                        ' Defense destination, with the same skater columns.
                        visitordefense(0, z).Value = htradedplayer

                        If htradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitordefense(2, z).Value = ptsshift
                        Else
                            visitordefense(2, z).Value = ""
                        End If
                        visitordefense(3, z).Value = htradedG
                        visitordefense(4, z).Value = htradedPM
                        visitordefense(5, z).Value = htradedPIM
                        visitordefense(6, z).Value = htradedAGE
                    End If
                    z = 0
                Else
                    'we need to swap skaters
                    Dim ratingdif As Integer = CInt(hraw(156)) - CInt(vraw(156))
                    ' ratingdif = hraw(156) - vraw(156); the home side uses the opposite sign, so
                    ' the two incoming skaters move by the same number of steps in opposite
                    ' directions.
                    Dim z As Integer = 0
                    Do While Not (visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, z).Style.SelectionBackColor = visitorname.ForeColor)
                        If visitoroffense(0, z).Style.SelectionBackColor <> visitorname.ForeColor And visitordefense(0, z).Style.SelectionBackColor <> visitorname.ForeColor Then
                            z = z + 1
                        End If
                    Loop
                    If visitoroffense(0, z).Style.SelectionBackColor = visitorname.ForeColor Then
                        visitoroffense(0, z).Value = htradedplayer
                        ' tempholder carries the scaled points through the table.
                        Dim tempholder As Integer
                        If htradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitoroffense(2, z).Value = ptsshift
                        Else
                            visitoroffense(2, z).Value = ""
                        End If
                        visitoroffense(3, z).Value = htradedG
                        visitoroffense(4, z).Value = htradedPM
                        visitoroffense(5, z).Value = htradedPIM
                        visitoroffense(6, z).Value = htradedAGE


                        If htradedPTS <> "" Then
                            ' Read back the scaled value, or start from 0 when the player had no
                            ' points.
                            tempholder = visitoroffense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' Same exact-match table, applied to htradedG, htradedPM and
                                ' tempholder.
                                htradedG = htradedG + 15
                                htradedPM = htradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                htradedG = htradedG + 12
                                htradedPM = htradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                htradedG = htradedG + 9
                                htradedPM = htradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                htradedG = htradedG + 6
                                htradedPM = htradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                ' Example: 10 points, G 2 and PM -5 with ratingdif -1 become 40, 5
                                ' and 5.
                                htradedG = htradedG + 3
                                htradedPM = htradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 25 points with ratingdif 1 drop to -5 and are lifted to 1.
                                htradedG = htradedG - 3
                                htradedPM = htradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                htradedG = htradedG - 6
                                htradedPM = htradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                htradedG = htradedG - 9
                                htradedPM = htradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                htradedG = htradedG - 12
                                htradedPM = htradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                htradedG = htradedG - 15
                                htradedPM = htradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If htradedPTS <> "" Then
                            ' PM, goals and points are rewritten only when points were present.
                            visitoroffense(4, z).Value = htradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(vraw(4)) * 2 Then tempholder = CInt(vraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If htradedG < 1 Then htradedG = 0
                            If htradedG > 19 Then htradedG = 19
                            visitoroffense(3, z).Value = htradedG

                            ' Final points after the 2 * vraw(4) cap replace the scaled value.
                            visitoroffense(2, z).Value = tempholder
                        End If
                    Else
                        ' Defense destination, following the same sequence against visitordefense.
                        visitordefense(0, z).Value = htradedplayer
                        Dim tempholder As Integer
                        If htradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(vraw(4)) / CInt(hraw(4))) * CInt(htradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(vraw(4)) * 2 Then ptsshift = CInt(vraw(4)) * 2

                            visitordefense(2, z).Value = ptsshift
                        Else
                            visitordefense(2, z).Value = ""
                        End If
                        visitordefense(3, z).Value = htradedG
                        visitordefense(4, z).Value = htradedPM
                        visitordefense(5, z).Value = htradedPIM
                        visitordefense(6, z).Value = htradedAGE


                        If htradedPTS <> "" Then
                            ' Scaled points read back from the defense cell, or 0 when empty.
                            tempholder = visitordefense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' Same table again, changing htradedG and htradedPM in place.
                                htradedG = htradedG + 15
                                htradedPM = htradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                htradedG = htradedG + 12
                                htradedPM = htradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                htradedG = htradedG + 9
                                htradedPM = htradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                htradedG = htradedG + 6
                                htradedPM = htradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                htradedG = htradedG + 3
                                htradedPM = htradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 55 points with ratingdif 1 become 25, inside 1 to 35.
                                htradedG = htradedG - 3
                                htradedPM = htradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                htradedG = htradedG - 6
                                htradedPM = htradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                htradedG = htradedG - 9
                                htradedPM = htradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                htradedG = htradedG - 12
                                htradedPM = htradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                htradedG = htradedG - 15
                                htradedPM = htradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If htradedPTS <> "" Then
                            ' The adjusted values reach the defense row only when the player had
                            ' points.
                            visitordefense(4, z).Value = htradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(vraw(4)) * 2 Then tempholder = CInt(vraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If htradedG < 1 Then htradedG = 0
                            If htradedG > 19 Then htradedG = 19
                            visitordefense(3, z).Value = htradedG

                            ' Final capped points replace the scaled value in column 2.
                            visitordefense(2, z).Value = tempholder
                        End If
                    End If
                    ' z back to 0 after the visitor side's write.
                    z = 0
                End If
            Else
                'switchplayersgoalie
                If vraw(156) = hraw(156) Then
                    ' Goalies with equal values: the home goalie is copied unchanged into the
                    ' visitor's first marked goalie row.
                    Dim z As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If visitorgoalie(0, z).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitorgoalie(0, z).Value = htradedplayer
                            visitorgoalie(2, z).Value = htradedGP

                            visitorgoalie(3, z).Value = htradedADJ

                            visitorgoalie(4, z).Value = htradedAGE
                            found = True
                        Else
                            z = z + 1
                        End If

                    Loop
                    z = 0
                    found = False

                Else
                    'we need to swap goalies
                    Dim ratingdif As Integer = CInt(hraw(156)) - CInt(vraw(156))
                    ' ratingdif = hraw(156) - vraw(156) shifts the incoming home goalie's ADJ.
                    Dim z As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If visitorgoalie(0, z).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitorgoalie(0, z).Value = htradedplayer
                            visitorgoalie(2, z).Value = htradedGP
                            visitorgoalie(4, z).Value = htradedAGE
                            ' ADJ 1 with ratingdif -2 gives -3; ADJ -6 with ratingdif -1 gives -8.
                            If htradedADJ <> "" Then
                                htradedADJ = CInt(htradedADJ) + 2 * (ratingdif)
                                If htradedADJ > 2 Then htradedADJ = 2
                                If htradedADJ < -8 Then htradedADJ = -8
                            End If
                            visitorgoalie(3, z).Value = htradedADJ
                            found = True
                        Else
                            z = z + 1
                        End If

                    Loop
                    z = 0
                    found = False

                End If

            End If

            ' The home side's write uses hTRADEplayer, while both reads used vTRADEplayer.
            If hTRADEplayer = True Then
                'switchplayersskater
                If vraw(156) = hraw(156) Then
                    ' Equal values: only points are rescaled, and z stops at the first index
                    ' marked in either home grid.
                    Dim z As Integer = 0
                    Do While Not (homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, z).Style.SelectionBackColor = homename.ForeColor)

                        If homeoffense(0, z).Style.SelectionBackColor <> homename.ForeColor And homedefense(0, z).Style.SelectionBackColor <> homename.ForeColor Then
                            z = z + 1

                        End If
                    Loop
                    If homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Then

                        homeoffense(0, z).Value = vtradedplayer

                        If vtradedPTS <> "" Then
                            ' hraw(4) = 48, vraw(4) = 64 and 32 points give 48 / 64 * 32 = 24,
                            ' under the cap of 96.
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2
                            homeoffense(2, z).Value = ptsshift
                        Else
                            homeoffense(2, z).Value = ""
                        End If
                        homeoffense(3, z).Value = vtradedG
                        homeoffense(4, z).Value = vtradedPM
                        homeoffense(5, z).Value = vtradedPIM
                        homeoffense(6, z).Value = vtradedAGE
                    Else
                        homedefense(0, z).Value = vtradedplayer

                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homedefense(2, z).Value = ptsshift
                        Else
                            homedefense(2, z).Value = ""
                        End If
                        homedefense(3, z).Value = vtradedG
                        homedefense(4, z).Value = vtradedPM
                        homedefense(5, z).Value = vtradedPIM
                        homedefense(6, z).Value = vtradedAGE
                    End If
                    z = 0
                Else
                    'we need to swap skaters
                    Dim ratingdif As Integer = CInt(vraw(156)) - CInt(hraw(156))
                    ' ratingdif = vraw(156) - hraw(156), the negative of the visitor side's value.
                    Dim z As Integer = 0
                    Do While Not (homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, z).Style.SelectionBackColor = homename.ForeColor)

                        If homeoffense(0, z).Style.SelectionBackColor <> homename.ForeColor And homedefense(0, z).Style.SelectionBackColor <> homename.ForeColor Then
                            z = z + 1

                        End If
                    Loop
                    If homeoffense(0, z).Style.SelectionBackColor = homename.ForeColor Then
                        homeoffense(0, z).Value = vtradedplayer
                        Dim tempholder As Integer
                        ' Points are scaled and capped before the table, as on the other side.
                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homeoffense(2, z).Value = ptsshift
                        Else
                            homeoffense(2, z).Value = ""
                        End If
                        homeoffense(3, z).Value = vtradedG
                        homeoffense(4, z).Value = vtradedPM
                        homeoffense(5, z).Value = vtradedPIM
                        homeoffense(6, z).Value = vtradedAGE


                        If vtradedPTS <> "" Then
                            ' Read back the scaled value, or start from 0.
                            tempholder = homeoffense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' The table changes vtradedG and vtradedPM in place.
                                vtradedG = vtradedG + 15
                                vtradedPM = vtradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                vtradedG = vtradedG + 12
                                vtradedPM = vtradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                vtradedG = vtradedG + 9
                                vtradedPM = vtradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                vtradedG = vtradedG + 6
                                vtradedPM = vtradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                vtradedG = vtradedG + 3
                                vtradedPM = vtradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 36 points with ratingdif 1 become 6.
                                vtradedG = vtradedG - 3
                                vtradedPM = vtradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                vtradedG = vtradedG - 6
                                vtradedPM = vtradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                vtradedG = vtradedG - 9
                                vtradedPM = vtradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                vtradedG = vtradedG - 12
                                vtradedPM = vtradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                vtradedG = vtradedG - 15
                                vtradedPM = vtradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If vtradedPTS <> "" Then
                            ' PM, goals and points are rewritten only when points were present.
                            homeoffense(4, z).Value = vtradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(hraw(4)) * 2 Then tempholder = CInt(hraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If vtradedG < 1 Then vtradedG = 0
                            If vtradedG > 19 Then vtradedG = 19
                            homeoffense(3, z).Value = vtradedG

                            ' Final points after the 2 * hraw(4) cap.
                            homeoffense(2, z).Value = tempholder
                        End If
                    Else
                        ' Defense destination on the home side, following the same sequence.
                        homedefense(0, z).Value = vtradedplayer
                        Dim tempholder As Integer
                        If vtradedPTS <> "" Then
                            Dim ptsshift As Decimal = (CInt(hraw(4)) / CInt(vraw(4))) * CInt(vtradedPTS)
                            ptsshift = Math.Round(ptsshift, 0, MidpointRounding.AwayFromZero)
                            If ptsshift > CInt(hraw(4)) * 2 Then ptsshift = CInt(hraw(4)) * 2

                            homedefense(2, z).Value = ptsshift
                        Else
                            homedefense(2, z).Value = ""
                        End If
                        homedefense(3, z).Value = vtradedG
                        homedefense(4, z).Value = vtradedPM
                        homedefense(5, z).Value = vtradedPIM
                        homedefense(6, z).Value = vtradedAGE


                        If vtradedPTS <> "" Then
                            ' Scaled points read back from the defense cell, or 0.
                            tempholder = homedefense(2, z).Value
                        Else
                            tempholder = 0
                        End If
                        'goals has 2 possible adjustments
                        Select Case ratingdif


                            '1) -5+           make it +15 goals
                            '                 +50 PM (4 pts)
                            '                 +60 pts (10 pts)
                            Case -5
                                ' Same table, applied to vtradedG, vtradedPM and tempholder.
                                vtradedG = vtradedG + 15
                                vtradedPM = vtradedPM + 50
                                tempholder = tempholder + 60

                                '2) -4             +12 goals
                                '                 +40 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -4
                                vtradedG = vtradedG + 12
                                vtradedPM = vtradedPM + 40
                                tempholder = tempholder + 60

                                '3)  -3           +9 goals
                                '                 +30 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -3
                                vtradedG = vtradedG + 9
                                vtradedPM = vtradedPM + 30
                                tempholder = tempholder + 60

                                '4) -2            +6 goals
                                '                 +20 PM (4 pts)
                                '                 +60 PTS (10 pts)
                            Case -2
                                vtradedG = vtradedG + 6
                                vtradedPM = vtradedPM + 20
                                tempholder = tempholder + 60

                                '5) -1            +3 goals
                                '                 +10 PM (4 pts)
                                '                 +30 PTS (10 pts)
                            Case -1
                                vtradedG = vtradedG + 3
                                vtradedPM = vtradedPM + 10
                                tempholder = tempholder + 30

                                '6) (1           -3 goals
                                '                 -10 PM (4 pts)
                                '                 -30 PTS (10 pts)
                            Case 1
                                ' 30 points with ratingdif 1 fall to 0 and are lifted to 1.
                                vtradedG = vtradedG - 3
                                vtradedPM = vtradedPM - 10
                                tempholder = tempholder - 30
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                                '7) (2           -6 goals
                                '                 -20 PM (4 pts)
                                '                 -60 PTS (10 pts)
                            Case 2
                                vtradedG = vtradedG - 6
                                vtradedPM = vtradedPM - 20
                                tempholder = tempholder - 60
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '8) (3           -9 goals
                                '                 -30 PM (4 pts)
                                '                 -90 PTS (10 pts)
                            Case 3
                                vtradedG = vtradedG - 9
                                vtradedPM = vtradedPM - 30
                                tempholder = tempholder - 90
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '9) (4           -12 goals
                                '                 -40 PM (4 pts)
                                '                 -120 PTS (10 pts)
                            Case 4
                                vtradedG = vtradedG - 12
                                vtradedPM = vtradedPM - 40
                                tempholder = tempholder - 120
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1
                                '10) 5+          -15 goals
                                '                 -50 PM (4 pts)
                                '                 -150 PTS (10 pts)
                            Case 5
                                vtradedG = vtradedG - 15
                                vtradedPM = vtradedPM - 50
                                tempholder = tempholder - 150
                                If tempholder > 35 Then tempholder = 35
                                If tempholder < 1 Then tempholder = 1

                        End Select
                        If vtradedPTS <> "" Then
                            ' The adjusted values reach the defense row only when the player had
                            ' points.
                            homedefense(4, z).Value = vtradedPM
                            'see if PTs don't exceed max
                            If tempholder > CInt(hraw(4)) * 2 Then tempholder = CInt(hraw(4)) * 2
                            'now check that Goals isn't out of bounds
                            If vtradedG < 1 Then vtradedG = 0
                            If vtradedG > 19 Then vtradedG = 19
                            homedefense(3, z).Value = vtradedG

                            ' Final capped points replace the scaled value.
                            homedefense(2, z).Value = tempholder
                        End If
                    End If
                    z = 0
                End If
            Else
                'switchplayersgoalie
                If vraw(156) = hraw(156) Then
                    ' Goalies with equal values: the visitor goalie is copied unchanged into the
                    ' home team's first marked goalie row.
                    Dim z As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If homegoalie(0, z).Style.SelectionBackColor = homename.ForeColor Then
                            homegoalie(0, z).Value = vtradedplayer
                            homegoalie(2, z).Value = vtradedGP
                            homegoalie(3, z).Value = vtradedADJ
                            homegoalie(4, z).Value = vtradedAGE
                            found = True
                        Else
                            z = z + 1
                        End If

                    Loop
                    z = 0
                    found = False

                Else
                    'we need to swap goalies
                    Dim ratingdif As Integer = CInt(vraw(156)) - CInt(hraw(156))
                    ' ratingdif = vraw(156) - hraw(156) shifts the incoming visitor goalie's ADJ.
                    Dim z As Integer = 0
                    Dim found As Boolean = False
                    Do While found <> True
                        If homegoalie(0, z).Style.SelectionBackColor = homename.ForeColor Then
                            homegoalie(0, z).Value = vtradedplayer
                            homegoalie(2, z).Value = vtradedGP
                            homegoalie(4, z).Value = vtradedAGE
                            ' ADJ -4 with ratingdif 3 gives 2; ADJ 0 with ratingdif 2 gives 4,
                            ' then 2.
                            If vtradedADJ <> "" Then
                                vtradedADJ = CInt(vtradedADJ) + 2 * (ratingdif)
                                If vtradedADJ > 2 Then vtradedADJ = 2
                                If vtradedADJ < -8 Then vtradedADJ = -8
                            End If
                            ' The clamped ADJ goes into column 3.
                            homegoalie(3, z).Value = vtradedADJ
                            found = True
                        Else
                            z = z + 1
                        End If

                    Loop
                    z = 0
                    found = False

                End If

            End If
        End If

        'here is where we reset information

        vClearColors()
        ' Both teams' clear routines run once before the re-sort and again after it, whichever
        ' branch ran.
        hClearColors()
        ' Both traded-name fields are emptied, so no player name carries into the next swap.
        htradedplayer = ""
        vtradedplayer = ""

        'disable buttons for moving 
        vpaste.Enabled = False
        ' The cut, copy and paste buttons for both teams are turned off after every swap.
        vcopy.Enabled = False
        vcut.Enabled = False
        hpaste.Enabled = False
        hcopy.Enabled = False
        hcut.Enabled = False

        'enable trading
        vTRADEgoalie = False
        ' All four trade flags return to False, so the flags tested by the branches above start
        ' from False on the next swap.
        vTRADEplayer = False
        hTRADEgoalie = False
        hTRADEplayer = False
        ' The swap button is disabled before the re-sort.
        SWAPPLAYERS.Enabled = False
        ' The sort calls run only after both players are written, so they work on the final
        ' values.
        Call sortemoutVIS()
        Call sortemoutHOM()
        ' The clear routines run a second time, after both sorts.
        vClearColors()
        hClearColors()
        ' The reminder to save both teams comes last; MessageBox.Show blocks until the user closes
        ' it.
        MessageBox.Show("The players have been swapped and the teams re-ordered. Remember to save BOTH teams to keep your changes.", "PELNORIX Hockey")
        ' The swap button is disabled again after the dialog closes, so it stays off when this
        ' handler returns.
        SWAPPLAYERS.Enabled = False


    End Sub
End Class
