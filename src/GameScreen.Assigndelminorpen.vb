' Records a two-minute penalty for whichever player DELPENPLAYER names: Vassigndelminorpen for the
' visiting side and Hassigndelminorpen for the home side. Each method looks for DELPENPLAYER in
' column 0 of its team's defense grid, rows 0 to 9, and then its offense grid, and only the first
' row that matches is charged. That match adds 2 to a form-level PIM counter, writes the new
' running total into column 5 of the matching scoresheet row, and colours that row LightYellow.
' Both methods then rebuild both teams' PIM totals in TeamStatBox and copy the current period's
' shot counts into it. DELPENPLAYER and period must be set before either method is called, and the
' counters persist across calls.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DELPENPLAYER is compared with each grid cell's Value in a fixed order: visitordefense rows
    ''' 0-9 first, then visitoroffense rows 0-9. If the same value appears in more than one row,
    ''' only the first one is charged. If nothing matches, no counter or scoresheet changes, but the
    ''' TeamStatBox totals and shot cells below are still rewritten.
    ''' </summary>
    Public Sub Vassigndelminorpen()
        ' A visitordefense row i is charged to counter v(11+i)PIM and shown on vdscoresheet row i.
        ' For example, a match on row 3 turns v14PIM from 4 into 6, and 6 is written to
        ' vdscoresheet cell (5,3).
        If DELPENPLAYER = visitordefense.Item(0, 0).Value Then
            v11PIM += 2
            ' Column 5 receives the running total after the increment, not the 2 just added, so
            ' repeated penalties to one player accumulate in that cell.
            vdscoresheet.Item(5, 0).Value = v11PIM
            ' Setting both ForeColor and SelectionForeColor keeps the highlight visible when the
            ' row is selected. This method never restores the colour, so the row stays highlighted
            ' after the call.
            vdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 1).Value Then
            v12PIM += 2
            vdscoresheet.Item(5, 1).Value = v12PIM
            vdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 2).Value Then
            v13PIM += 2
            vdscoresheet.Item(5, 2).Value = v13PIM
            vdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 3).Value Then
            v14PIM += 2
            vdscoresheet.Item(5, 3).Value = v14PIM
            vdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 4).Value Then
            v15PIM += 2
            vdscoresheet.Item(5, 4).Value = v15PIM
            vdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 5).Value Then
            v16PIM += 2
            vdscoresheet.Item(5, 5).Value = v16PIM
            vdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 6).Value Then
            v17PIM += 2
            vdscoresheet.Item(5, 6).Value = v17PIM
            vdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 7).Value Then
            v18PIM += 2
            vdscoresheet.Item(5, 7).Value = v18PIM
            vdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 8).Value Then
            v19PIM += 2
            vdscoresheet.Item(5, 8).Value = v19PIM
            vdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitordefense.Item(0, 9).Value Then
            v20PIM += 2
            vdscoresheet.Item(5, 9).Value = v20PIM
            vdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 0).Value Then
            v1PIM += 2
            voscoresheet.Item(5, 0).Value = v1PIM
            voscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 1).Value Then
            v2PIM += 2
            voscoresheet.Item(5, 1).Value = v2PIM
            voscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 2).Value Then
            v3PIM += 2
            voscoresheet.Item(5, 2).Value = v3PIM
            voscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 3).Value Then
            v4PIM += 2
            voscoresheet.Item(5, 3).Value = v4PIM
            voscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 4).Value Then
            v5PIM += 2
            voscoresheet.Item(5, 4).Value = v5PIM
            voscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 5).Value Then
            v6PIM += 2
            voscoresheet.Item(5, 5).Value = v6PIM
            voscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 6).Value Then
            v7PIM += 2
            voscoresheet.Item(5, 6).Value = v7PIM
            voscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 7).Value Then
            v8PIM += 2
            voscoresheet.Item(5, 7).Value = v8PIM
            voscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 8).Value Then
            v9PIM += 2
            voscoresheet.Item(5, 8).Value = v9PIM
            voscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = visitoroffense.Item(0, 9).Value Then
            v10PIM += 2
            voscoresheet.Item(5, 9).Value = v10PIM
            voscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        End If
        ' The visitor total is summed from scratch out of all 21 counters rather than adjusted by
        ' 2. It therefore also reflects v21PIM and any counter changed elsewhere. For example,
        ' v14PIM = 6 and v3PIM = 2 with the others 0 gives 8 in cell (3,10).
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM +
            v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM +
            v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM

        ' The home total is rewritten as well, even though this method only changes visitor
        ' counters, so both TeamStatBox totals stay consistent with the current counters after
        ' every call.
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM +
            h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM +
            h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' Periods 1, 2 and 3 write to TeamStatBox columns 2, 3 and 4. Any other value, including 0
        ' or anything above 3, falls to the Else branch and writes the "four" shot counts to
        ' column 5. Row 6 holds visitor shots and row 7 holds home shots.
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
    ''' This method mirrors Vassigndelminorpen for the home side. It searches Homedefense rows 0-9
    ''' and then Homeoffense rows 0-9 for DELPENPLAYER, charges only the first match, and finishes
    ''' by refreshing the same TeamStatBox cells as the visitor method.
    ''' </summary>
    Public Sub Hassigndelminorpen()
        ' A Homedefense row i is charged to h(11+i)PIM and shown on hdscoresheet row i. For
        ' example, a match on row 0 raises h11PIM from 0 to 2 and writes 2 to hdscoresheet cell
        ' (5,0).
        If DELPENPLAYER = Homedefense.Item(0, 0).Value Then
            h11PIM += 2
            ' As on the visitor side, the cell shows the accumulated counter, so a second penalty
            ' to the same player shows 4.
            hdscoresheet.Item(5, 0).Value = h11PIM
            ' Both colour properties are set so the highlight survives row selection, and nothing
            ' in this method clears it.
            hdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 1).Value Then
            h12PIM += 2
            hdscoresheet.Item(5, 1).Value = h12PIM
            hdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 2).Value Then
            h13PIM += 2
            hdscoresheet.Item(5, 2).Value = h13PIM
            hdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 3).Value Then
            h14PIM += 2
            hdscoresheet.Item(5, 3).Value = h14PIM
            hdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 4).Value Then
            h15PIM += 2
            hdscoresheet.Item(5, 4).Value = h15PIM
            hdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 5).Value Then
            h16PIM += 2
            hdscoresheet.Item(5, 5).Value = h16PIM
            hdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 6).Value Then
            h17PIM += 2
            hdscoresheet.Item(5, 6).Value = h17PIM
            hdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 7).Value Then
            h18PIM += 2
            hdscoresheet.Item(5, 7).Value = h18PIM
            hdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 8).Value Then
            h19PIM += 2
            hdscoresheet.Item(5, 8).Value = h19PIM
            hdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homedefense.Item(0, 9).Value Then
            h20PIM += 2
            hdscoresheet.Item(5, 9).Value = h20PIM
            hdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 0).Value Then
            h1PIM += 2
            hoscoresheet.Item(5, 0).Value = h1PIM
            hoscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 1).Value Then
            h2PIM += 2
            hoscoresheet.Item(5, 1).Value = h2PIM
            hoscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 2).Value Then
            h3PIM += 2
            hoscoresheet.Item(5, 2).Value = h3PIM
            hoscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 3).Value Then
            h4PIM += 2
            hoscoresheet.Item(5, 3).Value = h4PIM
            hoscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 4).Value Then
            h5PIM += 2
            hoscoresheet.Item(5, 4).Value = h5PIM
            hoscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 5).Value Then
            h6PIM += 2
            hoscoresheet.Item(5, 5).Value = h6PIM
            hoscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 6).Value Then
            h7PIM += 2
            hoscoresheet.Item(5, 6).Value = h7PIM
            hoscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 7).Value Then
            h8PIM += 2
            hoscoresheet.Item(5, 7).Value = h8PIM
            hoscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 8).Value Then
            h9PIM += 2
            hoscoresheet.Item(5, 8).Value = h9PIM
            hoscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf DELPENPLAYER = Homeoffense.Item(0, 9).Value Then
            h10PIM += 2
            hoscoresheet.Item(5, 9).Value = h10PIM
            hoscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        End If
        ' This recomputes exactly the same two totals as the visitor method, from all 21 counters
        ' per side including v21PIM and h21PIM, which neither method changes. A home penalty
        ' therefore also rewrites the visitor total cell (3,10) with its unchanged value.
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM +
            v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM +
            v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        ' The home total lands in row 11 of column 3. For example, h11PIM = 2 and h5PIM = 4 with
        ' the others 0 gives 6.
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM +
            h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM +
            h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' The period-to-column mapping is the same as in Vassigndelminorpen: 1, 2 and 3 go to
        ' columns 2, 3 and 4, and every other value goes to column 5. Only the current period's
        ' column is refreshed, and earlier periods' cells keep whatever was last written to them.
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
