' Handles a loss of possession on the game form. A player is picked from the team without the
' puck, and then either the puck is dumped with possession unchanged, or the puck changes hands. A
' change of hands brings play-by-play text, a sound, a recoloured rink marker and a flag for the
' next action. The shared index yellowdice chooses a row of the taking team's roster grid, which
' depends on vpossession and zone, and steps past rows marked OUT or blank, wrapping at 10.
' Afterwards delpengo, DELAYEDPENALTY, the power-play flags, zone and time decide whether to clear
' game flags and set vclear or hclear, blow the whistle, or call Checkclock.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works entirely through form fields and controls and returns nothing. Its visible effects are
    ''' pxp text, the possession flag, puckcarrier, one rink label and several game flags, and
    ''' Checkclock, Clockrollspecial or nothing is called at the end.
    ''' </summary>
    Public Sub Turnover()
        Dim rawplayer As String
        Dim flagon As Boolean
        ' Stays True unless the chosen player equals one of the four pen check values. False means
        ' no turnover takes place and the puck is dumped instead.
        flagon = True
        ' When the visitor has the puck, the taker comes from a home grid, and the Else branch
        ' mirrors this with visitor grids.
        If vpossession Then
            ' Zones 1 and 2 draw from Homeoffense, and higher zones draw from Homedefense. For
            ' example, zone 2 reads Homeoffense and zone 3 reads Homedefense.
            If zone < 3 Then

                ' Takes the name from column 0 of row yellowdice. The Substring(0, 1) tests below
                ' need this cell to hold at least one character.
                rawplayer = CStr(Homeoffense(0, yellowdice).Value)
                ' A row is skipped when its status is OUT or its name begins with a space. Either
                ' condition alone starts the search.
                If (hostatus(yellowdice) = "OUT") Or (rawplayer.Substring(0, 1) = " ") Then
                    ' Steps through rows 0 to 9 and wraps around, so it relies on at least one of
                    ' the ten rows being neither OUT nor blank. For example, starting at 8 with
                    ' rows 8 and 9 OUT, it ends at row 0 if that row is eligible.
                    Do Until (hostatus(yellowdice) <> "OUT") And rawplayer.Substring(0, 1) <> " "

                        ' yellowdice is a form field, so the advanced row stays selected after
                        ' this method returns.
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        rawplayer = CStr(Homeoffense(0, yellowdice).Value)
                    Loop

                End If
                ' A match with any of hpen1check to hpen4check takes the dump path further down
                ' instead of a turnover.
                If rawplayer = hpen1check Or rawplayer = hpen2check Or rawplayer = hpen3check Or rawplayer = hpen4check Then
                    flagon = False

                Else
                    ' Marks that a real turnover took place. The penalty and power-play block at
                    ' the end of the method reads this flag.
                    delpengo = True

                    flagon = True
                End If
            Else
                ' Same search as the offence case, but over Homedefense with hdstatus supplying
                ' the OUT marks.
                rawplayer = CStr(Homedefense(0, yellowdice).Value)
                If hdstatus(yellowdice) = "OUT" Or rawplayer.Substring(0, 1) = " " Then
                    Do Until hdstatus(yellowdice) <> "OUT" And rawplayer.Substring(0, 1) <> " "
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        rawplayer = CStr(Homedefense(0, yellowdice).Value)
                    Loop
                End If
                If rawplayer = hpen1check Or rawplayer = hpen2check Or rawplayer = hpen3check Or rawplayer = hpen4check Then
                    flagon = False

                Else
                    delpengo = True

                    flagon = True
                End If
            End If

        Else
            ' Mirrors the home case with the zones reversed: the visitor's offence grid is used
            ' above zone 2 and its defence grid in zones 1 and 2. For example, zone 4 reads
            ' visitoroffense.
            If zone > 2 Then

                ' Same row search as the home side, using visitoroffense and vostatus.
                rawplayer = CStr(visitoroffense(0, yellowdice).Value)
                If vostatus(yellowdice) = "OUT" Or rawplayer.Substring(0, 1) = " " Then
                    Do Until vostatus(yellowdice) <> "OUT" And rawplayer.Substring(0, 1) <> " "

                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        rawplayer = CStr(visitoroffense(0, yellowdice).Value)
                    Loop

                End If
                ' Uses the visitor's four vpen check values.
                If rawplayer = vpen1check Or rawplayer = vpen2check Or rawplayer = vpen3check Or rawplayer = vpen4check Then
                    flagon = False

                Else
                    delpengo = True

                    flagon = True
                End If
            Else
                ' Defence-side search for the visitor, using visitordefense and vdstatus.
                rawplayer = CStr(visitordefense(0, yellowdice).Value)
                If vdstatus(yellowdice) = "OUT" Or rawplayer.Substring(0, 1) = " " Then
                    Do Until vdstatus(yellowdice) <> "OUT" And rawplayer.Substring(0, 1) <> " "
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        rawplayer = CStr(visitordefense(0, yellowdice).Value)
                    Loop
                End If
                ' A match here also leads to the dump path and leaves possession with the home
                ' side.
                If rawplayer = vpen1check Or rawplayer = vpen2check Or rawplayer = vpen3check Or rawplayer = vpen4check Then
                    flagon = False

                Else
                    delpengo = True

                    flagon = True
                End If
            End If
        End If
        ' System.Random.Next(1, 21) yields 1 to 20 inclusive. The roll is made on both paths,
        ' although only the turnover path reads it.
        Dim rando As Int32 = Dice.Next(1, 21)
        ' The dump path keeps possession where it was and changes no carrier or rink label.
        If Not flagon Then

            ' After the dump, the tab shown matches the team still holding the puck: SwitchTab1
            ' for the visitor and SwitchTab2 for home. This is the same pairing used when
            ' possession flips below.
            DumpthePuck()

            blockchance = False
            If vpossession Then
                SwitchTab1()
            Else
                SwitchTab2()
            End If

        Else

            ' Clears the shot follow-up, block chance and both assist names, because the new
            ' carrier starts a fresh sequence.
            aftershot = False
            blockchance = False
            assist1 = ""
            assist2 = ""
            ' The two special flags override the roll and clear themselves, so each takes effect
            ' once. If both are set, the stick snap wins and offReferee stays set for a later
            ' call.
            If stickssnap Then
                stickssnap = False
                rando = 21
            ElseIf offReferee Then
                offReferee = False
                rando = 22

            End If
            ' Rolls 16 to 20 repeat the texts of 6, 7, 9 and 10, and nearly repeat 8, so those
            ' lines come up twice as often. Hitsound plays on 5, 10, 11, 12, 13, 15 and 20, which
            ' is 7 of 20 rolls (35 percent). Passsound plays on the other 13.
            Select Case rando
                Case 1
                    ' pretext is put in front of the line once and is cleared after the refresh at
                    ' the end.
                    pxp.Text = pretext & puckcarrier & " has the puck taken away by " & rawplayer & "..."
                    Passsound()
                Case 2
                    pxp.Text = pretext & puckcarrier & " loses the puck to " & rawplayer & "..."
                    Passsound()
                Case 3
                    pxp.Text = pretext & puckcarrier & " loses control, it's taken away by " & rawplayer & "..."
                    Passsound()
                Case 4
                    pxp.Text = pretext & puckcarrier & " has the puck poke-checked away by " & rawplayer & "..."
                    Passsound()
                Case 5
                    pxp.Text = pretext & "Oh! " & puckcarrier & " lost an edge, and the puck is taken away by " & rawplayer & "!..."
                    Hitsound()
                Case 6
                    pxp.Text = pretext & puckcarrier & " has the puck stolen away by " & rawplayer & "..."
                    Passsound()
                Case 7
                    pxp.Text = pretext & puckcarrier & " has control poked away by " & rawplayer & "..."
                    Passsound()
                Case 8
                    pxp.Text = pretext & puckcarrier & " loses the handle on the puck, it's taken away by " & rawplayer & "..."
                    Passsound()
                Case 9
                    pxp.Text = pretext & puckcarrier & " loses the puck! It's taken away by " & rawplayer & "..."
                    Passsound()
                Case 10
                    pxp.Text = pretext & puckcarrier & " couldn't get around " & rawplayer & ", who takes the puck..."
                    Hitsound()
                Case 11
                    pxp.Text = pretext & puckcarrier & " takes a hit and loses the puck, taken away by " & rawplayer & "..."
                    Hitsound()
                Case 12
                    pxp.Text = pretext & puckcarrier & " takes a slash, no call--the puck is turned over to " & rawplayer & "..."
                    Hitsound()
                Case 13
                    pxp.Text = pretext & puckcarrier & " is hit hard and the puck comes free, taken away by " & rawplayer & "..."
                    Hitsound()
                Case 14
                    pxp.Text = pretext & puckcarrier & " tries a dangle, but loses the puck to " & rawplayer & "..."
                    Passsound()
                Case 15
                    pxp.Text = pretext & puckcarrier & " is rocked by " & rawplayer & ", who comes away with the puck!..."
                    Hitsound()
                Case 16
                    pxp.Text = pretext & puckcarrier & " has the puck stolen away by " & rawplayer & "..."
                    Passsound()
                Case 17
                    pxp.Text = pretext & puckcarrier & " has control poked away by " & rawplayer & "..."
                    Passsound()
                Case 18
                    pxp.Text = pretext & puckcarrier & " loses control of the puck, it's taken away by " & rawplayer & "..."
                    Passsound()
                Case 19
                    pxp.Text = pretext & puckcarrier & " loses the puck! It's taken away by " & rawplayer & "..."
                    Passsound()
                Case 20
                    pxp.Text = pretext & puckcarrier & " couldn't get around " & rawplayer & ", who takes the puck..."
                    Hitsound()
                Case 21
                    ' Case 21 is reached only through stickssnap and uses the Slapshot sound
                    ' instead of a hit or pass sound.
                    pxp.Text = pretext & "Oh! " & puckcarrier & " sees their stick snap in two! " & rawplayer & " comes away with the puck..."
                    Slapshot()
                Case 22
                    ' Case 22 is reached only through offReferee.
                    pxp.Text = pretext & "Oh! " & puckcarrier & " passes it into the skates of the official, and the puck is taken away by " & rawplayer & "!..."
                    Passsound()
            End Select

            ' The old carrier must be saved in passdefender before puckcarrier is overwritten, or
            ' the old name would be lost.
            passdefender = puckcarrier
            puckcarrier = rawplayer

            ' The visitor loses the puck: the home tab is shown and possession flips to home.
            If vpossession Then
                SwitchTab2()
                vpossession = False
                ' Only the first visible marker in this fixed order is recoloured to home colours
                ' with the text hraw(1). Markers starting with v, other than v2, then set
                ' shotchance, while center, v2 and h markers set actiondice. If no marker is
                ' visible, neither flag is set.
                If center.Visible Then
                    center.BackColor = homename.BackColor
                    center.ForeColor = homename.ForeColor
                    center.Text = hraw(1)
                    actiondice = True

                ElseIf vhibb.Visible Then

                    ' The marker moves from vhibb to vhicircle. Because this is an ElseIf chain,
                    ' the later vhicircle branch does not also run in this call.
                    vhibb.Visible = False
                    vhicircle.Visible = True
                    vhicircle.BackColor = homename.BackColor
                    vhicircle.ForeColor = homename.ForeColor
                    vhicircle.Text = hraw(1)

                    shotchance = True
                ElseIf vlobb.Visible Then

                    vlobb.Visible = False
                    vlocircle.Visible = True
                    vlocircle.BackColor = homename.BackColor
                    vlocircle.ForeColor = homename.ForeColor
                    vlocircle.Text = hraw(1)

                    shotchance = True
                ElseIf vcrease.Visible Then
                    vcrease.BackColor = homename.BackColor
                    vcrease.ForeColor = homename.ForeColor
                    vcrease.Text = hraw(1)

                    shotchance = True
                ElseIf vmid.Visible Then
                    vmid.BackColor = homename.BackColor
                    vmid.ForeColor = homename.ForeColor
                    vmid.Text = hraw(1)

                    shotchance = True
                ElseIf vhicircle.Visible Then
                    vhicircle.BackColor = homename.BackColor
                    vhicircle.ForeColor = homename.ForeColor
                    vhicircle.Text = hraw(1)

                    shotchance = True
                ElseIf vlocircle.Visible Then
                    vlocircle.BackColor = homename.BackColor
                    vlocircle.ForeColor = homename.ForeColor
                    vlocircle.Text = hraw(1)

                    shotchance = True
                ElseIf v2hibb.Visible Then
                    v2hibb.BackColor = homename.BackColor
                    v2hibb.ForeColor = homename.ForeColor
                    v2hibb.Text = hraw(1)

                    actiondice = True
                ElseIf v2lobb.Visible Then
                    v2lobb.BackColor = homename.BackColor
                    v2lobb.ForeColor = homename.ForeColor
                    v2lobb.Text = hraw(1)

                    actiondice = True
                ElseIf v2circlehi.Visible Then
                    v2circlehi.BackColor = homename.BackColor
                    v2circlehi.ForeColor = homename.ForeColor
                    v2circlehi.Text = hraw(1)

                    actiondice = True
                ElseIf v2circlelo.Visible Then
                    v2circlelo.BackColor = homename.BackColor
                    v2circlelo.ForeColor = homename.ForeColor
                    v2circlelo.Text = hraw(1)

                    actiondice = True
                ElseIf vhiwin.Visible Then
                    vhiwin.BackColor = homename.BackColor
                    vhiwin.ForeColor = homename.ForeColor
                    vhiwin.Text = hraw(1)

                    shotchance = True
                ElseIf vlowin.Visible Then
                    vlowin.BackColor = homename.BackColor
                    vlowin.ForeColor = homename.ForeColor
                    vlowin.Text = hraw(1)

                    shotchance = True
                ElseIf v2cwinhi.Visible Then
                    v2cwinhi.BackColor = homename.BackColor
                    v2cwinhi.ForeColor = homename.ForeColor
                    v2cwinhi.Text = hraw(1)

                    actiondice = True
                ElseIf v2cwinlo.Visible Then
                    v2cwinlo.BackColor = homename.BackColor
                    v2cwinlo.ForeColor = homename.ForeColor
                    v2cwinlo.Text = hraw(1)

                    actiondice = True
                ElseIf hhibb.Visible Then
                    hhibb.Visible = False
                    hhicircle.Visible = True
                    hhicircle.BackColor = homename.BackColor
                    hhicircle.ForeColor = homename.ForeColor
                    hhicircle.Text = hraw(1)

                    actiondice = True
                ElseIf hlobb.Visible Then
                    hlobb.Visible = False
                    hlocircle.Visible = True
                    hlocircle.BackColor = homename.BackColor
                    hlocircle.ForeColor = homename.ForeColor
                    hlocircle.Text = hraw(1)

                    actiondice = True
                ElseIf hcrease.Visible Then
                    hcrease.BackColor = homename.BackColor
                    hcrease.ForeColor = homename.ForeColor
                    hcrease.Text = hraw(1)

                    actiondice = True
                ElseIf hmid.Visible Then
                    hmid.BackColor = homename.BackColor
                    hmid.ForeColor = homename.ForeColor
                    hmid.Text = hraw(1)

                    actiondice = True
                ElseIf hhicircle.Visible Then
                    hhicircle.BackColor = homename.BackColor
                    hhicircle.ForeColor = homename.ForeColor
                    hhicircle.Text = hraw(1)

                    actiondice = True
                ElseIf hlocircle.Visible Then
                    hlocircle.BackColor = homename.BackColor
                    hlocircle.ForeColor = homename.ForeColor
                    hlocircle.Text = hraw(1)

                    actiondice = True
                ElseIf h3hibb.Visible Then
                    h3hibb.BackColor = homename.BackColor
                    h3hibb.ForeColor = homename.ForeColor
                    h3hibb.Text = hraw(1)

                    actiondice = True
                ElseIf h3lobb.Visible Then
                    h3lobb.BackColor = homename.BackColor
                    h3lobb.ForeColor = homename.ForeColor
                    h3lobb.Text = hraw(1)

                    actiondice = True
                ElseIf h3circlehi.Visible Then
                    h3circlehi.BackColor = homename.BackColor
                    h3circlehi.ForeColor = homename.ForeColor
                    h3circlehi.Text = hraw(1)

                    actiondice = True
                ElseIf h3circlelo.Visible Then
                    h3circlelo.BackColor = homename.BackColor
                    h3circlelo.ForeColor = homename.ForeColor
                    h3circlelo.Text = hraw(1)

                    actiondice = True
                ElseIf hhiwin.Visible Then
                    hhiwin.BackColor = homename.BackColor
                    hhiwin.ForeColor = homename.ForeColor
                    hhiwin.Text = hraw(1)

                    actiondice = True
                ElseIf hlowin.Visible Then
                    hlowin.BackColor = homename.BackColor
                    hlowin.ForeColor = homename.ForeColor
                    hlowin.Text = hraw(1)

                    actiondice = True
                ElseIf h3cwinhi.Visible Then
                    h3cwinhi.BackColor = homename.BackColor
                    h3cwinhi.ForeColor = homename.ForeColor
                    h3cwinhi.Text = hraw(1)

                    actiondice = True
                ElseIf h3cwinlo.Visible Then
                    h3cwinlo.BackColor = homename.BackColor
                    h3cwinlo.ForeColor = homename.ForeColor
                    h3cwinlo.Text = hraw(1)

                    actiondice = True
                End If

            Else
                ' Home loses the puck: the visitor tab is shown and possession flips to the
                ' visitor.
                SwitchTab1()
                vpossession = True
                ' Mirrors the home case in visitor colours with vraw(1). Here center, every v and
                ' v2 marker, and every h3 marker set actiondice. hhibb, hlobb, hcrease, hmid,
                ' hhicircle, hlocircle, hhiwin and hlowin set shotchance.
                If center.Visible Then
                    center.BackColor = visitorname.BackColor
                    center.ForeColor = visitorname.ForeColor
                    center.Text = vraw(1)
                    actiondice = True

                ElseIf vhibb.Visible Then

                    ' The visitor takes the puck at vhibb and the marker moves to vhicircle, but
                    ' without a shot chance on this side.
                    vhibb.Visible = False
                    vhicircle.Visible = True
                    vhicircle.BackColor = visitorname.BackColor
                    vhicircle.ForeColor = visitorname.ForeColor
                    vhicircle.Text = vraw(1)

                    actiondice = True
                ElseIf vlobb.Visible Then

                    vlobb.Visible = False
                    vlocircle.Visible = True
                    vlocircle.BackColor = visitorname.BackColor
                    vlocircle.ForeColor = visitorname.ForeColor
                    vlocircle.Text = vraw(1)

                    actiondice = True
                ElseIf vcrease.Visible Then
                    vcrease.BackColor = visitorname.BackColor
                    vcrease.ForeColor = visitorname.ForeColor
                    vcrease.Text = vraw(1)

                    actiondice = True
                ElseIf vmid.Visible Then
                    vmid.BackColor = visitorname.BackColor
                    vmid.ForeColor = visitorname.ForeColor
                    vmid.Text = vraw(1)

                    actiondice = True
                ElseIf vhicircle.Visible Then
                    vhicircle.BackColor = visitorname.BackColor
                    vhicircle.ForeColor = visitorname.ForeColor
                    vhicircle.Text = vraw(1)

                    actiondice = True
                ElseIf vlocircle.Visible Then
                    vlocircle.BackColor = visitorname.BackColor
                    vlocircle.ForeColor = visitorname.ForeColor
                    vlocircle.Text = vraw(1)

                    actiondice = True
                ElseIf v2hibb.Visible Then
                    v2hibb.BackColor = visitorname.BackColor
                    v2hibb.ForeColor = visitorname.ForeColor
                    v2hibb.Text = vraw(1)

                    actiondice = True
                ElseIf v2lobb.Visible Then
                    v2lobb.BackColor = visitorname.BackColor
                    v2lobb.ForeColor = visitorname.ForeColor
                    v2lobb.Text = vraw(1)

                    actiondice = True
                ElseIf v2circlehi.Visible Then
                    v2circlehi.BackColor = visitorname.BackColor
                    v2circlehi.ForeColor = visitorname.ForeColor
                    v2circlehi.Text = vraw(1)

                    actiondice = True
                ElseIf v2circlelo.Visible Then
                    v2circlelo.BackColor = visitorname.BackColor
                    v2circlelo.ForeColor = visitorname.ForeColor
                    v2circlelo.Text = vraw(1)

                    actiondice = True
                ElseIf vhiwin.Visible Then
                    vhiwin.BackColor = visitorname.BackColor
                    vhiwin.ForeColor = visitorname.ForeColor
                    vhiwin.Text = vraw(1)

                    actiondice = True
                ElseIf vlowin.Visible Then
                    vlowin.BackColor = visitorname.BackColor
                    vlowin.ForeColor = visitorname.ForeColor
                    vlowin.Text = vraw(1)

                    actiondice = True
                ElseIf v2cwinhi.Visible Then
                    v2cwinhi.BackColor = visitorname.BackColor
                    v2cwinhi.ForeColor = visitorname.ForeColor
                    v2cwinhi.Text = vraw(1)

                    actiondice = True
                ElseIf v2cwinlo.Visible Then
                    v2cwinlo.BackColor = visitorname.BackColor
                    v2cwinlo.ForeColor = visitorname.ForeColor
                    v2cwinlo.Text = vraw(1)

                    actiondice = True
                ElseIf hhibb.Visible Then
                    ' hhibb moves to hhicircle and grants a shot chance to the visitor, mirroring
                    ' vhibb for home.
                    hhibb.Visible = False
                    hhicircle.Visible = True
                    hhicircle.BackColor = visitorname.BackColor
                    hhicircle.ForeColor = visitorname.ForeColor
                    hhicircle.Text = vraw(1)

                    shotchance = True
                ElseIf hlobb.Visible Then
                    hlobb.Visible = False
                    hlocircle.Visible = True
                    hlocircle.BackColor = visitorname.BackColor
                    hlocircle.ForeColor = visitorname.ForeColor
                    hlocircle.Text = vraw(1)

                    shotchance = True
                ElseIf hcrease.Visible Then
                    hcrease.BackColor = visitorname.BackColor
                    hcrease.ForeColor = visitorname.ForeColor
                    hcrease.Text = vraw(1)

                    shotchance = True
                ElseIf hmid.Visible Then
                    hmid.BackColor = visitorname.BackColor
                    hmid.ForeColor = visitorname.ForeColor
                    hmid.Text = vraw(1)

                    shotchance = True
                ElseIf hhicircle.Visible Then
                    hhicircle.BackColor = visitorname.BackColor
                    hhicircle.ForeColor = visitorname.ForeColor
                    hhicircle.Text = vraw(1)

                    shotchance = True
                ElseIf hlocircle.Visible Then
                    hlocircle.BackColor = visitorname.BackColor
                    hlocircle.ForeColor = visitorname.ForeColor
                    hlocircle.Text = vraw(1)

                    shotchance = True
                ElseIf h3hibb.Visible Then
                    h3hibb.BackColor = visitorname.BackColor
                    h3hibb.ForeColor = visitorname.ForeColor
                    h3hibb.Text = vraw(1)

                    actiondice = True
                ElseIf h3lobb.Visible Then
                    h3lobb.BackColor = visitorname.BackColor
                    h3lobb.ForeColor = visitorname.ForeColor
                    h3lobb.Text = vraw(1)

                    actiondice = True
                ElseIf h3circlehi.Visible Then
                    h3circlehi.BackColor = visitorname.BackColor
                    h3circlehi.ForeColor = visitorname.ForeColor
                    h3circlehi.Text = vraw(1)

                    actiondice = True
                ElseIf h3circlelo.Visible Then
                    h3circlelo.BackColor = visitorname.BackColor
                    h3circlelo.ForeColor = visitorname.ForeColor
                    h3circlelo.Text = vraw(1)

                    actiondice = True
                ElseIf hhiwin.Visible Then
                    hhiwin.BackColor = visitorname.BackColor
                    hhiwin.ForeColor = visitorname.ForeColor
                    hhiwin.Text = vraw(1)

                    shotchance = True
                ElseIf hlowin.Visible Then
                    hlowin.BackColor = visitorname.BackColor
                    hlowin.ForeColor = visitorname.ForeColor
                    hlowin.Text = vraw(1)

                    shotchance = True
                ElseIf h3cwinhi.Visible Then
                    h3cwinhi.BackColor = visitorname.BackColor
                    h3cwinhi.ForeColor = visitorname.ForeColor
                    h3cwinhi.Text = vraw(1)

                    actiondice = True
                ElseIf h3cwinlo.Visible Then
                    h3cwinlo.BackColor = visitorname.BackColor
                    h3cwinlo.ForeColor = visitorname.ForeColor
                    h3cwinlo.Text = vraw(1)

                    actiondice = True
                End If
            End If

        End If
        ' Repaints the play-by-play line right away. pretext is then emptied so the prefix is not
        ' used again on later lines.
        pxp.Refresh()
        pretext = ""

        ' aftershot was set to False on the turnover path, so this exit can only happen on the
        ' dump path when aftershot was already True on entry.
        If aftershot Then Exit Sub
        ' Applies when there is no delayed penalty, delpengo is set, the visitor now has the puck,
        ' a home power play is active, play is in zone 1 or 2, time is not 00:00 and vpulltime is
        ' off. All pending action flags are cleared and vclear is set.
        If Not DELAYEDPENALTY And delpengo And vpossession And (HPOWERPLAY Or HPOWERPLAY2) And zone < 3 And time <> "00:00" And Not vpulltime Then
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
            ' vclear is left as the only pending state from this branch. The branch does not call
            ' Checkclock.
            vclear = True
        ElseIf Not DELAYEDPENALTY And delpengo And Not vpossession And (VPOWERPLAY Or VPOWERPLAY2) And zone > 2 And time <> "00:00" And Not hpulltime Then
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
            hclear = True
        ElseIf DELAYEDPENALTY And delpengo Then

            Clockrollspecial()
            pxp.Text = pxp.Text & " There's the whistle..."
            Touchwhistle()

            ' Both pull flags are switched off and both pull indicators are hidden before the
            ' action flags are cleared.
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

            ' Covers every other case, including a delayed penalty when delpengo is false. The
            ' flag is dropped and the clock logic continues in Checkclock.
            delpengo = False
            Checkclock()
        End If

    End Sub

End Class
