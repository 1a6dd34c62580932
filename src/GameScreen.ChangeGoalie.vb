' Handles goalie changes for both teams and settles a home player's injury once it has been
' rolled. Each goalie button walks the three goalie slots in order, puts the first one that is
' eligible in net, marks that goalie as having played, and logs the change to the play-by-play box
' and the game summary. Hinjurytwoaction reads hpenname and reddice, which must already be set. It
' picks how serious the injury is, writes the penalty summary, and marks the player OUT in the
' roster grids. It then sets the next faceoff spot, restores the goalie buttons and chooses the
' next game-flow flags: delayed penalty, faceoff or period end.
Imports System.Windows.Forms.ListView
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots 0, 1 and 2 are tried in that order and the first one that qualifies wins. A slot
    ''' qualifies when its status is not "OUT", its name cell does not start with a space, and that
    ''' goalie is not already in net. For example, with goalie 1 in net and slot 1 able to play,
    ''' goalie 2 goes in. If no slot qualifies, no in-net flag changes, and pxp.Text is appended to
    ''' the summary as it already stands.
    ''' </summary>
    Private Sub Changevgoalie_Click(sender As System.Object, e As System.EventArgs) Handles changevgoalie.Click
        ' Both pull buttons are hidden whichever branch runs, and none of the code below shows
        ' them again.
        vpull.Visible = False
        hpull.Visible = False
        ' VB's And does not short-circuit, so all three tests are evaluated, including the
        ' Substring call on the cell value, even when the status test already failed.
        If vgstatus(0) <> "OUT" And visitorgoalie(0, 0).Value.substring(0, 1) <> " " And vgoalie1in = False Then
            vgoalie1in = True
            vgoalie2in = False
            vgoalie3in = False
            pxp.Text = vraw(129) & " is making a change in net... " & visitorgoalie(0, 0).Value & " is entering the game..."
            ' The games-played marker is set to 1 rather than incremented, so a goalie who enters
            ' more than once still counts one time.
            vg1gp = 1
        ElseIf vgstatus(1) <> "OUT" And visitorgoalie(0, 1).Value.substring(0, 1) <> " " And vgoalie2in = False Then
            vgoalie1in = False
            vgoalie2in = True
            vgoalie3in = False
            pxp.Text = vraw(129) & " is making a change in net... " & visitorgoalie(0, 1).Value & " is entering the game..."
            vg2gp = 1
        ElseIf vgstatus(2) <> "OUT" And visitorgoalie(0, 2).Value.substring(0, 1) <> " " And vgoalie3in = False Then
            vgoalie1in = False
            vgoalie2in = False
            vgoalie3in = True
            pxp.Text = vraw(129) & " is making a change in net... " & visitorgoalie(0, 2).Value & " is entering the game..."
            vg3gp = 1
        End If
        ' The hurt flag is cleared even when no slot qualified and no goalie changed.
        vgoalieishurt = False
        ' Summary entries have the form "(period) antitime text", the same form the penalty
        ' summary uses below.
        gamesummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & pxp.Text)
    End Sub

    ''' <summary>
    ''' Mirrors the visitor handler using the home arrays, flags and team name from hraw(129).
    ''' </summary>
    Private Sub Changehgoalie_Click(sender As System.Object, e As System.EventArgs) Handles Changehgoalie.Click
        vpull.Visible = False
        hpull.Visible = False
        If hgstatus(0) <> "OUT" And Homegoalie(0, 0).Value.substring(0, 1) <> " " And hgoalie1in = False Then
            hgoalie1in = True
            hgoalie2in = False
            hgoalie3in = False
            pxp.Text = hraw(129) & " is making a change in net... " & Homegoalie(0, 0).Value & " is entering the game..."
            hg1gp = 1
        ElseIf hgstatus(1) <> "OUT" And Homegoalie(0, 1).Value.substring(0, 1) <> " " And hgoalie2in = False Then
            hgoalie1in = False
            hgoalie2in = True
            hgoalie3in = False
            pxp.Text = hraw(129) & " is making a change in net... " & Homegoalie(0, 1).Value & " is entering the game..."
            hg2gp = 1
        ElseIf hgstatus(2) <> "OUT" And Homegoalie(0, 2).Value.substring(0, 1) <> " " And hgoalie3in = False Then
            hgoalie1in = False
            hgoalie2in = False
            hgoalie3in = True
            pxp.Text = hraw(129) & " is making a change in net... " & Homegoalie(0, 2).Value & " is entering the game..."
            hg3gp = 1
        End If
        hgoalieishurt = False
        gamesummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & pxp.Text)
    End Sub

    ''' <summary>
    ''' Resolves the injury of the home player named in hpenname. The outcome branches on reddice,
    ''' and each branch writes matching play-by-play text, a Pensummary line and per-slot injury
    ''' status strings. Every outcome then marks the player OUT, so he cannot return in this
    ''' method's terms even in the "back later" case. Apart from its random roll, the method takes
    ''' all its input from form-level state.
    ''' </summary>
    Sub Hinjurytwoaction()
        pxp.Text = hpenname & " is being helped to the bench... "
        Dim i As Integer = 0
        ' Next(1, 11) returns 1 to 10. The result is used only in the reddice = 0 branch, as the
        ' number of games the player misses.
        Dim x As Integer = Dice.Next(1, 11)
        ' reddice outcomes: 0 means several games (from x), 9 means the next game, any other value
        ' above 5 means out for this game, and anything else means out for the period.
        If reddice = 0 Then
            ' When x is 1, the singular text "Out next game" is used. Otherwise the count is
            ' shown, for example x = 4 gives "Out next 4 games".
            If x = 1 Then
                pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & hpenname & " won't be back this game, I don't think he'll play in the next one either..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next game +")
            Else
                pxp.Text = pxp.Text & "It looks really bad as they take him down the tunnel... I would say that " & hpenname & " will probably be out for a while..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next " & x & " games +")
            End If
            ' Scans rows 0 to 9 of both grids and compares names exactly. Defense is checked
            ' before offense on each row, and every matching row is updated, not only the first.
            Do While i <> 10
                If hpenname = Homedefense(0, i).Value Then
                    If x = 1 Then
                        hdINJstatus(i) = "Will miss next game"
                    Else
                        hdINJstatus(i) = "Will miss next " & x & " games"
                    End If
                ElseIf hpenname = Homeoffense(0, i).Value Then
                    If x = 1 Then
                        hoINJstatus(i) = "Will miss next game"
                    Else
                        hoINJstatus(i) = "Will miss next " & x & " games"
                    End If
                End If
                i = i + 1
            Loop
            i = 0
        ElseIf reddice = 9 Then
            pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & hpenname & " won't be back this game, I don't think he'd play in the next one either..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next game +")
            Do While i <> 10
                If hpenname = Homedefense(0, i).Value Then
                    hdINJstatus(i) = "Will miss next game"
                ElseIf hpenname = Homeoffense(0, i).Value Then
                    hoINJstatus(i) = "Will miss next game"
                End If
                i = i + 1
            Loop
            i = 0
        ElseIf reddice > 5 Then
            pxp.Text = pxp.Text & hpenname & " is headed down the tunnel, I think he's done for this game..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out for game +")
            Do While i <> 10
                If hpenname = Homedefense(0, i).Value Then
                    hdINJstatus(i) = "Left game - is OK"
                ElseIf hpenname = Homeoffense(0, i).Value Then
                    hoINJstatus(i) = "Left game - is OK"
                End If
                i = i + 1
            Loop
            i = 0
        Else
            pxp.Text = pxp.Text & "They're going to work on him there, I think he'll be back in this game later..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out for period +")
            Do While i <> 10
                If hpenname = Homedefense(0, i).Value Then
                    hdINJstatus(i) = "Left period - is OK"
                ElseIf hpenname = Homeoffense(0, i).Value Then
                    hoINJstatus(i) = "Left period - is OK"
                End If
                i = i + 1
            Loop
            i = 0
            ' Only the first match sets a flag, searched in the order defense 0 to 9, then offense
            ' 0 to 9. A name held in two cells flags only the earlier one.
            If hpenname = Homedefense(0, 0).Value Then
                hd0tempinj = True
            ElseIf hpenname = Homedefense(0, 1).Value Then
                hd1tempinj = True
            ElseIf hpenname = Homedefense(0, 2).Value Then
                hd2tempinj = True
            ElseIf hpenname = Homedefense(0, 3).Value Then
                hd3tempinj = True
            ElseIf hpenname = Homedefense(0, 4).Value Then
                hd4tempinj = True
            ElseIf hpenname = Homedefense(0, 5).Value Then
                hd5tempinj = True
            ElseIf hpenname = Homedefense(0, 6).Value Then
                hd6tempinj = True
            ElseIf hpenname = Homedefense(0, 7).Value Then
                hd7tempinj = True
            ElseIf hpenname = Homedefense(0, 8).Value Then
                hd8tempinj = True
            ElseIf hpenname = Homedefense(0, 9).Value Then
                hd9tempinj = True
            ElseIf hpenname = Homeoffense(0, 0).Value Then
                ho0tempinj = True
            ElseIf hpenname = Homeoffense(0, 1).Value Then
                ho1tempinj = True
            ElseIf hpenname = Homeoffense(0, 2).Value Then
                ho2tempinj = True
            ElseIf hpenname = Homeoffense(0, 3).Value Then
                ho3tempinj = True
            ElseIf hpenname = Homeoffense(0, 4).Value Then
                ho4tempinj = True
            ElseIf hpenname = Homeoffense(0, 5).Value Then
                ho5tempinj = True
            ElseIf hpenname = Homeoffense(0, 6).Value Then
                ho6tempinj = True
            ElseIf hpenname = Homeoffense(0, 7).Value Then
                ho7tempinj = True
            ElseIf hpenname = Homeoffense(0, 8).Value Then
                ho8tempinj = True
            ElseIf hpenname = Homeoffense(0, 9).Value Then
                ho9tempinj = True
            End If
        End If
        ' Runs for every outcome, marking the first matching slot OUT and striking its name
        ' through in the grid. If hpenname matches no cell, nothing is marked.
        If hpenname = Homedefense(0, 0).Value Then
            hdstatus(0) = "OUT"
            ' Builds a new 6.75-point bold, struck-through font for the cell each time.
            Homedefense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 1).Value Then
            hdstatus(1) = "OUT"
            Homedefense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 2).Value Then
            hdstatus(2) = "OUT"
            Homedefense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 3).Value Then
            hdstatus(3) = "OUT"
            Homedefense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 4).Value Then
            hdstatus(4) = "OUT"
            Homedefense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 5).Value Then
            hdstatus(5) = "OUT"
            Homedefense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 6).Value Then
            hdstatus(6) = "OUT"
            Homedefense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 7).Value Then
            hdstatus(7) = "OUT"
            Homedefense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 8).Value Then
            hdstatus(8) = "OUT"
            Homedefense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homedefense(0, 9).Value Then
            hdstatus(9) = "OUT"
            Homedefense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 0).Value Then
            hostatus(0) = "OUT"
            Homeoffense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 1).Value Then
            hostatus(1) = "OUT"
            Homeoffense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 2).Value Then
            hostatus(2) = "OUT"
            Homeoffense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 3).Value Then
            hostatus(3) = "OUT"
            Homeoffense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 4).Value Then
            hostatus(4) = "OUT"
            Homeoffense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 5).Value Then
            hostatus(5) = "OUT"
            Homeoffense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 6).Value Then
            hostatus(6) = "OUT"
            Homeoffense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 7).Value Then
            hostatus(7) = "OUT"
            Homeoffense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 8).Value Then
            hostatus(8) = "OUT"
            Homeoffense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf hpenname = Homeoffense(0, 9).Value Then
            hostatus(9) = "OUT"
            Homeoffense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        End If
        ' Places the restart faceoff from firstpenalty. "v" gives location 2 in zone 1, "h" gives
        ' location 9 in zone 4, and anything else gives centre ice, location 5 in zone 2.5.
        ' firstpenalty is cleared in every branch, so it never affects a later restart.
        If firstpenalty = "v" Then
            faceofflocation = 2
            zone = 1
            firstpenalty = ""
        ElseIf firstpenalty = "h" Then
            faceofflocation = 9
            zone = 4
            firstpenalty = ""
        Else
            faceofflocation = 5
            zone = 2.5
            firstpenalty = ""
        End If
        ' A pull button whose caption reads "REPLACE G" is shown again. Otherwise that team's
        ' change-goalie button is shown instead.
        If vpull.Text = "REPLACE G" Then
            vpull.Visible = True
        Else
            changevgoalie.Visible = True
        End If
        If hpull.Text = "REPLACE G" Then
            hpull.Visible = True
        Else
            Changehgoalie.Visible = True
        End If
        ' A "postboom" infractor sets only postboom, and skips both the delayed-penalty and
        ' period-end handling below.
        If infractor = "postboom" Then
            postboom = True
        Else
            ' With a delayed penalty pending, every action flag is cleared and faceoff stays
            ' false, so play goes to the delayed-penalty check. Otherwise delpengo is reset and a
            ' faceoff is queued. crunchtime appears twice in the list, which makes no difference.
            If DELAYEDPENALTY And delpengo = True Then
                pxp.Text = pxp.Text & " Time to check the delayed penalty..."
                vpulltime = False
                hpulltime = False
                vpull.Visible = False
                hpull.Visible = False
                crunchtime = False
                vinjurytwo = False
                faceoff = False
                faceoffaction = False
                actiondice = False
                hinjurytwo = False
                injuryboth = False
                fightingtwo = False
                shotchance = False
                aftershot = False
                crunchtime = False
            Else
                delpengo = False
                faceoff = True
            End If
            ' The time test runs after the faceoff choice and overrides it. At "00:00", even the
            ' faceoff just set to True is cleared and periodend is raised. Any other time, such as
            ' "00:01", leaves the faceoff in place.
            If time = "00:00" Then
                vpulltime = False
                hpulltime = False
                vpull.Visible = False
                hpull.Visible = False
                crunchtime = False
                vinjurytwo = False
                faceoff = False
                faceoffaction = False
                actiondice = False
                hinjurytwo = False
                injuryboth = False
                fightingtwo = False
                shotchance = False
                aftershot = False
                crunchtime = False
                periodend = True
            End If
        End If
    End Sub

End Class
