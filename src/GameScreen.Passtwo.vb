Partial Public Class GameScreen
    Inherits Form

    ''' <summary>
    ''' Resolves one pass for whichever side holds the puck, as set by vpossession. The passing
    ''' team's receiver and the other team's defender are picked by dice slot, skipping entries that
    ''' are "OUT" or whose name starts with a space. Penalty-check names decide the outcome first,
    ''' and ratings decide it otherwise. The method then moves the rink marker and updates zone,
    ''' possession, tab, assists and carrier. The delayed-penalty whistle logic at the end runs
    ''' last.
    ''' </summary>
    Sub Passtwo()
        ' ycheck is a local, so it is worked out again on every call and never carries over from
        ' one pass to the next. The False given here is replaced on both arms of the test below,
        ' so the value read later always comes from that test.
        Dim ycheck As Boolean = False
        ' vooffender is assigned only in the visitor half, where it names the visitor forward
        ' chosen to receive the puck. On a home pass it is never assigned or read, and odefender
        ' plays its part.
        Dim vooffender As String
        ' odefender is assigned only in the home half. It holds the home forward chosen to
        ' receive, read from Homeoffense, and the visitor half never touches it.
        Dim odefender As String
        ' ycheck holds only from period 4 onward with TeamSelect.ComboBox4 at index 3. While it
        ' holds, the visitors' zone-1 branch and the home side's zone-4 branch are skipped. Those
        ' passes then fall to the final Else of their half and cross straight into the far
        ' attacking zone.
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 3 Then
            ' Example: period 4 with ComboBox4 at index 3 gives True here. Period 3 at index 3, or
            ' period 5 at index 2, takes the Else instead, and the short zone-1 and zone-4
            ' branches stay reachable.
            ycheck = True
        Else
            ' With ycheck False, only the power-play flags decide whether the visitors' zone-1
            ' branch and the home side's zone-4 branch can be entered.
            ycheck = False
        End If
        'PASSES AFTER FACEOFFS
        If vpossession Then
            ' Both dice must already be in 0 to 9 on entry. The wrap test below only catches
            ' exactly 10, and this first read uses the value as it stands.
            passdefender = Homedefense(0, yellowdice).Value
            ' whitedice picks the receiver from row 0 of visitoroffense while yellowdice picks the
            ' home defender, so the two rolls choose the two players independently. One roll never
            ' changes the other's pick.
            vooffender = visitoroffense(0, whitedice).Value
            ' An entry counts as unavailable when its status is "OUT" or its name starts with a
            ' space. Every name must have at least one character, because Substring(0, 1) throws
            ' on an empty string.
            If hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                ' This walks forward from the rolled slot, wrapping from 9 back to 0, until it
                ' finds a home defender whose status is not "OUT" and whose name does not start
                ' with a space. If all ten slots fail that test the loop never exits, so at least
                ' one usable home defender must exist whenever the visitors pass.
                Do Until hdstatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " "
                    ' Example: yellowdice 8, with slots 8 and 9 both unusable, steps to 9 on the
                    ' first turn. On the second turn it reaches 10, the next line turns that into
                    ' 0, and slot 0 is read and tested.
                    yellowdice += 1
                    ' The reset comes before the array read below. That order keeps Homedefense
                    ' from being indexed at column 10 inside this loop, and keeps hdstatus from
                    ' being indexed at 10 when the Do Until test runs again.
                    If yellowdice = 10 Then yellowdice = 0
                    ' The name is reread for the new slot before the Do Until test runs again, so
                    ' the status and the name that are tested always belong to the same slot.
                    passdefender = Homedefense(0, yellowdice).Value
                Loop
            End If
            ' whitedice and yellowdice are not local, so the slot the loop settles on is kept
            ' after the method returns. That advanced whitedice is also the value the tie rule
            ' compares with 5.
            If vostatus(whitedice) = "OUT" Or vooffender.Substring(0, 1) = " " Then
                ' This is the same forward, wrapping search for a visitor forward, and it never
                ' ends if all ten slots are "OUT" or start with a space.
                Do Until vostatus(whitedice) <> "OUT" And vooffender.Substring(0, 1) <> " "
                    ' whitedice moves one slot per turn of the loop, as yellowdice does above. The
                    ' slot it settles on is the receiver's slot, and the visitor tie rule compares
                    ' that same value with 5.
                    whitedice += 1
                    ' Wrapping to 0 before the read below keeps both vostatus and visitoroffense
                    ' indexed inside 0 to 9 on the next test.
                    If whitedice = 10 Then whitedice = 0
                    ' vooffender tracks whitedice, so the loop test checks the name of the slot it
                    ' has just moved to and not the one it left.
                    vooffender = visitoroffense(0, whitedice).Value
                Loop
            End If
            ' All four ratings are zeroed. Only the visitor passer rating and the home defender
            ' rating are filled in this half, so the other two read 0 until a home pass runs.
            vpasserrating = 0
            ' Each lookup chain below ends in an Else, so vpasserrating and hdefendrating receive
            ' a value on every visitor pass, even when no name matches. The zeros set here
            ' therefore survive only in the two fields this half leaves alone.
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0

            ' The carrier's rating is index 3 of the entry whose index-0 name matches, searching
            ' visitor defense before visitor offense. The first match wins when names repeat. A
            ' carrier found in neither list, including a name from the home lists, gets
            ' visitoroffense(3, 9) from the final Else.
            If puckcarrier = visitordefense(0, 0).Value Then
                ' Every player sits in one column. Row 0 holds the name compared with puckcarrier
                ' and row 3 holds the rating read here, so a name and its rating must share a
                ' column for the lookup to return the right number.
                vpasserrating = visitordefense(3, 0).Value
            ElseIf puckcarrier = visitordefense(0, 1).Value Then
                ' Example: a carrier stored in visitordefense column 1 misses column 0 and matches
                ' here, so his passing rating is visitordefense(3, 1).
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
                ' Column 9 of the defense list still needs its own test, because a miss here moves
                ' on to the offense list and not to a default.
                vpasserrating = visitordefense(3, 9).Value
            ElseIf puckcarrier = visitoroffense(0, 0).Value Then
                ' The offense list is searched only after all ten defense names miss, so a player
                ' listed in both arrays always passes with his visitordefense rating.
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
                ' A carrier in offense column 9 has no test of his own. He reaches the Else below
                ' together with every name that matched nothing.
                vpasserrating = visitoroffense(3, 8).Value
            Else
                ' Example: a carrier equal to visitoroffense(0, 9) gets his own rating here. An
                ' empty or unknown name gets the same value, so the rating alone cannot tell those
                ' two cases apart.
                vpasserrating = visitoroffense(3, 9).Value
            End If

            ' passdefender was just read from Homedefense at yellowdice, so it normally matches
            ' its own slot. If an earlier slot holds the same name, that earlier slot's rating is
            ' used instead.
            If passdefender = Homedefense(0, 0).Value Then
                ' passdefender is compared only with Homedefense names, because it was drawn from
                ' that array above. The home offense list plays no part in the defender's rating.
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
                ' Column 9 serves as the default. That default is also the correct rating when the
                ' defender really was drawn from column 9.
                hdefendrating = Homedefense(3, 9).Value
            End If

            'if a pass is stolen, the passer gets a new rating
            If passISstolen Then
                ' The flag is consumed here even when the penalty-name tests below decide the pass
                ' without ratings, so it affects only this one call.
                passISstolen = False
                ' With -10000 the strict test below fails against any defender rated above -10000,
                ' and a tie would need the defender at exactly -10000. The rating path therefore
                ' ends in an interception. The penalty-name paths ignore this value.
                vpasserrating = -10000
            End If

            ' When both the home defender and the visitor receiver match a penalty-check name,
            ' neither zone nor ratings matter. Dumpthepuck takes over, and none of the zone,
            ' possession, assist or carrier updates in this method run.
            If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or _
                passdefender = hpen4check) And (vooffender = vpen1check Or vooffender = vpen2check Or _
                vooffender = vpen3check Or vooffender = vpen4check) Then
                ' On this path the method itself changes no zone, possession, tab, marker, assist
                ' or carrier. After Dumpthepuck returns, only the delayed-penalty checks at the
                ' end of the method still run.
                Dumpthepuck()
            ElseIf zone = 1 And VPOWERPLAY = False And VPOWERPLAY2 = False And ycheck = False Then
                ' Zone 1 reaches this block only with both VPOWERPLAY flags False and ycheck
                ' False. Otherwise zone 1, like zone 2, drops to the final Else of the visitor
                ' half, which moves the puck to zone 4 in one pass instead of stopping in zone 3.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or _
                    passdefender = hpen4check) And (vooffender <> vpen1check And vooffender <> vpen2check And _
                    vooffender <> vpen3check And vooffender <> vpen4check) Then
                    'forward is in outside or inside spot...
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' The four pairs are tested in order and only the first visible pair
                        ' moves. If markers from two pairs were showing, the later one would stay
                        ' on screen beside the new h3circlehi.
                        vhibb.Visible = False
                        ' vhiwin is hidden together with vhibb whichever of the two was showing.
                        ' Both are replaced by a single h3circlehi marker.
                        vhiwin.Visible = False
                        ' The marker takes vraw(1) and the visitorname colours because the
                        ' visitors keep the puck. Turnovers draw hraw(1) in homename colours
                        ' instead, so the marker always shows the team now holding the puck.
                        h3circlehi.Text = vraw(1)
                        ' The marker colours are copied from the visitorname label at this moment.
                        ' A marker drawn later takes whatever colours that label has at that later
                        ' time.
                        h3circlehi.BackColor = visitorname.BackColor
                        h3circlehi.ForeColor = visitorname.ForeColor
                        h3circlehi.Visible = True
                        ' puckcarrier still names the passer here, because it is only replaced by
                        ' vooffender at the end of this block.
                        pxp.Text = puckcarrier + " passes long up to " + vooffender + " across center ice..."
                        ' Passsound plays in each marker branch. When the self-skate test below
                        ' also matches, Skatesound follows, so that case plays both sounds in
                        ' turn.
                        Passsound()
                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        ' vhicircle and vcrease are hidden as a pair, whichever was showing, and
                        ' replaced by h3cwinhi.
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        ' vraw(1) is the text on every visitor-coloured marker this method draws,
                        ' and hraw(1) is the text on every home-coloured one. The marker text and
                        ' colours therefore always agree on which side holds the puck.
                        h3cwinhi.Text = vraw(1)
                        h3cwinhi.BackColor = visitorname.BackColor
                        h3cwinhi.ForeColor = visitorname.ForeColor
                        h3cwinhi.Visible = True
                        ' The message is built while puckcarrier still names the passer, so the
                        ' passer is named first and the receiver second.
                        pxp.Text = puckcarrier + " passes deep to " + vooffender + " across center ice..."
                        Passsound()
                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        ' vmid and vlocircle are hidden as a pair and replaced by h3cwinlo.
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = vraw(1)
                        h3cwinlo.BackColor = visitorname.BackColor
                        h3cwinlo.ForeColor = visitorname.ForeColor
                        h3cwinlo.Visible = True
                        ' This text survives only when carrier and receiver differ. Otherwise the
                        ' self-skate line below replaces it before the method moves on.
                        pxp.Text = puckcarrier + " sends a long pass up to " + vooffender + " across center ice..."
                        Passsound()
                    ElseIf vlowin.Visible = True Or vlobb.Visible = True Then
                        ' vlowin and vlobb are the last pair tested. If none of the eight zone-1
                        ' markers is visible, this chain draws nothing and plays no sound.
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = vraw(1)
                        h3circlelo.BackColor = visitorname.BackColor
                        h3circlelo.ForeColor = visitorname.ForeColor
                        h3circlelo.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass down the wing for " + vooffender + " across center ice..."
                        Passsound()
                    End If
                    ' When the dice slot picked the carrier himself, the play becomes a skate. The
                    ' pass message is replaced and no assist is recorded.
                    If puckcarrier = vooffender Then
                        ' The self-skate test runs whether or not a marker branch matched. Even
                        ' with no visible marker, a carrier who drew himself gets this line.
                        pxp.Text = puckcarrier + " skates free with the puck, up over center ice..."
                        ' Skatesound follows the Passsound already played by the marker branch.
                        ' When no marker branch ran, it is the only sound on this play.
                        Skatesound()
                    End If
                    ' A completed long pass out of zone 1 lands in zone 3, and actiondice rather
                    ' than shotchance is set.
                    zone = 3
                    ' SwitchTab1 goes with the visitors holding the puck. Every completed visitor
                    ' pass calls it, and so does every home pass the visitors steal, while
                    ' SwitchTab2 marks the home side holding it.
                    SwitchTab1()
                    ' Only actiondice is raised on a long pass into zone 3. shotchance is raised
                    ' only on paths that end in zone 4 for the visitors or in zone 1 for the home
                    ' side.
                    actiondice = True
                    ' A receiver equal to the carrier means the puck did not change hands, so both
                    ' assist fields are left exactly as they were.
                    If puckcarrier <> vooffender Then
                        ' Assist order: the previous assist1 moves to assist2 only when it is not
                        ' empty, then the passer becomes assist1. Example: A passes to B (assist1
                        ' A), then B passes to C (assist2 A, assist1 B). This must run before
                        ' puckcarrier is overwritten on the next lines.
                        If assist1 <> "" Then assist2 = assist1
                        ' Example: right after a turnover both assists are empty, so the first
                        ' completed pass sets only assist1. assist2 stays empty until a second
                        ' pass moves assist1 into it.
                        assist1 = puckcarrier
                    End If
                    ' The carrier is replaced last, after the message and the assists have used
                    ' the passer's name.
                    puckcarrier = vooffender
                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And _
                    passdefender <> hpen4check And (vooffender = vpen1check Or vooffender = vpen2check Or vooffender = vpen3check Or _
                    vooffender = vpen4check) Then
                    ' The receiver matched a penalty-check name and the defender did not, so the
                    ' pass is intercepted without any rating test.
                    Passsound()
                    ' delpengo marks this turnover for the delayed-penalty checks at the end of
                    ' the method. Every turnover path in both halves sets it.
                    delpengo = True
                    ' This chain ends in an Else, unlike the completed-pass chain, so with no
                    ' zone-1 marker visible the home marker still appears at h3circlelo.
                    If vhibb.Visible = True Or vhiwin.Visible = True Then
                        ' The steal uses the same four target spots as the completed pass. It
                        ' draws hraw(1) in homename colours, since the home side now holds the
                        ' puck.
                        vhibb.Visible = False
                        vhiwin.Visible = False
                        h3circlehi.Text = hraw(1)
                        h3circlehi.BackColor = homename.BackColor
                        h3circlehi.ForeColor = homename.ForeColor
                        h3circlehi.Visible = True
                        ' Only passdefender is named in these steal lines. vooffender, whose name
                        ' matched a penalty-check name, is left out of the text.
                        pxp.Text = puckcarrier + " sends a long pass up across center ice, but it's taken by " + passdefender + "..."
                    ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                        ' vhicircle or vcrease again maps to h3cwinhi, this time in home colours.
                        vhicircle.Visible = False
                        vcrease.Visible = False
                        h3cwinhi.Text = hraw(1)
                        h3cwinhi.BackColor = homename.BackColor
                        h3cwinhi.ForeColor = homename.ForeColor
                        h3cwinhi.Visible = True
                        pxp.Text = puckcarrier + " passes it deep across center ice, but it's taken away by " + passdefender + "..."
                    ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                        ' vmid or vlocircle maps to h3cwinlo in home colours.
                        vmid.Visible = False
                        vlocircle.Visible = False
                        h3cwinlo.Text = hraw(1)
                        h3cwinlo.BackColor = homename.BackColor
                        h3cwinlo.ForeColor = homename.ForeColor
                        h3cwinlo.Visible = True
                        pxp.Text = puckcarrier + " zips a long pass past center ice, but " + passdefender + " steals the puck..."
                    Else
                        ' This arm is reached with vlowin or vlobb showing, or with no zone-1
                        ' marker at all. Both are hidden regardless and h3circlelo is drawn, so
                        ' this steal shows a marker in every case.
                        vlowin.Visible = False
                        vlobb.Visible = False
                        h3circlelo.Text = hraw(1)
                        h3circlelo.BackColor = homename.BackColor
                        h3circlelo.ForeColor = homename.ForeColor
                        h3circlelo.Visible = True
                        pxp.Text = puckcarrier + " sends a long saucer pass, but " + passdefender + " intercepts it across center ice..."
                    End If
                    ' zone 3 is set for the completed and the stolen long pass alike. After this
                    ' call, only vpossession and the marker colour tell the two outcomes apart.
                    zone = 3
                    ' Possession flips before the tab switch and before the defender becomes
                    ' carrier. The end-of-method checks read this new value.
                    vpossession = False
                    ' SwitchTab2 pairs with the home side holding the puck. It is the opposite of
                    ' the SwitchTab1 call after a completed pass.
                    SwitchTab2()
                    ' actiondice is raised for the home side's next step, just as it is for the
                    ' visitors after a completed long pass into zone 3.
                    actiondice = True
                    ' A turnover clears both assists, so the team that gains the puck starts with
                    ' none.
                    assist1 = ""
                    ' With both fields empty, the home side's first completed pass sets only
                    ' assist1, and assist2 stays empty until a second pass moves assist1 into it.
                    assist2 = ""
                    ' The defender who made the steal becomes the carrier, and the next call
                    ' resolves his team's pass.
                    puckcarrier = passdefender
                Else
                    ' And binds tighter than Or in Visual Basic, so this reads: passer rating
                    ' strictly greater, or (ratings equal And ComboBox5 index 1 And whitedice <
                    ' 5). For example, 6 against 6 with index 1 and whitedice 3 completes the
                    ' pass. The same tie with whitedice 7, or with any other ComboBox5 index, is
                    ' intercepted.
                    If vpasserrating > hdefendrating Or vpasserrating = hdefendrating And TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' The passer's rating won, or the tie rule gave it to him. The marker
                        ' moves as in the unopposed case above, and this chain has no final Else
                        ' either.
                        If vhibb.Visible = True Or vhiwin.Visible = True Then
                            ' Reaching this point means neither name matched a penalty-check name.
                            ' A match on both sides went to Dumpthepuck, and each one-sided case
                            ' was taken above, so the ratings and the tie rule alone decided this
                            ' pass.
                            vhibb.Visible = False
                            vhiwin.Visible = False
                            h3circlehi.Text = vraw(1)
                            h3circlehi.BackColor = visitorname.BackColor
                            h3circlehi.ForeColor = visitorname.ForeColor
                            h3circlehi.Visible = True
                            ' Example: a passer rated 8 against a defender rated 6, with vhibb
                            ' showing, gives this line. The puck moves to h3circlehi in visitor
                            ' colours.
                            pxp.Text = puckcarrier + " sends it deep through " + passdefender + " and hits " + vooffender + " across center ice..."
                            Passsound()
                        ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                            ' vhicircle or vcrease goes to h3cwinhi, as on the unopposed pass.
                            vhicircle.Visible = False
                            vcrease.Visible = False
                            h3cwinhi.Text = vraw(1)
                            h3cwinhi.BackColor = visitorname.BackColor
                            h3cwinhi.ForeColor = visitorname.ForeColor
                            h3cwinhi.Visible = True
                            pxp.Text = puckcarrier + " sends a long pass wide of " + passdefender + " to " + vooffender + " across center ice..."
                            Passsound()
                        ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                            ' vmid or vlocircle goes to h3cwinlo.
                            vmid.Visible = False
                            vlocircle.Visible = False
                            h3cwinlo.Text = vraw(1)
                            h3cwinlo.BackColor = visitorname.BackColor
                            h3cwinlo.ForeColor = visitorname.ForeColor
                            h3cwinlo.Visible = True
                            pxp.Text = puckcarrier + " fires a long pass around " + passdefender + " up to " + vooffender + " across center ice..."
                            Passsound()
                        ElseIf vlowin.Visible = True Or vlobb.Visible = True Then
                            ' This is the last pair. With none of the eight markers visible no
                            ' branch runs, and pxp keeps its old text unless the self-skate line
                            ' below replaces it.
                            vlowin.Visible = False
                            vlobb.Visible = False
                            h3circlelo.Text = vraw(1)
                            h3circlelo.BackColor = visitorname.BackColor
                            h3circlelo.ForeColor = visitorname.ForeColor
                            h3circlelo.Visible = True
                            pxp.Text = puckcarrier + " zips the puck past " + passdefender + " deep to " + vooffender + ", who collects it across center ice..."
                            Passsound()
                        End If
                        ' A skate by the receiver himself replaces the pass message, and no assist
                        ' is added below.
                        If puckcarrier = vooffender Then
                            ' The skate line still names passdefender, because the carrier got
                            ' past him on the rating test and did not go unopposed.
                            pxp.Text = puckcarrier + " skates the puck up, past " + passdefender + " and across center ice..."
                            ' As on the unopposed path, this Skatesound follows the Passsound of
                            ' whichever marker branch ran.
                            Skatesound()
                        End If
                        ' The landing zone is 3, the same as for the unopposed long pass. Ratings
                        ' decide whether the pass succeeds, but not where it ends.
                        zone = 3
                        SwitchTab1()
                        actiondice = True
                        ' The assist chain shifts only when the puck actually changed hands.
                        If puckcarrier <> vooffender Then
                            ' Example: with assist1 "A", carrier "B" passes to "C". That leaves
                            ' assist2 "A", assist1 "B", and C as the new carrier.
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' puckcarrier is replaced only after the assists, so assist1 receives the
                        ' passer and not the receiver.
                        puckcarrier = vooffender
                    Else
                        ' This path is reached when the passer's rating is lower, or equal without
                        ' the tie rule holding. A passISstolen pass, rated -10000, normally lands
                        ' here.
                        Passsound()
                        ' delpengo is raised before the marker moves. It is read only by the
                        ' delayed-penalty checks at the end of this method.
                        delpengo = True
                        ' This steal chain ends in an Else, so a home marker is drawn even when no
                        ' zone-1 marker is showing.
                        If vhibb.Visible = True Or vhiwin.Visible = True Then
                            vhibb.Visible = False
                            vhiwin.Visible = False
                            h3circlehi.Text = hraw(1)
                            h3circlehi.BackColor = homename.BackColor
                            h3circlehi.ForeColor = homename.ForeColor
                            h3circlehi.Visible = True
                            ' All three players are named: the passer, the intended receiver and
                            ' the defender who took the puck.
                            pxp.Text = puckcarrier + " tries to send the long pass to " + vooffender + " across center ice, but it's taken by " + passdefender + "..."
                        ElseIf vhicircle.Visible = True Or vcrease.Visible = True Then
                            ' vhicircle or vcrease maps to h3cwinhi in home colours.
                            vhicircle.Visible = False
                            vcrease.Visible = False
                            h3cwinhi.Text = hraw(1)
                            h3cwinhi.BackColor = homename.BackColor
                            h3cwinhi.ForeColor = homename.ForeColor
                            h3cwinhi.Visible = True
                            pxp.Text = puckcarrier + " passes deep for " + vooffender + ", but it's taken away by " + passdefender + " across center ice..."
                        ElseIf vmid.Visible = True Or vlocircle.Visible = True Then
                            ' vmid or vlocircle maps to h3cwinlo in home colours.
                            vmid.Visible = False
                            vlocircle.Visible = False
                            h3cwinlo.Text = hraw(1)
                            h3cwinlo.BackColor = homename.BackColor
                            h3cwinlo.ForeColor = homename.ForeColor
                            h3cwinlo.Visible = True
                            pxp.Text = puckcarrier + " wings a long pass for " + vooffender + " across center ice, but " + passdefender + " steals the puck..."
                        Else
                            ' This arm is reached with vlowin or vlobb showing, or with no zone-1
                            ' marker at all. h3circlelo is drawn in home colours either way.
                            vlowin.Visible = False
                            vlobb.Visible = False
                            h3circlelo.Text = hraw(1)
                            h3circlelo.BackColor = homename.BackColor
                            h3circlelo.ForeColor = homename.ForeColor
                            h3circlelo.Visible = True
                            pxp.Text = puckcarrier + " sends a long pass up-ice, but " + passdefender + " takes it away from " + vooffender + " across center ice..."
                        End If
                        ' When the carrier was also the receiver, the interception message is
                        ' replaced. No other state differs.
                        If puckcarrier = vooffender Then
                            ' The replacement drops vooffender, since he is the same player as the
                            ' passer here.
                            pxp.Text = puckcarrier + " sends a long pass up past center ice, but " + passdefender + " is there with the intercept..."
                        End If
                        ' A failed long pass still sets zone to 3, now with the home side in
                        ' possession.
                        zone = 3
                        ' vpossession is False from here on. Of the delayed-penalty checks at the
                        ' end, only the one that needs a VPOWERPLAY flag and a zone above 2 can
                        ' act on this turnover.
                        vpossession = False
                        SwitchTab2()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The new carrier came from Homedefense. On the next home pass, the rating
                        ' lookup finds him in the Homedefense part of its search.
                        puckcarrier = passdefender
                    End If
                End If
            ElseIf zone = 3 Then
                ' In zone 3 the same three penalty-name outcomes apply, with no power-play or
                ' ycheck condition. A completed pass moves the puck into zone 4. Marker moves:
                ' h3hibb or h3circlehi go to hhiwin, and h3cwinhi, h3cwinlo or center go to hmid.
                ' Anything else, including no visible marker, lands at hlowin after h3lobb and
                ' h3circlelo are hidden.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And _
                (vooffender <> vpen1check And vooffender <> vpen2check And vooffender <> vpen3check And vooffender <> vpen4check) Then
                    'forward is in outside or inside spot...
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                        ' h3hibb or h3circlehi is hidden, whichever one was showing, and hhiwin is
                        ' drawn in visitor colours.
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        ' As in zone 1, this text is replaced below when the carrier drew himself
                        ' as receiver.
                        pxp.Text = puckcarrier + " passes cleanly to " + vooffender + " on the attack..."
                        Passsound()
                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                        ' center is grouped with the two h3cwin markers, so a visible center
                        ' marker also moves to hmid here.
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        center.Visible = False
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True
                        pxp.Text = puckcarrier + " sends a pass to " + vooffender + " who's across the blue line on the attack..."
                        Passsound()
                    Else
                        ' h3lobb and h3circlelo are hidden even if neither was showing, and then
                        ' hlowin is drawn. Unlike the zone-1 chains, this one draws a marker in
                        ' every case.
                        h3lobb.Visible = False
                        h3circlelo.Visible = False
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier + " passes to " + vooffender + " into the attacking zone..."
                        Passsound()
                    End If
                    ' The self-skate test comes after the chain, so its line replaces the marker
                    ' branch's text and its Skatesound follows that branch's Passsound.
                    If puckcarrier = vooffender Then
                        pxp.Text = puckcarrier + " skates the puck up quickly on the attack..."
                        Skatesound()
                    End If
                    ' Reaching zone 4 sets shotchance, while the long passes into zone 3 set
                    ' actiondice.
                    zone = 4
                    ' SwitchTab1 keeps the visitors' tab, matching vpossession, which this path
                    ' leaves True.
                    SwitchTab1()
                    ' shotchance is raised here and actiondice is left unchanged, the reverse of
                    ' the long pass into zone 3.
                    shotchance = True
                    ' The assists shift only when a different player received the puck.
                    If puckcarrier <> vooffender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier, so on the next call in zone 4 his rating is
                    ' looked up as the passer's.
                    puckcarrier = vooffender
                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And _
                    (vooffender = vpen1check Or vooffender = vpen2check Or vooffender = vpen3check Or vooffender = vpen4check) Then
                    ' The interception in zone 3 still moves zone to 4, now held by the home side,
                    ' and the marker is drawn in home colours.
                    Passsound()
                    ' vpossession becomes False below and zone becomes 4. This flag can therefore
                    ' only meet the end-of-method check that needs a VPOWERPLAY flag and a zone
                    ' above 2.
                    delpengo = True
                    ' The steal uses the same three marker groups as the completed pass, drawn
                    ' with hraw(1) and homename colours.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        hhiwin.Text = hraw(1)
                        hhiwin.BackColor = homename.BackColor
                        hhiwin.ForeColor = homename.ForeColor
                        hhiwin.Visible = True
                        ' The line names only the passer and the defender, as on the zone-1 steal.
                        pxp.Text = puckcarrier + " passes it up, but " + passdefender + " takes the puck away in his own end..."
                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                        ' h3cwinhi, h3cwinlo or center moves to hmid in home colours.
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        center.Visible = False
                        hmid.Text = hraw(1)
                        hmid.BackColor = homename.BackColor
                        hmid.ForeColor = homename.ForeColor
                        hmid.Visible = True
                        pxp.Text = puckcarrier + " sends a pass into the attacking zone, but " + passdefender + " comes away with it..."
                    Else
                        ' When no earlier group is visible, h3lobb and h3circlelo are hidden and
                        ' hlowin is drawn for the home side.
                        h3lobb.Visible = False
                        h3circlelo.Visible = False
                        hlowin.Text = hraw(1)
                        hlowin.BackColor = homename.BackColor
                        hlowin.ForeColor = homename.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier + " passes into the attacking zone, but " + passdefender + " takes control..."
                    End If
                    ' zone is set to 4 for the steal too, so the home side takes the puck in the
                    ' zone the visitors were entering.
                    zone = 4
                    actiondice = True
                    vpossession = False
                    SwitchTab2()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The defender who stole the puck becomes carrier. On the next call, with
                    ' vpossession False, his rating is found in Homedefense.
                    puckcarrier = passdefender
                Else
                    ' This uses the same rating and tie rule as zone 1: strictly greater, or equal
                    ' with ComboBox5 index 1 and whitedice < 5.
                    If vpasserrating > hdefendrating Or vpasserrating = hdefendrating And TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' Neither name matches a penalty-check name here. The rating test, or its
                        ' tie rule, favoured the passer.
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhiwin.Text = vraw(1)
                            hhiwin.BackColor = visitorname.BackColor
                            hhiwin.ForeColor = visitorname.ForeColor
                            hhiwin.Visible = True
                            ' Example: a passer rated 7 against a defender rated 5, with
                            ' h3circlehi showing, gets this line, and the puck moves to hhiwin.
                            pxp.Text = puckcarrier + " passes through " + passdefender + ", " + vooffender + " goes on the attack..."
                            Passsound()
                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                            ' This is the same middle group as the unopposed pass, with center
                            ' included, landing on hmid.
                            h3cwinhi.Visible = False
                            h3cwinlo.Visible = False
                            center.Visible = False
                            hmid.Text = vraw(1)
                            hmid.BackColor = visitorname.BackColor
                            hmid.ForeColor = visitorname.ForeColor
                            hmid.Visible = True
                            pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + vooffender + " who's across the blue line on the attack..."
                            Passsound()
                        Else
                            ' Everything not caught above, including no visible zone-3 marker,
                            ' hides h3lobb and h3circlelo and draws hlowin.
                            h3lobb.Visible = False
                            h3circlelo.Visible = False
                            hlowin.Text = vraw(1)
                            hlowin.BackColor = visitorname.BackColor
                            hlowin.ForeColor = visitorname.ForeColor
                            hlowin.Visible = True
                            pxp.Text = puckcarrier + " skates by " + passdefender + " and passes to " + vooffender + " into the attacking zone..."
                            Passsound()
                        End If
                        ' A self-skate past the defender replaces the pass message, and the
                        ' assists stay as they were.
                        If puckcarrier = vooffender Then
                            ' The self-skate line names passdefender, since the carrier beat him
                            ' on ratings.
                            pxp.Text = puckcarrier + " skates the puck up, past " + passdefender + " into the attacking zone..."
                            Skatesound()
                        End If
                        ' A completed pass from zone 3 ends in zone 4, whether it went unopposed
                        ' or won on ratings.
                        zone = 4
                        SwitchTab1()
                        ' shotchance is raised for the visitors' next step in zone 4.
                        shotchance = True
                        If puckcarrier <> vooffender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        puckcarrier = vooffender
                    Else
                        ' This steal plays Skatesound, not the Passsound used on the other steal
                        ' paths in this method.
                        Skatesound()
                        delpengo = True
                        ' The same three marker groups as the completed pass are used here, drawn
                        ' in home colours.
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Then
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhiwin.Text = hraw(1)
                            hhiwin.BackColor = homename.BackColor
                            hhiwin.ForeColor = homename.ForeColor
                            hhiwin.Visible = True
                            ' vooffender is named as the intended receiver on this rating-based
                            ' steal, unlike the steal forced by a penalty-check name.
                            pxp.Text = puckcarrier + " passes it up towards " + vooffender + ", but " + passdefender + " takes the puck away in his own end..."
                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Then
                            h3cwinhi.Visible = False
                            h3cwinlo.Visible = False
                            center.Visible = False
                            hmid.Text = hraw(1)
                            hmid.BackColor = homename.BackColor
                            hmid.ForeColor = homename.ForeColor
                            hmid.Visible = True
                            pxp.Text = puckcarrier + " sends a pass for " + vooffender + " into the attacking zone, but " + passdefender + " comes away with it..."
                        Else
                            h3lobb.Visible = False
                            h3circlelo.Visible = False
                            hlowin.Text = hraw(1)
                            hlowin.BackColor = homename.BackColor
                            hlowin.ForeColor = homename.ForeColor
                            hlowin.Visible = True
                            pxp.Text = puckcarrier + " passes into the attacking zone, looking for " + vooffender + ", but " + passdefender + " takes control..."
                        End If
                        ' When the carrier was the receiver, the interception text becomes a
                        ' poke-check message.
                        If puckcarrier = vooffender Then
                            ' The poke-check line drops vooffender, since he is the same player as
                            ' the carrier.
                            pxp.Text = puckcarrier + " skates the puck up, but " + passdefender + " poke-checks it free in his own defensive end..."
                        End If
                        ' Zone is 4 after this turnover, and possession passes to the home side
                        ' below.
                        zone = 4
                        actiondice = True
                        ' vpossession False, with zone 4, lets the end-of-method check for a
                        ' VPOWERPLAY flag act on this steal.
                        vpossession = False
                        SwitchTab2()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The stealing defender, taken from Homedefense, becomes carrier for the
                        ' next home pass.
                        puckcarrier = passdefender
                    End If
                End If
            ElseIf zone = 4 Then
                ' One roll, made before any outcome is chosen, sets where the puck goes in every
                ' zone-4 path. The Select Case arms below cover only 1 through 6. Any other value
                ' would hide the old marker without showing a new one.
                Dim choices As Integer = Dice.Next(1, 7)
                ' The same three penalty-name outcomes apply inside zone 4 with no power-play
                ' condition. In each marker chain below only the first visible marker in the
                ' listed order is moved, so exactly one zone-4 marker should be showing. None of
                ' these chains has a final Else. If none of the eight markers is visible, nothing
                ' is drawn and pxp is left unchanged, but zone, tab, assists and carrier still
                ' update.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And _
                    (vooffender <> vpen1check And vooffender <> vpen2check And vooffender <> vpen3check And vooffender <> vpen4check) Then
                    'forward is in outside or inside spot...
                    If hhibb.Visible Then
                        ' hhibb is hidden before the roll is applied, so after this branch the
                        ' only marker drawn is the one the roll picks.
                        hhibb.Visible = False
                        ' From hhibb each roll has a one-in-six chance: 1 goes to hhiwin, 2 to
                        ' hhicircle, 3 to hmid, 4 to hcrease, 5 to hlowin and 6 to hlocircle.
                        Select Case choices
                            ' From hhibb each roll gives a different spot, so each of the six
                            ' destinations has a one-in-six chance.
                            Case 1
                                ' The receiver test sits inside each Case, so the pass or skate
                                ' wording, and its sound, both follow the roll that picks the
                                ' spot.
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " feeds the puck back to " + vooffender + " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the near point..."
                                    Skatesound()
                                End If
                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                            ' Example: choices 2 with hhibb showing hides hhibb and draws
                            ' hhicircle in visitor colours, with the near-circle line.
                            Case 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " chips the puck over to " + vooffender + " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the near circle..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " fires to " + vooffender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            ' Roll 4 is the only single roll from hhibb that reaches hcrease.
                            Case 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes into the slot for " + vooffender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free into the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            ' Rolls 5 and 6 send the puck to the hlo side spots, hlowin or
                            ' hlocircle, away from the hhibb side.
                            Case 5
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free across the ice, dangling through traffic to the far point..."
                                    Skatesound()
                                End If
                                hlowin.Text = vraw(1)
                                hlowin.BackColor = visitorname.BackColor
                                hlowin.ForeColor = visitorname.ForeColor
                                hlowin.Visible = True
                            Case 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck, looking for space at the far side..."
                                    Skatesound()
                                End If
                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                        End Select
                    ElseIf hlobb.Visible Then
                        ' The hlobb table is the hhibb table with the hhi and hlo spots swapped.
                        ' hmid and hcrease keep rolls 3 and 4.
                        hlobb.Visible = False
                        ' From hlobb the sides mirror hhibb: 1 goes to hlowin, 2 to hlocircle, 3
                        ' to hmid, 4 to hcrease, 5 to hhiwin and 6 to hhicircle.
                        Select Case choices
                            ' Example: choices 1 from hlobb draws hlowin, where the same roll from
                            ' hhibb draws hhiwin.
                            Case 1
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " feeds the puck back to " + vooffender + " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free back to the near point..."
                                    Skatesound()
                                End If
                                hlowin.Text = vraw(1)
                                hlowin.BackColor = visitorname.BackColor
                                hlowin.ForeColor = visitorname.ForeColor
                                hlowin.Visible = True
                            Case 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " chips the puck over to " + vooffender + " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                    Skatesound()
                                End If
                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 3
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " fires to " + vooffender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            Case 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes into the slot for " + vooffender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            ' Roll 5 sends the puck from hlobb across to hhiwin, mirroring roll 5
                            ' from hhibb, which reaches hlowin.
                            Case 5
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates back around the perimeter, looking for space..."
                                    Skatesound()
                                End If
                                hhiwin.Text = vraw(1)
                                hhiwin.BackColor = visitorname.BackColor
                                hhiwin.ForeColor = visitorname.ForeColor
                                hhiwin.Visible = True
                            Case 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck across the ice into space..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                        End Select
                    ElseIf hhicircle.Visible Or hlocircle.Visible Then
                        ' Both circle markers are hidden because either one may be the visible
                        ' one. The roll then chooses only between hmid and hcrease.
                        hhicircle.Visible = False
                        hlocircle.Visible = False
                        ' From either circle, rolls 1 to 3 go to hmid and 4 to 6 go to hcrease,
                        ' one half each. The circle's side is not kept.
                        Select Case choices
                            ' Example: choices 2 draws hmid and choices 5 draws hcrease, whichever
                            ' circle the puck came from.
                            Case 1 To 3
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes to " + vooffender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                            Case 4 To 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " chips a pass into the slot for " + vooffender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                        End Select
                    ElseIf hcrease.Visible Then
                        ' hcrease is hidden, and this roll never picks hcrease again, so a pass
                        ' from the crease always moves the puck away from it.
                        hcrease.Visible = False
                        ' From hcrease each pair of rolls, one third apiece, sends the puck out to
                        ' hhicircle, hlocircle or hmid.
                        Select Case choices
                            ' Rolls 1 and 2 send the puck to hhicircle. The three Case arms split
                            ' the six rolls evenly, two each.
                            Case 1 To 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes out to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes out to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 5 To 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes out to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hhiwin.Visible Then
                        ' From hhiwin the puck can reach hhicircle but never hlocircle, so it
                        ' stays on the hhi side or moves to the middle.
                        hhiwin.Visible = False
                        ' From hhiwin: 1 or 2 goes to hhicircle, 3 or 4 to hcrease, and 5 or 6 to
                        ' hmid, one third each.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " chips a pass to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends it in to " + vooffender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes to " + vooffender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hlowin.Visible Then
                        ' From hlowin the circle reached is hlocircle, mirroring the hhiwin table.
                        hlowin.Visible = False
                        ' From hlowin the odds are the same as from hhiwin on the other side: 1 or
                        ' 2 goes to hlocircle, 3 or 4 to hcrease, and 5 or 6 to hmid.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " chips a pass to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends it in to " + vooffender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the slot..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes to " + vooffender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the high slot..."
                                    Skatesound()
                                End If
                                hmid.Text = vraw(1)
                                hmid.BackColor = visitorname.BackColor
                                hmid.ForeColor = visitorname.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hmid.Visible Then
                        ' From hmid, rolls 1 or 2 go to hhicircle and rolls 5 or 6 go to
                        ' hlocircle, so the two circles are equally likely.
                        hmid.Visible = False
                        ' From hmid: 1 or 2 goes to hhicircle, worded as left side, 3 or 4 to
                        ' hcrease, and 5 or 6 to hlocircle, worded as right side.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes left side to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates up the left wing with the puck..."
                                    Skatesound()
                                End If
                                hhicircle.Text = vraw(1)
                                hhicircle.BackColor = visitorname.BackColor
                                hhicircle.ForeColor = visitorname.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " sends it in to " + vooffender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free to the slot with the puck..."
                                    Skatesound()
                                End If
                                hcrease.Text = vraw(1)
                                hcrease.BackColor = visitorname.BackColor
                                hcrease.ForeColor = visitorname.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> vooffender Then
                                    pxp.Text = puckcarrier + " passes right side to " + vooffender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free right side with the puck..."
                                    Skatesound()
                                End If
                                hlocircle.Text = vraw(1)
                                hlocircle.BackColor = visitorname.BackColor
                                hlocircle.ForeColor = visitorname.ForeColor
                                hlocircle.Visible = True
                        End Select
                    End If
                    ' A completed pass inside the attacking zone keeps zone at 4 and sets
                    ' shotchance again.
                    zone = 4
                    ' No roll table above draws hhibb or hlobb, so once the puck leaves either
                    ' spot, this method does not put it back there. SwitchTab1 is called again
                    ' although the visitors already held the puck.
                    SwitchTab1()
                    ' shotchance is raised on every completed zone-4 pass, even one that moves the
                    ' puck out to hhiwin or hlowin.
                    shotchance = True
                    If puckcarrier <> vooffender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier, and his rating is looked up afresh on the next
                    ' visitor pass.
                    puckcarrier = vooffender
                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And _
                    (vooffender = vpen1check Or vooffender = vpen2check Or vooffender = vpen3check Or vooffender = vpen4check) Then
                    ' An interception in zone 4 uses the same roll and the same marker moves as a
                    ' completed pass, drawn in home colours.
                    Passsound()
                    ' vpossession becomes False below and zone stays 4, so this flag meets the
                    ' possession and zone parts of the VPOWERPLAY check at the end.
                    delpengo = True
                    ' The steal chains follow the same roll table as the completed pass. They have
                    ' no self-skate wording, because vooffender is not named.
                    If hhibb.Visible Then
                        hhibb.Visible = False
                        Select Case choices
                            ' Example: hhibb showing with choices 1 draws hhiwin in home colours,
                            ' with the near-point steal line.
                            Case 1
                                pxp.Text = puckcarrier + " feeds the puck back to the near point, stolen by " + passdefender + "..."
                                hhiwin.Text = hraw(1)
                                hhiwin.BackColor = homename.BackColor
                                hhiwin.ForeColor = homename.ForeColor
                                hhiwin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier + " chips the puck over to the near circle, taken away by " + passdefender + "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier + " passes into the high slot, but it's taken away by " + passdefender + "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier + " passes into the slot, but it's stolen by " + passdefender + "..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but it's intercepted by " + passdefender + "..."
                                hlowin.Text = hraw(1)
                                hlowin.BackColor = homename.BackColor
                                hlowin.ForeColor = homename.ForeColor
                                hlowin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but it's intercepted by " + passdefender + "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                        End Select
                    ElseIf hlobb.Visible Then
                        ' The hlobb steal table gives each roll the same destination as the
                        ' completed pass from hlobb.
                        hlobb.Visible = False
                        Select Case choices
                            Case 1
                                pxp.Text = puckcarrier + " feeds the puck back to the near point, but it's taken by " + passdefender + "..."
                                hlowin.Text = hraw(1)
                                hlowin.BackColor = homename.BackColor
                                hlowin.ForeColor = homename.ForeColor
                                hlowin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier + " chips the puck over to the near circle, intercepted by " + passdefender + "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier + " fires to the high slot, but it's well defended by " + passdefender + " who controls..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier + " passes into the slot, but " + passdefender + " is there with the intercept!..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but " + passdefender + " is there with the intercept..."
                                hhiwin.Text = hraw(1)
                                hhiwin.BackColor = homename.BackColor
                                hhiwin.ForeColor = homename.ForeColor
                                hhiwin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but " + passdefender + " takes it away..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                        End Select
                    ElseIf hhicircle.Visible Or hlocircle.Visible Then
                        ' Either circle leads to hmid on rolls 1 to 3 or to hcrease on rolls 4 to
                        ' 6, now in home colours.
                        hhicircle.Visible = False
                        hlocircle.Visible = False
                        Select Case choices
                            Case 1 To 3
                                pxp.Text = puckcarrier + " passes to the high slot, but " + passdefender + " is there with the steal..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                            Case 4 To 6
                                pxp.Text = puckcarrier + " chips a pass into the slot, but " + passdefender + " takes it away..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                        End Select
                    ElseIf hcrease.Visible Then
                        ' From hcrease the three steal lines are identical, so only the
                        ' destination shows which roll came up.
                        hcrease.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hhiwin.Visible Then
                        ' This is the same table as the completed pass from hhiwin: hhicircle,
                        ' then hcrease, then hmid.
                        hhiwin.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass taken away by " + passdefender + "..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but " + passdefender + " comes away with the steal..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes into the high slot, stolen by " + passdefender + "..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hlowin.Visible Then
                        ' From hlowin the steal goes to hlocircle, hcrease or hmid, one third
                        ' each, as on the completed pass.
                        hlowin.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass stolen away by " + passdefender + "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but it's stolen by " + passdefender + "..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes to the high slot, but " + passdefender + " is there with the steal..."
                                hmid.Text = hraw(1)
                                hmid.BackColor = homename.BackColor
                                hmid.ForeColor = homename.ForeColor
                                hmid.Visible = True
                        End Select
                    ElseIf hmid.Visible Then
                        ' From hmid the left-side and right-side wording again pairs with
                        ' hhicircle and hlocircle.
                        hmid.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " passes left side, but " + passdefender + " is there with the steal..."
                                hhicircle.Text = hraw(1)
                                hhicircle.BackColor = homename.BackColor
                                hhicircle.ForeColor = homename.ForeColor
                                hhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but " + passdefender + " knocks the puck away..."
                                hcrease.Text = hraw(1)
                                hcrease.BackColor = homename.BackColor
                                hcrease.ForeColor = homename.ForeColor
                                hcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes right side, intercepted by " + passdefender + "..."
                                hlocircle.Text = hraw(1)
                                hlocircle.BackColor = homename.BackColor
                                hlocircle.ForeColor = homename.ForeColor
                                hlocircle.Visible = True
                        End Select
                    End If
                    ' Zone stays 4 while possession passes to the home side.
                    zone = 4
                    actiondice = True
                    ' vpossession False hands the next call to the home half, starting from zone 4
                    ' if nothing else changes zone in between.
                    vpossession = False
                    SwitchTab2()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The defender from Homedefense becomes carrier, and the next home pass starts
                    ' from zone 4.
                    puckcarrier = passdefender
                Else
                    'not break-aways
                    If vpasserrating > hdefendrating Or vpasserrating = hdefendrating And TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' This path is reached when the passer's rating beats the defender's under
                        ' the same tie rule as zone 1. The marker moves follow the same roll table
                        ' as the unopposed pass above.
                        If hhibb.Visible Then
                            ' Reaching this chain means neither name matched a penalty-check name
                            ' and the rating test favoured the passer. The hhibb table is the one
                            ' used on the unopposed pass.
                            hhibb.Visible = False
                            Select Case choices
                                Case 1
                                    If puckcarrier <> vooffender Then
                                        ' Example: a passer rated 9 against a defender rated 9,
                                        ' with ComboBox5 at index 1 and whitedice 2, wins the tie.
                                        ' choices 1 then gives this line and draws hhiwin.
                                        pxp.Text = puckcarrier + " feeds the puck past " + passdefender + ", back to " + vooffender + " at the near point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck back to the near point..."
                                        Skatesound()
                                    End If
                                    hhiwin.Text = vraw(1)
                                    hhiwin.BackColor = visitorname.BackColor
                                    hhiwin.ForeColor = visitorname.ForeColor
                                    hhiwin.Visible = True
                                Case 2
                                    If puckcarrier <> vooffender Then
                                        ' Each Case in the rating path names passdefender in its
                                        ' pass line, since the pass went past him.
                                        pxp.Text = puckcarrier + " chips the puck past " + passdefender + " over to " + vooffender + " in the near circle..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                        Skatesound()
                                    End If
                                    hhicircle.Text = vraw(1)
                                    hhicircle.BackColor = visitorname.BackColor
                                    hhicircle.ForeColor = visitorname.ForeColor
                                    hhicircle.Visible = True
                                Case 3
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " fires through " + passdefender + " to " + vooffender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free to the high slot with the puck..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                                Case 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " into the slot for " + vooffender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                                Case 5
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass through " + passdefender + " for " + vooffender + " at the far point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck, up and over to the far point..."
                                        Skatesound()
                                    End If
                                    hlowin.Text = vraw(1)
                                    hlowin.BackColor = visitorname.BackColor
                                    hlowin.ForeColor = visitorname.ForeColor
                                    hlowin.Visible = True
                                Case 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass wide of " + passdefender + ", over for " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free over the far side, protecting the puck..."
                                        Skatesound()
                                    End If
                                    hlocircle.Text = vraw(1)
                                    hlocircle.BackColor = visitorname.BackColor
                                    hlocircle.ForeColor = visitorname.ForeColor
                                    hlocircle.Visible = True
                            End Select
                        ElseIf hlobb.Visible Then
                            ' The hlobb table here matches the unopposed hlobb table, with
                            ' passdefender added to each pass line.
                            hlobb.Visible = False
                            Select Case choices
                                Case 1
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " feeds the puck past " + passdefender + ", over to " + vooffender + " at the near point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free to the near point..."
                                        Skatesound()
                                    End If
                                    hlowin.Text = vraw(1)
                                    hlowin.BackColor = visitorname.BackColor
                                    hlowin.ForeColor = visitorname.ForeColor
                                    hlowin.Visible = True
                                Case 2
                                    If puckcarrier <> vooffender Then
                                        ' Roll 2 from hlobb reaches hlocircle, the near circle on
                                        ' the hlo side.
                                        pxp.Text = puckcarrier + " chips the puck beyond the reach of " + passdefender + ", over to " + vooffender + " in the near circle..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                        Skatesound()
                                    End If
                                    hlocircle.Text = vraw(1)
                                    hlocircle.BackColor = visitorname.BackColor
                                    hlocircle.ForeColor = visitorname.ForeColor
                                    hlocircle.Visible = True
                                Case 3
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " fires through " + passdefender + " to " + vooffender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                                Case 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes into the slot past " + passdefender + " for " + vooffender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                                Case 5
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass around " + passdefender + " for " + vooffender + " at the far point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free through traffic, looking for space at the far point..."
                                        Skatesound()
                                    End If
                                    hhiwin.Text = vraw(1)
                                    hhiwin.BackColor = visitorname.BackColor
                                    hhiwin.ForeColor = visitorname.ForeColor
                                    hhiwin.Visible = True
                                Case 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass through " + passdefender + " for " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " dangles past " + passdefender + " and skates all the way to the far side..."
                                        Skatesound()
                                    End If
                                    hhicircle.Text = vraw(1)
                                    hhicircle.BackColor = visitorname.BackColor
                                    hhicircle.ForeColor = visitorname.ForeColor
                                    hhicircle.Visible = True
                            End Select
                        ElseIf hhicircle.Visible Or hlocircle.Visible Then
                            ' Both circles are hidden before the roll chooses hmid or hcrease, as
                            ' on the unopposed pass.
                            hhicircle.Visible = False
                            hlocircle.Visible = False
                            Select Case choices
                                Case 1 To 3
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " to " + vooffender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free to the high slot..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                                Case 4 To 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " into the slot for " + vooffender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free into the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                            End Select
                        ElseIf hcrease.Visible Then
                            ' From hcrease the roll sends the puck out to hhicircle, hlocircle or
                            ' hmid, never back to hcrease.
                            hcrease.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hhicircle.Text = vraw(1)
                                    hhicircle.BackColor = visitorname.BackColor
                                    hhicircle.ForeColor = visitorname.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hlocircle.Text = vraw(1)
                                    hlocircle.BackColor = visitorname.BackColor
                                    hlocircle.ForeColor = visitorname.ForeColor
                                    hlocircle.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                            End Select
                        ElseIf hhiwin.Visible Then
                            ' From hhiwin, rolls 1 and 2 reach hhicircle, 3 and 4 reach hcrease,
                            ' and 5 and 6 reach hmid.
                            hhiwin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hhicircle.Text = vraw(1)
                                    hhicircle.BackColor = visitorname.BackColor
                                    hhicircle.ForeColor = visitorname.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends it in around " + passdefender + " to " + vooffender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " to " + vooffender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                            End Select
                        ElseIf hlowin.Visible Then
                            ' From hlowin the circle reached is hlocircle, mirroring the hhiwin
                            ' table.
                            hlowin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hlocircle.Text = vraw(1)
                                    hlocircle.BackColor = visitorname.BackColor
                                    hlocircle.ForeColor = visitorname.ForeColor
                                    hlocircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends it past " + passdefender + " in to " + vooffender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " to " + vooffender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    hmid.Text = vraw(1)
                                    hmid.BackColor = visitorname.BackColor
                                    hmid.ForeColor = visitorname.ForeColor
                                    hmid.Visible = True
                            End Select
                        ElseIf hmid.Visible Then
                            ' From hmid the left-side wording pairs with hhicircle and the
                            ' right-side wording with hlocircle.
                            hmid.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes left side, past " + passdefender + " to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    hhicircle.Text = vraw(1)
                                    hhicircle.BackColor = visitorname.BackColor
                                    hhicircle.ForeColor = visitorname.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " sends it past " + passdefender + " in to " + vooffender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    hcrease.Text = vraw(1)
                                    hcrease.BackColor = visitorname.BackColor
                                    hcrease.ForeColor = visitorname.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> vooffender Then
                                        pxp.Text = puckcarrier + " passes right side, through " + passdefender + " to " + vooffender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free right side with the puck..."
                                        Skatesound()
                                    End If
                                    hlocircle.Text = vraw(1)
                                    hlocircle.BackColor = visitorname.BackColor
                                    hlocircle.ForeColor = visitorname.ForeColor
                                    hlocircle.Visible = True
                            End Select
                        End If
                        ' A pass won on ratings in zone 4 keeps the zone at 4 and raises
                        ' shotchance, exactly as the unopposed pass does.
                        zone = 4
                        SwitchTab1()
                        shotchance = True
                        If puckcarrier <> vooffender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' The receiver becomes carrier after the assist shift has recorded the
                        ' passer.
                        puckcarrier = vooffender
                    Else
                        ' The rating test failed, so every marker move below is drawn for the home
                        ' side, with the same roll table as a completed pass.
                        Passsound()
                        delpengo = True
                        ' The failed rating test uses the hhibb roll table again, drawn with
                        ' hraw(1) and homename colours.
                        If hhibb.Visible Then
                            hhibb.Visible = False
                            Select Case choices
                                Case 1
                                    ' These lines name vooffender as the intended receiver, unlike
                                    ' the steals forced by a penalty-check name.
                                    pxp.Text = puckcarrier + " feeds the puck back to the near point for " + vooffender + ", stolen by " + passdefender + "..."
                                    hhiwin.Text = hraw(1)
                                    hhiwin.BackColor = homename.BackColor
                                    hhiwin.ForeColor = homename.ForeColor
                                    hhiwin.Visible = True
                                Case 2
                                    pxp.Text = puckcarrier + " chips the puck over to the near circle for " + vooffender + ", taken away by " + passdefender + "..."
                                    hhicircle.Text = hraw(1)
                                    hhicircle.BackColor = homename.BackColor
                                    hhicircle.ForeColor = homename.ForeColor
                                    hhicircle.Visible = True
                                Case 3
                                    pxp.Text = puckcarrier + " passes into the high slot for " + vooffender + ", but it's taken away by " + passdefender + "..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                                Case 4
                                    pxp.Text = puckcarrier + " passes into the slot for " + vooffender + ", but it's stolen by " + passdefender + "..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                                Case 5
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + ", but it's intercepted by " + passdefender + "..."
                                    hlowin.Text = hraw(1)
                                    hlowin.BackColor = homename.BackColor
                                    hlowin.ForeColor = homename.ForeColor
                                    hlowin.Visible = True
                                Case 6
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + ", but it's intercepted by " + passdefender + "..."
                                    hlocircle.Text = hraw(1)
                                    hlocircle.BackColor = homename.BackColor
                                    hlocircle.ForeColor = homename.ForeColor
                                    hlocircle.Visible = True
                            End Select
                            ' This is checked inside each marker branch here. When the carrier was
                            ' also the receiver, the line becomes a plain intercepted-pass
                            ' message.
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hlobb.Visible Then
                            ' The hlobb steal table gives each roll the same destination as the
                            ' completed pass from hlobb.
                            hlobb.Visible = False
                            Select Case choices
                                Case 1
                                    pxp.Text = puckcarrier + " feeds the puck back to the near point for " + vooffender + ", but it's taken by " + passdefender + "..."
                                    hlowin.Text = hraw(1)
                                    hlowin.BackColor = homename.BackColor
                                    hlowin.ForeColor = homename.ForeColor
                                    hlowin.Visible = True
                                Case 2
                                    pxp.Text = puckcarrier + " chips the puck over to the near circle for " + vooffender + ", intercepted by " + passdefender + "..."
                                    hlocircle.Text = hraw(1)
                                    hlocircle.BackColor = homename.BackColor
                                    hlocircle.ForeColor = homename.ForeColor
                                    hlocircle.Visible = True
                                Case 3
                                    pxp.Text = puckcarrier + " fires to the high slot for " + vooffender + ", but it's well defended by " + passdefender + " who controls..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                                Case 4
                                    pxp.Text = puckcarrier + " passes into the slot for " + vooffender + ", but " + passdefender + " is there with the intercept!..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                                Case 5
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + ", but " + passdefender + " is there with the intercept..."
                                    hhiwin.Text = hraw(1)
                                    hhiwin.BackColor = homename.BackColor
                                    hhiwin.ForeColor = homename.ForeColor
                                    hhiwin.Visible = True
                                Case 6
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + vooffender + ", but " + passdefender + " takes it away..."
                                    hhicircle.Text = hraw(1)
                                    hhicircle.BackColor = homename.BackColor
                                    hhicircle.ForeColor = homename.ForeColor
                                    hhicircle.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hhicircle.Visible Or hlocircle.Visible Then
                            ' Either circle leads to hmid on rolls 1 to 3 or to hcrease on rolls 4
                            ' to 6, in home colours.
                            hhicircle.Visible = False
                            hlocircle.Visible = False
                            Select Case choices
                                Case 1 To 3
                                    pxp.Text = puckcarrier + " passes to the high slot for " + vooffender + ", but " + passdefender + " is there with the steal..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                                Case 4 To 6
                                    pxp.Text = puckcarrier + " chips a pass into the slot for " + vooffender + ", but " + passdefender + " takes it away..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hcrease.Visible Then
                            ' From hcrease the three steal lines are identical, so only the
                            ' destination differs by roll.
                            hcrease.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " looks for " + vooffender + ", but has his pass stolen by " + passdefender + "..."
                                    hhicircle.Text = hraw(1)
                                    hhicircle.BackColor = homename.BackColor
                                    hhicircle.ForeColor = homename.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " looks for " + vooffender + ", but has his pass stolen by " + passdefender + "..."
                                    hlocircle.Text = hraw(1)
                                    hlocircle.BackColor = homename.BackColor
                                    hlocircle.ForeColor = homename.ForeColor
                                    hlocircle.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " looks for " + vooffender + ", but has his pass stolen by " + passdefender + "..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hhiwin.Visible Then
                            ' From hhiwin the steal goes to hhicircle, hcrease or hmid.
                            hhiwin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " looks for " + vooffender + ", but has his pass taken away by " + passdefender + "..."
                                    hhicircle.Text = hraw(1)
                                    hhicircle.BackColor = homename.BackColor
                                    hhicircle.ForeColor = homename.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + vooffender + ", but " + passdefender + " comes away with the steal..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes into the high slot for " + vooffender + ", stolen by " + passdefender + "..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hlowin.Visible Then
                            ' From hlowin the steal goes to hlocircle, hcrease or hmid.
                            hlowin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " feeds for " + vooffender + ", but has his pass stolen away by " + passdefender + "..."
                                    hlocircle.Text = hraw(1)
                                    hlocircle.BackColor = homename.BackColor
                                    hlocircle.ForeColor = homename.ForeColor
                                    hlocircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + vooffender + ", but it's stolen by " + passdefender + "..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes to the high slot for " + vooffender + ", but " + passdefender + " is there with the steal..."
                                    hmid.Text = hraw(1)
                                    hmid.BackColor = homename.BackColor
                                    hmid.ForeColor = homename.ForeColor
                                    hmid.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        ElseIf hmid.Visible Then
                            ' From hmid the steal goes to hhicircle, hcrease or hlocircle.
                            hmid.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " passes left side for " + vooffender + ", but " + passdefender + " is there with the steal..."
                                    hhicircle.Text = hraw(1)
                                    hhicircle.BackColor = homename.BackColor
                                    hhicircle.ForeColor = homename.ForeColor
                                    hhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + vooffender + ", but " + passdefender + " knocks the puck away..."
                                    hcrease.Text = hraw(1)
                                    hcrease.BackColor = homename.BackColor
                                    hcrease.ForeColor = homename.ForeColor
                                    hcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes right side for " + vooffender + ", intercepted by " + passdefender + "..."
                                    hlocircle.Text = hraw(1)
                                    hlocircle.BackColor = homename.BackColor
                                    hlocircle.ForeColor = homename.ForeColor
                                    hlocircle.Visible = True
                            End Select
                            If puckcarrier = vooffender Then
                                pxp.Text = puckcarrier + " fires a pass, but it's intercepted by " + passdefender + "..."
                            End If
                        End If
                        ' Zone stays 4 after this turnover, with the home side now holding the
                        ' puck.
                        zone = 4
                        actiondice = True
                        ' vpossession False hands the next call to the home half, with zone still
                        ' 4.
                        vpossession = False
                        SwitchTab2()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The stealing defender becomes carrier, and his name is found in
                        ' Homedefense on the next home pass.
                        puckcarrier = passdefender
                    End If
                End If
            Else
                ' This path is reached for zone 2, and for zone 1 when a VPOWERPLAY flag or ycheck
                ' is set. It also catches any zone value other than 1, 3 or 4. Every outcome here
                ' sets zone to 4, so a completed pass lands directly in the attacking zone with
                ' shotchance set.
                If (passdefender = hpen1check Or passdefender = hpen2check Or passdefender = hpen3check Or passdefender = hpen4check) And _
                    (vooffender <> vpen1check And vooffender <> vpen2check And vooffender <> vpen3check And vooffender <> vpen4check) Then
                    ' High-side markers (v2hibb, v2circlehi, vhibb, vhicircle, vhiwin) move to
                    ' hhiwin. The middle group (v2cwinhi, v2cwinlo, center, vcrease, vmid) moves
                    ' to hmid. Anything else, including no visible marker, moves to hlowin after
                    ' the low-side group is hidden.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Or vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Then
                        ' All five high-group markers are hidden, not just the one that was seen,
                        ' so none of them stays showing beside the new hhiwin.
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        vhibb.Visible = False
                        vhicircle.Visible = False
                        vhiwin.Visible = False
                        hhiwin.Text = vraw(1)
                        hhiwin.BackColor = visitorname.BackColor
                        hhiwin.ForeColor = visitorname.ForeColor
                        hhiwin.Visible = True
                        ' Here the self-skate choice is made inside each marker branch, with its
                        ' own line and sound, and not by a separate test after the chain.
                        If puckcarrier <> vooffender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who attacks down the left wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " cuts up ice, racing with speed up the left wing, into the attacking zone..."
                            Skatesound()
                        End If
                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then
                        ' The whole middle group is hidden before hmid is drawn.
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        hmid.Text = vraw(1)
                        hmid.BackColor = visitorname.BackColor
                        hmid.ForeColor = visitorname.ForeColor
                        hmid.Visible = True
                        If puckcarrier <> vooffender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who cuts across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " races up the middle of the ice with space... all the way in..."
                            Skatesound()
                        End If
                    Else
                        ' vmid is hidden in this group as well as in the middle group, so it is
                        ' cleared whichever of the two arms runs.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        vlocircle.Visible = False
                        vlobb.Visible = False
                        vmid.Visible = False
                        vlowin.Visible = False
                        hlowin.Text = vraw(1)
                        hlowin.BackColor = visitorname.BackColor
                        hlowin.ForeColor = visitorname.ForeColor
                        hlowin.Visible = True
                        If puckcarrier <> vooffender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who attacks down the right wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " skates free with the puck, racing up the right wing, leading the attack..."
                            Skatesound()
                        End If
                    End If
                    ' The puck skips zone 3 entirely on this path.
                    zone = 4
                    ' SwitchTab1 keeps the visitors' tab for the attack in zone 4.
                    SwitchTab1()
                    ' shotchance is raised because this path ends in zone 4, even when the pass
                    ' started in zone 1 or 2.
                    shotchance = True
                    If puckcarrier <> vooffender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier after the assists have recorded the passer.
                    puckcarrier = vooffender
                ElseIf passdefender <> hpen1check And passdefender <> hpen2check And passdefender <> hpen3check And passdefender <> hpen4check And _
                    (vooffender = vpen1check Or vooffender = vpen2check Or vooffender = vpen3check Or vooffender = vpen4check) Then
                    ' An interception on the long pass still moves zone to 4, now held by the home
                    ' side. The same three marker groups decide where the home marker appears.
                    Passsound()
                    ' Zone 4 and vpossession False after this steal meet the zone and possession
                    ' parts of the VPOWERPLAY check at the end.
                    delpengo = True
                    ' The steal hides the same high group and draws hhiwin, now in home colours.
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
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " comes away with it in his own end..."
                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then
                        ' The middle group is hidden before hmid is drawn for the home side.
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vcrease.Visible = False
                        vmid.Visible = False
                        hmid.Text = hraw(1)
                        hmid.BackColor = homename.BackColor
                        hmid.ForeColor = homename.ForeColor
                        hmid.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " gains the puck in his own end..."
                    Else
                        ' This low group lists five markers and does not include vmid.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        vlocircle.Visible = False
                        vlobb.Visible = False
                        vlowin.Visible = False
                        hlowin.Text = hraw(1)
                        hlowin.BackColor = homename.BackColor
                        hlowin.ForeColor = homename.ForeColor
                        hlowin.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " steals the pass in his own end..."
                    End If
                    ' A steal on the long pass ends in zone 4, the same zone a completed long pass
                    ' reaches.
                    zone = 4
                    actiondice = True
                    vpossession = False
                    SwitchTab2()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The stealing defender, from Homedefense, becomes carrier.
                    puckcarrier = passdefender
                Else
                    ' This uses the visitor tie rule again: strictly greater, or equal with
                    ' ComboBox5 index 1 and whitedice < 5.
                    If vpasserrating > hdefendrating Or vpasserrating = hdefendrating And TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' Ratings decided here. The marker groups and targets match the unopposed
                        ' long pass.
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
                            If puckcarrier <> vooffender Then
                                ' Example: a passer rated 6 against a defender rated 4, with vhibb
                                ' showing, gets this line, and hhiwin is drawn in visitor colours.
                                pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who races by " + passdefender + " and attacks down the left wing..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " bursts in with speed down the left wing..."
                                Skatesound()
                            End If
                        ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Or vcrease.Visible = True Or vmid.Visible = True Then
                            ' The middle group, center included, lands on hmid.
                            v2cwinhi.Visible = False
                            v2cwinlo.Visible = False
                            center.Visible = False
                            vcrease.Visible = False
                            vmid.Visible = False
                            hmid.Text = vraw(1)
                            hmid.BackColor = visitorname.BackColor
                            hmid.ForeColor = visitorname.ForeColor
                            hmid.Visible = True
                            If puckcarrier <> vooffender Then
                                pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who cuts around " + passdefender + ", across the blue line on the attack..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " stickhandles past " + passdefender + " and bursts in with speed..."
                                Skatesound()
                            End If
                        Else
                            ' The five low markers are hidden before hlowin is drawn.
                            v2lobb.Visible = False
                            v2circlelo.Visible = False
                            vlocircle.Visible = False
                            vlobb.Visible = False
                            vlowin.Visible = False
                            hlowin.Text = vraw(1)
                            hlowin.BackColor = visitorname.BackColor
                            hlowin.ForeColor = visitorname.ForeColor
                            hlowin.Visible = True
                            If puckcarrier <> vooffender Then
                                pxp.Text = puckcarrier + " fires a long pass deep to " + vooffender + ", who gets by " + passdefender + " and attacks down the right wing..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " bursts in with speed down the right wing..."
                                Skatesound()
                            End If
                        End If
                        ' A completed pass on this path lands in zone 4 whatever zone it started
                        ' from.
                        zone = 4
                        SwitchTab1()
                        shotchance = True
                        If puckcarrier <> vooffender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' The receiver becomes carrier after the assist shift.
                        puckcarrier = vooffender
                    Else
                        ' This arm is reached when the rating test or the tie rule failed. A
                        ' passISstolen pass rated -10000 normally lands here.
                        Passsound()
                        delpengo = True
                        ' The failed long pass uses the same three groups as the completed one,
                        ' drawn with hraw(1) and homename colours.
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
                            pxp.Text = puckcarrier + " sends one deep, but " + passdefender + " comes away with it in his own end..."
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
                            pxp.Text = puckcarrier + " fires a long pass for a linemate, but " + passdefender + " gains the puck in his own end instead..."
                        Else
                            ' With no earlier group visible, the five low markers are hidden and
                            ' hlowin is drawn for the home side.
                            v2lobb.Visible = False
                            v2circlelo.Visible = False
                            vlocircle.Visible = False
                            vlobb.Visible = False
                            vlowin.Visible = False
                            hlowin.Text = hraw(1)
                            hlowin.BackColor = homename.BackColor
                            hlowin.ForeColor = homename.ForeColor
                            hlowin.Visible = True
                            pxp.Text = puckcarrier + " fires a long pass off the mark, and " + passdefender + " steals it in his own end..."
                        End If
                        ' When the carrier was also the receiver, the interception message is
                        ' replaced with the home-run pass line.
                        If puckcarrier = vooffender Then
                            pxp.Text = puckcarrier + " goes for the home run pass, but it's taken away deep down ice by " + passdefender + "..."
                        End If
                        ' Every outcome of this branch, completed or intercepted, sets zone to 4.
                        zone = 4
                        actiondice = True
                        ' vpossession False hands the next call to the home half, which starts in
                        ' zone 4 if nothing else changes zone first.
                        vpossession = False
                        SwitchTab2()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The defender from Homedefense becomes the carrier.
                        puckcarrier = passdefender
                    End If
                End If
            End If
        Else
            'not vpossession
            passdefender = visitordefense(0, whitedice).Value
            ' In the home half the dice swap roles. whitedice picks the visitor defender in
            ' passdefender, and yellowdice picks the home receiver, which is held in odefender.
            odefender = Homeoffense(0, yellowdice).Value
            ' This is the same skip rule for visitor defenders. At least one usable entry must
            ' exist or the loop never ends, and each name needs at least one character for
            ' Substring(0, 1).
            If vdstatus(whitedice) = "OUT" Or passdefender.Substring(0, 1) = " " Then
                ' Example: whitedice 9, with slot 9 unusable, steps to 10, wraps to 0, and slot 0
                ' is tested next.
                Do Until vdstatus(whitedice) <> "OUT" And passdefender.Substring(0, 1) <> " "
                    ' In this half whitedice is the visitor defender's slot, so the home tie rule
                    ' later compares the defender's slot with 5, not the receiver's.
                    whitedice += 1
                    ' The wrap comes before the read below, so visitordefense is never indexed at
                    ' 10 here.
                    If whitedice = 10 Then whitedice = 0
                    ' The name follows the slot, so the loop test checks status and name for the
                    ' same slot.
                    passdefender = visitordefense(0, whitedice).Value
                Loop
            End If
            ' This is the same forward, wrapping search over home forwards. yellowdice keeps the
            ' slot it settles on after the method returns.
            If hostatus(yellowdice) = "OUT" Or odefender.Substring(0, 1) = " " Then
                Do Until hostatus(yellowdice) <> "OUT" And odefender.Substring(0, 1) <> " "
                    ' yellowdice advances one slot per turn while picking the home receiver.
                    yellowdice += 1
                    ' The reset keeps hostatus and Homeoffense indexed inside 0 to 9.
                    If yellowdice = 10 Then yellowdice = 0
                    ' odefender is reread so the next test sees the new slot's name.
                    odefender = Homeoffense(0, yellowdice).Value
                Loop
            End If
            ' Only the home passer and visitor defender ratings are filled in this half, so the
            ' other two stay 0.
            vpasserrating = 0
            ' Each lookup chain below ends in an Else, so hpasserrating and vdefendrating always
            ' get a value on a home pass.
            hpasserrating = 0
            vdefendrating = 0
            hdefendrating = 0

            ' The home carrier's rating comes from index 3 of the first matching entry, searching
            ' home defense before home offense. A name found in neither list gets Homeoffense(3,
            ' 9).
            If puckcarrier = Homedefense(0, 0).Value Then
                ' Row 0 of Homedefense is matched with the carrier and row 3 supplies his rating,
                ' so a name and its rating must share a column.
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
                ' Column 9 of the defense list is still tested by name, because a miss here goes
                ' on to Homeoffense.
                hpasserrating = Homedefense(3, 9).Value
            ElseIf puckcarrier = Homeoffense(0, 0).Value Then
                ' Homeoffense is searched only after all ten Homedefense names miss, so a player
                ' in both arrays passes with his Homedefense rating.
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
                ' A carrier in Homeoffense column 9 and a name that matches nothing both end here
                ' with Homeoffense(3, 9).
                hpasserrating = Homeoffense(3, 9).Value
            End If

            ' passdefender came from visitordefense at whitedice, so it matches its own slot
            ' unless an earlier slot repeats the name.
            If passdefender = visitordefense(0, 0).Value Then
                ' passdefender is compared only with visitordefense names, since it was drawn from
                ' that array above.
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
                ' Column 9 is the default, which is also the correct rating for a defender drawn
                ' from column 9.
                vdefendrating = visitordefense(3, 9).Value
            End If

            'if a pass is stolen, the passer gets a new rating
            If passISstolen Then
                ' The flag is cleared even when the penalty-name tests decide the pass, so it
                ' affects only this call.
                passISstolen = False
                ' At -10000 the home passer loses the rating test to any visitor defender rated
                ' above -10000. At exactly -10000 the tie rule applies.
                hpasserrating = -10000
            End If
            ' When both the visitor defender and the home receiver match a penalty-check name, the
            ' puck is dumped and none of the updates below run. Visual Basic names are not
            ' case-sensitive, so DumpthePuck and Dumpthepuck are the same method.
            If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
                And (odefender = hpen1check Or odefender = hpen2check Or odefender = hpen3check Or odefender = hpen4check) Then
                ' On this path the method changes no zone, possession, tab, marker, assist or
                ' carrier. After DumpthePuck returns, only the checks at the end of the method
                ' run.
                DumpthePuck()
            ElseIf zone = 4 And HPOWERPLAY = False And HPOWERPLAY2 = False And ycheck = False Then
                ' Zone 4 reaches this block only with both HPOWERPLAY flags False and ycheck
                ' False. Otherwise zone 4, like zone 3, drops to the final Else of the home half,
                ' which sends the puck straight to zone 1. In this first case the marker chain has
                ' no final Else. With no zone-4 marker visible, nothing is drawn, yet zone, tab,
                ' assists and carrier still update.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And _
                (odefender <> hpen1check And odefender <> hpen2check And odefender <> hpen3check And odefender <> hpen4check) Then
                    'forward is in outside or inside spot...
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        ' Marker moves: hhibb or hhiwin go to v2circlehi, hhicircle or hcrease go
                        ' to v2cwinhi, hmid or hlocircle go to v2cwinlo, and hlowin or hlobb go to
                        ' v2circlelo.
                        hhibb.Visible = False
                        ' hhiwin is hidden together with hhibb, whichever was showing, and both
                        ' give way to v2circlehi.
                        hhiwin.Visible = False
                        ' hraw(1) and the homename colours mark the home side as still holding the
                        ' puck.
                        v2circlehi.Text = hraw(1)
                        v2circlehi.BackColor = homename.BackColor
                        v2circlehi.ForeColor = homename.ForeColor
                        v2circlehi.Visible = True
                        ' The line is built while puckcarrier still names the passer.
                        pxp.Text = puckcarrier + " passes deep up to " + odefender + " across center ice..."
                        Passsound()
                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        ' hhicircle or hcrease maps to v2cwinhi.
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = hraw(1)
                        v2cwinhi.BackColor = homename.BackColor
                        v2cwinhi.ForeColor = homename.ForeColor
                        v2cwinhi.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass to " + odefender + " across center ice..."
                        Passsound()
                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        ' hmid or hlocircle maps to v2cwinlo.
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = hraw(1)
                        v2cwinlo.BackColor = homename.BackColor
                        v2cwinlo.ForeColor = homename.ForeColor
                        v2cwinlo.Visible = True
                        pxp.Text = puckcarrier + " wires a long pass up to " + odefender + " across center ice..."
                        Passsound()
                    ElseIf hlowin.Visible = True Or hlobb.Visible = True Then
                        ' hlowin and hlobb are the last pair. With none of the eight zone-4
                        ' markers visible, nothing is drawn and no sound plays from this chain.
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = hraw(1)
                        v2circlelo.BackColor = homename.BackColor
                        v2circlelo.ForeColor = homename.ForeColor
                        v2circlelo.Visible = True
                        pxp.Text = puckcarrier + " passes deep down the wing to " + odefender + " across center ice..."
                        Passsound()
                    End If
                    ' A self-skate replaces the pass message, and no assist is recorded below.
                    If puckcarrier = odefender Then
                        ' This replaces whatever line the marker branch wrote, and it runs even if
                        ' no marker branch matched.
                        pxp.Text = puckcarrier + " sees an opening and cuts up ice with space, across the center stripe..."
                        ' Skatesound follows the Passsound of the marker branch, so a self-skate
                        ' plays both sounds.
                        Skatesound()
                    End If
                    ' A completed long pass out of zone 4 lands in zone 2. SwitchTab2 keeps the
                    ' home side's tab, and actiondice is set rather than shotchance.
                    zone = 2
                    ' SwitchTab2 keeps the home tab, matching vpossession, which this path leaves
                    ' False.
                    SwitchTab2()
                    ' Only actiondice is raised on the long pass into zone 2, just as the
                    ' visitors' long pass into zone 3 raises only actiondice.
                    actiondice = True
                    If puckcarrier <> odefender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier after the assist shift.
                    puckcarrier = odefender
                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And _
                    (odefender = hpen1check Or odefender = hpen2check Or odefender = hpen3check Or odefender = hpen4check) Then
                    ' The home receiver matched a penalty-check name and the defender did not, so
                    ' the pass is intercepted without a rating test.
                    Passsound()
                    ' vpossession becomes True below and zone becomes 2, which meets the
                    ' possession and zone parts of the HPOWERPLAY check at the end.
                    delpengo = True
                    ' This chain ends in an Else, so with no zone-4 marker visible the visitor
                    ' marker still appears at v2circlelo.
                    If hhibb.Visible = True Or hhiwin.Visible = True Then
                        ' The steal reuses the four target spots with vraw(1) and the visitorname
                        ' colours.
                        hhibb.Visible = False
                        hhiwin.Visible = False
                        v2circlehi.Text = vraw(1)
                        v2circlehi.BackColor = visitorname.BackColor
                        v2circlehi.ForeColor = visitorname.ForeColor
                        v2circlehi.Visible = True
                        ' Only the passer and the defender are named, as on the other steals
                        ' forced by a penalty-check name.
                        pxp.Text = puckcarrier + " passes deep across center ice, but it's taken by " + passdefender + "..."
                    ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                        ' hhicircle or hcrease maps to v2cwinhi, now in visitor colours.
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        v2cwinhi.Text = vraw(1)
                        v2cwinhi.BackColor = visitorname.BackColor
                        v2cwinhi.ForeColor = visitorname.ForeColor
                        v2cwinhi.Visible = True
                        pxp.Text = puckcarrier + " passes it deep, but it's taken away by " + passdefender + " across center ice..."
                    ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                        ' hmid or hlocircle maps to v2cwinlo in visitor colours.
                        hmid.Visible = False
                        hlocircle.Visible = False
                        v2cwinlo.Text = vraw(1)
                        v2cwinlo.BackColor = visitorname.BackColor
                        v2cwinlo.ForeColor = visitorname.ForeColor
                        v2cwinlo.Visible = True
                        pxp.Text = puckcarrier + " fires it deep up across center ice, but " + passdefender + " steals the pass..."
                    Else
                        ' This arm is reached with hlowin or hlobb showing, or with no zone-4
                        ' marker at all. v2circlelo is drawn for the visitors either way.
                        hlowin.Visible = False
                        hlobb.Visible = False
                        v2circlelo.Text = vraw(1)
                        v2circlelo.BackColor = visitorname.BackColor
                        v2circlelo.ForeColor = visitorname.ForeColor
                        v2circlelo.Visible = True
                        pxp.Text = puckcarrier + " sends a long pass up across center ice, but " + passdefender + " intercepts it..."
                    End If
                    ' The visitors take the puck, and the end-of-method checks read this new
                    ' vpossession value.
                    zone = 2
                    ' vpossession True hands the next call to the visitor half. If zone is still 2
                    ' then, it falls to that half's final Else unless the penalty-check names send
                    ' it to Dumpthepuck.
                    vpossession = True
                    ' SwitchTab1 pairs with the visitors now holding the puck.
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The new carrier came from visitordefense, so the next visitor pass finds his
                    ' rating in the visitordefense part of its lookup.
                    puckcarrier = passdefender
                Else
                    ' Home tie rule: with ComboBox5 at index 0 a tie always goes to the home
                    ' passer. With index 1 it goes to him only when whitedice < 5, and any other
                    ' index gives the tie to the visitor defender. The visitor rule has no index-0
                    ' clause, so under index 0 equal ratings favour the home side whichever team
                    ' is passing.
                    If hpasserrating > vdefendrating Or hpasserrating = vdefendrating And TeamSelect.ComboBox5.SelectedIndex = 0 Or hpasserrating = vdefendrating And _
                        TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' The marker chain here has no final Else, so with none of these markers
                        ' visible nothing is drawn.
                        If hhibb.Visible = True Or hhiwin.Visible = True Then
                            ' This arm is reached only when neither name matches a penalty-check
                            ' name and the home rating test, or one of its tie clauses, favoured
                            ' the passer.
                            hhibb.Visible = False
                            hhiwin.Visible = False
                            v2circlehi.Text = hraw(1)
                            v2circlehi.BackColor = homename.BackColor
                            v2circlehi.ForeColor = homename.ForeColor
                            v2circlehi.Visible = True
                            ' Example: a passer rated 5 against a defender rated 5, with ComboBox5
                            ' at index 0, wins the tie. With hhibb showing, this line is written
                            ' and v2circlehi is drawn.
                            pxp.Text = puckcarrier + " passes through " + passdefender + " and hits " + odefender + " deep across center ice..."
                            Passsound()
                        ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                            ' hhicircle or hcrease goes to v2cwinhi.
                            hhicircle.Visible = False
                            hcrease.Visible = False
                            v2cwinhi.Text = hraw(1)
                            v2cwinhi.BackColor = homename.BackColor
                            v2cwinhi.ForeColor = homename.ForeColor
                            v2cwinhi.Visible = True
                            pxp.Text = puckcarrier + " sends a long pass wide of " + passdefender + " to " + odefender + " across center ice..."
                            Passsound()
                        ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                            ' hmid or hlocircle goes to v2cwinlo.
                            hmid.Visible = False
                            hlocircle.Visible = False
                            v2cwinlo.Text = hraw(1)
                            v2cwinlo.BackColor = homename.BackColor
                            v2cwinlo.ForeColor = homename.ForeColor
                            v2cwinlo.Visible = True
                            pxp.Text = puckcarrier + " passes deep down-ice around " + passdefender + "... " + odefender + " takes it across center ice..."
                            Passsound()
                        ElseIf hlowin.Visible = True Or hlobb.Visible = True Then
                            ' This is the last pair. With none of the eight markers visible, no
                            ' branch runs here.
                            hlowin.Visible = False
                            hlobb.Visible = False
                            v2circlelo.Text = hraw(1)
                            v2circlelo.BackColor = homename.BackColor
                            v2circlelo.ForeColor = homename.ForeColor
                            v2circlelo.Visible = True
                            pxp.Text = puckcarrier + " fires the puck past " + passdefender + " deep to " + odefender + " across center ice..."
                            Passsound()
                        End If
                        ' A self-skate replaces the pass message and skips the assist shift below.
                        If puckcarrier = odefender Then
                            ' The replacement drops passdefender's name, unlike the visitor
                            ' self-skate past a defender.
                            pxp.Text = puckcarrier + " skates hard up ice..."
                            Skatesound()
                        End If
                        ' A completed long pass from zone 4 lands in zone 2, whether it went
                        ' unopposed or won on ratings.
                        zone = 2
                        SwitchTab2()
                        actiondice = True
                        If puckcarrier <> odefender Then
                            If assist1 <> "" Then assist2 = assist1
                            ' Example: with assist1 empty, the passer becomes assist1 and assist2
                            ' keeps whatever it held.
                            assist1 = puckcarrier
                        End If
                        ' The carrier is replaced only after the message and the assists have used
                        ' the passer's name.
                        puckcarrier = odefender
                    Else
                        ' The rating test failed, or the tie went to the visitor defender, so the
                        ' visitors gain the puck.
                        Passsound()
                        ' This arm is reached when the home passer rated lower, or tied with
                        ' ComboBox5 at an index other than 0 or 1, or at index 1 with whitedice 5
                        ' or more.
                        delpengo = True
                        ' The steal chain ends in an Else, so a visitor marker is drawn even with
                        ' no zone-4 marker visible.
                        If hhibb.Visible = True Or hhiwin.Visible = True Then
                            hhibb.Visible = False
                            hhiwin.Visible = False
                            v2circlehi.Text = vraw(1)
                            v2circlehi.BackColor = visitorname.BackColor
                            v2circlehi.ForeColor = visitorname.ForeColor
                            v2circlehi.Visible = True
                            ' vooffender does not appear here, because the home half names its
                            ' receiver odefender.
                            pxp.Text = puckcarrier + " tries to pass it deep to " + odefender + " across center ice, but it's taken by " + passdefender + "..."
                        ElseIf hhicircle.Visible = True Or hcrease.Visible = True Then
                            hhicircle.Visible = False
                            hcrease.Visible = False
                            v2cwinhi.Text = vraw(1)
                            v2cwinhi.BackColor = visitorname.BackColor
                            v2cwinhi.ForeColor = visitorname.ForeColor
                            v2cwinhi.Visible = True
                            pxp.Text = puckcarrier + " passes it deep for " + odefender + ", but " + passdefender + " steals it across center ice..."
                        ElseIf hmid.Visible = True Or hlocircle.Visible = True Then
                            hmid.Visible = False
                            hlocircle.Visible = False
                            v2cwinlo.Text = vraw(1)
                            v2cwinlo.BackColor = visitorname.BackColor
                            v2cwinlo.ForeColor = visitorname.ForeColor
                            v2cwinlo.Visible = True
                            pxp.Text = puckcarrier + " passes it long across center ice for " + odefender + ", but " + passdefender + " steals the pass..."
                        Else
                            ' This arm is reached with hlowin or hlobb showing, or with no zone-4
                            ' marker visible. v2circlelo is drawn in visitor colours.
                            hlowin.Visible = False
                            hlobb.Visible = False
                            v2circlelo.Text = vraw(1)
                            v2circlelo.BackColor = visitorname.BackColor
                            v2circlelo.ForeColor = visitorname.ForeColor
                            v2circlelo.Visible = True
                            pxp.Text = puckcarrier + " fires a long pass across center ice, but " + passdefender + " takes it away from " + odefender + "..."
                        End If
                        ' When the carrier was also the receiver, the interception line is
                        ' replaced.
                        If puckcarrier = odefender Then
                            ' The replacement drops odefender, since he is the same player as the
                            ' passer.
                            pxp.Text = puckcarrier + " sends a long pass across center ice, but " + passdefender + " easily intercepts the puck..."
                        End If
                        ' Zone becomes 2 even though the visitors now hold the puck.
                        zone = 2
                        ' vpossession True means the next call runs the visitor half, which finds
                        ' zone 2 and falls to its final Else unless zone changes first.
                        vpossession = True
                        SwitchTab1()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The stealing defender from visitordefense becomes carrier.
                        puckcarrier = passdefender
                    End If
                End If
            ElseIf zone = 2 Then
                ' In zone 2 the same three penalty-name outcomes apply with no power-play
                ' condition, and a completed pass moves the puck to zone 1. Marker moves: v2hibb
                ' or v2circlehi go to vhiwin, and v2cwinhi, v2cwinlo or center go to vmid.
                ' Anything else, including no visible marker, goes to vlowin after v2lobb,
                ' v2circlelo and hmid are hidden.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) _
                And (odefender <> hpen1check And odefender <> hpen2check And odefender <> hpen3check And odefender <> hpen4check) Then
                    'forward is in outside or inside spot...
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                        ' v2hibb or v2circlehi is hidden, whichever of the two was showing, and
                        ' vhiwin is drawn in home colours.
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        pxp.Text = puckcarrier + " passes cleanly to " + odefender + " on the attack..."
                        Passsound()
                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                        ' center is grouped with v2cwinhi and v2cwinlo, so a visible center marker
                        ' moves to vmid.
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True
                        pxp.Text = puckcarrier + " sends a pass to " + odefender + " who's across the blue line on the attack..."
                        Passsound()
                    Else
                        ' hmid, a zone-4 marker, is hidden here along with the zone-2 low markers
                        ' before vlowin is drawn.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        hmid.Visible = False
                        vlowin.Text = hraw(1)
                        vlowin.BackColor = homename.BackColor
                        vlowin.ForeColor = homename.ForeColor
                        vlowin.Visible = True
                        pxp.Text = puckcarrier + " passes to " + odefender + " into the attacking zone..."
                        Passsound()
                    End If
                    ' The self-skate test comes after the chain, so its line replaces the branch
                    ' text and its Skatesound follows the Passsound.
                    If puckcarrier = odefender Then
                        pxp.Text = puckcarrier + " makes a nice move and carries into the attacking zone..."
                        Skatesound()
                    End If
                    ' Reaching zone 1 sets shotchance for the home side.
                    zone = 1
                    ' SwitchTab2 keeps the home side's tab.
                    SwitchTab2()
                    ' Reaching zone 1 raises shotchance for the home side, as reaching zone 4 does
                    ' for the visitors.
                    shotchance = True
                    If puckcarrier <> odefender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier, and his rating is looked up on the next home
                    ' pass.
                    puckcarrier = odefender
                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And _
                (odefender = hpen1check Or odefender = hpen2check Or odefender = hpen3check Or odefender = hpen4check) Then
                    ' The home receiver matched a penalty-check name, so the visitors intercept
                    ' whatever the ratings are.
                    Passsound()
                    ' With vpossession True and zone 1 afterwards, this flag meets the possession
                    ' and zone parts of the HPOWERPLAY check at the end.
                    delpengo = True
                    ' The steal uses the same three groups as the completed pass, drawn with
                    ' vraw(1) in visitorname colours.
                    If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                        v2hibb.Visible = False
                        v2circlehi.Visible = False
                        vhiwin.Text = vraw(1)
                        vhiwin.BackColor = visitorname.BackColor
                        vhiwin.ForeColor = visitorname.ForeColor
                        vhiwin.Visible = True
                        pxp.Text = puckcarrier + " passes it up, but " + passdefender + " takes the puck away in his own end..."
                    ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                        v2cwinhi.Visible = False
                        v2cwinlo.Visible = False
                        center.Visible = False
                        vmid.Text = vraw(1)
                        vmid.BackColor = visitorname.BackColor
                        vmid.ForeColor = visitorname.ForeColor
                        vmid.Visible = True
                        pxp.Text = puckcarrier + " sends a pass into the attacking zone, but " + passdefender + " comes away with it..."
                    Else
                        ' With no earlier group visible, v2lobb, v2circlelo and hmid are hidden
                        ' and vlowin is drawn for the visitors.
                        v2lobb.Visible = False
                        v2circlelo.Visible = False
                        hmid.Visible = False
                        vlowin.Text = vraw(1)
                        vlowin.BackColor = visitorname.BackColor
                        vlowin.ForeColor = visitorname.ForeColor
                        vlowin.Visible = True
                        pxp.Text = puckcarrier + " passes into the attacking zone, but " + passdefender + " takes control..."
                    End If
                    ' Zone becomes 1 with the visitors now in possession.
                    zone = 1
                    actiondice = True
                    ' vpossession True hands the next call to the visitor half, with zone 1 if
                    ' nothing else changes it.
                    vpossession = True
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The stealing defender becomes carrier, found in visitordefense on the next
                    ' visitor pass.
                    puckcarrier = passdefender
                Else
                    ' This uses the home tie rule: ComboBox5 index 0 gives ties to the passer, and
                    ' index 1 gives them to him only with whitedice < 5.
                    If hpasserrating > vdefendrating Or hpasserrating = vdefendrating And TeamSelect.ComboBox5.SelectedIndex = 0 Or hpasserrating = vdefendrating And _
                        TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' Neither name matched a penalty-check name. The home rating test, or one
                        ' of its tie clauses, favoured the passer.
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                            v2hibb.Visible = False
                            v2circlehi.Visible = False
                            vhiwin.Text = hraw(1)
                            vhiwin.BackColor = homename.BackColor
                            vhiwin.ForeColor = homename.ForeColor
                            vhiwin.Visible = True
                            ' Example: a passer rated 7 against a defender rated 7, with ComboBox5
                            ' at index 1 and whitedice 4, wins the tie. With v2hibb showing, this
                            ' line is written and vhiwin is drawn.
                            pxp.Text = puckcarrier + " passes through " + passdefender + ", " + odefender + " goes on the attack..."
                            Passsound()
                        ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                            v2cwinhi.Visible = False
                            v2cwinlo.Visible = False
                            center.Visible = False
                            vmid.Text = hraw(1)
                            vmid.BackColor = homename.BackColor
                            vmid.ForeColor = homename.ForeColor
                            vmid.Visible = True
                            pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + odefender + " who's across the blue line on the attack..."
                            Passsound()
                        Else
                            ' The low group, including hmid, is hidden before vlowin is drawn in
                            ' home colours.
                            v2lobb.Visible = False
                            v2circlelo.Visible = False
                            hmid.Visible = False
                            vlowin.Text = hraw(1)
                            vlowin.BackColor = homename.BackColor
                            vlowin.ForeColor = homename.ForeColor
                            vlowin.Visible = True
                            pxp.Text = puckcarrier + " skates by " + passdefender + " and passes to " + odefender + " into the attacking zone..."
                            Passsound()
                        End If
                        If puckcarrier = odefender Then
                            ' The self-skate line replaces the branch text, and Skatesound follows
                            ' the Passsound.
                            pxp.Text = puckcarrier + " skates into the attacking zone with the puck..."
                            Skatesound()
                        End If
                        ' A completed pass into zone 1 sets shotchance, and the assist chain
                        ' shifts only when the puck changed hands.
                        zone = 1
                        ' SwitchTab2 keeps the home tab as the home side enters zone 1.
                        SwitchTab2()
                        shotchance = True
                        If puckcarrier <> odefender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' The receiver becomes carrier after the assists have recorded the passer.
                        puckcarrier = odefender
                    Else
                        ' The rating test failed, so the visitor defender takes the puck and the
                        ' marker is drawn in visitor colours.
                        Passsound()
                        delpengo = True
                        ' The same three marker groups are used again, drawn for the visitors.
                        If v2hibb.Visible = True Or v2circlehi.Visible = True Then
                            v2hibb.Visible = False
                            v2circlehi.Visible = False
                            vhiwin.Text = vraw(1)
                            vhiwin.BackColor = visitorname.BackColor
                            vhiwin.ForeColor = visitorname.ForeColor
                            vhiwin.Visible = True
                            pxp.Text = puckcarrier + " passes it up towards " + odefender + ", but " + passdefender + " takes the puck away in his own end..."
                        ElseIf v2cwinhi.Visible = True Or v2cwinlo.Visible = True Or center.Visible = True Then
                            v2cwinhi.Visible = False
                            v2cwinlo.Visible = False
                            center.Visible = False
                            vmid.Text = vraw(1)
                            vmid.BackColor = visitorname.BackColor
                            vmid.ForeColor = visitorname.ForeColor
                            vmid.Visible = True
                            pxp.Text = puckcarrier + " sends a pass for " + odefender + " into the attacking zone, but " + passdefender + " comes away with it..."
                        Else
                            ' With no earlier group visible, the low group and hmid are hidden and
                            ' vlowin is drawn in visitor colours.
                            v2lobb.Visible = False
                            v2circlelo.Visible = False
                            hmid.Visible = False
                            vlowin.Text = vraw(1)
                            vlowin.BackColor = visitorname.BackColor
                            vlowin.ForeColor = visitorname.ForeColor
                            vlowin.Visible = True
                            pxp.Text = puckcarrier + " passes into the attacking zone, looking for " + odefender + ", but " + passdefender + " takes control..."
                        End If
                        ' When the carrier was also the receiver, the interception message is
                        ' replaced.
                        If puckcarrier = odefender Then
                            ' The replacement drops odefender, since he is also the carrier.
                            pxp.Text = puckcarrier + " sends a pass into the attacking zone, but " + passdefender + " takes the puck away..."
                        End If
                        ' zone 1 is set for the completed pass and for this steal alike, so only
                        ' vpossession and the marker colour differ afterwards.
                        zone = 1
                        actiondice = True
                        ' vpossession True is the condition the HPOWERPLAY check at the end needs.
                        vpossession = True
                        SwitchTab1()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The defender from visitordefense becomes carrier.
                        puckcarrier = passdefender
                    End If
                End If
            ElseIf zone = 1 Then
                ' One roll, made before any outcome is chosen, places the puck in every zone-1
                ' path of the home half. The Select Case arms cover only 1 through 6, and any
                ' other value leaves the old marker hidden with no new one shown.
                Dim choices As Integer = Dice.Next(1, 7)
                ' The same three penalty-name outcomes apply in zone 1. In each marker chain below
                ' only the first visible marker in the listed order moves, and none of these
                ' chains has a final Else. With no visible zone-1 marker nothing is drawn, but
                ' zone, tab, assists and carrier still update.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And _
                (odefender <> hpen1check And odefender <> hpen2check And odefender <> hpen3check And odefender <> hpen4check) Then
                    'forward is in outside or inside spot...
                    If vhibb.Visible Then
                        ' vhibb is hidden before the roll is applied, so only the rolled marker is
                        ' drawn after this branch.
                        vhibb.Visible = False
                        ' From vhibb each roll has a one-in-six chance: 1 goes to vhiwin, 2 to
                        ' vhicircle, 3 to vmid, 4 to vcrease, 5 to vlowin with hmid hidden, and 6
                        ' to vlocircle.
                        Select Case choices
                            ' Each roll from vhibb gives a different spot, so each destination has
                            ' a one-in-six chance.
                            Case 1
                                ' The receiver test inside each Case makes the wording and the
                                ' sound follow the same roll as the spot.
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " feeds the puck back to " + odefender + " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the near point..."
                                    Skatesound()
                                End If
                                vhiwin.Text = hraw(1)
                                vhiwin.BackColor = homename.BackColor
                                vhiwin.ForeColor = homename.ForeColor
                                vhiwin.Visible = True
                            Case 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " chips the puck over to " + odefender + " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " fires to " + odefender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " cuts into the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            ' Roll 4 is the only single roll from vhibb that reaches vcrease.
                            Case 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes into the slot for " + odefender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the far point..."
                                    Skatesound()
                                End If
                                vlowin.Text = hraw(1)
                                vlowin.BackColor = homename.BackColor
                                vlowin.ForeColor = homename.ForeColor
                                ' hmid is hidden only when the roll sends the puck to vlowin, and
                                ' it is hidden before vlowin is shown.
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck around the perimeter..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                        End Select
                    ElseIf vlobb.Visible = True Then
                        ' The vlobb table is the vhibb table with the vhi and vlo spots swapped.
                        ' vmid and vcrease keep rolls 3 and 4.
                        vlobb.Visible = False
                        ' From vlobb the sides mirror vhibb: 1 goes to vlowin with hmid hidden, 2
                        ' to vlocircle, 3 to vmid, 4 to vcrease, 5 to vhiwin and 6 to vhicircle.
                        Select Case choices
                            ' Example: choices 1 from vlobb draws vlowin, where the same roll from
                            ' vhibb draws vhiwin.
                            Case 1
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " feeds the puck back to " + odefender + " at the near point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the near point..."
                                    Skatesound()
                                End If
                                vlowin.Text = hraw(1)
                                vlowin.BackColor = homename.BackColor
                                vlowin.ForeColor = homename.ForeColor
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " chips the puck over to " + odefender + " in the near circle..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                            Case 3
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " fires to " + odefender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck in the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            Case 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes into the slot for " + odefender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + " at the far point..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " makes space and circles the perimeter with the puck..."
                                    Skatesound()
                                End If
                                vhiwin.Text = hraw(1)
                                vhiwin.BackColor = homename.BackColor
                                vhiwin.ForeColor = homename.ForeColor
                                vhiwin.Visible = True
                            Case 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skillfully takes the puck all the way to the other side of the zone..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                        End Select
                    ElseIf vhicircle.Visible Or vlocircle.Visible Then
                        ' Both circles are hidden because either may be the one showing. The roll
                        ' then chooses vmid or vcrease.
                        vhicircle.Visible = False
                        vlocircle.Visible = False
                        ' From either circle, rolls 1 to 3 go to vmid and 4 to 6 go to vcrease,
                        ' one half each.
                        Select Case choices
                            ' Example: choices 3 draws vmid and choices 4 draws vcrease.
                            Case 1 To 3
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes to " + odefender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                            Case 4 To 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " chips a pass into the slot for " + odefender + "!..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                        End Select
                    ElseIf vcrease.Visible Then
                        ' This roll never picks vcrease again, so a pass from the crease always
                        ' moves the puck away from it.
                        vcrease.Visible = False
                        ' From vcrease each pair of rolls, one third apiece, sends the puck to
                        ' vhicircle, vlocircle or vmid.
                        Select Case choices
                            ' Rolls 1 and 2 reach vhicircle, 3 and 4 reach vlocircle, and 5 and 6
                            ' reach vmid.
                            Case 1 To 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes out to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes out to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                            Case 5 To 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes out to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vhiwin.Visible Then
                        ' From vhiwin the circle reached is vhicircle, never vlocircle.
                        vhiwin.Visible = False
                        ' From vhiwin: 1 or 2 goes to vhicircle, 3 or 4 to vcrease, and 5 or 6 to
                        ' vmid.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " chips a pass to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends it in to " + odefender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes to " + odefender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vlowin.Visible Then
                        ' From vlowin the circle reached is vlocircle, mirroring the vhiwin table.
                        vlowin.Visible = False
                        ' From vlowin: 1 or 2 goes to vlocircle, 3 or 4 to vcrease, and 5 or 6 to
                        ' vmid.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " chips a pass to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends it in to " + odefender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes to " + odefender + " in the high slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                    Skatesound()
                                End If
                                vmid.Text = hraw(1)
                                vmid.BackColor = homename.BackColor
                                vmid.ForeColor = homename.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vmid.Visible Then
                        ' From vmid the right-side wording pairs with vhicircle and the left-side
                        ' wording with vlocircle, the reverse of the hmid wording in zone 4.
                        vmid.Visible = False
                        ' From vmid: 1 or 2 goes to vhicircle, worded as right side, 3 or 4 to
                        ' vcrease, and 5 or 6 to vlocircle, worded as left side.
                        Select Case choices
                            Case 1 To 2
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes right side to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates right side with the puck..."
                                    Skatesound()
                                End If
                                vhicircle.Text = hraw(1)
                                vhicircle.BackColor = homename.BackColor
                                vhicircle.ForeColor = homename.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " sends it in to " + odefender + " in the slot..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free into the slot..."
                                    Skatesound()
                                End If
                                vcrease.Text = hraw(1)
                                vcrease.BackColor = homename.BackColor
                                vcrease.ForeColor = homename.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                If puckcarrier <> odefender Then
                                    pxp.Text = puckcarrier + " passes left side to " + odefender + "..."
                                    Passsound()
                                Else
                                    pxp.Text = puckcarrier + " skates free left side with the puck..."
                                    Skatesound()
                                End If
                                vlocircle.Text = hraw(1)
                                vlocircle.BackColor = homename.BackColor
                                vlocircle.ForeColor = homename.ForeColor
                                vlocircle.Visible = True
                        End Select
                    End If
                    ' A pass inside zone 1 keeps zone at 1 and sets shotchance again.
                    zone = 1
                    ' No roll table in this zone draws vhibb or vlobb. SwitchTab2 is called
                    ' although the home side already had the puck, as on every completed home
                    ' pass.
                    SwitchTab2()
                    ' shotchance is raised on every completed zone-1 pass, even one that moves the
                    ' puck out to vhiwin or vlowin.
                    shotchance = True
                    If puckcarrier <> odefender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier and is rated afresh on the next home pass.
                    puckcarrier = odefender
                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And _
                (odefender = hpen1check Or odefender = hpen2check Or odefender = hpen3check Or odefender = hpen4check) Then
                    ' The interception in zone 1 uses the same roll and the same marker moves as a
                    ' completed pass, drawn in visitor colours.
                    Passsound()
                    ' With vpossession True and zone 1 afterwards, this flag meets the possession
                    ' and zone parts of the HPOWERPLAY check at the end.
                    delpengo = True
                    ' The steal chains follow the completed-pass roll table without any self-skate
                    ' wording, since odefender is not named.
                    If vhibb.Visible Then
                        vhibb.Visible = False
                        Select Case choices
                            ' Example: vhibb showing with choices 1 draws vhiwin in visitor
                            ' colours, with the near-point steal line.
                            Case 1
                                pxp.Text = puckcarrier + " feeds the puck back to the near point, stolen by " + passdefender + "..."
                                vhiwin.Text = vraw(1)
                                vhiwin.BackColor = visitorname.BackColor
                                vhiwin.ForeColor = visitorname.ForeColor
                                vhiwin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier + " chips the puck over to the near circle, taken away by " + passdefender + "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier + " passes into the high slot, but it's taken away by " + passdefender + "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier + " passes into the slot, but it's stolen by " + passdefender + "..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but it's intercepted by " + passdefender + "..."
                                vlowin.Text = vraw(1)
                                vlowin.BackColor = visitorname.BackColor
                                vlowin.ForeColor = visitorname.ForeColor
                                ' As on the completed pass, hmid is hidden only when the roll
                                ' sends the puck to vlowin.
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but it's intercepted by " + passdefender + "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                        End Select
                    ElseIf vlobb.Visible Then
                        ' The vlobb steal table gives each roll the same destination as the
                        ' completed pass from vlobb.
                        vlobb.Visible = False
                        Select Case choices
                            Case 1
                                pxp.Text = puckcarrier + " feeds the puck back to the near point, but it's taken by " + passdefender + "..."
                                vlowin.Text = vraw(1)
                                vlowin.BackColor = visitorname.BackColor
                                vlowin.ForeColor = visitorname.ForeColor
                                hmid.Visible = False
                                vlowin.Visible = True
                            Case 2
                                pxp.Text = puckcarrier + " chips the puck over to the near circle, intercepted by " + passdefender + "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 3
                                pxp.Text = puckcarrier + " fires to the high slot, but it's well defended by " + passdefender + " who controls..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4
                                pxp.Text = puckcarrier + " passes into the slot, but " + passdefender + " is there with the intercept!..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but " + passdefender + " is there with the intercept..."
                                vhiwin.Text = vraw(1)
                                vhiwin.BackColor = visitorname.BackColor
                                vhiwin.ForeColor = visitorname.ForeColor
                                vhiwin.Visible = True
                            Case 6
                                pxp.Text = puckcarrier + " sends a cross-ice pass, but " + passdefender + " takes it away..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                        End Select
                    ElseIf vhicircle.Visible Or vlocircle.Visible Then
                        ' Either circle leads to vmid on rolls 1 to 3 or to vcrease on rolls 4 to
                        ' 6, in visitor colours.
                        vhicircle.Visible = False
                        vlocircle.Visible = False
                        Select Case choices
                            Case 1 To 3
                                pxp.Text = puckcarrier + " passes to the high slot, but " + passdefender + " is there with the steal..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                            Case 4 To 6
                                pxp.Text = puckcarrier + " chips a pass into the slot, but " + passdefender + " takes it away..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                        End Select
                    ElseIf vcrease.Visible Then
                        ' From vcrease the three steal lines are identical, so only the
                        ' destination differs by roll.
                        vcrease.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " has his pass stolen by " + passdefender + "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vhiwin.Visible Then
                        ' From vhiwin the steal goes to vhicircle, vcrease or vmid.
                        vhiwin.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass taken away by " + passdefender + "..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but " + passdefender + " comes away with the steal..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes into the high slot, stolen by " + passdefender + "..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vlowin.Visible Then
                        ' From vlowin the steal goes to vlocircle, vcrease or vmid.
                        vlowin.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " has his pass stolen away by " + passdefender + "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but it's stolen by " + passdefender + "..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes to the high slot, but " + passdefender + " is there with the steal..."
                                vmid.Text = vraw(1)
                                vmid.BackColor = visitorname.BackColor
                                vmid.ForeColor = visitorname.ForeColor
                                vmid.Visible = True
                        End Select
                    ElseIf vmid.Visible Then
                        ' From vmid the steal goes to vhicircle, vcrease or vlocircle, with the
                        ' same side wording as the completed pass.
                        vmid.Visible = False
                        Select Case choices
                            Case 1 To 2
                                pxp.Text = puckcarrier + " passes right side, but " + passdefender + " is there with the steal..."
                                vhicircle.Text = vraw(1)
                                vhicircle.BackColor = visitorname.BackColor
                                vhicircle.ForeColor = visitorname.ForeColor
                                vhicircle.Visible = True
                            Case 3 To 4
                                pxp.Text = puckcarrier + " sends it into the slot, but " + passdefender + " knocks the puck away..."
                                vcrease.Text = vraw(1)
                                vcrease.BackColor = visitorname.BackColor
                                vcrease.ForeColor = visitorname.ForeColor
                                vcrease.Visible = True
                            Case 5 To 6
                                pxp.Text = puckcarrier + " passes left side, intercepted by " + passdefender + "..."
                                vlocircle.Text = vraw(1)
                                vlocircle.BackColor = visitorname.BackColor
                                vlocircle.ForeColor = visitorname.ForeColor
                                vlocircle.Visible = True
                        End Select
                    End If
                    ' Zone stays 1 while possession passes to the visitors.
                    zone = 1
                    actiondice = True
                    ' vpossession True hands the next call to the visitor half, still in zone 1 if
                    ' nothing else changes it.
                    vpossession = True
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The defender from visitordefense becomes carrier.
                    puckcarrier = passdefender
                Else
                    'not break-aways
                    If hpasserrating > vdefendrating Or hpasserrating = vdefendrating And TeamSelect.ComboBox5.SelectedIndex = 0 Or hpasserrating = vdefendrating And _
                        TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' This path is reached when the home passer wins the rating test under the
                        ' home tie rule. The marker moves follow the roll table of the unopposed
                        ' pass.
                        If vhibb.Visible Then
                            ' Neither name matched a penalty-check name and the home rating test
                            ' favoured the passer. The vhibb table matches the unopposed pass.
                            vhibb.Visible = False
                            Select Case choices
                                Case 1
                                    If puckcarrier <> odefender Then
                                        ' Example: a passer rated 6 against a defender rated 6,
                                        ' with ComboBox5 at index 0, wins the tie. choices 1 then
                                        ' gives this line and draws vhiwin.
                                        pxp.Text = puckcarrier + " feeds the puck past " + passdefender + ", back to " + odefender + " at the near point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck near side..."
                                        Skatesound()
                                    End If
                                    vhiwin.Text = hraw(1)
                                    vhiwin.BackColor = homename.BackColor
                                    vhiwin.ForeColor = homename.ForeColor
                                    vhiwin.Visible = True
                                Case 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " chips the puck past " + passdefender + " over to " + odefender + " in the near circle..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                        Skatesound()
                                    End If
                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " fires through " + passdefender + " to " + odefender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " into the slot for " + odefender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass through " + passdefender + " for " + odefender + " at the far point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck up and around the zone..."
                                        Skatesound()
                                    End If
                                    vlowin.Text = hraw(1)
                                    vlowin.BackColor = homename.BackColor
                                    vlowin.ForeColor = homename.ForeColor
                                    ' hmid is hidden only on this vlowin roll, as on the unopposed
                                    ' pass.
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass wide of " + passdefender + ", over for " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck, around trouble to the far side of the zone..."
                                        Skatesound()
                                    End If
                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                            End Select
                        ElseIf vlobb.Visible Then
                            ' The vlobb table here matches the unopposed vlobb table, with
                            ' passdefender added to each pass line.
                            vlobb.Visible = False
                            Select Case choices
                                Case 1
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " feeds the puck past " + passdefender + ", over to " + odefender + " at the near point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the near point..."
                                        Skatesound()
                                    End If
                                    vlowin.Text = hraw(1)
                                    vlowin.BackColor = homename.BackColor
                                    vlowin.ForeColor = homename.ForeColor
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " chips the puck beyond the reach of " + passdefender + ", over to " + odefender + " in the near circle..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the near circle..."
                                        Skatesound()
                                    End If
                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 3
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " fires through " + passdefender + " to " + odefender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes into the slot past " + passdefender + " for " + odefender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass around " + passdefender + " for " + odefender + " at the far point..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates out of trouble across the zone with the puck..."
                                        Skatesound()
                                    End If
                                    vhiwin.Text = hraw(1)
                                    vhiwin.BackColor = homename.BackColor
                                    vhiwin.ForeColor = homename.ForeColor
                                    vhiwin.Visible = True
                                Case 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends a cross-ice pass through " + passdefender + " for " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " dangles loose through several defenders over to the far side..."
                                        Skatesound()
                                    End If
                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                            End Select
                        ElseIf vhicircle.Visible Or vlocircle.Visible Then
                            ' Both circles are hidden before the roll chooses vmid or vcrease.
                            vhicircle.Visible = False
                            vlocircle.Visible = False
                            Select Case choices
                                Case 1 To 3
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " to " + odefender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                                Case 4 To 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " into the slot for " + odefender + "!..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                            End Select
                        ElseIf vcrease.Visible Then
                            ' From vcrease the roll sends the puck out to vhicircle, vlocircle or
                            ' vmid, never back to vcrease.
                            vcrease.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " out to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vhiwin.Visible Then
                            ' From vhiwin, rolls 1 and 2 reach vhicircle, 3 and 4 reach vcrease,
                            ' and 5 and 6 reach vmid.
                            vhiwin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends it in around " + passdefender + " to " + odefender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes through " + passdefender + " to " + odefender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vlowin.Visible Then
                            ' From vlowin the circle reached is vlocircle.
                            vlowin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " chips a pass around " + passdefender + " to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck..."
                                        Skatesound()
                                    End If
                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends it past " + passdefender + " in to " + odefender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes around " + passdefender + " to " + odefender + " in the high slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck to the high slot..."
                                        Skatesound()
                                    End If
                                    vmid.Text = hraw(1)
                                    vmid.BackColor = homename.BackColor
                                    vmid.ForeColor = homename.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vmid.Visible Then
                            ' From vmid the right-side wording pairs with vhicircle and the
                            ' left-side wording with vlocircle.
                            vmid.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes right side, past " + passdefender + " to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates right side with the puck..."
                                        Skatesound()
                                    End If
                                    vhicircle.Text = hraw(1)
                                    vhicircle.BackColor = homename.BackColor
                                    vhicircle.ForeColor = homename.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " sends it past " + passdefender + " in to " + odefender + " in the slot..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates free with the puck into the slot..."
                                        Skatesound()
                                    End If
                                    vcrease.Text = hraw(1)
                                    vcrease.BackColor = homename.BackColor
                                    vcrease.ForeColor = homename.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    If puckcarrier <> odefender Then
                                        pxp.Text = puckcarrier + " passes left side, through " + passdefender + " to " + odefender + "..."
                                        Passsound()
                                    Else
                                        pxp.Text = puckcarrier + " skates left, free with the puck..."
                                        Skatesound()
                                    End If
                                    vlocircle.Text = hraw(1)
                                    vlocircle.BackColor = homename.BackColor
                                    vlocircle.ForeColor = homename.ForeColor
                                    vlocircle.Visible = True
                            End Select
                        End If
                        ' Zone stays 1, with shotchance set for the home side.
                        zone = 1
                        ' A pass won on ratings in zone 1 keeps the zone at 1 and raises
                        ' shotchance, exactly as the unopposed pass does.
                        SwitchTab2()
                        shotchance = True
                        If puckcarrier <> odefender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' The receiver becomes carrier after the assists have recorded the passer.
                        puckcarrier = odefender
                    Else
                        ' The rating test failed, or the tie went to the visitor defender, so
                        ' every marker move below is drawn in visitor colours.
                        delpengo = True
                        ' Passsound plays once, before the chain. No Skatesound follows on this
                        ' path, even for a carrier who drew himself.
                        Passsound()
                        ' The visitor-coloured steal uses the vhibb roll table, and each steal
                        ' line names odefender as the intended receiver.
                        If vhibb.Visible Then
                            vhibb.Visible = False
                            Select Case choices
                                Case 1
                                    pxp.Text = puckcarrier + " feeds the puck back to the near point for " + odefender + ", stolen by " + passdefender + "..."
                                    vhiwin.Text = vraw(1)
                                    vhiwin.BackColor = visitorname.BackColor
                                    vhiwin.ForeColor = visitorname.ForeColor
                                    vhiwin.Visible = True
                                Case 2
                                    pxp.Text = puckcarrier + " chips the puck over to the near circle for " + odefender + ", taken away by " + passdefender + "..."
                                    vhicircle.Text = vraw(1)
                                    vhicircle.BackColor = visitorname.BackColor
                                    vhicircle.ForeColor = visitorname.ForeColor
                                    vhicircle.Visible = True
                                Case 3
                                    pxp.Text = puckcarrier + " passes into the high slot for " + odefender + ", but it's taken away by " + passdefender + "..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    pxp.Text = puckcarrier + " passes into the slot for " + odefender + ", but it's stolen by " + passdefender + "..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + ", but it's intercepted by " + passdefender + "..."
                                    vlowin.Text = vraw(1)
                                    vlowin.BackColor = visitorname.BackColor
                                    vlowin.ForeColor = visitorname.ForeColor
                                    ' hmid is hidden only on the roll that sends the puck to
                                    ' vlowin.
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 6
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + ", but it's intercepted by " + passdefender + "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                            End Select
                        ElseIf vlobb.Visible Then
                            ' The vlobb steal table gives each roll the same destination as the
                            ' completed pass from vlobb.
                            vlobb.Visible = False
                            Select Case choices
                                Case 1
                                    pxp.Text = puckcarrier + " feeds the puck back to the near point for " + odefender + ", but it's taken by " + passdefender + "..."
                                    vlowin.Text = vraw(1)
                                    vlowin.BackColor = visitorname.BackColor
                                    vlowin.ForeColor = visitorname.ForeColor
                                    hmid.Visible = False
                                    vlowin.Visible = True
                                Case 2
                                    pxp.Text = puckcarrier + " chips the puck over to the near circle for " + odefender + ", intercepted by " + passdefender + "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                                Case 3
                                    pxp.Text = puckcarrier + " fires to the high slot for " + odefender + ", but it's well defended by " + passdefender + " who controls..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                                Case 4
                                    pxp.Text = puckcarrier + " passes into the slot for " + odefender + ", but " + passdefender + " is there with the intercept!..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                                Case 5
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + ", but " + passdefender + " is there with the intercept..."
                                    vhiwin.Text = vraw(1)
                                    vhiwin.BackColor = visitorname.BackColor
                                    vhiwin.ForeColor = visitorname.ForeColor
                                    vhiwin.Visible = True
                                Case 6
                                    pxp.Text = puckcarrier + " sends a cross-ice pass for " + odefender + ", but " + passdefender + " takes it away..."
                                    vhicircle.Text = vraw(1)
                                    vhicircle.BackColor = visitorname.BackColor
                                    vhicircle.ForeColor = visitorname.ForeColor
                                    vhicircle.Visible = True
                            End Select
                        ElseIf vhicircle.Visible Or vlocircle.Visible Then
                            ' Either circle leads to vmid or vcrease, now in visitor colours.
                            vhicircle.Visible = False
                            vlocircle.Visible = False
                            Select Case choices
                                Case 1 To 3
                                    pxp.Text = puckcarrier + " passes to the high slot for " + odefender + ", but " + passdefender + " is there with the steal..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                                Case 4 To 6
                                    pxp.Text = puckcarrier + " chips a pass into the slot for " + odefender + ", but " + passdefender + " takes it away..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                            End Select
                        ElseIf vcrease.Visible Then
                            ' From vcrease the three steal lines are identical, and only the
                            ' destination shows the roll.
                            vcrease.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " looks for " + odefender + ", but has his pass stolen by " + passdefender + "..."
                                    vhicircle.Text = vraw(1)
                                    vhicircle.BackColor = visitorname.BackColor
                                    vhicircle.ForeColor = visitorname.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " looks for " + odefender + ", but has his pass stolen by " + passdefender + "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " looks for " + odefender + ", but has his pass stolen by " + passdefender + "..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vhiwin.Visible Then
                            ' From vhiwin the steal goes to vhicircle, vcrease or vmid.
                            vhiwin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " looks for " + odefender + ", but has his pass taken away by " + passdefender + "..."
                                    vhicircle.Text = vraw(1)
                                    vhicircle.BackColor = visitorname.BackColor
                                    vhicircle.ForeColor = visitorname.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + odefender + ", but " + passdefender + " comes away with the steal..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes into the high slot for " + odefender + ", stolen by " + passdefender + "..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vlowin.Visible Then
                            ' From vlowin the steal goes to vlocircle, vcrease or vmid.
                            vlowin.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " feeds for " + odefender + ", but has his pass stolen away by " + passdefender + "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + odefender + ", but it's stolen by " + passdefender + "..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes to the high slot for " + odefender + ", but " + passdefender + " is there with the steal..."
                                    vmid.Text = vraw(1)
                                    vmid.BackColor = visitorname.BackColor
                                    vmid.ForeColor = visitorname.ForeColor
                                    vmid.Visible = True
                            End Select
                        ElseIf vmid.Visible Then
                            ' From vmid the steal goes to vhicircle, vcrease or vlocircle.
                            vmid.Visible = False
                            Select Case choices
                                Case 1 To 2
                                    pxp.Text = puckcarrier + " passes right side for " + odefender + ", but " + passdefender + " is there with the steal..."
                                    vhicircle.Text = vraw(1)
                                    vhicircle.BackColor = visitorname.BackColor
                                    vhicircle.ForeColor = visitorname.ForeColor
                                    vhicircle.Visible = True
                                Case 3 To 4
                                    pxp.Text = puckcarrier + " sends it into the slot for " + odefender + ", but " + passdefender + " knocks the puck away..."
                                    vcrease.Text = vraw(1)
                                    vcrease.BackColor = visitorname.BackColor
                                    vcrease.ForeColor = visitorname.ForeColor
                                    vcrease.Visible = True
                                Case 5 To 6
                                    pxp.Text = puckcarrier + " passes left side for " + odefender + ", intercepted by " + passdefender + "..."
                                    vlocircle.Text = vraw(1)
                                    vlocircle.BackColor = visitorname.BackColor
                                    vlocircle.ForeColor = visitorname.ForeColor
                                    vlocircle.Visible = True
                            End Select
                        End If
                        ' This runs once after the whole marker chain, so it replaces whichever
                        ' line that branch wrote when the carrier was also the receiver.
                        If puckcarrier = odefender Then
                            pxp.Text = puckcarrier + " turns the puck over to " + passdefender + "..."
                        End If
                        ' Zone stays 1 while the visitors take possession.
                        zone = 1
                        actiondice = True
                        ' vpossession True hands the next call to the visitor half, with zone
                        ' still 1.
                        vpossession = True
                        SwitchTab1()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The stealing defender from visitordefense becomes the carrier.
                        puckcarrier = passdefender
                    End If
                End If
            Else
                ' This path is reached for zone 3, and for zone 4 when an HPOWERPLAY flag or
                ' ycheck is set, and it also catches any zone value other than 1, 2 or 4. Every
                ' outcome here sets zone to 1, so a completed pass lands directly in the home
                ' attacking zone.
                If (passdefender = vpen1check Or passdefender = vpen2check Or passdefender = vpen3check Or passdefender = vpen4check) And _
                (odefender <> hpen1check And odefender <> hpen2check And odefender <> hpen3check And odefender <> hpen4check) Then
                    ' High-side markers (h3hibb, h3circlehi, hhibb, hhicircle, hhiwin) move to
                    ' vhiwin. The middle group (h3cwinhi, h3cwinlo, center, hcrease, hmid) moves
                    ' to vmid. Anything else, including no visible marker, moves to vlowin after
                    ' the low-side group is hidden.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                        ' All five high-group markers are hidden before vhiwin is drawn, whichever
                        ' one was visible.
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        hhibb.Visible = False
                        hhicircle.Visible = False
                        hhiwin.Visible = False
                        ' hraw(1) and homename colours show the home side keeping the puck.
                        vhiwin.Text = hraw(1)
                        vhiwin.BackColor = homename.BackColor
                        vhiwin.ForeColor = homename.ForeColor
                        vhiwin.Visible = True
                        ' The self-skate choice is made inside each branch here, with its own line
                        ' and sound.
                        If puckcarrier <> odefender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + odefender + ", who attacks down the right wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " skates free with the puck, all the way up the right wing, watch out!..."
                            Skatesound()
                        End If
                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then
                        ' hhicircle is hidden in this middle group too, although its own test
                        ' belongs to the high group above.
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        center.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        vmid.Text = hraw(1)
                        vmid.BackColor = homename.BackColor
                        vmid.ForeColor = homename.ForeColor
                        vmid.Visible = True
                        If puckcarrier <> odefender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + odefender + ", who cuts across the blue line on the attack..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " races up and all the way through with the puck, on the attack!..."
                            Skatesound()
                        End If
                    Else
                        ' The low group hides hhicircle and hmid as well, so neither can stay
                        ' showing beside vlowin.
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
                        If puckcarrier <> odefender Then
                            pxp.Text = puckcarrier + " fires a long pass deep to " + odefender + ", who attacks down the left wing..."
                            Passsound()
                        Else
                            pxp.Text = puckcarrier + " races up the left wing, with a TON of space, into the attacking zone..."
                            Skatesound()
                        End If
                    End If
                    ' Zone 2 is skipped on this path, and shotchance is set straight away.
                    zone = 1
                    ' SwitchTab2 keeps the home side's tab for the attack in zone 1.
                    SwitchTab2()
                    ' shotchance is raised because this path ends in zone 1, even when the pass
                    ' started in zone 3 or 4.
                    shotchance = True
                    If puckcarrier <> odefender Then
                        If assist1 <> "" Then assist2 = assist1
                        assist1 = puckcarrier
                    End If
                    ' The receiver becomes carrier after the assist shift.
                    puckcarrier = odefender
                ElseIf passdefender <> vpen1check And passdefender <> vpen2check And passdefender <> vpen3check And passdefender <> vpen4check And _
                (odefender = hpen1check Or odefender = hpen2check Or odefender = hpen3check Or odefender = hpen4check) Then
                    ' An interception on the long pass still sets zone to 1, now held by the
                    ' visitors. The same three marker groups place the visitor marker.
                    Passsound()
                    ' Zone 1 and vpossession True after this steal meet the zone and possession
                    ' parts of the HPOWERPLAY check at the end.
                    delpengo = True
                    ' The same three groups decide where the visitor-coloured marker appears.
                    If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                        h3hibb.Visible = False
                        h3circlehi.Visible = False
                        hhibb.Visible = False
                        hhicircle.Visible = False
                        hhiwin.Visible = False
                        vhiwin.Text = vraw(1)
                        vhiwin.BackColor = visitorname.BackColor
                        vhiwin.ForeColor = visitorname.ForeColor
                        vhiwin.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " comes away with it in his own end..."
                    ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then
                        ' The middle group, with hhicircle added, is hidden before vmid is drawn
                        ' for the visitors.
                        h3cwinhi.Visible = False
                        h3cwinlo.Visible = False
                        center.Visible = False
                        hhicircle.Visible = False
                        hcrease.Visible = False
                        hmid.Visible = False
                        vmid.Text = vraw(1)
                        vmid.BackColor = visitorname.BackColor
                        vmid.ForeColor = visitorname.ForeColor
                        vmid.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " gains the puck in his own end..."
                    Else
                        ' With no earlier group visible, the low markers, hhicircle and hmid are
                        ' hidden and vlowin is drawn in visitor colours.
                        h3lobb.Visible = False
                        h3circlelo.Visible = False
                        hlocircle.Visible = False
                        hlobb.Visible = False
                        hhicircle.Visible = False
                        hlowin.Visible = False
                        hhicircle.Visible = False
                        hmid.Visible = False
                        vlowin.Text = vraw(1)
                        vlowin.BackColor = visitorname.BackColor
                        vlowin.ForeColor = visitorname.ForeColor
                        vlowin.Visible = True
                        pxp.Text = puckcarrier + " fires a long pass deep, but " + passdefender + " steals the pass in his own end..."
                    End If
                    ' Possession goes to the visitors with zone at 1.
                    zone = 1
                    actiondice = True
                    ' vpossession True means the next call runs the visitor half in zone 1 if
                    ' nothing else changes it.
                    vpossession = True
                    SwitchTab1()
                    actiondice = True
                    assist1 = ""
                    assist2 = ""
                    ' The defender from visitordefense becomes carrier.
                    puckcarrier = passdefender
                Else
                    ' This uses the home tie rule again: ComboBox5 index 0 gives ties to the
                    ' passer, and index 1 gives them to him only with whitedice < 5.
                    If hpasserrating > vdefendrating Or hpasserrating = vdefendrating And TeamSelect.ComboBox5.SelectedIndex = 0 Or hpasserrating = vdefendrating And _
                        TeamSelect.ComboBox5.SelectedIndex = 1 And whitedice < 5 Then
                        ' Ratings decided here, under the home tie rule. The marker groups and
                        ' targets match the unopposed long pass.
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
                            If puckcarrier <> odefender Then
                                ' Example: a passer rated 8 against a defender rated 3, with hhibb
                                ' showing, gets this line, and vhiwin is drawn in home colours.
                                pxp.Text = puckcarrier + " passes deep to " + odefender + ", who races by " + passdefender + " and attacks down the right wing..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " skates free with the puck, around " + passdefender + ", all the way through, into the attacking zone!..."
                                Skatesound()
                            End If
                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then
                            ' The middle group, with hhicircle added, is hidden before vmid is
                            ' drawn.
                            h3cwinhi.Visible = False
                            h3cwinlo.Visible = False
                            center.Visible = False
                            hhicircle.Visible = False
                            hcrease.Visible = False
                            hmid.Visible = False
                            vmid.Text = hraw(1)
                            vmid.BackColor = homename.BackColor
                            vmid.ForeColor = homename.ForeColor
                            vmid.Visible = True
                            If puckcarrier <> odefender Then
                                pxp.Text = puckcarrier + " fires a long pass deep to " + odefender + ", who gets around " + passdefender + ", across the blue line on the attack..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " skates free with the puck..."
                                Skatesound()
                            End If
                        Else
                            ' The low group, with hhicircle and hmid added, is hidden before
                            ' vlowin is drawn.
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
                            If puckcarrier <> odefender Then
                                pxp.Text = puckcarrier + " fires a long pass deep to " + odefender + ", who gets by " + passdefender + " and attacks down the left wing..."
                                Passsound()
                            Else
                                pxp.Text = puckcarrier + " skates free with the puck, left wing, through everyone!... All the way in!..."
                                Skatesound()
                            End If
                        End If
                        ' Every completed pass on this path ends in zone 1 with shotchance set.
                        zone = 1
                        ' A completed pass on this path lands in zone 1 whatever zone it started
                        ' from.
                        SwitchTab2()
                        shotchance = True
                        If puckcarrier <> odefender Then
                            If assist1 <> "" Then assist2 = assist1
                            assist1 = puckcarrier
                        End If
                        ' The receiver becomes carrier after the assists have recorded the passer.
                        puckcarrier = odefender
                    Else
                        ' The rating test failed, so the visitor defender takes the puck and the
                        ' marker is drawn in visitor colours.
                        Passsound()
                        ' This flag, with zone 1 and vpossession True afterwards, is what the
                        ' HPOWERPLAY check at the end looks for.
                        delpengo = True
                        ' The failed pass uses the same three groups, now drawn with vraw(1) and
                        ' visitorname colours.
                        If h3hibb.Visible = True Or h3circlehi.Visible = True Or hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Then
                            h3hibb.Visible = False
                            h3circlehi.Visible = False
                            hhibb.Visible = False
                            hhicircle.Visible = False
                            hhiwin.Visible = False
                            vhiwin.Text = vraw(1)
                            vhiwin.BackColor = visitorname.BackColor
                            vhiwin.ForeColor = visitorname.ForeColor
                            vhiwin.Visible = True
                            pxp.Text = puckcarrier + " fires a long pass deep for " + odefender + ", but " + passdefender + " comes away with it in his own end..."
                        ElseIf h3cwinhi.Visible = True Or h3cwinlo.Visible = True Or center.Visible = True Or hcrease.Visible = True Or hmid.Visible = True Then
                            ' The middle group, with hhicircle added, is hidden before vmid is
                            ' drawn for the visitors.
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
                            pxp.Text = puckcarrier + " fires a long pass deep for " + odefender + ", but " + passdefender + " gains the puck in his own end..."
                        Else
                            ' With no earlier group visible, the low group is hidden and vlowin is
                            ' drawn in visitor colours.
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
                            pxp.Text = puckcarrier + " fires a long pass deep for " + odefender + ", but " + passdefender + " steals the pass in his own end..."
                        End If
                        ' When the carrier was also the receiver, the interception line is
                        ' replaced.
                        If puckcarrier = odefender Then
                            ' The replacement drops odefender, since he is the same player as the
                            ' passer.
                            pxp.Text = puckcarrier + " sends the puck very deep, but " + passdefender + " comes away with it..."
                        End If
                        ' Every turnover on this path sets zone to 1 with the visitors in
                        ' possession.
                        zone = 1
                        actiondice = True
                        ' vpossession True hands the next call to the visitor half in zone 1.
                        vpossession = True
                        SwitchTab1()
                        actiondice = True
                        assist1 = ""
                        assist2 = ""
                        ' The stealing defender from visitordefense becomes the carrier.
                        puckcarrier = passdefender
                    End If
                End If
            End If
        End If 'end of VPOSSESSION
        ' When aftershot is True this empty branch skips every step below: no clock call, no flag
        ' reset, and delpengo keeps the value the pass gave it.
        If aftershot Then
        ElseIf DELAYEDPENALTY = False And delpengo And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) _
            And zone < 3 And time <> "00:00" Then
            'DELAYED PENALTY LOOP TILL VPOSSESSION = TRUE
            vinjurytwo = False
            ' This branch runs when a home pass was just turned over to the visitors (vpossession
            ' True) while an HPOWERPLAY flag is set. It also needs no delayed penalty pending,
            ' zone at 1 or 2, and the clock text not exactly "00:00". Every home-pass turnover
            ' above leaves zone at 1 or 2, so the zone test holds for all of them. The string
            ' comparison is exact, so only the text "00:00" blocks this branch.
            faceoff = False
            ' The flags cleared from here down match those cleared in the second power-play
            ' branch, so either branch leaves the same state before Checkclock runs.
            faceoffaction = False
            ' This clears the actiondice raised by the turnover above. It is raised again below
            ' only when vpulltime is True.
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            ' shotchance is cleared as well. No home-pass turnover in this method raises it, so
            ' this clears any value left from earlier.
            shotchance = False
            ' aftershot is already False whenever this branch runs, because the first test sends
            ' any True value to the empty branch.
            aftershot = False
            crunchtime = False
            ' delpengo is cleared before Checkclock, so this turnover's flag does not carry into
            ' the next call.
            delpengo = False
            ' Checkclock runs only after the state flags above are cleared and delpengo is reset,
            ' so it starts from a quiet state.
            Checkclock()
            ' vpulltime chooses between setting vclear and turning actiondice back on, and
            ' actiondice was cleared a few lines up.
            If vpulltime = False Then
                ' vclear is set only here in this method. hclear plays the same part in the
                ' mirrored branch below.
                vclear = True
            Else
                ' With vpulltime True, actiondice is the only play flag this branch leaves on.
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = False And delpengo And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) _
            And zone > 2 And time <> "00:00" Then
            'DELAYED PENALTY LOOP TILL VPOSSESSION = FALSE
            vinjurytwo = False
            ' This mirrors the branch above for a visitor pass turned over to the home side while
            ' a VPOWERPLAY flag is set. Every visitor-pass turnover leaves zone at 3 or 4, so zone
            ' > 2 holds for all of them.
            faceoff = False
            ' The same flags as in the branch above are cleared, in the same order.
            faceoffaction = False
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            delpengo = False
            ' Checkclock runs after the flags are cleared and delpengo is reset, as in the branch
            ' above.
            Checkclock()
            ' This mirrors the visitor case, with hpulltime choosing between hclear and turning
            ' actiondice back on.
            If hpulltime = False Then
                ' hclear is set only here in this method, mirroring vclear above.
                hclear = True
            Else
                ' With hpulltime True, actiondice is the only play flag this branch leaves on.
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY And delpengo Then
            ' This runs on any turnover while DELAYEDPENALTY is already set, whichever team took
            ' the puck and in any zone. It calls Clockrollspecial here rather than Checkclock.
            Clockrollspecial()
            ' += appends to the turnover text written above, so the whistle appears on the same
            ' play-by-play line.
            pxp.Text += " There's the whistle..."
            ' Touchwhistle runs after the whistle text has been added and before any flag below is
            ' cleared.
            Touchwhistle()
            ' The pull flags and their vpull and hpull indicators are cleared for both teams, not
            ' only for the side that lost the puck.
            vpulltime = False
            ' Both pull flags are cleared whichever side had one set.
            hpulltime = False
            vpull.Visible = False
            ' Hiding both vpull and hpull leaves no pull indicator showing after the whistle.
            hpull.Visible = False
            crunchtime = False
            vinjurytwo = False
            faceoff = False
            faceoffaction = False
            ' This undoes the actiondice raised by the turnover above, so neither actiondice nor
            ' shotchance survives the whistle.
            actiondice = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            ' aftershot had to be False for this branch to run, so this assignment leaves it
            ' unchanged.
            aftershot = False
            crunchtime = False
        Else
            ' A completed pass, a dump, or a turnover that met none of the delayed-penalty
            ' conditions all end here. Each of them clears delpengo and runs Checkclock.
            delpengo = False
            ' Checkclock runs after every pass outcome that reaches this branch. The actiondice or
            ' shotchance value set by the pass is left in place.
            Checkclock()
        End If
    End Sub
End Class
