Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles double-clicks on the home offense grid. Column 0 toggles a player in or out. Column
    ''' 1 runs a two-step line swap that can pair this grid with Homedefense. The only record of
    ''' which cell was picked first is its inverted colours.
    ''' </summary>
    Private Sub homeoffense_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles homeoffense.CellDoubleClick
        ' hometmp is the row index used for every cell read and write below. When the partner
        ' turns up in Homedefense, it is also used as a row index into that grid.
        Dim hometmp As Integer
        ' colnum copies the clicked column. The branch tests use e.ColumnIndex directly, and
        ' colnum is read only where swap values are captured.
        Dim colnum As Integer
        ' The row comes from CurrentRow, not e.RowIndex. A double-click on a column header, where
        ' RowIndex is -1, is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' The same row index addresses hostatus, the name cell in column 0 and the line cell in
        ' column 1, so all three stay in step for one double-click.
        hometmp = homeoffense.CurrentRow.Index
        ' Column indexes other than 0 and 1 match neither branch below, so a double-click there
        ' changes nothing.
        colnum = e.ColumnIndex
        ' A name cell holding "" or a single space can't be marked out. VB's And evaluates both
        ' comparisons either way.
        If e.ColumnIndex = 0 And (homeoffense.Item(0, hometmp).Value <> " " And homeoffense.Item(0, hometmp).Value <> "") Then
            ' hostatus is indexed by grid row, so it needs an entry for each row and belongs to
            ' the row position. Swaps change only column 1, so names and their status stay
            ' together.
            If hostatus(hometmp) = "" Then
                ' An empty status entry means the player is in. "OUT" is the only other value this
                ' handler writes.
                hostatus(hometmp) = "OUT"
                ' Out is shown by adding strikeout. The restore below sets plain 6.75-point bold
                ' rather than the grid's own style, so a font change has to be made in both
                ' places.
                homeoffense.Item(0, hometmp).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
                ' Returning here keeps the status change and the font change together as the whole
                ' effect of a column 0 double-click.
                Exit Sub
            Else
                ' Any non-empty status, not only "OUT", is taken as out and switched back to in,
                ' so a stray value set elsewhere is cleared on the next double-click.
                hostatus(hometmp) = ""
                ' A new Font is built on each toggle. Restoring means building it again without
                ' Strikeout, not removing a flag from the current font.
                homeoffense.Item(0, hometmp).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                Exit Sub
            End If
        ElseIf e.ColumnIndex = 1 Then

            ' A cell whose back colour differs from the label's is taken as highlighted.
            ' Double-clicking it clears the highlight and cancels any pending swap. The test reads
            ' only the cell's own Style, so a cell counts as unhighlighted only when that Style
            ' carries the label's BackColor.
            If homeoffense.Item(1, hometmp).Style.BackColor <> homename.BackColor Then
                ' Cancelling a pick: this cell gets the label colours back, so it passes the
                ' label-colour test again and neither search below will take it as the first pick.
                homeoffense.Item(1, hometmp).Style.BackColor = homename.BackColor
                homeoffense.Item(1, hometmp).Style.ForeColor = homename.ForeColor
                ' The selection colours are reset along with the normal ones because DataGridView
                ' paints a selected cell with SelectionBackColor and SelectionForeColor. Without
                ' them, the double-clicked cell would keep looking highlighted while selected.
                homeoffense.Item(1, hometmp).Style.SelectionBackColor = homename.BackColor
                homeoffense.Item(1, hometmp).Style.SelectionForeColor = homename.ForeColor
                ' Only this cell is reset here. Highlights on other line cells in either grid are
                ' left as they are.
                hlineswapNOW = False
                Exit Sub

            Else

                ' No swap pending: this is the first pick. Highlight the cell with the label's
                ' colours inverted and remember its value.
                If hlineswapNOW = False Then
                    ' First pick: the inverted colours are the marker both searches look for. If
                    ' the label's ForeColor ever equalled its BackColor, the highlighted cell
                    ' would still pass the label-colour test and could never be found as a pick.
                    homeoffense.Item(1, hometmp).Style.BackColor = homename.ForeColor
                    homeoffense.Item(1, hometmp).Style.ForeColor = homename.BackColor
                    ' The selection colours are inverted too, so the pick stays visible while the
                    ' cell is selected, which it normally is right after the double-click.
                    homeoffense.Item(1, hometmp).Style.SelectionBackColor = homename.ForeColor
                    homeoffense.Item(1, hometmp).Style.SelectionForeColor = homename.BackColor
                    ' colnum is always 1 in this branch, so this reads the line cell.
                    hlineswapvalueA = homeoffense.Item(colnum, hometmp).Value
                    ' hlineswapNOW and hlineswapvalueA are form fields, so the pending pick and
                    ' its value survive until a later double-click completes or cancels the swap.
                    hlineswapNOW = True
                    Exit Sub
                ElseIf hlineswapNOW = True Then
                    ' Second pick: this cell takes the inverted colours as well. On a successful
                    ' swap they are cleared again before the handler returns, either by the
                    ' per-cell resets or by the full sweep.
                    homeoffense.Item(1, hometmp).Style.BackColor = homename.ForeColor
                    homeoffense.Item(1, hometmp).Style.ForeColor = homename.BackColor
                    homeoffense.Item(1, hometmp).Style.SelectionBackColor = homename.ForeColor
                    homeoffense.Item(1, hometmp).Style.SelectionForeColor = homename.BackColor
                    ' Read before the value is overwritten on the next line.
                    hlineswapvalueB = homeoffense.Item(colnum, hometmp).Value
                    ' The clicked cell takes the first pick's value now. Its old value stays in
                    ' hlineswapvalueB for the partner cell once that is found.
                    homeoffense.Item(1, hometmp).Value = hlineswapvalueA
                    ' hturn walks the rows looking for the first pick, and haltfound ends the
                    ' offense loop and the defense loop once a match is found.
                    Dim hturn As Integer
                    Dim haltfound As Boolean
                    Dim hsearching As Boolean
                    hturn = hometmp
                    haltfound = False
                    hsearching = True
                    ' Worked wrap: clicking row 9 makes hturn 10 here, and the check below turns
                    ' that into 0, so the search begins at the top of the grid.
                    hturn = hturn + 1
                    ' Row indexes run 0 to 9. The wrap here and the fixed resets below assume each
                    ' grid has exactly ten rows, so rows past 9 are never searched or cleared.
                    If hturn > 9 Then
                        hturn = 0
                    End If
                    ' Any line cell whose back colour differs from the label's counts as the first
                    ' pick. The search starts one row below the clicked row, wraps, and stops on
                    ' returning to it, so the row highlighted just above can't match itself.
                    ' Example: clicking row 5 with row 2 pending checks 6, 7, 8, 9, 0, 1, then
                    ' finds 2.
                    While hturn <> hometmp And haltfound = False
                        ' A row without the highlight falls to the Else branch, which steps to the
                        ' next row. A match writes the swapped value, clears the colours and
                        ' returns at once, so at most one partner is ever changed.
                        If homeoffense.Item(1, hturn).Style.BackColor <> homename.BackColor Then
                            haltfound = True
                            ' Worked swap: the first pick at row 2 held X, so hlineswapvalueA is
                            ' X. Clicking row 5, which holds Y, set hlineswapvalueB to Y and row 5
                            ' to X. Writing Y into row 2 here completes the exchange of X and Y.
                            homeoffense.Item(1, hturn).Value = hlineswapvalueB
                            ' These resets of the two swapped cells are repeated by the full sweep
                            ' below, which covers both cells as well.
                            homeoffense.Item(1, hometmp).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, hometmp).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, hturn).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, hturn).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, hometmp).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, hometmp).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, hturn).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, hturn).Style.SelectionForeColor = homename.ForeColor
                            ' Refresh forces an immediate repaint of the offense grid showing both
                            ' new values. It runs before the colour sweep that follows.
                            homeoffense.Refresh()
                            ' Clearing the flag ends the pending swap, so the next line-cell
                            ' double-click starts a fresh first pick.
                            hlineswapNOW = False
                            ' After a swap, every line cell in both grids goes back to the label
                            ' colours. That clears the pick whichever grid it was made in and
                            ' leaves no highlighted cell to be mistaken for a pending pick.
                            homeoffense.Item(1, 0).Style.BackColor = homename.BackColor
                            ' Each of the four colour properties is set for every line cell.
                            ' Leaving one BackColor out would leave a cell that differs from the
                            ' label, and the next swap's search would take it as a first pick.
                            homeoffense.Item(1, 1).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 2).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 3).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 4).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 5).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 6).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 7).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 8).Style.BackColor = homename.BackColor
                            homeoffense.Item(1, 9).Style.BackColor = homename.BackColor

                            ' The defense line cells are reset too, even though the partner was
                            ' found in the offense grid. A highlight left there would be found by
                            ' the defense search on a later swap.
                            Homedefense.Item(1, 0).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 1).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 2).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 3).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 4).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 5).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 6).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 7).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 8).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, 9).Style.BackColor = homename.BackColor

                            ' ForeColor is reset in its own pass. Only BackColor is tested as the
                            ' highlight marker, so ForeColor affects display only.
                            homeoffense.Item(1, 0).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 1).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 2).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 3).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 4).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 5).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 6).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 7).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 8).Style.ForeColor = homename.ForeColor
                            homeoffense.Item(1, 9).Style.ForeColor = homename.ForeColor

                            Homedefense.Item(1, 0).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 1).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 2).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 3).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 4).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 5).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 6).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 7).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 8).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, 9).Style.ForeColor = homename.ForeColor

                            ' The selection colours get the same full reset, so a selected line
                            ' cell in either grid shows the label colours, not the inverted ones.
                            homeoffense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                            homeoffense.Item(1, 9).Style.SelectionBackColor = homename.BackColor

                            Homedefense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, 9).Style.SelectionBackColor = homename.BackColor

                            homeoffense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                            homeoffense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor

                            Homedefense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor
                            ' Returning here skips the defense search, which runs only when the
                            ' offense loop came back to the clicked row without a match.
                            Exit Sub
                        Else
                            ' No highlight on this row, so move on to the next one. Row 9 wraps to
                            ' 0 just as at the start of the search.
                            hturn = hturn + 1
                            If hturn > 9 Then
                                hturn = 0
                            End If
                        End If
                    End While
                    ' Reached only when no other offense line cell is highlighted, so the partner
                    ' is looked for in the defense grid. The search there starts at row 0 and
                    ' covers every row, including the one numbered like the clicked offense row.
                    If hturn = hometmp And haltfound = False Then
                        ' Unlike the offense search, this scan starts at row 0 and its only way
                        ' out is finding a highlighted defense line cell. It relies on a pending
                        ' first pick being present in Homedefense when no offense cell matched.
                        hturn = 0
                        While haltfound = False
                            ' Same highlight test as the offense search, applied to the defense
                            ' line cells.
                            If Homedefense.Item(1, hturn).Style.BackColor <> homename.BackColor Then
                                ' haltfound is set for consistency with the offense loop. The Exit
                                ' Sub at the end of this block is what actually leaves the loop.
                                haltfound = True
                                ' Homedefense receives hlineswapvalueB, the clicked offense cell's
                                ' old value, while that offense cell already holds
                                ' hlineswapvalueA. If hlineswapvalueA is Y and offense row 3 held
                                ' X, offense row 3 now holds Y and the found defense row holds X.
                                Homedefense.Item(1, hturn).Value = hlineswapvalueB
                                ' These per-cell resets use hometmp, an offense row number, as a
                                ' row index into Homedefense. The clicked offense cell itself gets
                                ' its colours back from the sweep below.
                                Homedefense.Item(1, hometmp).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, hometmp).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, hturn).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, hturn).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, hometmp).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, hometmp).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, hturn).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, hturn).Style.SelectionForeColor = homename.ForeColor
                                ' Only homeoffense is refreshed here, even though the value just
                                ' written is in Homedefense.
                                homeoffense.Refresh()

                                ' As in the offense branch, the flag is cleared first. Then every
                                ' line cell in both grids returns to the label colours, so no
                                ' stale highlight survives into the next swap.
                                hlineswapNOW = False
                                homeoffense.Item(1, 0).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 1).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 2).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 3).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 4).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 5).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 6).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 7).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 8).Style.BackColor = homename.BackColor
                                homeoffense.Item(1, 9).Style.BackColor = homename.BackColor

                                Homedefense.Item(1, 0).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 1).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 2).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 3).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 4).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 5).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 6).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 7).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 8).Style.BackColor = homename.BackColor
                                Homedefense.Item(1, 9).Style.BackColor = homename.BackColor

                                ' ForeColor is reset for display only here as well. The searches
                                ' never read it.
                                homeoffense.Item(1, 0).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 1).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 2).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 3).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 4).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 5).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 6).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 7).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 8).Style.ForeColor = homename.ForeColor
                                homeoffense.Item(1, 9).Style.ForeColor = homename.ForeColor

                                Homedefense.Item(1, 0).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 1).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 2).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 3).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 4).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 5).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 6).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 7).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 8).Style.ForeColor = homename.ForeColor
                                Homedefense.Item(1, 9).Style.ForeColor = homename.ForeColor

                                ' Selection colours are reset in both grids, matching the offense
                                ' branch, so the cell selected after the swap does not keep the
                                ' inverted look.
                                homeoffense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                                homeoffense.Item(1, 9).Style.SelectionBackColor = homename.BackColor

                                Homedefense.Item(1, 0).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 1).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 2).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 3).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 4).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 5).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 6).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 7).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 8).Style.SelectionBackColor = homename.BackColor
                                Homedefense.Item(1, 9).Style.SelectionBackColor = homename.BackColor

                                homeoffense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                                homeoffense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor

                                Homedefense.Item(1, 0).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 1).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 2).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 3).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 4).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 5).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 6).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 7).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 8).Style.SelectionForeColor = homename.ForeColor
                                Homedefense.Item(1, 9).Style.SelectionForeColor = homename.ForeColor
                                ' Leaving the handler here also ends the defense loop, since
                                ' haltfound is never rechecked after a match.
                                Exit Sub
                            Else
                                ' No highlight on this defense row, so step to the next. Row 9
                                ' wraps to 0, so the scan keeps cycling through rows 0 to 9 until
                                ' a highlighted cell is found.
                                hturn = hturn + 1
                                If hturn > 9 Then
                                    hturn = 0
                                End If
                            End If
                        End While
                    End If
                End If
            End If


        End If

    End Sub
End Class
