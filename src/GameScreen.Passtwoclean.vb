Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves one pass for whichever side holds the puck. The receiver comes from the passing
    ''' side's offense table and the defender from the other side's defense table, each chosen
    ''' by a die index. The zone and whether either of the two is in a penalty slot then decide
    ''' between a dump, an unchallenged pass, an interception or a contested pass. The marker,
    ''' commentary, sound, zone, possession, puckcarrier and assists are then updated, and the
    ''' tail at the end decides whether play stops, restarts or the clock is checked.
    ''' </summary>
    Public Sub Passtwoclean()

        'DETERMINE IF 4 ON 4 IN 4th+
        Dim four4 As Boolean = False
        ' four4 is True only from period 4 onward and when the fourth entry (index 3) of
        ' TeamSelect.ComboBox4 is selected. Together with the power-play flags it turns off
        ' the zone-specific handling for the visitors in zone 1 and for the home side in zone
        ' 4.
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 3 Then
            ' Both operands of And are evaluated, so ComboBox4 is read in every period, not only
            ' from period 4 on. Example: period 4 with index 3 selected gives True, while period 4
            ' with index 2, or period 3 with index 3, gives False. Because four4 is a local, it is
            ' worked out again on every call and never carries over from the previous pass.
            four4 = True
        Else
            ' four4 already starts False from its declaration, so this Else only restates that
            ' value for periods 1 to 3 or for any other ComboBox4 entry.
            four4 = False
        End If

        ' vpassto holds the name of the visitor receiver and is only assigned and read in the
        ' visitor branch. Hpassto, declared next, plays the same role in the home branch, so each
        ' branch uses exactly one of the two.
        Dim vpassto As String
        Dim Hpassto As String

        '---VISITORS IN POSSESSION
        If vpossession = True Then
            'THE DEFENDER always a dief
            passdefender = Homedefense(0, yellowdice).Value
            'THE RECEIVER can be offense or defense
            vpassto = visitoroffense(0, whitedice).Value

            'EXCEPTION IF HOME DEFENDER IS OUT
            If hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                ' Starting after the rolled slot, this steps through slots 0 to 9 and wraps 9
                ' back to 0. It stops at the first slot that is not OUT and whose name does
                ' not start with a space. For example, a roll of 8 with slots 8 and 9 both OUT
                ' lands on slot 0. The loop has no other exit, so at least one usable slot
                ' must exist. The new index stays in yellowdice after the method returns.
                Do
                    ' The index moves before the next read, so the slot that failed the check
                    ' above is skipped at once instead of being tested again.
                    yellowdice = yellowdice + 1
                    ' Resetting at 10 keeps the index inside 0 to 9, the ten columns the defense
                    ' table is read from.
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    ' The name is read again after each step because the loop condition tests both
                    ' the status entry and the name at the new index, and both must describe the
                    ' same slot.
                    passdefender = Homedefense(0, yellowdice).Value
                Loop Until hdstatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " " '<-- Because the string might be empty.
            End If
            'EXCEPTION IF VISITOR OFFENSE IS OUT
            If vostatus(whitedice) = "OUT" Or vpassto.Substring(0, 1) = " " Then
                ' Same wrap-around search over the visitor offense slots for the receiver,
                ' using whitedice. It ends only at a slot that is not OUT and has a non-blank
                ' name, and whitedice keeps the index it stops on.
                Do
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        ' The wrap sends index 9 back to 0. Example: a roll of 9 with offense slot
                        ' 9 OUT reads slot 0 next, and a roll of 4 with slots 5 and 6 blank ends
                        ' on slot 7 if it is usable.
                        whitedice = 0
                    End If
                    vpassto = visitoroffense(0, whitedice).Value
                Loop Until vostatus(whitedice) <> "OUT" And vpassto.Substring(0, 1) <> " "
            End If

            'COMPARISON BASED ON PASS AND DEFENSE
            vpasserrating = 0
            ' All four ratings are zeroed first. This branch then sets only vpasserrating and
            ' hdefendrating, so the other two stay 0.
            hpasserrating = 0
            vdefendrating = 0
            ' This method only stores the four ratings. None of its branches reads them when
            ' choosing an outcome, which depends only on the zone, the power-play flags and four4,
            ' the penalty slots, and the zone-4 or zone-1 roll.
            hdefendrating = 0
            'VISITORS PASS
            If puckcarrier = visitordefense(0, 0).Value Then
                ' Row 0 holds the player's name and row 3 holds the rating read here. The
                ' defense slots are checked before the offense slots, so if a name appears in
                ' both tables, the defense rating is used.
                vpasserrating = visitordefense(3, 0).Value
            ElseIf puckcarrier = visitordefense(0, 1).Value Then
                ' Each test compares row 0 of one slot with puckcarrier and copies row 3 of that
                ' same slot, so a player's name and rating must sit in the same column. Example: a
                ' carrier named in visitordefense(0, 1) gets the rating in visitordefense(3, 1).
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
                vpasserrating = visitordefense(3, 9).Value

            ElseIf puckcarrier = visitoroffense(0, 0).Value Then
                ' A carrier found in no defense slot is looked for in offense slots 0 to 8 next.
                ' The tests are exact name matches, so any difference in spelling or spacing sends
                ' him to the slot-9 fallback below.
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
                ' The Else has no test of its own. Any carrier not matched above, whether in
                ' offense slot 9 or in no slot at all, gets the rating from offense slot 9.
                vpasserrating = visitoroffense(3, 9).Value
            End If
            'HOME DEFENDER 
            If passdefender = Homedefense(0, 0).Value Then
                ' The home defender's rating is found by matching his name against row 0 of
                ' Homedefense.
                hdefendrating = Homedefense(3, 0).Value
            ElseIf passdefender = Homedefense(0, 1).Value Then
                ' passdefender was read from row 0 of Homedefense, so a match is always found at
                ' or before slot yellowdice. If an earlier slot held the same name, that earlier
                ' slot's rating would be used instead.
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
                ' Any defender not matched in slots 0 to 8 gets the rating from slot 9.
                hdefendrating = Homedefense(3, 9).Value
            End If

            'SPECIAL - IF PENALTY GETS PASS, REPLACE BY DUMPING PUCK
            If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And
                (vpassto = vpen1check Or vpassto = vpen2check Or vpassto = vpen3check Or vpassto = vpen4check) Then
                ' Both the defender and the receiver are in penalty slots, so no pass is
                ' played and the puck is dumped instead. Because this case is handled first,
                ' each branch below has at most one of the two in a penalty slot.
                DumpthePuck()
            ElseIf zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And four4 = False Then
                'SPECIAL - IF HOME DEFENSEMAN PASSES TO VISITOR PENALTY, IT IS A BREAKAWAY
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And
                (vpassto <> vpen1check And vpassto <> vpen2check And vpassto <> vpen3check And vpassto <> vpen4check) Then
                    ' The defender is in a penalty slot and the receiver is not, so the pass
                    ' goes through unchallenged and the defender is never named in the
                    ' commentary. The first visible pair of zone-1 markers is moved to its
                    ' counterpart across center ice, shown in the visitor's colors and
                    ' labelled with vraw(1). There is no Else, so if none of these markers is
                    ' visible, no marker is shown, but the zone and puckcarrier still change.
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' Both markers of the pair are hidden, whichever one was shown, so nothing
                        ' of this pair stays in zone 1 after the puck moves across center ice.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        ' In this method every visitor marker is labelled with vraw(1) and
                        ' coloured from the visitorname label, and every home marker with hraw(1)
                        ' and the homename colours. The label and colours therefore show which
                        ' side holds the puck at that spot.
                        h3circlehi.Text = vraw(1)
                        h3circlehi.BackColor = visitorname.BackColor
                        h3circlehi.ForeColor = visitorname.ForeColor
                        h3circlehi.Visible = True
                        ' If the die picked the carrier himself, the play is told as a skate:
                        ' it uses Skatesound instead of Passsound and no assist is credited
                        ' below.
                        If puckcarrier <> vpassto Then
                            ' Each of the four pairs has its own wording, and every one names the
                            ' passer from puckcarrier and the receiver from vpassto. puckcarrier
                            ' has not been changed yet at this point.
                            pxp.Text = puckcarrier & " passes long up to " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            ' The skate text is the same for the first three pairs. Only the
                            ' vlowin or vlobb pair says the carrier goes down the wing.
                            pxp.Text = puckcarrier & " has an opening and races through space, across center ice..."
                            Skatesound()
                        End If

                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        ' vhicircle or vcrease is the second pair tested, so it moves only when
                        ' neither vhibb nor vhiwin is visible. It lands on h3cwinhi, the upper
                        ' spot beside center in zone 3.
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        h3cwinhi.Text = vraw(1)
                        h3cwinhi.BackColor = visitorname.BackColor
                        h3cwinhi.ForeColor = visitorname.ForeColor
                        h3cwinhi.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " passes deep to " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has an opening and races through space, across center ice..."
                            Skatesound()
                        End If

                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        ' vmid or vlocircle lands on h3cwinlo, the lower of the two zone-3 spots
                        ' beside center, mirroring the h3cwinhi move above.
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = vraw(1)
                        h3cwinlo.BackColor = visitorname.BackColor
                        h3cwinlo.ForeColor = visitorname.ForeColor
                        h3cwinlo.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " sends a long pass up to " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has an opening and races through space, across center ice..."
                            Skatesound()
                        End If
                    ElseIf vlowin.Visible = True Or vlobb.Visible = True Then
                        ' vlowin or vlobb is tested last and lands on h3circlelo, the lower
                        ' counterpart of the h3circlehi spot used by the first pair.
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = vraw(1)
                        h3circlelo.BackColor = visitorname.BackColor
                        h3circlelo.ForeColor = visitorname.ForeColor
                        h3circlelo.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " fires a long pass down the wing for " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has an opening and races down the wing, across center ice..."
                            Skatesound()
                        End If
                    End If
                    ' Crossing center ice moves play to zone 3 and sets actiondice. Passes
                    ' that enter the attacking zone set shotchance instead.
                    zone = 3
                    ' SwitchTab1 is called whenever the visitors keep or win the puck, and
                    ' SwitchTab2 whenever the home side does.
                    SwitchTab1()
                    actiondice = True
                    'PLAYERS UPDATE
                    If puckcarrier <> vpassto Then
                        ' A real pass moves the old assist1 down to assist2 and credits the
                        ' passer as assist1. Example: A to B gives assist1 = A. Then B to C
                        ' gives assist2 = A and assist1 = B. Then C to D gives assist2 = B and
                        ' assist1 = C. When assist1 is empty, assist2 keeps whatever it held
                        ' before.
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        ' assist1 takes the passer even when it was empty, so the first pass of a
                        ' possession starts the chain. Example: after an interception both assists
                        ' are empty, and the next pass from D sets assist1 = D and leaves assist2
                        ' empty.
                        assist1 = puckcarrier
                    End If
                    ' puckcarrier is assigned last because the commentary and the assist test
                    ' above both need the passer's name.
                    puckcarrier = vpassto

                    'SPECIAL - REGULAR INTERCEPT IF POSSESSION IS LOST
                ElseIf (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) And
                (vpassto = vpen1check Or vpassto = vpen2check Or vpassto = vpen3check Or vpassto = vpen4check) Then
                    ' delpengo marks that possession changed on this pass. The tail reads it
                    ' to decide between a power-play restart, a delayed-penalty whistle or a
                    ' normal clock check.
                    delpengo = True
                    ' The interception plays Passsound once, before the marker is chosen. There is
                    ' no Skatesound case here, because the intended receiver never gets the puck.
                    Passsound()
                    ' Clearing aftershot lets the tail reach its penalty and clock checks
                    ' instead of stopping at its first branch.
                    aftershot = False
                    ' The receiver is in a penalty slot and the defender is not, so the
                    ' defender intercepts. Unlike the pass branch above, this chain ends in an
                    ' Else, so a marker is always shown: h3circlelo when none of the upper
                    ' pairs is visible. The marker takes the home colors and hraw(1).
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' The interception uses the same pair-to-spot mapping as the unchallenged
                        ' pass above, so the home marker appears where the pass was heading.
                        ' Example: with vmid visible the steal is shown on h3cwinlo.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        ' The marker takes the home label and colours because the home defender
                        ' now holds the puck at that spot.
                        h3circlehi.Text = hraw(1)
                        h3circlehi.BackColor = homename.BackColor
                        h3circlehi.ForeColor = homename.ForeColor
                        h3circlehi.Visible = True
                        ' Only the passer and the defender are named in the commentary. The
                        ' intended receiver, vpassto, is left out because he never touches the
                        ' puck.
                        pxp.Text = puckcarrier & " sends a long pass up across center ice, but it's taken by " & passdefender & "..."

                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        h3cwinhi.Text = hraw(1)
                        h3cwinhi.BackColor = homename.BackColor
                        h3cwinhi.ForeColor = homename.ForeColor
                        h3cwinhi.Visible = True
                        pxp.Text = puckcarrier & " passes it deep across center ice, but it's taken away by " & passdefender & "..."
                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = hraw(1)
                        h3cwinlo.BackColor = homename.BackColor
                        h3cwinlo.ForeColor = homename.ForeColor
                        h3cwinlo.Visible = True
                        pxp.Text = puckcarrier & " zips a long pass past center ice, but " & passdefender & " steals the puck..."
                    Else
                        ' The Else does not test vlowin or vlobb. Setting Visible to False on a
                        ' control that is already hidden leaves it hidden, and h3circlelo is shown
                        ' either way.
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = hraw(1)
                        h3circlelo.BackColor = homename.BackColor
                        h3circlelo.ForeColor = homename.ForeColor
                        h3circlelo.Visible = True
                        pxp.Text = puckcarrier & " sends a long saucer pass, but " & passdefender & " intercepts it across center ice..."
                    End If
                    ' The home defender takes the puck in zone 3, the same zone the pass was
                    ' heading to, so only possession changes and not the zone of play.
                    zone = 3
                    ' Possession flips before SwitchTab2, so the tab switch runs with the home
                    ' side already holding the puck.
                    vpossession = False
                    SwitchTab2()

                    ' An action roll comes next for the home side, as it would after a completed
                    ' pass across center ice.
                    actiondice = True
                    ' Assists are cleared because credit never carries across a change of
                    ' possession.
                    assist1 = ""
                    assist2 = ""
                    ' The defender becomes the carrier. Only names are compared, so he is
                    ' found later by his name in the home tables.
                    puckcarrier = passdefender

                    'SPECIAL - TURN OVER ONLY HT DO HD1,2,3
                ElseIf vpossession = True Then
                    ' The enclosing vpossession test is always True inside the visitor branch.
                    ' This is therefore the contested pass where neither player is penalized,
                    ' and the defender's name appears in every line of commentary.
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' The markers and the zone update match the unchallenged pass above pair
                        ' for pair. Only the commentary differs, because it names passdefender as
                        ' the player who was beaten.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        h3circlehi.Text = vraw(1)
                        h3circlehi.BackColor = visitorname.BackColor
                        h3circlehi.ForeColor = visitorname.ForeColor
                        h3circlehi.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " sends it deep through " & passdefender & " and hits " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            ' Three of the four pairs share this skate text, and the vlowin or
                            ' vlobb pair says the carrier zips through instead. Unlike the
                            ' unchallenged case, each line names the defender the carrier goes
                            ' past.
                            pxp.Text = puckcarrier & " has a BIG opening and races up, past " & passdefender & ", across center ice..."
                            Skatesound()
                        End If

                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        h3cwinhi.Text = vraw(1)
                        h3cwinhi.BackColor = visitorname.BackColor
                        h3cwinhi.ForeColor = visitorname.ForeColor
                        h3cwinhi.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " sends a long pass wide of " & passdefender & " to " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has a BIG opening and races up, past " & passdefender & ", across center ice..."
                            Skatesound()
                        End If
                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = vraw(1)
                        h3cwinlo.BackColor = visitorname.BackColor
                        h3cwinlo.ForeColor = visitorname.ForeColor
                        h3cwinlo.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " fires a long pass around " & passdefender & " up to " & vpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has a BIG opening and races up, past " & passdefender & ", across center ice..."
                            Skatesound()
                        End If

                    ElseIf vlowin.Visible = True Or vlobb.Visible = True Then
                        ' The lower pair again moves to h3circlelo, the same target as in the two
                        ' zone-1 chains above.
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = vraw(1)
                        h3circlelo.BackColor = visitorname.BackColor
                        h3circlelo.ForeColor = visitorname.ForeColor
                        h3circlelo.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " zips the puck past " & passdefender & " deep to " & vpassto & ", who collects it across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has a BIG opening and zips through, past " & passdefender & ", across center ice..."
                            Skatesound()
                        End If
                    End If
                    ' A contested pass that succeeds still reaches center ice, the same as a
                    ' breakaway: zone 3 and actiondice.
                    zone = 3
                    ' SwitchTab1 is called because the visitors keep the puck. vpossession is not
                    ' touched on this path.
                    SwitchTab1()
                    actiondice = True
                    'PLAYERS UPDATE
                    If puckcarrier <> vpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes the carrier. If the die picked the carrier himself,
                    ' only the marker, the zone and the flags change, and both assists keep their
                    ' values.
                    puckcarrier = vpassto
                End If
            ElseIf zone = 3 Then
                'SPECIAL - IF HOME DEFENSEMAN OR FORWARD AND VISITOR DEFENSEMAN PASSES OR OFFENSEMAN PEN IT IS A BREAKAWAY TO ATTACK
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And
                (vpassto <> vpen1check And vpassto <> vpen2check And vpassto <> vpen3check And vpassto <> vpen4check) Then
                    ' Zone-3 pass with the defender penalized. h3hibb or h3circlehi moves to
                    ' hhiwin, any center marker moves to hmid, and anything else moves to
                    ' hlowin. Play enters zone 4 with shotchance set.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                        ' Both h3hibb and h3circlehi are hidden, whichever one was shown, so the
                        ' upper zone-3 spot is cleared before hhiwin appears.
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        ' hhiwin is in zone 4, the end the visitors attack, so this pass carries
                        ' the puck over the blue line from zone 3.
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " passes cleanly to " & vpassto & " on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has some space and skates the puck up..."
                            Skatesound()
                        End If
                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                        ' center is grouped with the two middle zone-3 markers, so a puck that
                        ' sits on the center marker also moves to hmid.
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        center.Visible = False
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " sends a pass to " & vpassto & " who's across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has some space and skates the puck up across the blue line..."
                            Skatesound()
                        End If
                    Else
                        ' The Else covers h3lobb and h3circlelo, and also the case where no tested
                        ' marker is visible. hlowin is therefore shown on every path that reaches
                        ' this Else.
                        h3lobb.Visible = False
                        h3circlelo.Visible = False
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " passes to " & vpassto & " into the attacking zone..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " has some space and skates into the attacking zone..."
                            Skatesound()
                        End If
                    End If
                    ' Entering the attacking zone gives a shot chance rather than another
                    ' action roll.
                    zone = 4
                    SwitchTab1()
                    shotchance = True
                    'PLAYERS UPDATE
                    If puckcarrier <> vpassto Then
                        ' Example: if the visitors had passed A to B and then B to C before this
                        ' pass, assist1 = B becomes assist2 here, and the current passer C becomes
                        ' assist1.
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = vpassto
                Else
                    'SPECIAL - REGULAR INTERCEPT IF POSSESSION IS LOST
                    If (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) And
                    (vpassto = vpen1check Or vpassto = vpen2check Or vpassto = vpen3check Or vpassto = vpen4check) Then
                        ' Zone-3 interception by an unpenalized home defender of a pass meant
                        ' for a penalized receiver. The marker mapping matches the pass branch
                        ' above, but in home colors.
                        Passsound()
                        ' delpengo and aftershot are set the same way as in the zone-1
                        ' interception, so the tail handles both interceptions alike. Only the
                        ' order relative to Passsound differs.
                        delpengo = True
                        aftershot = False
                        ' The markers follow the zone-3 pass mapping: h3hibb or h3circlehi go to
                        ' hhiwin, the center group goes to hmid, and anything else goes to hlowin,
                        ' now in home colours.
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhiwin.Text = hraw(1)
                            hhiwin.BackColor = homename.BackColor
                            hhiwin.ForeColor = homename.ForeColor
                            hhiwin.Visible = True
                            ' The commentary names only the passer and the defender who took the
                            ' puck, as in the other interceptions.
                            pxp.Text = puckcarrier & " passes it up, but " & passdefender & " takes the puck away in his own end..."

                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                            h3cwinhi.Visible = False
                            h3cwinlo.Visible = False
                            center.Visible = False
                            hmid.Text = hraw(1)
                            hmid.BackColor = homename.BackColor
                            hmid.ForeColor = homename.ForeColor
                            hmid.Visible = True
                            pxp.Text = puckcarrier & " sends a pass into the attacking zone, but " & passdefender & " comes away with it..."

                        Else
                            h3lobb.Visible = False
                            h3circlelo.Visible = False
                            hlowin.Text = hraw(1)
                            hlowin.BackColor = homename.BackColor
                            hlowin.ForeColor = homename.ForeColor
                            hlowin.Visible = True
                            pxp.Text = puckcarrier & " passes into the attacking zone, but " & passdefender & " takes control..."

                        End If
                        zone = 4
                        ' Possession passes to the home side in zone 4, their own end, and
                        ' play continues from there with an action roll.
                        actiondice = True
                        ' vpossession is set False before SwitchTab2 runs, in the same order as
                        ' the zone-1 interception.
                        vpossession = False
                        SwitchTab2()

                        ' Assigning actiondice again after SwitchTab2 means the flag is True when
                        ' the method reaches its tail, even if the tab switch changed it.
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    ElseIf vpossession = True Then
                        'SPECIAL - REGULAR ON ZONE
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                            ' The enclosing vpossession test is always True here, so this
                            ' covers the contested zone-3 pass in which neither player is
                            ' penalized.
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhiwin.Text = vraw(1)
                            hhiwin.BackColor = visitorname.BackColor
                            hhiwin.ForeColor = visitorname.ForeColor
                            hhiwin.Visible = True
                            If puckcarrier <> vpassto Then
                                ' This line names passdefender. The unchallenged zone-3 pass above
                                ' uses the same markers and zone without naming him.
                                pxp.Text = puckcarrier & " passes through " & passdefender & ", " & vpassto & " goes on the attack..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier & " has some space and skates the puck up on the attack..."
                                Skatesound()
                            End If

                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                            ' As in the unchallenged case, center counts with h3cwinhi and
                            ' h3cwinlo, and all three lead to hmid.
                            h3cwinhi.Visible = False
                            h3cwinlo.Visible = False
                            center.Visible = False
                            hmid.Text = vraw(1)
                            hmid.BackColor = visitorname.BackColor
                            hmid.ForeColor = visitorname.ForeColor
                            hmid.Visible = True

                            If puckcarrier <> vpassto Then
                                pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & vpassto & " who's across the blue line on the attack..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier & " has some space and skates the puck up on the attack..."
                                Skatesound()
                            End If

                        Else
                            ' Like the unchallenged zone-3 pass, this Else shows hlowin even when
                            ' no zone-3 marker was visible.
                            h3lobb.Visible = False
                            h3circlelo.Visible = False
                            hlowin.Text = vraw(1)
                            hlowin.BackColor = visitorname.BackColor
                            hlowin.ForeColor = visitorname.ForeColor
                            hlowin.Visible = True
                            If puckcarrier <> vpassto Then
                                pxp.Text = puckcarrier & " skates by " & passdefender & " and passes to " & vpassto & " into the attacking zone..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier & " has some space and races into the attacking zone..."
                                Skatesound()
                            End If
                        End If
                        ' The contested pass also enters zone 4 with a shot chance, the same
                        ' outcome as the unchallenged one. Only the commentary differs between the
                        ' two.
                        zone = 4
                        SwitchTab1()
                        shotchance = True
                        'PLAYERS UPDATE
                        If puckcarrier <> vpassto Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If
                            assist1 = puckcarrier
                        End If
                        puckcarrier = vpassto

                    End If
                End If
            ElseIf zone = 4 Then
                ' Dice.Next(1, 7) returns 1 to 6, like one six-sided die. It is rolled once
                ' before the branches, so the pass and the interception paths read the same
                ' value.
                Dim whichone As Integer = Dice.Next(1, 7)
                'SPECIAL - IF HOME DEFENSEMAN OR FORWARD AND VISITOR DEFENSEMAN PASSES OR OFFENSEMAN PEN IT IS A BREAKAWAY TO CIRCLES
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And
                (vpassto <> vpen1check And vpassto <> vpen2check And vpassto <> vpen3check And vpassto <> vpen4check) Then
                    ' Inside the attacking zone, the current marker and the roll together pick
                    ' where the puck goes. From hhibb or hlobb each of the six values leads to
                    ' its own spot, and the two sides mirror each other (near and far swap).
                    If hhibb.Visible = True Then
                        ' The zone-3 markers are not tested in this zone. Only hhibb, hlobb and
                        ' the zone-4 markers can start a move, and if none is visible nothing is
                        ' redrawn.
                        hhibb.Visible = False
                        ' From hhibb the roll picks: 1 hhiwin, 2 hhicircle, 3 hmid, 4 hcrease, 5
                        ' hlowin, 6 hlocircle, so each spot has a one-in-six chance. Example: a
                        ' roll of 4 shows hcrease and plays Passsound when the receiver is someone
                        ' other than the carrier.
                        Select Case whichone
                            ' A roll of 1 keeps the puck on hhibb's side at the near point,
                            ' hhiwin.
                            Case 1
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " feeds the puck back to " & vpassto & " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the near point..."
                                    Skatesound()
                                End If
                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                            ' A roll of 2 goes to hhicircle, the circle on the same side as hhibb.
                            Case 2
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " chips the puck over to " & vpassto & " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the near circle..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            ' A roll of 3 goes to hmid, the high slot, from either side.
                            Case 3
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " fires to " & vpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            ' A roll of 4 goes to hcrease, the slot, from either side.
                            Case 4
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes into the slot for " & vpassto & "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free into the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            ' A roll of 5 crosses the ice to hlowin, the far point.
                            Case 5
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & vpassto & " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " dangles nicely across the zone towards the far point..."
                                    Skatesound()
                                End If
                                hlowin.Text = vraw(1)
                                hlowin.BackColor = visitorname.BackColor
                                hlowin.ForeColor = visitorname.ForeColor
                                hlowin.Visible = True
                            ' A roll of 6 crosses to hlocircle, the far circle.
                            Case 6
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & vpassto & "..."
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
                        ' From hlobb the table mirrors hhibb: 1 hlowin, 2 hlocircle, 3 hmid, 4
                        ' hcrease, 5 hhiwin, 6 hhicircle. Example: a roll of 5 ends on hlowin from
                        ' hhibb, but on hhiwin from hlobb.
                        hlobb.Visible = False
                        Select Case whichone
                            Case 1
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " feeds the puck back to " & vpassto & " at the near point..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " chips the puck over to " & vpassto & " in the near circle..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " fires to " & vpassto & " in the high slot..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes into the slot for " & vpassto & "!..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & vpassto & " at the far point..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & vpassto & "..."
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
                        ' Both circle markers are hidden together, and either one leads to the
                        ' same two outcomes, so from a circle the puck always moves inward, to the
                        ' high slot or the slot.
                        hhicircle.Visible = False
                        hlocircle.Visible = False
                        Select Case whichone
                            ' Ranges split the roll evenly: 1 to 3 is half the time, 4 to 6
                            ' the other half.
                            Case 1 To 3
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes to " & vpassto & " in the high slot..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " chips a pass into the slot for " & vpassto & "!..."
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
                        ' From the slot the puck only moves outward: 1 to 2 goes to hhicircle, 3
                        ' to 4 to hlocircle and 5 to 6 to hmid. It never goes to a point from
                        ' here.
                        hcrease.Visible = False
                        Select Case whichone
                            ' Three ranges of two values each give every destination a
                            ' one-in-three chance.
                            Case 1 To 2
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & vpassto & "..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & vpassto & "..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & vpassto & "..."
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
                        ' From hhiwin: 1 to 2 goes to hhicircle, 3 to 4 to hcrease and 5 to 6 to
                        ' hmid. Example: a roll of 3 sends the puck into the slot.
                        hhiwin.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " chips a pass to " & vpassto & "..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & vpassto & " in the slot..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes to " & vpassto & " in the high slot..."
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
                        ' From hlowin the outcome mirrors hhiwin: 1 to 2 goes to hlocircle, the
                        ' circle on its own side, 3 to 4 to hcrease and 5 to 6 to hmid.
                        hlowin.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " chips a pass to " & vpassto & "..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & vpassto & " in the slot..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes to " & vpassto & " in the high slot..."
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
                        ' From hmid the roll sends the puck to either circle or the slot. The
                        ' commentary calls hhicircle the left side and hlocircle the right side.
                        hmid.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes left side to " & vpassto & "..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & vpassto & " in the slot..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " passes right side to " & vpassto & "..."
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
                    ' Passing inside the attacking zone keeps zone at 4 and sets shotchance
                    ' again. If no marker in the chain was visible, nothing is redrawn, but
                    ' puckcarrier still changes.
                    zone = 4
                    SwitchTab1()
                    shotchance = True
                    'PLAYERS UPDATE
                    If puckcarrier <> vpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = vpassto
                Else
                    'SPECIAL - REGULAR INTERCEPT IF VISITOR PEN GETS POSSESSION 
                    If (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) And
                    (vpassto = vpen1check Or vpassto = vpen2check Or vpassto = vpen3check Or vpassto = vpen4check) Then
                        ' Zone-4 interception: the home defender takes the pass where the same
                        ' roll would have sent it. The destination spots match the pass branch
                        ' above, in home colors.
                        Passsound()
                        ' Passsound plays before any marker changes. delpengo is set for the
                        ' possession-change checks in the tail, and aftershot is cleared so those
                        ' checks are reached.
                        delpengo = True
                        aftershot = False
                        ' The steal reuses the whichone value rolled before the branches, so the
                        ' home marker lands where the pass would have gone. Example: from hhibb a
                        ' roll of 4 puts the home marker on hcrease.
                        If hhibb.Visible = True Then
                            hhibb.Visible = False
                            Select Case whichone
                                Case 1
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
                            ' From hlobb the steal spots follow the mirrored table: 1 hlowin, 2
                            ' hlocircle, 3 hmid, 4 hcrease, 5 hhiwin, 6 hhicircle, all in home
                            ' colours.
                            hlobb.Visible = False
                            Select Case whichone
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
                            ' Either circle marker leads to hmid on 1 to 3 and to hcrease on 4 to
                            ' 6, the same split as the pass branch.
                            hhicircle.Visible = False
                            hlocircle.Visible = False
                            Select Case whichone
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
                            ' All three steal texts from hcrease are the same. Only the marker
                            ' differs by roll: hhicircle, hlocircle or hmid.
                            hcrease.Visible = False
                            Select Case whichone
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
                            ' From hhiwin the steal lands on hhicircle, hcrease or hmid, matching
                            ' the pass table for hhiwin.
                            hhiwin.Visible = False
                            Select Case whichone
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
                            ' From hlowin the steal lands on hlocircle, hcrease or hmid, the
                            ' mirror of the hhiwin case.
                            hlowin.Visible = False
                            Select Case whichone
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
                            ' From hmid the steal lands on hhicircle, hcrease or hlocircle. The
                            ' commentary again calls the hhicircle side left and the hlocircle
                            ' side right.
                            hmid.Visible = False
                            Select Case whichone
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
                        ' The home side wins the puck in its own end, so zone stays 4 and
                        ' possession flips.
                        zone = 4
                        ' actiondice is assigned here and again after SwitchTab2, as in the zone-3
                        ' interception, so it is True when the tail runs.
                        actiondice = True
                        vpossession = False
                        SwitchTab2()

                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    Else
                        'SPECIAL - REGULAR ON ZONE
                        If vpossession = True Then
                            ' Contested pass inside the attacking zone with neither player
                            ' penalized. It uses the same roll-to-spot mapping as the
                            ' unchallenged pass, and the defender is named in the commentary.
                            If hhibb.Visible = True Then
                                ' The contested pass, the interception and the unchallenged pass
                                ' all read whichone through the same table. What changes between
                                ' them is who ends up with the puck, the marker colours and the
                                ' wording.
                                hhibb.Visible = False
                                Select Case whichone
                                    Case 1
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " feeds the puck past " & passdefender & ", back to " & vpassto & " at the near point..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free out to the near point..."
                                            Skatesound()
                                        End If
                                        hhiwin.Text = vraw(1)
                                        hhiwin.BackColor = visitorname.BackColor
                                        hhiwin.ForeColor = visitorname.ForeColor
                                        hhiwin.Visible = True
                                    Case 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " chips the puck past " & passdefender & " over to " & vpassto & " in the near circle..."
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
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " fires through " & passdefender & " to " & vpassto & " in the high slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " turns and skates to the high slot..."
                                            Skatesound()
                                        End If
                                        hmid.Text = vraw(1)
                                        hmid.BackColor = visitorname.BackColor
                                        hmid.ForeColor = visitorname.ForeColor
                                        hmid.Visible = True
                                    Case 4
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " into the slot for " & vpassto & "!..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " races into the slot!..."
                                            Skatesound()
                                        End If
                                        hcrease.Text = vraw(1)
                                        hcrease.BackColor = visitorname.BackColor
                                        hcrease.ForeColor = visitorname.ForeColor
                                        hcrease.Visible = True
                                    Case 5
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass through " & passdefender & " for " & vpassto & " at the far point..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free... gets around a man to the far side..."
                                            Skatesound()
                                        End If
                                        hlowin.Text = vraw(1)
                                        hlowin.BackColor = visitorname.BackColor
                                        hlowin.ForeColor = visitorname.ForeColor
                                        hlowin.Visible = True
                                    Case 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass wide of " & passdefender & ", over for " & vpassto & "..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates out of trouble, loose to the far side..."
                                            Skatesound()
                                        End If
                                        hlocircle.Text = vraw(1)
                                        hlocircle.BackColor = visitorname.BackColor
                                        hlocircle.ForeColor = visitorname.ForeColor
                                        hlocircle.Visible = True
                                End Select
                            ElseIf hlobb.Visible = True Then
                                ' From hlobb the contested pass uses the mirrored spots: 1 hlowin,
                                ' 2 hlocircle, 3 hmid, 4 hcrease, 5 hhiwin, 6 hhicircle.
                                hlobb.Visible = False
                                Select Case whichone
                                    Case 1
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " feeds the puck past " & passdefender & ", over to " & vpassto & " at the near point..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates out to the near point..."
                                            Skatesound()
                                        End If
                                        hlowin.Text = vraw(1)
                                        hlowin.BackColor = visitorname.BackColor
                                        hlowin.ForeColor = visitorname.ForeColor
                                        hlowin.Visible = True
                                    Case 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " chips the puck beyond the reach of " & passdefender & ", over to " & vpassto & " in the near circle..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates to the near circle..."
                                            Skatesound()
                                        End If
                                        hlocircle.Text = vraw(1)
                                        hlocircle.BackColor = visitorname.BackColor
                                        hlocircle.ForeColor = visitorname.ForeColor
                                        hlocircle.Visible = True
                                    Case 3
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " fires through " & passdefender & " to " & vpassto & " in the high slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates with the puck to the high slot..."
                                            Skatesound()
                                        End If
                                        hmid.Text = vraw(1)
                                        hmid.BackColor = visitorname.BackColor
                                        hmid.ForeColor = visitorname.ForeColor
                                        hmid.Visible = True
                                    Case 4
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes into the slot past " & passdefender & " for " & vpassto & "!..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " carries the puck into the slot..."
                                            Skatesound()
                                        End If
                                        hcrease.Text = vraw(1)
                                        hcrease.BackColor = visitorname.BackColor
                                        hcrease.ForeColor = visitorname.ForeColor
                                        hcrease.Visible = True
                                    Case 5
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass around " & passdefender & " for " & vpassto & " at the far point..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free from trouble all the way out far side..."
                                            Skatesound()
                                        End If
                                        hhiwin.Text = vraw(1)
                                        hhiwin.BackColor = visitorname.BackColor
                                        hhiwin.ForeColor = visitorname.ForeColor
                                        hhiwin.Visible = True
                                    Case 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass through " & passdefender & " for " & vpassto & "..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free out to the left wing with the puck..."
                                            Skatesound()
                                        End If
                                        hhicircle.Text = vraw(1)
                                        hhicircle.BackColor = visitorname.BackColor
                                        hhicircle.ForeColor = visitorname.ForeColor
                                        hhicircle.Visible = True
                                End Select
                            ElseIf hhicircle.Visible = True Or hlocircle.Visible = True Then
                                ' Either circle marker goes to hmid on 1 to 3 or hcrease on 4 to
                                ' 6, as in the unchallenged table.
                                hhicircle.Visible = False
                                hlocircle.Visible = False
                                Select Case whichone
                                    Case 1 To 3
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " to " & vpassto & " in the high slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free to the high slot..."
                                            Skatesound()
                                        End If
                                        hmid.Text = vraw(1)
                                        hmid.BackColor = visitorname.BackColor
                                        hmid.ForeColor = visitorname.ForeColor
                                        hmid.Visible = True
                                    Case 4 To 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " into the slot for " & vpassto & "!..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates in deep to the slot!..."
                                            Skatesound()
                                        End If
                                        hcrease.Text = vraw(1)
                                        hcrease.BackColor = visitorname.BackColor
                                        hcrease.ForeColor = visitorname.ForeColor
                                        hcrease.Visible = True
                                End Select
                            ElseIf hcrease.Visible = True Then
                                ' From hcrease the three pass texts are the same, and only the
                                ' marker differs by roll.
                                hcrease.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & vpassto & "..."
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
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & vpassto & "..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free with the puck..."
                                            Skatesound()
                                        End If
                                        hlocircle.Text = vraw(1)
                                        hlocircle.BackColor = visitorname.BackColor
                                        hlocircle.ForeColor = visitorname.ForeColor
                                        hlocircle.Visible = True
                                    Case 5 To 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & vpassto & "..."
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
                                ' From hhiwin: 1 to 2 goes to hhicircle, 3 to 4 to hcrease, 5 to 6
                                ' to hmid.
                                hhiwin.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & vpassto & "..."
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
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends it in around " & passdefender & " to " & vpassto & " in the slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free to the slot with the puck..."
                                            Skatesound()
                                        End If
                                        hcrease.Text = vraw(1)
                                        hcrease.BackColor = visitorname.BackColor
                                        hcrease.ForeColor = visitorname.ForeColor
                                        hcrease.Visible = True
                                    Case 5 To 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " to " & vpassto & " in the high slot..."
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
                                ' From hlowin: 1 to 2 goes to hlocircle, 3 to 4 to hcrease, 5 to 6
                                ' to hmid.
                                hlowin.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & vpassto & "..."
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
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends it past " & passdefender & " in to " & vpassto & " in the slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " carries the puck to the slot..."
                                            Skatesound()
                                        End If
                                        hcrease.Text = vraw(1)
                                        hcrease.BackColor = visitorname.BackColor
                                        hcrease.ForeColor = visitorname.ForeColor
                                        hcrease.Visible = True
                                    Case 5 To 6
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " to " & vpassto & " in the high slot..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " carries the puck to the high slot..."
                                            Skatesound()
                                        End If
                                        hmid.Text = vraw(1)
                                        hmid.BackColor = visitorname.BackColor
                                        hmid.ForeColor = visitorname.ForeColor
                                        hmid.Visible = True
                                End Select
                            ElseIf hmid.Visible = True Then
                                ' From hmid: 1 to 2 goes to hhicircle on the left, 3 to 4 to
                                ' hcrease, 5 to 6 to hlocircle on the right.
                                hmid.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes left side, past " & passdefender & " to " & vpassto & "..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates free left wing..."
                                            Skatesound()
                                        End If
                                        hhicircle.Text = vraw(1)
                                        hhicircle.BackColor = visitorname.BackColor
                                        hhicircle.ForeColor = visitorname.ForeColor
                                        hhicircle.Visible = True
                                    Case 3 To 4
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " sends it past " & passdefender & " in to " & vpassto & " in the slot..."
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
                                        If puckcarrier <> vpassto Then
                                            pxp.Text = puckcarrier & " passes right side, through " & passdefender & " to " & vpassto & "..."
                                            Passsound()
                                        Else
                                            pxp.Text = puckcarrier & " skates to the right wing..."
                                            Skatesound()
                                        End If
                                        hlocircle.Text = vraw(1)
                                        hlocircle.BackColor = visitorname.BackColor
                                        hlocircle.ForeColor = visitorname.ForeColor
                                        hlocircle.Visible = True
                                End Select
                            End If
                            ' The puck stays in zone 4 with a shot chance, and the passer is
                            ' credited through the assist chain.
                            zone = 4
                            ' SwitchTab1 runs because the visitors keep the puck through a
                            ' completed contested pass.
                            SwitchTab1()
                            shotchance = True
                            'PLAYERS UPDATE
                            If puckcarrier <> vpassto Then
                                If assist1 <> "" Then
                                    assist2 = assist1
                                End If
                                assist1 = puckcarrier
                            End If
                            puckcarrier = vpassto
                        End If
                    End If
                End If

            Else
                'SPECIAL - IF HOME PEN DEFENDS, IT IS A BREAKAWAY
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And
                (vpassto <> vpen1check And vpassto <> vpen2check And vpassto <> vpen3check And vpassto <> vpen4check) Then
                    ' This Else takes visitor passes from zone 2. It also takes passes from
                    ' zone 1 during a visitor power play or when four4 is set, which is why
                    ' the zone-1 markers (vhibb, vhicircle, vhiwin and the rest) are tested
                    ' and hidden here as well. Every outcome in this branch ends in zone 4, so
                    ' in those cases one pass carries the puck from zone 1 straight into the
                    ' attacking zone.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                        ' Both the zone-2 and the zone-1 markers of the upper group are hidden, so
                        ' a start from either zone is cleared before hhiwin is shown.
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        vhibb.Visible = False
                        vhicircle.Visible = False
                        vhiwin.Visible = False
                        ' The upper group lands on hhiwin in zone 4, whichever zone the pass
                        ' started from, and the commentary calls it the left wing.
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who attacks down the left wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " find an opening and skates free up the left wing, into the attacking end..."
                            Skatesound()
                        End If

                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then
                        ' The middle group takes in center and the zone-1 markers vcrease and
                        ' vmid, and all of them land on hmid.
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who cuts across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " finds a nice hole and races up the ice, all the way in!..."
                            Skatesound()
                        End If
                    Else
                        ' The Else hides the whole lower group (v2lobb, v2circlelo, vlocircle,
                        ' vlobb and vlowin) and shows hlowin even when none of them was visible.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        vlocircle.Visible = False
                        vlobb.Visible = False
                        vlowin.Visible = False
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        If puckcarrier <> vpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who attacks down the right wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates around the defender right side and races up ice, all the way in!..."
                            Skatesound()
                        End If
                    End If
                    ' The puck jumps straight to zone 4, whether the pass started in zone 2
                    ' or, on a power play or with four4 set, in zone 1.
                    zone = 4
                    SwitchTab1()
                    shotchance = True
                    'PLAYERS UPDATE
                    If puckcarrier <> vpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = vpassto

                Else
                    'SPECIAL - REGULAR INTERCEPT IF VISITOR PEN GETS THE PASS
                    If (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) And
                    (vpassto = vpen1check Or vpassto = vpen2check Or vpassto = vpen3check Or vpassto = vpen4check) Then
                        ' Interception on the long pass. The home defender keeps the puck in
                        ' zone 4, his own end.
                        Passsound()
                        ' aftershot and delpengo are set before the markers change, so the tail
                        ' sees this pass as a change of possession.
                        aftershot = False
                        delpengo = True
                        ' The marker groups match the long pass above, now in home colours with
                        ' hraw(1).
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                            v2hibb.Visible = False
                            v2circlehi.Visible = False
                            vhibb.Visible = False
                            vhicircle.Visible = False
                            vhiwin.Visible = False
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
                        ' Zone 4 is the home end, so the home defender keeps the puck in his own
                        ' end, which the commentary also says.
                        zone = 4
                        actiondice = True
                        vpossession = False
                        SwitchTab2()

                        ' actiondice is set again after SwitchTab2, as in the other interceptions.
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    Else
                        'SPECIAL - REGULAR ON ZONE
                        If vpossession = True Then
                            ' Long contested pass from zone 2, or from zone 1 on a power play
                            ' or with four4 set, when neither player is penalized. The puck
                            ' always lands in zone 4.
                            If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                                ' The same groups and landing spots as the unchallenged long pass.
                                ' Only the wording differs, because it names passdefender.
                                v2hibb.Visible = False
                                v2circlehi.Visible = False
                                vhibb.Visible = False
                                vhicircle.Visible = False
                                vhiwin.Visible = False
                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who races by " & passdefender & " and attacks down the left wing..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who gets around " & passdefender & " across the blue line on the attack..."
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
                                If puckcarrier <> vpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & vpassto & ", who gets by " & passdefender & " and attacks down the right wing..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " accelerates up the right wing, through the neutral zone and into the attacking end!..."
                                    Skatesound()
                                End If
                            End If
                            ' A completed contested long pass also ends in zone 4 with a shot
                            ' chance.
                            zone = 4
                            SwitchTab1()
                            shotchance = True
                            'PLAYERS UPDATE
                            If puckcarrier <> vpassto Then
                                If assist1 <> "" Then
                                    assist2 = assist1
                                End If
                                assist1 = puckcarrier
                            End If
                            puckcarrier = vpassto
                        End If
                    End If
                End If
            End If
        Else '-----HOME IN POSSESSION
            ' The home branch mirrors the visitor one with the tables swapped: the defender comes
            ' from visitordefense at whitedice and the receiver from Homeoffense at yellowdice. As
            ' in the visitor branch, the receiver is only ever taken from the offense table.
            passdefender = visitordefense(0, whitedice).Value
            'THE RECEIVER can be offense or defense
            Hpassto = Homeoffense(0, yellowdice).Value
            'EXCEPTION IF VISITOR DEFENDER IS OUT
            If vdstatus(whitedice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                ' Mirror of the visitor case: the defender is searched in visitordefense
                ' through whitedice. The loop ends only at a slot that is not OUT and not
                ' blank, so at least one must exist. Each name is read with Substring(0, 1),
                ' so every slot value needs at least one character.
                Do
                    ' The rejected slot is skipped at once because the index moves before the next
                    ' read. Example: a roll of 9 with visitor defense slot 9 OUT reads slot 0
                    ' next.
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    passdefender = visitordefense(0, whitedice).Value
                Loop Until vdstatus(whitedice) <> "OUT" And passdefender.Substring(0, 1) <> " " '<-- Because the string might be empty.
            End If
            'EXCEPTION IF HOME OFFENSE IS OUT
            If hostatus(yellowdice) = "OUT" Or Hpassto.Substring(0, 1) = " " Then
                ' Wrap-around search for the home receiver through yellowdice. The dice swap
                ' roles between the two branches: yellowdice always indexes the home table and
                ' whitedice the visitor table.
                Do
                    ' The same wrap as above: yellowdice ends on the first usable home offense
                    ' slot after the roll, and keeps that value after the method returns.
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    Hpassto = Homeoffense(0, yellowdice).Value
                Loop Until hostatus(yellowdice) <> "OUT" And Hpassto.Substring(0, 1) <> " "
            End If

            'COMPARISON BASED ON PASS AND DEFENSE
            vpasserrating = 0
            ' In the home branch only hpasserrating and vdefendrating are set below; the
            ' visitor passing rating and the home defending rating stay 0.
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0
            'HOME PASS
            If puckcarrier = Homedefense(0, 0).Value Then
                ' The home carrier is looked up in defense first and then in offense, and the
                ' first match wins.
                hpasserrating = Homedefense(3, 0).Value
            ElseIf puckcarrier = Homedefense(0, 1).Value Then
                ' The name is in row 0 and the rating in row 3 of the same column, as in the
                ' visitor lookup. Example: a carrier at Homedefense(0, 1) gets Homedefense(3, 1).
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
                ' The offense slots are reached only when no home defense slot holds the carrier's
                ' name.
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
                ' Any home carrier not matched above gets the rating from offense slot 9.
                hpasserrating = Homeoffense(3, 9).Value
            End If

            'VISITOR DEFENDER 
            If passdefender = visitordefense(0, 0).Value Then
                ' passdefender was read from row 0 of visitordefense, so a match is found at or
                ' before slot whitedice. An earlier slot with the same name would win.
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
                ' Any defender not matched in slots 0 to 8 gets the rating from visitordefense
                ' slot 9.
                vdefendrating = visitordefense(3, 9).Value
            End If


            'SPECIAL - IF PENALTY GETS PASS, REPLACE BY DUMPING PUCK
            If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And
                (Hpassto = hpen1check Or Hpassto = hpen2check Or Hpassto = hpen3check Or Hpassto = hpen4check) Then
                ' Mirror for the home side: if both the visitor defender and the home receiver
                ' are in penalty slots, the puck is dumped. Every later branch has at most one
                ' of them penalized.
                DumpthePuck()
            ElseIf zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And four4 = False Then
                'SPECIAL - IF VISITOR DEFENSEMAN PASSES TO HOME PENALTY, IT IS A BREAKAWAY
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And
                (Hpassto <> hpen1check And Hpassto <> hpen2check And Hpassto <> hpen3check And Hpassto <> hpen4check) Then
                    ' Home side in zone 4 with the visitor defender penalized and the receiver
                    ' not: an unchallenged pass across center ice into zone 2. As in the
                    ' visitor case, this chain has no Else.
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        ' Both markers of the pair are hidden, and the puck moves to v2circlehi on
                        ' the far side of center ice, in zone 2.
                        hhibb.Visible = False
                        hhiwin.Visible = False
                        ' Home markers are labelled with hraw(1) and coloured from homename, as
                        ' the home side keeps the puck.
                        v2circlehi.Text = hraw(1)
                        v2circlehi.BackColor = homename.BackColor
                        v2circlehi.ForeColor = homename.ForeColor
                        v2circlehi.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes deep up to " & Hpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " races alone up across center ice..."
                            Skatesound()
                        End If

                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        ' hhicircle or hcrease maps to v2cwinhi, the upper spot beside center in
                        ' zone 2.
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = hraw(1)
                        v2cwinhi.BackColor = homename.BackColor
                        v2cwinhi.ForeColor = homename.ForeColor
                        v2cwinhi.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " fires a long pass to " & Hpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck, with space across center ice..."
                            Skatesound()
                        End If

                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        ' hmid or hlocircle maps to v2cwinlo, the lower spot beside center.
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = hraw(1)
                        v2cwinlo.BackColor = homename.BackColor
                        v2cwinlo.ForeColor = homename.ForeColor
                        v2cwinlo.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " wires a long pass up to " & Hpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates through an opening and races up, now across center ice..."
                            Skatesound()
                        End If
                    ElseIf hlowin.Visible = True Or hlobb.Visible = True Then
                        ' hlowin or hlobb is tested last and maps to v2circlelo, the lower
                        ' counterpart of v2circlehi.
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = hraw(1)
                        v2circlelo.BackColor = homename.BackColor
                        v2circlelo.ForeColor = homename.ForeColor
                        v2circlelo.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes deep down the wing to " & Hpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck up the wing all the way across center ice..."
                            Skatesound()
                        End If
                    End If
                    ' Mirror of the visitor rule: crossing center ice sets actiondice, and
                    ' SwitchTab2 follows the home possession.
                    zone = 2
                    ' SwitchTab2 runs because the home side keeps the puck after crossing center
                    ' ice.
                    SwitchTab2()
                    actiondice = True
                    'PLAYERS UPDATE
                    If puckcarrier <> Hpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = Hpassto

                    'SPECIAL - REGULAR INTERCEPT IF POSSESSION IS LOST
                ElseIf (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) And
                (Hpassto = hpen1check Or Hpassto = hpen2check Or Hpassto = hpen3check Or Hpassto = hpen4check) Then
                    ' The visitor defender intercepts a pass meant for a penalized home
                    ' receiver. The final Else always shows v2circlelo, so a marker is placed
                    ' even when none of the tested ones is visible.
                    Passsound()
                    aftershot = False
                    delpengo = True
                    ' The same pair-to-spot mapping as the home pass above, in visitor colours, so
                    ' the steal is shown where the pass was heading.
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        hhibb.Visible = False
                        hhiwin.Visible = False
                        v2circlehi.Text = vraw(1)
                        v2circlehi.BackColor = visitorname.BackColor
                        v2circlehi.ForeColor = visitorname.ForeColor
                        v2circlehi.Visible = True
                        pxp.Text = puckcarrier & " passes deep across center ice, but it's taken by " & passdefender & "..."

                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = vraw(1)
                        v2cwinhi.BackColor = visitorname.BackColor
                        v2cwinhi.ForeColor = visitorname.ForeColor
                        v2cwinhi.Visible = True
                        pxp.Text = puckcarrier & " passes it deep, but it's taken away by " & passdefender & " across center ice..."

                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = vraw(1)
                        v2cwinlo.BackColor = visitorname.BackColor
                        v2cwinlo.ForeColor = visitorname.ForeColor
                        v2cwinlo.Visible = True
                        pxp.Text = puckcarrier & " fires it deep up across center ice, but " & passdefender & " steals the pass..."

                    Else
                        ' The Else shows v2circlelo even when neither hlowin nor hlobb was
                        ' visible, so this interception always places a marker.
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = vraw(1)
                        v2circlelo.BackColor = visitorname.BackColor
                        v2circlelo.ForeColor = visitorname.ForeColor
                        v2circlelo.Visible = True
                        pxp.Text = puckcarrier & " sends a long pass up across center ice, but " & passdefender & " intercepts it..."

                    End If
                    ' The visitors take the puck in zone 2, the zone the pass was heading to.
                    zone = 2
                    ' Possession flips to the visitors before SwitchTab1 runs, and zone
                    ' becomes 2.
                    vpossession = True
                    SwitchTab1()

                    ' An action roll comes next, and the cleared assists mean the visitors' next
                    ' pass starts a new chain.
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    puckcarrier = passdefender

                    'SPECIAL - TURN OVER ONLY HT DO HD1,2,3
                ElseIf vpossession = False Then
                    ' vpossession is always False in the home branch, so this is the contested
                    ' pass in which neither player is penalized.
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        ' The markers and the zone match the unchallenged home pass. Only the
                        ' wording differs, because it names passdefender.
                        hhibb.Visible = False
                        hhiwin.Visible = False
                        v2circlehi.Text = hraw(1)
                        v2circlehi.BackColor = homename.BackColor
                        v2circlehi.ForeColor = homename.ForeColor
                        v2circlehi.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes through " & passdefender & " and hits " & Hpassto & " deep across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck and races up across center ice..."
                            Skatesound()
                        End If
                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = hraw(1)
                        v2cwinhi.BackColor = homename.BackColor
                        v2cwinhi.ForeColor = homename.ForeColor
                        v2cwinhi.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " sends a long pass wide of " & passdefender & " to " & Hpassto & " across center ice..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck and finds daylight... all the way up across center ice..."
                            Skatesound()
                        End If

                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = hraw(1)
                        v2cwinlo.BackColor = homename.BackColor
                        v2cwinlo.ForeColor = homename.ForeColor
                        v2cwinlo.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes deep down-ice around " & passdefender & "... " & Hpassto & " takes it across center ice..."
                            Passsound()
                        Else

                            pxp.Text = puckcarrier & " skates free through traffic, across the blue line and center ice..."
                            Skatesound()
                        End If

                    ElseIf hlowin.Visible = True Or hlobb.Visible = True Then
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = hraw(1)
                        v2circlelo.BackColor = homename.BackColor
                        v2circlelo.ForeColor = homename.ForeColor
                        v2circlelo.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " fires the puck past " & passdefender & " deep to " & Hpassto & " across center ice..."
                            Passsound()
                        Else

                            pxp.Text = puckcarrier & " skates free with the puck, he makes a nice move and gains center ice..."
                            Skatesound()
                        End If
                    End If
                    ' The completed contested pass lands in zone 2 with an action roll, the same
                    ' as the unchallenged one.
                    zone = 2
                    SwitchTab2()
                    actiondice = True
                    'PLAYERS UPDATE
                    If puckcarrier <> Hpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = Hpassto
                End If
            ElseIf zone = 2 Then
                'SPECIAL - IF HOME DEFENSEMAN IS PASSING TO VISITOR PENALTY, IT IS A BREAKAWAY
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And
                (Hpassto <> hpen1check And Hpassto <> hpen2check And Hpassto <> hpen3check And Hpassto <> hpen4check) Then
                    ' Home pass from zone 2 into the attacking zone, zone 1, with the defender
                    ' penalized. The three marker groups map to vhiwin, vmid and vlowin.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                        ' v2hibb or v2circlehi moves to vhiwin in zone 1, the home side's
                        ' attacking zone.
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes cleanly to " & Hpassto & " on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck into the attacking zone..."
                            Skatesound()
                        End If

                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                        ' center is grouped with the zone-2 middle markers, so a puck at center
                        ' ice also goes to vmid.
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " sends a pass to " & Hpassto & " who's across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck across the blue line on the attack..."
                            Skatesound()
                        End If
                    Else
                        ' Every path that puts a marker on vlowin also hides hmid. Keep the
                        ' two together when adding new destinations.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        hmid.Visible = False
                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        vlowin.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " passes to " & Hpassto & " into the attacking zone..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates the puck up into the attacking zone..."
                            Skatesound()
                        End If
                    End If
                    ' Entering zone 1 gives the home side a shot chance, the mirror of zone 4
                    ' for the visitors.
                    zone = 1
                    ' SwitchTab2 runs because the home side keeps the puck as it enters zone 1.
                    SwitchTab2()
                    shotchance = True
                    'PLAYERS UPDATE
                    If puckcarrier <> Hpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = Hpassto
                Else 'SPECIAL - REGULAR INTERCEPT IF POSSESSION IS LOST
                    ' This runs only when the breakaway test above failed. The interception needs
                    ' both an unpenalized defender and a penalized receiver, and any other mix
                    ' falls through to the contested pass.
                    If (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) And
                    (Hpassto = hpen1check Or Hpassto = hpen2check Or Hpassto = hpen3check Or Hpassto = hpen4check) Then
                        ' Interception in zone 2 by the unpenalized visitor defender. The puck
                        ' goes into the visitors' own end, zone 1.
                        Passsound()
                        aftershot = False
                        delpengo = True
                        ' The same mapping as the home zone-2 pass above: vhiwin, vmid or vlowin,
                        ' here in visitor colours.
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                            v2hibb.Visible = False
                            v2circlehi.Visible = False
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
                            v2lobb.Visible = False
                            v2circlelo.Visible = False
                            hmid.Visible = False
                            vlowin.Text = vraw(1)
                            vlowin.BackColor = visitorname.BackColor
                            vlowin.ForeColor = visitorname.ForeColor
                            vlowin.Visible = True
                            pxp.Text = puckcarrier & " passes into the attacking zone, but " & passdefender & " takes control..."
                        End If
                        ' Possession flips to the visitors while zone stays at the spot of the
                        ' steal.
                        zone = 1
                        ' actiondice is set here and again after SwitchTab1.
                        actiondice = True
                        vpossession = True
                        SwitchTab1()

                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    ElseIf vpossession = False Then
                        'SPECIAL - REGULAR IN ZONE
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                            ' Contested home pass from zone 2 when neither player is
                            ' penalized. It ends in zone 1 with a shot chance.
                            v2hibb.Visible = False
                            v2circlehi.Visible = False
                            vhiwin.Text = hraw(1)
                            vhiwin.BackColor = homename.BackColor
                            vhiwin.ForeColor = homename.ForeColor
                            vhiwin.Visible = True
                            If puckcarrier <> Hpassto Then
                                ' This names passdefender, but otherwise uses the same markers and
                                ' zone as the unchallenged zone-2 pass.
                                pxp.Text = puckcarrier & " passes through " & passdefender & ", " & Hpassto & " goes on the attack..."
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
                            If puckcarrier <> Hpassto Then
                                pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & Hpassto & " who's across the blue line on the attack..."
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
                            If puckcarrier <> Hpassto Then
                                pxp.Text = puckcarrier & " skates by " & passdefender & " and passes to " & Hpassto & " into the attacking zone..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier & " sees an opening and skates free with the puck on the attack..."
                                Skatesound()
                            End If
                        End If
                        ' A completed contested pass also enters zone 1 with a shot chance.
                        zone = 1
                        SwitchTab2()
                        shotchance = True
                        'PLAYERS UPDATE
                        If puckcarrier <> Hpassto Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If
                            assist1 = puckcarrier
                        End If
                        puckcarrier = Hpassto

                    End If
                End If
            ElseIf zone = 1 Then
                ' Rolls 1 to 6, once, and the breakaway, interception and contested paths
                ' below all read this same value.
                Dim whichone As Integer = Dice.Next(1, 7)
                'SPECIAL - IF VISITOR DEFENSEMAN PASSES TO HOME PENALTY, IT IS A BREAKAWAY
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And
                (Hpassto <> hpen1check And Hpassto <> hpen2check And Hpassto <> hpen3check And Hpassto <> hpen4check) Then
                    ' Home attacking-zone pass with the defender penalized. The current marker
                    ' and the roll pick the destination, mirroring the visitor zone-4 table
                    ' with the sides swapped.
                    If vhibb.Visible = True Then
                        ' From vhibb the roll picks: 1 vhiwin, 2 vhicircle, 3 vmid, 4 vcrease, 5
                        ' vlowin, 6 vlocircle. Example: a roll of 6 shows vlocircle.
                        vhibb.Visible = False
                        Select Case whichone
                            Case 1
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " feeds the puck back to " & Hpassto & " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free with the puck..."
                                    Skatesound()
                                End If
                                vhiwin.Text = hraw(1)
                                vhiwin.BackColor = homename.BackColor
                                vhiwin.ForeColor = homename.ForeColor
                                vhiwin.Visible = True
                            Case 2
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " chips the puck over to " & Hpassto & " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the near circle..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " fires to " & Hpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            Case 4
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes into the slot for " & Hpassto & "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free with the puck to the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & Hpassto & " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free with the puck along the perimeter..."
                                    Skatesound()
                                End If
                                vlowin.Text = hraw(1)
                                vlowin.BackColor = homename.BackColor
                                vlowin.ForeColor = homename.ForeColor
                                ' hmid is hidden whenever vlowin is shown, the same as in
                                ' every other path to vlowin.
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & Hpassto & "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " races through traffic over to the far side..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                        End Select
                    ElseIf vlobb.Visible = True Then
                        ' From vlobb the table mirrors vhibb: 1 vlowin, 2 vlocircle, 3 vmid, 4
                        ' vcrease, 5 vhiwin, 6 vhicircle.
                        vlobb.Visible = False
                        Select Case whichone
                            Case 1
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " feeds the puck back to " & Hpassto & " at the near point..."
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " chips the puck over to " & Hpassto & " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " dangles over to the near circle..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                            Case 3
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " fires to " & Hpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            Case 4
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes into the slot for " & Hpassto & "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates hard into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & Hpassto & " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates back and around the perimeter, holding the line..."
                                    Skatesound()
                                End If
                                vhiwin.Text = hraw(1)
                                vhiwin.BackColor = homename.BackColor
                                vhiwin.ForeColor = homename.ForeColor
                                vhiwin.Visible = True
                            Case 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends a cross-ice pass for " & Hpassto & "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " works the puck over to the far side..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                        End Select
                    ElseIf vhicircle.Visible = True Or vlocircle.Visible = True Then
                        ' Either circle goes to vmid on 1 to 3 or to vcrease on 4 to 6, so from a
                        ' circle the puck moves inward.
                        vhicircle.Visible = False
                        vlocircle.Visible = False
                        Select Case whichone
                            Case 1 To 3
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes to " & Hpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            Case 4 To 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " chips a pass into the slot for " & Hpassto & "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                        End Select
                    ElseIf vcrease.Visible = True Then
                        ' From vcrease: 1 to 2 goes to vhicircle, 3 to 4 to vlocircle, 5 to 6 to
                        ' vmid, so the puck only moves outward from the slot.
                        vcrease.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & Hpassto & "..."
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & Hpassto & "..."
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes out to " & Hpassto & "..."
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
                        ' From vhiwin: 1 to 2 goes to vhicircle, 3 to 4 to vcrease, 5 to 6 to
                        ' vmid.
                        vhiwin.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " chips a pass to " & Hpassto & "..."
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & Hpassto & " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates the puck to the slot!..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes to " & Hpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vlowin.Visible = True Then
                        ' From vlowin: 1 to 2 goes to vlocircle, 3 to 4 to vcrease, 5 to 6 to
                        ' vmid.
                        vlowin.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " chips a pass to " & Hpassto & "..."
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & Hpassto & " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates to the slot!..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes to " & Hpassto & " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates loose to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vmid.Visible = True Then
                        ' From vmid the commentary calls vhicircle the right side and vlocircle
                        ' the left side, the reverse of the visitor wording for hhicircle and
                        ' hlocircle.
                        vmid.Visible = False
                        Select Case whichone
                            Case 1 To 2
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes right side to " & Hpassto & "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates right side with the puck..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " sends it in to " & Hpassto & " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates hard into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " passes left side to " & Hpassto & "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates up the left wing holding the puck..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                        End Select
                    End If
                    ' Play stays in zone 1 with a shot chance, and SwitchTab2 follows the home
                    ' possession.
                    zone = 1
                    SwitchTab2()
                    shotchance = True

                    'PLAYERS UPDATE
                    If puckcarrier <> Hpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = Hpassto
                Else
                    'SPECIAL - REGULAR INTERCEPT IF HOME PEN GETS THE PASS
                    If (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) And
                    (Hpassto = hpen1check Or Hpassto = hpen2check Or Hpassto = hpen3check Or Hpassto = hpen4check) Then
                        ' Interception inside zone 1 by the unpenalized visitor defender. The
                        ' puck stays where the roll sent it, now in visitor colors.
                        Passsound()
                        ' aftershot and delpengo are set before the steal is drawn, as in the
                        ' other interceptions.
                        aftershot = False
                        delpengo = True
                        ' The steal reuses whichone, so the visitor marker lands on the spot from
                        ' the home table. Example: from vlobb a roll of 5 puts it on vhiwin.
                        If vhibb.Visible = True Then
                            vhibb.Visible = False
                            Select Case whichone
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
                            vlobb.Visible = False
                            Select Case whichone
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
                            Select Case whichone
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
                            Select Case whichone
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
                            Select Case whichone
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
                            Select Case whichone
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
                            Select Case whichone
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
                                    pxp.Text = puckcarrier & " passes left side, intercepted by " & passdefender & "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                            End Select
                        End If
                        ' Zone stays 1, which is the visitors' own end, and possession flips
                        ' to them.
                        zone = 1
                        ' actiondice is assigned on both sides of SwitchTab1, so it is True when
                        ' the tail runs.
                        actiondice = True
                        vpossession = True
                        SwitchTab1()

                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    Else
                        'SPECIAL - REGULAR ON ZONE
                        If vpossession = False Then
                            ' Contested attacking-zone pass for the home side when neither
                            ' player is penalized. It uses the same roll-to-spot table, and
                            ' the defender is named in the commentary.
                            If vhibb.Visible = True Then
                                ' The contested home pass shares the table, so the same roll gives
                                ' the same spot as an unchallenged pass.
                                vhibb.Visible = False
                                Select Case whichone
                                    Case 1
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " feeds the puck past " & passdefender & ", back to " & Hpassto & " at the near point..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " chips the puck past " & passdefender & " over to " & Hpassto & " in the near circle..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " fires through " & passdefender & " to " & Hpassto & " in the high slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " into the slot for " & Hpassto & "!..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass through " & passdefender & " for " & Hpassto & " at the far point..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass wide of " & passdefender & ", over for " & Hpassto & "..."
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
                                ' From vlobb: 1 vlowin, 2 vlocircle, 3 vmid, 4 vcrease, 5 vhiwin,
                                ' 6 vhicircle, the same spots as the unchallenged home pass.
                                vlobb.Visible = False
                                Select Case whichone
                                    Case 1
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " feeds the puck past " & passdefender & ", over to " & Hpassto & " at the near point..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " chips the puck beyond the reach of " & passdefender & ", over to " & Hpassto & " in the near circle..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " fires through " & passdefender & " to " & Hpassto & " in the high slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes into the slot past " & passdefender & " for " & Hpassto & "!..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass around " & passdefender & " for " & Hpassto & " at the far point..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends a cross-ice pass through " & passdefender & " for " & Hpassto & "..."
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
                                ' Either circle goes to vmid on 1 to 3 or to vcrease on 4 to 6.
                                vhicircle.Visible = False
                                vlocircle.Visible = False
                                Select Case whichone
                                    Case 1 To 3
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " to " & Hpassto & " in the high slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " into the slot for " & Hpassto & "!..."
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
                                ' From vcrease the three pass texts are the same, and only the
                                ' marker differs by roll.
                                vcrease.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & Hpassto & "..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & Hpassto & "..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " out to " & Hpassto & "..."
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
                                ' From vhiwin: vhicircle, vcrease or vmid, by the same split as
                                ' above.
                                vhiwin.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & Hpassto & "..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends it in around " & passdefender & " to " & Hpassto & " in the slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes through " & passdefender & " to " & Hpassto & " in the high slot..."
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
                                ' From vlowin: vlocircle, vcrease or vmid.
                                vlowin.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " chips a pass around " & passdefender & " to " & Hpassto & "..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends it past " & passdefender & " in to " & Hpassto & " in the slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes around " & passdefender & " to " & Hpassto & " in the high slot..."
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
                                ' From vmid: 1 to 2 goes to vhicircle on the right, 3 to 4 to
                                ' vcrease, 5 to 6 to vlocircle on the left.
                                vmid.Visible = False
                                Select Case whichone
                                    Case 1 To 2
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes right side, past " & passdefender & " to " & Hpassto & "..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " sends it past " & passdefender & " in to " & Hpassto & " in the slot..."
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
                                        If puckcarrier <> Hpassto Then
                                            pxp.Text = puckcarrier & " passes left side, through " & passdefender & " to " & Hpassto & "..."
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
                            ' The pass stays in zone 1 with a shot chance, and the passer is
                            ' credited through the assist chain.
                            zone = 1
                            ' SwitchTab2 runs because the home side keeps the puck.
                            SwitchTab2()
                            shotchance = True
                            'PLAYERS UPDATE
                            If puckcarrier <> Hpassto Then
                                If assist1 <> "" Then
                                    assist2 = assist1
                                End If
                                assist1 = puckcarrier
                            End If
                            puckcarrier = Hpassto
                        End If
                    End If
                End If
            Else
                'SPECIAL - IF VISITOR PEN DEFENDS, IT IS A BREAKAWAY
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And
                (Hpassto <> hpen1check And Hpassto <> hpen2check And Hpassto <> hpen3check And Hpassto <> hpen4check) Then
                    ' Mirror of the visitor Else: this takes home passes from zone 3, and from
                    ' zone 4 during a home power play or when four4 is set. It therefore tests
                    ' both the h3 markers and the home-end markers, and every outcome ends in
                    ' zone 1.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                        ' Both the zone-3 and the zone-4 upper markers are hidden, since this
                        ' branch serves zone 3 and also zone 4 during a home power play or with
                        ' four4 set.
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        hhibb.Visible = False
                        hhicircle.Visible = False
                        hhiwin.Visible = False
                        ' The upper group lands on vhiwin, which the commentary calls the right
                        ' wing.
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who attacks down the right wing..."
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
                        ' This branch hides more markers than its test reads, including
                        ' hhicircle and hmid, so that none of the home-end markers stays
                        ' visible after the long pass.
                        hhicircle.Visible = False
                        hmid.Visible = False
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who cuts across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates free with the puck, gaining space, all the way up and acrosss the blue line on the attack..."
                            Skatesound()
                        End If
                    Else
                        ' The Else hides every lower marker of both zones, and also hhicircle and
                        ' hmid, then shows vlowin even if none was visible.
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
                        If puckcarrier <> Hpassto Then
                            pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who attacks down the left wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier & " skates hard up the left wing, he has a big opening into the attacking end..."
                            Skatesound()
                        End If
                    End If
                    ' The home side reaches zone 1 in one pass, with a shot chance.
                    zone = 1
                    ' SwitchTab2 runs because the home side keeps the puck into zone 1.
                    SwitchTab2()
                    shotchance = True
                    'PLAYERS UPDATE
                    If puckcarrier <> Hpassto Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If
                        assist1 = puckcarrier
                    End If
                    puckcarrier = Hpassto
                Else 'SPECIAL - REGULAR INTERCEPT IF - HOME PEN GETS THE PASS
                    ' As in the other branches, the interception needs an unpenalized defender and
                    ' a penalized receiver. Any other mix falls through to the contested pass
                    ' below.
                    If (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) And
                    (Hpassto = hpen1check Or Hpassto = hpen2check Or Hpassto = hpen3check Or Hpassto = hpen4check) Then
                        ' Interception of a long home pass by the unpenalized visitor
                        ' defender. The visitors take the puck in zone 1, their own end.
                        Passsound()
                        aftershot = False
                        delpengo = True
                        ' This test reads Visible directly, without = True. For a Boolean property
                        ' the result is the same as in the other tests.
                        If h3hibb.Visible Or h3circlehi.Visible Or hhibb.Visible Or hhicircle.Visible Or hhiwin.Visible Then
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhibb.Visible = False
                            hhicircle.Visible = False
                            hhiwin.Visible = False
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
                        ' The visitors now have the puck in zone 1, and both assists are
                        ' cleared below.
                        zone = 1
                        ' actiondice is set here and again after SwitchTab1.
                        actiondice = True
                        vpossession = True
                        SwitchTab1()

                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        puckcarrier = passdefender

                    Else
                        'SPECIAL - REGULAR ON ZONE
                        If vpossession = False Then
                            ' Long contested home pass when neither player is penalized. It
                            ' always lands in zone 1.
                            If h3hibb.Visible Or h3circlehi.Visible Or hhibb.Visible Or hhicircle.Visible Or hhiwin.Visible Then
                                h3hibb.Visible = False
                                h3circlehi.Visible = False
                                hhibb.Visible = False
                                hhicircle.Visible = False
                                hhiwin.Visible = False
                                vhiwin.Text = hraw(1)
                                vhiwin.BackColor = homename.BackColor
                                vhiwin.ForeColor = homename.ForeColor
                                vhiwin.Visible = True
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who races by " & passdefender & " and attacks down the right wing..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates hard through traffic up the right wing, into the attacking end..."
                                    Skatesound()
                                End If
                            ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then
                                ' Besides the tested markers, hhicircle and hmid are hidden too,
                                ' as in the unchallenged long pass.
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who gets around " & passdefender & " across the blue line on the attack..."
                                    Passsound()
                                Else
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
                                If puckcarrier <> Hpassto Then
                                    pxp.Text = puckcarrier & " fires a long pass deep to " & Hpassto & ", who gets by " & passdefender & " and attacks down the left wing..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier & " skates free with the puck up the left wing, all the way in..."
                                    Skatesound()
                                End If
                            End If
                            ' Zone 1 with a shot chance, and SwitchTab2 follows the home
                            ' possession.
                            zone = 1
                            SwitchTab2()
                            shotchance = True
                            'PLAYERS UPDATE
                            If puckcarrier <> Hpassto Then
                                If assist1 <> "" Then
                                    assist2 = assist1
                                End If
                                assist1 = puckcarrier
                            End If
                            puckcarrier = Hpassto
                        End If
                    End If
                End If
            End If
        End If

        ' The tail runs once per pass, whatever branch ran above. While aftershot is True none
        ' of the checks below run, not even Checkclock. The interception paths above set
        ' aftershot to False before they get here.
        If aftershot = True Then
        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
            ' Home power play, no delayed penalty, the visitors have just taken the puck on an
            ' interception (delpengo), and time is left on the clock. Every interception by
            ' the visitors above leaves zone at 1 or 2, so zone < 3 holds for all of them. All
            ' play-state flags, delpengo included, are cleared so that the next step is a
            ' restart.
            vinjurytwo = False
            ' Each flag named here is cleared so that, of these flags, only the restart flag
            ' chosen below is left set.
            faceoff = False
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            ' delpengo is cleared here as well, so the next pass does not start with a pending
            ' change of possession.
            delpengo = False
            'ELSE IF IT'S THE HOME POWER PLAY THERE IS NO SHOT, REVERT TO A SIMPLE RESTART
            If vpulltime = False Then
                ' Without vpulltime the restart goes through vclear; with vpulltime set, play
                ' carries on through actiondice instead.
                vclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
            ' Mirror for a visitor power play where the home side intercepted. Every
            ' interception by the home side above leaves zone at 3 or 4, which is why the test
            ' is zone > 2. With the clock at "00:00" this branch is skipped.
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
                ' With hpulltime set, play carries on through actiondice; otherwise the
                ' restart goes through hclear.
                hclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = True And delpengo = True Then
            ' A delayed penalty is waiting and possession just changed hands, so play stops
            ' here. The clock is rolled first, and the whistle text is appended so that the
            ' pass commentary written above stays in front of it.
            Clockrollspecial()
            pxp.Text = pxp.Text & " There's the whistle..."
            ' Touchwhistle runs after the whistle text is appended, so the commentary already ends
            ' with the whistle when it runs.
            Touchwhistle()
            ' Both pull flags and their on-screen markers are cleared together, so neither
            ' side stays marked after the whistle.
            vpulltime = False
            ' Both pull flags are cleared together with their markers, so neither side stays
            ' marked after the whistle.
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
            ' Reached after any pass that was not an interception, and after an interception
            ' that matched none of the branches above (for example with the clock at "00:00").
            ' delpengo is cleared so it cannot carry over to the next pass, and the clock
            ' check runs only on this path.
            delpengo = False
            Checkclock()
        End If
    End Sub

End Class
