' Plays a stickhandle-between-the-legs move for whichever team has the puck on the game form. The
' move first cycles yellowdice through the ten roster slots of the team without the puck to find
' an eligible player to beat. It then moves the puck marker one step toward the opponent's goal by
' hiding one board label and showing another in the puck carrier's team colours. It also updates
' zone and sets either shotchance or actiondice. Finally it posts the play text and plays a sound,
' and it calls Checkclock only when aftershot is False.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: passdefender must be chosen before the board changes, because the message
    ''' at the end names it. zone is read before it is reassigned, so both the roster choice and the
    ''' marker move see the starting zone.
    ''' </summary>
    Public Sub betweenLegs()
        ' A blank first character always passes the loop test, so whichever loop runs below
        ' executes at least once and always moves yellowdice to the next slot before a name is
        ' accepted.
        passdefender = " "
        ' When the visitors have the puck, the defender comes from the home side. Zones 2.5, 3 and
        ' 4 use the home defense roster, and zones 1 and 2 use the home offense roster. The branch
        ' below mirrors this with visitor rosters for zones 1, 2 and 2.5 versus 3 and 4.
        If vpossession Then
            If zone = 3 Or zone = 4 Or zone = 2.5 Then
                ' A slot is skipped if its status is "OUT", if its name starts with a space, or if
                ' its name equals any of the four penalty check values. VB's Or evaluates every
                ' operand. Example: starting with yellowdice = 8, slot 9 OUT and slot 0 eligible,
                ' the first pass reads slot 9, the second wraps to 0, and the loop ends with
                ' yellowdice = 0.
                Do While (hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or (Homedefense(0, yellowdice).Value = hpen1check _
                    Or Homedefense(0, yellowdice).Value = hpen2check Or Homedefense(0, yellowdice).Value = hpen3check Or Homedefense(0, yellowdice).Value = hpen4check))
                    yellowdice += 1
                    ' Slots run 0 to 9, so stepping past 9 wraps back to 0.
                    If yellowdice = 10 Then yellowdice = 0
                    ' The name comes from column 0 of the slot, and this name is what the loop
                    ' condition tests on the next check.
                    passdefender = Homedefense(0, yellowdice).Value
                Loop
            Else
                ' Same search as above, but over the home offense roster and its status array
                ' hostatus.
                Do While (hostatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or (Homeoffense(0, yellowdice).Value = hpen1check Or _
                    Homeoffense(0, yellowdice).Value = hpen2check Or Homeoffense(0, yellowdice).Value = hpen3check Or Homeoffense(0, yellowdice).Value = hpen4check))
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    passdefender = Homeoffense(0, yellowdice).Value
                Loop
            End If
        Else
            If zone = 1 Or zone = 2 Or zone = 2.5 Then
                ' Mirror of the home-defense search, using vdstatus, visitordefense and the
                ' visitor penalty checks.
                Do While (vdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or (visitordefense(0, yellowdice).Value = vpen1check _
                    Or visitordefense(0, yellowdice).Value = vpen2check Or visitordefense(0, yellowdice).Value = vpen3check Or visitordefense(0, yellowdice).Value = vpen4check))
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    passdefender = visitordefense(0, yellowdice).Value
                Loop
            Else
                ' Mirror of the home-offense search, using vostatus and visitoroffense.
                Do While (vostatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or (visitoroffense(0, yellowdice).Value = vpen1check Or _
                    visitoroffense(0, yellowdice).Value = vpen2check Or visitoroffense(0, yellowdice).Value = vpen3check Or visitoroffense(0, yellowdice).Value = vpen4check))
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    passdefender = visitoroffense(0, yellowdice).Value
                Loop
            End If
        End If
        ' Visitors attack toward zone 4 and home attacks toward zone 1. In each zone, the visible
        ' marker is swapped for the next marker closer to that goal. The new marker gets the
        ' carrier's raw text (vraw(1) or hraw(1)) and the colours of the carrier's team name
        ' label.
        If vpossession Then
            ' SwitchTab1 runs for visitor possession, and SwitchTab2 runs in the mirrored branch
            ' for home possession.
            Call SwitchTab1()
            ' Already in zone 4, so the puck stays in the zone and moves nearer the crease.
            ' shotchance is set no matter which marker moves.
            If zone = 4 Then
                shotchance = True
                If hhibb.Visible Then
                    hhibb.Visible = False
                    ' whitedice below 5 sends the puck from the high boards to the high circle. A
                    ' value of 5 or more sends it to the high wing instead.
                    If whitedice < 5 Then
                        hhicircle.Text = vraw(1)
                        hhicircle.BackColor = visitorname.BackColor
                        hhicircle.ForeColor = visitorname.ForeColor
                        hhicircle.Visible = True
                    Else
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                    End If

                ElseIf hlobb.Visible Then
                    hlobb.Visible = False
                    ' The low side uses the same whitedice split as the high side.
                    If whitedice < 5 Then
                        hlocircle.Text = vraw(1)
                        hlocircle.BackColor = visitorname.BackColor
                        hlocircle.ForeColor = visitorname.ForeColor
                        hlocircle.Visible = True
                    Else
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                    End If
                ElseIf hhicircle.Visible Or hlocircle.Visible Then
                    ' Both circle markers are hidden, so the puck leaves whichever circle it was
                    ' in and lands in the crease.
                    hhicircle.Visible = False
                    hlocircle.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                ElseIf hcrease.Visible Then
                Else
                    ' This branch is reached only if no boards, circle or crease marker is
                    ' visible. The empty crease branch above leaves a puck already in the crease
                    ' where it is. Here the mid marker or either wing marker moves into the
                    ' crease, and if neither is visible nothing is redrawn.
                    If hmid.Visible Then
                        hmid.Visible = False
                        hcrease.Text = vraw(1)
                        hcrease.BackColor = visitorname.BackColor
                        hcrease.ForeColor = visitorname.ForeColor
                        hcrease.Visible = True
                    ElseIf hhiwin.Visible Or hlowin.Visible Then
                        hhiwin.Visible = False
                        hlowin.Visible = False
                        hcrease.Text = vraw(1)
                        hcrease.BackColor = visitorname.BackColor
                        hcrease.ForeColor = visitorname.ForeColor
                        hcrease.Visible = True
                    End If
                End If
            ElseIf zone = 3 Then
                ' Crossing from zone 3 into zone 4: high-side spots go to the high wing, the
                ' centre-lane spots and center go to mid, and any other position falls to the low
                ' wing.
                If h3hibb.Visible Or h3circlehi.Visible Then
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                ElseIf h3cwinhi.Visible Or h3cwinlo.Visible Or center.Visible Then
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    center.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                Else
                    ' This catch-all hides only the low boards and low circle markers, whichever
                    ' of them is visible, before showing the low wing.
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                End If
                ' zone becomes 4 after the marker moves, whichever branch ran, and shotchance is
                ' set just as it is for a move made inside zone 4.
                zone = 4
                shotchance = True
            ElseIf zone = 2 Or zone = 2.5 Then
                ' Zone 2.5 is handled as zone 2 here, while in the home-possession branch it is
                ' handled as zone 3. So 2.5 always advances one step toward the attacking team's
                ' goal.
                If v2hibb.Visible Or v2circlehi.Visible Then
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    h3circlehi.Text = vraw(1)
                    h3circlehi.BackColor = visitorname.BackColor
                    h3circlehi.ForeColor = visitorname.ForeColor
                    h3circlehi.Visible = True
                ElseIf v2cwinhi.Visible Then
                    v2cwinhi.Visible = False
                    h3cwinhi.Text = vraw(1)
                    h3cwinhi.BackColor = visitorname.BackColor
                    h3cwinhi.ForeColor = visitorname.ForeColor
                    h3cwinhi.Visible = True
                ElseIf center.Visible Then
                    center.Visible = False
                    ' A puck at center goes to the high centre-lane spot of zone 3 when whitedice
                    ' is below 5, and to the low one otherwise.
                    If whitedice < 5 Then
                        h3cwinhi.Text = vraw(1)
                        h3cwinhi.BackColor = visitorname.BackColor
                        h3cwinhi.ForeColor = visitorname.ForeColor
                        h3cwinhi.Visible = True
                    Else
                        h3cwinlo.Text = vraw(1)
                        h3cwinlo.BackColor = visitorname.BackColor
                        h3cwinlo.ForeColor = visitorname.ForeColor
                        h3cwinlo.Visible = True
                    End If
                ElseIf v2lobb.Visible Or v2circlelo.Visible Then
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    h3circlelo.Text = vraw(1)
                    h3circlelo.BackColor = visitorname.BackColor
                    h3circlelo.ForeColor = visitorname.ForeColor
                    h3circlelo.Visible = True
                ElseIf v2cwinlo.Visible Then
                    v2cwinlo.Visible = False
                    h3cwinlo.Text = vraw(1)
                    h3cwinlo.BackColor = visitorname.BackColor
                    h3cwinlo.ForeColor = visitorname.ForeColor
                    h3cwinlo.Visible = True
                End If
                ' zone is set to 3 and actiondice is set even if none of the listed markers was
                ' visible and no marker moved.
                zone = 3
                actiondice = True
            ElseIf zone = 1 Then

                ' Moving from zone 1 into zone 2: high boards or high wing go to the high circle,
                ' the high circle or crease goes to the high centre-lane spot, mid or the low
                ' circle goes to the low centre-lane spot, and anything else goes to the low
                ' circle.
                If vhibb.Visible Or vhiwin.Visible Then
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    v2circlehi.Text = vraw(1)
                    v2circlehi.BackColor = visitorname.BackColor
                    v2circlehi.ForeColor = visitorname.ForeColor
                    v2circlehi.Visible = True
                ElseIf vhicircle.Visible Or vcrease.Visible Then
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    v2cwinhi.Text = vraw(1)
                    v2cwinhi.BackColor = visitorname.BackColor
                    v2cwinhi.ForeColor = visitorname.ForeColor
                    v2cwinhi.Visible = True
                ElseIf vmid.Visible Or vlocircle.Visible Then
                    vmid.Visible = False
                    vlocircle.Visible = False
                    v2cwinlo.Text = vraw(1)
                    v2cwinlo.BackColor = visitorname.BackColor
                    v2cwinlo.ForeColor = visitorname.ForeColor
                    v2cwinlo.Visible = True
                Else
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2circlelo.Text = vraw(1)
                    v2circlelo.BackColor = visitorname.BackColor
                    v2circlelo.ForeColor = visitorname.ForeColor
                    v2circlelo.Visible = True
                End If
                zone = 2
                actiondice = True
            End If
        Else
            ' This is the home-possession mirror of the branch above. Markers take hraw(1) and the
            ' home name label's colours, and the puck moves from zone 4 toward zone 1.
            Call SwitchTab2()
            ' Inside zone 1 the puck moves toward the visitor crease by the same rules used for
            ' zone 4 above, and shotchance is set.
            If zone = 1 Then
                shotchance = True
                If vhibb.Visible Then
                    vhibb.Visible = False
                    ' whitedice below 5 puts the puck on vhicircle; 5 or more puts it on vhiwin.
                    If whitedice < 5 Then
                        vhicircle.Text = hraw(1)
                        vhicircle.BackColor = homename.BackColor
                        vhicircle.ForeColor = homename.ForeColor
                        vhicircle.Visible = True
                    Else
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                    End If

                ElseIf vlobb.Visible Then
                    vlobb.Visible = False
                    ' The same whitedice test applies on the low side.
                    If whitedice < 5 Then
                        vlocircle.Text = hraw(1)
                        vlocircle.BackColor = homename.BackColor
                        vlocircle.ForeColor = homename.ForeColor
                        vlocircle.Visible = True
                    Else
                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        vlowin.Visible = True
                    End If
                ElseIf vhicircle.Visible Or vlocircle.Visible Then
                    vhicircle.Visible = False
                    vlocircle.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                ElseIf vcrease.Visible Then
                Else
                    ' Same fallback as the zone 4 case: mid or either wing moves into the crease,
                    ' and a puck already in the crease is left where it is.
                    If vmid.Visible Then
                        vmid.Visible = False
                        vcrease.Text = hraw(1)
                        vcrease.BackColor = homename.BackColor
                        vcrease.ForeColor = homename.ForeColor
                        vcrease.Visible = True
                    ElseIf vhiwin.Visible Or vlowin.Visible Then
                        vhiwin.Visible = False
                        vlowin.Visible = False
                        vcrease.Text = hraw(1)
                        vcrease.BackColor = homename.BackColor
                        vcrease.ForeColor = homename.ForeColor
                        vcrease.Visible = True
                    End If
                End If
            ElseIf zone = 2 Then
                ' Crossing from zone 2 into zone 1: high spots go to the high wing, the
                ' centre-lane spots and center go to mid, and any other position goes to the low
                ' wing.
                If v2hibb.Visible Or v2circlehi.Visible Then
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                ElseIf v2cwinhi.Visible Or v2cwinlo.Visible Or center.Visible Then
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    center.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                Else
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    vlowin.Visible = True
                End If
                ' The zone change and shotchance match the zone 3 to zone 4 crossing on the
                ' visitor side.
                zone = 1
                shotchance = True
            ElseIf zone = 3 Or zone = 2.5 Then
                ' Zone 2.5 is handled as zone 3 here, so a home carrier at 2.5 moves into zone 2
                ' markers.
                If h3hibb.Visible Or h3circlehi.Visible Then
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    v2circlehi.Text = hraw(1)
                    v2circlehi.BackColor = homename.BackColor
                    v2circlehi.ForeColor = homename.ForeColor
                    v2circlehi.Visible = True
                ElseIf h3cwinhi.Visible Then
                    h3cwinhi.Visible = False
                    v2cwinhi.Text = hraw(1)
                    v2cwinhi.BackColor = homename.BackColor
                    v2cwinhi.ForeColor = homename.ForeColor
                    v2cwinhi.Visible = True
                ElseIf center.Visible Then
                    center.Visible = False
                    ' As on the visitor side, whitedice below 5 picks the high centre-lane spot
                    ' and 5 or more picks the low one.
                    If whitedice < 5 Then
                        v2cwinhi.Text = hraw(1)
                        v2cwinhi.BackColor = homename.BackColor
                        v2cwinhi.ForeColor = homename.ForeColor
                        v2cwinhi.Visible = True
                    Else
                        v2cwinlo.Text = hraw(1)
                        v2cwinlo.BackColor = homename.BackColor
                        v2cwinlo.ForeColor = homename.ForeColor
                        v2cwinlo.Visible = True
                    End If
                ElseIf h3lobb.Visible Or h3circlelo.Visible Then
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    v2circlelo.Text = hraw(1)
                    v2circlelo.BackColor = homename.BackColor
                    v2circlelo.ForeColor = homename.ForeColor
                    v2circlelo.Visible = True
                ElseIf h3cwinlo.Visible Then
                    h3cwinlo.Visible = False
                    v2cwinlo.Text = hraw(1)
                    v2cwinlo.BackColor = homename.BackColor
                    v2cwinlo.ForeColor = homename.ForeColor
                    v2cwinlo.Visible = True
                End If
                ' zone becomes 2 and actiondice is set, even if none of the listed markers was
                ' visible.
                zone = 2
                actiondice = True
            ElseIf zone = 4 Then
                ' Leaving zone 4 toward zone 3, this uses the reverse of the visitors' zone 3 to
                ' zone 4 mapping.
                If hhibb.Visible Or hhiwin.Visible Then
                    hhibb.Visible = False
                    hhiwin.Visible = False
                    h3circlehi.Text = hraw(1)
                    h3circlehi.BackColor = homename.BackColor
                    h3circlehi.ForeColor = homename.ForeColor
                    h3circlehi.Visible = True
                ElseIf hhicircle.Visible Or hcrease.Visible Then
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    h3cwinhi.Text = hraw(1)
                    h3cwinhi.BackColor = homename.BackColor
                    h3cwinhi.ForeColor = homename.ForeColor
                    h3cwinhi.Visible = True
                ElseIf hmid.Visible Or hlocircle.Visible Then
                    hmid.Visible = False
                    hlocircle.Visible = False
                    h3cwinlo.Text = hraw(1)
                    h3cwinlo.BackColor = homename.BackColor
                    h3cwinlo.ForeColor = homename.ForeColor
                    h3cwinlo.Visible = True
                Else
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3circlelo.Text = hraw(1)
                    h3circlelo.BackColor = homename.BackColor
                    h3circlelo.ForeColor = homename.ForeColor
                    h3circlelo.Visible = True
                End If
                ' zone becomes 3 and actiondice is set, so the next step is an action roll rather
                ' than a shot chance.
                zone = 3
                actiondice = True
            End If

        End If
        ' puckcarrier is not set in this method, so it must already hold the carrier's name when
        ' the play is announced.
        pxp.Text = "Oh! " + puckcarrier + " stickhandles BETWEEN the legs of " + passdefender + "!"
        Call skateOohsound()
        ' Refresh repaints the play text right away, so it is visible before Checkclock runs.
        pxp.Refresh()
        ' When aftershot is True, the method stops after the announcement and Checkclock is not
        ' called.
        If aftershot = True Then
            Exit Sub
        End If
        Call Checkclock()

    End Sub

End Class
