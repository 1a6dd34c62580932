' Decides whether a penalty, fight or injury happens on the current play, then applies it. The
' decision is made in one of two ways. If DELAYEDPENALTY is set, it serves the penalty stored in
' the DELPEN fields by an earlier call. Otherwise it picks one player per side, compares their
' ratings and rolls dice, then calls the result at once, stores it as a delayed penalty, or lets
' play go on. The four vpen and hpen slot groups (check, type, time, order) mirror the vbox and
' hbox labels, and flags such as whistle, faceoff, actiondice, shotchance and periodend tell the
' rest of the form what to do next. Whenever the clock reads 00:00, the method also ends the
' period.
Partial Public Class GameScreen
    Inherits Form

    ''' <summary>
    ''' DELAYEDPENALTY chooses between two exclusive halves: serving a stored delayed penalty, or
    ''' rolling a fresh one. Only the rolling half sets DELAYEDPENALTY, so a penalty stored here is
    ''' served no earlier than the next call that finds the flag set. The 00:00 check at the bottom
    ''' runs after either half.
    ''' </summary>
    Sub Penaltyroll()
        If DELAYEDPENALTY = True Then
            ' The flag is cleared first so that a later call rolls fresh instead of serving the
            ' same penalty again.
            DELAYEDPENALTY = False
            ' This shows vgk or hgk again, which were hidden when the delay was flagged, but only
            ' when the pull caption begins with PULL. Both captions need at least four characters,
            ' because Substring(0, 4) throws on shorter text.
            If vpull.Text.Substring(0, 4) = "PULL" Then vgk.Visible = True
            If hpull.Text.Substring(0, 4) = "PULL" Then hgk.Visible = True
            whistle = True
            ' For each side this shows either the pull button, when its caption is REPLACE G, or
            ' the goalie-change control. The same pair of checks recurs at each whistle in this
            ' method that sends a player off.
            If vpull.Text = "REPLACE G" Then
                vpull.Visible = True
            Else
                changevgoalie.Visible = True
            End If
            If hpull.Text = "REPLACE G" Then
                hpull.Visible = True
            Else
                Changehgoalie.Visible = True
            End If
            Clockrollspecial()
            ' The text uses the DELPEN fields saved when the delay began, not vpenname or
            ' hpenname, because those are overwritten by any roll made in between.
            pxp.Text = "There's the touch, and the whistle... " & DELPENPLAYER & " is heading to the box for " & DELPENNAME & "..."
            Touchwhistle()
            faceoffline = -1
            ' A double minor is logged once with a (4:00) suffix but assigned through two calls,
            ' one per minor. Any other type is logged without a suffix and assigned once.
            If DELPENTYPE = "dm" Then
                pxp.Text &= " That's a double minor!..."
                If DELPENSIDE = "v" Then
                    firstpenalty = "v"
                    ' Each log line is built from period, antitime, vraw(1) or hraw(1), the player
                    ' and the penalty name, in that order.
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME & " (4:00)")
                    Vassigndelminorpen()
                    Vassigndelminorpen()
                Else
                    firstpenalty = "h"
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME & " (4:00)")
                    Hassigndelminorpen()
                    Hassigndelminorpen()
                End If
            Else
                If DELPENSIDE = "v" Then
                    firstpenalty = "v"
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME)
                    Vassigndelminorpen()
                Else
                    firstpenalty = "h"
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME)
                    Hassigndelminorpen()
                End If
            End If
            ' The player goes into the first visitor slot that holds the free marker "---". Slots
            ' 1 to 3 are tested in order, and slot 4 is written without a test, so it takes the
            ' player whenever the first three are occupied. Any type other than dm is stored as
            ' min with 2:00, and dm is stored with 4:00.
            If DELPENSIDE = "v" Then
                vboxtotal += 1
                If vpen1check = "---" Then
                    vpen1check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen1type = "min"
                        vpen1time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        vpen1type = "dm"
                        vpen1time = "4:00"
                    End If
                    vbox1.Text = vpen1time & "  " & DELPENPLAYER
                    ' vpenorder is a running counter, so each slot's order value ranks when it was
                    ' filled. For example, if the counter is 3 when slot 2 is filled, both
                    ' vpenorder and vpen2order become 4.
                    vpenorder += 1
                    vpen1order = vpenorder
                ElseIf vpen2check = "---" Then
                    vpen2check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen2type = "min"
                        vpen2time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        vpen2type = "dm"
                        vpen2time = "4:00"
                    End If
                    vbox2.Text = vpen2time & "  " & DELPENPLAYER
                    vpenorder += 1
                    vpen2order = vpenorder
                ElseIf vpen3check = "---" Then
                    vpen3check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen3type = "min"
                        vpen3time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        vpen3type = "dm"
                        vpen3time = "4:00"
                    End If
                    vbox3.Text = vpen3time & "  " & DELPENPLAYER
                    vpenorder += 1
                    vpen3order = vpenorder
                Else
                    vpen4check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen4type = "min"
                        vpen4time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        vpen4type = "dm"
                        vpen4time = "4:00"
                    End If
                    vbox4.Text = vpen4time & "  " & DELPENPLAYER
                    vpenorder += 1
                    vpen4order = vpenorder
                End If
            ElseIf DELPENSIDE = "h" Then
                ' This is the home mirror of the visitor placement above, using the h fields and
                ' hbox labels.
                hboxtotal += 1
                If hpen1check = "---" Then
                    hpen1check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen1type = "min"
                        hpen1time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        hpen1type = "dm"
                        hpen1time = "4:00"
                    End If
                    hbox1.Text = hpen1time & "  " & DELPENPLAYER
                    hpenorder += 1
                    hpen1order = hpenorder
                ElseIf hpen2check = "---" Then
                    hpen2check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen2type = "min"
                        hpen2time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        hpen2type = "dm"
                        hpen2time = "4:00"
                    End If
                    hbox2.Text = hpen2time & "  " & DELPENPLAYER
                    hpenorder += 1
                    hpen2order = hpenorder
                ElseIf hpen3check = "---" Then
                    hpen3check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen3type = "min"
                        hpen3time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        hpen3type = "dm"
                        hpen3time = "4:00"
                    End If
                    hbox3.Text = hpen3time & "  " & DELPENPLAYER
                    hpenorder += 1
                    hpen3order = hpenorder
                Else
                    hpen4check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen4type = "min"
                        hpen4time = "2:00"
                    ElseIf DELPENTYPE = "dm" Then
                        hpen4type = "dm"
                        hpen4time = "4:00"
                    End If
                    hbox4.Text = hpen4time & "  " & DELPENPLAYER
                    hpenorder += 1
                    hpen4order = hpenorder
                End If
            End If
            ' penaltytwo is set only on this served-delay path. The rolling half never sets it.
            penaltytwo = True
        Else
            hpenname = ""
            vpenname = ""
            ' In zones below 3, the home offense is matched against the visitor defense. Otherwise
            ' the home defense is matched against the visitor offense. yellowdice picks the home
            ' position and whitedice the visitor position, each from 0 to 9.
            If zone < 3 Then
                hpenname = Homeoffense(0, yellowdice).Value
                vpenname = visitordefense(0, whitedice).Value
                ' The index steps forward, wrapping from 9 back to 0, while the position's status
                ' is OUT or its name starts with a space. For example, yellowdice 8 with positions
                ' 8 and 9 OUT moves to 0 and stops there if position 0 qualifies. The loop ends
                ' only at a position that qualifies.
                Do While hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " "
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    hpenname = Homeoffense(0, yellowdice).Value
                Loop
                ' The visitor defense is walked the same way, using whitedice and vdstatus.
                Do While vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " "
                    whitedice += 1
                    If whitedice = 10 Then whitedice = 0
                    vpenname = visitordefense(0, whitedice).Value
                Loop
            Else
                ' For zones 3 and up the roles swap. hdstatus and vostatus are checked in the same
                ' wrapping walk.
                hpenname = Homedefense(0, yellowdice).Value
                vpenname = visitoroffense(0, whitedice).Value
                Do While hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " "
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    hpenname = Homedefense(0, yellowdice).Value
                Loop
                Do While vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " "
                    whitedice += 1
                    If whitedice = 10 Then whitedice = 0
                    vpenname = visitoroffense(0, whitedice).Value
                Loop
            End If
            ' A candidate whose name equals any of the four slot names on their side is already in
            ' the box. If both are boxed, the result is n (no penalty) and both names are cleared.
            ' If only one is boxed, the other side becomes the sole offender and the boxed name is
            ' cleared. The empty name later tells case 8 and the injury branch that only one
            ' player is involved.
            If (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
                penison = "n"
                vpenname = ""
                hpenname = ""
            ElseIf vpenname <> vpen1check And vpenname <> vpen2check And vpenname <> vpen3check And vpenname <> vpen4check And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
                penison = "v"
                hpenname = ""
            ElseIf hpenname <> hpen1check And hpenname <> hpen2check And hpenname <> hpen3check And hpenname <> hpen4check And (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) Then
                penison = "h"
                vpenname = ""
            Else
                ' Neither candidate is boxed, so each rating is read from the index-4 cell of the
                ' first position whose index-0 cell holds the name. Visitor defense is searched
                ' before visitor offense. If no position matches, vpenrat keeps whatever value it
                ' held from an earlier call.
                If vpenname = visitordefense(0, 0).Value Then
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
                ' The home rating is found by the same search, defense before offense.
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
                ' Ratings within 10 of each other, inclusive, make both players offenders (d).
                ' Otherwise the higher-rated player is the sole offender. For example, 70 against
                ' 80 differs by exactly 10 and gives d, while 85 against 72 differs by 13 and
                ' gives v.
                If (vpenrat <= hpenrat And vpenrat + 10 >= hpenrat) Or (hpenrat <= vpenrat And hpenrat + 10 >= vpenrat) Then
                    penison = "d"
                ElseIf vpenrat > hpenrat Then
                    penison = "v"
                Else
                    penison = "h"
                End If
                ' Doubling happens after penison is decided, so it cannot change who is penalized.
                ' It only raises the ratings that case 8 tests against 82. For example, two
                ' ratings of 45 become 90 and pass that test.
                If fightorinjury And fightcount < 4 Then
                    vpenrat *= 2
                    hpenrat *= 2
                End If
            End If
            ' dice8 runs from 0 to 9, because Next excludes its upper bound. It chooses the
            ' outcome in both branches below.
            Dim dice8 As Integer = Dice.Next(0, 10)
            ' A both-sides result becomes no penalty in any period above 3.
            If penison = "d" And period > 3 Then penison = "n"
            ' With n there is nothing to roll. The empty branch keeps the two roll branches from
            ' running.
            If penison = "n" Then
            ElseIf penison = "v" Or penison = "h" Then
                ' For a single offender, the name and type go into penaltyname and penaltytype,
                ' while vpenaltyname and hpenaltyname stay empty. dicer8 runs from 1 to 10, so
                ' each dicer8 < 6 test passes on 1 to 5, half the time.
                penaltyname = ""
                penaltytype = ""
                vpenaltyname = ""
                hpenaltyname = ""
                Dim dicer8 As Integer = Dice.Next(1, 11)
                ' Cases 1 and 2 depend on zone. Zones 1 and 4 give cross-checking or high
                ' sticking, and other zones give holding or interference.
                Select Case dice8
                    Case 1
                        If zone = 1 Or zone = 4 Then
                            penaltyname = "cross-checking"
                            penaltytype = "min"
                        Else
                            penaltyname = "holding"
                            penaltytype = "min"
                        End If
                    Case 2
                        If zone = 1 Or zone = 4 Then
                            penaltyname = "high sticking"
                            penaltytype = "min"
                        Else
                            penaltyname = "interference"
                            penaltytype = "min"
                        End If
                    ' Case 3 gives no penalty but sets rarePlaysRoll, which is rolled on near the
                    ' end of the method.
                    Case 3
                        penison = "n"
                        rarePlaysRoll = True
                    Case 4
                        If dicer8 < 6 Then
                            penaltyname = "slashing"
                            penaltytype = "min"
                        Else
                            penison = "n"
                        End If
                    ' Case 5 is a high-sticking double minor in zones 1 and 4, and no penalty
                    ' anywhere else.
                    Case 5
                        If zone = 1 Or zone = 4 Then
                            penaltyname = "high sticking"
                            penaltytype = "dm"
                        Else
                            penison = "n"
                        End If
                    Case 6
                        penaltyname = "tripping"
                        penaltytype = "min"
                    Case 7
                        If dicer8 < 6 Then
                            penaltyname = "hooking"
                            penaltytype = "min"
                        Else
                            penison = "n"
                        End If
                    Case 8
                        ' Both names are still set only when the offender came from the rating
                        ' comparison. Only then can the result involve two players: fighting (maj)
                        ' if both ratings exceed 82 and ComboBox7 has index 0, or coincidental
                        ' roughing (cmin) otherwise. With one name cleared, roughing is an
                        ' ordinary minor on the offender alone.
                        If dicer8 < 6 Then
                            If vpenname <> "" And hpenname <> "" Then
                                If vpenrat > 82 And hpenrat > 82 And TeamSelect.ComboBox7.SelectedIndex = 0 Then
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
                        Else
                            penison = "n"
                        End If
                    Case 9
                        penison = "n"
                    ' Case 0 sets only the name and leaves penaltytype empty. The injury is
                    ' resolved in the instant branch below.
                    Case 0
                        penaltyname = "injurylo"
                End Select
            Else
                ' For a both-sides result, names and types go into the v and h penalty fields, and
                ' penaltyname stays empty. When ComboBox6 has index 1, every both-sides result is
                ' cancelled.
                Dim dicer8 As Integer = Dice.Next(1, 11)
                penaltyname = ""
                penaltytype = ""
                vpenaltyname = ""
                vpenaltytype = ""
                hpenaltyname = ""
                hpenaltytype = ""
                If TeamSelect.ComboBox6.SelectedIndex = 1 Then
                    penison = "n"
                Else
                    Select Case dice8
                        ' Six of the ten dice8 values give no penalty here.
                        Case 1 To 6
                            penison = "n"
                        Case 7
                            ' Case 7 gives coincidental roughing to the two candidates already
                            ' chosen, half the time.
                            If dicer8 < 6 Then
                                hpenaltyname = "roughing"
                                hpenaltytype = "cmin"
                                vpenaltyname = "roughing"
                                vpenaltytype = "cmin"
                            Else
                                penison = "n"
                            End If
                        Case 8
                            ' For cases 8 and 9, HighLine supplies the names and ratings, which
                            ' replace the candidates and ratings found above.
                            HighLine()
                            vpenname = vpennameHIGHLINE
                            hpenname = hpennameHIGHLINE
                            vpenrat = vpenratHIGHLINE
                            hpenrat = hpenratHIGHLINE
                            hpenaltyname = "roughing"
                            hpenaltytype = "cmin"
                            vpenaltyname = "roughing"
                            vpenaltytype = "cmin"
                        Case 9
                            HighLine()
                            vpenname = vpennameHIGHLINE
                            hpenname = hpennameHIGHLINE
                            vpenrat = vpenratHIGHLINE
                            hpenrat = hpenratHIGHLINE
                            ' This test uses >= 82, while the single-offender test uses > 82. So
                            ' two ratings of exactly 82 fight on this path but get roughing on the
                            ' other.
                            If vpenrat >= 82 And hpenrat >= 82 And TeamSelect.ComboBox7.SelectedIndex = 0 Then
                                hpenaltyname = "fighting"
                                hpenaltytype = "maj"
                                vpenaltyname = "fighting"
                                vpenaltytype = "maj"
                            Else
                                hpenaltyname = "roughing"
                                hpenaltytype = "cmin"
                                vpenaltyname = "roughing"
                                vpenaltytype = "cmin"
                            End If
                        Case 0
                            ' Case 0 marks both players injured and sets no penalty type.
                            vpenaltyname = "injurybo"
                            hpenaltyname = "injurybo"
                    End Select
                End If
            End If
            ' This step cancels the penalty when a box has no room, meaning all four slots hold
            ' something other than "---". Fights and coincidental roughing involve both sides, so
            ' either box being full cancels them. A plain or double minor checks only the
            ' offender's box. Injuries skip the check because they fill no slot.
            If penison = "n" Or penaltyname = "injurylo" Or vpenaltyname = "injurybo" Then
                'Do nothing
            ElseIf penison = "v" Then
                If penaltyname = "fighting" Or penaltytype = "cmin" Then
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        penison = "n"
                    End If
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        penison = "n"
                    End If
                Else
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        penison = "n"
                    End If
                End If
            ElseIf penison = "h" Then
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
                ' A both-sides result needs room in both boxes.
                If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                    penison = "n"
                End If
                If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                    penison = "n"
                End If
            End If
            ' A penalty is called at once when it is an injury, a both-sides result, a fight,
            ' coincidental roughing, or when the offender's own side has the puck. vpossession
            ' True means the visitor has it, as the delayed texts below show. The only case left,
            ' a min or dm against the side without the puck, becomes a delayed penalty.
            If penaltyname = "injurylo" Or vpenaltyname = "injurybo" Or penison = "d" Or (penaltyname = "fighting" And penison <> "n") Or (vpossession = True And penison = "v") Or (vpossession = False And penison = "h") Or penaltytype = "cmin" Then
                delayedorinstant = "instant"
            ElseIf penison = "n" Then
                delayedorinstant = ""
            Else
                ' Play continues with whistle False. The offender, side, type and name are stored
                ' in the DELPEN fields for the served-delay half of a later call.
                delayedorinstant = ""
                whistle = False
                Clockrollspecial()
                If vpossession = True Then
                    pxp.Text = "Delayed penalty coming against " & hraw(129) & "..."
                    DELAYEDPENALTY = True
                    DELPENPLAYER = hpenname
                    DELPENSIDE = "h"
                    DELPENTYPE = penaltytype
                    DELPENNAME = penaltyname
                    ' This hides the pull button and vgk for the side that has the puck. The
                    ' served-delay half shows vgk again when the caption begins with PULL.
                    vpull.Visible = False
                    vgk.Visible = False
                    delpengo = False
                Else
                    pxp.Text = "Delayed penalty coming against " & vraw(129) & "..."
                    DELAYEDPENALTY = True
                    DELPENPLAYER = vpenname
                    DELPENSIDE = "v"
                    DELPENTYPE = penaltytype
                    DELPENNAME = penaltyname
                    hpull.Visible = False
                    hgk.Visible = False
                    delpengo = False
                End If
                ' The next step depends on who has the puck and where. Home in zone 1 with vhibb
                ' and vlobb both hidden, or visitor in zone 4 with hhibb and hlobb both hidden,
                ' goes straight to shotchance. Every other case goes to actiondice.
                If zone = 1 And vpossession = False And vhibb.Visible = False And vlobb.Visible = False Then
                    shotchance = True
                ElseIf zone = 4 And vpossession = True And hhibb.Visible = False And hlobb.Visible = False Then
                    shotchance = True
                Else
                    actiondice = True
                End If
            End If
            ' Instant results stop play and roll the clock once. Only single-offender min and dm
            ' take the first branch, and because the delayed path took every case where the
            ' offender lacked the puck, that branch runs only when the offender's side holds it.
            If delayedorinstant = "instant" Then
                whistle = True
                Clockrollspecial()
                If (penison = "v" Or penison = "h") And penaltyname <> "fighting" And penaltyname <> "injurylo" And penaltytype <> "cmin" Then
                    whistle = True
                    If vpull.Text = "REPLACE G" Then
                        vpull.Visible = True
                    Else
                        changevgoalie.Visible = True
                    End If
                    If hpull.Text = "REPLACE G" Then
                        hpull.Visible = True
                    Else
                        Changehgoalie.Visible = True
                    End If
                    faceoffline = -1
                    ' The offender's box count rises, and the penalty is announced, logged and
                    ' assigned. The slot is then filled as in the served-delay half, except that
                    ' min, dm and cmin are each stored under their own type.
                    If penison = "v" Then
                        vboxtotal += 1
                        Longwhistle()
                        pxp.Text = "We have a whistle and a penalty on " & vraw(129) & "... " & vpenname & " is going off for " & penaltyname & "..."
                        If penaltytype = "dm" Then
                            pxp.Text &= " That's a double minor!..."
                            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - " & penaltyname & " (4:00)")
                            Vassignminorpen()
                            Vassignminorpen()
                        Else
                            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - " & penaltyname)
                            Vassignminorpen()
                        End If
                        ' Slot 4 can be taken without a test, because a full visitor box was
                        ' already turned into no penalty above.
                        If vpen1check = "---" Then
                            vpen1check = vpenname
                            If penaltytype = "min" Then
                                vpen1type = "min"
                                vpen1time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen1type = "dm"
                                vpen1time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                vpen1type = "cmin"
                                vpen1time = "2:00"
                            End If
                            vbox1.Text = vpen1time & "  " & vpenname
                            vpenorder += 1
                            vpen1order = vpenorder
                        ElseIf vpen2check = "---" Then
                            vpen2check = vpenname
                            If penaltytype = "min" Then
                                vpen2type = "min"
                                vpen2time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen2type = "dm"
                                vpen2time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                vpen2type = "cmin"
                                vpen2time = "2:00"
                            End If
                            vbox2.Text = vpen2time & "  " & vpenname
                            vpenorder += 1
                            vpen2order = vpenorder
                        ElseIf vpen3check = "---" Then
                            vpen3check = vpenname
                            If penaltytype = "min" Then
                                vpen3type = "min"
                                vpen3time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen3type = "dm"
                                vpen3time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                vpen3type = "cmin"
                                vpen3time = "2:00"
                            End If
                            vbox3.Text = vpen3time & "  " & vpenname
                            vpenorder += 1
                            vpen3order = vpenorder
                        Else
                            vpen4check = vpenname
                            If penaltytype = "min" Then
                                vpen4type = "min"
                                vpen4time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                vpen4type = "dm"
                                vpen4time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                vpen4type = "cmin"
                                vpen4time = "2:00"
                            End If
                            vbox4.Text = vpen4time & "  " & vpenname
                            vpenorder += 1
                            vpen4order = vpenorder
                        End If
                    Else
                        ' This is the home mirror of the visitor branch, filling hbox slots from
                        ' hpenname.
                        hboxtotal += 1
                        Longwhistle()
                        pxp.Text = "We have a whistle and a penalty on " & hraw(129) & "... " & hpenname & " is going off for " & penaltyname & "..."
                        If penaltytype = "dm" Then
                            pxp.Text &= " That's a double minor!..."
                            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - " & penaltyname & " (4:00)")
                            Hassignminorpen()
                            Hassignminorpen()
                        Else
                            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - " & penaltyname)
                            Hassignminorpen()
                        End If
                        If hpen1check = "---" Then
                            hpen1check = hpenname
                            If penaltytype = "min" Then
                                hpen1time = "2:00"
                                hpen1type = "min"
                            ElseIf penaltytype = "dm" Then
                                hpen1time = "4:00"
                                hpen1type = "dm"
                            ElseIf penaltytype = "cmin" Then
                                hpen1type = "cmin"
                                hpen1time = "2:00"
                            End If
                            hbox1.Text = hpen1time & "  " & hpenname
                            hpenorder += 1
                            hpen1order = hpenorder
                        ElseIf hpen2check = "---" Then
                            hpen2check = hpenname
                            If penaltytype = "min" Then
                                hpen2type = "min"
                                hpen2time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                hpen2type = "dm"
                                hpen2time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                hpen2type = "cmin"
                                hpen2time = "2:00"
                            End If
                            hbox2.Text = hpen2time & "  " & hpenname
                            hpenorder += 1
                            hpen2order = hpenorder
                        ElseIf hpen3check = "---" Then
                            hpen3check = hpenname
                            If penaltytype = "min" Then
                                hpen3type = "min"
                                hpen3time = "2:00"
                            ElseIf penaltytype = "dm" Then
                                hpen3time = "4:00"
                                hpen3type = "dm"
                            ElseIf penaltytype = "cmin" Then
                                hpen3type = "cmin"
                                hpen3time = "2:00"
                            End If
                            hbox3.Text = hpen3time & "  " & hpenname
                            hpenorder += 1
                            hpen3order = hpenorder
                        Else
                            hpen4check = hpenname
                            If penaltytype = "min" Then
                                hpen4time = "2:00"
                                hpen4type = "min"
                            ElseIf penaltytype = "dm" Then
                                hpen4type = "dm"
                                hpen4time = "4:00"
                            ElseIf penaltytype = "cmin" Then
                                hpen4type = "cmin"
                                hpen4time = "2:00"
                            End If
                            hbox4.Text = hpen4time & "  " & hpenname
                            hpenorder += 1
                            hpen4order = hpenorder
                        End If
                    End If
                    ' The faceoff is placed at location 2 in zone 1 after a visitor penalty, and
                    ' at location 9 in zone 4 after a home penalty.
                    If penison = "v" Then
                        faceofflocation = 2
                        zone = 1
                    ElseIf penison = "h" Then
                        faceofflocation = 9
                        zone = 4
                    Else
                        faceofflocation = 5
                        zone = 2.5
                    End If
                    ' Both box counters are zeroed and AwardingPP runs before faceoff is raised
                    ' for the restart.
                    vboxtotal = 0
                    hboxtotal = 0
                    AwardingPP()
                    faceoff = True
                ElseIf penaltyname = "fighting" Then
                    whistle = True
                    LongtextPause = True
                    pxp.Text = "We have a whistle, and the gloves have come off... " & vpenname & " and " & hpenname & "!..."
                    Fightstartsound()
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                    fightingtwo = True
                    faceoffline = -1
                    zone = 2.5
                    faceofflocation = 5
                ElseIf penison = "d" And vpenaltyname = "fighting" Then
                    whistle = True
                    LongtextPause = True
                    pxp.Text = "We have a whistle, and the gloves have come off... " & vpenname & " and " & hpenname & "!..."
                    Fightstartsound()
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                    fightingtwo = True
                    faceoffline = -1
                    zone = 2.5
                    faceofflocation = 5
                ElseIf penaltyname = "injurylo" Then
                    ' The injured player is on the side opposite to penison, so a v result injures
                    ' the home candidate. If that name was cleared because the player is boxed,
                    ' the injury turns into no penalty, and play resumes below.
                    If penison = "v" Then
                        If hpenname = "" Then
                            penison = "n"
                        Else
                            whistle = True
                            pxp.Text = "We have a whistle... " & hpenname & " is down on the ice, injured for " & hraw(129) & "..."
                            Hurtwhistle()
                            hinjurytwo = True
                            fightorinjury = True
                            zone = 2.5
                            faceofflocation = 5
                        End If
                    Else
                        If vpenname = "" Then
                            penison = "n"
                        Else
                            whistle = True
                            pxp.Text = "We have a whistle... " & vpenname & " is down on the ice, injured for " & vraw(129) & "..."
                            Hurtwhistle()
                            vinjurytwo = True
                            fightorinjury = True
                            zone = 2.5
                            faceofflocation = 5
                        End If
                    End If
                ElseIf vpenaltyname = "injurybo" Then
                    ' The two players collide. injuryboth is set, but unlike the single injury,
                    ' fightorinjury is not set here.
                    whistle = True
                    pxp.Text = "We have a whistle... " & vpenname & " and " & hpenname & " have collided and are down on the ice, hurt..."
                    Hurtwhistle()
                    zone = 2.5
                    faceofflocation = 5
                    injuryboth = True
                ElseIf Not penison = "n" Then
                    ' The only result left is coincidental roughing (cmin), from either roll
                    ' branch. Each side gets one minor assigned and the player placed with cmin
                    ' 2:00. The box check above kept a free slot on both sides.
                    zone = 2.5
                    faceofflocation = 5
                    whistle = True
                    If vpull.Text = "REPLACE G" Then
                        vpull.Visible = True
                    Else
                        changevgoalie.Visible = True
                    End If
                    If hpull.Text = "REPLACE G" Then
                        hpull.Visible = True
                    Else
                        Changehgoalie.Visible = True
                    End If
                    Vassignminorpen()
                    Hassignminorpen()
                    faceoffline = -1
                    Manywhistlessound()
                    pxp.Text = "We have a whistle... " & vpenname & " and " & hpenname & " are both being sent to the box for roughing..."
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - roughing")
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - roughing")
                    ' The visitor is placed in the first free slot, with slot 4 reached only when
                    ' slots 1 to 3 are taken.
                    If vpen1check = "---" Then
                        vpen1check = vpenname
                        vpen1time = "2:00"
                        vpen1type = "cmin"
                        vbox1.Text = vpen1time & "  " & vpenname
                        vpenorder += 1
                        vpen1order = vpenorder
                    ElseIf vpen2check = "---" Then
                        vpen2check = vpenname
                        vpen2time = "2:00"
                        vpen2type = "cmin"
                        vbox2.Text = vpen2time & "  " & vpenname
                        vpenorder += 1
                        vpen2order = vpenorder
                    ElseIf vpen3check = "---" Then
                        vpen3check = vpenname
                        vpen3time = "2:00"
                        vpen3type = "cmin"
                        vbox3.Text = vpen3time & "  " & vpenname
                        vpenorder += 1
                        vpen3order = vpenorder
                    Else
                        vpen4check = vpenname
                        vpen4time = "2:00"
                        vpen4type = "cmin"
                        vbox4.Text = vpen4time & "  " & vpenname
                        vpenorder += 1
                        vpen4order = vpenorder
                    End If
                    ' The home player is placed the same way.
                    If hpen1check = "---" Then
                        hpen1check = hpenname
                        hpen1time = "2:00"
                        hpen1type = "cmin"
                        hbox1.Text = hpen1time & "  " & hpenname
                        hpenorder += 1
                        hpen1order = hpenorder
                    ElseIf hpen2check = "---" Then
                        hpen2check = hpenname
                        hpen2time = "2:00"
                        hpen2type = "cmin"
                        hbox2.Text = hpen2time & "  " & hpenname
                        hpenorder += 1
                        hpen2order = hpenorder
                    ElseIf hpen3check = "---" Then
                        hpen3check = hpenname
                        hpen3time = "2:00"
                        hpen3type = "cmin"
                        hbox3.Text = hpen3time & "  " & hpenname
                        hpenorder += 1
                        hpen3order = hpenorder
                    Else
                        hpen4check = hpenname
                        hpen4time = "2:00"
                        hpen4type = "cmin"
                        hbox4.Text = hpen4time & "  " & hpenname
                        hpenorder += 1
                        hpen4order = hpenorder
                    End If
                    vboxtotal = 0
                    hboxtotal = 0
                    AwardingPP()
                    faceoff = True
                End If
            End If
            ' Play resumes only when no penalty stands and none of the injury flags is set. Those
            ' flags are fields and may still hold values from earlier calls. A fight leaves
            ' penison as v, h or d, so a fight never reaches this step.
            If penison = "n" And injuryboth = False And vinjurytwo = False And hinjurytwo = False Then
                If rarePlaysRoll = True Then
                    rarePlaysRoll = False
                    ' When case 3 set rarePlaysRoll, a roll from 1 to 10 below 4 (three values in
                    ' ten) goes to rarePlaysChart. Otherwise play resumes with DumpthePuck, as on
                    ' the plain path.
                    Dim dicer8 As Integer = Dice.Next(1, 11)
                    If dicer8 < 4 Then
                        rarePlaysChart()
                    Else
                        whistle = False
                        Clockrollspecial()
                        DumpthePuck()
                    End If
                Else
                    whistle = False
                    Clockrollspecial()
                    DumpthePuck()
                End If
            Else
            End If
            ' At 00:00, unless a fight or injury was just rolled, each slot whose time reads 0:00
            ' but still holds a name is freed. Its name becomes "---", its label shows "0:00
            ' ---", and its order becomes 9999, the value this code gives a freed slot.
            If time = "00:00" And penaltyname <> "fighting" And penaltyname <> "injurylo" And vpenaltyname <> "fighting" And vpenaltyname <> "injurybo" Then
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
                ' Box counters and AwardingPP are refreshed after the slots are freed. Then every
                ' play flag is cleared and periodend is set.
                vboxtotal = 0
                hboxtotal = 0
                AwardingPP()
                vpulltime = False
                hpulltime = False
                vpull.Visible = False
                hpull.Visible = False
                crunchtime = False
                faceoff = False
                faceoffaction = False
                actiondice = False
                shotchance = False
                aftershot = False
                crunchtime = False
                periodend = True
            End If
        End If
        ' This runs after either half, including the served-delay call and the fight and injury
        ' paths excluded above, so the period ends at 00:00 on every path. Repeating the reset
        ' after the block above leaves the same values.
        If time = "00:00" Then
            vpulltime = False
            hpulltime = False
            vpull.Visible = False
            hpull.Visible = False
            crunchtime = False
            faceoff = False
            faceoffaction = False
            actiondice = False
            shotchance = False
            aftershot = False
            crunchtime = False
            periodend = True
        End If
    End Sub
End Class
