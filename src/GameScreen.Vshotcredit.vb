' Adjusts the visiting team's shot totals by one: Vshotcredit adds a shot and VshotANTIcredit
' takes one back. Each first finds the visiting player whose name matches puckcarrier, changes
' that player's shot counter, writes it to the matching scoresheet row and highlights the row. It
' then changes the tally for the current period and refreshes the team stats grid with
' penalty-minute totals and both teams' shots for that period. Both methods share the same
' counters, so calling the second right after the first restores every number. puckcarrier and
' period must be set before either is called.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.Media

Partial Public Class GameScreen
    Inherits Form

    ''' <summary>
    ''' Credits one shot to the visiting puck carrier and to the current period, then redraws the
    ''' team totals. The player lookup and the period tally are independent, so the period tally
    ''' still rises when no rostered player matches.
    ''' </summary>
    Sub Vshotcredit()
        ' The DataGridView indexer takes the column first, so visitordefense(0, n) is the first
        ' cell of row n. The ten defense rows are checked before the ten offense rows, and the
        ' first match wins. A name present in both grids is credited only on the defense sheet.
        If puckcarrier = visitordefense(0, 0).Value Then
            v11sh = v11sh + 1
            ' Each defense row n is tied to its own counter, v11sh through v20sh for rows 0
            ' through 9, and that count is written to the first cell of the same row on
            ' vdscoresheet. The roster grid and the scoresheet must therefore list players in the
            ' same row order.
            vdscoresheet(0, 0).Value = v11sh
            ' Row colors are set along with SelectionForeColor so the highlight also shows while
            ' the row is selected. Nothing in this method clears the highlight.
            vdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 1).Value Then
            v12sh = v12sh + 1
            vdscoresheet(0, 1).Value = v12sh
            vdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 2).Value Then
            v13sh = v13sh + 1
            vdscoresheet(0, 2).Value = v13sh
            vdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 3).Value Then
            v14sh = v14sh + 1
            vdscoresheet(0, 3).Value = v14sh
            vdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 4).Value Then
            v15sh = v15sh + 1
            vdscoresheet(0, 4).Value = v15sh
            vdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 5).Value Then
            v16sh = v16sh + 1
            vdscoresheet(0, 5).Value = v16sh
            vdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 6).Value Then
            v17sh = v17sh + 1
            vdscoresheet(0, 6).Value = v17sh
            vdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 7).Value Then
            v18sh = v18sh + 1
            vdscoresheet(0, 7).Value = v18sh
            vdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 8).Value Then
            v19sh = v19sh + 1
            vdscoresheet(0, 8).Value = v19sh
            vdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 9).Value Then
            v20sh = v20sh + 1
            vdscoresheet(0, 9).Value = v20sh
            vdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        ElseIf puckcarrier = visitoroffense(0, 0).Value Then
            ' Offense rows 0 through 9 use counters v1sh through v10sh and write to voscoresheet.
            ' The defense counters start at v11sh, so the two groups never share a variable.
            v1sh = v1sh + 1
            voscoresheet(0, 0).Value = v1sh
            voscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 1).Value Then
            v2sh = v2sh + 1
            voscoresheet(0, 1).Value = v2sh
            voscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 2).Value Then
            v3sh = v3sh + 1
            voscoresheet(0, 2).Value = v3sh
            voscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 3).Value Then
            v4sh = v4sh + 1
            voscoresheet(0, 3).Value = v4sh
            voscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 4).Value Then
            v5sh = v5sh + 1
            voscoresheet(0, 4).Value = v5sh
            voscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 5).Value Then
            v6sh = v6sh + 1
            voscoresheet(0, 5).Value = v6sh
            voscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 6).Value Then
            v7sh = v7sh + 1
            voscoresheet(0, 6).Value = v7sh
            voscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 7).Value Then
            v8sh = v8sh + 1
            voscoresheet(0, 7).Value = v8sh
            voscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 8).Value Then
            v9sh = v9sh + 1
            voscoresheet(0, 8).Value = v9sh
            voscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 9).Value Then
            ' If no row in either grid matches puckcarrier, no player counter or scoresheet cell
            ' changes.
            v10sh = v10sh + 1
            voscoresheet(0, 9).Value = v10sh
            voscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        End If

        ' Any period other than 1, 2 or 3 falls into the fourth bucket. For example, a period of 4
        ' or 5 both add to vfourshots.
        If period = 1 Then
            voneshots = voneshots + 1
        ElseIf period = 2 Then
            vtwoshots = vtwoshots + 1
        ElseIf period = 3 Then
            vthreeshots = vthreeshots + 1
        Else
            vfourshots = vfourshots + 1
        End If

        ' Visitor penalty minutes are summed over 21 player fields and shown in column 3, row 10.
        ' The value is recomputed from the fields on every shot, so it reflects any penalty
        ' changes made since the last refresh.
        TeamStatBox(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        ' Home penalty minutes are summed the same way over 21 fields into column 3, row 11.
        TeamStatBox(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' Only the current period's column is refreshed, and its column index is the period plus
        ' one. For example, period 2 writes vtwoshots to column 3, row 6 and htwoshots to column
        ' 3, row 7. Columns for earlier periods keep whatever was last written.
        If period = 1 Then
            TeamStatBox(2, 6).Value = voneshots
            ' The home value is copied unchanged from its counter. This keeps the home cell
            ' current even though only the visitor count moved.
            TeamStatBox(2, 7).Value = honeshots
        ElseIf period = 2 Then
            TeamStatBox(3, 6).Value = vtwoshots
            TeamStatBox(3, 7).Value = htwoshots
        ElseIf period = 3 Then
            TeamStatBox(4, 6).Value = vthreeshots
            TeamStatBox(4, 7).Value = hthreeshots
        Else
            ' Every period above 3 shares column 5, so shots from separate overtime periods are
            ' combined in one cell.
            TeamStatBox(5, 6).Value = vfourshots
            TeamStatBox(5, 7).Value = hfourshots
        End If

    End Sub

    ''' <summary>
    ''' Undoes one Vshotcredit by following the same lookup order and applying the same period
    ''' choice, but subtracting instead of adding. To cancel the right shot, puckcarrier and period
    ''' must still hold the values they had when the credit was given.
    ''' </summary>
    Sub VshotANTIcredit()
        ' Because the lookup order matches Vshotcredit, a name present in both grids is taken off
        ' the defense counter, the same one the credit raised.
        If puckcarrier = visitordefense(0, 0).Value Then
            ' No lower bound is applied, so a counter at 0 becomes -1, and that value is written
            ' to the scoresheet.
            v11sh = v11sh - 1
            vdscoresheet(0, 0).Value = v11sh
            ' The row is set to LightYellow again rather than restored. A retracted shot therefore
            ' leaves the row highlighted.
            vdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 1).Value Then
            v12sh = v12sh - 1
            vdscoresheet(0, 1).Value = v12sh
            vdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 2).Value Then
            v13sh = v13sh - 1
            vdscoresheet(0, 2).Value = v13sh
            vdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 3).Value Then
            v14sh = v14sh - 1
            vdscoresheet(0, 3).Value = v14sh
            vdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 4).Value Then
            v15sh = v15sh - 1
            vdscoresheet(0, 4).Value = v15sh
            vdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 5).Value Then
            v16sh = v16sh - 1
            vdscoresheet(0, 5).Value = v16sh
            vdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 6).Value Then
            v17sh = v17sh - 1
            vdscoresheet(0, 6).Value = v17sh
            vdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 7).Value Then
            v18sh = v18sh - 1
            vdscoresheet(0, 7).Value = v18sh
            vdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 8).Value Then
            v19sh = v19sh - 1
            vdscoresheet(0, 8).Value = v19sh
            vdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitordefense(0, 9).Value Then
            v20sh = v20sh - 1
            vdscoresheet(0, 9).Value = v20sh
            vdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        ElseIf puckcarrier = visitoroffense(0, 0).Value Then
            ' Offense retractions mirror the credits: counters v1sh through v10sh map to
            ' voscoresheet rows 0 through 9.
            v1sh = v1sh - 1
            voscoresheet(0, 0).Value = v1sh
            voscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 1).Value Then
            v2sh = v2sh - 1
            voscoresheet(0, 1).Value = v2sh
            voscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 2).Value Then
            v3sh = v3sh - 1
            voscoresheet(0, 2).Value = v3sh
            voscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 3).Value Then
            v4sh = v4sh - 1
            voscoresheet(0, 3).Value = v4sh
            voscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 4).Value Then
            v5sh = v5sh - 1
            voscoresheet(0, 4).Value = v5sh
            voscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 5).Value Then
            v6sh = v6sh - 1
            voscoresheet(0, 5).Value = v6sh
            voscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 6).Value Then
            v7sh = v7sh - 1
            voscoresheet(0, 6).Value = v7sh
            voscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 7).Value Then
            v8sh = v8sh - 1
            voscoresheet(0, 7).Value = v8sh
            voscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 8).Value Then
            v9sh = v9sh - 1
            voscoresheet(0, 8).Value = v9sh
            voscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = visitoroffense(0, 9).Value Then
            v10sh = v10sh - 1
            voscoresheet(0, 9).Value = v10sh
            voscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        End If

        ' The period bucket is chosen with the same rule as the credit. If period has changed
        ' between the credit and this call, the shot is removed from a different period than the
        ' one it was added to.
        If period = 1 Then
            voneshots = voneshots - 1
        ElseIf period = 2 Then
            vtwoshots = vtwoshots - 1
        ElseIf period = 3 Then
            vthreeshots = vthreeshots - 1
        Else
            ' As in the credit, any period outside 1 to 3 changes vfourshots. For example, a
            ' credit in period 5 followed by a retraction in period 4 leaves that bucket balanced.
            vfourshots = vfourshots - 1
        End If

        ' Penalty totals are recomputed here exactly as in Vshotcredit. A retraction therefore
        ' also picks up any penalty changes that are not yet shown.
        TeamStatBox(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        TeamStatBox(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' The shots are written back to the same cells the credit used, column period + 1 with row
        ' 6 for the visitor and row 7 for the home team. This way the grid shows the lowered count
        ' at once.
        If period = 1 Then
            TeamStatBox(2, 6).Value = voneshots
            TeamStatBox(2, 7).Value = honeshots
        ElseIf period = 2 Then
            TeamStatBox(3, 6).Value = vtwoshots
            TeamStatBox(3, 7).Value = htwoshots
        ElseIf period = 3 Then
            TeamStatBox(4, 6).Value = vthreeshots
            TeamStatBox(4, 7).Value = hthreeshots
        Else
            TeamStatBox(5, 6).Value = vfourshots
            TeamStatBox(5, 7).Value = hfourshots
        End If

    End Sub

End Class
