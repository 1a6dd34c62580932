Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the puck carrier one step toward the attacking net. The visitors attack toward zone 4
    ''' (the h-prefixed spots) and the home side attacks toward zone 1 (the v-prefixed spots). The
    ''' carrier's spot is read from whichever spot label is visible, and each step hides the old
    ''' spot before showing the new one. So the first visible label in each If chain decides the
    ''' move, and the chains expect only one carrier spot to be shown at a time.
    ''' </summary>
    Sub Carrytwo()
        ' Each call plays the skating sound first, before zone or possession is checked. So it
        ' sounds even when no branch below matches and the carrier does not move.
        Skatesound()
        ' shtdelay is recomputed on every call from the current period and the current TeamSelect
        ' choice, so a change to that option takes effect on the next carry. Its only effect is to
        ' pick between the two zone-1 visitor branches or the two zone-4 home branches.
        Dim shtdelay As Boolean = False
        ' Past the third period, with that option chosen in TeamSelect, the carrier takes the same
        ' direct route from the defensive zone as on a power play.
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 3 Then
            shtdelay = True
        Else : shtdelay = False
        End If
        ' Only the visitors' text goes without pretext. Both sides still get pretext cleared at
        ' the end.
        If vpossession = True Then
            ' SwitchTab1 runs before any spot changes, and only on visitor possession. The home
            ' side calls SwitchTab2 at the same point. If zone holds anything but 1 to 4, no
            ' branch below matches: nothing moves, but the sound, the tab switch, the pretext
            ' clear and the clock check still happen.
            SwitchTab1()
            ' The visitors are already in the attacking zone. Every path here leaves a shot open,
            ' including a carrier who stays put at the crease or matches no spot.
            If zone = 4 Then
                ' shotchance is set before the move, not after it. So even the crease case, which
                ' moves nothing, and a carrier matching no label both leave with a shot open. zone
                ' stays 4 on every path here.
                shotchance = True
                ' A carrier on a bumper spot goes either to the circle or to the point on that
                ' same side, decided by the dice.
                If hhibb.Visible = True Then 'from other high bumper point
                    hhibb.Visible = False
                    ' A roll below 5 moves in to the circle; 5 or more goes out to the point. For
                    ' example, a 4 lands on hhicircle and a 5 on hhiwin.
                    If whitedice < 5 Then
                        ' The new spot takes vraw(1) as its text and copies both colours from
                        ' visitorname, so the label shows in the visitors' colours. Every visitor
                        ' placement in this method repeats these three assignments before setting
                        ' Visible.
                        hhicircle.Text = vraw(1)
                        hhicircle.BackColor = visitorname.BackColor
                        hhicircle.ForeColor = visitorname.ForeColor
                        hhicircle.Visible = True
                        ' pxp.Text is replaced, not appended, so only the latest carry line is
                        ' shown.
                        pxp.Text = puckcarrier + " skates in with the puck..."
                    Else
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        pxp.Text = puckcarrier + " skates out of traffic towards the point..."
                    End If
                ElseIf hlobb.Visible = True Then
                    hlobb.Visible = False
                    If whitedice < 5 Then
                        hlocircle.Text = vraw(1)
                        hlocircle.BackColor = visitorname.BackColor
                        hlocircle.ForeColor = visitorname.ForeColor
                        hlocircle.Visible = True
                        pxp.Text = puckcarrier + " skates in with the puck..."
                    Else
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier + " skates out of traffic towards the point..."
                    End If
                ElseIf hhicircle.Visible = True Or hlocircle.Visible = True Then
                    ' Both circles are hidden whichever one matched, because the chain does not
                    ' record which it was. Hiding a label that is already hidden changes nothing.
                    hhicircle.Visible = False
                    hlocircle.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier + " races in on net!..."
                ElseIf hcrease.Visible = True Then
                    ' A carrier already at the crease stays there. No label changes, and the only
                    ' effects are this text and the shot chance set above.
                    pxp.Text = puckcarrier + " to the crease!..."
                ElseIf hmid.Visible = True Then
                    ' hmid is tested after hcrease, so if both were shown the crease case wins and
                    ' hmid stays visible.
                    hmid.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier + " takes it straight through the slot!..."
                ElseIf hhiwin.Visible = True Or hlowin.Visible = True Then
                    ' Either point goes straight to the crease. From hhibb the carrier therefore
                    ' reaches hcrease in two calls, through either hhicircle or hhiwin depending
                    ' on the dice.
                    hhiwin.Visible = False
                    hlowin.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier + " cuts in through the middle, to the net!..."
                End If
            ElseIf zone = 3 Then
                ' From zone 3 the carrier lands on one of three attacking-zone spots by side:
                ' high-side zone-3 spots go to hhiwin, the centre spots to hmid, and all others to
                ' hlowin. For example, a carrier on h3circlehi ends on hhiwin with zone set to 4.
                If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier + " carries into the attacking zone..."
                ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                    ' center is tested in this chain and again in the visitors' zone-2 chain. A
                    ' carrier on that label moves into the slot, hmid, whichever of the two zones
                    ' is current.
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    center.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier + " makes a nice move and skates into the attacking zone..."
                Else
                    ' The Else catches every remaining case, including one where no label matched.
                    ' It hides only the two low-side zone-3 labels before placing the carrier on
                    ' hlowin.
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier + " skates the puck into the attacking zone..."
                End If
                ' Crossing into the attacking zone gives a shot chance right away, with no extra
                ' dice step.
                zone = 4
                shotchance = True
            ElseIf zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And shtdelay = False Then
                ' This branch and the later zone-1 branch test the same three flags in opposite
                ' senses, so exactly one of them runs on any zone-1 carry. This is the route with
                ' no power play and shtdelay False. Leaving zone 1 here puts the carrier in zone
                ' 3, skipping zone 2. vhibb or vhiwin go to h3circlehi, vhicircle or vcrease to
                ' h3cwinhi, vmid or vlocircle to h3cwinlo, and any other case to h3circlelo.
                If vhibb.Visible = True Or vhiwin.Visible = True Then
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    h3circlehi.Text = vraw(1)
                    h3circlehi.BackColor = visitorname.BackColor
                    h3circlehi.ForeColor = visitorname.ForeColor
                    h3circlehi.Visible = True
                    pxp.Text = puckcarrier + " skates the puck out of his zone and up across center ice..."
                ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    h3cwinhi.Text = vraw(1)
                    h3cwinhi.BackColor = visitorname.BackColor
                    h3cwinhi.ForeColor = visitorname.ForeColor
                    h3cwinhi.Visible = True
                    pxp.Text = puckcarrier + " skates the puck up and out of danger, then crosses center ice..."
                ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                    vmid.Visible = False
                    vlocircle.Visible = False
                    h3cwinlo.Text = vraw(1)
                    h3cwinlo.BackColor = visitorname.BackColor
                    h3cwinlo.ForeColor = visitorname.ForeColor
                    h3cwinlo.Visible = True
                    pxp.Text = puckcarrier + " carries the puck out of his zone and across center ice..."
                Else
                    vlowin.Visible = False
                    vlobb.Visible = False
                    h3circlelo.Text = vraw(1)
                    h3circlelo.BackColor = visitorname.BackColor
                    h3circlelo.ForeColor = visitorname.ForeColor
                    h3circlelo.Visible = True
                    pxp.Text = puckcarrier + " carries the puck up and out of his zone, now over center ice..."
                End If
                ' Clearing the zone gives no shot; actiondice is set instead, so the next step is
                ' decided by an action roll.
                zone = 3
                ' shotchance is not assigned on this path, so it keeps whatever value it had
                ' before the call.
                actiondice = True
            ElseIf zone = 2 Then
                ' A visitor carry from zone 2 goes straight to zone 4 in one step. It uses the
                ' same three-way side split as zone 3: high-side spots to hhiwin, centre spots to
                ' hmid, and the rest to hlowin.
                If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier + " skates hard up the left wing, through the neutral zone and into the attacking zone..."
                ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    center.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier + " bursts through the neutral zone and leads the charge into the attacking end..."
                Else
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier + " skates hard up the right wing, through the neutral zone and into the attacking zone..."
                End If
                ' As from zone 3, reaching zone 4 opens a shot at once.
                zone = 4
                shotchance = True
            ElseIf zone = 1 And (VPOWERPLAY = True Or VPOWERPLAY2 = True Or shtdelay = True) Then
                ' Every high-side defensive spot, including the circle, comes out on the high
                ' point. The centre spots come out in the slot and all the rest on the low point.
                If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                    vhibb.Visible = False
                    vhicircle.Visible = False
                    vhiwin.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier + " skates hard up the left wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                ElseIf vcrease.Visible = True Or vmid.Visible = True Then
                    vcrease.Visible = False
                    vmid.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier + " bursts through the middle, across center ice, skating HARD into the attacking end!..."
                Else
                    vlobb.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier + " skates hard up the right wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                End If
                ' zone jumps from 1 to 4 in a single call here, skipping both neutral zones. For
                ' example, in period 4 with SelectedIndex 3 and no power play, shtdelay is True. A
                ' carrier on vcrease then lands on hmid, and the call ends with zone 4 and
                ' shotchance True.
                zone = 4
                shotchance = True
            End If
        Else
            ' Home possession mirrors the visitor branch with the zones reversed. Zone 1 is the
            ' home attacking zone, zone 4 is the home defensive zone, and zones 2 and 3 swap
            ' roles.
            SwitchTab2()
            ' The home side is in its attacking zone, so a shot is open whatever spot is matched.
            If zone = 1 Then
                ' As on the visitor side, shotchance is set before the move. Every zone-1 home
                ' carry, including one that matches no label, ends with a shot open and zone still
                ' 1.
                shotchance = True
                If vhibb.Visible = True Then 'from other high bumper point
                    vhibb.Visible = False
                    ' Same split as the visitors, but on yellowdice: a roll below 5 moves in to
                    ' the circle, and 5 or more goes out to the point.
                    If yellowdice < 5 Then
                        ' Home placements use hraw(1) and homename's colours where the visitor
                        ' branch uses vraw(1) and visitorname's.
                        vhicircle.Text = hraw(1)
                        vhicircle.BackColor = homename.BackColor
                        vhicircle.ForeColor = homename.ForeColor
                        vhicircle.Visible = True
                        ' Every home line starts with pretext, and this method clears pretext
                        ' before it returns.
                        pxp.Text = pretext + puckcarrier + " skates in with the puck..."
                    Else
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        pxp.Text = pretext + puckcarrier + " skates out of traffic towards the point..."
                    End If
                ElseIf vlobb.Visible = True Then
                    vlobb.Visible = False
                    If yellowdice < 5 Then
                        vlocircle.Text = hraw(1)
                        vlocircle.BackColor = homename.BackColor
                        vlocircle.ForeColor = homename.ForeColor
                        vlocircle.Visible = True
                        pxp.Text = pretext + puckcarrier + " skates in with the puck..."
                    Else
                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        ' Each home placement on vlowin hides hmid before showing vlowin, in all
                        ' four places where it happens in this method.
                        hmid.Visible = False
                        vlowin.Visible = True
                        pxp.Text = pretext + puckcarrier + " skates out of traffic towards the point..."
                    End If
                ElseIf vhicircle.Visible = True Or vlocircle.Visible = True Then
                    vhicircle.Visible = False
                    vlocircle.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = pretext + puckcarrier + " races in on net!..."
                ElseIf vcrease.Visible = True Then
                    ' As on the visitor side, a carrier already on vcrease stays put and only the
                    ' text changes.
                    pxp.Text = pretext + puckcarrier + " to the crease!..."
                ElseIf vmid.Visible = True Then
                    vmid.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = pretext + puckcarrier + " takes it straight through the slot!..."
                ElseIf vhiwin.Visible = True Or vlowin.Visible = True Then
                    vhiwin.Visible = False
                    vlowin.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = pretext + puckcarrier + " cuts in through the middle, to the net!..."
                End If
            ElseIf zone = 2 Then
                ' From zone 2 the home carrier enters zone 1 in one step. It splits by side onto
                ' vhiwin, vmid or vlowin, the same shape as the visitors' zone-3 chain.
                If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = pretext + puckcarrier + " carries into the attacking zone..."
                ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                    ' center appears here and in the home zone-3 chain as well, so a carrier on it
                    ' goes to vmid from either zone.
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    center.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = pretext + puckcarrier + " makes a nice move and skates into the attacking zone..."
                Else
                    ' As in the visitor zone-3 chain, this Else also runs when nothing matched. It
                    ' hides only the two low-side zone-2 labels.
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    hmid.Visible = False
                    vlowin.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates the puck into the attacking zone..."
                End If
                zone = 1
                shotchance = True
            ElseIf zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And shtdelay = False Then
                ' The normal home clear from zone 4 lands in zone 2, skipping zone 3, which
                ' mirrors the visitors' jump from zone 1 to zone 3. The four-way split matches the
                ' visitor one spot for spot. hhibb or hhiwin go to v2circlehi, hhicircle or
                ' hcrease to v2cwinhi, hmid or hlocircle to v2cwinlo, and anything else to
                ' v2circlelo.
                If hhibb.Visible = True Or hhiwin.Visible = True Then
                    hhibb.Visible = False
                    hhiwin.Visible = False
                    v2circlehi.Text = hraw(1)
                    v2circlehi.BackColor = homename.BackColor
                    v2circlehi.ForeColor = homename.ForeColor
                    v2circlehi.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates the puck out of his zone and across center ice..."
                ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    v2cwinhi.Text = hraw(1)
                    v2cwinhi.BackColor = homename.BackColor
                    v2cwinhi.ForeColor = homename.ForeColor
                    v2cwinhi.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates the puck up and out of danger, then across center ice..."
                ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                    hmid.Visible = False
                    hlocircle.Visible = False
                    v2cwinlo.Text = hraw(1)
                    v2cwinlo.BackColor = homename.BackColor
                    v2cwinlo.ForeColor = homename.ForeColor
                    v2cwinlo.Visible = True
                    pxp.Text = pretext + puckcarrier + " carries the puck out of his zone and across center ice..."
                Else
                    hlowin.Visible = False
                    hlobb.Visible = False
                    v2circlelo.Text = hraw(1)
                    v2circlelo.BackColor = homename.BackColor
                    v2circlelo.ForeColor = homename.ForeColor
                    v2circlelo.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates the puck up and out of his zone, then crosses center ice..."
                End If
                ' As on the visitor side, clearing the zone hands the next step to an action roll
                ' instead of opening a shot.
                zone = 2
                ' As on the visitor side, shotchance is not assigned on this path and keeps its
                ' earlier value.
                actiondice = True
            ElseIf zone = 3 Then
                ' A home carry from zone 3 reaches zone 1 in one step. The h3 spots split by side
                ' onto vhiwin, vmid or vlowin.
                If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates hard up the right wing, through the neutral zone and into the attacking zone..."
                ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    center.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = pretext + puckcarrier + " bursts through the neutral zone and leads the charge into the attacking end..."
                Else
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    hmid.Visible = False
                    vlowin.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates hard up the left wing, through the neutral zone and into the attacking zone..."
                End If
                ' Entering the home attacking zone from the neutral zone opens a shot immediately,
                ' with no action roll.
                zone = 1
                shotchance = True
            ElseIf zone = 4 And (HPOWERPLAY = True Or HPOWERPLAY2 = True Or shtdelay = True) Then
                ' Every high-side defensive spot, including the circle, comes out on vhiwin. The
                ' crease and slot come out on vmid, and all the rest on vlowin.
                If hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                    hhibb.Visible = False
                    hhicircle.Visible = False
                    hhiwin.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates hard up the right wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                ElseIf hcrease.Visible = True Or hmid.Visible = True Then
                    hcrease.Visible = False
                    hmid.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = pretext + puckcarrier + " bursts through the middle, across center ice, skating HARD into the attacking end!..."
                Else
                    hlobb.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    hmid.Visible = False
                    vlowin.Visible = True
                    pxp.Text = pretext + puckcarrier + " skates hard up the left wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                End If
                ' For example, with HPOWERPLAY True and the carrier on hlocircle, the Else above
                ' hides the three low-side labels and hmid, then puts hraw(1) on vlowin. The call
                ' ends with zone 1 and shotchance True.
                zone = 1
                shotchance = True
            End If
        End If
        ' pretext is cleared after every carry, so it is prefixed to only the one home
        ' play-by-play line that follows it being set.
        pretext = ""
        ' The clock is checked only when aftershot is False.
        If aftershot = True Then
        Else
            ' Checkclock runs last, after the zone, flags, spot labels, play-by-play text and
            ' pretext have all been updated. So it sees the finished carry.
            Checkclock()
        End If
    End Sub

End Class
