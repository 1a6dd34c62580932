Imports System.IO.Ports
Imports System.Media

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays one clean pass for the side holding the puck. When vpossession is True the visitor
    ''' passes and home defends; the Else half mirrors this with home passing. The dice pick a
    ''' receiver (passoff) and a player who may intercept (passdefender). The play then ends in
    ''' one of three ways: a completed pass or skate, an interception, or DumpthePuck when both
    ''' picks are on the penalty lists. Afterwards the method moves the single visible puck
    ''' marker, writes pxp, updates assists, possession and zone, and finally settles
    ''' delayed-penalty and clock state.
    ''' </summary>
    Sub Passoneclean()

        ' checkforpengo is a local that is rebuilt on every call from period and the ComboBox, so
        ' no earlier play's setting carries into this one.
        Dim checkforpengo As Boolean = False

        ' This applies past period 3 when TeamSelect's ComboBox4 is at index 3. checkforpengo
        ' then turns off the ordinary routes out of the passing team's own end and the neutral
        ' zone on its side. Visitor passes from zones 1 and 2, and home passes from zones 4
        ' and 3, go through the long-pass branch straight to the attacking zone.
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 3 Then
            ' Example: period 4 with index 3 selected sets the flag. Period 4 with index 2, or
            ' period 3 with index 3, leaves it False, because both tests must hold.
            checkforpengo = True
        Else
            ' The Else repeats the declared default, so the flag stays False for any period up to
            ' 3 whatever the ComboBox shows.
            checkforpengo = False
        End If

        ' passoff is the receiver the dice select. When the die lands on the current carrier,
        ' the play is told as a skate rather than a pass.
        Dim passoff As String

        ' Zones run 1 to 4, from the visitor's own end (v markers) through v2, centre and h3
        ' to the home end (h markers). Visitors attack toward 4 and home attacks toward 1.
        If vpossession = True Then

            ' The roster pairing depends on the route. A clear from zone 1 with VPOWERPLAY,
            ' VPOWERPLAY2 and checkforpengo all False draws the receiver from the visitor
            ' defence and the defender from the home offence. Every other visitor pass draws
            ' from the visitor offence and the home defence. The same condition selects the
            ' zone-1 branch further down, so the two must be changed together.
            If zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And checkforpengo = False Then

                ' yellowdice is used as a row index before any wrap check runs, so it must already
                ' be 0 to 9 on entry. In both halves yellowdice always picks from a home roster
                ' and whitedice from a visitor roster; only which side supplies the receiver
                ' changes.
                passdefender = Homeoffense(0, yellowdice).Value

                ' On the clearing route the receiver is a visitordefense player. If he passes in a
                ' later call, the passer lookup finds him among the defence slots, which are
                ' tested before the offence slots.
                passoff = visitordefense(0, whitedice).Value

                ' The player chosen by the die is replaced when he is marked "OUT" or his name
                ' starts with a space. The status array is read at the same index as the
                ' roster slot, so hostatus must stay in step with the Homeoffense rows.
                ' Example: yellowdice is 8, slot 8 is OUT, slot 9 is blank and slot 0 is
                ' usable, so the search ends on 0.
                If hostatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Then

                    ' VB reads this as (status = "OUT") = False And (first character = " ") =
                    ' False. The loop therefore stops only at a slot whose status is not "OUT"
                    ' and whose name does not start with a space. At least one of the ten
                    ' slots must pass both tests or the loop never stops. Every name must also
                    ' have at least one character, because Substring(0, 1) throws on an empty
                    ' string.
                    Do Until hostatus(yellowdice) = "OUT" = False And passdefender.Substring(0, 1) = " " = False

                        ' This advances the shared die field itself. After this call
                        ' yellowdice points at the slot actually used, not at the value
                        ' originally rolled.
                        yellowdice = yellowdice + 1

                        ' Slots run 0 to 9, so 10 wraps back to 0 and the search can pass the
                        ' end of the roster.
                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If

                        ' The name is read again after each step, so the Do Until test judges the
                        ' new slot rather than the one that failed.
                        passdefender = Homeoffense(0, yellowdice).Value

                    Loop

                End If

                ' This receiver search runs independently of the defender search above. It moves
                ' only whitedice and reads vdstatus, which has to track the visitordefense rows
                ' slot for slot.
                If vdstatus(whitedice) = "OUT" Or passoff.Substring(0, 1) = " " Then

                    ' The stopping rule is the same as in the defender loop: the slot must be
                    ' neither OUT nor start with a space. If all ten slots fail, the loop never
                    ' ends.
                    Do Until vdstatus(whitedice) = "OUT" = False And passoff.Substring(0, 1) = " " = False

                        ' whitedice is advanced in place, as yellowdice was. After this search it
                        ' holds the receiver's actual slot, not the value originally rolled.
                        whitedice = whitedice + 1

                        If whitedice = 10 Then
                            whitedice = 0
                        End If

                        ' Re-reading passoff lets the loop test see the new candidate. Without
                        ' this line the test would keep judging the first name and never stop.
                        passoff = visitordefense(0, whitedice).Value

                    Loop

                End If

            Else

                ' Default route: the home defence answers the visitor offence. When checkforpengo
                ' is True, a zone-1 visitor pass also lands here, so its receiver comes from
                ' visitoroffense even though it then takes the long-pass route.
                passdefender = Homedefense(0, yellowdice).Value

                ' The receiver is read from visitoroffense at the whitedice slot before any skip
                ' is applied.
                passoff = visitoroffense(0, whitedice).Value

                ' hdstatus must track the Homedefense rows slot for slot, just as hostatus tracks
                ' Homeoffense on the clearing route.
                If hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Then

                    ' Example: yellowdice is 3, slot 3 is OUT and slot 4 is usable. One step sets
                    ' yellowdice to 4, and passdefender becomes slot 4's name.
                    Do Until hdstatus(yellowdice) = "OUT" = False And passdefender.Substring(0, 1) = " " = False

                        yellowdice = yellowdice + 1

                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If

                        passdefender = Homedefense(0, yellowdice).Value

                    Loop

                End If

                ' vostatus pairs with the visitoroffense rows. This receiver skip mirrors the one
                ' on the clearing route, using the other roster.
                If vostatus(whitedice) = "OUT" Or passoff.Substring(0, 1) = " " Then

                    ' Example: whitedice is 9 and slot 9's name starts with a space, while slot 0
                    ' is usable. The index steps to 10, wraps to 0, and passoff becomes slot 0's
                    ' name.
                    Do Until vostatus(whitedice) = "OUT" = False And passoff.Substring(0, 1) = " " = False

                        whitedice = whitedice + 1

                        If whitedice = 10 Then
                            whitedice = 0
                        End If

                        passoff = visitoroffense(0, whitedice).Value

                    Loop

                End If

            End If

            ' All four ratings are zeroed. This half then fills only vpasserrating and
            ' hdefendrating, so hpasserrating and vdefendrating are 0 after a visitor pass.
            vpasserrating = 0
            ' The four rating fields are shared. Zeroing them first keeps a value left from an
            ' earlier call on the other half from surviving into this play.
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0

            ' Passer rating lookup. Index (0, n) holds the player name for slot n and (3, n)
            ' the rating read here. Visitor defence slots 0–9 are compared before offence
            ' slots 0–8. A carrier matching none of these falls to the last Else and takes
            ' visitoroffense slot 9's rating. A name present in both lists gets the defence
            ' rating.
            If puckcarrier = visitordefense(0, 0).Value Then
                ' The ratings are computed before the outcome test, so they are filled on every
                ' route, including DumpthePuck. This lookup must also run while puckcarrier still
                ' names the passer, because every branch below overwrites puckcarrier at its end.
                vpasserrating = visitordefense(3, 0).Value
            ElseIf puckcarrier = visitordefense(0, 1).Value Then
                vpasserrating = visitordefense(3, 1).Value
            ElseIf puckcarrier = visitordefense(0, 2).Value Then
                vpasserrating = visitordefense(3, 2).Value
            ElseIf puckcarrier = visitordefense(0, 3).Value Then
                vpasserrating = visitordefense(3, 3).Value
            ElseIf puckcarrier = visitordefense(0, 4).Value Then
                vpasserrating = visitordefense(3, 4).Value
            ElseIf puckcarrier = visitordefense(0, 5).Value Then
                vpasserrating = visitordefense(3, 5).Value
            ElseIf puckcarrier = visitordefense(0, 6).Value Then
                vpasserrating = visitordefense(3, 6).Value
            ElseIf puckcarrier = visitordefense(0, 7).Value Then
                vpasserrating = visitordefense(3, 7).Value
            ElseIf puckcarrier = visitordefense(0, 8).Value Then
                vpasserrating = visitordefense(3, 8).Value
            ElseIf puckcarrier = visitordefense(0, 9).Value Then
                ' Slot 9 is the last defence name tested by name. A carrier whose name sits only
                ' in visitoroffense slot 9 reaches the final Else and still gets the correct
                ' rating there.
                vpasserrating = visitordefense(3, 9).Value
            ElseIf puckcarrier = visitoroffense(0, 0).Value Then
                ' Offence slots start here. Any carrier reaching this test matched none of the ten
                ' visitordefense names.
                vpasserrating = visitoroffense(3, 0).Value
            ElseIf puckcarrier = visitoroffense(0, 1).Value Then
                vpasserrating = visitoroffense(3, 1).Value
            ElseIf puckcarrier = visitoroffense(0, 2).Value Then
                vpasserrating = visitoroffense(3, 2).Value
            ElseIf puckcarrier = visitoroffense(0, 3).Value Then
                vpasserrating = visitoroffense(3, 3).Value
            ElseIf puckcarrier = visitoroffense(0, 4).Value Then
                vpasserrating = visitoroffense(3, 4).Value
            ElseIf puckcarrier = visitoroffense(0, 5).Value Then
                vpasserrating = visitoroffense(3, 5).Value
            ElseIf puckcarrier = visitoroffense(0, 6).Value Then
                vpasserrating = visitoroffense(3, 6).Value
            ElseIf puckcarrier = visitoroffense(0, 7).Value Then
                vpasserrating = visitoroffense(3, 7).Value
            ElseIf puckcarrier = visitoroffense(0, 8).Value Then
                vpasserrating = visitoroffense(3, 8).Value
            Else
                ' Example: a carrier whose name is in no slot at all still gets visitoroffense(3,
                ' 9) here, not the 0 set above.
                vpasserrating = visitoroffense(3, 9).Value
            End If

            ' Only Homedefense is searched. Any passdefender not found in slots 0–8 takes slot
            ' 9's rating, including a defender drawn from Homeoffense on the zone-1 route.
            If passdefender = Homedefense(0, 0).Value Then
                ' passdefender has already been moved past OUT and blank-led slots, so this
                ' compares the player actually chosen, not the one first rolled.
                hdefendrating = Homedefense(3, 0).Value
            ElseIf passdefender = Homedefense(0, 1).Value Then
                hdefendrating = Homedefense(3, 1).Value
            ElseIf passdefender = Homedefense(0, 2).Value Then
                hdefendrating = Homedefense(3, 2).Value
            ElseIf passdefender = Homedefense(0, 3).Value Then
                hdefendrating = Homedefense(3, 3).Value
            ElseIf passdefender = Homedefense(0, 4).Value Then
                hdefendrating = Homedefense(3, 4).Value
            ElseIf passdefender = Homedefense(0, 5).Value Then
                hdefendrating = Homedefense(3, 5).Value
            ElseIf passdefender = Homedefense(0, 6).Value Then
                hdefendrating = Homedefense(3, 6).Value
            ElseIf passdefender = Homedefense(0, 7).Value Then
                hdefendrating = Homedefense(3, 7).Value
            ElseIf passdefender = Homedefense(0, 8).Value Then
                hdefendrating = Homedefense(3, 8).Value
            Else
                hdefendrating = Homedefense(3, 9).Value
            End If

            ' The would-be interceptor is on the home penalty list and the receiver is on the
            ' visitor penalty list. Neither can take part, so DumpthePuck handles the play.
            ' This test comes before every zone route and wins over all of them, yet the
            ' end-of-play block still runs afterwards with delpengo as it was.
            If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then
                ' On this route the method itself changes no marker, zone, possession, assist or
                ' carrier. Only the ratings set above and the end-of-play block apply, and with
                ' aftershot unchanged from entry, a True value there skips that block as well.
                DumpthePuck()
            ElseIf zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And checkforpengo = False Then

                ' This is the interception rule used in every zone. The pass is lost only when
                ' the receiver is on the visitor penalty list and the defender is not. The
                ' remaining mixes complete the pass or skate: both players clean, or a
                ' penalized defender with a clean receiver. Both players penalized never
                ' reaches this point. An interception sets delpengo, which the end-of-play
                ' block reads.
                If passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then

                    ' delpengo is read only after every zone branch has finished, so its position
                    ' within this branch does not matter.
                    delpengo = True

                    ' Passsound is called on every interception in this method. Skatesound is
                    ' called only when the carrier drew himself and the play completes.
                    Passsound()

                    ' Clearing aftershot is what lets the end-of-play block run for this play. If
                    ' it stayed True, the clock and penalty handling at the end would be skipped.
                    aftershot = False

                    ' All zone-1 markers are hidden before the new one is shown. This keeps a
                    ' single puck marker visible, and later plays locate the puck by testing
                    ' which marker is Visible.
                    vhibb.Visible = False

                    vhiwin.Visible = False

                    vhicircle.Visible = False

                    vcrease.Visible = False

                    vmid.Visible = False

                    vlocircle.Visible = False

                    vlowin.Visible = False

                    ' These eight markers make up zone 1. A new zone-1 spot would have to be added
                    ' here and to the clean-pass list below, or a stale marker could stay on
                    ' screen next to the new one.
                    vlobb.Visible = False

                    ' The line is written while puckcarrier still holds the passer, so it
                    ' names the passer and the interceptor. puckcarrier is overwritten last in
                    ' every branch.
                    pxp.Text = puckcarrier & " whips it out of his zone, where it's intercepted by " & passdefender & "..."

                    ' Index 1 of hraw and vraw supplies the label text for every marker this
                    ' method places.
                    v2cwinhi.Text = hraw(1)

                    ' The marker shows the team now holding the puck: text hraw(1) with
                    ' homename's colours for home, vraw(1) with visitorname's colours for the
                    ' visitor. Every marker placement in this method follows this rule.
                    v2cwinhi.BackColor = homename.BackColor

                    v2cwinhi.ForeColor = homename.ForeColor

                    ' The marker is shown only after its text and colours are set, so it appears
                    ' already in the new owner's label and colours.
                    v2cwinhi.Visible = True

                    ' The zone still advances on a pick-off. The puck moves on to zone 2,
                    ' where home gains it at v2cwinhi.
                    zone = 2

                    ' vpossession decides which half the next call of this method runs. The
                    ' end-of-play block in this same call also reads it.
                    vpossession = False

                    ' Throughout this method SwitchTab2 accompanies home gaining or keeping
                    ' the puck and SwitchTab1 the visitor.
                    SwitchTab2()

                    ' Passes that stop short of the attacking zone arm actiondice. Those that
                    ' enter it arm shotchance instead.
                    actiondice = True

                    ' Possession changed, so both assists are emptied. The interceptor's team
                    ' starts a fresh chain with no credit from the visitor's passes.
                    assist1 = ""

                    assist2 = ""

                    ' Must stay last. The play-by-play line above needs the old carrier's
                    ' name.
                    puckcarrier = passdefender

                Else

                    ' The clean outcome clears aftershot too, so every zone-1 exit reaches the
                    ' end-of-play block, whichever way the pass goes.
                    aftershot = False

                    ' The same eight zone-1 markers are hidden as on the interception path, and
                    ' the clean pass lands on the same spot, v2cwinhi.
                    vhibb.Visible = False

                    vhiwin.Visible = False

                    vhicircle.Visible = False

                    vcrease.Visible = False

                    vmid.Visible = False

                    vlocircle.Visible = False

                    vlowin.Visible = False

                    vlobb.Visible = False

                    ' The visitor label shows that the visitor still holds the puck after the
                    ' clear.
                    v2cwinhi.Text = vraw(1)

                    v2cwinhi.BackColor = visitorname.BackColor

                    v2cwinhi.ForeColor = visitorname.ForeColor

                    v2cwinhi.Visible = True

                    ' The die can land on the carrier himself. Then no pass is made, the text
                    ' and sound describe a skate, and no assist is credited below.
                    If puckcarrier <> passoff Then

                        ' The skate test compares names only. Two players on the same roster with
                        ' one name would therefore also read as a skate.
                        pxp.Text = puckcarrier & " passes cleanly up to " & passoff & "..."

                        Passsound()

                    Else

                        pxp.Text = puckcarrier & " has space and skates out of his own end..."

                        Skatesound()

                    End If

                    ' zone moves forward one step to 2, the visitor's side of centre.
                    zone = 2

                    SwitchTab1()

                    actiondice = True

                    ' Assist chain, used on every completed pass. Example: assist1 is "" and A
                    ' passes to B, so assist1 becomes A and assist2 is untouched. B then
                    ' passes to C, so assist2 becomes A and assist1 becomes B. When assist1 is
                    ' empty, assist2 keeps whatever it held. A skate (the carrier drew
                    ' himself) changes neither.
                    If puckcarrier <> passoff Then

                        ' With assist1 holding P and carrier Q passing, assist2 must copy P before
                        ' assist1 is overwritten with Q. In the reverse order both would end up
                        ' holding Q.
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier

                    End If

                    ' Must come after the assist update, which credits the old carrier in
                    ' assist1.
                    puckcarrier = passoff

                End If

            ElseIf zone = 2 And VPOWERPLAY = False And VPOWERPLAY2 = False And checkforpengo = False Then

                ' aftershot and the zone-2 markers are cleared before the interception test,
                ' so both outcomes start from an empty zone 2.
                aftershot = False

                ' These seven markers cover zone 2. center is hidden by both the zone-2 and the
                ' zone-3 lists, so a puck shown there is cleared from either zone.
                v2hibb.Visible = False

                v2lobb.Visible = False

                v2circlehi.Visible = False

                v2circlelo.Visible = False

                v2cwinhi.Visible = False

                v2cwinlo.Visible = False

                center.Visible = False

                ' Same interception rule as in zone 1. A pick-off here still carries the puck
                ' across centre to zone 3 with home in possession.
                If passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then

                    ' aftershot was already cleared above the test, so neither outcome in zone 2
                    ' repeats it.
                    delpengo = True

                    Passsound()

                    ' The line names both passer and thief, so it has to be written while
                    ' puckcarrier still holds the passer.
                    pxp.Text = puckcarrier & " chips the puck over center ice, taken away by " & passdefender & "..."

                    h3cwinhi.Text = hraw(1)

                    h3cwinhi.BackColor = homename.BackColor

                    h3cwinhi.ForeColor = homename.ForeColor

                    h3cwinhi.Visible = True

                    ' The steal is placed at h3cwinhi, the same spot a completed pass uses
                    ' below, only in home colours.
                    zone = 3

                    vpossession = False

                    SwitchTab2()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' Example: whitedice lands on the carrier's own slot, so passoff equals
                    ' puckcarrier. The text says he skates, Skatesound is called, and no assist is
                    ' credited below.
                    If puckcarrier <> passoff Then

                        pxp.Text = puckcarrier & " chips the puck over center ice to " & passoff & "..."

                        Passsound()

                    Else

                        pxp.Text = puckcarrier & " skates freely across center ice..."

                        Skatesound()

                    End If

                    h3cwinhi.Text = vraw(1)

                    h3cwinhi.BackColor = visitorname.BackColor

                    h3cwinhi.ForeColor = visitorname.ForeColor

                    h3cwinhi.Visible = True

                    ' Zone 3 is the home side of centre, one step short of the visitor's attacking
                    ' zone, so actiondice is armed here rather than shotchance.
                    zone = 3

                    SwitchTab1()

                    actiondice = True

                    If puckcarrier <> passoff Then

                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier

                    End If

                    puckcarrier = passoff

                End If

            ElseIf zone = 3 Then

                ' Zones 3 and 4 take every visitor pass with no power-play or checkforpengo
                ' test. Only zones 1 and 2 can be diverted to the long pass.
                h3hibb.Visible = False

                h3circlehi.Visible = False

                h3cwinhi.Visible = False

                h3cwinlo.Visible = False

                center.Visible = False

                h3lobb.Visible = False

                ' Once all seven zone-3 spots are hidden, either outcome below leaves hmid as the
                ' only marker shown.
                h3circlelo.Visible = False

                ' A steal at the blue line still moves the puck into zone 4, where home holds
                ' it at hmid.
                If passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then

                    ' In zone 3, aftershot is cleared inside each outcome rather than above the
                    ' test, so both branches below set it.
                    Passsound()

                    delpengo = True

                    aftershot = False

                    pxp.Text = puckcarrier & " sends it into the attacking end, where it's stolen by " & passdefender & "..."

                    hmid.Text = hraw(1)

                    hmid.BackColor = homename.BackColor

                    hmid.ForeColor = homename.ForeColor

                    hmid.Visible = True

                    ' The zone changes to 4 even though possession passes to home, so the home
                    ' team starts its next play inside its own end.
                    zone = 4

                    actiondice = True

                    vpossession = False

                    SwitchTab2()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' aftershot is cleared on the clean entry too, so the end-of-play block still
                    ' runs after the visitor carries or passes into zone 4 from zone 3.
                    aftershot = False

                    If puckcarrier <> passoff Then

                        pxp.Text = puckcarrier & " passes cleanly to " & passoff & " in the attacking end..."

                        Passsound()

                    Else

                        ' A skate into the zone arms the same shot chance below as a pass does.
                        pxp.Text = puckcarrier & " races in on the attack..."

                        Skatesound()

                    End If

                    ' hmid is the landing spot for both outcomes from zone 3. Only the label and
                    ' colours show which team has the puck.
                    hmid.Text = vraw(1)

                    hmid.BackColor = visitorname.BackColor

                    hmid.ForeColor = visitorname.ForeColor

                    hmid.Visible = True

                    zone = 4

                    SwitchTab1()

                    ' Entering zone 4 with the puck gives the visitor a shot chance.
                    shotchance = True

                    ' A skate into zone 4 credits no assist, so assist1 still names whoever passed
                    ' before, if anyone did.
                    If puckcarrier <> passoff Then

                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier

                    End If

                    puckcarrier = passoff

                End If

            ElseIf zone = 4 Then

                ' Dice.Next(1, 7) returns 1 to 6 because its upper bound is exclusive, so this
                ' is one roll of a six-sided die. It is rolled before the interception test,
                ' so the same roll picks the new spot whether the pass is completed or stolen.
                Dim offensewhere As Integer = Dice.Next(1, 7)

                ' In the attacking zone a steal does not move the puck to another zone. Only
                ' the marker moves, to the spot the die picked.
                If passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then

                    Passsound()

                    delpengo = True

                    aftershot = False

                    ' The puck's current spot in the home end is read from whichever marker is
                    ' visible. The chain has no Else: if no home-end marker is visible, none
                    ' is hidden or shown, yet zone, possession and assists still change below.
                    If hhibb.Visible = True Then

                        ' The starting marker is hidden before the Select. Every face then shows
                        ' exactly one new marker, so one puck marker stays visible.
                        hhibb.Visible = False

                        ' From hhibb each face has its own target: 1 hhiwin, 2 hhicircle, 3
                        ' hmid, 4 hcrease, 5 hlowin, 6 hlocircle. Each spot has a 1 in 6
                        ' chance.
                        Select Case offensewhere

                            ' Example: with the puck at hhibb, a roll of 5 puts the stolen puck at
                            ' hlowin. A roll of 6 uses the same text but lands at hlocircle.
                            Case 1
                                ' Only faces 5 and 6 share a text line. Every other face from
                                ' hhibb has its own wording.
                                pxp.Text = puckcarrier & " feeds the puck back to the near point, stolen by " & passdefender & "..."
                                hhiwin.Text = hraw(1)
                                hhiwin.BackColor = homename.BackColor
                                hhiwin.ForeColor = homename.ForeColor
                                hhiwin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier & " chips the puck over to the near circle, taken away by " & passdefender & "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier & " passes into the high slot, but it's taken away by " & passdefender & "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier & " passes into the slot, but it's stolen by " & passdefender & "..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but it's intercepted by " & passdefender & "..."
                                hlowin.Text = hraw(1)
                                hlowin.BackColor = homename.BackColor
                                hlowin.ForeColor = homename.ForeColor
                                hlowin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but it's intercepted by " & passdefender & "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                        End Select

                    ElseIf hlobb.Visible = True Then

                        hlobb.Visible = False

                        ' From hlobb the map mirrors hhibb. Faces 1 and 2 stay low (hlowin,
                        ' hlocircle), 3 and 4 go to hmid and hcrease, and 5 and 6 cross to
                        ' hhiwin and hhicircle.
                        Select Case offensewhere
                            Case 1
                                pxp.Text = puckcarrier & " feeds the puck back to the near point, but it's taken by " & passdefender & "..."
                                hlowin.Text = hraw(1)
                                hlowin.BackColor = homename.BackColor
                                hlowin.ForeColor = homename.ForeColor
                                hlowin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier & " chips the puck over to the near circle, intercepted by " & passdefender & "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier & " fires to the high slot, but it's well defended by " & passdefender & " who controls..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier & " passes into the slot, but " & passdefender & " is there with the intercept!..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but " & passdefender & " is there with the intercept..."
                                hhiwin.Text = hraw(1)
                                hhiwin.BackColor = homename.BackColor
                                hhiwin.ForeColor = homename.ForeColor
                                hhiwin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but " & passdefender & " takes it away..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                        End Select

                    ElseIf hhicircle.Visible = True Or hlocircle.Visible = True Then

                        hhicircle.Visible = False

                        hlocircle.Visible = False

                        ' From either circle the puck can only move inward: faces 1–3 go to
                        ' hmid and 4–6 to hcrease, even odds. One branch covers both circles
                        ' and hides both markers, since only one of them can be the visible
                        ' spot.
                        Select Case offensewhere
                            ' Example: from hlocircle, a roll of 2 lands the steal at hmid and a
                            ' roll of 5 at hcrease.
                            Case 1 To 3
                                pxp.Text = puckcarrier & " passes to the high slot, but " & passdefender & " is there with the steal..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4 To 6
                                pxp.Text = puckcarrier & " chips a pass into the slot, but " & passdefender & " takes it away..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                        End Select

                    ElseIf hcrease.Visible = True Then

                        hcrease.Visible = False

                        ' From the crease each outcome covers two faces: 1–2 hhicircle, 3–4
                        ' hlocircle, 5–6 hmid, 1 in 3 each.
                        Select Case offensewhere
                            ' Example: from hcrease, a roll of 4 moves the stolen puck out to
                            ' hlocircle.
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select

                    ElseIf hhiwin.Visible = True Then

                        hhiwin.Visible = False

                        ' From hhiwin: 1–2 hhicircle, 3–4 hcrease, 5–6 hmid. The puck never
                        ' stays on the boards.
                        Select Case offensewhere
                            ' Example: from hhiwin, a roll of 6 lands the steal at hmid.
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass taken away by " & passdefender & "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but " & passdefender & " comes away with the steal..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " passes into the high slot, stolen by " & passdefender & "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select

                    ElseIf hlowin.Visible = True Then

                        ' The chain tests markers in a fixed order: hhibb, hlobb, the circles,
                        ' hcrease, hhiwin, hlowin, then hmid. Only the first visible one is moved.
                        hlowin.Visible = False

                        ' From hlowin the map is the low-side twin of hhiwin: 1–2 hlocircle,
                        ' 3–4 hcrease, 5–6 hmid.
                        Select Case offensewhere
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass stolen away by " & passdefender & "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but it's stolen by " & passdefender & "..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " passes to the high slot, but " & passdefender & " is there with the steal..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select

                    ElseIf hmid.Visible = True Then

                        hmid.Visible = False

                        ' From hmid: 1–2 hhicircle, 3–4 hcrease, 5–6 hlocircle. The text calls
                        ' the circle moves left side and right side.
                        Select Case offensewhere
                            Case 1 To 2
                                pxp.Text = puckcarrier & " passes left side, but " & passdefender & " is there with the steal..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but " & passdefender & " knocks the puck away..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " passes right side, intercepted by " & passdefender & "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                        End Select

                    End If

                    ' After a steal inside zone 4 the zone stays 4. Home takes over at the
                    ' spot the die chose, and an action roll follows rather than a shot.
                    zone = 4

                    actiondice = True

                    ' Home now holds the puck in zone 4. If this method runs next, the home half
                    ' takes the zone-4 clearing route, unless HPOWERPLAY, HPOWERPLAY2 or
                    ' checkforpengo diverts it to the long pass.
                    vpossession = False

                    SwitchTab2()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' The clean path reads the starting marker in the same order as the
                    ' interception path above.
                    If hhibb.Visible = True Then

                        hhibb.Visible = False

                        ' For each starting marker the clean path uses the same face-to-spot
                        ' map as the interception path above. Only the marker colours and the
                        ' text differ.
                        Select Case offensewhere
                            ' Example: the puck is at hhibb, the roll is 1 and the receiver is a
                            ' different player. The text names both players, Passsound is called,
                            ' and hhiwin shows the visitor label.
                            Case 1
                                ' Only the text and the sound depend on this skate test. The
                                ' landing marker lines after End If are shared by both outcomes.
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " feeds the puck back to " & passoff & " at the near point..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free to the near point..."

                                    Skatesound()

                                End If

                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                            Case 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " chips the puck over to " & passoff & " in the near circle..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free to the near circle..."

                                    Skatesound()

                                End If

                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " fires to " & passoff & " in the high slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free to the high slot..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            Case 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes into the slot for " & passoff & "!..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free into the slot..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & passoff & " at the far point..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " dangles nicely across the zone towards the far point..."

                                    Skatesound()

                                End If

                                hlowin.Text = vraw(1)
                                hlowin.BackColor = visitorname.BackColor
                                hlowin.ForeColor = visitorname.ForeColor
                                hlowin.Visible = True
                            Case 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " dangles around several players..."

                                    Skatesound()

                                End If

                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                        End Select


                    ElseIf hlobb.Visible = True Then

                        hlobb.Visible = False

                        Select Case offensewhere
                            Case 1
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " feeds the puck back to " & passoff & " at the near point..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates it back to the near point..."

                                    Skatesound()

                                End If

                                hlowin.Text = vraw(1)
                                hlowin.BackColor = visitorname.BackColor
                                hlowin.ForeColor = visitorname.ForeColor
                                hlowin.Visible = True
                            Case 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " chips the puck over to " & passoff & " in the near circle..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " dekes his way to the near circle..."

                                    Skatesound()

                                End If

                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 3
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " fires to " & passoff & " in the high slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " turns and races to the high slot..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            Case 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes into the slot for " & passoff & "!..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates into the slot!..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & passoff & " at the far point..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates through traffic to the far side..."

                                    Skatesound()

                                End If

                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                            Case 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates towards daylight in the far circle..."

                                    Skatesound()

                                End If

                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                        End Select

                    ElseIf hhicircle.Visible = True Or hlocircle.Visible = True Then

                        hhicircle.Visible = False

                        hlocircle.Visible = False

                        Select Case offensewhere
                            ' Example: from hhicircle, a roll of 3 sends the puck to hmid, and any
                            ' roll of 4 or more goes to hcrease.
                            Case 1 To 3
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes to " & passoff & " in the high slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " takes the puck into the high slot..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            Case 4 To 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " chips a pass into the slot for " & passoff & "!..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free into the slot!..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                        End Select


                    ElseIf hcrease.Visible = True Then

                        hcrease.Visible = False

                        Select Case offensewhere
                            ' A clean pass from hcrease always moves the puck out of the crease.
                            ' No face keeps it there.
                            Case 1 To 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes out to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free with the puck..."

                                    Skatesound()

                                End If

                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes out to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates into space..."

                                    Skatesound()

                                End If

                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 5 To 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes out to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free with the puck..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select

                    ElseIf hhiwin.Visible = True Then

                        hhiwin.Visible = False

                        Select Case offensewhere
                            Case 1 To 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " chips a pass to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free towards the circle..."

                                    Skatesound()

                                End If

                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends it in to " & passoff & " in the slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates to the slot!..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes to " & passoff & " in the high slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free to the high slot..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select


                    ElseIf hlowin.Visible = True Then

                        hlowin.Visible = False

                        Select Case offensewhere
                            Case 1 To 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " chips a pass to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free with the puck..."

                                    Skatesound()

                                End If

                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends it in to " & passoff & " in the slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates to the slot..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes to " & passoff & " in the high slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " gets loose to the high slot..."

                                    Skatesound()

                                End If

                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select


                    ElseIf hmid.Visible = True Then

                        ' Starting at hmid, no face leaves the puck at hmid. It always moves to
                        ' one of the circles or to the crease.
                        hmid.Visible = False

                        Select Case offensewhere
                            Case 1 To 2
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes left side to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free left side..."

                                    Skatesound()

                                End If

                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " sends it in to " & passoff & " in the slot..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates free to the slot..."

                                    Skatesound()

                                End If

                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> passoff Then

                                    pxp.Text = puckcarrier & " passes right side to " & passoff & "..."

                                    Passsound()

                                Else

                                    pxp.Text = puckcarrier & " skates right side with the puck..."

                                    Skatesound()

                                End If

                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                        End Select

                    End If


                    ' VB identifiers are case-insensitive, so Zone and Shotchance are the same
                    ' fields as zone and shotchance used everywhere else in this method.
                    Zone = 4
                    ' The tab switch and the shot flag are set once, after the chain. Every
                    ' starting marker and every face therefore ends in the same play state.
                    SwitchTab1()
                    Shotchance = True
                    If puckcarrier <> passoff Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier

                    End If

                    ' The receiver becomes the carrier, so the next play starts from him at the
                    ' marker just shown.
                    puckcarrier = passoff

                End If

            Else

                ' Long-pass route. It is taken from zone 1 or 2 when the visitor is on a power
                ' play (VPOWERPLAY or VPOWERPLAY2) or checkforpengo is set, and the puck jumps
                ' straight to zone 4. The penalized-defender case is split from the clean case
                ' below only in its text: this version does not name the defender, while the
                ' clean version has the receiver get past him.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And (passoff <> vpen1check And passoff <> vpen2check And passoff <> vpen3check And passoff <> vpen4check) Then

                    ' The starting spot is read from whichever visitor-side marker is visible.
                    ' High-side markers in zones 1 and 2 lead to hhiwin, centre and middle
                    ' markers to hmid, and everything else to hlowin. The last Else hides the
                    ' low-side markers without testing them, so any other marker state also
                    ' ends at hlowin.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then

                        ' All five high-side markers are hidden together, because any one of them
                        ' may have been the visible one.
                        v2hibb.Visible = False

                        v2circlehi.Visible = False

                        vhibb.Visible = False

                        vhicircle.Visible = False

                        vhiwin.Visible = False

                        ' hhiwin is the landing spot for every high-side start, whether the pass
                        ' left from zone 1 or from zone 2.
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who attacks down the left wing..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " find an opening and skates free up the left wing, into the attacking end..."

                            Skatesound()

                        End If

                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then

                        v2cwinhi.Visible = False

                        v2cwinlo.Visible = False

                        center.Visible = False

                        vcrease.Visible = False

                        vmid.Visible = False

                        ' Middle starts in either zone, including vcrease and vmid deep in zone 1,
                        ' all land at hmid.
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who cuts across the blue line on the attack..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " finds a nice hole and races up the ice, all the way in!..."

                            Skatesound()

                        End If

                    Else

                        ' The low-side markers are hidden without being tested. Any that were not
                        ' visible are simply set False again.
                        v2lobb.Visible = False

                        v2circlelo.Visible = False

                        vlocircle.Visible = False

                        vlobb.Visible = False

                        vlowin.Visible = False

                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who attacks down the right wing..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " skates around the defender right side and races up ice, all the way in!..."

                            Skatesound()

                        End If

                    End If

                    ' A completed long pass always ends in zone 4 with a shot chance for the
                    ' visitor, never an action roll.
                    zone = 4

                    ' SwitchTab1 marks the visitor keeping the puck, and vpossession stays True on
                    ' this path.
                    SwitchTab1()

                    shotchance = True
                    If puckcarrier <> passoff Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = passoff
                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And (passoff = vpen1check Or passoff = vpen2check Or passoff = vpen3check Or passoff = vpen4check) Then
                    'HOME INTERCEPTION
                    Passsound()

                    aftershot = False

                    delpengo = True

                    ' On a long-pass interception the marker goes to the same three landing
                    ' spots as a completed long pass, but in home colours.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then

                        ' The same high-side markers are cleared as on the completed pass, so the
                        ' steal replaces the starting marker with hhiwin.
                        v2hibb.Visible = False

                        v2circlehi.Visible = False

                        vhibb.Visible = False

                        vhicircle.Visible = False

                        vhiwin.Visible = False

                        ' The home label and colours at hhiwin show that the defender's team now
                        ' holds the puck deep in its own end.
                        hhiwin.Text = hraw(1)
                        hhiwin.BackColor = homename.BackColor
                        hhiwin.ForeColor = homename.ForeColor
                        hhiwin.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " comes away with it in his own end..."

                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then

                        v2cwinhi.Visible = False

                        v2cwinlo.Visible = False

                        center.Visible = False

                        vcrease.Visible = False

                        vmid.Visible = False

                        hmid.Text = hraw(1)
                        hmid.BackColor = homename.BackColor
                        hmid.ForeColor = homename.ForeColor
                        hmid.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " gains the puck in his own end..."

                    Else

                        v2lobb.Visible = False

                        v2circlelo.Visible = False

                        vlocircle.Visible = False

                        vlobb.Visible = False

                        vlowin.Visible = False

                        hlowin.Text = hraw(1)
                        hlowin.BackColor = homename.BackColor
                        hlowin.ForeColor = homename.ForeColor
                        hlowin.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " steals the pass in his own end..."

                    End If
                    ' The steal happens deep in the home end, so the puck stays in zone 4 with
                    ' home in possession.
                    zone = 4

                    actiondice = True

                    ' If this method runs next, home is in zone 4 with the puck and takes the
                    ' clearing route, unless a home power play or checkforpengo is on.
                    vpossession = False

                    SwitchTab2()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' vpossession is still True here because nothing on this path has changed
                    ' it, so this test always passes.
                    If vpossession = True Then

                        ' This final Else covers only the case where neither pick is penalized.
                        ' DumpthePuck and the two branches above have already taken the other
                        ' three combinations.
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then

                            v2hibb.Visible = False

                            v2circlehi.Visible = False

                            vhibb.Visible = False

                            vhicircle.Visible = False

                            vhiwin.Visible = False

                            hhiwin.Text = vraw(1)
                            hhiwin.BackColor = visitorname.BackColor
                            hhiwin.ForeColor = visitorname.ForeColor
                            hhiwin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who races by " & passdefender & " and attacks down the left wing..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " has an opening and races up the left wing, all the way through!..."

                                Skatesound()

                            End If

                        ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then

                            v2cwinhi.Visible = False

                            v2cwinlo.Visible = False

                            center.Visible = False

                            vcrease.Visible = False

                            vmid.Visible = False

                            hmid.Text = vraw(1)
                            hmid.BackColor = visitorname.BackColor
                            hmid.ForeColor = visitorname.ForeColor
                            hmid.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who gets around " & passdefender & " across the blue line on the attack..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates free with the puck into open ice, all the way up the middle into the attacking zone..."

                                Skatesound()

                            End If

                        Else

                            v2lobb.Visible = False

                            v2circlelo.Visible = False

                            vlocircle.Visible = False

                            vlobb.Visible = False

                            vlowin.Visible = False

                            hlowin.Text = vraw(1)
                            hlowin.BackColor = visitorname.BackColor
                            hlowin.ForeColor = visitorname.ForeColor
                            hlowin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who gets by " & passdefender & " and attacks down the right wing..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " accelerates up the right wing, through the neutral zone and into the attacking end!..."

                                Skatesound()

                            End If

                        End If

                        ' A clean long pass ends the same way as the penalized-defender case: zone
                        ' 4, SwitchTab1 and a shot chance.
                        zone = 4

                        SwitchTab1()

                        shotchance = True
                        If puckcarrier <> passoff Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = passoff
                    End If
                End If
            End If
        Else

            ' Home mirror of the roster pairing. A clear from zone 4 with HPOWERPLAY,
            ' HPOWERPLAY2 and checkforpengo all False pairs the home defence (receiver) with
            ' the visitor offence (defender). Every other home pass pairs the home offence
            ' with the visitor defence. The zone-4 branch below repeats this condition.
            If zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And checkforpengo = False Then

                ' whitedice again indexes a visitor roster, this time visitoroffense, and
                ' yellowdice indexes a home roster.
                passdefender = visitoroffense(0, whitedice).Value

                passoff = Homedefense(0, yellowdice).Value

                ' Same skip rules as the visitor half, here on whitedice with vostatus.
                If vostatus(whitedice) = "OUT" Or passdefender.Substring(0, 1) = " " Then

                    Do Until vostatus(whitedice) = "OUT" = False And passdefender.Substring(0, 1) = " " = False

                        ' whitedice itself is moved and keeps the slot actually used.
                        whitedice = whitedice + 1

                        If whitedice = 10 Then
                            whitedice = 0
                        End If

                        passdefender = visitoroffense(0, whitedice).Value

                    Loop

                End If

                ' The receiver search uses yellowdice with hdstatus and must find a usable
                ' home defence slot.
                If hdstatus(yellowdice) = "OUT" Or passoff.Substring(0, 1) = " " Then

                    ' Example: yellowdice is 5, slot 5 is OUT and slot 6 is usable. One step sets
                    ' yellowdice to 6, and passoff becomes slot 6's name.
                    Do Until hdstatus(yellowdice) = "OUT" = False And passoff.Substring(0, 1) = " " = False

                        yellowdice = yellowdice + 1

                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If

                        passoff = Homedefense(0, yellowdice).Value

                    Loop

                End If

            Else

                ' Route for every home pass except the even-strength zone-4 clear.
                passdefender = visitordefense(0, whitedice).Value

                ' A zone-4 home pass during a home power play, or with checkforpengo set, also
                ' draws from Homeoffense here and then takes the long-pass route.
                passoff = Homeoffense(0, yellowdice).Value

                ' vdstatus is read at the same index as the visitordefense slot.
                If vdstatus(whitedice) = "OUT" Or passdefender.Substring(0, 1) = " " Then

                    ' Example: whitedice is 9, slot 9 is OUT and slot 0 is usable. The index goes
                    ' to 10, wraps to 0, and passdefender becomes slot 0's name.
                    Do Until vdstatus(whitedice) = "OUT" = False And passdefender.Substring(0, 1) = " " = False

                        whitedice = whitedice + 1

                        If whitedice = 10 Then
                            whitedice = 0
                        End If

                        passdefender = visitordefense(0, whitedice).Value

                    Loop

                End If

                ' hostatus is read at the same index as the Homeoffense slot.
                If hostatus(yellowdice) = "OUT" Or passoff.Substring(0, 1) = " " Then

                    Do Until hostatus(yellowdice) = "OUT" = False And passoff.Substring(0, 1) = " " = False

                        yellowdice = yellowdice + 1

                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If

                        passoff = Homeoffense(0, yellowdice).Value

                    Loop

                End If

            End If

            ' This half fills only hpasserrating and vdefendrating, so vpasserrating and
            ' hdefendrating are 0 after a home pass.
            vpasserrating = 0

            hpasserrating = 0

            vdefendrating = 0

            hdefendrating = 0

            ' Home defence slots 0–9 are compared before offence slots 0–8. A carrier matching
            ' none of these takes Homeoffense slot 9's rating.
            If puckcarrier = Homedefense(0, 0).Value Then
                ' As in the visitor half, this lookup runs before the outcome test while
                ' puckcarrier still names the passer. The rating therefore belongs to the passer
                ' on every route.
                hpasserrating = Homedefense(3, 0).Value
            ElseIf puckcarrier = Homedefense(0, 1).Value Then
                hpasserrating = Homedefense(3, 1).Value
            ElseIf puckcarrier = Homedefense(0, 2).Value Then
                hpasserrating = Homedefense(3, 2).Value
            ElseIf puckcarrier = Homedefense(0, 3).Value Then
                hpasserrating = Homedefense(3, 3).Value
            ElseIf puckcarrier = Homedefense(0, 4).Value Then
                hpasserrating = Homedefense(3, 4).Value
            ElseIf puckcarrier = Homedefense(0, 5).Value Then
                hpasserrating = Homedefense(3, 5).Value
            ElseIf puckcarrier = Homedefense(0, 6).Value Then
                hpasserrating = Homedefense(3, 6).Value
            ElseIf puckcarrier = Homedefense(0, 7).Value Then
                hpasserrating = Homedefense(3, 7).Value
            ElseIf puckcarrier = Homedefense(0, 8).Value Then
                hpasserrating = Homedefense(3, 8).Value
            ElseIf puckcarrier = Homedefense(0, 9).Value Then
                hpasserrating = Homedefense(3, 9).Value
            ElseIf puckcarrier = Homeoffense(0, 0).Value Then
                ' Home offence names are tested only after all ten Homedefense names have failed.
                hpasserrating = Homeoffense(3, 0).Value
            ElseIf puckcarrier = Homeoffense(0, 1).Value Then
                hpasserrating = Homeoffense(3, 1).Value
            ElseIf puckcarrier = Homeoffense(0, 2).Value Then
                hpasserrating = Homeoffense(3, 2).Value
            ElseIf puckcarrier = Homeoffense(0, 3).Value Then
                hpasserrating = Homeoffense(3, 3).Value
            ElseIf puckcarrier = Homeoffense(0, 4).Value Then
                hpasserrating = Homeoffense(3, 4).Value
            ElseIf puckcarrier = Homeoffense(0, 5).Value Then
                hpasserrating = Homeoffense(3, 5).Value
            ElseIf puckcarrier = Homeoffense(0, 6).Value Then
                hpasserrating = Homeoffense(3, 6).Value
            ElseIf puckcarrier = Homeoffense(0, 7).Value Then
                hpasserrating = Homeoffense(3, 7).Value
            ElseIf puckcarrier = Homeoffense(0, 8).Value Then
                hpasserrating = Homeoffense(3, 8).Value
            Else
                hpasserrating = Homeoffense(3, 9).Value
            End If

            ' Only visitordefense is searched. A defender drawn from visitoroffense on the
            ' zone-4 route matches none of slots 0–8 unless his name is also there, and takes
            ' slot 9's rating.
            If passdefender = visitordefense(0, 0).Value Then
                ' Example: when passdefender equals visitordefense(0, 4), the chain stops with
                ' vdefendrating set to visitordefense(3, 4).
                vdefendrating = visitordefense(3, 0).Value
            ElseIf passdefender = visitordefense(0, 1).Value Then
                vdefendrating = visitordefense(3, 1).Value
            ElseIf passdefender = visitordefense(0, 2).Value Then
                vdefendrating = visitordefense(3, 2).Value
            ElseIf passdefender = visitordefense(0, 3).Value Then
                vdefendrating = visitordefense(3, 3).Value
            ElseIf passdefender = visitordefense(0, 4).Value Then
                vdefendrating = visitordefense(3, 4).Value
            ElseIf passdefender = visitordefense(0, 5).Value Then
                vdefendrating = visitordefense(3, 5).Value
            ElseIf passdefender = visitordefense(0, 6).Value Then
                vdefendrating = visitordefense(3, 6).Value
            ElseIf passdefender = visitordefense(0, 7).Value Then
                vdefendrating = visitordefense(3, 7).Value
            ElseIf passdefender = visitordefense(0, 8).Value Then
                vdefendrating = visitordefense(3, 8).Value
            Else
                vdefendrating = visitordefense(3, 9).Value
            End If

            ' Both picks are on penalty lists, so DumpthePuck runs before any home zone route.
            If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                ' As on the visitor side, this route changes no marker, zone, possession or assist
                ' here, and aftershot keeps the value it had on entry.
                DumpthePuck()

            ElseIf zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And checkforpengo = False Then

                ' All home-end markers are hidden before either outcome, so the spot in zone 3
                ' becomes the only marker shown.
                hhibb.Visible = False

                hhiwin.Visible = False

                hhicircle.Visible = False

                hcrease.Visible = False

                hmid.Visible = False

                hlocircle.Visible = False

                hlowin.Visible = False

                hlobb.Visible = False

                ' A visitor steal on the home clear still moves the puck out to zone 3 at
                ' h3cwinhi, with the visitor in possession.
                If passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                    Passsound()

                    aftershot = False

                    delpengo = True

                    h3cwinhi.Text = vraw(1)
                    h3cwinhi.BackColor = visitorname.BackColor
                    h3cwinhi.ForeColor = visitorname.ForeColor
                    h3cwinhi.Visible = True

                    pxp.Text = puckcarrier & " clears the zone, but it's taken right back by " & passdefender & "..."

                    ' The steal moves the puck from zone 4 to zone 3. The visitor, attacking
                    ' toward 4, is then one zone from its attacking end.
                    zone = 3

                    ' vpossession turns True, so the next call of this method runs the visitor
                    ' half, where zone 3 has no power-play test.
                    vpossession = True

                    SwitchTab1()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' A clean clear lands on the same spot as a steal, h3cwinhi, in home
                    ' colours.
                    h3cwinhi.Text = hraw(1)
                    h3cwinhi.BackColor = homename.BackColor
                    h3cwinhi.ForeColor = homename.ForeColor
                    h3cwinhi.Visible = True

                    If puckcarrier <> passoff Then

                        pxp.Text = puckcarrier & " gets it out of the zone up to " & passoff & "..."

                        Passsound()

                    Else

                        pxp.Text = puckcarrier & " skates it out of the zone with room to work..."

                        Skatesound()

                    End If

                    zone = 3

                    SwitchTab2()

                    actiondice = True

                    If puckcarrier <> passoff Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = passoff
                End If

            ElseIf zone = 3 And HPOWERPLAY = False And HPOWERPLAY2 = False And checkforpengo = False Then

                ' Zone-3 markers are cleared for both outcomes.
                h3hibb.Visible = False

                h3circlehi.Visible = False

                h3cwinhi.Visible = False

                center.Visible = False

                h3cwinlo.Visible = False

                h3circlelo.Visible = False

                h3lobb.Visible = False

                ' A pick-off at centre moves the puck on to zone 2 at v2cwinlo, with the
                ' visitor in possession.
                If passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                    Passsound()

                    aftershot = False

                    delpengo = True

                    v2cwinlo.Text = vraw(1)
                    v2cwinlo.BackColor = visitorname.BackColor
                    v2cwinlo.ForeColor = visitorname.ForeColor
                    v2cwinlo.Visible = True

                    pxp.Text = puckcarrier & " zips it across center ice, but it's picked off by " & passdefender & "..."

                    ' Zone 2 is on the visitor's side of centre, so the visitor takes over one
                    ' zone out from its own end.
                    zone = 2

                    vpossession = True

                    SwitchTab1()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' A completed pass or skate uses v2cwinlo too, in home colours.
                    v2cwinlo.Text = hraw(1)
                    v2cwinlo.BackColor = homename.BackColor
                    v2cwinlo.ForeColor = homename.ForeColor
                    v2cwinlo.Visible = True

                    If puckcarrier <> passoff Then

                        pxp.Text = puckcarrier & " zips it across center ice to a wide open " & passoff & "..."

                        Passsound()

                    Else

                        pxp.Text = puckcarrier & " bursts free across center ice with the puck..."

                        Skatesound()

                    End If

                    zone = 2

                    SwitchTab2()

                    actiondice = True

                    If puckcarrier <> passoff Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = passoff

                End If

            ElseIf zone = 2 Then

                ' Zones 2 and 1 take every home pass regardless of power play or
                ' checkforpengo. Only zones 4 and 3 are diverted to the long pass.
                If passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                    ' Zone 2 is not cleared in advance for home. Each branch below hides only the
                    ' markers it tested.
                    Passsound()

                    aftershot = False

                    delpengo = True

                    ' The starting spot in zone 2 picks the landing spot in zone 1. High side
                    ' (v2hibb, v2circlehi) goes to vhiwin, centre markers to vmid, and
                    ' anything else to vlowin.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Then

                        v2hibb.Visible = False

                        v2circlehi.Visible = False

                        ' The visitor label at vhiwin shows that the steal hands the puck to the
                        ' visitor in its own end, zone 1.
                        vhiwin.Text = vraw(1)
                        vhiwin.BackColor = visitorname.BackColor
                        vhiwin.ForeColor = visitorname.ForeColor
                        vhiwin.Visible = True

                        pxp.Text = puckcarrier & " passes it up, but " & passdefender & " takes the puck away in his own end..."

                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then

                        v2cwinhi.Visible = False

                        v2cwinlo.Visible = False

                        center.Visible = False

                        vmid.Text = vraw(1)
                        vmid.BackColor = visitorname.BackColor
                        vmid.ForeColor = visitorname.ForeColor
                        vmid.Visible = True

                        pxp.Text = puckcarrier & " sends a pass into the attacking zone, but " & passdefender & " comes away with it..."

                    Else

                        ' This Else tests nothing. Any state that fails both tests above, even one
                        ' with no zone-2 marker visible, ends with vlowin shown.
                        v2lobb.Visible = False

                        v2circlelo.Visible = False

                        hmid.Visible = False

                        vlowin.Text = vraw(1)
                        vlowin.BackColor = visitorname.BackColor
                        vlowin.ForeColor = visitorname.ForeColor
                        vlowin.Visible = True

                        pxp.Text = puckcarrier & " passes into the attacking zone, but " & passdefender & " takes control..."

                    End If

                    ' The visitor's steal still moves the puck into zone 1, the visitor's own
                    ' end.
                    zone = 1

                    actiondice = True

                    ' The visitor is in zone 1 with the puck. If this method runs next, it takes
                    ' the zone-1 clearing route unless a visitor power play or checkforpengo
                    ' diverts it.
                    vpossession = True

                    SwitchTab1()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' vpossession is still False here because nothing on this path has changed
                    ' it, so this test always passes.
                    If vpossession = False Then

                        ' High-side zone-2 starts land at vhiwin, centre starts at vmid and all
                        ' others at vlowin, the same split as the steal above.
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Then

                            v2hibb.Visible = False

                            v2circlehi.Visible = False

                            vhiwin.Text = hraw(1)
                            vhiwin.BackColor = homename.BackColor
                            vhiwin.ForeColor = homename.ForeColor
                            vhiwin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " wings it to " & passoff & ", who's on the attack..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates free with the puck into the attacking zone..."

                                Skatesound()

                            End If

                        ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then

                            v2cwinhi.Visible = False

                            v2cwinlo.Visible = False

                            center.Visible = False

                            vmid.Text = hraw(1)
                            vmid.BackColor = homename.BackColor
                            vmid.ForeColor = homename.ForeColor
                            vmid.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " chips a pass to " & passoff & " who's across the blue line on the attack..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates free into the attacking zone..."

                                Skatesound()

                            End If

                        Else

                            v2lobb.Visible = False

                            v2circlelo.Visible = False

                            hmid.Visible = False

                            vlowin.Text = hraw(1)
                            vlowin.BackColor = homename.BackColor
                            vlowin.ForeColor = homename.ForeColor
                            vlowin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " passes to " & passoff & " who's loose in the attacking zone..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates free with the puck on the attack..."

                                Skatesound()

                            End If

                        End If

                        ' Entering zone 1 with the puck gives home a shot chance.
                        zone = 1

                        SwitchTab2()

                        shotchance = True

                        If puckcarrier <> passoff Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = passoff

                    End If

                End If

            ElseIf zone = 1 Then

                'PASS TO ONE

                Dim offensewhere As Integer = Dice.Next(1, 7)

                ' Zone-1 attacking play for home. The die was rolled above, before this test,
                ' so a steal and a completion share the same target spot.
                If passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                    Passsound()

                    aftershot = False

                    delpengo = True

                    ' The current spot in zone 1 is read from whichever v marker is visible.
                    ' There is no Else, so with none visible no marker appears after the play.
                    If vhibb.Visible = True Then

                        ' This chain tests the v markers in the order vhibb, vlobb, the circles,
                        ' vcrease, vhiwin, vlowin, then vmid. Only the first visible one moves.
                        vhibb.Visible = False

                        ' The face-to-spot maps here match the zone-4 maps with v markers in
                        ' place of h. From vhibb: 1 vhiwin, 2 vhicircle, 3 vmid, 4 vcrease, 5
                        ' vlowin, 6 vlocircle.
                        Select Case offensewhere

                            ' Example: with the puck at vhibb, a roll of 2 shows the stolen puck
                            ' at vhicircle in visitor colours.
                            Case 1
                                pxp.Text = puckcarrier & " feeds the puck back to the near point, stolen by " & passdefender & "..."
                                vhiwin.Text = vraw(1)
                                vhiwin.BackColor = visitorname.BackColor
                                vhiwin.ForeColor = visitorname.ForeColor
                                vhiwin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier & " chips the puck over to the near circle, taken away by " & passdefender & "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier & " passes into the high slot, but it's taken away by " & passdefender & "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier & " passes into the slot, but it's stolen by " & passdefender & "..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but it's intercepted by " & passdefender & "..."
                                vlowin.Text = vraw(1)
                                vlowin.BackColor = visitorname.BackColor
                                vlowin.ForeColor = visitorname.ForeColor
                                hmid.Visible = False
                                vlowin.Visible = True

                            Case 6
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but it's intercepted by " & passdefender & "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                        End Select

                    ElseIf vlobb.Visible = True Then
                        ' From vlobb the faces mirror the vhibb map. Faces 1 and 2 stay low, 3 and
                        ' 4 go to vmid and vcrease, and 5 and 6 cross to vhiwin and vhicircle.
                        vlobb.Visible = False
                        Select Case offensewhere
                            Case 1
                                pxp.Text = puckcarrier & " feeds the puck back to the near point, but it's taken by " & passdefender & "..."
                                vlowin.Text = vraw(1)
                                vlowin.BackColor = visitorname.BackColor
                                vlowin.ForeColor = visitorname.ForeColor
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier & " chips the puck over to the near circle, intercepted by " & passdefender & "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier & " fires to the high slot, but it's well defended by " & passdefender & " who controls..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier & " passes into the slot, but " & passdefender & " is there with the intercept!..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but " & passdefender & " is there with the intercept..."
                                vhiwin.Text = vraw(1)
                                vhiwin.BackColor = visitorname.BackColor
                                vhiwin.ForeColor = visitorname.ForeColor
                                vhiwin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier & " sends a cross-ice pass, but " & passdefender & " takes it away..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                        End Select


                    ElseIf vhicircle.Visible = True Or vlocircle.Visible = True Then

                        vhicircle.Visible = False

                        vlocircle.Visible = False

                        Select Case offensewhere
                            ' Example: from vlocircle, a roll of 4 lands the steal at vcrease.
                            Case 1 To 3
                                pxp.Text = puckcarrier & " passes to the high slot, but " & passdefender & " is there with the steal..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4 To 6
                                pxp.Text = puckcarrier & " chips a pass into the slot, but " & passdefender & " takes it away..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                        End Select

                    ElseIf vcrease.Visible = True Then

                        vcrease.Visible = False

                        Select Case offensewhere
                            ' From vcrease every face moves the puck out: two faces each go to
                            ' vhicircle, vlocircle and vmid.
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " has his pass stolen by " & passdefender & "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select

                    ElseIf vhiwin.Visible = True Then

                        vhiwin.Visible = False

                        Select Case offensewhere
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass taken away by " & passdefender & "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but " & passdefender & " comes away with the steal..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " passes into the high slot, stolen by " & passdefender & "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select

                    ElseIf vlowin.Visible = True Then

                        vlowin.Visible = False

                        Select Case offensewhere
                            Case 1 To 2
                                pxp.Text = puckcarrier & " has his pass stolen away by " & passdefender & "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but it's stolen by " & passdefender & "..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier & " passes to the high slot, but " & passdefender & " is there with the steal..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select

                    ElseIf vmid.Visible = True Then

                        vmid.Visible = False

                        Select Case offensewhere
                            ' The text calls the move to vhicircle right side and the move to
                            ' vlocircle left side. This is the reverse of the labels in the zone-4
                            ' version.
                            Case 1 To 2
                                pxp.Text = puckcarrier & " passes right side, but " & passdefender & " is there with the steal..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier & " sends it into the slot, but " & passdefender & " knocks the puck away..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.TExt = puckcarrier & " passes left side, intercepted by " & passdefender & "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                        End Select
                    End If

                    ' A steal inside zone 1 keeps the zone at 1, and the visitor takes over at
                    ' the chosen spot.
                    zone = 1

                    actiondice = True

                    ' The visitor regains the puck in zone 1, so its next play starts from its own
                    ' end at the spot the die chose.
                    vpossession = True

                    SwitchTab1()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' Always passes here; the earlier part of this path leaves vpossession
                    ' False.
                    If vpossession = False Then

                        ' The clean path uses the same maps and the same starting-marker order
                        ' as the steal path above.
                        If vhibb.Visible = True Then

                            ' The starting marker is hidden before the Select, and each face then
                            ' shows one home-coloured marker.
                            vhibb.Visible = False

                            Select Case offensewhere
                                ' Example: the puck is at vhibb, the roll is 1 and the carrier
                                ' drew himself. The text says he skates to the near point,
                                ' Skatesound is called, vhiwin shows the home label, and the
                                ' assists are left as they were.
                                Case 1
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " feeds the puck back to " & passoff & " at the near point..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " turns and skates to the near point..."

                                        Skatesound()

                                    End If

                                    vhiwin.Text = hraw(1)
                                    vhiwin.BackColor = homename.BackColor
                                    vhiwin.ForeColor = homename.ForeColor
                                    vhiwin.Visible = True
                                Case 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " chips the puck over to " & passoff & " in the near circle..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates to the near circle..."

                                        Skatesound()

                                    End If

                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " zips the puck to " & passoff & " in the high slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " makes a cut and skates over to the high slot..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes into the slot for " & passoff & "!..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " works his way free into the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends a cross-ice pass for " & passoff & " at the far point..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates back around the perimeter to the far side..."

                                        Skatesound()

                                    End If

                                    vlowin.Text = hraw(1)
                                    vlowin.BackColor = homename.BackColor
                                    vlowin.ForeColor = homename.ForeColor
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " saucers a cross-ice pass to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free, looking for space on the far side..."

                                        Skatesound()

                                    End If

                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                            End Select


                        ElseIf vlobb.Visible = True Then

                            vlobb.Visible = False

                            Select Case offensewhere
                                Case 1
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " feeds the puck to " & passoff & " at the near point..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free to the near point..."

                                        Skatesound()

                                    End If

                                    vlowin.Text = hraw(1)
                                    vlowin.BackColor = homename.BackColor
                                    vlowin.ForeColor = homename.ForeColor
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " chips the puck over to " & passoff & " in the near circle..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck to the near circle..."

                                        Skatesound()

                                    End If

                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 3
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends it in to " & passoff & " in the high slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates over to the high slot..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes into the slot for " & passoff & "!..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates to the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " zings a cross-ice pass to " & passoff & " at the far point..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates through traffic, around the perimeter to the far side..."

                                        Skatesound()

                                    End If

                                    vhiwin.Text = hraw(1)
                                    vhiwin.BackColor = homename.BackColor
                                    vhiwin.ForeColor = homename.ForeColor
                                    vhiwin.Visible = True
                                Case 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " whips a cross-ice pass over to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates around a check, looking for space all the way on the far side..."

                                        Skatesound()

                                    End If

                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                            End Select


                        ElseIf vhicircle.Visible = True Or vlocircle.Visible = True Then

                            vhicircle.Visible = False

                            vlocircle.Visible = False

                            Select Case offensewhere
                                ' Example: from vhicircle, a roll of 6 puts the puck at vcrease
                                ' with the home label.
                                Case 1 To 3
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes to " & passoff & " in the high slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates to the high slot with the puck..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4 To 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " chips a pass into the slot for " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free to the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                            End Select

                        ElseIf vcrease.Visible = True Then

                            vcrease.Visible = False

                            Select Case offensewhere
                                Case 1 To 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes it out to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck..."

                                        Skatesound()

                                    End If

                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes the puck out to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck..."

                                        Skatesound()

                                    End If

                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends it to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select

                        ElseIf vhiwin.Visible = True Then

                            vhiwin.Visible = False

                            Select Case offensewhere
                                Case 1 To 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes it over to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck..."

                                        Skatesound()

                                    End If

                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends it to " & passoff & " in the slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates to the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes over to " & passoff & " in the high slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free to the high slot..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select

                        ElseIf vlowin.Visible = True Then

                            vlowin.Visible = False

                            Select Case offensewhere
                                Case 1 To 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " chips a pass to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck..."

                                        Skatesound()

                                    End If

                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends it to " & passoff & " in the slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates to the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes to " & passoff & " in the high slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free to the high slot with the puck..."

                                        Skatesound()

                                    End If

                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select

                        ElseIf vmid.Visible = True Then

                            vmid.Visible = False

                            ' Starting from vmid, no face leaves the puck at vmid.
                            Select Case offensewhere
                                Case 1 To 2
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes right side to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free right side..."

                                        Skatesound()

                                    End If

                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " sends it to " & passoff & " in the slot..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates free with the puck to the slot..."

                                        Skatesound()

                                    End If

                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True

                                Case 5 To 6
                                    If puckcarrier <> passoff Then

                                        pxp.Text = puckcarrier & " passes left side to " & passoff & "..."

                                        Passsound()

                                    Else

                                        pxp.Text = puckcarrier & " skates left wing with the puck..."

                                        Skatesound()

                                    End If

                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                            End Select

                        End If

                        ' A completed pass or skate inside zone 1 arms another shot chance for
                        ' home.
                        zone = 1

                        ' SwitchTab2 and the shot flag are set once, after the chain, so they
                        ' apply whichever marker, if any, was moved.
                        SwitchTab2()

                        shotchance = True
                        If puckcarrier <> passoff Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = passoff

                    End If

                End If

            Else

                ' Home long-pass route from zone 4 or 3 into zone 1. High-side starting
                ' markers lead to vhiwin, centre and middle markers to vmid, and anything else
                ' to vlowin. The wing named in the text is the reverse of the visitor version.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And (passoff <> hpen1check And passoff <> hpen2check And passoff <> hpen3check And passoff <> hpen4check) Then

                    ' The same high-side test serves both zones 3 and 4, so one branch hides
                    ' markers from both.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then

                        h3hibb.Visible = False

                        h3circlehi.Visible = False

                        hhibb.Visible = False

                        hhicircle.Visible = False

                        hhiwin.Visible = False

                        ' A home long pass from any high-side start lands at vhiwin, deep in zone
                        ' 1, in home colours.
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who attacks down the right wing..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " skates free with the puck, through an opening up the right wing, all the way in!..."

                            Skatesound()

                        End If

                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then

                        h3cwinhi.Visible = False

                        h3cwinlo.Visible = False

                        center.Visible = False

                        hcrease.Visible = False

                        hhicircle.Visible = False

                        hmid.Visible = False

                        ' Middle and centre starts from zones 3 and 4 land at vmid in zone 1.
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who cuts across the blue line on the attack..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " skates free with the puck, gaining space, all the way up and acrosss the blue line on the attack..."

                            Skatesound()

                        End If

                    Else

                        h3lobb.Visible = False

                        h3circlelo.Visible = False

                        hlocircle.Visible = False

                        hhicircle.Visible = False

                        hmid.Visible = False

                        hlobb.Visible = False

                        hlowin.Visible = False

                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        vlowin.Visible = True

                        If puckcarrier <> passoff Then

                            pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who attacks down the left wing..."

                            Passsound()

                        Else

                            pxp.Text = puckcarrier & " skates hard up the left wing, he has a big opening into the attacking end..."

                            Skatesound()

                        End If

                    End If
                    ' A completed home long pass always ends in zone 1 with a shot chance.
                    zone = 1

                    SwitchTab2()

                    shotchance = True
                    If puckcarrier <> passoff Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = passoff

                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And (passoff = hpen1check Or passoff = hpen2check Or passoff = hpen3check Or passoff = hpen4check) Then

                    Passsound()

                    aftershot = False

                    delpengo = True

                    ' The steal lands on the same three spots as a completed long pass, in
                    ' visitor colours.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then

                        h3hibb.Visible = False

                        h3circlehi.Visible = False

                        hhibb.Visible = False

                        hhicircle.Visible = False

                        hhiwin.Visible = False

                        ' vhiwin takes the visitor label here, because the visitor defender now
                        ' holds the puck in his own end.
                        vhiwin.Text = vraw(1)
                        vhiwin.BackColor = visitorname.BackColor
                        vhiwin.ForeColor = visitorname.ForeColor
                        vhiwin.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " comes away with it in his own end..."

                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then

                        h3cwinhi.Visible = False

                        h3cwinlo.Visible = False

                        center.Visible = False

                        hcrease.Visible = False

                        hhicircle.Visible = False

                        hmid.Visible = False

                        vmid.Text = vraw(1)
                        vmid.BackColor = visitorname.BackColor
                        vmid.ForeColor = visitorname.ForeColor
                        vmid.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " gains the puck in his own end..."

                    Else

                        h3lobb.Visible = False

                        h3circlelo.Visible = False

                        hlocircle.Visible = False

                        hlobb.Visible = False

                        hhicircle.Visible = False

                        hlowin.Visible = False

                        hmid.Visible = False

                        vlowin.Text = vraw(1)
                        vlowin.BackColor = visitorname.BackColor
                        vlowin.ForeColor = visitorname.ForeColor
                        vlowin.Visible = True

                        pxp.Text = puckcarrier & " fires a long pass deep, but " & passdefender & " steals the pass in his own end..."

                    End If
                    ' The puck stays deep in zone 1, the visitor's own end, with the visitor
                    ' in possession.
                    zone = 1

                    actiondice = True

                    vpossession = True

                    SwitchTab1()

                    actiondice = True

                    assist1 = ""

                    assist2 = ""

                    puckcarrier = passdefender

                Else

                    ' Always passes here; vpossession has not changed on this path.
                    If vpossession = False Then

                        ' This path is reached only when neither pick is penalized. Its text names
                        ' the defender who is beaten, while the penalized-defender branch above
                        ' leaves him out.
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then

                            h3hibb.Visible = False

                            h3circlehi.Visible = False

                            hhibb.Visible = False

                            hhicircle.Visible = False

                            hhiwin.Visible = False

                            vhiwin.Text = hraw(1)
                            vhiwin.BackColor = homename.BackColor
                            vhiwin.ForeColor = homename.ForeColor
                            vhiwin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who races by " & passdefender & " and attacks down the right wing..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates hard through traffic up the right wing, into the attacking end..."

                                Skatesound()

                            End If

                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then

                            h3cwinhi.Visible = False

                            h3cwinlo.Visible = False

                            hhicircle.Visible = False

                            center.Visible = False

                            hcrease.Visible = False

                            hmid.Visible = False

                            vmid.Text = hraw(1)
                            vmid.BackColor = homename.BackColor
                            vmid.ForeColor = homename.ForeColor
                            vmid.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who gets around " & passdefender & " across the blue line on the attack..."

                                Passsound()

                            Else

                                ' This skate text names passdefender, which none of the
                                ' visitor-side long-pass skate texts do.
                                pxp.Text = puckcarrier & " races up through space, around " & passdefender & " into the attacking zone..."

                                Skatesound()

                            End If

                        Else

                            h3lobb.Visible = False

                            h3circlelo.Visible = False

                            hlocircle.Visible = False

                            hlobb.Visible = False

                            hhicircle.Visible = False

                            hlowin.Visible = False

                            hmid.Visible = False

                            vlowin.Text = hraw(1)
                            vlowin.BackColor = homename.BackColor
                            vlowin.ForeColor = homename.ForeColor
                            vlowin.Visible = True

                            If puckcarrier <> passoff Then

                                pxp.Text = puckcarrier & " fires a long pass deep to " & passoff & ", who gets by " & passdefender & " and attacks down the left wing..."

                                Passsound()

                            Else

                                pxp.Text = puckcarrier & " skates free with the puck up the left wing, all the way in..."

                                Skatesound()

                            End If

                        End If

                        zone = 1

                        SwitchTab2()

                        shotchance = True

                        If puckcarrier <> passoff Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = passoff

                    End If

                End If

            End If

        End If

        ' From here the end of the play is settled. When aftershot is still True nothing below
        ' runs: no Checkclock, no whistle and no power-play clearing. Only some routes above
        ' set aftershot to False. The others keep the value it had on entry: every home clean
        ' pass, the visitor's clean zone-4 and long passes,
        ' and the DumpthePuck route.
        If aftershot = True Then

        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then

            ' Reached when delpengo is set, no delayed penalty is pending, the visitor now
            ' holds the puck while home is on either power play, the puck is in zone 1 or 2,
            ' and the clock text is not "00:00". Every play-state flag is dropped and delpengo
            ' is cleared. Neither clock routine runs on this path. With the clock at exactly
            ' "00:00" the play falls through to the final Else and Checkclock instead.
            vinjurytwo = False

            ' Example: home is on HPOWERPLAY and passes from zone 4, so the long route runs. The
            ' visitor steals it, leaving zone 1 and vpossession True. With DELAYEDPENALTY False
            ' and the clock text not "00:00", this branch clears the flags.
            faceoff = False

            faceoffaction = False

            actiondice = False

            hinjurytwo = False

            injuryboth = False

            fightingtwo = False

            ' shotchance is dropped along with the other flags, whatever the branch above left in
            ' it.
            shotchance = False

            aftershot = False

            crunchtime = False

            ' Clearing delpengo here means the next call does not start with the interception mark
            ' already set.
            delpengo = False

            ' Exactly one follow-up is armed: vclear when vpulltime is False, otherwise
            ' actiondice, which goes back to True after being cleared above.
            If vpulltime = False Then

                vclear = True

            Else

                actiondice = True

            End If

        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then

            ' Mirror of the branch above for home. Home holds the puck after the pass, the
            ' visitor is on a power play, the puck is in zone 3 or 4, and the clock text is
            ' not "00:00". The same flags are dropped and delpengo is cleared without any
            ' clock routine.
            vinjurytwo = False

            ' Example: the visitor is on VPOWERPLAY and passes long from zone 2, and home steals
            ' the pass, leaving zone 4 and vpossession False. This branch applies when no delayed
            ' penalty is pending and the clock text is not "00:00".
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

            ' hpulltime chooses the single follow-up, as vpulltime does for the visitor:
            ' hclear when it is False, another action roll when it is True.
            If hpulltime = False Then

                hclear = True

            Else

                actiondice = True

            End If

        ElseIf DELAYEDPENALTY = True And delpengo = True Then

            ' A delayed penalty is pending and delpengo is set, so play is whistled dead.
            ' Clockrollspecial runs in place of Checkclock. delpengo itself is not reset on
            ' this path, so it is still True when this method returns.
            Clockrollspecial()

            ' This appends rather than replaces, so the pass or interception line written
            ' earlier stays in front of the whistle text.
            pxp.Text = pxp.Text & " There's the whistle..."

            ' This path returns with delpengo still True. A later call can therefore reach the
            ' end-of-play block with delpengo set even when that play had no interception.
            Touchwhistle()

            ' Both pull flags and both pull markers are cleared together, whichever side had
            ' them set.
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

            ' aftershot is left False here, so the next call's end-of-play block is not skipped on
            ' its account.
            aftershot = False

            crunchtime = False

        Else

            ' Ordinary finish. With no delayed penalty pending, this also takes any
            ' interception whose power-play, zone or clock conditions did not match the two
            ' clearing branches above.
            delpengo = False

            ' Runs only on this ordinary path; the whistle path uses Clockrollspecial, and the
            ' two clearing paths run no clock routine.
            Checkclock()

        End If

    End Sub

End Class
