' Resolves a rebound taken by the side that did not shoot, using the GameScreen fields that hold
' the dice, the possession flag and the penalty and power-play state. The white die picks a row of
' the defending team's grid, and all three dice are rerolled until that row's player is not marked
' OUT. If the player matches one of the defending side's four pen-check values, control passes to
' Orebound. Otherwise the rebound is appended to the pxp text, the multi-shot flags are cleared
' and possession goes to the defenders. The red die then lights a high-circle, low-circle or
' crease marker. Each of the six placements runs the same chain, which starts a clear on a power
' play, blows the whistle on a delayed penalty, or lowers delpengo.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from the form's fields and all
    ''' output goes to fields and controls, so whitedice, reddice, vpossession and the
    ''' postthirdshot, postfourthshot and postfifthshot flags must already hold this rebound's
    ''' values when it runs.
    ''' </summary>
    Public Sub Drebound()
        aftershot = False
        ' Turns the 0–9 die face into a zero-based grid row: a 1 reads row 0 and a 9 reads row 8.
        ' A 0 drops to -1 and is wrapped to row 9 below, so each of the ten faces reaches a
        ' different row.
        whitedice = whitedice - 1
        If whitedice = -1 Then
            whitedice = 9
        End If
        ' Holds the rebounder's name from column 0 of the defending grid; it is compared with the
        ' pen-check values and later becomes puckcarrier.
        Dim defender As String
        ' vpossession True means the visitors had the puck, so the rebounder is read from
        ' Homedefense; False reads visitordefense.
        If vpossession = True Then
            defender = Homedefense.Item(0, whitedice).Value
        Else
            defender = visitordefense.Item(0, whitedice).Value
        End If
        ' In VB And binds tighter than Or, so this reads as (visitors attacking and home row OUT)
        ' or (home attacking and visitor row OUT). Only the defending side's status array is
        ' checked.
        If vpossession = True And hdstatus(whitedice) = "OUT" Or vpossession = False And vdstatus(whitedice) = "OUT" Then
            ' Tests the same grouped condition in reverse and repeats until the defending side's
            ' chosen row is not OUT. A first pick that is not OUT never enters this block.
            Do Until vpossession = True And hdstatus(whitedice) <> "OUT" Or vpossession = False And vdstatus(whitedice) <> "OUT"
                ' All three dice are rerolled and shown, not only the white one. The new reddice
                ' therefore also picks the zone marker later, unless a post-shot flag overrides
                ' it.
                reddice = Dice.Next(0, 10)
                reddiceshow.Text = reddice
                ' The display shows the raw face, while the row used below is one lower after the
                ' wrap. For example, a shown 4 reads row 3 and a shown 0 reads row 9.
                whitedice = Dice.Next(0, 10)
                whitediceshow.Text = whitedice
                yellowdice = Dice.Next(0, 10)
                yellowdiceshow.Text = yellowdice
                whitedice = whitedice - 1
                If whitedice = -1 Then
                    whitedice = 9
                End If
                If vpossession = True Then
                    defender = Homedefense.Item(0, whitedice).Value
                Else
                    defender = visitordefense.Item(0, whitedice).Value
                End If
            Loop
        End If
        ' False means the home team shot and the visitors are defending, so visitor pen checks,
        ' vraw and visitor-coloured markers are used. The Else branch mirrors this for the home
        ' side.
        If vpossession = False Then
            ' A rebounder equal to any of the four visitor pen-check values does not take the puck
            ' here. Orebound runs instead and nothing else in this branch executes.
            If defender = vpen1check Or defender = vpen2check Or defender = vpen3check Or defender = vpen4check Then
                Orebound()
            Else
                ' Savestickwait runs before any text, possession or marker change on this path.
                Savestickwait()
                multireboundrestriction = False
                multirebound = False
                ' After a third, fourth or fifth shot reddice is forced to 7. Since 7 is at least
                ' 6, the rebound lands on the crease placement below regardless of the roll.
                If postfifthshot = True Or postfourthshot = True Or postthirdshot = True Then
                    reddice = 7
                End If
                ' Only the third- and fourth-shot flags get the longer wording; a fifth shot and
                ' an ordinary rebound both use the short form.
                If postfourthshot = True Or postthirdshot = True Then
                    pxp.Text = pxp.Text + defender + " comes away with it..."
                Else
                    pxp.Text = pxp.Text + defender + "..."
                End If
                ' The post-shot flags are cleared once read, so the next rebound goes back to
                ' using the rolled red die.
                postthirdshot = False
                postfourthshot = False
                postfifthshot = False
                ' Saves the shooting side's carrier into passdefender before puckcarrier is
                ' overwritten with the rebounder; reversing these two steps would lose it.
                passdefender = puckcarrier
                aftershot = False
                ' Raised for the next dice action, but lowered again by the power-play and
                ' delayed-penalty branches below.
                actiondice = True
                ' The red die picks the marker: 0–2 high circle, 3–5 low circle, 6–9 crease. For
                ' example, a 4 fails this test, passes the next one and lights vlocircle.
                If reddice < 3 Then
                    ' The marker takes vraw(1) as text and the visitorname label's colours, so it
                    ' matches the team that now has the puck.
                    vhicircle.Text = vraw(1)
                    vhicircle.BackColor = visitorname.BackColor
                    vhicircle.ForeColor = visitorname.ForeColor
                    vhicircle.Visible = True
                    SwitchTab1()
                    vpossession = True
                    ' The rebounder becomes the carrier and both assist names are emptied, so no
                    ' player from before the rebound is credited on this possession.
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    ' Raised here so the chain below decides its final value. The power-play and
                    ' Else branches lower it, and only the delayed-penalty branch leaves it
                    ' raised.
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
                        ' Clears the pending faceoff, injury, fight, shot and crunch flags and
                        ' actiondice, so the next step is the clear rather than an ordinary dice
                        ' action.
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
                        delpengo = False
                        ' Without vpulltime, vclear is raised to begin the visitors' clear; with
                        ' it set, actiondice is raised again instead.
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
                        ' Both pull flags are cleared and both pull controls hidden, whichever
                        ' side had pulled.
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
                        ' With no power play and no delayed penalty, delpengo is lowered and play
                        ' continues with actiondice still raised from above.
                        delpengo = False
                    End If
                ElseIf reddice < 6 Then
                    vlocircle.Text = vraw(1)
                    vlocircle.BackColor = visitorname.BackColor
                    vlocircle.ForeColor = visitorname.ForeColor
                    vlocircle.Visible = True
                    vpossession = True
                    SwitchTab1()
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    ' The delpengo chain below repeats the high-circle one line for line, so a
                    ' change to any of the six copies in this method needs the same change in the
                    ' others.
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                        delpengo = False
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        ' Home clear starts only if hpulltime is not set; otherwise actiondice is
                        ' raised instead.
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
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
                    End If
                Else
                    ' Crease marker for the visitors, using vraw(1) and the visitorname colours
                    ' like the two circle markers.
                    vcrease.Text = vraw(1)
                    vcrease.BackColor = visitorname.BackColor
                    vcrease.ForeColor = visitorname.ForeColor
                    vcrease.Visible = True
                    vpossession = True
                    SwitchTab1()
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                        delpengo = False
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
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
                        ' Lowered when neither a power play nor a delayed penalty applies after
                        ' the crease rebound.
                        delpengo = False
                    End If
                End If
            End If
        Else
            ' Home side is defending: a rebounder equal to any of the four home pen-check values
            ' goes to Orebound instead of taking the puck.
            If defender = hpen1check Or defender = hpen2check Or defender = hpen3check Or defender = hpen4check Then
                Orebound()
            Else
                Savestickwait()
                multireboundrestriction = False
                multirebound = False
                ' As in the visitor branch, a late-shot rebound forces reddice to 7 and so always
                ' lights hcrease.
                If postfifthshot = True Or postfourthshot = True Or postthirdshot = True Then
                    reddice = 7
                End If
                If postfourthshot = True Or postthirdshot = True Then
                    pxp.Text = pxp.Text + defender + " comes away with it..."
                Else
                    pxp.Text = pxp.Text + defender + "..."
                End If
                postthirdshot = False
                postfourthshot = False
                postfifthshot = False
                ' Saved before puckcarrier changes, as on the visitor side.
                passdefender = puckcarrier
                aftershot = False
                actiondice = True
                ' Home gains the puck. Markers use hraw(1) and the homename colours, and
                ' SwitchTab2 is called instead of SwitchTab1.
                If reddice < 3 Then
                    hhicircle.Text = hraw(1)
                    hhicircle.BackColor = homename.BackColor
                    hhicircle.ForeColor = homename.ForeColor
                    hhicircle.Visible = True
                    ' Possession flag set False here, so of the two power-play tests below, the
                    ' visitor one is the one that matches.
                    vpossession = False
                    SwitchTab2()
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                        delpengo = False
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        ' Home clear begins unless hpulltime is set, in which case actiondice is
                        ' raised instead.
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        ' Delayed-penalty whistle for a home rebound: the clock rolls, the whistle
                        ' text and Touchwhistle follow, and both pull controls are hidden.
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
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
                    End If
                ElseIf reddice < 6 Then
                    ' Red die 3–5 on the home side lights hlocircle, and vpossession is set before
                    ' SwitchTab2 as in the visitor low-circle case.
                    hlocircle.Text = hraw(1)
                    hlocircle.BackColor = homename.BackColor
                    hlocircle.ForeColor = homename.ForeColor
                    hlocircle.Visible = True
                    vpossession = False
                    SwitchTab2()
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    ' Raised before the shared chain; it ends lowered unless a delayed penalty is
                    ' pending.
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                        delpengo = False
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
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
                    End If
                Else
                    ' Red die 6–9 or the forced 7 lights hcrease for the home side.
                    hcrease.Text = hraw(1)
                    hcrease.BackColor = homename.BackColor
                    hcrease.ForeColor = homename.ForeColor
                    hcrease.Visible = True
                    vpossession = False
                    SwitchTab2()
                    puckcarrier = defender
                    assist1 = ""
                    assist2 = ""
                    ' Same chain as the other five placements, so any change to it must be
                    ' mirrored there.
                    delpengo = True
                    If aftershot = True Then

                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                        delpengo = False
                        If vpulltime = False Then
                            vclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                        delpengo = False
                        If hpulltime = False Then
                            hclear = True
                        Else
                            actiondice = True
                        End If
                    ElseIf DELAYEDPENALTY = True And delpengo = True Then
                        Clockrollspecial()
                        pxp.Text = pxp.Text + " There's the whistle..."
                        Touchwhistle()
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
                        ' Play continues with actiondice raised and delpengo lowered when no
                        ' special state applies.
                        delpengo = False
                    End If
                End If
            End If
        End If


    End Sub
End Class
