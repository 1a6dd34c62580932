' Resolves an offensive rebound for the side selected by vpossession. It rolls which skater
' reaches the loose puck, and hands the play to Drebound if that skater matches one of the side's
' pen-check values. Otherwise it narrates a follow-up shot, rates the previous puck carrier with
' goalie and power-play bonuses, advances a four-flag rebound stage and places the new carrier in
' a zone label. The stage flags, dice, puckcarrier and assist fields are form state that persists
' between calls. Consecutive rebounds therefore escalate in wording and zone, and Shotshot,
' Jamitsound and Drebound run with that state already updated.
Imports System.Math
Imports System.Media

Partial Public Class GameScreen
    Inherits Form

    ''' <summary>
    ''' Starts from the whitedice and reddice values left by the previous roll. Unless a reroll or a
    ''' forced value below replaces reddice, that leftover value also decides which zone label the
    ''' new carrier lands in.
    ''' </summary>
    Sub Orebound()
        aftershot = True
        ' Maps the die face 0..9 onto a roster column by shifting it down one and wrapping: face 3
        ' gives column 2, and face 0 gives column 9. Every column lookup in this method depends on
        ' this shift.
        whitedice = whitedice - 1
        If whitedice = -1 Then
            whitedice = 9
        End If
        Dim vnext As String
        ' The roster read follows possession: home offense when vpossession is False, visitor
        ' offense when it is True. Row 0 holds the name that becomes vnext.
        If vpossession = False Then
            vnext = Homeoffense(0, whitedice).Value
        Else
            vnext = visitoroffense(0, whitedice).Value
        End If
        ' A column whose status entry is "OUT" cannot be picked. The status table checked
        ' (vostatus or hostatus) matches the roster vnext was read from.
        If (vpossession = True And vostatus(whitedice) = "OUT") Or
            (vpossession = False And hostatus(whitedice) = "OUT") Then
            ' Rerolls all three dice and shows each on its label, so reddice and yellowdice change
            ' as well as whitedice. It then applies the same shift-and-wrap and re-reads vnext.
            ' The loop ends only when the new column's status is not "OUT".
            Do
                reddice = Dice.Next(0, 10)
                reddiceshow.Text = reddice
                whitedice = Dice.Next(0, 10)
                whitediceshow.Text = whitedice
                yellowdice = Dice.Next(0, 10)
                yellowdiceshow.Text = yellowdice
                whitedice = whitedice - 1
                If whitedice = -1 Then
                    whitedice = 9
                End If
                If vpossession = True Then
                    vnext = visitoroffense(0, whitedice).Value
                Else
                    vnext = Homeoffense(0, whitedice).Value
                End If
            Loop While (vpossession = True And vostatus(whitedice) = "OUT") Or
                (vpossession = False And hostatus(whitedice) = "OUT")
        End If
        ' Visitor path. Every control touched below is on the home side (hhicircle, hlocircle,
        ' hcrease), but it takes the visitor's vraw(1) text and visitorname colors.
        If vpossession = True Then
            ' A rebounder equal to any of vpen1check..vpen4check makes no shot. Control passes to
            ' Drebound, and none of the shot, stage or possession updates below run. Note that
            ' aftershot and the dice changes made above remain.
            If vnext = vpen1check Or vnext = vpen2check Or vnext = vpen3check Or vnext = vpen4check Then
                Drebound()
                Exit Sub
            End If

            ' In the third, fourth or fifth follow-up stage, reddice is forced to 7. This always
            ' sends the carrier to the crease branch (reddice >= 6) below, whatever was rolled.
            If postfifthshot = True Or postfourthshot = True Or postthirdshot = True Then
                reddice = 7
            End If
            ' The wording uses the stage flags as they were on entry, because they advance only
            ' later. Starting with all flags False, the calls run as follows: call 1 hits the
            ' final Else (SHOOTS, then multirebound is set). Call 2 shoots under multirebound,
            ' then postthirdshot is set. Call 3 hacks away, call 4 jams it in, and call 5 has only
            ' postfifthshot, so it falls to the final Else and SHOOTS.
            If multirebound = True Then
                pxp.Text = pxp.Text & vnext & ", who SHOOTS!"
                Savewait()
                Shotshot()
            ElseIf postthirdshot = True Then
                ' Jam stages play Jamitsound instead of calling Savewait and Shotshot, so no shot
                ' resolution is triggered from here at these stages.
                pxp.Text = pxp.Text & vnext & " hacks away at it!"
                Jamitsound()
            ElseIf postfourthshot = True Then
                pxp.Text = pxp.Text & vnext & " is there, trying to jam it in!"
                Jamitsound()
            Else
                pxp.Text = pxp.Text & vnext & ", who SHOOTS!"
                Savewait()
                Shotshot()
            End If
            ' Re-asserted after the narration calls, so aftershot is True on leaving this path
            ' whatever Shotshot or Jamitsound did with it.
            aftershot = True
            ' puckcarrier still holds the player who had the puck before this rebound, because it
            ' is reassigned to vnext only at the end. The rating found here is therefore that
            ' player's. Offense columns are searched before defense, the first name match wins,
            ' and row 2 gives the rating. If no slot matches, shotrating keeps its previous value.
            If vpossession = True Then
                If puckcarrier = visitoroffense(0, 0).Value Then
                    shotrating = visitoroffense(2, 0).Value
                ElseIf puckcarrier = visitoroffense(0, 1).Value Then
                    shotrating = visitoroffense(2, 1).Value
                ElseIf puckcarrier = visitoroffense(0, 2).Value Then
                    shotrating = visitoroffense(2, 2).Value
                ElseIf puckcarrier = visitoroffense(0, 3).Value Then
                    shotrating = visitoroffense(2, 3).Value
                ElseIf puckcarrier = visitoroffense(0, 4).Value Then
                    shotrating = visitoroffense(2, 4).Value
                ElseIf puckcarrier = visitoroffense(0, 5).Value Then
                    shotrating = visitoroffense(2, 5).Value
                ElseIf puckcarrier = visitoroffense(0, 6).Value Then
                    shotrating = visitoroffense(2, 6).Value
                ElseIf puckcarrier = visitoroffense(0, 7).Value Then
                    shotrating = visitoroffense(2, 7).Value
                ElseIf puckcarrier = visitoroffense(0, 8).Value Then
                    shotrating = visitoroffense(2, 8).Value
                ElseIf puckcarrier = visitoroffense(0, 9).Value Then
                    shotrating = visitoroffense(2, 9).Value
                ElseIf puckcarrier = visitordefense(0, 0).Value Then
                    shotrating = visitordefense(2, 0).Value
                ElseIf puckcarrier = visitordefense(0, 1).Value Then
                    shotrating = visitordefense(2, 1).Value
                ElseIf puckcarrier = visitordefense(0, 2).Value Then
                    shotrating = visitordefense(2, 2).Value
                ElseIf puckcarrier = visitordefense(0, 3).Value Then
                    shotrating = visitordefense(2, 3).Value
                ElseIf puckcarrier = visitordefense(0, 4).Value Then
                    shotrating = visitordefense(2, 4).Value
                ElseIf puckcarrier = visitordefense(0, 5).Value Then
                    shotrating = visitordefense(2, 5).Value
                ElseIf puckcarrier = visitordefense(0, 6).Value Then
                    shotrating = visitordefense(2, 6).Value
                ElseIf puckcarrier = visitordefense(0, 7).Value Then
                    shotrating = visitordefense(2, 7).Value
                ElseIf puckcarrier = visitordefense(0, 8).Value Then
                    shotrating = visitordefense(2, 8).Value
                ElseIf puckcarrier = visitordefense(0, 9).Value Then
                    shotrating = visitordefense(2, 9).Value
                End If
                ' With the visitor goalie control hidden, the value in vraw(130) is added once. It
                ' is converted with CInt, so that entry must hold a numeric string.
                If vgk.Visible = False Then
                    shotrating = shotrating + CInt(vraw(130))
                End If
                ' Power-play bonus: VPOWERPLAY alone adds vraw(130) once, and VPOWERPLAY2 alone
                ' adds it twice. Both True adds nothing here. Example: a rating of 5, a vraw(130)
                ' of "2", a hidden goalie and VPOWERPLAY2 alone give 5 + 2 + 2 + 2 = 11.
                If VPOWERPLAY = True And VPOWERPLAY2 = False Then
                    shotrating = shotrating + CInt(vraw(130))
                End If
                If VPOWERPLAY2 = True And VPOWERPLAY = False Then
                    shotrating = shotrating + CInt(vraw(130)) + CInt(vraw(130))
                End If
            Else
                If puckcarrier = Homeoffense(0, 0).Value Then
                    shotrating = Homeoffense(2, 0).Value
                ElseIf puckcarrier = Homeoffense(0, 1).Value Then
                    shotrating = Homeoffense(2, 1).Value
                ElseIf puckcarrier = Homeoffense(0, 2).Value Then
                    shotrating = Homeoffense(2, 2).Value
                ElseIf puckcarrier = Homeoffense(0, 3).Value Then
                    shotrating = Homeoffense(2, 3).Value
                ElseIf puckcarrier = Homeoffense(0, 4).Value Then
                    shotrating = Homeoffense(2, 4).Value
                ElseIf puckcarrier = Homeoffense(0, 5).Value Then
                    shotrating = Homeoffense(2, 5).Value
                ElseIf puckcarrier = Homeoffense(0, 6).Value Then
                    shotrating = Homeoffense(2, 6).Value
                ElseIf puckcarrier = Homeoffense(0, 7).Value Then
                    shotrating = Homeoffense(2, 7).Value
                ElseIf puckcarrier = Homeoffense(0, 8).Value Then
                    shotrating = Homeoffense(2, 8).Value
                ElseIf puckcarrier = Homeoffense(0, 9).Value Then
                    shotrating = Homeoffense(2, 9).Value
                ElseIf puckcarrier = Homedefense(0, 0).Value Then
                    shotrating = Homedefense(2, 0).Value
                ElseIf puckcarrier = Homedefense(0, 1).Value Then
                    shotrating = Homedefense(2, 1).Value
                ElseIf puckcarrier = Homedefense(0, 2).Value Then
                    shotrating = Homedefense(2, 2).Value
                ElseIf puckcarrier = Homedefense(0, 3).Value Then
                    shotrating = Homedefense(2, 3).Value
                ElseIf puckcarrier = Homedefense(0, 4).Value Then
                    shotrating = Homedefense(2, 4).Value
                ElseIf puckcarrier = Homedefense(0, 5).Value Then
                    shotrating = Homedefense(2, 5).Value
                ElseIf puckcarrier = Homedefense(0, 6).Value Then
                    shotrating = Homedefense(2, 6).Value
                ElseIf puckcarrier = Homedefense(0, 7).Value Then
                    shotrating = Homedefense(2, 7).Value
                ElseIf puckcarrier = Homedefense(0, 8).Value Then
                    shotrating = Homedefense(2, 8).Value
                ElseIf puckcarrier = Homedefense(0, 9).Value Then
                    shotrating = Homedefense(2, 9).Value
                End If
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
            ' Marks that a shot action has taken place for other code reading this shared flag.
            shotaction = True

            ' Advances the stage one step per call: none → multirebound → postthirdshot →
            ' postfourthshot → postfifthshot → all cleared. At most one flag is set after each
            ' step. Any other combination, including more than one flag True, falls to the Else
            ' and clears everything.
            If multirebound = False And
                postthirdshot = False And
                postfourthshot = False And
                postfifthshot = False Then
                multirebound = True
            ElseIf multirebound = True And
                postthirdshot = False And
                postfourthshot = False And
                postfifthshot = False Then
                multirebound = False
                postthirdshot = True
            ElseIf multirebound = False And
                postthirdshot = True And
                postfourthshot = False And
                postfifthshot = False Then
                postthirdshot = False
                postfourthshot = True
            ElseIf multirebound = False And
                postthirdshot = False And
                postfourthshot = True And
                postfifthshot = False Then
                postfourthshot = False
                postfifthshot = True
            Else
                multirebound = False
                postthirdshot = False
                postfourthshot = False
                postfifthshot = False
            End If
            ' Zone by red die: 0–2 gives the high circle, 3–5 the low circle, and 6 or more the
            ' crease. Whichever label is chosen gets the visitor's vraw(1) text and visitorname
            ' colors and is made visible. Labels set on earlier calls are not hidden here.
            If reddice < 3 Then
                hhicircle.Text = vraw(1)
                hhicircle.BackColor = visitorname.BackColor
                hhicircle.ForeColor = visitorname.ForeColor
                hhicircle.Visible = True
                vpossession = True
                ' Shifts the assist chain before replacing the carrier: the old assist1 becomes
                ' assist2, the outgoing carrier becomes assist1, and the rebounder vnext becomes
                ' the carrier. Reordering these three lines would lose a name.
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            ElseIf reddice < 6 Then
                hlocircle.Text = vraw(1)
                hlocircle.BackColor = visitorname.BackColor
                hlocircle.ForeColor = visitorname.ForeColor
                hlocircle.Visible = True
                ' Possession stays with the visitors, because an offensive rebound keeps the puck
                ' with the shooting side.
                vpossession = True
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            Else
                hcrease.Text = vraw(1)
                hcrease.BackColor = visitorname.BackColor
                hcrease.ForeColor = visitorname.ForeColor
                hcrease.Visible = True
                vpossession = True
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            End If
        Else

            ' Home path, mirroring the visitor path. It checks hpen1check..hpen4check, writes the
            ' v-prefixed zone labels with hraw(1) and homename colors, and leaves vpossession
            ' False.
            If vnext = hpen1check Or vnext = hpen2check Or vnext = hpen3check Or vnext = hpen4check Then
                Drebound()
                Exit Sub
            End If

            ' As on the visitor side, the later stages force the crease branch by setting reddice
            ' to 7.
            If postfifthshot = True Or postfourthshot = True Or postthirdshot = True Then
                reddice = 7
            End If
            ' The narration and sound calls match the visitor path and are chosen by the same
            ' stage flags as they stood on entry.
            If multirebound = True Then
                pxp.Text = pxp.Text & vnext & ", who SHOOTS!"
                Savewait()
                Shotshot()
            ElseIf postthirdshot = True Then
                pxp.Text = pxp.Text & vnext & " hacks away at it!"
                Jamitsound()
            ElseIf postfourthshot = True Then
                pxp.Text = pxp.Text & vnext & " is there, trying to jam it in!"
                Jamitsound()
            Else
                pxp.Text = pxp.Text & vnext & ", who SHOOTS!"
                Savewait()
                Shotshot()
            End If
            ' Set again after the calls so that aftershot is True on return.
            aftershot = True
            ' The table read depends on vpossession at this moment. When it is False, the home
            ' offense and defense rows and hraw(130) supply the outgoing carrier's rating, using
            ' the same first-match order and the same goalie and power-play bonus rules.
            If vpossession = True Then
                If puckcarrier = visitoroffense(0, 0).Value Then
                    shotrating = visitoroffense(2, 0).Value
                ElseIf puckcarrier = visitoroffense(0, 1).Value Then
                    shotrating = visitoroffense(2, 1).Value
                ElseIf puckcarrier = visitoroffense(0, 2).Value Then
                    shotrating = visitoroffense(2, 2).Value
                ElseIf puckcarrier = visitoroffense(0, 3).Value Then
                    shotrating = visitoroffense(2, 3).Value
                ElseIf puckcarrier = visitoroffense(0, 4).Value Then
                    shotrating = visitoroffense(2, 4).Value
                ElseIf puckcarrier = visitoroffense(0, 5).Value Then
                    shotrating = visitoroffense(2, 5).Value
                ElseIf puckcarrier = visitoroffense(0, 6).Value Then
                    shotrating = visitoroffense(2, 6).Value
                ElseIf puckcarrier = visitoroffense(0, 7).Value Then
                    shotrating = visitoroffense(2, 7).Value
                ElseIf puckcarrier = visitoroffense(0, 8).Value Then
                    shotrating = visitoroffense(2, 8).Value
                ElseIf puckcarrier = visitoroffense(0, 9).Value Then
                    shotrating = visitoroffense(2, 9).Value
                ElseIf puckcarrier = visitordefense(0, 0).Value Then
                    shotrating = visitordefense(2, 0).Value
                ElseIf puckcarrier = visitordefense(0, 1).Value Then
                    shotrating = visitordefense(2, 1).Value
                ElseIf puckcarrier = visitordefense(0, 2).Value Then
                    shotrating = visitordefense(2, 2).Value
                ElseIf puckcarrier = visitordefense(0, 3).Value Then
                    shotrating = visitordefense(2, 3).Value
                ElseIf puckcarrier = visitordefense(0, 4).Value Then
                    shotrating = visitordefense(2, 4).Value
                ElseIf puckcarrier = visitordefense(0, 5).Value Then
                    shotrating = visitordefense(2, 5).Value
                ElseIf puckcarrier = visitordefense(0, 6).Value Then
                    shotrating = visitordefense(2, 6).Value
                ElseIf puckcarrier = visitordefense(0, 7).Value Then
                    shotrating = visitordefense(2, 7).Value
                ElseIf puckcarrier = visitordefense(0, 8).Value Then
                    shotrating = visitordefense(2, 8).Value
                ElseIf puckcarrier = visitordefense(0, 9).Value Then
                    shotrating = visitordefense(2, 9).Value
                End If
                If vgk.Visible = False Then
                    shotrating = shotrating + CInt(vraw(130))
                End If
                If VPOWERPLAY = True And VPOWERPLAY2 = False Then
                    shotrating = shotrating + CInt(vraw(130))
                End If
                If VPOWERPLAY2 = True And VPOWERPLAY = False Then
                    shotrating = shotrating + CInt(vraw(130)) + CInt(vraw(130))
                End If
            Else
                If puckcarrier = Homeoffense(0, 0).Value Then
                    shotrating = Homeoffense(2, 0).Value
                ElseIf puckcarrier = Homeoffense(0, 1).Value Then
                    shotrating = Homeoffense(2, 1).Value
                ElseIf puckcarrier = Homeoffense(0, 2).Value Then
                    shotrating = Homeoffense(2, 2).Value
                ElseIf puckcarrier = Homeoffense(0, 3).Value Then
                    shotrating = Homeoffense(2, 3).Value
                ElseIf puckcarrier = Homeoffense(0, 4).Value Then
                    shotrating = Homeoffense(2, 4).Value
                ElseIf puckcarrier = Homeoffense(0, 5).Value Then
                    shotrating = Homeoffense(2, 5).Value
                ElseIf puckcarrier = Homeoffense(0, 6).Value Then
                    shotrating = Homeoffense(2, 6).Value
                ElseIf puckcarrier = Homeoffense(0, 7).Value Then
                    shotrating = Homeoffense(2, 7).Value
                ElseIf puckcarrier = Homeoffense(0, 8).Value Then
                    shotrating = Homeoffense(2, 8).Value
                ElseIf puckcarrier = Homeoffense(0, 9).Value Then
                    shotrating = Homeoffense(2, 9).Value
                ElseIf puckcarrier = Homedefense(0, 0).Value Then
                    shotrating = Homedefense(2, 0).Value
                ElseIf puckcarrier = Homedefense(0, 1).Value Then
                    shotrating = Homedefense(2, 1).Value
                ElseIf puckcarrier = Homedefense(0, 2).Value Then
                    shotrating = Homedefense(2, 2).Value
                ElseIf puckcarrier = Homedefense(0, 3).Value Then
                    shotrating = Homedefense(2, 3).Value
                ElseIf puckcarrier = Homedefense(0, 4).Value Then
                    shotrating = Homedefense(2, 4).Value
                ElseIf puckcarrier = Homedefense(0, 5).Value Then
                    shotrating = Homedefense(2, 5).Value
                ElseIf puckcarrier = Homedefense(0, 6).Value Then
                    shotrating = Homedefense(2, 6).Value
                ElseIf puckcarrier = Homedefense(0, 7).Value Then
                    shotrating = Homedefense(2, 7).Value
                ElseIf puckcarrier = Homedefense(0, 8).Value Then
                    shotrating = Homedefense(2, 8).Value
                ElseIf puckcarrier = Homedefense(0, 9).Value Then
                    shotrating = Homedefense(2, 9).Value
                End If
                ' The hidden home goalie control adds hraw(130) once, converted with CInt.
                If hgk.Visible = False Then
                    shotrating = shotrating + CInt(hraw(130))
                End If
                ' HPOWERPLAY alone adds hraw(130) once, and HPOWERPLAY2 alone adds it twice. Both
                ' set together add nothing.
                If HPOWERPLAY = True And HPOWERPLAY2 = False Then
                    shotrating = shotrating + CInt(hraw(130))
                End If
                If HPOWERPLAY2 = True And HPOWERPLAY = False Then
                    shotrating = shotrating + CInt(hraw(130)) + CInt(hraw(130))
                End If
            End If
            shotaction = True
            ' Same one-step stage advance as the visitor path. The flags are shared by both sides,
            ' so the next rebound continues the cycle even if the other team takes it.
            If multirebound = False And
                postthirdshot = False And
                postfourthshot = False And
                postfifthshot = False Then
                multirebound = True
            ElseIf multirebound = True And
                postthirdshot = False And
                postfourthshot = False And
                postfifthshot = False Then
                multirebound = False
                postthirdshot = True
            ElseIf multirebound = False And
                postthirdshot = True And
                postfourthshot = False And
                postfifthshot = False Then
                postthirdshot = False
                postfourthshot = True
            ElseIf multirebound = False And
                postthirdshot = False And
                postfourthshot = True And
                postfifthshot = False Then
                postfourthshot = False
                postfifthshot = True
            Else
                multirebound = False
                postthirdshot = False
                postfourthshot = False
                postfifthshot = False
            End If
            ' Same red-die zones as the visitor path (0–2, 3–5, 6 or more), placed on the
            ' visitor-end labels for the home side.
            If reddice < 3 Then
                vhicircle.Text = hraw(1)
                vhicircle.BackColor = homename.BackColor
                vhicircle.ForeColor = homename.ForeColor
                vhicircle.Visible = True
                ' Possession is kept by home. The assist chain then shifts in the same order as on
                ' the visitor side, with vnext ending up as puckcarrier.
                vpossession = False
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            ElseIf reddice < 6 Then
                vlocircle.Text = hraw(1)
                vlocircle.BackColor = homename.BackColor
                vlocircle.ForeColor = homename.ForeColor
                vlocircle.Visible = True
                vpossession = False
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            Else
                vcrease.Text = hraw(1)
                vcrease.BackColor = homename.BackColor
                vcrease.ForeColor = homename.ForeColor
                vcrease.Visible = True
                vpossession = False
                assist2 = assist1
                assist1 = puckcarrier
                puckcarrier = vnext
            End If
        End If
    End Sub

End Class
