' Records a two-minute minor penalty against a named visitor or home player and refreshes the
' scoreboard grids that depend on it. Each method looks the player's name up in the defense name
' grid and then the offense name grid, adds 2 to the matching per-player penalty-minute counter,
' and writes it to that player's scoresheet row. A name found in neither grid is charged to a
' team-level counter with no scoresheet row. Both methods then rebuild both teams' penalty totals
' from all 21 counters per side and copy the current period's shot counts into the team stat grid.
' The penalty name (vpenname or hpenname) and the period must be set before either method is
' called.
Partial Public Class GameScreen
    Inherits Form

#Region "Home and Visitor Minor Penalties"
    ''' <summary>
    ''' Charges a minor to the visitor player whose name is in vpenname. The branches are tested top
    ''' to bottom and stop at the first match, so exactly one counter gains 2 minutes per call.
    ''' </summary>
    Public Sub Vassignminorpen()
        ' Defense rows are checked before offense rows. If the same name appears in both grids,
        ' the defense row gets the penalty and the offense row is never reached.
        If vpenname = visitordefense(0, 0).Value Then
            v11PIM += 2
            ' Column 5 of the defense scoresheet holds penalty minutes, and the scoresheet row
            ' index equals the name-grid index. For example, v11PIM goes from 0 to 2 on the first
            ' minor and from 2 to 4 on the second, and the cell shows the running value.
            vdscoresheet.Item(5, 0).Value = v11PIM
            ' Both the normal and the selected text colour are set, so the highlight on a
            ' penalized player's row stays visible when that row is selected. Nothing in this file
            ' resets the colour.
            vdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 1).Value Then
            v12PIM += 2
            vdscoresheet.Item(5, 1).Value = v12PIM
            vdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 2).Value Then
            v13PIM += 2
            vdscoresheet.Item(5, 2).Value = v13PIM
            vdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 3).Value Then
            v14PIM += 2
            vdscoresheet.Item(5, 3).Value = v14PIM
            vdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 4).Value Then
            v15PIM += 2
            vdscoresheet.Item(5, 4).Value = v15PIM
            vdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 5).Value Then
            v16PIM += 2
            vdscoresheet.Item(5, 5).Value = v16PIM
            vdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 6).Value Then
            v17PIM += 2
            vdscoresheet.Item(5, 6).Value = v17PIM
            vdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 7).Value Then
            v18PIM += 2
            vdscoresheet.Item(5, 7).Value = v18PIM
            vdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 8).Value Then
            v19PIM += 2
            vdscoresheet.Item(5, 8).Value = v19PIM
            vdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitordefense(0, 9).Value Then
            v20PIM += 2
            vdscoresheet.Item(5, 9).Value = v20PIM
            vdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 0).Value Then
            v1PIM += 2
            voscoresheet.Item(5, 0).Value = v1PIM
            voscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 1).Value Then
            v2PIM += 2
            voscoresheet.Item(5, 1).Value = v2PIM
            voscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 2).Value Then
            v3PIM += 2
            voscoresheet.Item(5, 2).Value = v3PIM
            voscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 3).Value Then
            v4PIM += 2
            voscoresheet.Item(5, 3).Value = v4PIM
            voscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 4).Value Then
            v5PIM += 2
            voscoresheet.Item(5, 4).Value = v5PIM
            voscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 5).Value Then
            v6PIM += 2
            voscoresheet.Item(5, 5).Value = v6PIM
            voscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 6).Value Then
            v7PIM += 2
            voscoresheet.Item(5, 6).Value = v7PIM
            voscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 7).Value Then
            v8PIM += 2
            voscoresheet.Item(5, 7).Value = v8PIM
            voscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 8).Value Then
            v9PIM += 2
            voscoresheet.Item(5, 8).Value = v9PIM
            voscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf vpenname = visitoroffense(0, 9).Value Then
            v10PIM += 2
            voscoresheet.Item(5, 9).Value = v10PIM
            voscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        Else
            ' v21PIM has no scoresheet cell. Its minutes appear only in the team total below.
            v21PIM += 2
        End If
        ' The visitor total in TeamStatBox row 10, column 3, is recomputed from every counter
        ' rather than incremented. It therefore stays correct whichever branch ran, including the
        ' unmatched one. For example, v3PIM = 4, v11PIM = 2 and v21PIM = 2, with all others 0,
        ' gives 8.
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        ' The home total is rewritten as well, even though no home counter changed here. This
        ' keeps row 11 current whichever team was penalized last.
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' The shot counts for the current period are copied into TeamStatBox. Visitor shots go to
        ' row 6 and home shots to row 7, in column period + 1: for example, period 2 writes column
        ' 3.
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
    ''' Home counterpart of Vassignminorpen. It uses hpenname, the home name grids, the home
    ''' scoresheets and counters h1PIM through h21PIM, with the same first-match order.
    ''' </summary>
    Public Sub Hassignminorpen()
        ' Homedefense is searched before Homeoffense, so a name present in both is charged to the
        ' defense row.
        If hpenname = Homedefense(0, 0).Value Then
            h11PIM += 2
            ' The home defense scoresheet keeps penalty minutes in column 5, and its row index
            ' equals the Homedefense index. Counter h11PIM pairs with row 0, up through h20PIM
            ' with row 9.
            hdscoresheet.Item(5, 0).Value = h11PIM
            ' This highlight matches the visitor side: both the normal and selected text colour
            ' become LightYellow.
            hdscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 1).Value Then
            h12PIM += 2
            hdscoresheet.Item(5, 1).Value = h12PIM
            hdscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 2).Value Then
            h13PIM += 2
            hdscoresheet.Item(5, 2).Value = h13PIM
            hdscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 3).Value Then
            h14PIM += 2
            hdscoresheet.Item(5, 3).Value = h14PIM
            hdscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 4).Value Then
            h15PIM += 2
            hdscoresheet.Item(5, 4).Value = h15PIM
            hdscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 5).Value Then
            h16PIM += 2
            hdscoresheet.Item(5, 5).Value = h16PIM
            hdscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 6).Value Then
            h17PIM += 2
            hdscoresheet.Item(5, 6).Value = h17PIM
            hdscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 7).Value Then
            h18PIM += 2
            hdscoresheet.Item(5, 7).Value = h18PIM
            hdscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 8).Value Then
            h19PIM += 2
            hdscoresheet.Item(5, 8).Value = h19PIM
            hdscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homedefense(0, 9).Value Then
            h20PIM += 2
            hdscoresheet.Item(5, 9).Value = h20PIM
            hdscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 0).Value Then
            h1PIM += 2
            hoscoresheet.Item(5, 0).Value = h1PIM
            hoscoresheet.Rows(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 1).Value Then
            h2PIM += 2
            hoscoresheet.Item(5, 1).Value = h2PIM
            hoscoresheet.Rows(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 2).Value Then
            h3PIM += 2
            hoscoresheet.Item(5, 2).Value = h3PIM
            hoscoresheet.Rows(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 3).Value Then
            h4PIM += 2
            hoscoresheet.Item(5, 3).Value = h4PIM
            hoscoresheet.Rows(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 4).Value Then
            h5PIM += 2
            hoscoresheet.Item(5, 4).Value = h5PIM
            hoscoresheet.Rows(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 5).Value Then
            h6PIM += 2
            hoscoresheet.Item(5, 5).Value = h6PIM
            hoscoresheet.Rows(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 6).Value Then
            h7PIM += 2
            hoscoresheet.Item(5, 6).Value = h7PIM
            hoscoresheet.Rows(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 7).Value Then
            h8PIM += 2
            hoscoresheet.Item(5, 7).Value = h8PIM
            hoscoresheet.Rows(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 8).Value Then
            h9PIM += 2
            hoscoresheet.Item(5, 8).Value = h9PIM
            hoscoresheet.Rows(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        ElseIf hpenname = Homeoffense(0, 9).Value Then
            h10PIM += 2
            hoscoresheet.Item(5, 9).Value = h10PIM
            hoscoresheet.Rows(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        Else
            h21PIM += 2
        End If
        ' These two totals are written to the same cells, with the same sums, as in
        ' Vassignminorpen. Calling the methods in either order therefore leaves the grid showing
        ' both teams' full totals.
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' This block refreshes the shots the same way as the visitor method, so shot cells change
        ' whenever any minor is recorded, not only when shots are taken.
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
#End Region
End Class
