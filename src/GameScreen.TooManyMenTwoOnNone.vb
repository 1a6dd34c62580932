' Runs two in-game events on the main game form: a bench minor for too many men, and the shot that
' ends a two-on-none rush. tooManyMenResolve picks an eligible skater from each team's grids and
' gives the team named by penison a two-minute minor. It then sets the faceoff spot, recomputes
' the power play and either queues a faceoff or clears the play flags so the delayed penalty can
' be checked. oddManTWOvOh rolls how the rush plays out, moves the assist credits, calls Shotshot
' and computes shotrating from the carrier's grid row plus bonuses. Both methods rely on
' form-level fields set elsewhere, such as penison, rushone, rushtwo and puckcarrier.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigns the bench minor to a skater who is not out, not blank, not already in one of the
    ''' four penalty slots and not the delayed-penalty player, then books it in the penalized team's
    ''' first free slot.
    ''' </summary>
    Sub tooManyMenResolve()
        ' Empty means "nobody found yet"; each scan below only takes a name while its variable is
        ' still empty.
        vpenname = ""
        hpenname = ""
        Dim row As Integer
        ' Scans from row 9 up to row 0, so the lowest eligible skater in the grid is picked; Or
        ' evaluates every test, and a row is skipped if any one of them matches.
        For row = 9 To 0 Step -1
            If vdstatus(row) = "OUT" Or visitordefense.Item(0, row).Value = " " Or visitordefense.Item(0, row).Value = "" Or visitordefense.Item(0, row).Value = vpen1check Or visitordefense.Item(0, row).Value = vpen2check Or visitordefense.Item(0, row).Value = vpen3check Or visitordefense.Item(0, row).Value = vpen4check Or visitordefense.Item(0, row).Value = DELPENPLAYER Then
                'do nothing, keep looping
            Else
                If vpenname = "" Then
                    vpenname = visitordefense.Item(0, row).Value
                    ' Setting the counter to 0 ends the loop early: Next then steps it to -1,
                    ' which is below the lower bound of 0.
                    row = 0
                End If
            End If
        Next
        row = 9
        ' The visitors' forwards are searched only when no defenseman qualified; if neither grid
        ' has anyone eligible, vpenname stays empty.
        If vpenname = "" Then
            For row = 9 To 0 Step -1
                If vostatus(row) = "OUT" Or visitoroffense.Item(0, row).Value = " " Or visitoroffense.Item(0, row).Value = "" Or visitoroffense.Item(0, row).Value = vpen1check Or visitoroffense.Item(0, row).Value = vpen2check Or visitoroffense.Item(0, row).Value = vpen3check Or visitoroffense.Item(0, row).Value = vpen4check Or visitoroffense.Item(0, row).Value = DELPENPLAYER Then
                    'do nothing, keep looping
                Else
                    If vpenname = "" Then
                        vpenname = visitoroffense.Item(0, row).Value
                        row = 0
                    End If
                End If
            Next
        End If
        row = 9
        ' The home team is searched with the same rules as the visitors, and both searches run
        ' whichever team is being penalized.
        For row = 9 To 0 Step -1
            If hdstatus(row) = "OUT" Or Homedefense.Item(0, row).Value = " " Or Homedefense.Item(0, row).Value = "" Or Homedefense.Item(0, row).Value = hpen1check Or Homedefense.Item(0, row).Value = hpen2check Or Homedefense.Item(0, row).Value = hpen3check Or Homedefense.Item(0, row).Value = hpen4check Or Homedefense.Item(0, row).Value = DELPENPLAYER Then
                'do nothing, keep looping
            Else
                If hpenname = "" Then
                    hpenname = Homedefense.Item(0, row).Value
                    row = 0
                End If
            End If
        Next
        row = 9
        If hpenname = "" Then
            For row = 9 To 0 Step -1
                If hostatus(row) = "OUT" Or Homeoffense.Item(0, row).Value = " " Or Homeoffense.Item(0, row).Value = "" Or Homeoffense.Item(0, row).Value = hpen1check Or Homeoffense.Item(0, row).Value = hpen2check Or Homeoffense.Item(0, row).Value = hpen3check Or Homeoffense.Item(0, row).Value = hpen4check Or Homeoffense.Item(0, row).Value = DELPENPLAYER Then
                    'do nothing, keep looping
                Else
                    If hpenname = "" Then
                        hpenname = Homeoffense.Item(0, row).Value
                        row = 0
                    End If
                End If
            Next
        End If
        ' Only "v" penalizes the visitors; any other value of penison, empty included, takes the
        ' home branch.
        If penison = "v" Then
            pxp.Text = vpenname & " will serve the penalty for " & vraw(129) & "..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " Team - too many men (" & vpenname & " serves)")
            ' "---" marks a free slot. Slots 1 to 3 are filled in order, and when all three are
            ' taken the penalty goes into slot 4 whatever it already holds.
            If vpen1check = "---" Then
                vpen1check = vpenname
                vpen1type = "min"
                vpen1time = "2:00"
                vbox1.Text = vpen1time & "  " & vpenname
                ' vpenorder increases by one per penalty, and the slot keeps that number so later
                ' code can compare when each slot was filled.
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
            ' The name is cleared once the slot holds it, before Vassignminorpen runs.
            vpenname = ""
            Vassignminorpen()
        Else
            pxp.Text = hpenname & " will serve the penalty for " & hraw(129) & "..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " Team - too many men (" & hpenname & " serves)")
            ' Mirrors the visitors' slot filling, using the home fields and hpenorder.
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
            hpenname = ""
            Hassignminorpen()
        End If
        ' Here "h" is tested explicitly. The visitors' penalty gives spot 2 and zone 1, the home
        ' team's gives spot 9 and zone 4, and any other value gives the centre spot 5 and zone
        ' 2.5.
        If penison = "v" Then
            faceofflocation = 2
            zone = 1
        ElseIf penison = "h" Then
            faceofflocation = 9
            zone = 4
        Else
            faceofflocation = 5
            zone = 2.5D
        End If
        ' Both box totals are zeroed just before AwardingPP, which runs with the new slot
        ' contents.
        vboxtotal = 0
        hboxtotal = 0
        AwardingPP()
        ' penison is cleared only after the penalty, the faceoff spot and AwardingPP have used it.
        penison = ""
        delpengo = True
        ' delpengo was set True on the line above, so which branch runs depends only on
        ' DELAYEDPENALTY.
        If DELAYEDPENALTY And delpengo Then
            pxp.Text = pxp.Text & " We'll also check the delayed penalty..."
            ' Hides the goalie-pull buttons and turns off every phase flag, including faceoff, so
            ' no phase starts until the delayed penalty is dealt with.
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
            ' Without a delayed penalty the flag is reset and the game goes straight to the
            ' faceoff.
            delpengo = False
            faceoff = True
        End If
    End Sub

    ''' <summary>
    ''' Plays the end of a two-on-none rush: picks the shooter, updates the assists, calls Shotshot,
    ''' then sets shotrating and raises shotaction for the shot phase.
    ''' </summary>
    Sub oddManTWOvOh()
        Dim rushquery As Integer
        ' Next(1, 11) returns 1 to 10, so the shooter odds are 4 in 10 for a direct shot, 4 in 10
        ' for a pass and 2 in 10 for the give-and-go.
        rushquery = Dice.Next(1, 11)
        Select Case rushquery
            Case 1 To 4
                pxp.Text = rushone & " will just shoot it!"
            Case 5 To 8
                pxp.Text = rushone & " passes to " & rushtwo & ", who shoots!"
                ' Each credit moves down one place. For example, if assist1 was the player who
                ' made the earlier pass, that player becomes assist2 and rushone becomes assist1,
                ' unless the name matches the new assist1 or the shooter.
                assist2 = assist1
                assist1 = rushone
                If assist2 = assist1 Or assist2 = rushtwo Then
                    assist2 = ""
                End If
                ' Only this case hands the puck on; in the other two puckcarrier keeps its current
                ' value.
                puckcarrier = rushtwo
            Case Else
                pxp.Text = rushone & " gives to " & rushtwo & ", who passes BACK to " & rushone & ", who shoots!"
                ' In the give-and-go rushtwo is the only passer credited, and any earlier second
                ' assist is dropped.
                assist2 = ""
                assist1 = rushtwo
        End Select
        ' Shotshot runs before shotrating is recomputed below and before isabreakaway is set.
        Shotshot()
        isabreakaway = True
        If vpossession = True Then
            ' Takes column 2 of the first row whose column 0 matches puckcarrier, checking forward
            ' rows 0 to 9 before defense rows 0 to 9; with no match, shotrating keeps its earlier
            ' value.
            If puckcarrier = visitoroffense.Item(0, 0).Value Then
                shotrating = visitoroffense.Item(2, 0).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 1).Value Then
                shotrating = visitoroffense.Item(2, 1).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 2).Value Then
                shotrating = visitoroffense.Item(2, 2).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 3).Value Then
                shotrating = visitoroffense.Item(2, 3).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 4).Value Then
                shotrating = visitoroffense.Item(2, 4).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 5).Value Then
                shotrating = visitoroffense.Item(2, 5).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 6).Value Then
                shotrating = visitoroffense.Item(2, 6).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 7).Value Then
                shotrating = visitoroffense.Item(2, 7).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 8).Value Then
                shotrating = visitoroffense.Item(2, 8).Value
            ElseIf puckcarrier = visitoroffense.Item(0, 9).Value Then
                shotrating = visitoroffense.Item(2, 9).Value
            ElseIf puckcarrier = visitordefense.Item(0, 0).Value Then
                shotrating = visitordefense.Item(2, 0).Value
            ElseIf puckcarrier = visitordefense.Item(0, 1).Value Then
                shotrating = visitordefense.Item(2, 1).Value
            ElseIf puckcarrier = visitordefense.Item(0, 2).Value Then
                shotrating = visitordefense.Item(2, 2).Value
            ElseIf puckcarrier = visitordefense.Item(0, 3).Value Then
                shotrating = visitordefense.Item(2, 3).Value
            ElseIf puckcarrier = visitordefense.Item(0, 4).Value Then
                shotrating = visitordefense.Item(2, 4).Value
            ElseIf puckcarrier = visitordefense.Item(0, 5).Value Then
                shotrating = visitordefense.Item(2, 5).Value
            ElseIf puckcarrier = visitordefense.Item(0, 6).Value Then
                shotrating = visitordefense.Item(2, 6).Value
            ElseIf puckcarrier = visitordefense.Item(0, 7).Value Then
                shotrating = visitordefense.Item(2, 7).Value
            ElseIf puckcarrier = visitordefense.Item(0, 8).Value Then
                shotrating = visitordefense.Item(2, 8).Value
            ElseIf puckcarrier = visitordefense.Item(0, 9).Value Then
                shotrating = visitordefense.Item(2, 9).Value
            End If
            ' The team's bonus value vraw(130) is added once when its own goalie is not shown, and
            ' once more per power-play level.
            If vgk.Visible = False Then
                shotrating = shotrating + CInt(vraw(130))
            End If
            ' A single power play adds the bonus once and the second flag adds it twice; if both
            ' flags are True, neither condition holds and nothing is added.
            If VPOWERPLAY = True And VPOWERPLAY2 = False Then
                shotrating = shotrating + CInt(vraw(130))
            End If
            If VPOWERPLAY2 = True And VPOWERPLAY = False Then
                shotrating = shotrating + CInt(vraw(130)) + CInt(vraw(130))
            End If
        Else
            If puckcarrier = Homeoffense.Item(0, 0).Value Then
                shotrating = Homeoffense.Item(2, 0).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 1).Value Then
                shotrating = Homeoffense.Item(2, 1).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 2).Value Then
                shotrating = Homeoffense.Item(2, 2).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 3).Value Then
                shotrating = Homeoffense.Item(2, 3).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 4).Value Then
                shotrating = Homeoffense.Item(2, 4).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 5).Value Then
                shotrating = Homeoffense.Item(2, 5).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 6).Value Then
                shotrating = Homeoffense.Item(2, 6).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 7).Value Then
                shotrating = Homeoffense.Item(2, 7).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 8).Value Then
                shotrating = Homeoffense.Item(2, 8).Value
            ElseIf puckcarrier = Homeoffense.Item(0, 9).Value Then
                shotrating = Homeoffense.Item(2, 9).Value
            ElseIf puckcarrier = Homedefense.Item(0, 0).Value Then
                shotrating = Homedefense.Item(2, 0).Value
            ElseIf puckcarrier = Homedefense.Item(0, 1).Value Then
                shotrating = Homedefense.Item(2, 1).Value
            ElseIf puckcarrier = Homedefense.Item(0, 2).Value Then
                shotrating = Homedefense.Item(2, 2).Value
            ElseIf puckcarrier = Homedefense.Item(0, 3).Value Then
                shotrating = Homedefense.Item(2, 3).Value
            ElseIf puckcarrier = Homedefense.Item(0, 4).Value Then
                shotrating = Homedefense.Item(2, 4).Value
            ElseIf puckcarrier = Homedefense.Item(0, 5).Value Then
                shotrating = Homedefense.Item(2, 5).Value
            ElseIf puckcarrier = Homedefense.Item(0, 6).Value Then
                shotrating = Homedefense.Item(2, 6).Value
            ElseIf puckcarrier = Homedefense.Item(0, 7).Value Then
                shotrating = Homedefense.Item(2, 7).Value
            ElseIf puckcarrier = Homedefense.Item(0, 8).Value Then
                shotrating = Homedefense.Item(2, 8).Value
            ElseIf puckcarrier = Homedefense.Item(0, 9).Value Then
                shotrating = Homedefense.Item(2, 9).Value
            End If
            ' The home side uses the same bonus rules, with hgk, hraw(130) and the home power-play
            ' flags.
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
        ' Every shot from this rush gets 10 more. For example, a rating of 50 with a bonus of 3, a
        ' pulled goalie and a single power play gives 50 + 3 + 3 + 10 = 66.
        shotrating = shotrating + 10
        ' The rush names and the infractor are cleared so the next play starts without them, and
        ' shotaction then hands control to the shot phase.
        infractor = ""
        rushone = ""
        rushtwo = ""
        rushthree = ""
        shotaction = True
    End Sub
End Class
