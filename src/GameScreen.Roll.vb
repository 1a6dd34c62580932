Imports System.Reflection

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drops the puck at faceofflocation. The next line in the rotation sends a taker for each
    ''' side, the red die gives the draw to the visitors (0 to 4) or the home side (5 to 9), and
    ''' VESfaceoffwin or HESfaceoffwin names who comes away with the puck. A centre-ice draw ends
    ''' up on the winner's side of the red line. Then the action dice take over.
    ''' </summary>
    Sub Faceoffroll()
        faceoff = False
        aftershot = False
        isabreakaway = False
        assist1 = ""
        assist2 = ""
        faceoffline += 1
        If faceoffline < 1 Or faceoffline > 4 Then
            faceoffline = 1
        End If
        vfaceofftaker = Faceofftaker(True)
        hfaceofftaker = Faceofftaker(False)
        Dim spot As Label = Faceoffspot()
        Hidemarkers()
        If reddice < 5 Then
            vfow += 1
            VESfaceoffwin()
            vpossession = True
            passdefender = hfaceofftaker
            pxp.Text = vfaceofftaker & " wins the faceoff from " & hfaceofftaker
            spot.Text = vraw(1)
            spot.BackColor = visitorname.BackColor
            spot.ForeColor = visitorname.ForeColor
            SwitchTab1()
        Else
            hfow += 1
            HESfaceoffwin()
            vpossession = False
            passdefender = vfaceofftaker
            pxp.Text = hfaceofftaker & " wins the faceoff from " & vfaceofftaker
            spot.Text = hraw(1)
            spot.BackColor = homename.BackColor
            spot.ForeColor = homename.ForeColor
            SwitchTab2()
        End If
        If alternateFOwinner <> "" Then
            puckcarrier = alternateFOwinner
            pxp.Text = pxp.Text & ", drawing it back to " & puckcarrier & "..."
        Else
            puckcarrier = faceoffwinner
            pxp.Text = pxp.Text & ", and " & puckcarrier & " comes away with the puck..."
        End If
        spot.Visible = True
        Select Case faceofflocation
            Case 1, 2
                zone = 1
            Case 3, 4
                zone = 2
            Case 6, 7
                zone = 3
            Case 8, 9
                zone = 4
            Case Else
                If vpossession = True Then
                    zone = 2
                Else
                    zone = 3
                End If
        End Select
        TeamStatBox(2, 10).Value = Math.Round(vfow * 100 / (vfow + hfow))
        TeamStatBox(2, 11).Value = 100 - TeamStatBox(2, 10).Value
        Faceoffsound()
        actiondice = True
    End Sub

    ''' <summary>
    ''' The rink spot of each faceofflocation: 1 and 2 in zone 1, 3 and 4 in zone 2, 5 at centre,
    ''' 6 and 7 in zone 3, 8 and 9 in zone 4.
    ''' </summary>
    Private Function Faceoffspot() As Label
        Select Case faceofflocation
            Case 1
                Return vhicircle
            Case 2
                Return vlocircle
            Case 3
                Return v2circlehi
            Case 4
                Return v2circlelo
            Case 6
                Return h3circlehi
            Case 7
                Return h3circlelo
            Case 8
                Return hhicircle
            Case 9
                Return hlocircle
            Case Else
                Return center
        End Select
    End Function

    ''' <summary>
    ''' The first dressed skater of the faceoff line, forwards before defence. A line with nobody
    ''' left to take the draw passes it to the next line.
    ''' </summary>
    Private Function Faceofftaker(visitors As Boolean) As String
        For tries As Integer = 0 To 3
            Dim line As Integer = (faceoffline - 1 + tries) Mod 4 + 1
            For row As Integer = 0 To 19
                Dim grid As DataGridView = Rostergrid(visitors, row)
                If CStr(grid(1, row Mod 10).Value) = CStr(line) And Dressed(visitors, row) Then
                    Return grid(0, row Mod 10).Value
                End If
            Next
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The grid that holds roster row 0 to 19 of a side: forwards, then defence.
    ''' </summary>
    Private Function Rostergrid(visitors As Boolean, row As Integer) As DataGridView
        If visitors Then
            Return If(row < 10, visitoroffense, visitordefense)
        End If
        Return If(row < 10, Homeoffense, Homedefense)
    End Function

    ''' <summary>
    ''' Whether the skater in roster row 0 to 19 (forwards, then defence) can play: a name, not
    ''' out of the game and not in the penalty box.
    ''' </summary>
    Private Function Dressed(visitors As Boolean, row As Integer) As Boolean
        Dim name As String
        Dim status As String
        If visitors Then
            name = If(row < 10, visitoroffense(0, row).Value, visitordefense(0, row - 10).Value)
            status = If(row < 10, vostatus(row), vdstatus(row - 10))
            Return name.Substring(0, 1) <> " " And status <> "OUT" And name <> vpen1check And name <> vpen2check And name <> vpen3check And name <> vpen4check
        End If
        name = If(row < 10, Homeoffense(0, row).Value, Homedefense(0, row - 10).Value)
        status = If(row < 10, hostatus(row), hdstatus(row - 10))
        Return name.Substring(0, 1) <> " " And status <> "OUT" And name <> hpen1check And name <> hpen2check And name <> hpen3check And name <> hpen4check
    End Function

    ''' <summary>
    ''' Hides every rink spot, the same list DumpthePuck clears, so that only the spot shown
    ''' next marks the puck.
    ''' </summary>
    Private Sub Hidemarkers()
        For Each spot As Label In {center, vhibb, vlobb, vcrease, vmid, vhicircle, vlocircle, v2hibb, v2lobb, v2circlehi, v2circlelo,
                                   vhiwin, vlowin, v2cwinhi, v2cwinlo, hhibb, hlobb, hcrease, hmid, hhicircle, hlocircle,
                                   h3hibb, h3lobb, h3circlehi, h3circlelo, hhiwin, hlowin, h3cwinhi, h3cwinlo}
            spot.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' The action chart: the red and white dice (00 to 99) and the zone choose the next play of
    ''' the side with the puck. Any zone can bring a penalty roll (and through it the rare plays),
    ''' the puck out of play, a turnover or a battle on the boards. The rest are the carries and
    ''' passes that the zone allows: dump-ins, long passes and breakaways from the defending end
    ''' and the neutral zone only, and, for a side on the power play outside the attacking zone,
    ''' the rushes that its power-play branches handle. The strategy of the side with the puck
    ''' shifts those ranges by three: Aggressive (A) toward carries, long passes and breakaways,
    ''' Conservative (C) toward safe passes and dump-ins.
    ''' </summary>
    Function Actionchartplay() As String
        Dim chart As Integer = reddice * 10 + whitedice
        Dim attacking As Boolean
        Dim defending As Boolean
        Dim powerplay As Boolean
        If vpossession = True Then
            attacking = zone = 4
            defending = zone = 1
            powerplay = VPOWERPLAY Or VPOWERPLAY2
        Else
            attacking = zone = 1
            defending = zone = 4
            powerplay = HPOWERPLAY Or HPOWERPLAY2
        End If
        Dim strategy As String = If(vpossession, VSTRATEGYBOX.Text, HSTRATEGYBOX.Text)
        Dim lean As Integer = If(strategy = "A", 3, If(strategy = "C", -3, 0))
        Select Case chart
            Case 0 To 7
                Return "Penaltyroll"
            Case 8 To 10
                Return "PoP"
            Case 11 To 20
                Return "Turnover"
            Case 21 To 28
                Return "Boardbattle"
        End Select
        If attacking Then
            Select Case chart
                Case 29 To 52
                    Return "Carryone"
                Case 53 To 66 + lean
                    Return "Carrytwo"
                Case 67 + lean To 82 - lean
                    Return "Passoneclean"
                Case 83 - lean To 92
                    Return "Passtwoclean"
                Case Else
                    Return "Passtwo"
            End Select
        ElseIf powerplay Then
            Select Case chart
                Case 29 To 60
                    Return "Carryone"
                Case 61 To 88 + lean
                    Return "Carrytwo"
                Case 89 + lean To 95 - lean
                    Return "DumpthePuck"
                Case Else
                    Return "Breakawaypass"
            End Select
        ElseIf defending Then
            Select Case chart
                Case 29 To 44
                    Return "Carryone"
                Case 45 To 56 + lean
                    Return "Carrytwo"
                Case 57 + lean To 70 - lean
                    Return "Passoneclean"
                Case 71 - lean To 78
                    Return "Passtwoclean"
                Case 79 To 84
                    Return "Passtwo"
                Case 85 To 93 - lean
                    Return "DumpthePuck"
                Case 94 - lean To 97
                    Return "Breakawaypass"
                Case Else
                    Return "Breakawaycarry"
            End Select
        Else
            Select Case chart
                Case 29 To 48
                    Return "Carryone"
                Case 49 To 62 + lean
                    Return "Carrytwo"
                Case 63 + lean To 80
                    Return "Passoneclean"
                Case 81 To 91 - lean
                    Return "DumpthePuck"
                Case 92 - lean To 96
                    Return "Breakawaypass"
                Case Else
                    Return "Breakawaycarry"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Runs the play the action chart picks. A new play ends the scramble after a shot, so the
    ''' clock runs again; DumpthePuck is the one play that leaves the clock to its caller.
    ''' </summary>
    Sub Actionchart()
        actiondice = False
        aftershot = False
        Select Case Actionchartplay()
            Case "Penaltyroll"
                Penaltyroll()
            Case "PoP"
                PoP()
            Case "Turnover"
                Turnover()
            Case "Boardbattle"
                Boardbattle()
            Case "Carryone"
                Carryone()
            Case "Carrytwo"
                Carrytwo()
            Case "Passoneclean"
                Passoneclean()
            Case "Passtwoclean"
                Passtwoclean()
            Case "Passtwo"
                Passtwo()
            Case "Breakawaypass"
                Breakawaypass()
            Case "Breakawaycarry"
                Breakawaycarry()
            Case "DumpthePuck"
                DumpthePuck()
                Checkclock()
        End Select
    End Sub

    ''' <summary>
    ''' The puck carrier shoots: a slap shot from the point, a wrist shot from anywhere else.
    ''' shotrating is his G% with the team's bonus (vraw/hraw(130)) for an extra attacker and for
    ''' each man advantage, plus 10 on a breakaway, as the rushes rate their shots.
    ''' </summary>
    Sub Shotattempt()
        shotchance = False
        Dim slot As Integer = Playerslot(vpossession, puckcarrier)
        shotrating = 0
        If vpossession = True Then
            If slot > 10 Then
                shotrating = visitordefense(2, slot - 11).Value
            ElseIf slot > 0 Then
                shotrating = visitoroffense(2, slot - 1).Value
            End If
            If vgk.Visible = False Then
                shotrating = shotrating + CInt(vraw(130))
            End If
            If VPOWERPLAY = True And VPOWERPLAY2 = False Then
                shotrating = shotrating + CInt(vraw(130))
            End If
            If VPOWERPLAY2 = True And VPOWERPLAY = False Then
                shotrating = shotrating + CInt(vraw(130)) + CInt(vraw(130))
            End If
        Else
            If slot > 10 Then
                shotrating = Homedefense(2, slot - 11).Value
            ElseIf slot > 0 Then
                shotrating = Homeoffense(2, slot - 1).Value
            End If
            If hgk.Visible = False Then
                shotrating = shotrating + CInt(hraw(130))
            End If
            If HPOWERPLAY = True And HPOWERPLAY2 = False Then
                shotrating = shotrating + CInt(hraw(130))
            End If
            If HPOWERPLAY2 = True And HPOWERPLAY = False Then
                shotrating = shotrating + CInt(hraw(130)) + CInt(hraw(130))
            End If
        End If
        If isabreakaway = True Then
            shotrating = shotrating + 10
        End If
        If hhiwin.Visible Or hlowin.Visible Or vhiwin.Visible Or vlowin.Visible Then
            pxp.Text = puckcarrier & " winds up from the point... and SHOOTS!"
            Slapshot()
        Else
            pxp.Text = puckcarrier & " SHOOTS!"
            Wristshot()
        End If
        shotaction = True
    End Sub

    ''' <summary>
    ''' Decides the shot against the goalie in net. The red and white dice (00 to 99) score when
    ''' under shotrating plus the goalie's ADJ and MOD (an empty net adds 50). Otherwise the yellow
    ''' die: 0-3 a frozen save, 4-5 a rebound, 6 a save the defence gathers, 7 a loose puck, 8 a
    ''' shot that hurts the goalie, 9 (or any miss on an empty net) wide or off the post. The
    ''' shooter is credited with every shot and loses the credit when he misses the net; a shot on
    ''' goal also counts for his team and against the goalie.
    ''' </summary>
    Sub Shotresult()
        shotaction = False
        isabreakaway = False
        Dim visitors As Boolean = vpossession
        Dim goalies As DataGridView = If(visitors, Homegoalie, visitorgoalie)
        Dim inNet As Integer = Goalieinnet(Not visitors)
        Dim goalie As String = "the goalie"
        Dim chance As Integer = shotrating + 50
        If inNet > 0 Then
            goalie = goalies(0, inNet - 1).Value
            chance = shotrating + CInt(goalies(1, inNet - 1).Value) + CInt(goalies(2, inNet - 1).Value)
        End If
        If visitors Then
            Vshotcredit()
        Else
            Hshotcredit()
        End If
        If reddice * 10 + whitedice < chance Then
            Shotongoal(visitors, inNet, True)
            Goalscored()
        ElseIf inNet = 0 Or yellowdice = 9 Then
            If visitors Then
                VshotANTIcredit()
            Else
                HshotANTIcredit()
            End If
            If whitedice < 3 Then
                pxp.Text = pxp.Text & " PING! Off the post! The puck is loose..."
                Pipesound()
                Loosepuck()
            Else
                Hidemarkers()
                pxp.Text = pxp.Text & " Wide of the net... it's gathered by "
                Wideshotsound()
                Drebound()
            End If
        Else
            Shotongoal(visitors, inNet, False)
            Select Case yellowdice
                Case 0 To 3
                    pxp.Text = pxp.Text & " Save by " & goalie & "!"
                    If yellowdice < 2 Then
                        Glovewhistle()
                    Else
                        Savewhistle()
                    End If
                    Postsave()
                Case 4, 5
                    Hidemarkers()
                    pxp.Text = pxp.Text & " " & goalie & " kicks it out... to "
                    If postfifthshot = True Then
                        Drebound()
                    Else
                        Orebound()
                    End If
                Case 6
                    Hidemarkers()
                    pxp.Text = pxp.Text & " Save by " & goalie & ", and the rebound goes to "
                    Drebound()
                Case 7
                    pxp.Text = pxp.Text & " " & goalie & " can't hold it, the puck is loose!"
                    Puckloosesound()
                    Loosepuck()
                Case Else
                    hurtgoalie = goalie
                    pxp.Text = pxp.Text & " It catches " & goalie & " up high! "
                    Posthurt()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A shot that leaves the puck loose goes to a battle on the boards, whose text follows the
    ''' shot's result in the line.
    ''' </summary>
    Private Sub Loosepuck()
        Dim shot As String = pxp.Text
        aftershot = True
        Boardbattle()
        pxp.Text = shot & " " & pxp.Text
    End Sub

    ''' <summary>
    ''' The goalie in net for a side, 1 to 3, or 0 when the net is empty.
    ''' </summary>
    Private Function Goalieinnet(visitors As Boolean) As Integer
        If visitors Then
            Return If(vgoalie1in, 1, If(vgoalie2in, 2, If(vgoalie3in, 3, 0)))
        End If
        Return If(hgoalie1in, 1, If(hgoalie2in, 2, If(hgoalie3in, 3, 0)))
    End Function

    ''' <summary>
    ''' A player's slot in the per-game counters: offense rows are 1 to 10, defence rows 11 to
    ''' 20; 0 when the name is on neither grid.
    ''' </summary>
    Private Function Playerslot(visitors As Boolean, name As String) As Integer
        For row As Integer = 0 To 9
            If name = If(visitors, visitoroffense, Homeoffense)(0, row).Value Then Return row + 1
        Next
        For row As Integer = 0 To 9
            If name = If(visitors, visitordefense, Homedefense)(0, row).Value Then Return row + 11
        Next
        Return 0
    End Function

    ''' <summary>
    ''' One of the game counters kept in modGlobals (such as v3g, h14ppg, vg2sv or hpen1type), by
    ''' its name.
    ''' </summary>
    Private Function Gamefield(name As String) As FieldInfo
        Return GetType(modGlobals).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Private Function Addtostat(name As String, amount As Integer) As Integer
        Dim counter As FieldInfo = Gamefield(name)
        counter.SetValue(Nothing, CInt(counter.GetValue(Nothing)) + amount)
        Return counter.GetValue(Nothing)
    End Function

    ''' <summary>
    ''' Counts a shot on goal for the shooting side (total, scoreboard, team stat box) and, with a
    ''' goalie in net, for him: shots, goals against or saves, save percentage, his scoresheet row,
    ''' which lights up as a skater's does.
    ''' </summary>
    Private Sub Shotongoal(visitors As Boolean, inNet As Integer, scored As Boolean)
        If visitors Then
            vshots += 1
            vshotscoreboard.Text = vshots
            TeamStatBox(6, 6).Value = vshots
        Else
            hshots += 1
            hshotscoreboard.Text = hshots
            TeamStatBox(6, 7).Value = hshots
        End If
        If inNet = 0 Then
            Exit Sub
        End If
        Dim goalie As String = If(visitors, "hg", "vg") & inNet
        Dim sheet As DataGridView = If(visitors, hgscoresheet, vgscoresheet)
        Dim shots As Integer = Addtostat(goalie & "sh", 1)
        Dim against As Integer = Addtostat(goalie & "ga", If(scored, 1, 0))
        Dim saves As Integer = Addtostat(goalie & "sv", If(scored, 0, 1))
        Gamefield(goalie & "svp").SetValue(Nothing, Math.Round(CDec(saves * 100 / shots)))
        sheet(0, inNet - 1).Value = against
        sheet(1, inNet - 1).Value = shots
        sheet(2, inNet - 1).Value = saves
        sheet(3, inNet - 1).Value = Gamefield(goalie & "svp").GetValue(Nothing)
        Lightrow(sheet, inNet - 1)
    End Sub

    ''' <summary>
    ''' The puck carrier's goal: score and scoreboard, the scorer's goal and his assistants'
    ''' assists with points and, at even strength or short-handed, both sides' +/- on the
    ''' scoresheets, the period's goals, power-play and short-handed goals (a power-play goal ends
    ''' the short side's earliest minor), the game-winning goal, the scoring summary and the horn.
    ''' A centre-ice faceoff follows; in overtime the goal ends the game.
    ''' </summary>
    Sub Goalscored()
        Dim visitors As Boolean = vpossession
        Dim side As String = If(visitors, "v", "h")
        Dim team() As String = If(visitors, vraw, hraw)
        Dim powerplay As Boolean = If(visitors, VPOWERPLAY Or VPOWERPLAY2, HPOWERPLAY Or HPOWERPLAY2)
        Dim shorthanded As Boolean = If(visitors, HPOWERPLAY Or HPOWERPLAY2, VPOWERPLAY Or VPOWERPLAY2)
        Dim scorer As Integer = Playerslot(visitors, puckcarrier)
        Dim score As Integer
        If visitors Then
            vscore += 1
            score = vscore
            vscoreboard.Text = vscore
            vgoal(vscore) = CStr(scorer)
        Else
            hscore += 1
            score = hscore
            hscoreboard.Text = hscore
            hgoal(hscore) = CStr(scorer)
        End If
        ClearGWG()
        Creditpoint(visitors, scorer, "g", 1)
        Dim assists As String = ""
        Dim onscore As New List(Of Integer) From {scorer}
        For Each helper As String In {assist1, assist2}
            Dim slot As Integer = Playerslot(visitors, helper)
            If helper <> "" AndAlso helper <> puckcarrier AndAlso slot > 0 AndAlso Not assists.Contains(helper) Then
                Creditpoint(visitors, slot, "a", 2)
                onscore.Add(slot)
                assists = If(assists = "", helper, assists & ", " & helper)
            End If
        Next
        If Not powerplay Then
            Creditplusminus(visitors, onscore)
        End If

        Dim row As Integer = If(visitors, 2, 3)
        TeamStatBox(Math.Min(period, 4) + 1, row).Value = Addtostat(side & Math.Min(period, 4) & "pgoals", 1)
        TeamStatBox(6, row).Value = score
        Dim strength As String = ""
        If powerplay Then
            strength = " (PPG)"
            Addtostat(side & scorer & "ppg", 1)
            TeamStatBox(4, If(visitors, 10, 11)).Value = Addtostat(side & "ppg", 1)
            Releaseminor(If(visitors, "h", "v"))
        ElseIf shorthanded Then
            strength = " (SHG)"
            Addtostat(side & scorer & "shg", 1)
            Addtostat(side & "shg", 1)
        End If
        Scoresummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & team(1) & " " & puckcarrier & If(assists = "", " (unassisted)", " (" & assists & ")") & strength)
        pxp.Text = pxp.Text & " GOAL!!! " & puckcarrier & " scores for " & team(129) & "!" & If(assists = "", "", " Assisted by " & assists & ".")
        If visitors Then
            Roadgoalsound()
        Else
            Goalhorn()
        End If

        assist1 = ""
        assist2 = ""
        aftershot = False
        multirebound = False
        postthirdshot = False
        postfourthshot = False
        postfifthshot = False
        actiondice = False
        shotchance = False
        Stoppagegoaliebuttons()
        If period > 3 Then
            Gameendaction()
        Else
            faceofflocation = 5
            zone = 2.5
            faceoff = True
        End If
    End Sub

    ''' <summary>
    ''' A goal (column 1) or an assist (column 2) for the player in a slot, with its point, on his
    ''' scoresheet row.
    ''' </summary>
    Private Sub Creditpoint(visitors As Boolean, slot As Integer, stat As String, column As Integer)
        If slot = 0 Then
            Exit Sub
        End If
        Creditstat(visitors, slot, stat, column, 1)
        Creditstat(visitors, slot, "p", 3, 1)
    End Sub

    ''' <summary>
    ''' +/- at a goal that is not a power-play goal: +1 to each skater of the scoring side on the
    ''' ice, -1 to each of the side scored on. On the ice are the dressed skaters of the line of
    ''' the last faceoff and, for the scoring side, the scorer and his assistants (slots).
    ''' </summary>
    Private Sub Creditplusminus(visitors As Boolean, slots As List(Of Integer))
        For Each side As Boolean In {visitors, Not visitors}
            For row As Integer = 0 To 19
                Dim grid As DataGridView = Rostergrid(side, row)
                If (CStr(grid(1, row Mod 10).Value) = CStr(faceoffline) And Dressed(side, row)) Or (side = visitors And slots.Contains(row + 1)) Then
                    Creditstat(side, row + 1, "pm", 4, If(side = visitors, 1, -1))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds an amount to a player's game counter (such as v3g or h14pm) and shows the total in a
    ''' column of his scoresheet row, which lights up.
    ''' </summary>
    Private Sub Creditstat(visitors As Boolean, slot As Integer, stat As String, column As Integer, amount As Integer)
        Dim sheet As DataGridView
        If slot > 10 Then
            sheet = If(visitors, vdscoresheet, hdscoresheet)
        Else
            sheet = If(visitors, voscoresheet, hoscoresheet)
        End If
        Dim row As Integer = (slot - 1) Mod 10
        sheet(column, row).Value = Addtostat(If(visitors, "v", "h") & slot & stat, amount)
        Lightrow(sheet, row)
    End Sub

    ''' <summary>
    ''' A scoresheet row's text turns from black to light yellow once it has something to show,
    ''' and the whole row is repainted (Mono repaints only the cells written since).
    ''' </summary>
    Private Sub Lightrow(sheet As DataGridView, row As Integer)
        sheet.Rows(row).DefaultCellStyle.ForeColor = Color.LightYellow
        sheet.Rows(row).DefaultCellStyle.SelectionForeColor = Color.LightYellow
        sheet.InvalidateRow(row)
    End Sub

    ''' <summary>
    ''' Ends the earliest-started minor of a side ("v" or "h") after a power-play goal against it:
    ''' the slot is emptied as the clock empties it, and the power play is worked out again.
    ''' </summary>
    Private Sub Releaseminor(side As String)
        Dim earliest As Integer = 0
        For slot As Integer = 1 To 4
            If Gamefield(side & "pen" & slot & "type").GetValue(Nothing) = "min" And Gamefield(side & "pen" & slot & "check").GetValue(Nothing) <> "---" And
                (earliest = 0 OrElse Gamefield(side & "pen" & slot & "order").GetValue(Nothing) < Gamefield(side & "pen" & earliest & "order").GetValue(Nothing)) Then
                earliest = slot
            End If
        Next
        If earliest = 0 Then
            Exit Sub
        End If
        Gamefield(side & "pen" & earliest & "time").SetValue(Nothing, "0:00")
        Gamefield(side & "pen" & earliest & "check").SetValue(Nothing, "---")
        Gamefield(side & "pen" & earliest & "order").SetValue(Nothing, 9999)
        Controls(side & "box" & earliest).Text = "0:00  ---"
        vboxtotal = 0
        hboxtotal = 0
        AwardingPP()
    End Sub

    ''' <summary>
    ''' At a stoppage each side is offered its goalie: a pulled one back (the pull button reads
    ''' "REPLACE G"), otherwise a change in net.
    ''' </summary>
    Private Sub Stoppagegoaliebuttons()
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
    End Sub

    ''' <summary>
    ''' Settles the scuffle by the benches that rarePlaysChart starts: with a whistle the officials
    ''' stop play for a centre-ice faceoff (a dual scuffle brings a warning to both benches),
    ''' without one play goes on. The clock runs either way.
    ''' </summary>
    Sub Scufflesettle()
        If scuffleTimeWhistle = True Then
            If infractor = "dual" Then
                pxp.Text = "Both teams are in on it... the officials blow the play dead and warn both benches."
                infractor = ""
            Else
                pxp.Text = "The whistle goes as the officials step in to break it up..."
            End If
            Manywhistlessound()
            Stoppagegoaliebuttons()
            faceofflocation = 5
            zone = 2.5
            faceoff = True
        Else
            pxp.Text = "The officials pull the players apart and play goes on..."
            actiondice = True
        End If
        scuffleTime = False
        scuffleTimeWhistle = False
        Checkclock()
    End Sub
End Class
