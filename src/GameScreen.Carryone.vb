Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the puck carrier one step for the team in possession. It hides the label at the old
    ''' position and shows vraw(1) or hraw(1), in that team's name colours, on the new one. It then
    ''' updates zone and sets shotchance or actiondice. A normal carry advances one zone. With a
    ''' power play for the carrying side, or in backyard mode, a carry from the team's own end or
    ''' near neutral zone jumps straight into the attacking zone.
    ''' </summary>
    Public Sub Carryone()
        ' backyard is what routes a carry to the long branches: it adds to VPOWERPLAY and
        ' VPOWERPLAY2 for the visitor's zone 1 and 2 carries, and to HPOWERPLAY and HPOWERPLAY2
        ' for the home team's zone 3 and 4 carries. For example, with period 4 and ComboBox4 on
        ' index 3, a visitor carrying from zone 2 lands in zone 4. With period 3 or any other
        ' index, the same carry stops in zone 3.
        Dim backyard As Boolean = False
        ' backyard is recomputed on every call, so a change of period or of the TeamSelect choice
        ' takes effect on the next carry. And does not short-circuit, so ComboBox4 is read even in
        ' periods 1 to 3.
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 3 Then
            backyard = True
        Else
            backyard = False
        End If
        ' Skatesound plays on every call, even when no zone branch matches.
        Skatesound()
        ' vpossession picks the side. True runs the visitor branches, which write vraw(1) in
        ' visitorname colours and move zone up toward 4. False runs the home branches, which write
        ' hraw(1) in homename colours and move zone down toward 1. Each zone has its own labels: v
        ' for zone 1, v2 for zone 2, h3 for zone 3 and h for zone 4, with center shared by zones 2
        ' and 3. A zone value none of the tests accept, such as 2.5, moves nothing here.
        If vpossession = True Then
            SwitchTab1()

            ' Each ElseIf tests one position and moves only the first visible one. If more than
            ' one label is showing, the order decides which moves: boards first, then circles,
            ' crease, slot and points. Zone stays 4; the carrier only moves closer to the net.
            If zone = 4 Then
                ' shotchance is set before the position tests, so it is True after any carry
                ' inside zone 4, even when no branch below matches. Zone is not changed and
                ' actiondice is not touched in this branch.
                shotchance = True
                If hhibb.Visible = True Then 'one less dangerous zone
                    ' Each move hides the old label first and then fills and shows the new one.
                    ' The whitedice choice below only decides which new label the carrier ends on.
                    hhibb.Visible = False
                    ' A whitedice roll below 5 takes the carrier inward to the circle, and 5 or
                    ' more sends him out to the point. For example, a 4 shows him on hhicircle and
                    ' a 5 on hhiwin.
                    If whitedice < 5 Then
                        ' Every move follows the same order: Text, BackColor and ForeColor are set
                        ' before Visible, so the label already carries the player name and team
                        ' colours when it appears.
                        hhicircle.Text = vraw(1)
                        hhicircle.BackColor = visitorname.BackColor
                        hhicircle.ForeColor = visitorname.ForeColor
                        hhicircle.Visible = True
                        ' pxp.Text is assigned, not appended, so only the line for this latest
                        ' carry is shown.
                        pxp.Text = puckcarrier & " skates in with the puck..."
                    Else
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        pxp.Text = puckcarrier & " skates out of traffic towards the point..."
                    End If


                ElseIf hlobb.Visible = True Then
                    hlobb.Visible = False
                    ' The lo-side board position splits on whitedice in the same way as the hi
                    ' side: below 5 goes to hlocircle, and 5 or more goes to hlowin.
                    If whitedice < 5 Then
                        hlocircle.Text = vraw(1)
                        hlocircle.BackColor = visitorname.BackColor
                        hlocircle.ForeColor = visitorname.ForeColor
                        hlocircle.Visible = True
                        pxp.Text = puckcarrier & " skates in with the puck..."
                    Else
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier & " skates out of traffic towards the point..."
                    End If

                ElseIf (hhicircle.Visible = True Or hlocircle.Visible = True) Then
                    ' Both circle labels are hidden, so if both happen to be showing, they
                    ' collapse into the single hcrease label.
                    hhicircle.Visible = False
                    hlocircle.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier & " races in on net!..."
                ElseIf hcrease.Visible = True Then
                    ' Nothing is hidden or shown here, so a carrier already on the crease stays
                    ' there and only the play-by-play line changes.
                    pxp.Text = puckcarrier & " to the crease!..."

                ElseIf hmid.Visible = True Then
                    ' hmid is tested only after the circles and the crease, so a visible circle
                    ' label takes priority over a slot carrier.
                    hmid.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier & " takes it straight through the slot!..."

                ElseIf hhiwin.Visible = True Or hlowin.Visible = True Then
                    ' The points come last in the chain, and both point labels are hidden, so
                    ' either one sends the carrier to hcrease.
                    hhiwin.Visible = False
                    hlowin.Visible = False
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    pxp.Text = puckcarrier & " cuts in through the middle, to the net!..."
                End If

            ElseIf zone = 3 Then
                'VISITOR CARRY FROM NEUTRAL TO ATTACKING ZONE-----------------------------------------------------------------------------------
                If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                    ' The zone 3 carry keeps the carrier's lane: hi board or circle goes to
                    ' hhiwin, the centre lane goes to hmid, and anything else goes to hlowin.
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier & " carries into the attacking zone..."

                ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    center.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier & " makes a nice move and skates into the attacking zone..."

                Else
                    ' This Else also runs when none of the lo labels is visible. It still hides
                    ' h3lobb and h3circlelo and shows hlowin, so the carrier always appears
                    ' somewhere in zone 4.
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier & " skates the puck into the attacking zone..."
                End If
                ' zone is set after the label move, in every path of this branch, because the Else
                ' above always places the carrier.
                zone = 4
                ' Setting shotchance, not actiondice, marks that the carrier now sits in the
                ' attacking zone.
                shotchance = True


            ElseIf zone = 2 And VPOWERPLAY = False And VPOWERPLAY2 = False And backyard = False Then
                'VISITOR CARRY FROM DEFENDING TO NEUTRAL ZONE----------------------------------------------------------------------------
                If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                    ' This branch has no Else. If none of the tested labels is visible, no label
                    ' is shown, yet zone still becomes 3 and actiondice is still set below.
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    ' The hi board and the hi circle both move to h3circlehi, so the carrier stays
                    ' on the hi side while crossing into zone 3.
                    h3circlehi.Text = vraw(1)
                    h3circlehi.BackColor = visitorname.BackColor
                    h3circlehi.ForeColor = visitorname.ForeColor
                    h3circlehi.Visible = True
                    ' Hi-side positions are called the left wing when the visitor carries up ice
                    ' and the right wing for the home team, because the two teams skate in
                    ' opposite directions.
                    pxp.Text = puckcarrier & " skates up the left wing across center ice..."

                ElseIf v2cwinhi.Visible = True Then
                    v2cwinhi.Visible = False
                    h3cwinhi.Text = vraw(1)
                    h3cwinhi.BackColor = visitorname.BackColor
                    h3cwinhi.ForeColor = visitorname.ForeColor
                    h3cwinhi.Visible = True
                    pxp.Text = puckcarrier & " carries the puck across center ice..."

                ElseIf center.Visible = True Then
                    center.Visible = False
                    ' Centre ice splits on whitedice. For example, a roll of 3 puts the carrier on
                    ' h3cwinhi, and a roll of 6 puts him on h3cwinlo.
                    If whitedice < 5 Then
                        h3cwinhi.Text = vraw(1)
                        h3cwinhi.BackColor = visitorname.BackColor
                        h3cwinhi.ForeColor = visitorname.ForeColor
                        h3cwinhi.Visible = True
                        pxp.Text = puckcarrier & " skates the puck up through the neutral zone..."
                    Else
                        h3cwinlo.Text = vraw(1)
                        h3cwinlo.BackColor = visitorname.BackColor
                        h3cwinlo.ForeColor = visitorname.ForeColor
                        h3cwinlo.Visible = True
                        pxp.Text = puckcarrier & " carries the puck up through the neutral zone..."
                    End If

                ElseIf v2lobb.Visible = True Or v2circlelo.Visible = True Then
                    ' The lo side mirrors the hi side: the board and the circle go to h3circlelo,
                    ' which is called the right wing for the visitor.
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    h3circlelo.Text = vraw(1)
                    h3circlelo.BackColor = visitorname.BackColor
                    h3circlelo.ForeColor = visitorname.ForeColor
                    h3circlelo.Visible = True
                    pxp.Text = puckcarrier & " skates up the right wing across center ice..."

                ElseIf v2cwinlo.Visible = True Then
                    v2cwinlo.Visible = False
                    h3cwinlo.Text = vraw(1)
                    h3cwinlo.BackColor = visitorname.BackColor
                    h3cwinlo.ForeColor = visitorname.ForeColor
                    h3cwinlo.Visible = True
                    pxp.Text = puckcarrier & " carries the puck across center ice..."
                End If

                ' A carry that ends in a neutral zone sets actiondice, while one that ends in the
                ' attacking zone sets shotchance instead.
                zone = 3
                ' actiondice is set only by the carries that end outside the attacking zone, which
                ' are the normal one-zone moves into zones 2 and 3.
                actiondice = True


            ElseIf zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And backyard = False Then
                'FROM DEFENDING TO NEUTRAL ZONE------------------------------------------------------------------------------------------------
                If vhibb.Visible = True Or vhiwin.Visible = True Then
                    ' In the visitor's own end, the hi board and the hi point exit to v2circlehi.
                    ' The hi circle and the crease exit to v2cwinhi, and the slot and the lo
                    ' circle exit to v2cwinlo.
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    v2circlehi.Text = vraw(1)
                    v2circlehi.BackColor = visitorname.BackColor
                    v2circlehi.ForeColor = visitorname.ForeColor
                    v2circlehi.Visible = True
                    pxp.Text = puckcarrier & " skates the puck out of his zone..."
                ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    v2cwinhi.Text = vraw(1)
                    v2cwinhi.BackColor = visitorname.BackColor
                    v2cwinhi.ForeColor = visitorname.ForeColor
                    v2cwinhi.Visible = True
                    pxp.Text = puckcarrier & " skates the puck up and out of danger..."
                ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                    vmid.Visible = False
                    vlocircle.Visible = False
                    v2cwinlo.Text = vraw(1)
                    v2cwinlo.BackColor = visitorname.BackColor
                    v2cwinlo.ForeColor = visitorname.ForeColor
                    v2cwinlo.Visible = True
                    pxp.Text = puckcarrier & " carries the puck out of his zone..."


                Else
                    ' The Else catches vlowin and vlobb. It also catches the case where none of
                    ' the earlier labels is visible, and it always places the carrier on
                    ' v2circlelo.
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2circlelo.Text = vraw(1)
                    v2circlelo.BackColor = visitorname.BackColor
                    v2circlelo.ForeColor = visitorname.ForeColor
                    v2circlelo.Visible = True
                    pxp.Text = puckcarrier & " skates the puck up and out of his zone..."
                End If
                ' zone goes from 1 to 2 only here. The power-play and backyard carry from zone 1
                ' skips straight to 4.
                zone = 2
                actiondice = True

            ElseIf zone = 2 And (VPOWERPLAY = True Or VPOWERPLAY2 = True Or backyard = True) Then
                'OFFENSE FROM DEFENDING TO NEUTRAL ZONE--------------------------------------------------------------
                If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                    ' Example: zone 2 with VPOWERPLAY True and v2cwinlo showing. The first test
                    ' fails and the second matches, so v2cwinhi, v2cwinlo and center are hidden,
                    ' hmid shows the carrier, zone becomes 4 and shotchance is set.
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the left wing, through the neutral zone and into the attacking zone..."
                ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    center.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier & " bursts through the neutral zone and leads the charge into the attacking end..."
                Else
                    ' The Else hides only v2lobb and v2circlelo before showing hlowin. Any other
                    ' zone 2 label that is still visible is left as it is.
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the right wing, through the neutral zone and into the attacking zone..."
                End If
                zone = 4
                shotchance = True


            ElseIf zone = 1 And (VPOWERPLAY = True Or VPOWERPLAY2 = True Or backyard = True) Then
                'VISITOR OFFENSE BREAKOUT INTO ATTACKING ZONE------------------------------------------------------------
                If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                    ' The coast-to-coast carry groups the visitor's own-end labels into three
                    ' lanes. The hi board, hi circle and hi point go to hhiwin, the crease and
                    ' slot go to hmid, and everything else goes to hlowin.
                    vhibb.Visible = False
                    vhicircle.Visible = False
                    vhiwin.Visible = False
                    hhiwin.Text = vraw(1)
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the left wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                ElseIf vcrease.Visible = True Or vmid.Visible = True Then
                    vcrease.Visible = False
                    vmid.Visible = False
                    hmid.Text = vraw(1)
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Visible = True
                    pxp.Text = puckcarrier & " bursts through the middle, across center ice, skating HARD into the attacking end!..."
                Else
                    vlobb.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    hlowin.Text = vraw(1)
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the right wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                End If
                ' Both long-carry branches end in zone 4 with shotchance set, so the next step
                ' sees a shot chance instead of actiondice.
                zone = 4
                shotchance = True

            End If
        Else
            'HOME CARRIES FROM DEFENSIVE ZONE OUT OR TO NEUTRAL ZONE---------------------------------------------------------------
            SwitchTab2()

            ' The home team attacks toward zone 1, so this mirrors the visitor's zone 4 logic on
            ' the v labels. The choice between circle and point uses yellowdice rather than
            ' whitedice: below 5 goes inward, 5 or more to the point.
            If zone = 1 Then
                ' As in the visitor's zone 4 case, shotchance is set before the position tests,
                ' and zone stays 1 for a carry inside the home attacking zone.
                shotchance = True
                If vhibb.Visible = True Then
                    vhibb.Visible = False
                    ' For example, a yellowdice of 4 puts the carrier on vhicircle, and a 5 puts
                    ' him on vhiwin.
                    If yellowdice < 5 Then
                        vhicircle.Text = hraw(1)
                        vhicircle.BackColor = homename.BackColor
                        vhicircle.ForeColor = homename.ForeColor
                        vhicircle.Visible = True
                        pxp.Text = puckcarrier & " skates in with the puck..."
                    Else
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        pxp.Text = puckcarrier & " skates out of traffic towards the point..."
                    End If

                ElseIf vlobb.Visible = True Then
                    vlobb.Visible = False
                    ' The lo board uses the same yellowdice split: below 5 goes to vlocircle, and
                    ' 5 or more to vlowin.
                    If yellowdice < 5 Then
                        vlocircle.Text = hraw(1)
                        vlocircle.BackColor = homename.BackColor
                        vlocircle.ForeColor = homename.ForeColor
                        vlocircle.Visible = True
                        pxp.Text = puckcarrier & " skates in with the puck..."
                    Else
                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        vlowin.Visible = True
                        pxp.Text = puckcarrier & " skates out of traffic towards the point..."
                    End If
                ElseIf vhicircle.Visible = True Or vlocircle.Visible = True Then
                    ' Either circle sends the carrier to vcrease, and both circle labels are
                    ' hidden, so two visible circles become one crease label.
                    vhicircle.Visible = False
                    vlocircle.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = puckcarrier & " races in on net!..."
                ElseIf vcrease.Visible = True Then
                    ' A carrier already on vcrease is left in place, and only the play-by-play
                    ' line is updated.
                    pxp.Text = puckcarrier & " to the crease!..."

                ElseIf vmid.Visible = True Then
                    ' The slot comes after the circles and the crease in the chain, so it moves
                    ' only when none of those is showing.
                    vmid.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = puckcarrier & " takes it straight through the slot!..."
                ElseIf vhiwin.Visible = True Or vlowin.Visible = True Then
                    ' The points come last, and either point label sends the carrier to the
                    ' crease.
                    vhiwin.Visible = False
                    vlowin.Visible = False
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    pxp.Text = puckcarrier & " cuts in through the middle, to the net!..."
                End If

            ElseIf zone = 2 Then

                ' A home carry from zone 2 always reaches zone 1, whatever the power-play state,
                ' and sets shotchance.
                If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                    ' The home carry from zone 2 keeps the lanes: hi board or circle goes to
                    ' vhiwin, the centre lane goes to vmid, and the Else goes to vlowin.
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = puckcarrier & " carries into the attacking zone..."

                ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    center.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = puckcarrier & " makes a nice move and skates into the attacking zone..."

                Else
                    ' This Else runs whenever the hi and centre tests fail, so the carrier is
                    ' always placed on vlowin, even if no lo label was visible.
                    v2lobb.Visible = False
                    v2circlelo.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    vlowin.Visible = True
                    pxp.Text = puckcarrier & " skates the puck into the attacking zone..."
                End If
                ' zone becomes 1 and shotchance is set on every path, because the Else guarantees
                ' the carrier is placed.
                zone = 1
                shotchance = True

            ElseIf zone = 3 And HPOWERPLAY = False And HPOWERPLAY2 = False And backyard = False Then
                ' The home neutral-zone carry mirrors the visitor's zone 2 carry, from the h3
                ' labels onto the v2 labels. Like that branch, it has no Else, so zone still
                ' becomes 2 when nothing matches.
                If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    v2circlehi.Text = hraw(1)
                    v2circlehi.BackColor = homename.BackColor
                    v2circlehi.ForeColor = homename.ForeColor
                    v2circlehi.Visible = True
                    ' h3 hi positions map to v2circlehi and are called the right wing for the home
                    ' team.
                    pxp.Text = puckcarrier & " skates up the right wing across center ice..."

                ElseIf h3cwinhi.Visible = True Then
                    h3cwinhi.Visible = False
                    v2cwinhi.Text = hraw(1)
                    v2cwinhi.BackColor = homename.BackColor
                    v2cwinhi.ForeColor = homename.ForeColor
                    v2cwinhi.Visible = True
                    pxp.Text = puckcarrier & " carries the puck across center ice..."

                ElseIf center.Visible = True Then
                    center.Visible = False
                    ' The centre-ice split in the home neutral-zone carry uses whitedice, not
                    ' yellowdice. Below 5 goes to v2cwinhi, and 5 or more to v2cwinlo.
                    If whitedice < 5 Then
                        v2cwinhi.Text = hraw(1)
                        v2cwinhi.BackColor = homename.BackColor
                        v2cwinhi.ForeColor = homename.ForeColor
                        v2cwinhi.Visible = True
                        pxp.Text = puckcarrier & " skates the puck up through the neutral zone..."
                    Else
                        v2cwinlo.Text = hraw(1)
                        v2cwinlo.BackColor = homename.BackColor
                        v2cwinlo.ForeColor = homename.ForeColor
                        v2cwinlo.Visible = True
                        pxp.Text = puckcarrier & " carries the puck up through the neutral zone..."
                    End If

                ElseIf h3lobb.Visible = True Or h3circlelo.Visible = True Then
                    ' The lo board and the lo circle go to v2circlelo, called the left wing for
                    ' home.
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    v2circlelo.Text = hraw(1)
                    v2circlelo.BackColor = homename.BackColor
                    v2circlelo.ForeColor = homename.ForeColor
                    v2circlelo.Visible = True
                    pxp.Text = puckcarrier & " skates up the left wing across center ice..."

                ElseIf h3cwinlo.Visible = True Then
                    ' The lo point crosses straight to v2cwinlo, keeping the lane.
                    h3cwinlo.Visible = False
                    v2cwinlo.Text = hraw(1)
                    v2cwinlo.BackColor = homename.BackColor
                    v2cwinlo.ForeColor = homename.ForeColor
                    v2cwinlo.Visible = True
                    pxp.Text = puckcarrier & " carries the puck across center ice..."
                End If

                ' actiondice marks the carrier in a neutral zone, as for the visitor's one-zone
                ' carries.
                zone = 2
                actiondice = True


            ElseIf zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And backyard = False Then
                ' zone 4 is the home team's own end, so this is the normal breakout. It moves the
                ' carrier to zone 3, one zone at a time, and sets actiondice.
                If hhibb.Visible = True Or hhiwin.Visible = True Then
                    ' Mapping for the home breakout: hi board or hi point go to h3circlehi, hi
                    ' circle or crease go to h3cwinhi, slot or lo circle go to h3cwinlo, and the
                    ' Else goes to h3circlelo.
                    hhibb.Visible = False
                    hhiwin.Visible = False
                    h3circlehi.Text = hraw(1)
                    h3circlehi.BackColor = homename.BackColor
                    h3circlehi.ForeColor = homename.ForeColor
                    h3circlehi.Visible = True
                    pxp.Text = puckcarrier & " skates the puck out of his zone..."
                ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    h3cwinhi.Text = hraw(1)
                    h3cwinhi.BackColor = homename.BackColor
                    h3cwinhi.ForeColor = homename.ForeColor
                    h3cwinhi.Visible = True
                    pxp.Text = puckcarrier & " skates the puck up and out of danger..."
                ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                    hmid.Visible = False
                    hlocircle.Visible = False
                    h3cwinlo.Text = hraw(1)
                    h3cwinlo.BackColor = homename.BackColor
                    h3cwinlo.ForeColor = homename.ForeColor
                    h3cwinlo.Visible = True
                    pxp.Text = puckcarrier & " carries the puck out of his zone..."

                Else
                    ' The Else catches hlowin and hlobb, and any case where none of the earlier
                    ' zone 4 labels is visible.
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3circlelo.Text = hraw(1)
                    h3circlelo.BackColor = homename.BackColor
                    h3circlelo.ForeColor = homename.ForeColor
                    h3circlelo.Visible = True
                    pxp.Text = puckcarrier & " skates the puck up and out of his zone..."
                End If
                ' zone moves from 4 to 3, one step up ice for the home team.
                zone = 3
                actiondice = True

            ElseIf zone = 3 And (HPOWERPLAY = True Or HPOWERPLAY2 = True Or backyard = True) Then
                ' With a home power play or in backyard mode, a carry from zone 3 skips zone 2 and
                ' lands in zone 1, keeping the hi, centre and lo lanes.
                If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                    ' Example: zone 3 in backyard mode with h3circlehi showing. The first test
                    ' matches, so h3hibb and h3circlehi are hidden, vhiwin shows the home carrier,
                    ' zone becomes 1 and shotchance is set.
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the right wing, through the neutral zone and into the attacking zone..."
                ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    center.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = puckcarrier & " bursts through the neutral zone and leads the charge into the attacking end..."
                Else
                    ' Besides the lo-side h3 labels, this Else also hides hmid, a zone 4 label,
                    ' before showing vlowin.
                    h3lobb.Visible = False
                    h3circlelo.Visible = False
                    hmid.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    vlowin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the left wing, through the neutral zone and into the attacking zone..."
                End If
                ' Both home long-carry branches finish in zone 1 with shotchance set.
                zone = 1
                shotchance = True

            ElseIf zone = 4 And (HPOWERPLAY = True Or HPOWERPLAY2 = True Or backyard = True) Then
                'HOME OFFENSE BREAKOUT--------------------------------------------------------------------------------------------
                If hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                    ' From its own end with a power play or in backyard mode, the home carrier
                    ' goes coast to coast, from zone 4 straight to zone 1.
                    hhibb.Visible = False
                    hhicircle.Visible = False
                    hhiwin.Visible = False
                    vhiwin.Text = hraw(1)
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the right wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                ElseIf hcrease.Visible = True Or hmid.Visible = True Then
                    ' The home crease and slot burst through the middle to vmid, mirroring the
                    ' visitor's move to hmid.
                    hcrease.Visible = False
                    hmid.Visible = False
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    pxp.Text = puckcarrier & " bursts through the middle, across center ice, skating HARD into the attacking end!..."
                Else
                    ' The Else hides all three lo-side labels and hmid, then shows vlowin.
                    hlobb.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hmid.Visible = False
                    vlowin.Text = hraw(1)
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    vlowin.Visible = True
                    pxp.Text = puckcarrier & " skates hard up the left wing, through the neutral zone, going coast-to-coast into the attacking zone!..."
                End If
                ' zone jumps from 4 to 1 in one call, and shotchance is set for the next step.
                zone = 1
                shotchance = True

            End If
        End If
        ' Checkclock runs only when aftershot is False. After a shot the method returns without
        ' touching the clock.
        If aftershot = True Then
            ' Both carry methods finish with this same check, so a carry made after a shot never
            ' calls Checkclock.
            Exit Sub
        Else
            Checkclock()
        End If
    End Sub
    ''' <summary>
    ''' A breakaway ignores the dice, power play and backyard mode. From any zone the carrier ends
    ''' on the crease or slot of the attacking zone, with zone set to 4 for the visitor or 1 for
    ''' home and shotchance set. Every label of the starting zone is hidden, not just the visible
    ''' one, so no old carrier label is left showing.
    ''' </summary>
    Public Sub Breakawaycarry()
        ' Skatesound runs first and unconditionally, as in Carryone, before the side and zone
        ' tests.
        Skatesound()
        If vpossession = True Then
            SwitchTab1()

            ' For the visitor inside zone 4, zone is not changed. shotchance is set, and every
            ' zone 4 label except hcrease is hidden, because hcrease is where the carrier ends.
            If zone = 4 Then
                shotchance = True
                hlobb.Visible = False
                hhibb.Visible = False
                hlobb.Visible = False
                hhicircle.Visible = False
                hlocircle.Visible = False
                hmid.Visible = False
                hhiwin.Visible = False
                hlowin.Visible = False
                ' Text and colours are set before the visibility check, so a carrier already on
                ' the crease is relabelled as well.
                hcrease.Text = vraw(1)
                hcrease.BackColor = visitorname.BackColor
                hcrease.ForeColor = visitorname.ForeColor
                ' If the carrier is already on the crease, the label stays and only the text
                ' changes.
                If hcrease.Visible = True Then
                    pxp.Text = puckcarrier & " is all alone with the puck!..."
                Else
                    hcrease.Visible = True
                    pxp.Text = puckcarrier & " breaks in alone on net!..."
                End If

            ElseIf zone = 3 Then
                ' From zone 3, the visitor goes straight to hcrease. All seven zone 3 labels are
                ' hidden, including center, whichever one held the carrier.
                h3hibb.Visible = False
                h3circlehi.Visible = False
                h3cwinhi.Visible = False
                h3cwinlo.Visible = False
                center.Visible = False
                h3lobb.Visible = False
                h3circlelo.Visible = False
                hcrease.Text = vraw(1)
                hcrease.BackColor = visitorname.BackColor
                hcrease.ForeColor = visitorname.ForeColor
                hcrease.Visible = True
                pxp.Text = puckcarrier & " bursts ahead and is in on the breakaway!"
                zone = 4
                shotchance = True

            ElseIf zone = 2 Or zone = 2.5 Then
                v2hibb.Visible = False
                v2circlehi.Visible = False
                v2cwinhi.Visible = False
                ' center is hidden here as well because centre ice is shared by zones 2 and 3.
                center.Visible = False
                v2lobb.Visible = False
                v2circlelo.Visible = False
                v2cwinlo.Visible = False
                hmid.Text = vraw(1)
                hmid.BackColor = visitorname.BackColor
                hmid.ForeColor = visitorname.ForeColor
                hmid.Visible = True
                pxp.Text = puckcarrier & " gets free and races in alone on the breakaway!"
                zone = 4
                shotchance = True

            ElseIf zone = 1 Then
                ' From zone 1, the carrier lands on hmid rather than the crease. A breakaway from
                ' zone 3 ends on hcrease, and one from zone 2, 2.5 or 1 ends on hmid.
                vhibb.Visible = False
                vhiwin.Visible = False
                vhicircle.Visible = False
                vcrease.Visible = False
                vmid.Visible = False
                vlocircle.Visible = False
                vlowin.Visible = False
                vlobb.Visible = False
                hmid.Text = vraw(1)
                hmid.BackColor = visitorname.BackColor
                hmid.ForeColor = visitorname.ForeColor
                hmid.Visible = True
                ' puckcarrier appears twice in this line, once in each sentence.
                pxp.Text = puckcarrier & " has an opening and takes off!  Coast-to-coast! " & puckcarrier & " has a breakaway!"
                zone = 4
                shotchance = True
            End If

        Else
            'HOME CARRIES FROM DEFENSIVE ZONE OUT OR TO NEUTRAL ZONE---------------------------------------------------------------
            SwitchTab2()

            ' A home breakaway inside zone 1 mirrors the visitor's zone 4 case: old positions are
            ' hidden and the carrier ends on vcrease.
            If zone = 1 Then
                ' shotchance is set first, and zone stays 1 for the home carrier inside its
                ' attacking zone. Every zone 1 label except vcrease is hidden.
                shotchance = True
                vlobb.Visible = False
                vhibb.Visible = False
                vlobb.Visible = False
                vhicircle.Visible = False
                vlocircle.Visible = False
                vmid.Visible = False
                vhiwin.Visible = False
                vlowin.Visible = False
                vcrease.Text = hraw(1)
                vcrease.BackColor = homename.BackColor
                vcrease.ForeColor = homename.ForeColor
                ' vcrease is relabelled before this test, so a carrier already on it keeps the
                ' label with refreshed text and colours.
                If vcrease.Visible = True Then
                    pxp.Text = puckcarrier & " is all alone with the puck!..."
                Else
                    vcrease.Visible = True
                    pxp.Text = puckcarrier & " breaks in alone on net!..."
                End If


            ElseIf zone = 2 Or zone = 2.5 Then

                ' A home breakaway from zone 2 or 2.5 ends on vcrease. From zone 3 or 4 it ends on
                ' vmid, mirroring the visitor's mapping.
                v2hibb.Visible = False
                v2circlehi.Visible = False
                v2cwinhi.Visible = False
                center.Visible = False
                v2lobb.Visible = False
                v2circlelo.Visible = False
                v2cwinlo.Visible = False
                vcrease.Text = hraw(1)
                vcrease.BackColor = homename.BackColor
                vcrease.ForeColor = homename.ForeColor
                vcrease.Visible = True
                pxp.Text = puckcarrier & " bursts ahead and is in on the breakaway!"
                zone = 1
                shotchance = True

            ElseIf zone = 3 Then
                ' All zone 3 labels, including center, are hidden before the home carrier is shown
                ' on vmid.
                h3hibb.Visible = False
                h3circlehi.Visible = False
                h3cwinhi.Visible = False
                center.Visible = False
                h3cwinlo.Visible = False
                h3lobb.Visible = False
                h3circlelo.Visible = False
                vmid.Text = hraw(1)
                vmid.BackColor = homename.BackColor
                vmid.ForeColor = homename.ForeColor
                vmid.Visible = True
                pxp.Text = puckcarrier & " gets free and races in alone on the breakaway!"
                zone = 1
                shotchance = True

            ElseIf zone = 4 Then
                ' The home carrier is leaving zone 4 entirely, so hcrease is hidden too, unlike
                ' the case above where the crease is the destination.
                hlobb.Visible = False
                hhibb.Visible = False
                hlobb.Visible = False
                hhicircle.Visible = False
                hlocircle.Visible = False
                hmid.Visible = False
                hhiwin.Visible = False
                hlowin.Visible = False
                hcrease.Visible = False
                ' zone and shotchance are set before the label is filled, unlike the other
                ' breakaway branches. Nothing in between reads them, so the order has no effect.
                zone = 1
                shotchance = True
                vmid.Text = hraw(1)
                vmid.BackColor = homename.BackColor
                vmid.ForeColor = homename.ForeColor
                vmid.Visible = True
                pxp.Text = puckcarrier & " has an opening and takes off!  Coast-to-coast! " & puckcarrier & " has a breakaway!"
            End If
        End If
        ' As in Carryone, Checkclock runs only when aftershot is False. A breakaway that follows a
        ' shot returns here without touching the clock.
        If aftershot = True Then
            Exit Sub
        Else
            Checkclock()
        End If
    End Sub
End Class
