' Resolves the stoppage that follows a save in a hockey simulation: it rolls three dice, decides
' whether anyone is penalised, writes the play-by-play and penalty summary, and sets the flags
' that decide the next game step. The red die chooses the path. Values 1 to 7 only add stoppage
' text and choose a faceoff or clearing step. Values 0, 8 and 9 pick one skater per side using the
' yellow die for home and the white die for visitor, then decide who goes to the box, for what,
' and in which of four slots. The method works entirely through shared form and module fields
' (zone, possession, power-play and delayed-penalty flags, the pen1 to pen4 slots, the box totals)
' and hands off to Clockrollspecial, Checkclock, HighLine, the assign-minor routines and
' AwardingPP.
Option Explicit On

Imports BrasaDex.modGlobals

Partial Public Class GameScreen
    Inherits Form

    ''' <summary>
    ''' Called after a save, with zone, possession and the penalty-slot fields already holding the
    ''' current game state; everything it decides is left in shared fields rather than returned.
    ''' </summary>
    Sub Postsave()
        ' delpengo starts True on every call and is cleared by each branch that settles the
        ' stoppage, so the delayed-penalty checks below only act on a stoppage that has not been
        ' settled yet.
        delpengo = True
        ' Dice.Next(0, 10) returns 0 to 9 inclusive, so each die has ten outcomes and can index
        ' directly into the ten player columns of a line grid.
        reddice = Dice.Next(0, 10)
        reddiceshow.Text = CStr(reddice)
        whitedice = Dice.Next(0, 10)
        whitediceshow.Text = CStr(whitedice)
        yellowdice = Dice.Next(0, 10)
        yellowdiceshow.Text = CStr(yellowdice)
        aftershot = False
        ' Both goalie-change controls are shown on every stoppage, whichever branch follows.
        changevgoalie.Visible = True
        Changehgoalie.Visible = True
        ' Red values 1 to 7 give seven in ten stoppages with no penalty roll; only 0, 8 and 9
        ' reach the penalty logic in the Else part.
        If reddice = 1 Or reddice = 2 Or reddice = 3 Or reddice = 4 Or reddice = 5 Or reddice = 6 Or reddice = 7 Then
            ' Red 1 to 5 gives the calm text and red 6 or 7 the pushing text; both are flavour
            ' only and change no state.
            If reddice < 6 Then
                pxp.Text = pxp.Text & "... Players are coming together now after the whistle..."
            Else
                pxp.Text = pxp.Text & "... There's some pushing and shoving now after the whistle..."
            End If
            ' Faceoff spot 2 belongs to zone 1 and spot 9 to every other zone, the same pairing
            ' used again when no penalty is called.
            If zone = CDec(1) Then
                faceofflocation = 2
            Else
                faceofflocation = 9
            End If
            aftershot = False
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
                ' vpulltime decides between a clearing play and an action-dice step; the other
                ' step flags were all cleared just above so exactly one step is queued.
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
                ' Same choice as the visitor branch: hpulltime True sends play to an action roll
                ' instead of a home clear.
                If hpulltime = False Then
                    hclear = True
                Else
                    actiondice = True
                End If
            ElseIf DELAYEDPENALTY = True And delpengo = True Then
                Clockrollspecial()
                pxp.Text = pxp.Text & " Penalty coming..."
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
                faceoff = True
                Checkclock()
            End If
            'end of aftershot = true
        Else

            'cycles for name of next up in line: (1) check to see if blank and (2) check to see if out.
            hpenname = ""
            vpenname = ""
            ' Zone below 3 pairs home forwards with visitor defence and zone 3 and up pairs home
            ' defence with visitor forwards; row 0 of each grid holds player names.
            If zone < 3 Then
                hpenname = CStr(Homeoffense(0, yellowdice).Value)
                vpenname = CStr(visitordefense(0, whitedice).Value)
                ' A player is skipped when marked OUT in the matching status array or when the
                ' name cell starts with a space; the die then steps to the next column, wrapping
                ' from 9 back to 0, until a usable player is found.
                If hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                    ' Both tests are repeated together because stepping the die changes the status
                    ' index and the name at once. Example: yellowdice 8 with column 8 OUT and
                    ' column 9 blank moves to 9, then wraps to 0 and stops there if column 0 is
                    ' usable.
                    Do Until hostatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                        yellowdice += 1
                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If
                        hpenname = CStr(Homeoffense(0, yellowdice).Value)
                    Loop
                End If

                ' The visitor pick uses the white die with the same skip-and-wrap rule, so the two
                ' sides are chosen independently.
                If vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                    Do Until vdstatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                        vpenname = CStr(visitordefense(0, whitedice).Value)
                    Loop
                End If
            Else
                ' Second pairing for zone 3 and up: the home pick comes from the defence grid and
                ' is checked against hdstatus, the visitor pick from the offence grid and
                ' vostatus.
                hpenname = CStr(Homedefense(0, yellowdice).Value)
                vpenname = CStr(visitoroffense(0, whitedice).Value)
                If hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                    Do Until hdstatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                        yellowdice += 1
                        If yellowdice = 10 Then
                            yellowdice = 0
                        End If
                        hpenname = CStr(Homedefense(0, yellowdice).Value)
                    Loop
                End If

                If vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                    Do Until vostatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                        vpenname = CStr(visitoroffense(0, whitedice).Value)
                    Loop
                End If

            End If

            ' A player already in the box matches one of the four slot names. With both picks
            ' already serving, there is no penalty and both names are cleared.
            If (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
                penison = "n"
                vpenname = ""
                hpenname = ""

            ElseIf vpenname <> vpen1check And vpenname <> vpen2check And vpenname <> vpen3check And vpenname <> vpen4check And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then

                ' Only the home pick is already serving, so the visitor becomes the penalised
                ' side; the home name is blanked, which later forces the plain roughing minor for
                ' red 9 or 0.
                penison = "v"
                hpenname = ""

            ElseIf hpenname <> hpen1check And hpenname <> hpen2check And hpenname <> hpen3check And hpenname <> hpen4check And (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) Then

                ' Mirror case: only the visitor pick is serving, so home is penalised and the
                ' visitor name is blanked.
                penison = "h"
                vpenname = ""

            Else

                'get the penrat for each of the two ppl.
                If vpenname = visitordefense(0, 0).Value Then
                    ' Both picks are free, so each side's penalty rating is read from row 4 of the
                    ' column whose row-0 name matches, searching defence before offence; if no
                    ' column matches, the rating keeps its previous value.
                    vpenrat = CInt(visitordefense(4, 0).Value)

                ElseIf vpenname = visitordefense(0, 1).Value Then
                    vpenrat = CInt(visitordefense(4, 1).Value)

                ElseIf vpenname = visitordefense(0, 2).Value Then
                    vpenrat = CInt(visitordefense(4, 2).Value)

                ElseIf vpenname = visitordefense(0, 3).Value Then
                    vpenrat = CInt(visitordefense(4, 3).Value)

                ElseIf vpenname = visitordefense(0, 4).Value Then
                    vpenrat = CInt(visitordefense(4, 4).Value)

                ElseIf vpenname = visitordefense(0, 5).Value Then
                    vpenrat = CInt(visitordefense(4, 5).Value)

                ElseIf vpenname = visitordefense(0, 6).Value Then
                    vpenrat = CInt(visitordefense(4, 6).Value)

                ElseIf vpenname = visitordefense(0, 7).Value Then
                    vpenrat = CInt(visitordefense(4, 7).Value)

                ElseIf vpenname = visitordefense(0, 8).Value Then
                    vpenrat = CInt(visitordefense(4, 8).Value)

                ElseIf vpenname = visitordefense(0, 9).Value Then
                    vpenrat = CInt(visitordefense(4, 9).Value)

                ElseIf vpenname = visitoroffense(0, 0).Value Then
                    vpenrat = CInt(visitoroffense(4, 0).Value)

                ElseIf vpenname = visitoroffense(0, 1).Value Then
                    vpenrat = CInt(visitoroffense(4, 1).Value)

                ElseIf vpenname = visitoroffense(0, 2).Value Then
                    vpenrat = CInt(visitoroffense(4, 2).Value)

                ElseIf vpenname = visitoroffense(0, 3).Value Then
                    vpenrat = CInt(visitoroffense(4, 3).Value)

                ElseIf vpenname = visitoroffense(0, 4).Value Then
                    vpenrat = CInt(visitoroffense(4, 4).Value)

                ElseIf vpenname = visitoroffense(0, 5).Value Then
                    vpenrat = CInt(visitoroffense(4, 5).Value)

                ElseIf vpenname = visitoroffense(0, 6).Value Then
                    vpenrat = CInt(visitoroffense(4, 6).Value)

                ElseIf vpenname = visitoroffense(0, 7).Value Then
                    vpenrat = CInt(visitoroffense(4, 7).Value)

                ElseIf vpenname = visitoroffense(0, 8).Value Then
                    vpenrat = CInt(visitoroffense(4, 8).Value)

                ElseIf vpenname = visitoroffense(0, 9).Value Then
                    vpenrat = CInt(visitoroffense(4, 9).Value)

                End If

                ' Same lookup for the home pick, defence grid first and then offence.
                If hpenname = Homedefense(0, 0).Value Then
                    hpenrat = CInt(Homedefense(4, 0).Value)

                ElseIf hpenname = Homedefense(0, 1).Value Then
                    hpenrat = CInt(Homedefense(4, 1).Value)

                ElseIf hpenname = Homedefense(0, 2).Value Then
                    hpenrat = CInt(Homedefense(4, 2).Value)

                ElseIf hpenname = Homedefense(0, 3).Value Then
                    hpenrat = CInt(Homedefense(4, 3).Value)

                ElseIf hpenname = Homedefense(0, 4).Value Then
                    hpenrat = CInt(Homedefense(4, 4).Value)

                ElseIf hpenname = Homedefense(0, 5).Value Then
                    hpenrat = CInt(Homedefense(4, 5).Value)

                ElseIf hpenname = Homedefense(0, 6).Value Then
                    hpenrat = CInt(Homedefense(4, 6).Value)

                ElseIf hpenname = Homedefense(0, 7).Value Then
                    hpenrat = CInt(Homedefense(4, 7).Value)

                ElseIf hpenname = Homedefense(0, 8).Value Then
                    hpenrat = CInt(Homedefense(4, 8).Value)

                ElseIf hpenname = Homedefense(0, 9).Value Then
                    hpenrat = CInt(Homedefense(4, 9).Value)

                ElseIf hpenname = Homeoffense(0, 0).Value Then
                    hpenrat = CInt(Homeoffense(4, 0).Value)

                ElseIf hpenname = Homeoffense(0, 1).Value Then
                    hpenrat = CInt(Homeoffense(4, 1).Value)

                ElseIf hpenname = Homeoffense(0, 2).Value Then
                    hpenrat = CInt(Homeoffense(4, 2).Value)

                ElseIf hpenname = Homeoffense(0, 3).Value Then
                    hpenrat = CInt(Homeoffense(4, 3).Value)

                ElseIf hpenname = Homeoffense(0, 4).Value Then
                    hpenrat = CInt(Homeoffense(4, 4).Value)

                ElseIf hpenname = Homeoffense(0, 5).Value Then
                    hpenrat = CInt(Homeoffense(4, 5).Value)

                ElseIf hpenname = Homeoffense(0, 6).Value Then
                    hpenrat = CInt(Homeoffense(4, 6).Value)

                ElseIf hpenname = Homeoffense(0, 7).Value Then
                    hpenrat = CInt(Homeoffense(4, 7).Value)

                ElseIf hpenname = Homeoffense(0, 8).Value Then
                    hpenrat = CInt(Homeoffense(4, 8).Value)

                ElseIf hpenname = Homeoffense(0, 9).Value Then
                    hpenrat = CInt(Homeoffense(4, 9).Value)

                End If

                ' And binds tighter than Or, so this reads as two range tests: ratings within 10
                ' of each other give "d", meaning both players go. Example: visitor 80 and home
                ' 88, 80 + 10 = 90 is at least 88, so "d".
                If (vpenrat <= hpenrat) And (vpenrat + 10 >= hpenrat) Or (hpenrat <= vpenrat) And (hpenrat + 10 >= vpenrat) Then
                    penison = "d"
                ElseIf vpenrat > hpenrat Then
                    ' Otherwise the higher rating is penalised. Example: visitor 92 and home 75, a
                    ' gap of 17, so "v".
                    penison = "v"
                Else
                    ' Remaining case: home rating is more than 10 above the visitor's, so "h".
                    penison = "h"
                End If

                ' The doubling happens after the side is chosen, so it only raises the chance of
                ' clearing the fight threshold of 82 below. Example: two ratings of 45 become 90
                ' and 90.
                If fightorinjury = True And fightcount < 4 Then
                    vpenrat = vpenrat * 2
                    hpenrat = hpenrat * 2
                End If

            End If

            ' Periods after the third never produce a penalty from this roll.
            If period > 3 Then
                penison = "n"
            End If
            If penison = "n" Then

            ElseIf penison = "v" Or penison = "h" Then
                ' One side is penalised. penaltyname and penaltytype are reset so a red value with
                ' no matching case leaves them empty instead of carrying over from an earlier
                ' call.
                penaltyname = ""
                penaltytype = ""
                ' Here red is 0, 8 or 9 because values 1 to 7 took the other path. Type "min" is a
                ' single minor, "cmin" puts both players off and "maj" is a fighting major.
                Select Case reddice
                    ' Red 8 is always a single roughing minor for the penalised side.
                    Case 8
                        penaltyname = "roughing"
                        penaltytype = "min"
                    ' Red 9 needs both names present, which only holds when the side came from the
                    ' rating comparison. Then both ratings above 82 with the first option of
                    ' ComboBox7 selected make a fight, otherwise coincidental roughing.
                    Case 9
                        If vpenname <> "" And hpenname <> "" Then
                            If vpenrat > CInt(82) And hpenrat > CInt(82) And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                penaltyname = "fighting"
                                penaltytype = "maj"
                            Else
                                penaltyname = "roughing"
                                penaltytype = "cmin"
                            End If
                        Else
                            penaltyname = "roughing"
                            penaltytype = "min"
                        End If
                    ' Red 0 works like red 9 but first lets HighLine pick the pair; its outputs
                    ' replace both names and both ratings before the threshold test.
                    Case 0
                        If vpenname <> "" And hpenname <> "" Then
                            HighLine()
                            vpenname = vpennameHIGHLINE
                            hpenname = hpennameHIGHLINE
                            vpenrat = vpenratHIGHLINE
                            hpenrat = hpenratHIGHLINE
                            If vpenrat > CInt(82) And hpenrat > CInt(82) And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                penaltyname = "fighting"
                                penaltytype = "maj"
                            Else
                                penaltyname = "roughing"
                                penaltytype = "cmin"
                            End If
                        Else
                            penaltyname = "roughing"
                            penaltytype = "min"
                        End If
                End Select
                'end of penison = v or h
            Else
                ' Both-players path. The per-side name and type fields are cleared before anything
                ' else is decided.
                vpenaltyname = ""
                vpenaltytype = ""
                hpenaltyname = ""
                hpenaltytype = ""

                ' The second option of ComboBox6 turns off every both-players penalty, so the
                ' stoppage is treated as having no penalty.
                If TeamSelect.ComboBox6.SelectedIndex = 1 Then
                    penison = "n"
                Else
                    Select Case reddice
                        Case 6 To 7
                            penaltyname = "roughing"
                            penaltytype = "min"
                        ' In this path red 8 uses the players chosen by the dice, while red 9 and
                        ' red 0 first replace them with the HighLine pair; all three apply the
                        ' same above-82 fight test.
                        Case 8
                            If vpenname <> "" And hpenname <> "" Then
                                If vpenrat > CInt(82) And hpenrat > CInt(82) And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                    penaltyname = "fighting"
                                    penaltytype = "maj"
                                Else
                                    penaltyname = "roughing"
                                    penaltytype = "cmin"
                                End If
                            Else
                                penaltyname = "roughing"
                                penaltytype = "min"
                            End If
                        Case 9
                            If vpenname <> "" And hpenname <> "" Then
                                HighLine()
                                vpenname = vpennameHIGHLINE
                                hpenname = hpennameHIGHLINE
                                vpenrat = vpenratHIGHLINE
                                hpenrat = hpenratHIGHLINE
                                If vpenrat > CInt(82) And hpenrat > CInt(82) And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                    penaltyname = "fighting"
                                    penaltytype = "maj"
                                Else
                                    penaltyname = "roughing"
                                    penaltytype = "cmin"
                                End If
                            Else
                                penaltyname = "roughing"
                                penaltytype = "min"
                            End If
                        Case 0
                            If vpenname <> "" And hpenname <> "" Then
                                HighLine()
                                vpenname = vpennameHIGHLINE
                                hpenname = hpennameHIGHLINE
                                vpenrat = vpenratHIGHLINE
                                hpenrat = hpenratHIGHLINE
                                If vpenrat > CInt(82) And hpenrat > CInt(82) And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                    penaltyname = "fighting"
                                    penaltytype = "maj"
                                Else
                                    penaltyname = "roughing"
                                    penaltytype = "cmin"
                                End If
                            Else
                                penaltyname = "roughing"
                                penaltytype = "min"
                            End If
                    End Select

                End If
                'End of if penison is not v or h
            End If

            If penison = "n" Then




            ElseIf penison = "v" Then
                ' A fight or coincidental minor needs an open slot on both benches, so either team
                ' having all four slots filled ("---" marks an open slot) cancels the penalty.
                If penaltyname = "fighting" Or penaltytype = "cmin" Then
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        penison = "n"
                    End If
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        penison = "n"
                    End If
                Else
                    ' A single visitor minor only needs one open visitor slot.
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        penison = "n"
                    End If
                End If

            ElseIf penison = "h" Then
                ' Home-side version of the same capacity rule: both benches for a fight or
                ' coincidental minor, only the home bench for a single minor.
                If penaltyname = "fighting" Or penaltytype = "cmin" Then
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        penison = "n"
                    End If
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        penison = "n"
                    End If
                Else
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        penison = "n"
                    End If
                End If
            Else
                ' A "d" result always puts both players off, so both benches need an open slot.
                If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                    penison = "n"
                End If
                If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                    penison = "n"
                End If
            End If
            ' Any penalty that survived the checks above is applied immediately.
            If penison = "n" Then
                delayedorinstant = ""
            Else
                delayedorinstant = "instant"
            End If
            If delayedorinstant = "instant" Then
                ' Single-side minor. The clock is rolled, the whistle is set, and faceoffline -1
                ' marks the faceoff line as not yet chosen.
                If (penison = "v" Or penison = "h") And penaltyname <> "fighting" And penaltytype <> "cmin" Then
                    Clockrollspecial()
                    whistle = True
                    faceoffline = -1
                    If penison = "v" Then
                        ' The penalised side's box total is raised before the minor is assigned;
                        ' both totals are reset to 0 once AwardingPP has run.
                        vboxtotal += 1
                        pxp.Text = pxp.Text & "... Players are coming together after the whistle... and a penalty is coming on " & vpenname & " for " & penaltyname & "!"
                        ' Summary line format: period in brackets, then antitime, the team label
                        ' from vraw(1), the player and the penalty name.
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - " & penaltyname)
                        Vassignminorpen()
                        ' The capacity check guarantees at least one open slot, so the first "---"
                        ' slot takes the player, and the final Else is only reached when slot 4 is
                        ' the open one.
                        If vpen1check = "---" Then
                            vpen1check = vpenname
                            ' "min" and "cmin" both store as a two-minute minor with the time text
                            ' "2:00"; a "dm" type would store four minutes instead.
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                vpen1type = "min"
                                vpen1time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen1type = "dm"
                                vpen1time = "4:00"
                            End If
                            vbox1.Text = vpen1time & "  " & vpenname
                            ' vpenorder rises on every new visitor minor and is stamped on the
                            ' slot, so slots can be ranked by when they were filled; a cleared
                            ' slot gets 9999 further down so it sorts after every live one.
                            vpenorder += 1
                            vpen1order = vpenorder

                        ElseIf vpen2check = "---" Then
                            vpen2check = vpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                vpen2type = "min"
                                vpen2time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen2type = "dm"
                                vpen2time = "4:00"
                            End If
                            vbox2.Text = vpen2time & "  " & vpenname
                            vpenorder += 1
                            vpen2order = vpenorder

                        ElseIf vpen3check = "---" Then
                            vpen3check = vpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                vpen3type = "min"
                                vpen3time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen3type = "dm"
                                vpen3time = "4:00"
                            End If
                            vbox3.Text = vpen3time & "  " & vpenname
                            vpenorder += 1
                            vpen3order = vpenorder

                        Else
                            ' Slots 1 to 3 are full here, so slot 4 was the open one found by the
                            ' capacity check.
                            vpen4check = vpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                vpen4type = "min"
                                vpen4time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen4type = "dm"
                                vpen4time = "4:00"
                            End If

                            vbox4.Text = vpen4time & "  " & vpenname
                            vpenorder += 1
                            vpen4order = vpenorder


                        End If
                    Else
                        ' Home-side copy of the visitor steps: raise the box total, write the
                        ' play-by-play and summary lines, assign the minor, fill the first open
                        ' home slot and stamp it with hpenorder.
                        hboxtotal += 1
                        pxp.Text = pxp.Text & "... Players are coming together after the whistle... and a penalty is coming on " & hpenname & " for " & penaltyname & "!"
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - " & penaltyname)
                        Hassignminorpen()
                        If hpen1check = "---" Then
                            hpen1check = hpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                hpen1time = "2:00"
                                hpen1type = "min"
                            ElseIf penaltytype = "dm" Then
                                hpen1time = "4:00"
                                hpen1type = "dm"
                            End If
                            hbox1.Text = hpen1time & "  " & hpenname

                            hpenorder += 1
                            hpen1order = hpenorder
                        ElseIf hpen2check = "---" Then
                            hpen2check = hpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                hpen2type = "min"
                                hpen2time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                hpen2type = "dm"
                                hpen2time = "4:00"
                            End If
                            hbox2.Text = hpen2time & "  " & hpenname
                            hpenorder += 1
                            hpen2order = hpenorder
                        ElseIf hpen3check = "---" Then
                            hpen3check = hpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                hpen3type = "min"
                                hpen3time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                hpen3time = "4:00"
                                hpen3type = "dm"
                            End If
                            hbox3.Text = hpen3time & "  " & hpenname
                            hpenorder += 1
                            hpen3order = hpenorder
                        Else
                            hpen4check = hpenname
                            If penaltytype = "min" Or penaltytype = "cmin" Then
                                hpen4time = "2:00"
                                hpen4type = "min"
                            ElseIf penaltytype = "dm" Then
                                hpen4type = "dm"
                                hpen4time = "4:00"
                            End If
                            hbox4.Text = hpen4time & "  " & hpenname
                            hpenorder += 1
                            hpen4order = hpenorder

                        End If

                    End If

                    ' The faceoff moves to the penalised side's end: visitor penalty puts play in
                    ' zone 1 at spot 2, home penalty in zone 4 at spot 9.
                    If penison = "v" Then
                        faceofflocation = 2
                        zone = 1
                    ElseIf penison = "h" Then
                        faceofflocation = 9
                        zone = CDec(4)
                    Else
                        faceofflocation = 5
                        zone = CDec(2.5)
                    End If
                    ' Box totals are cleared before AwardingPP, so they are read only for the
                    ' penalty just called.
                    vboxtotal = 0
                    hboxtotal = 0
                    ' AwardingPP runs after the slot is filled, so the new penalty is already in
                    ' the slot fields when it reads them.
                    AwardingPP()
                    faceoff = True

                ElseIf penaltyname = "fighting" Then

                    ' Fight. Two five-minute entries are written to the summary, play moves to
                    ' centre ice (zone 2.5, spot 5), and fightingtwo is raised; unlike the minor
                    ' branches, no box slot is filled and AwardingPP is not called.
                    Clockrollspecial()
                    whistle = True
                    LongtextPause = True
                    pxp.Text = pxp.Text & " Players are coming together, now the gloves have come off!... " & vpenname & " and " & hpenname & "!..."
                    Fightstartsound()
                    ' The summary lines hard-code the five-minute duration for each fighter.
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                    fightingtwo = True
                    faceoffline = -1
                    zone = CDec(2.5)
                    faceofflocation = 5


                ElseIf penison = "d" And vpenaltyname = "fighting" Then
                    Clockrollspecial()
                    whistle = True
                    LongtextPause = True
                    pxp.Text = pxp.Text & " Players are coming together, now the gloves have come off!... " & vpenname & " and " & hpenname & "!..."
                    Fightstartsound()
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                    fightingtwo = True
                    faceoffline = -1
                    zone = CDec(2.5)
                    faceofflocation = 5

                Else
                    ' Coincidental roughing, reached both from a "d" result and from a single-side
                    ' "cmin". penison is forced to "d" so the no-penalty block below is skipped,
                    ' and both sides get a minor.
                    Clockrollspecial()

                    penison = "d"
                    zone = CDec(2.5)
                    faceofflocation = 5
                    whistle = True
                    Vassignminorpen()
                    Hassignminorpen()
                    faceoffline = -1
                    pxp.Text = pxp.Text & " Players are coming together... " & vpenname & " and " & hpenname & " are getting into it... they're both sent to the box for roughing!"
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - roughing")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - roughing")


                    ' The first open visitor slot takes the player as type "cmin" with "2:00";
                    ' unlike single minors, no order number is stamped.
                    If vpen1check = "---" Then
                        vpen1check = vpenname
                        vpen1time = "2:00"
                        vpen1type = "cmin"
                        vbox1.Text = vpen1time & "  " & vpenname
                    ElseIf vpen2check = "---" Then
                        vpen2check = vpenname
                        vpen2time = "2:00"
                        vpen2type = "cmin"
                        vbox2.Text = vpen2time & "  " & vpenname
                    ElseIf vpen3check = "---" Then
                        vpen3check = vpenname
                        vpen3time = "2:00"
                        vpen3type = "cmin"
                        vbox3.Text = vpen3time & "  " & vpenname
                    Else
                        vpen4check = vpenname
                        vpen4time = "2:00"
                        vpen4type = "cmin"
                        vbox4.Text = vpen4time & "  " & vpenname
                    End If
                    ' The first open home slot is filled the same way, so each side loses one
                    ' player.
                    If hpen1check = "---" Then
                        hpen1check = hpenname
                        hpen1time = "2:00"
                        hpen1type = "cmin"
                        hbox1.Text = hpen1time & "  " & hpenname
                    ElseIf hpen2check = "---" Then
                        hpen2check = hpenname
                        hpen2time = "2:00"
                        hpen2type = "cmin"
                        hbox2.Text = hpen2time & "  " & hpenname
                    ElseIf hpen3check = "---" Then
                        hpen3check = hpenname
                        hpen3time = "2:00"
                        hpen3type = "cmin"
                        hbox3.Text = hpen3time & "  " & hpenname
                    Else
                        hpen4check = hpenname
                        hpen4time = "2:00"
                        hpen4type = "cmin"
                        hbox4.Text = hpen4time & "  " & hpenname
                    End If

                    ' Box totals are reset and AwardingPP runs after both slots are filled, then a
                    ' faceoff is queued at centre ice.
                    vboxtotal = 0
                    hboxtotal = 0

                    AwardingPP()
                    faceoff = True

                End If


            Else
            End If


            'called if last minor expired during bench minor, then the ppl in box are awarded, so then to make sure the penalized team can get a penalty before. also, to make sure it isn't already been decided for the penalty
            If penison = "n" Then
                ' No penalty after all. This repeats the stoppage handling from the red 1 to 7
                ' path, without the clearing-play cases, and penison is emptied at the end.
                whistle = False
                Dim chance As Integer = Dice.Next(1, 6)
                pxp.Text = pxp.Text & "... Players are coming together now after the whistle..."
                ' Same faceoff spot rule as before: spot 2 in zone 1, spot 9 otherwise.
                If zone = CDec(1) Then
                    faceofflocation = 2
                Else
                    faceofflocation = 9
                End If
                aftershot = False
                If aftershot = True Then

                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    ' A pending delayed penalty still takes over here: clock rolled, pulled
                    ' goalies cancelled, all step flags cleared, no faceoff.
                    Clockrollspecial()
                    pxp.Text = pxp.Text & " Penalty coming..."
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
                    ' Otherwise a plain faceoff is queued and Checkclock runs.
                    delpengo = False
                    faceoff = True
                    Checkclock()
                End If
                'end of aftershot = true

                penison = ""

            Else
            End If

            ' At game-clock "00:00" the period ends here unless a fight or the listed injury
            ' values are active. Note the game clock compares against "00:00" while slot times
            ' compare against "0:00".
            If time = "00:00" And penaltyname <> "fighting" And penaltyname <> "injurylo" And vpenaltyname <> "fighting" And vpenaltyname <> "injurybo" Then
                ' A slot is freed only when its time reads "0:00" and it still holds a name;
                ' freeing sets it back to "---", updates its label and sends its order to 9999.
                If vpen1time = "0:00" And vpen1check <> "---" Then
                    vpen1check = "---"
                    vbox1.Text = vpen1time & "  " & vpen1check
                    vpen1order = 9999
                End If
                If vpen2time = "0:00" And vpen2check <> "---" Then
                    vpen2check = "---"
                    vbox2.Text = vpen2time & "  " & vpen2check
                    vpen2order = 9999
                End If
                If vpen3time = "0:00" And vpen3check <> "---" Then
                    vpen3check = "---"
                    vbox3.Text = vpen3time & "  " & vpen3check
                    vpen3order = 9999
                End If
                If vpen4time = "0:00" And vpen4check <> "---" Then
                    vpen4check = "---"
                    vbox4.Text = vpen4time & "  " & vpen4check
                    vpen4order = 9999
                End If

                If hpen1time = "0:00" And hpen1check <> "---" Then
                    hpen1check = "---"
                    hbox1.Text = hpen1time & "  " & hpen1check
                    hpen1order = 9999
                End If
                If hpen2time = "0:00" And hpen2check <> "---" Then
                    hpen2check = "---"
                    hbox2.Text = hpen2time & "  " & hpen2check
                    hpen2order = 9999
                End If
                If hpen3time = "0:00" And hpen3check <> "---" Then
                    hpen3check = "---"
                    hbox3.Text = hpen3time & "  " & hpen3check
                    hpen3order = 9999
                End If
                If hpen4time = "0:00" And hpen4check <> "---" Then
                    hpen4check = "---"
                    hbox4.Text = hpen4time & "  " & hpen4check
                    hpen4order = 9999
                End If
                ' After the expired slots are cleared, both totals are zeroed and AwardingPP runs
                ' against the updated slots.
                vboxtotal = 0
                hboxtotal = 0

                AwardingPP()

                ' Every pending step flag and pulled-goalie state is cleared, so the only flag
                ' left set is periodend.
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
                ' periodend is raised only on this clock-expired path.
                periodend = True


            Else
            End If

            'End of if vpenaltyname and hpenaltyname = ""
        End If


    End Sub

End Class
