' Keeps the home side's shot tallies in step with their grid displays: Hshotcredit adds one shot
' and HshotANTIcredit takes one back. Each compares the shared puckcarrier value against column 0
' of the Homedefense and Homeoffense grids, changes that player's counter, and mirrors it into
' hdscoresheet or hoscoresheet. It then adjusts the per-period team counter chosen by period. Both
' methods finish by rebuilding the penalty-minute totals and the current period's shot cells in
' TeamStatBox from class fields. So puckcarrier and period must be set before either call, and an
' uncredit cancels a credit only when both still hold the same values.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Credits one shot to the home player whose column 0 value in Homedefense or Homeoffense
    ''' equals puckcarrier, then to the home team's total for the current period. Homedefense rows
    ''' are tested before Homeoffense rows and the first equal cell wins, so a value found in both
    ''' grids is credited only to the Homedefense row. If no row matches, no player count changes,
    ''' but the period total still goes up by one.
    ''' </summary>
    Sub Hshotcredit()

        'home shots

        If puckcarrier = Homedefense.Item(0, 0).Value Then
            'shots
            h11sh = h11sh + 1
            ' Item takes the column first and then the row, so the count goes into column 0 of the
            ' row the carrier was found in. Homedefense row 0 pairs with field h11sh, and row 9
            ' pairs with h20sh.
            hdscoresheet.Item(0, 0).Value = h11sh
            ' Colours the whole row in both the normal and the selected text colour, so it stays
            ' LightYellow while selected; nothing in this file resets it.
            hdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 1).Value Then
            ' The remaining Homedefense rows follow the same pattern: row i updates field
            ' h(11+i)sh and hdscoresheet row i.
            h12sh = h12sh + 1
            hdscoresheet.Item(0, 1).Value = h12sh
            hdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        ElseIf puckcarrier = Homedefense.Item(0, 2).Value Then
            h13sh = h13sh + 1
            hdscoresheet.Item(0, 2).Value = h13sh
            hdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 3).Value Then
            h14sh = h14sh + 1
            hdscoresheet.Item(0, 3).Value = h14sh
            hdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 4).Value Then
            h15sh = h15sh + 1
            hdscoresheet.Item(0, 4).Value = h15sh
            hdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 5).Value Then
            h16sh = h16sh + 1
            hdscoresheet.Item(0, 5).Value = h16sh
            hdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 6).Value Then
            h17sh = h17sh + 1
            hdscoresheet.Item(0, 6).Value = h17sh
            hdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 7).Value Then
            h18sh = h18sh + 1
            hdscoresheet.Item(0, 7).Value = h18sh
            hdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 8).Value Then
            h19sh = h19sh + 1
            hdscoresheet.Item(0, 8).Value = h19sh
            hdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 9).Value Then
            h20sh = h20sh + 1
            hdscoresheet.Item(0, 9).Value = h20sh
            hdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 0).Value Then
            ' Homeoffense rows map to h1sh through h10sh, so offense row 0 updates h1sh and shows
            ' in hoscoresheet row 0, kept apart from the defense numbering above.
            h1sh = h1sh + 1
            hoscoresheet.Item(0, 0).Value = h1sh
            hoscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 1).Value Then
            h2sh = h2sh + 1
            hoscoresheet.Item(0, 1).Value = h2sh
            hoscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 2).Value Then
            h3sh = h3sh + 1
            hoscoresheet.Item(0, 2).Value = h3sh
            hoscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 3).Value Then
            h4sh = h4sh + 1
            hoscoresheet.Item(0, 3).Value = h4sh
            hoscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 4).Value Then
            h5sh = h5sh + 1
            hoscoresheet.Item(0, 4).Value = h5sh
            hoscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 5).Value Then
            h6sh = h6sh + 1
            hoscoresheet.Item(0, 5).Value = h6sh
            hoscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 6).Value Then
            h7sh = h7sh + 1
            hoscoresheet.Item(0, 6).Value = h7sh
            hoscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 7).Value Then
            h8sh = h8sh + 1
            hoscoresheet.Item(0, 7).Value = h8sh
            hoscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 8).Value Then
            h9sh = h9sh + 1
            hoscoresheet.Item(0, 8).Value = h9sh
            hoscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 9).Value Then
            h10sh = h10sh + 1
            hoscoresheet.Item(0, 9).Value = h10sh
            hoscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        End If
        ' Periods 1 to 3 each have their own counter. Any other value of period, such as 4 or 5,
        ' falls into hfourshots, so every later period shares one bucket.
        If period = 1 Then
            honeshots = honeshots + 1
        ElseIf period = 2 Then
            htwoshots = htwoshots + 1
        ElseIf period = 3 Then
            hthreeshots = hthreeshots + 1
        Else
            hfourshots = hfourshots + 1
        End If
        ' Rebuilds both teams' penalty-minute totals from the 21 per-player fields on every shot,
        ' so cell (3,10) for the visitors and (3,11) for the home side show current sums even
        ' though a shot doesn't change them. For example, if only h2PIM is 2 and h7PIM is 4, cell
        ' (3,11) becomes 6.
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM

        ' The column is period plus one, with row 6 for visitors and row 7 for home; period 2
        ' writes column 3, rows 6 and 7. The visitor cell is rewritten too, from voneshots through
        ' vfourshots, so both rows of the current column stay in step. Only the current period's
        ' column is touched, and earlier columns keep whatever was last written to them.
        If period = 1 Then
            TeamStatBox.Item(2, 6).Value = voneshots
            TeamStatBox.Item(2, 7).Value = honeshots
        ElseIf period = 2 Then
            TeamStatBox.Item(3, 6).Value = vtwoshots
            TeamStatBox.Item(3, 7).Value = htwoshots
        ElseIf period = 3 Then
            TeamStatBox.Item(4, 6).Value = vthreeshots
            TeamStatBox.Item(4, 7).Value = hthreeshots
        Else
            TeamStatBox.Item(5, 6).Value = vfourshots
            TeamStatBox.Item(5, 7).Value = hfourshots
        End If
    End Sub

    ''' <summary>
    ''' Takes back one home shot, mirroring Hshotcredit step for step with subtraction. It reverses
    ''' a credit only when puckcarrier and period hold the values they had when that credit was
    ''' made. Counts have no lower bound here, so an uncredit with no matching credit leaves a
    ''' negative count in both the field and the grid.
    ''' </summary>
    Sub HshotANTIcredit()

        'home shots

        If puckcarrier = Homedefense.Item(0, 0).Value Then
            'shots
            h11sh = h11sh - 1
            hdscoresheet.Item(0, 0).Value = h11sh
            ' The row stays LightYellow after the decrement, even if the count drops back to zero.
            hdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 1).Value Then
            h12sh = h12sh - 1
            hdscoresheet.Item(0, 1).Value = h12sh
            hdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow

        ElseIf puckcarrier = Homedefense.Item(0, 2).Value Then
            h13sh = h13sh - 1
            hdscoresheet.Item(0, 2).Value = h13sh
            hdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 3).Value Then
            h14sh = h14sh - 1
            hdscoresheet.Item(0, 3).Value = h14sh
            hdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 4).Value Then
            h15sh = h15sh - 1
            hdscoresheet.Item(0, 4).Value = h15sh
            hdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 5).Value Then
            h16sh = h16sh - 1
            hdscoresheet.Item(0, 5).Value = h16sh
            hdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 6).Value Then
            h17sh = h17sh - 1
            hdscoresheet.Item(0, 6).Value = h17sh
            hdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 7).Value Then
            h18sh = h18sh - 1
            hdscoresheet.Item(0, 7).Value = h18sh
            hdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 8).Value Then
            h19sh = h19sh - 1
            hdscoresheet.Item(0, 8).Value = h19sh
            hdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homedefense.Item(0, 9).Value Then
            h20sh = h20sh - 1
            hdscoresheet.Item(0, 9).Value = h20sh
            hdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 0).Value Then
            ' Same Homeoffense mapping as in Hshotcredit: row i here lowers field h(i+1)sh and
            ' hoscoresheet row i.
            h1sh = h1sh - 1
            hoscoresheet.Item(0, 0).Value = h1sh
            hoscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 1).Value Then
            h2sh = h2sh - 1
            hoscoresheet.Item(0, 1).Value = h2sh
            hoscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 2).Value Then
            h3sh = h3sh - 1
            hoscoresheet.Item(0, 2).Value = h3sh
            hoscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 3).Value Then
            h4sh = h4sh - 1
            hoscoresheet.Item(0, 3).Value = h4sh
            hoscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 4).Value Then
            h5sh = h5sh - 1
            hoscoresheet.Item(0, 4).Value = h5sh
            hoscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 5).Value Then
            h6sh = h6sh - 1
            hoscoresheet.Item(0, 5).Value = h6sh
            hoscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 6).Value Then
            h7sh = h7sh - 1
            hoscoresheet.Item(0, 6).Value = h7sh
            hoscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 7).Value Then
            h8sh = h8sh - 1
            hoscoresheet.Item(0, 7).Value = h8sh
            hoscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 8).Value Then
            h9sh = h9sh - 1
            hoscoresheet.Item(0, 8).Value = h9sh
            hoscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf puckcarrier = Homeoffense.Item(0, 9).Value Then
            h10sh = h10sh - 1
            hoscoresheet.Item(0, 9).Value = h10sh
            hoscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        End If
        ' Subtracts from the same period bucket that Hshotcredit chooses, so period values above 3
        ' all come out of hfourshots.
        If period = 1 Then
            honeshots = honeshots - 1
        ElseIf period = 2 Then
            htwoshots = htwoshots - 1
        ElseIf period = 3 Then
            hthreeshots = hthreeshots - 1
        Else
            hfourshots = hfourshots - 1
        End If
        ' Recomputes the same penalty totals as Hshotcredit, so reversing a shot also refreshes
        ' cells (3,10) and (3,11).
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM

        ' Rewrites the current period's column with the lowered home count. For example, in period
        ' 3 with hthreeshots going from 5 to 4, cell (4,7) shows 4 and (4,6) is refreshed for the
        ' visitors.
        If period = 1 Then
            TeamStatBox.Item(2, 6).Value = voneshots
            TeamStatBox.Item(2, 7).Value = honeshots
        ElseIf period = 2 Then
            TeamStatBox.Item(3, 6).Value = vtwoshots
            TeamStatBox.Item(3, 7).Value = htwoshots
        ElseIf period = 3 Then
            TeamStatBox.Item(4, 6).Value = vthreeshots
            TeamStatBox.Item(4, 7).Value = hthreeshots
        Else
            TeamStatBox.Item(5, 6).Value = vfourshots
            TeamStatBox.Item(5, 7).Value = hfourshots
        End If
    End Sub

End Class
