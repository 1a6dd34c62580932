Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves a long pass by the player holding the puck, for whichever side vpossession names. A
    ''' defender and a receiver are drawn from the dice columns. The penalty check names then decide
    ''' between a breakaway, an interception or a dump. The rink marker, zone, possession tab,
    ''' assists and play-by-play text are updated. At the end, collisions, odd-man rushes, power
    ''' plays and delayed penalties are handled.
    ''' </summary>
    Sub Breakawaypass()
        ' vpossession picks the side. True runs the visitor branch, whose breakaways end in zone 4
        ' on an h label in visitor colors. False runs the mirrored home branch, whose breakaways
        ' end in zone 1 on a v label in home colors. Every path, the dump included, then falls
        ' through to the shared collision, odd-man and penalty handling at the bottom. Any new
        ' outcome added inside must leave shotchance, infractor, delpengo and aftershot in a state
        ' that handling expects.
        If vpossession = True Then

            ' In the visitor branch, the defender comes from row 0 of Homedefense at the yellow
            ' die's column, and the receiver from row 0 of visitoroffense at the white die's
            ' column.
            passdefender = Homedefense(0, yellowdice).Value
            ' yellowdice and whitedice are not local, so the values advanced by the loops below
            ' remain after this call. Both must already be in the range 0 to 9.
            Dim breakawaypasser As String = visitoroffense(0, whitedice).Value

            ' Every name tested here must have at least one character, because Substring(0, 1) is
            ' taken from it.
            If hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                ' The loop walks the ten columns cyclically, starting at the rolled column. It
                ' stops at the first defender whose status is not "OUT" and whose name does not
                ' start with a space. At least one column must qualify, or the loop never ends.
                ' Example: with yellowdice at 8 and columns 8 and 9 both out, the index goes to 9,
                ' wraps to 0, and stops there if column 0 qualifies.
                Do Until hdstatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " "
                    ' Advancing yellowdice changes the shared die itself, not a local copy.
                    ' Anything that reads yellowdice after this call sees the column the walk
                    ' settled on, not the original roll.
                    yellowdice = yellowdice + 1
                    ' The walk depends on this wrap to cycle back to column 0 instead of moving on
                    ' to column 10.
                    If yellowdice = 10 Then
                        ' Resetting to 0 is enough because the index only ever grows by one, so it
                        ' reaches exactly 10 before it could pass it.
                        yellowdice = 0
                    End If
                    ' The name is re-read after each step because the loop condition tests both
                    ' hdstatus at the new column and this name. Without this line the condition
                    ' would keep testing the first name, and a name starting with a space would
                    ' never let the loop stop.
                    passdefender = Homedefense(0, yellowdice).Value
                Loop
            End If

            ' The receiver test runs on its own, with vostatus indexed by the same whitedice
            ' column as visitoroffense. Example: whitedice 4 with vostatus(4) = "OUT" starts the
            ' walk, which moves to column 5 first and goes further only while each column also
            ' fails the test.
            If vostatus(whitedice) = "OUT" Or breakawaypasser.Substring(0, 1) = " " Then

                ' This is the same cyclic walk over the ten offense columns for the receiver. It
                ' needs at least one column that is not "OUT" and whose name does not start with a
                ' space.
                Do Until vostatus(whitedice) <> "OUT" And breakawaypasser.Substring(0, 1) <> " "
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    ' As in the defender walk, the name is refreshed after every step, so the
                    ' condition always compares one column's status with that same column's name.
                    breakawaypasser = visitoroffense(0, whitedice).Value
                Loop
            End If
            ' All four ratings are reset so that only this call's values remain. In this branch
            ' only vpasserrating and hdefendrating are set; the other two stay 0.
            vpasserrating = 0
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0

            ' The carrier is matched by name against row 0 of defense columns 0 to 9, then offense
            ' columns 0 to 8, and the first match wins. Row 3 of the matched column is taken as
            ' the rating. A carrier found in none of these columns gets the rating from offense
            ' column 9.
            If puckcarrier = visitordefense(0, 0).Value Then
                ' Each test compares the carrier with the row 0 name of one column, and the rating
                ' it writes comes from row 3 of that same column. Rows 0 and 3 of a column must
                ' therefore describe the same player.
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
                vpasserrating = visitordefense(3, 9).Value
            ElseIf puckcarrier = visitoroffense(0, 0).Value Then
                ' The offense columns are reached only after all ten defense columns fail to
                ' match. A name that appears in both tables therefore takes its rating from the
                ' defense table.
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
                ' The chain ends in a bare Else, so an empty or unknown puckcarrier raises no
                ' error and quietly takes this rating. Example: puckcarrier "" with no blank names
                ' in either table gives vpasserrating = visitoroffense(3, 9).Value.
                vpasserrating = visitoroffense(3, 9).Value
            End If


            ' This is the same lookup for the defender. A column-9 defender falls to the Else, as
            ' does any name not matched in columns 0 to 8.
            If passdefender = Homedefense(0, 0).Value Then
                ' passdefender was read from Homedefense itself, so it normally matches one of
                ' these columns. Only a duplicate name can give it the rating of an earlier column
                ' than the one the walk stopped on. Example: the same name in columns 2 and 6,
                ' with the walk stopping at 6, gives Homedefense(3, 2).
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

            ' For the three odd-man values, the receiver becomes rushone before the penalty
            ' checks, so the rush wording below can name him. The dump branch clears rushone
            ' again.
            If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                ' rushone takes the receiver's name even when breakawaypasser equals puckcarrier.
                ' In that solo case the 2-on-0 and 2-on-1 texts name only rushtwo, and rushone
                ' simply holds the carrier.
                rushone = breakawaypasser
            End If

            ' Which of the eight hpen and vpen check names match decides the outcome. If both the
            ' defender and the receiver match, the puck goes to DumpthePuck. If only the defender
            ' matches, the result is a breakaway. If only the receiver matches, the pass is
            ' intercepted. If neither matches, the Else branches also give a breakaway, and their
            ' wording says the defender was beaten.
            If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) _
            And (breakawaypasser = vpen1check Or breakawaypasser = vpen2check Or breakawaypasser = vpen3check Or breakawaypasser = vpen4check) Then
                ' Clearing infractor here also keeps the collision and odd-man tests after the
                ' branches from matching.
                infractor = ""
                rushone = ""
                ' No marker, zone, possession or assist is changed on this path before the
                ' end-of-method handling.
                DumpthePuck()
            ElseIf zone = 1 Or zone = 2 Then

                ' Each zone repeats this three-way split. The defender on a check list with the
                ' receiver off every list gives the breakaway. The reverse gives the interception.
                ' The Else sees only the case where neither is on a list, because both-on-a-list
                ' was already taken by the dump test.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) _
                    And (breakawaypasser <> vpen1check And breakawaypasser <> vpen2check And breakawaypasser <> vpen3check And breakawaypasser <> vpen4check) Then

                    ' oddManCalc is called before the text is built. The 2-on-0 and 2-on-1 lines
                    ' read rushtwo, which this method never sets.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        ' Unlike the no-match branch further down, this branch builds the
                        ' breakaway without testing vpossession again after oddManCalc returns.
                        oddManCalc()
                    End If

                    ' Every rink marker is hidden before one is shown, so exactly one marker is
                    ' visible afterwards. The interception branches choose the interceptor's spot
                    ' from whichever marker is visible.
                    vhibb.Visible = False
                    ' The clearing covers every marker label this method places: eight v labels,
                    ' six v2 labels, center, eight h labels and six h3 labels, 29 in all. The v
                    ' labels come first here.
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    ' The v2 labels and center are hidden as well. In the zone 1 or 2 interception
                    ' below, those are the labels that can be showing when no v label is.
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    ' The h labels are hidden even though hmid is shown again below, so the
                    ' earlier home-end position cannot linger beside the new marker.
                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    ' The h3 group closes the clearing. Any label of the 29 left out of this list
                    ' could stay visible next to the new marker.
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    ' Only "2v0", "2v1" and "3v0" get rush wording. Any other infractor value gets
                    ' the plain breakaway text. A pass plays Passsound; a solo rush by the carrier
                    ' himself plays Skatesound.
                    If infractor = "2v0" Then

                        ' The comparison is by name, so the solo wording is chosen whenever the
                        ' receiver walk lands on the carrier's own offense column.
                        If puckcarrier <> breakawaypasser Then
                            ' rushone was set to breakawaypasser before the penalty checks, so
                            ' this text names the receiver unless oddManCalc changed rushone in
                            ' the meantime.
                            pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            ' The solo text needs no receiver name, because breakawaypasser and
                            ' puckcarrier are the same player here.
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a 2-on-0 with " & rushtwo & "!"
                            ' On every breakaway path exactly one of Passsound or Skatesound is
                            ' called: Passsound for a pass and Skatesound for a solo rush.
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then

                        If puckcarrier <> breakawaypasser Then
                            ' The 2-on-1 wording names passdefender as the one defender back.
                            pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then

                        If puckcarrier <> breakawaypasser Then
                            ' The 3-on-0 text names breakawaypasser directly rather than rushone,
                            ' so it does not depend on what rushone holds after oddManCalc.
                            pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, with the defender falling down!  It's a 3-on-0 breakaway!!!"
                            Skatesound()
                        End If
                    Else

                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! " & breakawaypasser & " is all alone on the breakaway!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a breakaway!"
                            Skatesound()
                        End If
                    End If

                    ' Row 1 of vraw in the visitor's colors marks the puck. Placing it at hmid
                    ' goes together with setting zone to 4.
                    hmid.Text = vraw(1)
                    ' Both colors are copied from the visitorname label as they are at this
                    ' moment, so the marker is drawn in the visitor's colors.
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    ' Visible is set last, so the label appears only once its text and colors are
                    ' in place.
                    hmid.Visible = True
                    ' On the next call with visitor possession, zone 4 selects the branch that
                    ' reads hcrease for its wording and rolls the die over the h labels on an
                    ' interception.
                    zone = 4

                    ' SwitchTab1 goes with visitor possession throughout this method, and
                    ' SwitchTab2 with home possession.
                    SwitchTab1()
                    ' shotchance is turned off again at the end of the method when a collision or
                    ' an odd-man rush applies; those go through goalieCollide or oddManChance
                    ' instead.
                    shotchance = True
                    ' Assists shift only when someone else receives the pass. assist1 moves to
                    ' assist2 unless assist1 is empty, and then the carrier becomes assist1.
                    ' Example: assist1 "A", carrier "B", receiver "C" gives assist2 "A", assist1
                    ' "B", carrier "C". A solo rush leaves both assists untouched.
                    If puckcarrier <> breakawaypasser Then
                        ' An empty assist1 leaves any older assist2 in place instead of blanking
                        ' it.
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    ' The carrier is replaced last, because the text and assist steps above still
                    ' need the old carrier.
                    puckcarrier = breakawaypasser

                ElseIf (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) _
                And (breakawaypasser = vpen1check Or breakawaypasser = vpen2check Or breakawaypasser = vpen3check Or breakawaypasser = vpen4check) Then
                    ' delpengo records the change of possession for the penalty handling at the
                    ' end. Clearing infractor stops the collision and odd-man tests there.
                    delpengo = True
                    infractor = ""
                    ' Passsound is called for the attempted pass before any marker moves. The
                    ' interception texts below do not begin with pretext.
                    Passsound()

                    ' aftershot is cleared so the end-of-method penalty handling is not skipped.
                    aftershot = False
                    ' The intercepting home player's marker goes to the h3 spot that matches the
                    ' visible visitor marker, and zone becomes 3. Only the matched markers are
                    ' hidden, so no other marker is expected to be visible.
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' The four cases pair the eight v labels, two by two, with four h3 labels.
                        ' vhibb or vhiwin leads to h3circlehi, vhicircle or vcrease to h3cwinhi,
                        ' vmid or vlocircle to h3cwinlo, and vlowin or vlobb to h3circlelo. h3hibb
                        ' and h3lobb are never chosen here.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        h3circlehi.Text = hraw(1)
                        h3circlehi.BackColor = homename.BackColor
                        h3circlehi.ForeColor = homename.ForeColor
                        h3circlehi.Visible = True
                        pxp.Text = puckcarrier & " sends a long pass up across center ice, but it's taken by " & passdefender & "..."
                        zone = 3
                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        h3cwinhi.Text = hraw(1)
                        h3cwinhi.BackColor = homename.BackColor
                        h3cwinhi.ForeColor = homename.ForeColor
                        h3cwinhi.Visible = True
                        pxp.Text = puckcarrier & " passes it deep across center ice, but it's taken away by " & passdefender & "..."
                        zone = 3
                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = hraw(1)
                        h3cwinlo.BackColor = homename.BackColor
                        h3cwinlo.ForeColor = homename.ForeColor
                        h3cwinlo.Visible = True
                        pxp.Text = puckcarrier & " zips a long pass past center ice, but " & passdefender & " steals the puck..."
                        zone = 3
                    ElseIf vlowin.Visible = True Or vlobb.Visible = True Then
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = hraw(1)
                        h3circlelo.BackColor = homename.BackColor
                        h3circlelo.ForeColor = homename.ForeColor
                        h3circlelo.Visible = True
                        pxp.Text = puckcarrier & " sends a long saucer pass, but " & passdefender & " intercepts it across center ice..."
                        zone = 3
                    Else
                        ' This Else is reached when none of the eight v labels is visible, for
                        ' example with the puck at center or on a v2 label. All of those are
                        ' hidden, and the interceptor lands at hmid with zone 4 rather than zone
                        ' 3.
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False
                        ' hmid is used as the landing label both for a visitor breakaway and for
                        ' this home interception. Only the text and the colors tell the two sides
                        ' apart.
                        hmid.Text = hraw(1)
                        hmid.BackColor = homename.BackColor
                        hmid.ForeColor = homename.ForeColor
                        hmid.Visible = True
                        pxp.Text = puckcarrier & " zips a long pass into the attacking zone, but " & passdefender & " intercepts it..."
                        zone = 4
                    End If

                    ' Possession flips to home, and both assists are cleared so no credit carries
                    ' over to the other side.
                    vpossession = False
                    SwitchTab2()
                    ' actiondice is raised on every interception path. The power-play cases at the
                    ' end of the method may lower it again, or raise it only when a pulltime flag
                    ' is on.
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The interceptor becomes the carrier only after the text above has used the
                    ' old carrier's name.
                    puckcarrier = passdefender
                Else

                    ' When neither player matches a penalty check name, the result is still a
                    ' breakaway, built the same way as the first branch.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        ' If oddManCalc leaves vpossession False, the test below skips the
                        ' breakaway entirely. The markers, zone, pxp.Text and puckcarrier then
                        ' keep whatever values they had when oddManCalc returned.
                        oddManCalc()
                    End If

                    ' vpossession is read after oddManCalc has been called. The whole breakaway is
                    ' skipped if it is no longer True.
                    If vpossession = True Then
                        ' This is the same 29-label clearing as the first branch, and it runs only
                        ' once the possession test has passed.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False

                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space, with the defender falling down!  It's a 3-on-0 breakaway!!!"
                                Skatesound()
                            End If
                        Else
                            ' Only the non-rush lines in this branch differ from the first branch.
                            ' The rush lines are the same word for word.
                            If puckcarrier <> breakawaypasser Then
                                ' This wording names passdefender as beaten, unlike the first
                                ' branch.
                                pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & ", who gets past " & passdefender & "! " & breakawaypasser & " is all alone on the breakaway!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and zips past " & passdefender & "! Going coast-to-coast!  It's a breakaway!"
                                Skatesound()
                            End If
                        End If

                        ' The marker placement is the same as in the first breakaway branch: hmid
                        ' in visitor colors with zone 4. This holds whichever of the two breakaway
                        ' cases led here.
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True
                        zone = 4
                        SwitchTab1()
                        shotchance = True
                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If
                            assist1 = puckcarrier
                        End If
                        puckcarrier = breakawaypasser
                    End If
                End If
            ElseIf zone = 3 Then

                ' From zone 3 the receiver's marker lands at hcrease instead of hmid; zone still
                ' becomes 4.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) _
                And (breakawaypasser <> vpen1check And breakawaypasser <> vpen2check And breakawaypasser <> vpen3check And breakawaypasser <> vpen4check) Then

                    ' Zone 3 follows the same order as zones 1 and 2: oddManCalc, clearing, text,
                    ' marker, assists and then the carrier. Only the wording and the landing label
                    ' differ.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    vhibb.Visible = False
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    If infractor = "2v0" Then
                        If puckcarrier <> breakawaypasser Then
                            ' Zone 3 wording says "passes to" instead of "passes deep to". The
                            ' names used are the same as in the zone 1 and 2 text.
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0 breakaway!!!"
                            Skatesound()
                        End If
                    Else
                        If puckcarrier <> breakawaypasser Then
                            ' In this branch the zone 3 non-rush texts do not name passdefender.
                            ' The no-match branch below does name him.
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who's in on the breakaway!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races in on the breakaway!"
                            Skatesound()
                        End If
                    End If

                    ' The visitor-colored marker at hcrease goes together with setting zone to 4.
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    zone = 4
                    SwitchTab1()
                    shotchance = True
                    If puckcarrier <> breakawaypasser Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = breakawaypasser

                ElseIf (passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check) _
                And (breakawaypasser = vpen1check Or breakawaypasser = vpen2check Or breakawaypasser = vpen3check Or breakawaypasser = vpen4check) Then
                    ' The same interception bookkeeping as in zones 1 and 2: infractor is cleared,
                    ' delpengo is set and aftershot is cleared.
                    infractor = ""
                    Passsound()
                    delpengo = True
                    aftershot = False
                    ' From zone 3 the interceptor is placed in the home end according to the
                    ' visible h3 or center marker: hhiwin, hmid or hlowin. Zone is set to 4 after
                    ' all three cases.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                        ' The three cases cover every starting position. h3hibb or h3circlehi
                        ' leads to hhiwin. h3cwinhi, h3cwinlo or center leads to hmid. Anything
                        ' else falls to the last case and leads to hlowin.
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        ' hraw(1) supplies the home marker text on every interception, just as
                        ' vraw(1) does for every visitor marker.
                        hhiwin.Text = hraw(1)
                        hhiwin.BackColor = homename.BackColor
                        hhiwin.ForeColor = homename.ForeColor
                        hhiwin.Visible = True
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
                        ' This fallback hides h3lobb and h3circlelo before the interceptor is
                        ' shown at hlowin.
                        h3lobb.Visible = False
                        h3circlelo.Visible = False
                        hlowin.Text = hraw(1)
                        hlowin.BackColor = homename.BackColor
                        hlowin.ForeColor = homename.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier & " passes into the attacking zone, but " & passdefender & " takes control..."
                    End If

                    ' Zone stays at 4 whichever spot was chosen above.
                    zone = 4
                    actiondice = True
                    vpossession = False
                    SwitchTab2()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    puckcarrier = passdefender
                Else

                    ' Neither player matches a penalty check name, so this is the plain breakaway
                    ' from zone 3.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' As in zones 1 and 2, this test follows oddManCalc. A False value leaves the
                    ' whole zone 3 breakaway undone and passes straight to the end-of-method
                    ' handling.
                    If vpossession = True Then
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False

                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0 breakaway!!!"
                                Skatesound()
                            End If
                        Else
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets past " & passdefender & "! " & breakawaypasser & " is all alone on the breakaway!"
                                Passsound()
                            Else
                                ' The solo no-match text names passdefender as the player beaten.
                                ' The solo text in the first zone 3 branch does not.
                                pxp.Text = pretext & puckcarrier & " has an opening and dangles past " & passdefender & "! It's a breakaway!"
                                Skatesound()
                            End If
                        End If

                        ' Both zone 3 breakaway branches land the receiver at hcrease. A zone 3
                        ' pass thus moves the visitor marker from the h3 side straight to the
                        ' crease label.
                        hcrease.Text = vraw(1)
                        hcrease.BackColor = visitorname.BackColor
                        hcrease.ForeColor = visitorname.ForeColor
                        hcrease.Visible = True
                        zone = 4
                        SwitchTab1()
                        shotchance = True

                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If
                        puckcarrier = breakawaypasser
                    End If
                End If
            ElseIf zone = 4 Then
                ' Dice.Next(1, 7) returns 1 to 6. The roll is made on every call in zone 4, but
                ' only the interception branch uses it.
                Dim breakaway As Integer = Dice.Next(1, 7)

                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) _
                And (breakawaypasser <> vpen1check And breakawaypasser <> vpen2check And breakawaypasser <> vpen3check And breakawaypasser <> vpen4check) Then

                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' In zone 4 the text is chosen before the markers are cleared, so the hcrease
                    ' test below sees the position before the pass.
                    If infractor = "2v0" Then
                        If puckcarrier <> breakawaypasser Then
                            ' rushone and rushtwo are read here after oddManCalc has run, so the
                            ' zone 4 text uses whatever oddManCalc left in them.
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then
                        If puckcarrier <> breakawaypasser Then
                            ' The zone 4 3-on-0 lines end at "3-on-0!!!" without the word
                            ' "breakaway", which zones 1 to 3 add.
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0!!!"
                            Skatesound()
                        End If
                    Else
                        ' hcrease.Visible is read here, before the markers are cleared further
                        ' down, so it still shows where the puck was before the pass. If the
                        ' clearing block were moved above this test, hcrease would always be
                        ' hidden and the "breaks in alone" wording would always be chosen.
                        If hcrease.Visible = True Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who's all alone!..."
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " is all alone with the puck!..."
                                Skatesound()
                            End If
                        Else

                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who breaks in alone!..."
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " breaks in on net, all alone!..."
                                Skatesound()
                            End If
                        End If
                    End If

                    ' The markers are cleared only after the text above has been chosen, because
                    ' that choice reads hcrease.Visible. This order has to stay as it is.
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    ' hcrease is shown right after the block above hid it. Hiding and then showing
                    ' keeps exactly one label visible, even when the puck started at hcrease.
                    hcrease.Text = vraw(1)
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Visible = True
                    ' Zone stays at 4, and the receiver's marker goes to hcrease whatever the
                    ' earlier position was.
                    zone = 4
                    SwitchTab1()
                    shotchance = True
                    ' The assist shuffle comes after the marker and zone steps, but it still runs
                    ' before puckcarrier changes, so the old carrier is the one credited.
                    If puckcarrier <> breakawaypasser Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = breakawaypasser

                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check _
                  And (breakawaypasser = vpen1check Or breakawaypasser = vpen2check Or breakawaypasser = vpen3check Or breakawaypasser = vpen4check) Then
                    infractor = ""
                    Passsound()
                    delpengo = True
                    aftershot = False

                    ' The die decides where the interceptor ends up, based on the visible home-end
                    ' marker. From hhibb or hlobb, each face gives a different one of six spots.
                    ' From either circle, faces 1 to 3 give hmid and 4 to 6 give hcrease. From
                    ' hcrease, hhiwin, hlowin or hmid, each pair of faces gives one of three
                    ' spots.
                    If hhibb.Visible = True Then
                        ' hhibb is hidden first, and the Select then shows one of hhiwin,
                        ' hhicircle, hmid, hcrease, hlowin or hlocircle in home colors. The
                        ' interceptor never stays on hhibb itself.
                        hhibb.Visible = False
                        ' The six cases cover every value of the roll, so a marker is always
                        ' placed when hhibb was visible.
                        Select Case breakaway
                            ' Example: a roll of 1 with hhibb visible gives the near-point text
                            ' and puts the home marker on hhiwin.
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
                            ' Faces 5 and 6 share the same cross-ice wording and differ only in
                            ' the label shown: hlowin or hlocircle.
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
                        ' hlobb mirrors hhibb. Faces 1 and 2 give hlowin and hlocircle, 3 and 4
                        ' give hmid and hcrease as before, and 5 and 6 give hhiwin and hhicircle.
                        hlobb.Visible = False
                        Select Case breakaway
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
                    ElseIf hhicircle.Visible Or hlocircle.Visible Then
                        ' Both circles are hidden because the Or test does not record which of the
                        ' two was showing.
                        hhicircle.Visible = False
                        hlocircle.Visible = False

                        ' Either circle gives even odds between hmid and hcrease: three faces
                        ' each.
                        Select Case breakaway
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
                        ' From hcrease the interceptor always moves away from the crease. Faces 1
                        ' and 2 give hhicircle, 3 and 4 give hlocircle, and 5 and 6 give hmid, all
                        ' with the same wording.
                        hcrease.Visible = False

                        Select Case breakaway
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
                        ' From hhiwin the face pairs give hhicircle, hcrease or hmid. Example: a
                        ' roll of 4 falls in Case 3 To 4 and shows hcrease.
                        hhiwin.Visible = False
                        Select Case breakaway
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
                        ' hlowin is the low-side match of hhiwin. Its face pairs give hlocircle,
                        ' hcrease and hmid, in that order.
                        hlowin.Visible = False

                        Select Case breakaway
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
                        ' From hmid the face pairs give hhicircle, hcrease or hlocircle. The text
                        ' says "left side" for hhicircle and "right side" for hlocircle.
                        hmid.Visible = False
                        Select Case breakaway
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

                    ' If none of the tested markers was visible, no marker moves, but possession
                    ' still changes here and zone stays at 4.
                    zone = 4
                    actiondice = True
                    vpossession = False
                    SwitchTab2()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The interceptor becomes the carrier only after every text line in the Select
                    ' above has used the passer's name.
                    puckcarrier = passdefender
                Else
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' The possession test comes after oddManCalc in this zone as well.
                    If vpossession = True Then

                        ' Apart from the rush lines, this no-match zone 4 text names passdefender
                        ' as the player gone around or beaten. The only exception is the solo line
                        ' used when hcrease was showing.
                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0!!!"
                                Skatesound()
                            End If
                        Else
                            ' As in the branch above, hcrease.Visible is read before the clearing
                            ' block below, so it reflects the puck's position before the pass.
                            If hcrease.Visible = True Then
                                If puckcarrier <> breakawaypasser Then
                                    pxp.Text = pretext & puckcarrier & " passes around " & passdefender & " to " & breakawaypasser & ", who's all alone!..."
                                    Passsound()
                                Else
                                    pxp.Text = pretext & puckcarrier & " is all alone with the puck!..."
                                    Skatesound()
                                End If
                            Else
                                If puckcarrier <> breakawaypasser Then
                                    pxp.Text = pretext & puckcarrier & " passes around " & passdefender & " to " & breakawaypasser & ", who breaks in alone!..."
                                    Passsound()
                                Else
                                    pxp.Text = pretext & puckcarrier & " puts a move on " & passdefender & " and breaks in on net, all alone!..."
                                    Skatesound()
                                End If
                            End If
                        End If

                        ' This clearing block must stay after the text selection, which reads
                        ' hcrease.Visible.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False

                        ' As in the first zone 4 branch, the receiver lands on hcrease and zone
                        ' stays at 4.
                        hcrease.Text = vraw(1)
                        hcrease.BackColor = visitorname.BackColor
                        hcrease.ForeColor = visitorname.ForeColor
                        hcrease.Visible = True
                        zone = 4
                        SwitchTab1()
                        shotchance = True
                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If
                        puckcarrier = breakawaypasser
                    End If
                End If
            End If
        Else
            ' The home branch mirrors the visitor one with the sides swapped. The defender comes
            ' from visitordefense at the white die, and the receiver from Homeoffense at the
            ' yellow die.
            passdefender = visitordefense(0, whitedice).Value
            ' Example: whitedice 3 and yellowdice 7 read visitordefense(0, 3) and Homeoffense(0,
            ' 7). If vdstatus(3) is "OUT", the walk below tries column 4 next.
            Dim breakawaypasser As String = Homeoffense(0, yellowdice).Value

            ' This is the same cyclic walk as above, over vdstatus and visitordefense. At least
            ' one column must qualify, or the loop does not end.
            If vdstatus(whitedice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                Do Until vdstatus(whitedice) <> "OUT" And passdefender.Substring(0, 1) <> " "
                    ' Here whitedice is the die advanced in place for the defender, as yellowdice
                    ' is in the visitor branch. Each branch therefore moves the opposite die for
                    ' its defender.
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    passdefender = visitordefense(0, whitedice).Value
                Loop
            End If

            If hostatus(yellowdice) = "OUT" Or breakawaypasser.Substring(0, 1) = " " Then
                ' The home receiver walk needs at least one Homeoffense column whose hostatus is
                ' not "OUT" and whose name does not start with a space.
                Do Until hostatus(yellowdice) <> "OUT" And breakawaypasser.Substring(0, 1) <> " "
                    ' yellowdice is advanced in place for the home receiver and wraps at 10, the
                    ' same as whitedice does above.
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    ' Each step re-reads the Homeoffense name, so the loop condition tests the
                    ' status and the name of the same column.
                    breakawaypasser = Homeoffense(0, yellowdice).Value
                Loop
            End If
            ' In this branch only hpasserrating and vdefendrating are set; the other two stay 0.
            vpasserrating = 0
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0

            ' The home carrier is matched against defense columns 0 to 9, then offense columns 0
            ' to 8. An unmatched name takes the rating from Homeoffense column 9.
            If puckcarrier = Homedefense(0, 0).Value Then
                ' The home carrier lookup reads Homedefense before Homeoffense. A name present in
                ' both tables takes the defense rating, as in the visitor branch.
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
                ' Any name not found in the home tables, an empty one included, reaches this Else
                ' without error and takes Homeoffense(3, 9).
                hpasserrating = Homeoffense(3, 9).Value
            End If


            ' As above, a column-9 defender falls to the Else, as does any unmatched name.
            If passdefender = visitordefense(0, 0).Value Then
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

            ' rushone is set before the penalty checks, so the rush wording below can name the
            ' home receiver.
            If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                rushone = breakawaypasser
            End If

            ' Both players matching a penalty check name sends the puck to DumpthePuck, as in the
            ' visitor branch.
            If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
            And (breakawaypasser = hpen1check Or breakawaypasser = hpen2check Or breakawaypasser = hpen3check Or breakawaypasser = hpen4check) Then
                infractor = ""
                rushone = ""
                DumpthePuck()
            ElseIf zone = 4 Or zone = 3 Then

                ' Home passes from zones 3 and 4 share one block, as visitor passes from zones 1
                ' and 2 do. Both home breakaway branches in it end at vmid with zone 1.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
                    And (breakawaypasser <> hpen1check And breakawaypasser <> hpen2check And breakawaypasser <> hpen3check And breakawaypasser <> hpen4check) Then

                    ' As in the visitor's first branch, vpossession is not tested again after
                    ' oddManCalc in this branch.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' The same 29-label clearing as in the visitor branch runs before the home
                    ' marker is placed.
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    If infractor = "2v0" Then

                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a 2-on-0 with " & rushtwo & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then

                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then

                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, with the defender falling down!  It's a 3-on-0 breakaway!!!"
                            Skatesound()
                        End If
                    Else

                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! " & breakawaypasser & " is all alone on the breakaway!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a breakaway!"
                            Skatesound()
                        End If
                    End If

                    ' The home marker uses row 1 of hraw in the home colors on a visitor-end
                    ' label. vmid goes together with zone 1.
                    vmid.Text = hraw(1)
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Visible = True
                    zone = 1
                    ' SwitchTab2 goes with home possession, which this branch keeps.
                    SwitchTab2()
                    shotchance = True
                    If puckcarrier <> breakawaypasser Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = breakawaypasser

                ElseIf (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) _
                And (breakawaypasser = hpen1check Or breakawaypasser = hpen2check Or breakawaypasser = hpen3check Or breakawaypasser = hpen4check) Then
                    ' The home-side interception hands the puck to the visitor. It sets the same
                    ' flags as the visitor interceptions: infractor cleared, aftershot False and
                    ' delpengo True.
                    infractor = ""
                    Passsound()
                    aftershot = False

                    delpengo = True
                    ' This mirrors the visitor interception. The visitor's marker goes to the v2
                    ' spot that matches the visible home marker, and zone becomes 2. When no home
                    ' marker matches, the h3 and center markers are hidden and the interceptor
                    ' lands at vmid in zone 1.
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        ' The pairing mirrors the visitor case. hhibb or hhiwin leads to
                        ' v2circlehi, hhicircle or hcrease to v2cwinhi, hmid or hlocircle to
                        ' v2cwinlo, and hlowin or hlobb to v2circlelo. v2hibb and v2lobb are not
                        ' used here.
                        hhibb.Visible = False
                        hhiwin.Visible = False
                        v2circlehi.Text = vraw(1)
                        v2circlehi.BackColor = visitorname.BackColor
                        v2circlehi.ForeColor = visitorname.ForeColor
                        v2circlehi.Visible = True
                        pxp.Text = puckcarrier & " passes deep across center ice, but it's taken by " & passdefender & "..."
                        zone = 2
                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = vraw(1)
                        v2cwinhi.BackColor = visitorname.BackColor
                        v2cwinhi.ForeColor = visitorname.ForeColor
                        v2cwinhi.Visible = True
                        pxp.Text = puckcarrier & " passes it deep, but it's taken away by " & passdefender & " across center ice..."
                        zone = 2
                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = vraw(1)
                        v2cwinlo.BackColor = visitorname.BackColor
                        v2cwinlo.ForeColor = visitorname.ForeColor
                        v2cwinlo.Visible = True
                        pxp.Text = puckcarrier & " fires it deep up across center ice, but " & passdefender & " steals the pass..."
                        zone = 2
                    ElseIf hlowin.Visible = True Or hlobb.Visible = True Then
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = vraw(1)
                        v2circlelo.BackColor = visitorname.BackColor
                        v2circlelo.ForeColor = visitorname.ForeColor
                        v2circlelo.Visible = True
                        pxp.Text = puckcarrier & " sends a long pass up across center ice, but " & passdefender & " intercepts it..."
                        zone = 2
                    Else
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False
                        center.Visible = False

                        vmid.Text = vraw(1)
                        vmid.BackColor = visitorname.BackColor
                        vmid.ForeColor = visitorname.ForeColor
                        vmid.Visible = True
                        pxp.Text = puckcarrier & " sends a long pass into the attacking zone, but " & passdefender & " intercepts it..."
                        zone = 1
                    End If

                    ' Possession flips to the visitor and both assists are cleared.
                    vpossession = True
                    SwitchTab1()
                    ' actiondice is raised here, but the power-play case at the end can lower it
                    ' again when a visitor clear applies.
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    puckcarrier = passdefender

                Else

                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' Here vpossession = False means the home side still has the puck after
                    ' oddManCalc.
                    If vpossession = False Then
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False
                        ' The rush and non-rush texts match the zone 1 and 2 visitor no-match
                        ' branch, with the names taken from the home players.
                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space, coast to coast!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and races through space, with the defender falling down!  It's a 3-on-0 breakaway!!!"
                                Skatesound()
                            End If
                        Else
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes deep to " & breakawaypasser & ", who gets past " & passdefender & "! " & breakawaypasser & " is all alone on the breakaway!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and zips past " & passdefender & "! Going coast-to-coast!  It's a breakaway!"
                                Skatesound()
                            End If
                        End If

                        ' Both home breakaway branches from zones 3 and 4 put the marker on vmid,
                        ' the mirror of the visitor's hmid.
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True
                        zone = 1
                        SwitchTab2()
                        shotchance = True
                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If
                            assist1 = puckcarrier
                        End If
                        puckcarrier = breakawaypasser
                    End If
                End If
            ElseIf zone = 2 Then

                ' From zone 2 the home receiver lands at vcrease instead of vmid; zone still
                ' becomes 1.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
                And (breakawaypasser <> hpen1check And breakawaypasser <> hpen2check And breakawaypasser <> hpen3check And breakawaypasser <> hpen4check) Then
                    ' In the first zone 2 branch, oddManCalc runs with no possession test
                    ' afterwards. That differs from the no-match branch at the end of this zone.
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    vhibb.Visible = False
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    If infractor = "2v0" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0 breakaway!!!"
                            Skatesound()
                        End If
                    Else
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who's in on the breakaway!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and races in on the breakaway!"
                            Skatesound()
                        End If
                    End If

                    ' The home receiver lands on vcrease in home colors, with zone 1.
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    zone = 1
                    SwitchTab2()
                    shotchance = True
                    If puckcarrier <> breakawaypasser Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = breakawaypasser
                ElseIf (passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check) _
                And (breakawaypasser = hpen1check Or breakawaypasser = hpen2check Or breakawaypasser = hpen3check Or breakawaypasser = hpen4check) Then
                    infractor = ""
                    Passsound()
                    aftershot = False
                    delpengo = True
                    ' A zone 2 interception places the visitor at vhiwin, vmid or vlowin according
                    ' to the visible v2 or center marker. Zone is set to 1 after every case.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                        ' v2hibb or v2circlehi leads to vhiwin. v2cwinhi, v2cwinlo or center leads
                        ' to vmid. Any other position falls to the last case and leads to vlowin.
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

                    zone = 1
                    actiondice = True
                    vpossession = True
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    puckcarrier = passdefender
                Else
                    ' In this zone the possession test comes before oddManCalc, so oddManCalc is
                    ' not called when vpossession is already True. In the other zones it is called
                    ' first.
                    If vpossession = False Then

                        ' oddManCalc runs only inside the possession test here. When vpossession
                        ' is already True, neither oddManCalc nor the breakaway runs, and control
                        ' goes straight to the end-of-method handling.
                        If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                            oddManCalc()
                        End If

                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False

                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0 breakaway!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0 breakaway!!!"
                                Skatesound()
                            End If
                        Else
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets past " & passdefender & "! " & breakawaypasser & " is all alone on the breakaway!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and dangles past " & passdefender & "! It's a breakaway!"
                                Skatesound()
                            End If
                        End If

                        ' The no-match zone 2 breakaway also ends at vcrease with zone 1, matching
                        ' the first zone 2 branch.
                        vcrease.Text = hraw(1)
                        vcrease.BackColor = homename.BackColor
                        vcrease.ForeColor = homename.ForeColor
                        vcrease.Visible = True
                        zone = 1
                        SwitchTab2()
                        shotchance = True

                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = breakawaypasser
                    End If
                End If
            ElseIf zone = 1 Then
                ' A roll from 1 to 6 is made on every call in zone 1, but only the interception
                ' branch uses it.
                Dim breakaway As Integer = Dice.Next(1, 7)

                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
                And (breakawaypasser <> hpen1check And breakawaypasser <> hpen2check And breakawaypasser <> hpen3check And breakawaypasser <> hpen4check) Then

                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' The text is chosen before the clearing block, so the vcrease test below sees
                    ' the position before the pass.
                    If infractor = "2v0" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "2v1" Then
                        If puckcarrier <> breakawaypasser Then
                            pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                            Skatesound()
                        End If
                    ElseIf infractor = "3v0" Then
                        If puckcarrier <> breakawaypasser Then
                            ' The zone 1 3-on-0 lines leave out "breakaway", as the visitor zone 4
                            ' lines do.
                            pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0!!!"
                            Passsound()
                        Else
                            pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0!!!"
                            Skatesound()
                        End If
                    Else
                        ' vcrease.Visible is read before the markers are cleared below, so it
                        ' reflects the puck's position before the pass. Clearing first would
                        ' always select the "breaks in alone" wording.
                        If vcrease.Visible = True Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who's all alone!..."
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " is all alone with the puck!..."
                                Skatesound()
                            End If
                        Else

                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who breaks in alone!..."
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " breaks in on net, all alone!..."
                                Skatesound()
                            End If
                        End If
                    End If

                    ' The markers are cleared only after the text above has been chosen, because
                    ' that choice reads vcrease.Visible.
                    vhibb.Visible = False
                    vhiwin.Visible = False
                    vhicircle.Visible = False
                    vcrease.Visible = False
                    vmid.Visible = False
                    vlocircle.Visible = False
                    vlowin.Visible = False
                    vlobb.Visible = False
                    v2hibb.Visible = False
                    v2circlehi.Visible = False
                    v2cwinhi.Visible = False
                    v2cwinlo.Visible = False
                    v2circlelo.Visible = False
                    v2lobb.Visible = False
                    center.Visible = False

                    hhibb.Visible = False
                    hhiwin.Visible = False
                    hhicircle.Visible = False
                    hcrease.Visible = False
                    hmid.Visible = False
                    hlocircle.Visible = False
                    hlowin.Visible = False
                    hlobb.Visible = False
                    h3hibb.Visible = False
                    h3circlehi.Visible = False
                    h3cwinhi.Visible = False
                    h3cwinlo.Visible = False
                    h3circlelo.Visible = False
                    h3lobb.Visible = False

                    ' vcrease is shown right after the clearing hid it. A carrier who started at
                    ' vcrease keeps the marker there, now in home colors.
                    vcrease.Text = hraw(1)
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Visible = True
                    ' Zone stays at 1, and the home receiver's marker goes to vcrease whatever the
                    ' earlier position was.
                    zone = 1
                    SwitchTab2()
                    shotchance = True

                    If puckcarrier <> breakawaypasser Then
                        If assist1 <> "" Then
                            assist2 = assist1
                        End If

                        assist1 = puckcarrier
                    End If

                    puckcarrier = breakawaypasser

                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check _
                  And (breakawaypasser = hpen1check Or breakawaypasser = hpen2check Or breakawaypasser = hpen3check Or breakawaypasser = hpen4check) Then
                    infractor = ""
                    Passsound()
                    aftershot = False
                    delpengo = True
                    ' The die mapping mirrors the home end. From vhibb or vlobb, each face gives a
                    ' different one of six spots. From a circle, the two halves give vmid or
                    ' vcrease. From vcrease, vhiwin, vlowin or vmid, each pair of faces gives one
                    ' of three spots.
                    If vhibb.Visible = True Then
                        ' vhibb maps over the v labels the same way hhibb does over the h labels.
                        ' Faces 1 to 6 give vhiwin, vhicircle, vmid, vcrease, vlowin and
                        ' vlocircle.
                        vhibb.Visible = False

                        Select Case breakaway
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
                        ' vlobb reverses vhibb's order. Faces 1 and 2 give vlowin and vlocircle,
                        ' and faces 5 and 6 give vhiwin and vhicircle.
                        vlobb.Visible = False

                        Select Case breakaway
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
                    ElseIf vhicircle.Visible Or vlocircle.Visible Then
                        ' Both circles are hidden because the Or test does not record which of the
                        ' two was showing.
                        vhicircle.Visible = False
                        vlocircle.Visible = False

                        ' Either circle gives even odds between vmid and vcrease.
                        Select Case breakaway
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
                        ' From vcrease the face pairs give vhicircle, vlocircle or vmid, all with
                        ' the same text, so the interceptor never stays at the crease.
                        vcrease.Visible = False

                        Select Case breakaway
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
                        ' From vhiwin, faces 1 and 2 give vhicircle, 3 and 4 give vcrease, and 5
                        ' and 6 give vmid.
                        vhiwin.Visible = False
                        Select Case breakaway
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
                        ' From vlowin, faces 1 and 2 give vlocircle, 3 and 4 give vcrease, and 5
                        ' and 6 give vmid.
                        vlowin.Visible = False

                        Select Case breakaway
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
                        ' From vmid the wording is mirrored from the home end: "right side" goes
                        ' with vhicircle and "left side" with vlocircle.
                        vmid.Visible = False
                        Select Case breakaway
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

                    ' If none of the tested markers was visible, no marker moves, but possession
                    ' still flips to the visitor and zone stays at 1.
                    zone = 1
                    actiondice = True
                    vpossession = True
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    puckcarrier = passdefender
                Else
                    If infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0" Then
                        oddManCalc()
                    End If

                    ' The possession test here comes after oddManCalc, as in zones 4 and 3.
                    If vpossession = False Then
                        ' This no-match zone 1 text matches the first zone 1 branch line for line.
                        ' Unlike visitor zone 4, it does not add passdefender to the non-rush
                        ' lines.
                        If infractor = "2v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-0 with " & rushtwo & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and skates past the defender!  It's a 2-on-0 with " & rushtwo & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "2v1" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & rushone & ", who has a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts on net! It's a 2-on-1 with " & rushtwo & " against " & passdefender & "!"
                                Skatesound()
                            End If
                        ElseIf infractor = "3v0" Then
                            If puckcarrier <> breakawaypasser Then
                                pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & " who gets free! It's a 3-on-0!!!"
                                Passsound()
                            Else
                                pxp.Text = pretext & puckcarrier & " has an opening and cuts through the defenders!  It's a 3-on-0!!!"
                                Skatesound()
                            End If
                        Else
                            ' vcrease.Visible is read before the clearing block below, so it still
                            ' shows the position before the pass.
                            If vcrease.Visible = True Then
                                If puckcarrier <> breakawaypasser Then
                                    pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who's all alone!..."
                                    Passsound()
                                Else
                                    pxp.Text = pretext & puckcarrier & " is all alone with the puck!..."
                                    Skatesound()
                                End If
                            Else
                                If puckcarrier <> breakawaypasser Then
                                    pxp.Text = pretext & puckcarrier & " passes to " & breakawaypasser & ", who breaks in alone!..."
                                    Passsound()
                                Else
                                    pxp.Text = pretext & puckcarrier & " breaks in on net, all alone!..."
                                    Skatesound()
                                End If
                            End If
                        End If

                        ' This clearing block must stay after the text selection, which reads
                        ' vcrease.Visible.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        vlocircle.Visible = False
                        vlowin.Visible = False
                        vlobb.Visible = False
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        v2circlelo.Visible = False
                        v2lobb.Visible = False
                        center.Visible = False

                        hhibb.Visible = False
                        hhiwin.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        hlocircle.Visible = False
                        hlowin.Visible = False
                        hlobb.Visible = False
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        h3circlelo.Visible = False
                        h3lobb.Visible = False

                        ' The home receiver ends at vcrease with zone 1 here as well.
                        vcrease.Text = hraw(1)
                        vcrease.BackColor = homename.BackColor
                        vcrease.ForeColor = homename.ForeColor
                        vcrease.Visible = True
                        zone = 1
                        SwitchTab2()
                        shotchance = True

                        If puckcarrier <> breakawaypasser Then
                            If assist1 <> "" Then
                                assist2 = assist1
                            End If

                            assist1 = puckcarrier
                        End If

                        puckcarrier = breakawaypasser
                    End If
                End If
            End If
        End If


        ' A collision counts only if infractor is still "boom" after collisionCheck. In that case
        ' the shot chance becomes goalieCollide, and infractor is cleared so the odd-man test
        ' below cannot match.
        If shotchance = True And infractor = "boom" Then
            ' collisionCheck runs only for a shot chance marked "boom". Its outcome is read from
            ' infractor after it returns.
            collisionCheck()
            If infractor = "boom" Then
                shotchance = False
                goalieCollide = True
                infractor = ""
            End If
        End If

        ' An odd-man rush replaces the plain shot chance with oddManChance. The interception and
        ' dump paths have already cleared infractor, so they never reach this.
        If shotchance = True And (infractor = "2v0" Or infractor = "2v1" Or infractor = "3v0") Then
            ' This test sees infractor as the branches left it. A rush value that no dump or
            ' interception cleared turns the shot chance into oddManChance. Example: infractor
            ' "2v1" with a breakaway gives shotchance False and oddManChance True.
            shotchance = False
            oddManChance = True
        End If

        ' pretext is used only as the prefix of the breakaway text. It is cleared on every path so
        ' it does not reach later text.
        pretext = ""

        ' While aftershot is still True, none of the penalty or clock handling below runs. Every
        ' interception branch sets aftershot to False, so this exit never follows an interception
        ' made in this call.
        If aftershot = True Then
            ' Exit Sub skips both Checkclock and the whistle handling. A call that keeps aftershot
            ' True ends with only the breakaway state just set.
            Exit Sub
        ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
            ' These flags are all lowered, so vclear or actiondice below is the only one left
            ' raised by this case.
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
            ' delpengo is consumed here, so a later call does not act on this possession change
            ' again.
            delpengo = False
            ' vclear is set only when vpulltime is off. Otherwise actiondice is turned back on,
            ' after being cleared just above.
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
            ' delpengo is consumed here as well, so the possession change is handled once.
            delpengo = False
            ' hclear is set only when hpulltime is off. Otherwise actiondice is turned back on.
            If hpulltime = False Then
                hclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = True And delpengo = True Then
            ' Clockrollspecial runs before " There's the whistle..." is appended to pxp.Text.
            Clockrollspecial()
            ' The whistle text is appended to whatever pxp.Text holds after Clockrollspecial. On
            ' an interception that is the interception line built above.
            pxp.Text = pxp.Text & " There's the whistle..."
            ' infractor is cleared, so no rush or collision value survives the stoppage.
            infractor = ""
            Touchwhistle()
            ' Both pulltime flags and the vpull and hpull labels are reset together, so neither
            ' side keeps a pull state after the whistle.
            vpulltime = False
            hpulltime = False
            vpull.Visible = False
            hpull.Visible = False
            crunchtime = False
            vinjurytwo = False
            faceoff = False
            faceoffaction = False
            ' Unlike the power-play cases, no clear flag is raised here, and actiondice ends
            ' False.
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
        Else
            ' Every other case clears delpengo and goes on to Checkclock. This includes a change
            ' of possession with no power play, and one outside the zones named above.
            delpengo = False
            ' Checkclock runs on every path that neither exits early nor matches one of the three
            ' penalty cases above. This includes every breakaway once aftershot is False.
            Checkclock()
        End If

    End Sub
End Class
