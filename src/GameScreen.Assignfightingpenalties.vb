' Charges fighting majors on the game screen. The visitor and home penalized-player names are each
' looked up in the roster cells at index (0, n), defense first and then offense. The first
' matching row gets five more penalty minutes and a light-yellow row colour. When the misconduct
' test passes, that row also gets ten more minutes and its team's game-misconduct flag is set.
' Each player's minutes live in a per-player field that is copied into column 5 of the matching
' scoresheet row. After both sides are charged, the team penalty-minute totals and the current
' period's shot counts are rewritten into TeamStatBox, so vpenname, hpenname, fightcount, period
' and time must be set before the call.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no arguments and reads form-level state, writing back to the minute fields, the two
    ''' misconduct flags and the grids. The visitor and home lookups are separate If chains, so one
    ''' call can charge a player on each side, one side only, or nobody when a name matches no
    ''' roster cell. Calling it twice for the same fight charges the player twice, since nothing
    ''' here records that the penalty was already given.
    ''' </summary>
    Sub Assignfightingpenalties()
        ' Defense rows are tried before offense rows and the chain stops at the first match, so a
        ' name found in both rosters charges only the defense row. Defense rows 0 to 9 feed v11PIM
        ' to v20PIM, and offense rows 0 to 9 feed v1PIM to v10PIM.
        If vpenname = visitordefense(0, 0).Value Then
            ' The five-minute major adds to the player's running total, so minutes from earlier
            ' penalties count toward the misconduct threshold tested just below.
            v11PIM += 5
            ' Setting both the normal and the selection fore colour keeps the row highlighted even
            ' while it is selected; nothing in this method resets the colour.
            vdscoresheet.Rows.Item(0).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            ' And binds tighter than Or in Visual Basic, so this reads as: total above 14, or
            ' fightcount above 3, or (period 3 and the clock exactly equal to one of the four
            ' listed strings). For example, a player already holding 10 minutes reaches 15 with
            ' this major and passes. A player starting at 0 reaches 5 and passes only through the
            ' other two tests. The clock check is an exact string match, so "01:45" in period 3
            ' does not qualify.
            If v11PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                ' The flag belongs to the team, not the player, and this method only ever sets it
                ' to True.
                vgamemisconduct = True
                ' The ten-minute misconduct stacks on top of the major, so the example player at
                ' 15 ends at 25.
                v11PIM += 10
            End If
            ' The grid cell is written after both additions, so it shows the player's final total
            ' for this call.
            vdscoresheet.Item(5, 0).Value = v11PIM

        ElseIf vpenname = visitordefense(0, 1).Value Then
            v12PIM += 5
            vdscoresheet.Rows.Item(1).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v12PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v12PIM += 10
            End If
            vdscoresheet.Item(5, 1).Value = v12PIM

        ElseIf vpenname = visitordefense(0, 2).Value Then
            v13PIM += 5
            vdscoresheet.Rows.Item(2).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v13PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v13PIM += 10
            End If
            vdscoresheet.Item(5, 2).Value = v13PIM

        ElseIf vpenname = visitordefense(0, 3).Value Then
            v14PIM += 5
            vdscoresheet.Rows.Item(3).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v14PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v14PIM += 10
            End If
            vdscoresheet.Item(5, 3).Value = v14PIM
        ElseIf vpenname = visitordefense(0, 4).Value Then
            v15PIM += 5
            vdscoresheet.Rows.Item(4).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v15PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v15PIM += 10
            End If
            vdscoresheet.Item(5, 4).Value = v15PIM
        ElseIf vpenname = visitordefense(0, 5).Value Then
            v16PIM += 5
            vdscoresheet.Rows.Item(5).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v16PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v16PIM += 10
            End If
            vdscoresheet.Item(5, 5).Value = v16PIM
        ElseIf vpenname = visitordefense(0, 6).Value Then
            v17PIM += 5
            vdscoresheet.Rows.Item(6).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v17PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v17PIM += 10
            End If
            vdscoresheet.Item(5, 6).Value = v17PIM
        ElseIf vpenname = visitordefense(0, 7).Value Then
            v18PIM += 5
            vdscoresheet.Rows.Item(7).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v18PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v18PIM += 10
            End If
            vdscoresheet.Item(5, 7).Value = v18PIM
        ElseIf vpenname = visitordefense(0, 8).Value Then
            v19PIM += 5
            vdscoresheet.Rows.Item(8).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v19PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v19PIM += 10
            End If
            vdscoresheet.Item(5, 8).Value = v19PIM
        ElseIf vpenname = visitordefense(0, 9).Value Then
            v20PIM += 5
            vdscoresheet.Rows.Item(9).DefaultCellStyle.ForeColor = Color.LightYellow
            vdscoresheet.Rows.Item(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v20PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v20PIM += 10
            End If
            vdscoresheet.Item(5, 9).Value = v20PIM
        ElseIf vpenname = visitoroffense(0, 0).Value Then
            v1PIM += 5
            voscoresheet.Rows.Item(0).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            ' Forwards get the same combined test, so fightcount and the late third-period clock
            ' apply to them exactly as to defense.
            If v1PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v1PIM += 10
            End If
            voscoresheet.Item(5, 0).Value = v1PIM

        ElseIf vpenname = visitoroffense(0, 1).Value Then
            v2PIM += 5
            voscoresheet.Rows.Item(1).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v2PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v2PIM += 10
            End If
            voscoresheet.Item(5, 1).Value = v2PIM

        ElseIf vpenname = visitoroffense(0, 2).Value Then
            v3PIM += 5
            voscoresheet.Rows.Item(2).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v3PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v3PIM += 10
            End If
            voscoresheet.Item(5, 2).Value = v3PIM

        ElseIf vpenname = visitoroffense(0, 3).Value Then
            v4PIM += 5
            voscoresheet.Rows.Item(3).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v4PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v4PIM += 10
            End If
            voscoresheet.Item(5, 3).Value = v4PIM
        ElseIf vpenname = visitoroffense(0, 4).Value Then
            v5PIM += 5
            voscoresheet.Rows.Item(4).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v5PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v5PIM += 10
            End If
            voscoresheet.Item(5, 4).Value = v5PIM
        ElseIf vpenname = visitoroffense(0, 5).Value Then
            v6PIM += 5
            voscoresheet.Rows.Item(5).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v6PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v6PIM += 10
            End If
            voscoresheet.Item(5, 5).Value = v6PIM
        ElseIf vpenname = visitoroffense(0, 6).Value Then
            v7PIM += 5
            voscoresheet.Rows.Item(6).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v7PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v7PIM += 10
            End If
            voscoresheet.Item(5, 6).Value = v7PIM
        ElseIf vpenname = visitoroffense(0, 7).Value Then
            v8PIM += 5
            voscoresheet.Rows.Item(7).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v8PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v8PIM += 10
            End If
            voscoresheet.Item(5, 7).Value = v8PIM
        ElseIf vpenname = visitoroffense(0, 8).Value Then
            v9PIM += 5
            voscoresheet.Rows.Item(8).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v9PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v9PIM += 10
            End If
            voscoresheet.Item(5, 8).Value = v9PIM
        ElseIf vpenname = visitoroffense(0, 9).Value Then
            v10PIM += 5
            voscoresheet.Rows.Item(9).DefaultCellStyle.ForeColor = Color.LightYellow
            voscoresheet.Rows.Item(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If v10PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                vgamemisconduct = True
                v10PIM += 10
            End If
            voscoresheet.Item(5, 9).Value = v10PIM
        End If
        ' The home lookup runs whether or not a visitor was charged. It reads the same fightcount,
        ' period and time, but writes hgamemisconduct and the home grids. Home defense row n maps
        ' to h(n+11)PIM and row n of hdscoresheet.
        If hpenname = Homedefense(0, 0).Value Then
            h11PIM += 5
            hdscoresheet.Rows.Item(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            ' Because fightcount and the clock are shared, a fourth or later fight, or a listed
            ' late third-period time, gives a misconduct to both players charged in the same call.
            If h11PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h11PIM += 10
            End If
            hdscoresheet.Item(5, 0).Value = h11PIM

        ElseIf hpenname = Homedefense(0, 1).Value Then
            h12PIM += 5
            hdscoresheet.Rows.Item(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h12PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h12PIM += 10
            End If
            hdscoresheet.Item(5, 1).Value = h12PIM

        ElseIf hpenname = Homedefense(0, 2).Value Then
            h13PIM += 5
            hdscoresheet.Rows.Item(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h13PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h13PIM += 10
            End If
            hdscoresheet.Item(5, 2).Value = h13PIM

        ElseIf hpenname = Homedefense(0, 3).Value Then
            h14PIM += 5
            hdscoresheet.Rows.Item(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h14PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h14PIM += 10
            End If
            hdscoresheet.Item(5, 3).Value = h14PIM
        ElseIf hpenname = Homedefense(0, 4).Value Then
            h15PIM += 5
            hdscoresheet.Rows.Item(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h15PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h15PIM += 10
            End If
            hdscoresheet.Item(5, 4).Value = h15PIM
        ElseIf hpenname = Homedefense(0, 5).Value Then
            h16PIM += 5
            hdscoresheet.Rows.Item(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h16PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h16PIM += 10
            End If
            hdscoresheet.Item(5, 5).Value = h16PIM
        ElseIf hpenname = Homedefense(0, 6).Value Then
            h17PIM += 5
            hdscoresheet.Rows.Item(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h17PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h17PIM += 10
            End If
            hdscoresheet.Item(5, 6).Value = h17PIM
        ElseIf hpenname = Homedefense(0, 7).Value Then
            h18PIM += 5
            hdscoresheet.Rows.Item(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h18PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h18PIM += 10
            End If
            hdscoresheet.Item(5, 7).Value = h18PIM
        ElseIf hpenname = Homedefense(0, 8).Value Then
            h19PIM += 5
            hdscoresheet.Rows.Item(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h19PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h19PIM += 10
            End If
            hdscoresheet.Item(5, 8).Value = h19PIM
        ElseIf hpenname = Homedefense(0, 9).Value Then
            h20PIM += 5
            hdscoresheet.Rows.Item(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hdscoresheet.Rows.Item(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h20PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h20PIM += 10
            End If
            hdscoresheet.Item(5, 9).Value = h20PIM
        ElseIf hpenname = Homeoffense(0, 0).Value Then
            h1PIM += 5
            hoscoresheet.Rows.Item(0).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(0).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h1PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h1PIM += 10
            End If
            hoscoresheet.Item(5, 0).Value = h1PIM

        ElseIf hpenname = Homeoffense(0, 1).Value Then
            h2PIM += 5
            hoscoresheet.Rows.Item(1).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(1).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h2PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h2PIM += 10
            End If
            hoscoresheet.Item(5, 1).Value = h2PIM

        ElseIf hpenname = Homeoffense(0, 2).Value Then
            h3PIM += 5
            hoscoresheet.Rows.Item(2).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(2).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h3PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h3PIM += 10
            End If
            hoscoresheet.Item(5, 2).Value = h3PIM

        ElseIf hpenname = Homeoffense(0, 3).Value Then
            h4PIM += 5
            hoscoresheet.Rows.Item(3).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(3).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h4PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h4PIM += 10
            End If
            hoscoresheet.Item(5, 3).Value = h4PIM
        ElseIf hpenname = Homeoffense(0, 4).Value Then
            h5PIM += 5
            hoscoresheet.Rows.Item(4).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(4).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h5PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h5PIM += 10
            End If
            hoscoresheet.Item(5, 4).Value = h5PIM
        ElseIf hpenname = Homeoffense(0, 5).Value Then
            h6PIM += 5
            hoscoresheet.Rows.Item(5).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(5).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h6PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h6PIM += 10
            End If
            hoscoresheet.Item(5, 5).Value = h6PIM
        ElseIf hpenname = Homeoffense(0, 6).Value Then
            h7PIM += 5
            hoscoresheet.Rows.Item(6).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(6).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h7PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h7PIM += 10
            End If
            hoscoresheet.Item(5, 6).Value = h7PIM
        ElseIf hpenname = Homeoffense(0, 7).Value Then
            h8PIM += 5
            hoscoresheet.Rows.Item(7).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(7).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h8PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h8PIM += 10
            End If
            hoscoresheet.Item(5, 7).Value = h8PIM
        ElseIf hpenname = Homeoffense(0, 8).Value Then
            h9PIM += 5
            hoscoresheet.Rows.Item(8).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(8).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h9PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h9PIM += 10
            End If
            hoscoresheet.Item(5, 8).Value = h9PIM
        ElseIf hpenname = Homeoffense(0, 9).Value Then
            h10PIM += 5
            hoscoresheet.Rows.Item(9).DefaultCellStyle.ForeColor = Color.LightYellow
            hoscoresheet.Rows.Item(9).DefaultCellStyle.SelectionForeColor = Color.LightYellow
            If h10PIM > 14 Or fightcount > 3 Or period = 3 And (time = "02:00" Or time = "01:30" Or time = "01:00" Or time = "00:30") Then
                hgamemisconduct = True
                h10PIM += 10
            End If
            hoscoresheet.Item(5, 9).Value = h10PIM
        End If

        ' The visitor total is recounted from every field rather than increased by the new
        ' minutes, so it stays right however many players were charged. It also includes v21PIM,
        ' which this method never changes. For example, v3PIM = 25 and v12PIM = 5 with all others
        ' 0 writes 30 into column 3, row 10.
        TeamStatBox.Item(3, 10).Value = v1PIM + v2PIM + v3PIM + v4PIM + v5PIM + v6PIM + v7PIM + v8PIM + v9PIM + v10PIM + v11PIM + v12PIM + v13PIM + v14PIM + v15PIM + v16PIM + v17PIM + v18PIM + v19PIM + v20PIM + v21PIM
        ' Home gets the same full recount, including h21PIM, written into row 11 just below the
        ' visitor total.
        TeamStatBox.Item(3, 11).Value = h1PIM + h2PIM + h3PIM + h4PIM + h5PIM + h6PIM + h7PIM + h8PIM + h9PIM + h10PIM + h11PIM + h12PIM + h13PIM + h14PIM + h15PIM + h16PIM + h17PIM + h18PIM + h19PIM + h20PIM + h21PIM
        ' Shot counts for the current period are refreshed on every call. Period 1 writes column
        ' 2, with the visitor count in row 6 and the home count in row 7.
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
