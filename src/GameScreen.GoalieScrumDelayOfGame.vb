' Plays out stoppages in the game: goalieScrumTime picks a skater and an opposing goalie, posts a
' random scrum line and sets goaliescrumresolve, while goalieScrumresolution calls the scrum off
' with no penalties, hides whichever puck-marker group is showing and sets faceofflocation and
' zone for the restart. DelayofGame either hands off to PoP or writes a two-minute minor into the
' first free penalty slot of the side in possession, logs it to Pensummary and calls AwardingPP.
' PucktoFace picks one skater from each side's grid, makes the one without the puck the injured
' player and flips possession to that side. The scrum resolution and both penalty branches end
' with the same delayed-penalty step: with a delayed penalty pending they keep faceoff False and
' clear the play flags, otherwise they clear delpengo and set faceoff.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub goalieScrumTime()
        Dim scrumGoalie As String = ""
        Dim scrumPlayer As String = ""
        ' The side in possession is named from puckcarrier and the other side from passdefender,
        ' and both are set before HighLine is called.
        If vpossession = True Then
            vpenname = puckcarrier
            hpenname = passdefender
        Else
            hpenname = puckcarrier
            vpenname = passdefender
        End If
        HighLine()
        ' The skater and goalie always come from opposite teams. A hidden vgk pairs a visitor
        ' skater with the home goalie, and a hidden hgk does the reverse. With both shown, a zone
        ' below 2.5 (for example zone 2) pairs a home skater with the visitor goalie, and a higher
        ' zone pairs a visitor skater with the home goalie.
        If vgk.Visible = False Then
            scrumPlayer = vpennameHIGHLINE
            ' The goalie's name comes from column 0 of the Homegoalie grid: row 0 when hgoalie1in
            ' is set, row 1 when hgoalie2in is set, and row 2 otherwise. Each fragment starts with
            ' a space so it can follow a word directly.
            If hgoalie1in = True Then
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 0).Value
            ElseIf hgoalie2in = True Then
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 1).Value
            Else
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 2).Value
            End If
        ElseIf hgk.Visible = False Then
            scrumPlayer = hpennameHIGHLINE
            If vgoalie1in = True Then
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 0).Value
            ElseIf vgoalie2in = True Then
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 1).Value
            Else
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 2).Value
            End If
        ElseIf zone < 2.5 Then
            scrumPlayer = hpennameHIGHLINE
            If vgoalie1in = True Then
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 0).Value
            ElseIf vgoalie2in = True Then
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 1).Value
            Else
                scrumGoalie = " the " & vraw(129) & " goalie, " & Me.visitorgoalie.Item(0, 2).Value
            End If
        Else
            scrumPlayer = vpennameHIGHLINE
            If hgoalie1in = True Then
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 0).Value
            ElseIf hgoalie2in = True Then
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 1).Value
            Else
                scrumGoalie = " the " & hraw(129) & " goalie, " & Me.Homegoalie.Item(0, 2).Value
            End If
        End If
        Manywhistlessound()
        ' Cases 1 to 4 are fixed lines, and any other roll falls to Case Else. The sentences rely
        ' on the leading space in scrumGoalie, so words such as "with" and "Now" before it carry
        ' no trailing space.
        Select Case Dice.Next(1, 6)
            Case 1
                pxp.Text = "Now we have an altercation... " & scrumPlayer & " is exchanging words with" & scrumGoalie & "! Big scrum developing!"
            Case 2
                pxp.Text = "Oh! Now " & scrumPlayer & " gives a little shove behind the play to" & scrumGoalie & "! Players are coming together..."
            Case 3
                pxp.Text = "Oh! Now" & scrumGoalie & ", has a few words for " & scrumPlayer & " away from the crease! Everyone's coming together..."
            Case 4
                pxp.Text = "Oh! Now after the whistle " & scrumPlayer & " is exchanging slashes with" & scrumGoalie & "! We've got bodies coming together..."
            Case Else
                pxp.Text = "Now " & scrumPlayer & " and" & scrumGoalie & " are having a bit of a conversation... This attracts a crowd..."
        End Select
        ' goaliescrumresolve is only set here. goalieScrumTime posts the scrum but does not settle
        ' it.
        goaliescrumresolve = True
    End Sub
    Public Sub goalieScrumresolution()
        ' Both goalie-change buttons are re-enabled. The first marker group in the ElseIf chain
        ' that has a visible control decides the restart. If no group is visible, faceofflocation
        ' and zone keep their previous values.
        Longwhistle()
        pxp.Text = "...and it took a minute, but the referees seem to have calmed the situation down. All the players are separated... No penalties."
        changevgoalie.Visible = True
        Changehgoalie.Visible = True
        ' The vhi/vcrease group and the vlo/vmid group always give zone 2, with faceofflocation 3
        ' (hi) or 4 (lo). The hhi/hcrease group and the hlo/hmid group always give zone 3, with 6
        ' (hi) or 7 (lo). Only the group that matched is hidden.
        If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Or vcrease.Visible = True Then
            vhibb.Visible = False
            vhicircle.Visible = False
            vhiwin.Visible = False
            vcrease.Visible = False
            faceofflocation = 3
            zone = 2
        ElseIf vlobb.Visible = True Or vlocircle.Visible = True Or vlowin.Visible = True Or vmid.Visible = True Then
            vlobb.Visible = False
            vlocircle.Visible = False
            vlowin.Visible = False
            vmid.Visible = False
            faceofflocation = 4
            zone = 2
        ElseIf v2circlehi.Visible = True Or v2cwinhi.Visible = True Or v2hibb.Visible = True Then
            v2circlehi.Visible = False
            v2cwinhi.Visible = False
            v2hibb.Visible = False
            ' The v2 and h3 groups depend on possession. Visitor possession gives zone 3 with 6
            ' for hi or 7 for lo, and home possession gives zone 2 with 3 or 4. For example,
            ' v2cwinlo visible with vpossession True gives faceofflocation 7 and zone 3.
            If vpossession = True Then
                faceofflocation = 6
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        ElseIf v2circlelo.Visible = True Or v2cwinlo.Visible = True Or v2lobb.Visible = True Then
            v2circlelo.Visible = False
            v2cwinlo.Visible = False
            v2lobb.Visible = False
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 4
                zone = 2
            End If
        ElseIf h3circlehi.Visible = True Or h3cwinhi.Visible = True Or h3hibb.Visible = True Then
            h3circlehi.Visible = False
            h3cwinhi.Visible = False
            h3hibb.Visible = False
            If vpossession = True Then
                faceofflocation = 6
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        ElseIf h3circlelo.Visible = True Or h3cwinlo.Visible = True Or h3lobb.Visible = True Then
            h3circlelo.Visible = False
            h3cwinlo.Visible = False
            h3lobb.Visible = False
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 4
                zone = 2
            End If
        ElseIf hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Or hcrease.Visible = True Then
            hhibb.Visible = False
            hhicircle.Visible = False
            hhiwin.Visible = False
            hcrease.Visible = False
            faceofflocation = 6
            zone = 3
        ElseIf hlobb.Visible = True Or hlocircle.Visible = True Or hlowin.Visible = True Or hmid.Visible = True Then
            hlobb.Visible = False
            hlocircle.Visible = False
            hlowin.Visible = False
            hmid.Visible = False
            faceofflocation = 7
            zone = 3
        ElseIf center.Visible = True Then
            center.Visible = False
            ' The center marker splits across sides. Visitor possession gives the lo spot 7 in
            ' zone 3, and home possession gives the hi spot 3 in zone 2.
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        End If
        ' Clears the assists and the carrier so the restart begins with no one holding the puck.
        assist1 = ""
        assist2 = ""
        puckcarrier = ""
        aftershot = False

        ' When both DELAYEDPENALTY and delpengo are True, faceoff stays False and the pull,
        ' injury, fight and shot flags are cleared, so no faceoff starts from here. Otherwise
        ' delpengo is dropped and faceoff is set for the restart.
        If DELAYEDPENALTY = True And delpengo = True Then
            pxp.Text = pxp.Text & " But we do still have the delayed penalty..."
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
    End Sub
    Public Sub DelayofGame()
        If vpossession = True Then
            ' And binds tighter than Or. PoP is called when the carrier is DELPENPLAYER, when zone
            ' is 4, or when all four visitor penalty slots are filled, so a penalty is written
            ' only while a slot is free.
            If puckcarrier = DELPENPLAYER Or zone = 4 Or vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                PoP()
            Else
                pxp.Text = puckcarrier & " chips the puck up and out of play... Oh no! That's a delay of game penalty against " & puckcarrier & "!"
                Outsticksound()
                Clockrollspecial()
                ' vpenname names the penalized visitor for the summary line and the box label
                ' below.
                vpenname = puckcarrier
                ' For each team, a pull button whose caption reads "REPLACE G" is shown. Otherwise
                ' that team's goalie-change button is shown.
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
                faceoffline = -1
                ' vboxtotal is 1 higher while Vassignminorpen runs. Both counters are zeroed again
                ' before AwardingPP.
                vboxtotal = vboxtotal + 1
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - delay of game")
                Vassignminorpen()
                ' Fills the first slot still marked "---". The Else writes slot 4 without testing
                ' it, which holds because the check at the top sends a full box to PoP. For
                ' example, with slots 1 and 2 taken and vpenorder 5, the penalty goes to slot 3
                ' with vpen3order 6.
                If vpen1check = "---" Then
                    vpen1check = vpenname
                    vpen1type = "min"
                    vpen1time = "2:00"
                    vbox1.Text = vpen1time & "  " & vpenname
                    vpenorder = vpenorder + 1
                    vpen1order = vpenorder
                ElseIf vpen2check = "---" Then
                    vpen2check = vpenname
                    vpen2type = "min"
                    vpen2time = "2:00"
                    vbox2.Text = vpen2time & "  " & vpenname
                    vpenorder = vpenorder + 1
                    vpen2order = vpenorder
                ElseIf vpen3check = "---" Then
                    vpen3check = vpenname
                    vpen3type = "min"
                    vpen3time = "2:00"
                    vbox3.Text = vpen3time & "  " & vpenname
                    vpenorder = vpenorder + 1
                    vpen3order = vpenorder
                Else
                    vpen4check = vpenname
                    vpen4type = "min"
                    vpen4time = "2:00"
                    vbox4.Text = vpen4time & "  " & vpenname
                    vpenorder = vpenorder + 1
                    vpen4order = vpenorder
                End If
                ' A visitor minor restarts at faceofflocation 2 in zone 1. The home branch uses 9
                ' and zone 4.
                faceofflocation = 2
                zone = 1
                vboxtotal = 0
                hboxtotal = 0
                AwardingPP()
                ' delpengo is set just before the test, so the branch depends only on
                ' DELAYEDPENALTY. The Else clears delpengo again and sets faceoff.
                delpengo = True
                If DELAYEDPENALTY = True And delpengo = True Then
                    pxp.Text = pxp.Text & " We'll also check the delayed penalty..."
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
            End If
        Else
            ' This mirrors the visitor case. Zone 1 sends play to PoP instead of zone 4, as do
            ' DELPENPLAYER and a full home box.
            If puckcarrier = DELPENPLAYER Or zone = 1 Or hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                PoP()
            Else
                pxp.Text = puckcarrier & " chips the puck up and out of play... Oh no! That's a delay of game penalty against " & puckcarrier & "!"
                Outsticksound()
                Clockrollspecial()
                hpenname = puckcarrier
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
                faceoffline = -1
                hboxtotal = hboxtotal + 1
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - delay of game")
                Hassignminorpen()
                ' Uses the same first-free-slot rule as the visitor side, with hpenorder as the
                ' order stamp. The top check again guarantees that slot 4 is free when the Else
                ' runs.
                If hpen1check = "---" Then
                    hpen1check = hpenname
                    hpen1type = "min"
                    hpen1time = "2:00"
                    hbox1.Text = hpen1time & "  " & hpenname
                    hpenorder = hpenorder + 1
                    hpen1order = hpenorder
                ElseIf hpen2check = "---" Then
                    hpen2check = hpenname
                    hpen2type = "min"
                    hpen2time = "2:00"
                    hbox2.Text = hpen2time & "  " & hpenname
                    hpenorder = hpenorder + 1
                    hpen2order = hpenorder
                ElseIf hpen3check = "---" Then
                    hpen3check = hpenname
                    hpen3type = "min"
                    hpen3time = "2:00"
                    hbox3.Text = hpen3time & "  " & hpenname
                    hpenorder = hpenorder + 1
                    hpen3order = hpenorder
                Else
                    hpen4check = hpenname
                    hpen4type = "min"
                    hpen4time = "2:00"
                    hbox4.Text = hpen4time & "  " & hpenname
                    hpenorder = hpenorder + 1
                    hpen4order = hpenorder
                End If
                faceofflocation = 9
                zone = 4
                vboxtotal = 0
                hboxtotal = 0
                AwardingPP()
                delpengo = True
                If DELAYEDPENALTY = True And delpengo = True Then
                    pxp.Text = pxp.Text & " We'll also check the delayed penalty..."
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
            End If
        End If
    End Sub
    Public Sub PucktoFace()
        ' Below zone 3, the home offense faces the visitor defense. From zone 3 up, the home
        ' defense faces the visitor offense. yellowdice is the home grid row and whitedice the
        ' visitor row, both read from column 0.
        If zone < 3 Then
            hpenname = Homeoffense.Item(0, yellowdice).Value
            vpenname = visitordefense.Item(0, whitedice).Value
            ' The scan runs only if the first pick is OUT or its name begins with a space, so a
            ' pick that passes those two tests is kept even if it sits in a penalty slot. Inside
            ' the loop, the index steps forward and wraps from 9 to 0. It stops at a row that is
            ' not OUT, not blank-led and not in hpen1check to hpen4check, and it ends only when
            ' some row from 0 to 9 passes. yellowdice keeps the advanced value. For example, row 8
            ' OUT, row 9 blank-led and row 0 fit give yellowdice 0.
            If hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until (hostatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " " And Homeoffense.Item(0, yellowdice).Value <> hpen1check And Homeoffense.Item(0, yellowdice).Value <> hpen2check And Homeoffense.Item(0, yellowdice).Value <> hpen3check And Homeoffense.Item(0, yellowdice).Value <> hpen4check)
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homeoffense.Item(0, yellowdice).Value
                Loop
            End If
            ' Runs the same scan over the visitor defense rows, using vdstatus and vpen1check to
            ' vpen4check.
            If vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until (vdstatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " " And visitordefense.Item(0, whitedice).Value <> vpen1check And visitordefense.Item(0, whitedice).Value <> vpen2check And visitordefense.Item(0, whitedice).Value <> vpen3check And visitordefense.Item(0, whitedice).Value <> vpen4check)
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    vpenname = visitordefense.Item(0, whitedice).Value
                Loop
            End If
        Else
            hpenname = Homedefense.Item(0, yellowdice).Value
            vpenname = visitoroffense.Item(0, whitedice).Value
            ' Runs the same scan over the home defense rows, testing hdstatus instead of hostatus.
            If hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until (hdstatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " " And Homedefense.Item(0, yellowdice).Value <> hpen1check And Homedefense.Item(0, yellowdice).Value <> hpen2check And Homedefense.Item(0, yellowdice).Value <> hpen3check And Homedefense.Item(0, yellowdice).Value <> hpen4check)
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homedefense.Item(0, yellowdice).Value
                Loop
            End If
            ' Runs the same scan over the visitor offense rows, testing vostatus.
            If vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until (vostatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " " And visitoroffense.Item(0, whitedice).Value <> vpen1check And visitoroffense.Item(0, whitedice).Value <> vpen2check And visitoroffense.Item(0, whitedice).Value <> vpen3check And visitoroffense.Item(0, whitedice).Value <> vpen4check)
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    vpenname = visitoroffense.Item(0, whitedice).Value
                Loop
            End If
        End If
        ' The skater on the side without the puck becomes the infractor, and possession passes to
        ' that side.
        If vpossession = True Then
            infractor = hpenname
            vpossession = False
        Else
            infractor = vpenname
            vpossession = True
        End If
        Outsticksound()
        ' The text uses the old puckcarrier, so it must be built before puckcarrier is replaced by
        ' the infractor.
        pxp.Text = puckcarrier & " dumps the puck and--OH! It ramped off a stick and caught " & infractor & " in the face! " & infractor & " is down on the ice!"
        ' Marks the face hit and gives the puck to the injured player before Checkclock runs.
        caughtstickthree = True
        puckcarrier = infractor
        Checkclock()
    End Sub
End Class
