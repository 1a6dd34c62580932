Imports System.Math
Imports System.Data.OleDb
Imports System.Security.Cryptography

Partial Public Class PlayerTrader
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pastes the player marked on the visitor side into the home grids. Rows are marked by cell
    ''' style colour, not by grid selection. A visitor row counts as marked when its first cell's
    ''' SelectionBackColor equals visitorname.ForeColor, and a home row likewise with
    ''' homename.ForeColor. The outer branch follows the home layout and the inner branches follow
    ''' the visitor layout. In the "F~A~F" layout goalies share the defense grid, with "G" in column
    ''' 1 and GP, ADJ and AGE in columns 2 to 4, instead of having a goalie grid.
    ''' </summary>
    Private Sub hpaste_Click(sender As Object, e As EventArgs) Handles hpaste.Click
        ' Each of the two branches below reads the marked visitor player into the shared vtraded
        ' fields, adjusts the stats for the two teams' values, and writes the player into a home
        ' grid. It then blanks the visitor source row when the buttons show a cut. Every path then
        ' reaches the common reset at the end of the handler.
        If homelocale.Text = "F~A~F" Then

            Dim i As Integer = 0
            ' Only the name is cleared before scanning. The other vtraded fields are overwritten
            ' only when a row is marked, so a scan that finds nothing leaves them as they were
            ' when the handler started.
            vtradedplayer = ""
            ' The loop visits indexes 0 to RowCount - 1, and with an empty grid the body never
            ' runs. Columns 2 to 6 of a skater row are read as points, goals, plus-minus, penalty
            ' minutes and age, and column 1 is skipped.
            Do Until i + 1 > visitoroffense.RowCount
                ' The loop does not stop at a match, so if several rows are marked the last one
                ' wins. The defense and goalie scans below run afterwards and overwrite anything
                ' found here.
                If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                    vtradedplayer = visitoroffense(0, i).Value
                    vtradedPTS = visitoroffense(2, i).Value
                    vtradedG = visitoroffense(3, i).Value
                    vtradedPM = visitoroffense(4, i).Value
                    vtradedPIM = visitoroffense(5, i).Value
                    vtradedAGE = visitoroffense(6, i).Value
                    ' 20 marks a skater. Later tests of vtradedADJ = 20 send the paste to skater
                    ' columns, and any other value means a goalie. Goalie ADJ is clamped to -8..2
                    ' whenever it is level-adjusted, so an adjusted goalie value never reads as
                    ' 20.
                    vtradedADJ = 20
                End If
                i = i + 1
            Loop

            i = 0
            ' In this visitor layout, defense rows are skaters with the same columns as offense,
            ' and goalies have their own grid.
            If Not visitorlocale.Text = "F~A~F" Then
                ' The single counter i is shared by these scans, so it is reset to 0 before each
                ' one, as done above and after this loop.
                Do Until i + 1 > visitordefense.RowCount
                    If visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitordefense(0, i).Value
                        vtradedPTS = visitordefense(2, i).Value
                        vtradedG = visitordefense(3, i).Value
                        vtradedPM = visitordefense(4, i).Value
                        vtradedPIM = visitordefense(5, i).Value
                        vtradedAGE = visitordefense(6, i).Value
                        vtradedADJ = 20
                    End If
                    i = i + 1
                Loop
                i = 0
                ' Goalie rows use a different column mapping: 2 is GP, 3 is ADJ and 4 is AGE.
                ' Points, goals, plus-minus and PIM are not read, so within this handler they keep
                ' any values set earlier.
                Do Until i + 1 > visitorgoalie.RowCount
                    If visitorgoalie(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitorgoalie(0, i).Value
                        vtradedGP = visitorgoalie(2, i).Value
                        vtradedADJ = visitorgoalie(3, i).Value
                        vtradedAGE = visitorgoalie(4, i).Value
                        ' A blank ADJ becomes 2, the top of the -8..2 range used by the level
                        ' adjustment.
                        If vtradedADJ = " " Or vtradedADJ = "" Then
                            ' The 2 is stored as a number, while a read ADJ is the cell's value.
                            ' Later steps compare either one against 20 and convert it with CInt.
                            vtradedADJ = 2
                        End If
                    End If
                    i = i + 1
                Loop
            Else
                ' In the "F~A~F" visitor layout the skater scan reads only the offense grid, so a
                ' marked defense row is always read as a goalie.
                Dim o As Integer = 0
                Do Until o + 1 > visitordefense.RowCount
                    If visitordefense(0, o).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitordefense(0, o).Value
                        vtradedGP = visitordefense(2, o).Value
                        vtradedADJ = visitordefense(3, o).Value
                        vtradedAGE = visitordefense(4, o).Value
                        If vtradedADJ = " " Or vtradedADJ = "" Then
                            vtradedADJ = 2
                        End If
                    End If
                    o = o + 1
                Loop
            End If


            '============================================== teams same
            If (visitorlocale.Text = "F~A~F" And vraw(2) = hraw(2)) Or (Not visitorlocale.Text = "F~A~F" AndAlso hraw(2) = vraw(156)) Then 'TEAMS SAME
                ' This branch runs only when the two level values match. The scaling below uses
                ' VB's / operator, which divides as floating point, so 60 / 40 gives 1.5 rather
                ' than 1. Both hraw(4) and vraw(4) must parse as integers for CInt.
                If vtradedPTS <> "" Then

                    ' cur pts = vtradedPTS
                    ' cur gp = hraw(4)
                    Dim calCResult As Decimal
                    ' Points are scaled from the visitor's games to the home team's games as
                    ' hraw(4) over vraw(4). Example: 30 points with vraw(4) = 40 and hraw(4) = 60
                    ' gives 60 / 40 * 30 = 45.
                    calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                    ' AwayFromZero rounds 22.5 up to 23, where the default banker's rounding would
                    ' give 22.
                    calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                    ' Points may not exceed twice the home games. Example: hraw(4) = 60 caps
                    ' points at 120.
                    If calCResult > CInt(hraw(4)) * 2 Then
                        ' The cap follows hraw(4), so with hraw(4) = 0 every scaled total is held
                        ' to 0.
                        calCResult = CInt(hraw(4)) * 2
                    End If

                    ' The rounded Decimal goes back into vtradedPTS, which later passes through
                    ' CInt when the row is written. At the same level, goals, plus-minus and ADJ
                    ' are left exactly as read.
                    vtradedPTS = calCResult

                Else

                End If
                'VIS TM DIFER
            Else

                ' vdif is the visitor value minus the home value. The visitor value sits at index
                ' 2 of an "F~A~F" record and at index 156 of the other layout.
                Dim vdif As Integer = 0

                ' The gap is visitor minus home. A visitor value of 3 against a home value of 5
                ' gives -2, which takes the Case -2 offsets below: 6 more goals, 20 more
                ' plus-minus and 60 more points.
                If visitorlocale.Text = "F~A~F" Then
                    vdif = vraw(2) - CInt(hraw(2))
                Else
                    vdif = vraw(156) - CInt(hraw(2))
                End If


                ' Points are scaled and capped exactly as in the same-value branch before the gap
                ' offsets are applied, so the offsets act on points already expressed in home
                ' games.
                If vtradedPTS <> "" Then
                    ' cur pts = vtradedPTS
                    ' cur gp = hraw(4)
                    Dim calCResult As Decimal
                    calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                    calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                    If calCResult > CInt(hraw(4)) * 2 Then
                        calCResult = CInt(hraw(4)) * 2
                    End If

                    vtradedPTS = calCResult
                Else

                End If

                ' A blank points cell becomes "0" here so the level offsets below still apply to
                ' it. In the same-level branch a blank stays blank.
                If vtradedPTS <> "" Then

                Else
                    vtradedPTS = "0"
                End If

                ' Only gaps of -5 to 5 are handled; a gap of 0 or any larger gap leaves goals,
                ' plus-minus and points unchanged. A negative vdif adds 3 goals and 10 plus-minus
                ' per level, plus 30 points for one level and 60 for two to five. A positive vdif
                ' subtracts 3, 10 and 30 per level and then holds points within 1..35. Example:
                ' vdif = 2 with 100 points gives 100 - 60 = 40, held to 35, and 50 points gives
                ' -10, raised to 1.
                Select Case vdif
                    Case Is = -5
                        ' 15 * 1 is the same as 3 goals for each of the 5 levels.
                        vtradedG = vtradedG + (15 * 1)
                        vtradedPM = vtradedPM + (10 * 5)
                        vtradedPTS = vtradedPTS + (30 * 2)
                    Case Is = -4
                        vtradedG = vtradedG + (12 * 1)
                        vtradedPM = vtradedPM + (10 * 4)
                        vtradedPTS = vtradedPTS + (30 * 2)
                    Case Is = -3
                        vtradedG = vtradedG + (9 * 1)
                        vtradedPM = vtradedPM + (10 * 3)
                        vtradedPTS = vtradedPTS + (30 * 2)
                    ' Example: vdif -2 with 40 points, 5 goals and plus-minus -3 gives 100 points,
                    ' 11 goals and 17, before the games cap and the goals range below.
                    Case Is = -2
                        vtradedG = vtradedG + (6 * 1)
                        vtradedPM = vtradedPM + (10 * 2)
                        vtradedPTS = vtradedPTS + (30 * 2)
                    Case Is = -1
                        vtradedG = vtradedG + (3 * 1)
                        vtradedPM = vtradedPM + (10 * 1)
                        vtradedPTS = vtradedPTS + (30 * 1)
                    Case Is = 1
                        ' Subtracting can take goals and plus-minus below zero. Only goals are
                        ' floored afterwards, so plus-minus may end negative.
                        vtradedG = vtradedG - (3 * 1)
                        vtradedPM = vtradedPM - (10 * 1)
                        vtradedPTS = vtradedPTS - (30 * 1)
                        ' The 1..35 clamp exists only in the positive cases; the negative cases
                        ' are limited only by the games cap below.
                        If vtradedPTS > 35 Then
                            vtradedPTS = 35
                        ElseIf vtradedPTS < 1 Then
                            vtradedPTS = 1
                        End If
                    Case Is = 2
                        ' Example: vdif 2 with 12 goals and plus-minus 8 gives 6 goals and -12.
                        vtradedG = vtradedG - (3 * 2)
                        vtradedPM = vtradedPM - (10 * 2)
                        vtradedPTS = vtradedPTS - (30 * 2)
                        If vtradedPTS > 35 Then
                            vtradedPTS = 35
                        ElseIf vtradedPTS < 1 Then
                            vtradedPTS = 1
                        End If
                    Case Is = 3
                        vtradedG = vtradedG - (3 * 3)
                        vtradedPM = vtradedPM - (10 * 3)
                        vtradedPTS = vtradedPTS - (30 * 3)
                        If vtradedPTS > 35 Then
                            vtradedPTS = 35
                        ElseIf vtradedPTS < 1 Then
                            vtradedPTS = 1
                        End If
                    Case Is = 4
                        vtradedG = vtradedG - (3 * 4)
                        vtradedPM = vtradedPM - (10 * 4)
                        vtradedPTS = vtradedPTS - (30 * 4)
                        If vtradedPTS > 35 Then
                            vtradedPTS = 35
                        ElseIf vtradedPTS < 1 Then
                            vtradedPTS = 1
                        End If
                    ' At a gap of 5, points drop by 150, so scaled points of 151 or less end at 1
                    ' after the hold.
                    Case Is = 5
                        vtradedG = vtradedG - (3 * 5)
                        vtradedPM = vtradedPM - (10 * 5)
                        vtradedPTS = vtradedPTS - (30 * 5)
                        If vtradedPTS > 35 Then
                            vtradedPTS = 35
                        ElseIf vtradedPTS < 1 Then
                            vtradedPTS = 1
                        End If
                End Select
                ' The cap is repeated after the offsets because adding 60 can push points past
                ' twice the home games again.
                If vtradedPTS > CInt(hraw(4)) * 2 Then
                    ' When vdif is 0 or outside -5..5, no case runs, so only this cap and the
                    ' goals range below change the values.
                    vtradedPTS = CInt(hraw(4)) * 2
                End If
                ' Goals end within 0..19, and anything below 1 becomes 0.
                If vtradedG < 1 Then
                    ' Example: 2 goals with vdif 1 gives -1, which is set to 0. 17 goals with vdif
                    ' -1 gives 20, which is set to 19.
                    vtradedG = 0
                ElseIf vtradedG > 19 Then
                    vtradedG = 19
                End If

                ' The 20 test keeps skaters out, so only a goalie ADJ is shifted. Each level moves
                ' it by 2, and the result is clamped to -8..2. Example: ADJ 0 with vdif -3 gives
                ' -6; with vdif 2 it gives 4, held to 2.
                If vtradedADJ <> "" And CInt(vtradedADJ) <> 20 Then

                    vtradedADJ = CInt(vtradedADJ) + (2 * vdif)
                    ' The bounds are checked after the shift, so a read value already above 2 is
                    ' also pulled into range. Example: 5 with vdif -1 gives 3, which is held to 2.
                    If vtradedADJ > 2 Then
                        vtradedADJ = 2
                    ElseIf vtradedADJ < -8 Then
                        vtradedADJ = -8
                    End If
                End If

            End If

            ' A vtradedADJ equal to 20 takes the skater path, and every other numeric value takes
            ' the goalie path. The same test later decides which visitor grid a cut blanks.
            If vtradedADJ = 20 Then
                ' An empty grid has no row to search, so the player is appended directly.
                If homeoffense.RowCount < 1 Then
                    ' The CInt results are stored in a String array, so they are converted to
                    ' text. Column 1 is left empty for a skater, and age is copied as read.
                    Dim row As String() = New String() {vtradedplayer, "", CInt(vtradedPTS), CInt(vtradedG), CInt(vtradedPM), CInt(vtradedPIM), vtradedAGE}
                    ' Rows.Add takes the array as the new row's cell values in column order.
                    homeoffense.Rows.Add(row)
                Else

                    ' The search order is the marked row, then the first blank-named row, then an
                    ' appended row. blnS records whether an earlier step already placed the
                    ' player.
                    i = 0
                    Dim blnS As Boolean = True
                    Do Until i + 1 > homeoffense.RowCount
                        ' In this branch the home target row is matched by Style.BackColor rather
                        ' than SelectionBackColor. The marked row is overwritten first. Failing
                        ' that, the first row whose name is empty or one to three spaces is used,
                        ' and failing that a new row is appended.
                        If homeoffense(0, i).Style.BackColor = homename.ForeColor Then
                            homeoffense(0, i).Value = vtradedplayer
                            homeoffense(1, i).Value = ""
                            homeoffense(2, i).Value = CInt(vtradedPTS)
                            homeoffense(3, i).Value = CInt(vtradedG)
                            homeoffense(4, i).Value = CInt(vtradedPM)
                            homeoffense(5, i).Value = CInt(vtradedPIM)
                            homeoffense(6, i).Value = vtradedAGE
                            blnS = False
                            ' Setting i to RowCount ends the loop after the first match, so only
                            ' one home row receives the player.
                            i = homeoffense.RowCount
                        End If
                        ' After a match, i becomes RowCount + 1, which fails the loop test, so no
                        ' later row is examined.
                        i = i + 1
                    Loop

                    i = 0
                    If blnS Then
                        Do Until i + 1 > homeoffense.RowCount
                            ' Only names of up to three spaces count as blank; a longer run of
                            ' spaces is treated as a player.
                            If homeoffense(0, i).Value = "" _
                        Or homeoffense(0, i).Value = " " _
                        Or homeoffense(0, i).Value = "  " _
                        Or homeoffense(0, i).Value = "   " Then
                                homeoffense(0, i).Value = vtradedplayer
                                homeoffense(1, i).Value = ""
                                homeoffense(2, i).Value = CInt(vtradedPTS)
                                homeoffense(3, i).Value = CInt(vtradedG)
                                homeoffense(4, i).Value = CInt(vtradedPM)
                                homeoffense(5, i).Value = CInt(vtradedPIM)
                                homeoffense(6, i).Value = vtradedAGE
                                blnS = False
                                i = homeoffense.RowCount
                            End If
                            i = i + 1
                        Loop
                        ' This step is reached only when no row was marked and no row had a blank
                        ' name, so the grid grows by one row.
                        If blnS Then
                            blnS = False
                            Dim row As String() = New String() {vtradedplayer, "", CInt(vtradedPTS), CInt(vtradedG), CInt(vtradedPM), CInt(vtradedPIM), vtradedAGE}
                            homeoffense.Rows.Add(row)
                        End If
                    End If

                End If

            Else
                ' An empty defense grid receives the goalie as a new row. Otherwise the blank-name
                ' search below decides which row is used.
                If homedefense.RowCount < 1 Then
                    ' Goalies go into the defense grid with "G" in column 1, matching the "F~A~F"
                    ' layout.
                    Dim row As String() = New String() {vtradedplayer, "G", CInt(vtradedGP), CInt(vtradedADJ), vtradedAGE, "", ""}
                    homedefense.Rows.Add(row)
                Else

                    i = 0
                    Dim blnS As Boolean = True
                    ' In this branch a goalie never overwrites the marked home row. Only a row
                    ' whose name is empty or one to three spaces is reused, using the same blank
                    ' test as the skater search.
                    Do Until i + 1 > homedefense.RowCount
                        If homedefense(0, i).Value = "" _
                        Or homedefense(0, i).Value = " " _
                        Or homedefense(0, i).Value = "  " _
                        Or homedefense(0, i).Value = "   " Then
                            homedefense(0, i).Value = vtradedplayer
                            homedefense(1, i).Value = "G"
                            ' GP and ADJ are stored as held here, while both append paths pass
                            ' them through CInt first.
                            homedefense(2, i).Value = vtradedGP
                            homedefense(3, i).Value = vtradedADJ
                            ' Columns 5 and 6 are emptied so the reused row keeps no skater
                            ' values.
                            homedefense(4, i).Value = vtradedAGE
                            homedefense(5, i).Value = ""
                            homedefense(6, i).Value = ""
                            blnS = False
                            i = homedefense.RowCount
                        End If
                        i = i + 1
                    Loop
                    ' No blank row was found, so the goalie is appended with columns 5 and 6
                    ' empty.
                    If blnS Then
                        blnS = False
                        Dim row As String() = New String() {vtradedplayer, "G", CInt(vtradedGP), CInt(vtradedADJ), vtradedAGE, "", ""}
                        homedefense.Rows.Add(row)
                    End If
                End If

            End If

            ' Setting the selection colours equal to the normal colours hides the grid's own
            ' selection. The only visible marking is then the per-cell style used to find rows.
            homeoffense.RowsDefaultCellStyle.SelectionBackColor = homename.BackColor
            homedefense.RowsDefaultCellStyle.SelectionBackColor = homename.BackColor
            homeoffense.RowsDefaultCellStyle.SelectionForeColor = homename.ForeColor
            homedefense.RowsDefaultCellStyle.SelectionForeColor = homename.ForeColor
            homeoffense.RowsDefaultCellStyle.BackColor = homename.BackColor
            homedefense.RowsDefaultCellStyle.BackColor = homename.BackColor
            homeoffense.RowsDefaultCellStyle.ForeColor = homename.ForeColor
            homedefense.RowsDefaultCellStyle.ForeColor = homename.ForeColor

            ' The cut step uses the same skater or goalie test as the paste, so it blanks a row in
            ' the grid the player was read from.
            If vtradedADJ = 20 Then
                i = 0
                ' This button state is the one handled as a cut: the source row is blanked and the
                ' visitor grid re-sorted. With a copy the visitor row is left as it was.
                If vcut.Enabled = False And vcopy.Enabled = True Then
                    ' In the "F~A~F" visitor layout a skater can only have come from the offense
                    ' grid, so only that grid is searched.
                    If visitorlocale.Text = "F~A~F" Then
                        ' This search has no row bound and relies on the source row still being
                        ' marked. vClearColors runs only at the end of the handler; moving it
                        ' before this step would let the index run past the last row.
                        Do Until visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor
                            ' The empty If arm leaves i unchanged on a match, which ends the loop
                            ' at the next test. Otherwise i advances.
                            If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            Else
                                i = i + 1
                            End If
                        Loop
                        ' The If repeats the loop's exit test, so blanking happens only on the
                        ' marked row. Column 1 is not cleared.
                        If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitoroffense(0, i).Value = ""
                            visitoroffense(2, i).Value = ""
                            visitoroffense(3, i).Value = ""
                            visitoroffense(4, i).Value = ""
                            visitoroffense(5, i).Value = ""
                            visitoroffense(6, i).Value = ""
                        End If
                    Else

                        ' One index walks the offense and defense grids in step, so the marked
                        ' row's index must exist in both grids.
                        Do Until visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor
                            If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            Else
                                i = i + 1
                            End If
                        Loop
                        ' The offense row is checked first. When both grids are marked at the same
                        ' index, only the offense row is blanked.
                        If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            visitoroffense(0, i).Value = ""
                            visitoroffense(2, i).Value = ""
                            visitoroffense(3, i).Value = ""
                            visitoroffense(4, i).Value = ""
                            visitoroffense(5, i).Value = ""
                            visitoroffense(6, i).Value = ""
                        Else

                            ' This arm is reached only when the defense row at index i is the
                            ' marked one, by the loop's exit condition.
                            visitordefense(0, i).Value = ""
                            visitordefense(2, i).Value = ""
                            visitordefense(3, i).Value = ""
                            visitordefense(4, i).Value = ""
                            visitordefense(5, i).Value = ""
                            visitordefense(6, i).Value = ""
                        End If
                    End If
                    ' sortemoutVIS runs only after a cut, once the source row has been blanked.
                    sortemoutVIS()
                End If
                i = 0
            Else
                ' A goalie cut searches the grid the goalie was read from: the defense grid in the
                ' "F~A~F" visitor layout, and the goalie grid otherwise.
                If vcut.Enabled = False And vcopy.Enabled = True Then
                    Dim blnC As Boolean = False
                    i = 0
                    If visitorlocale.Text = "F~A~F" Then
                        ' blnC ends the loop once a marked row is cleared. The loop has no row
                        ' bound, so a marked row must exist.
                        Do Until blnC = True
                            If visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitordefense(0, i).Value = ""
                                ' Column 1, which holds "G" in this layout, is also blanked,
                                ' whereas the goalie-grid case below writes "G" back.
                                visitordefense(1, i).Value = ""
                                visitordefense(2, i).Value = ""
                                visitordefense(3, i).Value = ""
                                visitordefense(4, i).Value = ""
                                blnC = True
                            Else
                                i = i + 1
                            End If
                        Loop

                    Else
                        Do Until blnC = True
                            If visitorgoalie(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitorgoalie(0, i).Value = ""
                                ' A cleared goalie row keeps "G" in column 1, so it stays a goalie
                                ' slot.
                                visitorgoalie(1, i).Value = "G"
                                visitorgoalie(2, i).Value = ""
                                visitorgoalie(3, i).Value = ""
                                visitorgoalie(4, i).Value = ""
                                blnC = True
                            Else
                                i = i + 1
                            End If
                        Loop
                    End If
                    i = 0
                    blnC = False
                    sortemoutVIS()
                End If

            End If

        Else

            ' Home is not "F~A~F" here, so the home side has its own goalie grid, and the visitor
            ' layout decides which scans run and which grids are written.
            If visitorlocale.Text = "F~A~F" Then
                Dim i As Integer = 0
                ' The name is reset so that if no row is marked, it stays empty.
                vtradedplayer = ""
                ' This is the same offense scan as in the first branch. The last marked row wins,
                ' and a later defense match replaces it.
                Do Until i + 1 > visitoroffense.RowCount
                    If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitoroffense(0, i).Value
                        vtradedPTS = visitoroffense(2, i).Value
                        vtradedG = visitoroffense(3, i).Value
                        vtradedPM = visitoroffense(4, i).Value
                        vtradedPIM = visitoroffense(5, i).Value
                        vtradedAGE = visitoroffense(6, i).Value
                        vtradedADJ = 20
                    End If
                    i = i + 1
                Loop
                i = 0
                ' In the "F~A~F" visitor layout every marked defense row is read as a goalie. A
                ' blank ADJ becomes 2, as in the other paste branches.
                Do Until i + 1 > visitordefense.RowCount
                    ' In this visitor layout, defense rows are read as goalies. The home side then
                    ' receives them in its goalie grid.
                    If visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                        vtradedplayer = visitordefense(0, i).Value
                        vtradedGP = visitordefense(2, i).Value
                        vtradedADJ = visitordefense(3, i).Value
                        vtradedAGE = visitordefense(4, i).Value
                        If vtradedADJ = " " Or vtradedADJ = "" Then
                            vtradedADJ = 2
                        End If

                    End If
                    i = i + 1
                Loop

                '============================================== teams same
                If vraw(2) = hraw(156) Then 'TEAMS SAME
                    ' The visitor value comes from index 2 of its "F~A~F" record and the home
                    ' value from index 156. When they match, only the points are rescaled, as in
                    ' the first branch.
                    If vtradedPTS <> "" Then

                        ' cur pts = vtradedPTS
                        ' cur gp = hraw(4)
                        Dim calCResult As Decimal
                        ' Example of the scaling: with vraw(4) = 50, hraw(4) = 40 and 25 points,
                        ' the result is 40 / 50 * 25 = 20.
                        calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                        calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                        If calCResult > CInt(hraw(4)) * 2 Then
                            calCResult = CInt(hraw(4)) * 2
                        End If
                        vtradedPTS = calCResult
                    Else

                    End If
                    'VIS TM DIFER
                Else

                    ' vraw(2) is converted implicitly, and hraw(156) through CInt, before the
                    ' subtraction.
                    Dim vdif As Integer = 0
                    ' Here the visitor value is read at index 2 and the home value at index 156.
                    vdif = vraw(2) - CInt(hraw(156))
                    ' As in the first branch, scaling and the twice-games cap run before the gap
                    ' offsets.
                    If vtradedPTS <> "" Then
                        ' cur pts = vtradedPTS
                        ' cur gp = hraw(4)
                        Dim calCResult As Decimal
                        calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                        calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                        If calCResult > CInt(hraw(4)) * 2 Then
                            calCResult = CInt(hraw(4)) * 2
                        End If

                        vtradedPTS = calCResult
                    Else

                    End If

                    ' A blank points value becomes "0" so the additions and subtractions below
                    ' work on a number.
                    If vtradedPTS <> "" Then

                    Else
                        vtradedPTS = "0"
                    End If

                    ' The products differ from the first table but give the same offsets: 20 * 1.5
                    ' = 30, 20 * 3 = 60, 20 * 4.5 = 90, 20 * 6 = 120 and 20 * 7.5 = 150, with 3
                    ' goals and 10 plus-minus per level.
                    Select Case vdif
                        Case Is = -5
                            vtradedG = vtradedG + (5 * 3)
                            vtradedPM = vtradedPM + (10 * 5)
                            vtradedPTS = vtradedPTS + (20 * 3)
                        Case Is = -4
                            vtradedG = vtradedG + (4 * 3)
                            vtradedPM = vtradedPM + (10 * 4)
                            vtradedPTS = vtradedPTS + (20 * 3)
                        Case Is = -3
                            vtradedG = vtradedG + (3 * 3)
                            vtradedPM = vtradedPM + (10 * 3)
                            vtradedPTS = vtradedPTS + (20 * 3)
                        Case Is = -2
                            vtradedG = vtradedG + (2 * 3)
                            vtradedPM = vtradedPM + (10 * 2)
                            vtradedPTS = vtradedPTS + (20 * 3)
                        Case Is = -1
                            vtradedG = vtradedG + (1 * 3)
                            vtradedPM = vtradedPM + (10 * 1)
                            ' At one level the offset is 20 * 1.5, which is 30, as in the first
                            ' table. The products for gaps of -5 to -2 are all 60.
                            vtradedPTS = vtradedPTS + (20 * 1.5)
                        Case Is = 1
                            vtradedG = vtradedG - (1 * 3)
                            vtradedPM = vtradedPM - (10 * 1)
                            vtradedPTS = vtradedPTS - (20 * 1.5)
                            ' The 1..35 hold applies to every positive gap. Example: scaled 80
                            ' points at vdif 1 gives 50, which is held to 35.
                            If vtradedPTS > 35 Then
                                vtradedPTS = 35
                            ElseIf vtradedPTS < 1 Then
                                vtradedPTS = 1
                            End If
                        Case Is = 2
                            vtradedG = vtradedG - (2 * 3)
                            vtradedPM = vtradedPM - (10 * 2)
                            vtradedPTS = vtradedPTS - (20 * 3)
                            If vtradedPTS > 35 Then
                                vtradedPTS = 35
                            ElseIf vtradedPTS < 1 Then
                                vtradedPTS = 1
                            End If
                        Case Is = 3
                            vtradedG = vtradedG - (3 * 3)
                            vtradedPM = vtradedPM - (10 * 3)
                            ' 20 * 4.5 is 90. The operand is a Double, so the result is numeric
                            ' before the hold to 1..35.
                            vtradedPTS = vtradedPTS - (20 * 4.5)
                            If vtradedPTS > 35 Then
                                vtradedPTS = 35
                            ElseIf vtradedPTS < 1 Then
                                vtradedPTS = 1
                            End If
                        Case Is = 4
                            vtradedG = vtradedG - (4 * 3)
                            vtradedPM = vtradedPM - (10 * 4)
                            vtradedPTS = vtradedPTS - (20 * 6)
                            If vtradedPTS > 35 Then
                                vtradedPTS = 35
                            ElseIf vtradedPTS < 1 Then
                                vtradedPTS = 1
                            End If
                        Case Is = 5
                            vtradedG = vtradedG - (5 * 3)
                            vtradedPM = vtradedPM - (10 * 5)
                            vtradedPTS = vtradedPTS - (20 * 7.5)
                            If vtradedPTS > 35 Then
                                vtradedPTS = 35
                            ElseIf vtradedPTS < 1 Then
                                vtradedPTS = 1
                            End If
                    End Select
                    ' Repeating the cap matters after a negative gap. Example: with hraw(4) = 20,
                    ' 30 points plus 60 gives 90, which is cut to 40.
                    If vtradedPTS > CInt(hraw(4)) * 2 Then
                        vtradedPTS = CInt(hraw(4)) * 2
                    End If
                    ' Goals are floored at 0 and capped at 19 after the offsets, as in the first
                    ' branch.
                    If vtradedG < 1 Then
                        vtradedG = 0
                    ElseIf vtradedG > 19 Then
                        vtradedG = 19
                    End If

                    If vtradedADJ <> "" And CInt(vtradedADJ) <> 20 Then

                        ' The shift is 2 per level of vdif, held to -8..2. Example: ADJ -2 with
                        ' vdif 1 gives 0, and with vdif -4 it gives -10, held to -8.
                        vtradedADJ = CInt(vtradedADJ) + (2 * vdif)
                        If vtradedADJ > 2 Then
                            vtradedADJ = 2
                        ElseIf vtradedADJ < -8 Then
                            vtradedADJ = -8
                        End If
                    End If

                End If
                ' In this home layout the player goes to the marked offense row, else the marked
                ' defense row, else the first blank offense row, else the first blank defense row.
                ' No row is appended, so with none of these the player is not placed. Column 1 is
                ' never written.
                If vtradedADJ = 20 Then
                    ' blnS stays True until a row takes the player, and it gates each of the three
                    ' fallback searches that follow.
                    i = 0
                    Dim blnS As Boolean = True
                    Do Until i + 1 > homeoffense.RowCount
                        ' Here the marked home row is found by SelectionBackColor, whereas the
                        ' "F~A~F" home branch matches Style.BackColor.
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            homeoffense(0, i).Value = vtradedplayer

                            homeoffense(2, i).Value = CInt(vtradedPTS)
                            homeoffense(3, i).Value = CInt(vtradedG)
                            homeoffense(4, i).Value = CInt(vtradedPM)
                            homeoffense(5, i).Value = CInt(vtradedPIM)
                            homeoffense(6, i).Value = vtradedAGE
                            blnS = False
                            i = homeoffense.RowCount
                        End If
                        i = i + 1
                    Loop
                    i = 0
                    If blnS Then
                        ' A skater can land in the defense grid, which takes the same columns 0
                        ' and 2 to 6 that are written for offense.
                        Do Until i + 1 > homedefense.RowCount
                            If homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                                homedefense(0, i).Value = vtradedplayer

                                homedefense(2, i).Value = CInt(vtradedPTS)
                                homedefense(3, i).Value = CInt(vtradedG)
                                homedefense(4, i).Value = CInt(vtradedPM)
                                homedefense(5, i).Value = CInt(vtradedPIM)
                                homedefense(6, i).Value = vtradedAGE
                                blnS = False
                                i = homedefense.RowCount
                            End If
                            i = i + 1
                        Loop
                    End If
                    i = 0
                    If blnS Then
                        ' The blank-name search runs only after neither home skater grid had a
                        ' marked row.
                        Do Until i + 1 > homeoffense.RowCount
                            If homeoffense(0, i).Value = "" _
                        Or homeoffense(0, i).Value = " " _
                        Or homeoffense(0, i).Value = "  " _
                        Or homeoffense(0, i).Value = "   " Then
                                homeoffense(0, i).Value = vtradedplayer

                                homeoffense(2, i).Value = CInt(vtradedPTS)
                                homeoffense(3, i).Value = CInt(vtradedG)
                                homeoffense(4, i).Value = CInt(vtradedPM)
                                homeoffense(5, i).Value = CInt(vtradedPIM)
                                homeoffense(6, i).Value = vtradedAGE
                                blnS = False
                                i = homeoffense.RowCount
                            End If
                            i = i + 1
                        Loop
                    End If
                    i = 0
                    If blnS Then
                        Do Until i + 1 > homedefense.RowCount
                            If homedefense(0, i).Value = "" _
                        Or homedefense(0, i).Value = " " _
                        Or homedefense(0, i).Value = "  " _
                        Or homedefense(0, i).Value = "   " Then
                                homedefense(0, i).Value = vtradedplayer

                                homedefense(2, i).Value = CInt(vtradedPTS)
                                homedefense(3, i).Value = CInt(vtradedG)
                                homedefense(4, i).Value = CInt(vtradedPM)
                                homedefense(5, i).Value = CInt(vtradedPIM)
                                homedefense(6, i).Value = vtradedAGE
                                blnS = False
                                i = homedefense.RowCount
                            End If
                            i = i + 1
                        Loop
                    End If

                Else
                    ' A goalie goes into the marked home goalie row, or else into the first blank
                    ' goalie row.
                    i = 0
                    Dim blnS As Boolean = True
                    Do Until i + 1 > homegoalie.RowCount
                        ' Goalie rows take column 1 = "G" and use columns 2 to 4 for GP, ADJ and
                        ' AGE, matching how goalie rows are read.
                        If homegoalie(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            homegoalie(0, i).Value = vtradedplayer
                            homegoalie(1, i).Value = "G"
                            ' GP and ADJ are written as held, not through CInt.
                            homegoalie(2, i).Value = vtradedGP
                            homegoalie(3, i).Value = vtradedADJ
                            homegoalie(4, i).Value = vtradedAGE
                            blnS = False
                            i = homegoalie.RowCount
                        End If
                        i = i + 1
                    Loop
                    i = 0
                    If blnS Then
                        ' If no goalie row is marked or blank, the goalie is not placed, as with
                        ' skaters in this branch.
                        Do Until i + 1 > homegoalie.RowCount
                            If homegoalie(0, i).Value = "" _
                    Or homegoalie(0, i).Value = " " _
                    Or homegoalie(0, i).Value = "  " _
                    Or homegoalie(0, i).Value = "   " Then
                                homegoalie(0, i).Value = vtradedplayer
                                homegoalie(1, i).Value = "G"
                                homegoalie(2, i).Value = vtradedGP
                                homegoalie(3, i).Value = vtradedADJ
                                homegoalie(4, i).Value = vtradedAGE
                                blnS = False
                                i = homegoalie.RowCount
                            End If
                            i = i + 1
                        Loop
                    End If
                End If

                ' This is the same reset of the home default colours as in the first branch. The
                ' home goalie grid's defaults are not changed here.
                homeoffense.RowsDefaultCellStyle.SelectionBackColor = homename.BackColor
                homedefense.RowsDefaultCellStyle.SelectionBackColor = homename.BackColor
                homeoffense.RowsDefaultCellStyle.SelectionForeColor = homename.ForeColor
                homedefense.RowsDefaultCellStyle.SelectionForeColor = homename.ForeColor
                homeoffense.RowsDefaultCellStyle.BackColor = homename.BackColor
                homedefense.RowsDefaultCellStyle.BackColor = homename.BackColor
                homeoffense.RowsDefaultCellStyle.ForeColor = homename.ForeColor
                homedefense.RowsDefaultCellStyle.ForeColor = homename.ForeColor

                ' For a cut, the visitor is "F~A~F", so a skater is searched for only in the
                ' visitor offense grid.
                If vtradedADJ = 20 Then
                    i = 0
                    If vcut.Enabled = False And vcopy.Enabled = True Then
                        ' This search has no row bound and relies on the marked visitor offense
                        ' row still being coloured, because colours are cleared only at the end.
                        Do Until visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor
                            If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            Else
                                i = i + 1
                            End If
                        Loop
                        If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                            ' Column 1 of the offense row is left as it was, as in the other
                            ' offense cuts.
                            visitoroffense(0, i).Value = ""
                            visitoroffense(2, i).Value = ""
                            visitoroffense(3, i).Value = ""
                            visitoroffense(4, i).Value = ""
                            visitoroffense(5, i).Value = ""
                            visitoroffense(6, i).Value = ""
                        End If
                        sortemoutVIS()
                    End If
                    i = 0
                Else
                    ' A goalie being cut came from the visitor defense grid, which holds goalies
                    ' in the "F~A~F" layout.
                    If vcut.Enabled = False And vcopy.Enabled = True Then
                        Dim blnC As Boolean = False
                        i = 0

                        Do Until blnC = True
                            ' In this layout the cut clears columns 0 to 6, including column 1.
                            If visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitordefense(0, i).Value = ""
                                visitordefense(1, i).Value = ""
                                visitordefense(2, i).Value = ""
                                visitordefense(3, i).Value = ""
                                visitordefense(4, i).Value = ""
                                visitordefense(5, i).Value = ""
                                visitordefense(6, i).Value = ""
                                blnC = True
                            Else
                                i = i + 1
                            End If
                        Loop

                        i = 0
                        blnC = False
                        sortemoutVIS()
                    End If

                End If

            Else
                ' Here neither side uses the "F~A~F" layout. hTRADEplayer means a home skater row
                ' was marked, and the player replaces that row in place.
                If hTRADEplayer Then
                    ' Equal index-156 values mean no gap adjustment. The points are rescaled to
                    ' home games, and every other stat is copied as read.
                    If hraw(156) = vraw(156) Then
                        Dim i As Integer = 0
                        ' This search is unbounded like the visitor ones, so it needs a marked
                        ' home row whose index exists in both home grids.
                        Do Until homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, i).Style.SelectionBackColor = homename.ForeColor
                            If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            Else
                                i = i + 1
                            End If
                        Loop
                        ' Offense is tested first, so the defense row is written only when the
                        ' offense cell at index i is not marked.
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            homeoffense(0, i).Value = vtradedplayer
                            ' A blank points cell is copied as blank and not scaled.
                            If vtradedPTS <> "" Then
                                Dim calCResult As Decimal
                                calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                                calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                                If calCResult > CInt(hraw(4)) * 2 Then
                                    calCResult = CInt(hraw(4)) * 2
                                End If
                                ' The Decimal result goes into the cell directly, without CInt.
                                homeoffense(2, i).Value = calCResult
                            Else
                                homeoffense(2, i).Value = ""
                            End If
                            ' At the same level, goals, plus-minus, PIM and age are copied
                            ' unchanged.
                            homeoffense(3, i).Value = vtradedG
                            homeoffense(4, i).Value = vtradedPM
                            homeoffense(5, i).Value = vtradedPIM
                            homeoffense(6, i).Value = vtradedAGE
                        Else
                            ' Here the defense row at index i is the marked one, by the loop's
                            ' exit condition.
                            homedefense(0, i).Value = vtradedplayer
                            If vtradedPTS <> "" Then
                                Dim calCResult As Decimal
                                calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                                calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                                If calCResult > CInt(hraw(4)) * 2 Then
                                    calCResult = CInt(hraw(4)) * 2
                                End If
                                homedefense(2, i).Value = calCResult
                            Else
                                homedefense(2, i).Value = ""
                            End If
                            homedefense(3, i).Value = vtradedG
                            homedefense(4, i).Value = vtradedPM
                            homedefense(5, i).Value = vtradedPIM
                            homedefense(6, i).Value = vtradedAGE
                        End If
                        If vcut.Enabled = False And vcopy.Enabled = True Then
                            i = 0
                            ' Like the home search, this visitor search needs the marked index to
                            ' exist in both visitor skater grids.
                            Do Until visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor
                                If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                Else
                                    i = i + 1
                                End If
                            Loop
                            ' Only columns 0 and 2 to 6 are blanked.
                            If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitoroffense(0, i).Value = ""
                                visitoroffense(2, i).Value = ""
                                visitoroffense(3, i).Value = ""
                                visitoroffense(4, i).Value = ""
                                visitoroffense(5, i).Value = ""
                                visitoroffense(6, i).Value = ""
                            Else
                                visitordefense(0, i).Value = ""
                                visitordefense(2, i).Value = ""
                                visitordefense(3, i).Value = ""
                                visitordefense(4, i).Value = ""
                                visitordefense(5, i).Value = ""
                                visitordefense(6, i).Value = ""
                            End If
                            ' The visitor grid is re-sorted only after the cut blanked a row.
                            sortemoutVIS()
                        End If
                        i = 0
                    Else
                        ' Both sides read the value at index 156 here.
                        Dim vdif As Integer = CInt(vraw(156)) - CInt(hraw(156))
                        ' This is the same marked-row search as in the same-level case. It stops
                        ' at the first index where either home grid is marked.
                        Dim i As Integer = 0
                        Do Until homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, i).Style.SelectionBackColor = homename.ForeColor
                            If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Or homedefense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            Else
                                i = i + 1
                            End If
                        Loop
                        If homeoffense(0, i).Style.SelectionBackColor = homename.ForeColor Then
                            ' The row is first written with scaled points and raw stats. Part of
                            ' it is then rewritten below with the gap offsets.
                            homeoffense(0, i).Value = vtradedplayer
                            ' newPTS is an Integer, so assigning the cell value converts it. The
                            ' value is already whole because it was rounded.
                            Dim newPTS As Integer
                            If vtradedPTS <> "" Then
                                Dim calCResult As Decimal
                                calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                                calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                                If calCResult > CInt(hraw(4)) * 2 Then
                                    calCResult = CInt(hraw(4)) * 2
                                End If
                                homeoffense(2, i).Value = calCResult
                            Else
                                homeoffense(2, i).Value = ""
                            End If
                            homeoffense(3, i).Value = vtradedG
                            homeoffense(4, i).Value = vtradedPM
                            homeoffense(5, i).Value = vtradedPIM
                            homeoffense(6, i).Value = vtradedAGE
                            ' newPTS starts from the scaled points just written to the cell, not
                            ' from the raw value.
                            If vtradedPTS <> "" Then
                                newPTS = homeoffense(2, i).Value
                            Else
                                newPTS = 0
                            End If
                            ' These are the same offsets as the tables above, written as plain
                            ' numbers.
                            Select Case vdif
                                ' Example: scaled 40 points with vdif -1 gives a newPTS of 70.
                                ' With vdif 2 it gives -20, which is held to 1.
                                Case Is = -5
                                    vtradedG = vtradedG + 15
                                    vtradedPM = vtradedPM + 50
                                    newPTS = newPTS + 60
                                Case Is = -4
                                    vtradedG = vtradedG + 12
                                    vtradedPM = vtradedPM + 40
                                    newPTS = newPTS + 60
                                Case Is = -3
                                    vtradedG = vtradedG + 9
                                    vtradedPM = vtradedPM + 30
                                    newPTS = newPTS + 60
                                Case Is = -2
                                    vtradedG = vtradedG + 6
                                    vtradedPM = vtradedPM + 20
                                    newPTS = newPTS + 60
                                Case Is = -1
                                    vtradedG = vtradedG + 3
                                    vtradedPM = vtradedPM + 10
                                    newPTS = newPTS + 30
                                Case Is = 1
                                    vtradedG = vtradedG - 3
                                    vtradedPM = vtradedPM - 10
                                    newPTS = newPTS - 30
                                    ' The hold happens inside each positive case, before the
                                    ' twice-games cap that follows the Select.
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 2
                                    vtradedG = vtradedG - 6
                                    vtradedPM = vtradedPM - 20
                                    newPTS = newPTS - 60
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 3
                                    vtradedG = vtradedG - 9
                                    vtradedPM = vtradedPM - 30
                                    newPTS = newPTS - 90
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 4
                                    vtradedG = vtradedG - 12
                                    vtradedPM = vtradedPM - 40
                                    newPTS = newPTS - 120
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 5
                                    vtradedG = vtradedG - 15
                                    vtradedPM = vtradedPM - 50
                                    newPTS = newPTS - 150
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                            End Select
                            ' Goals, plus-minus and points are rewritten with adjusted values only
                            ' when points were present. With blank points, the raw goals and
                            ' plus-minus written above stay in the row.
                            If vtradedPTS <> "" Then
                                ' Plus-minus is written without any range limit, while goals are
                                ' held to 0..19 first.
                                homeoffense(4, i).Value = vtradedPM
                                ' The twice-games cap is applied to newPTS before it replaces the
                                ' scaled points in column 2.
                                If newPTS > CInt(hraw(4)) * 2 Then
                                    newPTS = CInt(hraw(4)) * 2
                                End If
                                If vtradedG < 1 Then
                                    vtradedG = 0
                                ElseIf vtradedG > 19 Then
                                    vtradedG = 19
                                End If
                                homeoffense(3, i).Value = vtradedG
                                homeoffense(2, i).Value = newPTS
                            Else

                            End If
                        Else
                            ' A defense row follows the same sequence. Scaled and raw values are
                            ' written first, then the gap offsets are applied, and columns 2 to 4
                            ' are rewritten when points were present.
                            homedefense(0, i).Value = vtradedplayer
                            Dim newPTS As Integer
                            If vtradedPTS <> "" Then
                                Dim calCResult As Decimal
                                calCResult = (CInt(hraw(4)) / CInt(vraw(4)) * CInt(vtradedPTS))
                                calCResult = Math.Round(calCResult, 0, MidpointRounding.AwayFromZero)

                                If calCResult > CInt(hraw(4)) * 2 Then
                                    calCResult = CInt(hraw(4)) * 2
                                End If
                                homedefense(2, i).Value = calCResult
                            Else
                                homedefense(2, i).Value = ""
                            End If
                            homedefense(3, i).Value = vtradedG
                            homedefense(4, i).Value = vtradedPM
                            homedefense(5, i).Value = vtradedPIM
                            homedefense(6, i).Value = vtradedAGE
                            If vtradedPTS <> "" Then
                                newPTS = homedefense(2, i).Value
                            Else
                                newPTS = 0
                            End If
                            ' These are the same plain-number offsets as for the offense row.
                            Select Case vdif
                                Case Is = -5
                                    vtradedG = vtradedG + 15
                                    vtradedPM = vtradedPM + 50
                                    newPTS = newPTS + 60
                                Case Is = -4
                                    vtradedG = vtradedG + 12
                                    vtradedPM = vtradedPM + 40
                                    newPTS = newPTS + 60
                                Case Is = -3
                                    vtradedG = vtradedG + 9
                                    vtradedPM = vtradedPM + 30
                                    newPTS = newPTS + 60
                                Case Is = -2
                                    vtradedG = vtradedG + 6
                                    vtradedPM = vtradedPM + 20
                                    newPTS = newPTS + 60
                                Case Is = -1
                                    vtradedG = vtradedG + 3
                                    vtradedPM = vtradedPM + 10
                                    newPTS = newPTS + 30
                                Case Is = 1
                                    vtradedG = vtradedG - 3
                                    vtradedPM = vtradedPM - 10
                                    newPTS = newPTS - 30
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 2
                                    vtradedG = vtradedG - 6
                                    vtradedPM = vtradedPM - 20
                                    newPTS = newPTS - 60
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 3
                                    vtradedG = vtradedG - 9
                                    vtradedPM = vtradedPM - 30
                                    newPTS = newPTS - 90
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 4
                                    vtradedG = vtradedG - 12
                                    vtradedPM = vtradedPM - 40
                                    newPTS = newPTS - 120
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                                Case Is = 5
                                    vtradedG = vtradedG - 15
                                    vtradedPM = vtradedPM - 50
                                    newPTS = newPTS - 150
                                    If newPTS > 35 Then
                                        newPTS = 35
                                    ElseIf newPTS < 1 Then
                                        newPTS = 1
                                    End If
                            End Select
                            ' Only columns 2 to 4 are rewritten. PIM in column 5 and age in column
                            ' 6 keep the copied values.
                            If vtradedPTS <> "" Then
                                homedefense(4, i).Value = vtradedPM
                                If newPTS > CInt(hraw(4)) * 2 Then
                                    newPTS = CInt(hraw(4)) * 2
                                End If
                                If vtradedG < 1 Then
                                    vtradedG = 0
                                ElseIf vtradedG > 19 Then
                                    vtradedG = 19
                                End If
                                homedefense(3, i).Value = vtradedG
                                homedefense(2, i).Value = newPTS
                            Else

                            End If
                        End If
                        ' This cut search and blanking are the same as in the same-level case.
                        If vcut.Enabled = False And vcopy.Enabled = True Then
                            i = 0
                            Do Until visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor
                                If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Or visitordefense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                Else
                                    i = i + 1
                                End If
                            Loop
                            If visitoroffense(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                visitoroffense(0, i).Value = ""
                                visitoroffense(2, i).Value = ""
                                visitoroffense(3, i).Value = ""
                                visitoroffense(4, i).Value = ""
                                visitoroffense(5, i).Value = ""
                                visitoroffense(6, i).Value = ""
                            Else
                                visitordefense(0, i).Value = ""
                                visitordefense(2, i).Value = ""
                                visitordefense(3, i).Value = ""
                                visitordefense(4, i).Value = ""
                                visitordefense(5, i).Value = ""
                                visitordefense(6, i).Value = ""
                            End If
                            sortemoutVIS()
                        End If
                        i = 0
                    End If
                Else
                    ' For a goalie replacing a goalie at the same level, ADJ is copied unchanged.
                    ' Column 1 is not written, so the home row keeps its marker.
                    If hraw(156) = vraw(156) Then
                        ' For a goalie replacing a goalie, the player is read from visitorgoalie
                        ' and written to homegoalie.
                        Dim i As Integer = 0
                        Dim blnC As Boolean = False
                        ' This search is unbounded and relies on a marked home goalie row.
                        Do Until blnC = True
                            ' The first marked home goalie row receives the player, with GP, ADJ
                            ' and AGE going to columns 2 to 4 as held.
                            If homegoalie(0, i).Style.SelectionBackColor = homename.ForeColor Then
                                homegoalie(0, i).Value = vtradedplayer
                                homegoalie(2, i).Value = vtradedGP
                                homegoalie(3, i).Value = vtradedADJ
                                homegoalie(4, i).Value = vtradedAGE
                                blnC = True
                            Else
                                i = i + 1
                            End If
                        Loop
                        i = 0
                        blnC = False
                        ' This is the same cut test as elsewhere, written with the operands in the
                        ' other order.
                        If vcopy.Enabled = True And vcut.Enabled = False Then
                            ' The visitor goalie row is still marked because colours are cleared
                            ' only at the end, and this search depends on that.
                            Do Until blnC = True
                                If visitorgoalie(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                    ' Column 1 is not cleared, so it keeps whatever the row held.
                                    visitorgoalie(0, i).Value = ""
                                    visitorgoalie(2, i).Value = ""
                                    visitorgoalie(3, i).Value = ""
                                    visitorgoalie(4, i).Value = ""
                                    blnC = True
                                Else
                                    i = i + 1
                                End If
                            Loop
                            i = 0
                            blnC = False
                            sortemoutVIS()
                        End If
                    Else
                        ' Both values go through CInt, so both index-156 strings must parse as
                        ' integers.
                        Dim vdif As Integer = CInt(vraw(156)) - CInt(hraw(156))
                        Dim i As Integer = 0
                        Dim blnC As Boolean = False
                        Do Until blnC = True
                            If homegoalie(0, i).Style.SelectionBackColor = homename.ForeColor Then
                                homegoalie(0, i).Value = vtradedplayer
                                homegoalie(2, i).Value = vtradedGP
                                ' GP and AGE are copied as read. Only ADJ reflects the gap.
                                homegoalie(4, i).Value = vtradedAGE
                                ' A blank ADJ is copied as blank. Otherwise it is shifted by 2 per
                                ' level and held to -8..2, as above.
                                If vtradedADJ <> "" Then
                                    ' Example: ADJ -4 with vdif -3 gives -10, which is held to -8.
                                    vtradedADJ = CInt(vtradedADJ) + (2 * vdif)
                                    If vtradedADJ > 2 Then
                                        vtradedADJ = 2
                                    ElseIf vtradedADJ < -8 Then
                                        vtradedADJ = -8
                                    End If
                                End If
                                ' The shifted ADJ is written to the row and also stays in
                                ' vtradedADJ.
                                homegoalie(3, i).Value = vtradedADJ
                                blnC = True
                            Else
                                i = i + 1
                            End If
                        Loop
                        i = 0
                        blnC = False
                        If vcopy.Enabled = True And vcut.Enabled = False Then
                            Do Until blnC = True
                                If visitorgoalie(0, i).Style.SelectionBackColor = visitorname.ForeColor Then
                                    visitorgoalie(0, i).Value = ""
                                    visitorgoalie(2, i).Value = ""
                                    visitorgoalie(3, i).Value = ""
                                    visitorgoalie(4, i).Value = ""
                                    blnC = True
                                Else
                                    i = i + 1
                                End If
                            Loop
                            i = 0
                            blnC = False
                            sortemoutVIS()
                        End If
                    End If
                End If
            End If

        End If
        ' Colours are cleared only now, after every search that looks for marked rows has run.
        vClearColors()
        hClearColors()
        ' Both traded names are emptied here, whichever branch ran.
        htradedplayer = ""
        vtradedplayer = ""
        ' All buttons and trade flags are reset, so another paste needs a fresh copy or cut.
        vpaste.Enabled = False
        vcopy.Enabled = False
        vcut.Enabled = False
        hpaste.Enabled = False
        hcopy.Enabled = False
        hcut.Enabled = False
        vTRADEgoalie = False
        vTRADEplayer = False
        hTRADEgoalie = False
        hTRADEplayer = False
        ' The home grid is re-sorted here in every branch, while the visitor grid is sorted only
        ' when a cut changed it.
        sortemoutHOM()
        ' The clears run again after sortemoutHOM, so the grids end without colour marking after
        ' the re-sort.
        vClearColors()
        hClearColors()
        ' The message is shown on every path, including one in which no row received the player.
        MessageBox.Show("The player has been pasted and the team(s) re-ordered. Remember to save the team (or BOTH teams if you cut instead of copying) to save your changes.", "PELNORIX Hockey")
        ' swapplayers is disabled along with the other buttons after any paste.
        swapplayers.Enabled = False
    End Sub

End Class
