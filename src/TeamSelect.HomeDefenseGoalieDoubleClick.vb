' Handles double-clicks on two grids of the home team's roster. One marks a player as out; the
' other swaps player values between column 1 cells. In Homedefense, a double-click on column 0
' toggles the row's entry in hdstatus and strikes the name through. A double-click on column 1
' runs a two-step swap whose state lives in the shared fields hlineswapNOW, hlineswapvalueA and
' hlineswapvalueB. The first pick is highlighted with homename's colours inverted, and the second
' pick exchanges values with whichever highlighted cell it finds in Homedefense or homeoffense. In
' homegoalie, a double-click toggles hgstatus and mirrors the strike-through onto the matching
' hgoalie1–hgoalie3 control.
Partial Public Class TeamSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column 0 toggles whether a player is out, and column 1 selects or completes a swap. Any
    ''' other column does nothing. Both grids are addressed by fixed rows 0 to 9, so each must hold
    ''' at least ten rows.
    ''' </summary>
    Private Sub homedefense_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Homedefense.CellDoubleClick
        ' A RowIndex of -1 means the header row was double-clicked, and no player is there.
        If e.RowIndex < 0 Then Exit Sub
        ' The row comes from CurrentRow rather than e.RowIndex, so the code relies on the
        ' double-click having made the clicked row current.
        Dim r As Integer = Homedefense.CurrentRow.Index
        Dim c As Integer = e.ColumnIndex
        ' A row whose name cell holds a single space or nothing is treated as empty, and it can't
        ' be marked out.
        If e.ColumnIndex = 0 And (Homedefense.Item(0, r).Value <> " " And Homedefense.Item(0, r).Value <> "") Then
            ' An empty status string means the player is active, and "OUT" marks them as not
            ' playing. hdstatus is indexed by grid row, so it needs one entry per row.
            If hdstatus(r) = "" Then
                hdstatus(r) = "OUT"
                ' Bold plus strikeout at 6.75 points is the visible sign of OUT. The Else branch
                ' restores plain bold at the same size, so the row height doesn't change.
                Homedefense.Item(0, r).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
            Else
                hdstatus(r) = ""
                Homedefense.Item(0, r).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
            End If
        ElseIf e.ColumnIndex = 1 Then
            ' A column 1 cell counts as highlighted (picked as the first half of a swap) whenever
            ' its back colour differs from homename.BackColor. A cell whose style colour was never
            ' set holds Color.Empty and also differs, so every cell must be given homename's
            ' colours before swapping starts.
            If Homedefense.Item(1, r).Style.BackColor <> homename.BackColor Then
                ' Double-clicking the highlighted cell again cancels the pending swap. Its normal
                ' colours are restored, including the selection colours, so it doesn't stay
                ' inverted while selected.
                Homedefense.Item(1, r).Style.BackColor = homename.BackColor
                Homedefense.Item(1, r).Style.ForeColor = homename.ForeColor
                Homedefense.Item(1, r).Style.SelectionBackColor = homename.BackColor
                Homedefense.Item(1, r).Style.SelectionForeColor = homename.ForeColor
                ' Clearing the flag makes the next double-click on a normal cell start a new swap
                ' instead of completing this one.
                hlineswapNOW = False
            Else
                ' No swap is pending, so this cell becomes the first pick.
                If hlineswapNOW = False Then
                    ' The inverted colours are the marker that the search on the second pick looks
                    ' for. Here back colour = homename.ForeColor and fore colour =
                    ' homename.BackColor.
                    Homedefense.Item(1, r).Style.BackColor = homename.ForeColor
                    Homedefense.Item(1, r).Style.ForeColor = homename.BackColor
                    Homedefense.Item(1, r).Style.SelectionBackColor = homename.ForeColor
                    Homedefense.Item(1, r).Style.SelectionForeColor = homename.BackColor
                    ' c is always 1 in this branch, so this saves this cell's value as the first
                    ' half of the swap.
                    hlineswapvalueA = Homedefense.Item(c, r).Value
                    hlineswapNOW = True
                ElseIf hlineswapNOW = True Then
                    ' A swap is already pending, so this cell is the second pick. It is
                    ' highlighted too, but only until the swap finishes below.
                    Homedefense.Item(1, r).Style.BackColor = homename.ForeColor
                    Homedefense.Item(1, r).Style.ForeColor = homename.BackColor
                    Homedefense.Item(1, r).Style.SelectionBackColor = homename.ForeColor
                    Homedefense.Item(1, r).Style.SelectionForeColor = homename.BackColor
                    ' B keeps this cell's old value before it is overwritten with A on the next
                    ' line.
                    hlineswapvalueB = Homedefense.Item(c, r).Value
                    ' The second pick receives the first pick's value at once. The first pick gets
                    ' B only once it has been found.
                    Homedefense.Item(1, r).Value = hlineswapvalueA
                    ' The search for the first pick starts at the row after r and wraps from 9
                    ' back to 0. For example, with r = 9 it checks rows 0 to 8 and stops on
                    ' reaching 9 again, so it never tests the second pick's own row, which is also
                    ' highlighted now.
                    Dim checkit As Integer = r
                    Dim found As Boolean = False
                    Dim looprun As Boolean = True
                    checkit += 1
                    If checkit > 9 Then
                        checkit = 0
                    End If
                    ' The loop ends either after one full lap back to r without a match, or as
                    ' soon as a highlighted cell is found.
                    Do Until checkit = r Or found = True
                        ' Any cell other than row r that is still in inverted colours is the first
                        ' pick.
                        If Homedefense.Item(1, checkit).Style.BackColor <> homename.BackColor Then
                            found = True
                            ' The first pick receives B, which completes the exchange of values
                            ' between the two rows.
                            Homedefense.Item(1, checkit).Value = hlineswapvalueB
                            Homedefense.Item(1, r).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, r).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, checkit).Style.BackColor = homename.BackColor
                            Homedefense.Item(1, checkit).Style.ForeColor = homename.ForeColor
                            Homedefense.Item(1, r).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, r).Style.SelectionForeColor = homename.ForeColor
                            Homedefense.Item(1, checkit).Style.SelectionBackColor = homename.BackColor
                            Homedefense.Item(1, checkit).Style.SelectionForeColor = homename.ForeColor
                            ' The grid repaints with the swapped values before the bulk colour
                            ' reset that follows.
                            Homedefense.Refresh()
                            ' The swap is complete, so the next double-click on a normal cell
                            ' starts a new one.
                            hlineswapNOW = False
                            ' Column 1 of all ten rows in both grids is set back to homename's
                            ' colours, normal and selected, whether or not each cell was touched.
                            ' No highlight can then survive in either grid.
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
                        Else
                            ' This is not the first pick, so the scan moves to the next row,
                            ' wrapping after row 9.
                            checkit += 1
                            If checkit > 9 Then
                                checkit = 0
                            End If
                        End If
                    Loop
                    ' checkit equals r only when the lap ended without a match. A match always
                    ' stops the loop on a row other than r, so this branch means the first pick
                    ' was not in Homedefense.
                    If checkit = r Then
                        If found = False Then
                            ' The scan of homeoffense starts at row 0 and does not skip row r,
                            ' since row r in that grid is a different cell from the second pick.
                            checkit = 0
                            ' The lap test is not used here. The loop ends only when a highlighted
                            ' cell is found in homeoffense, and until then it keeps cycling
                            ' through rows 0 to 9.
                            Do Until found = True
                                ' The same test is used as in Homedefense: a colour that differs
                                ' from homename.BackColor marks the first pick.
                                If homeoffense.Item(1, checkit).Style.BackColor <> homename.BackColor Then
                                    found = True
                                    ' The first pick in homeoffense receives B, while Homedefense
                                    ' row r already holds A. The swap therefore moves values
                                    ' across the two grids.
                                    homeoffense.Item(1, checkit).Value = hlineswapvalueB
                                    ' These lines reset row r in homeoffense and not in
                                    ' Homedefense. The bulk reset below restores every column 1
                                    ' cell in both grids anyway, including the Homedefense second
                                    ' pick.
                                    homeoffense.Item(1, r).Style.BackColor = homename.BackColor
                                    homeoffense.Item(1, r).Style.ForeColor = homename.ForeColor
                                    homeoffense.Item(1, checkit).Style.BackColor = homename.BackColor
                                    homeoffense.Item(1, checkit).Style.ForeColor = homename.ForeColor
                                    homeoffense.Item(1, r).Style.SelectionBackColor = homename.BackColor
                                    homeoffense.Item(1, r).Style.SelectionForeColor = homename.ForeColor
                                    homeoffense.Item(1, checkit).Style.SelectionBackColor = homename.BackColor
                                    homeoffense.Item(1, checkit).Style.SelectionForeColor = homename.ForeColor
                                    ' Only Homedefense is refreshed explicitly, though homeoffense
                                    ' was changed too.
                                    Homedefense.Refresh()
                                    ' The pending swap is cleared before the bulk reset, just as
                                    ' in the Homedefense path.
                                    hlineswapNOW = False
                                    ' The same full reset of column 1 colours in both grids is
                                    ' repeated here, so the Homedefense second pick loses its
                                    ' highlight.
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
                                Else
                                    ' The scan advances and wraps from row 9 to row 0, so it can
                                    ' pass over the grid more than once.
                                    checkit += 1
                                    If checkit > 9 Then
                                        checkit = 0
                                    End If
                                End If
                            Loop
                        End If
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click anywhere in a goalie row toggles that goalie between active and OUT. Unlike
    ''' the defense grid, the column is not checked. The status lives in hgstatus, a strike-through
    ''' on the grid cell shows it, and for the first three rows a strike-through on the matching
    ''' hgoalie label control shows it too.
    ''' </summary>
    Private Sub homegoalie_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles homegoalie.CellDoubleClick
        ' This ignores double-clicks on the header row, whose index is -1.
        If e.RowIndex < 0 Then Exit Sub
        ' As with the defense grid, the row is taken from CurrentRow, which must be the row just
        ' double-clicked.
        Dim roww As Integer = homegoalie.CurrentRow.Index
        ' A name cell holding a single space or nothing is an empty row, so there is no goalie to
        ' mark.
        If homegoalie.Item(0, roww).Value = " " Or homegoalie.Item(0, roww).Value = "" Then Exit Sub
        ' hgstatus uses "" for active and "OUT" for out, and it must have an entry for every row
        ' of homegoalie.
        If hgstatus(roww) = "" Then
            hgstatus(roww) = "OUT"
            ' The grid cell gets the same 6.75-point bold strikeout font used for OUT players in
            ' the defense grid.
            homegoalie.Item(0, roww).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
            ' Only rows 0, 1 and 2 have a matching control. Rows from 3 onward change only
            ' hgstatus and the grid cell.
            Select Case roww
                Case 0
                    ' The new Font takes its family and size from the control's current font, so
                    ' only the style changes to bold with strikeout.
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Case 1
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold Or FontStyle.Strikeout)
                Case 2
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold Or FontStyle.Strikeout)
            End Select
        Else
            ' Clearing the status puts the goalie back to active, and the font below drops the
            ' strikeout.
            hgstatus(roww) = ""
            homegoalie.Item(0, roww).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
            ' The same row-to-control mapping is used to remove the strikeout, keeping each
            ' control's own family and size.
            Select Case roww
                Case 0
                    hgoalie1.Font = New Font(hgoalie1.Font, FontStyle.Bold)
                Case 1
                    hgoalie2.Font = New Font(hgoalie2.Font, FontStyle.Bold)
                Case 2
                    hgoalie3.Font = New Font(hgoalie3.Font, FontStyle.Bold)
            End Select
        End If
    End Sub

End Class
