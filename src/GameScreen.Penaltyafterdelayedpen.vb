' Decides whether a second penalty, fight or injury follows a delayed penalty, and applies it to
' the form's shared game state. A home player and a visiting player are drawn from the grid rows
' that yellowdice and whitedice select. Their box-slot names and ratings decide which side can be
' penalised (penison "v", "h", "d" or "n"). A roll of Dice then picks the infraction from a table.
' A pending rare penalty in the RAREPEN fields overrides that roll, and a side whose four penalty
' slots are all full cancels it. The result fills the vpen/hpen slots, box labels and summary,
' sets up the next faceoff and power play, and when the clock reads "00:00" it clears expired
' slots and raises periodend.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes fields of the form instead of returning a value. Control runs downward with
    ''' GoTo jumps: to line1951 when box occupancy alone settles the side, to line1026 for the
    ''' no-penalty message and faceoff, and to line1027 for the end-of-period check.
    ''' </summary>
    Sub Penaltyafterdelayedpen()
        hpenname = ""
        vpenname = ""
        ' A zone below 3 pairs home offence with visiting defence; zone 3 and above pairs home
        ' defence with visiting offence. In every grid the first index is column 0 (the name) or
        ' column 4 (the rating read later), and the second index is the row chosen by the dice
        ' value.
        If zone < 3 Then
            hpenname = Homeoffense(0, yellowdice).Value
            vpenname = visitordefense(0, whitedice).Value
            ' A row is skipped when its status is "OUT" or its name starts with a space. The index
            ' then steps through rows 0 to 9 and wraps back to 0 until a usable row turns up.
            ' Example: yellowdice 8, with rows 8 and 9 both "OUT", ends on row 0 if that row is
            ' usable. The loop writes yellowdice itself, so the shifted row stays in the field
            ' after this call.
            If hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                ' Each pass tests the status and the name at the row reached by the previous pass,
                ' because hpenname is re-read at the bottom of the loop.
                Do Until hostatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homeoffense(0, yellowdice).Value
                Loop
            End If
            ' Same skip-and-wrap search for the visiting defender, driven by whitedice and
            ' vdstatus.
            If vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vdstatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    vpenname = visitordefense(0, whitedice).Value
                Loop
            End If
        Else
            ' Mirror of the branch above for zones 3 and up: the home defender is taken from
            ' Homedefense with hdstatus, and the visiting forward from visitoroffense with
            ' vostatus.
            hpenname = Homedefense(0, yellowdice).Value
            vpenname = visitoroffense(0, whitedice).Value
            If hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until hdstatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                    yellowdice = yellowdice + 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homedefense(0, yellowdice).Value
                Loop
            End If
            ' The visiting-offence search wraps whitedice from 9 back to 0, the same way as the
            ' other three searches.
            If vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vostatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                    whitedice = whitedice + 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If

                    vpenname = visitoroffense(0, whitedice).Value
                Loop
            End If
        End If


        ' The vpenNcheck and hpenNcheck fields hold the names in each side's four box slots, and
        ' "---" marks an empty slot. When both picked players are already serving, no new penalty
        ' is drawn and the rating comparison is skipped.
        If (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
            penison = "n"
            vpenname = ""
            hpenname = ""
            GoTo line1951
        ElseIf vpenname <> vpen1check And vpenname <> vpen2check And vpenname <> vpen3check And vpenname <> vpen4check Then
            If hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check Then
                penison = "v"
                hpenname = ""
                GoTo line1951
            End If
        End If

        ' Mirror case: the home player is free and the visitor is serving, so only the home side
        ' can be penalised, and vpenname is blanked.
        If hpenname <> hpen1check And hpenname <> hpen2check And hpenname <> hpen3check And hpenname <> hpen4check Then
            If vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check Then
                penison = "h"
                vpenname = ""
                GoTo line1951
            End If
        End If
        ' Neither player is in the box, so ratings decide the side. The visitor's name is searched
        ' in defence rows 0 to 9 and then in offence rows 0 to 9, and column 4 of the first match
        ' is used. With no match, vpenrat keeps whatever value it already had. CInt throws if the
        ' cell text is not numeric.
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
        ' Same lookup for the home player: the defence grid is searched first, then the offence
        ' grid, and the first matching row supplies hpenrat.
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

        ' And binds tighter than Or, so this reads as two ranges. Ratings within 10 of each other,
        ' in either direction, give "d" (both sides penalised). Otherwise the side with the higher
        ' rating is penalised. Example: 85 and 78 differ by 7, giving "d". 90 against 75 differ by
        ' 15, giving "v". Equal ratings give "d".
        If vpenrat <= hpenrat And vpenrat + 10 >= hpenrat Or hpenrat <= vpenrat And hpenrat + 10 >= vpenrat Then
            penison = "d"
        ElseIf vpenrat > hpenrat Then
            penison = "v"
        Else
            penison = "h"
        End If
        ' Doubling happens after the side is chosen, so it only affects later uses of the ratings,
        ' such as the above-82 fight test. Example: a rating of 45 becomes 90 and passes that
        ' test.
        If fightorinjury = True And fightcount < 4 Then
            vpenrat = vpenrat * 2
            hpenrat = hpenrat * 2
        End If
line1951:
        ' rand1 is rolled even when penison is "n". The Select blocks below have cases for 0
        ' through 9.
        Dim rand1 As Integer = Dice.Next(0, 10)
        ' With "n", no infraction is drawn, but the rare-penalty override and the capacity checks
        ' further down still run.
        If penison = "n" Then
        ElseIf penison = "v" Or penison = "h" Then
            ' Single-side results are written to penaltyname and penaltytype. The both-sides
            ' branch below uses the separate vpenalty and hpenalty fields instead.
            penaltyname = ""
            penaltytype = ""
            ' rand5 settles the coin-flip rolls 4, 7 and 8: a value below 6 gives the penalty, and
            ' any other value cancels it.
            Dim rand5 As Integer = Dice.Next(1, 11)
            Select Case rand1
                Case 1
                    ' Zones 1 and 4 give cross-checking, and every other zone gives holding.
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
                ' Rolls 3 and 9 never produce a penalty.
                Case 3
                    penison = "n"
                Case 4
                    If rand5 < 6 Then
                        penaltyname = "slashing"
                        penaltytype = "min"
                    Else
                        penison = "n"
                    End If
                Case 5
                    ' A high-sticking double minor ("dm") is only possible in zones 1 and 4; in
                    ' other zones roll 5 cancels the penalty. "dm" later means two assign calls
                    ' and a 4:00 slot.
                    If zone = 1 Or zone = 4 Then
                        penaltyname = "high sticking"
                        penaltytype = "dm"
                    Else
                        penison = "n"
                    End If
                Case 6
                    ' Roll 6 is the only roll that gives a minor in every zone with no extra
                    ' condition.
                    penaltyname = "tripping"
                    penaltytype = "min"
                Case 7
                    If rand5 < 6 Then
                        penaltyname = "hooking"
                        penaltytype = "min"
                    Else
                        penison = "n"
                    End If
                Case 8
                    If rand5 < 6 Then
                        ' Both names are set only when the ratings chose the side. On the
                        ' box-occupancy path one name was blanked, which gives a plain roughing
                        ' minor.
                        If vpenname <> "" And hpenname <> "" Then
                            ' A fight needs both ratings above 82 and TeamSelect.ComboBox7 at
                            ' index 0; otherwise the result is coincidental roughing ("cmin").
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
                Case 0
                    ' Roll 0 marks an injury and leaves penaltytype at the empty value set above.
                    ' The injurylo branch further down handles it.
                    penaltyname = "injurylo"
            End Select
        Else
            '----------------------DOUBLE PEN --------------
            Dim rand8 As Integer = Dice.Next(1, 11)
            ' Only the side-specific fields are cleared here; penaltyname and penaltytype keep
            ' whatever values they already held.
            vpenaltyname = ""
            vpenaltytype = ""
            hpenaltyname = ""
            hpenaltytype = ""
            ' With TeamSelect.ComboBox6 at index 1, every both-sides penalty is turned off.
            If TeamSelect.ComboBox6.SelectedIndex = 1 Then
                penison = "n"
            Else
                Select Case rand1
                    ' Rolls 1 to 6 give nothing. Roll 7 gives coincidental roughing only when
                    ' rand8 is below 6.
                    Case 1 To 6
                        penison = "n"
                    Case 7
                        If rand8 < 6 Then
                            hpenaltyname = "roughing"
                            hpenaltytype = "cmin"
                            vpenaltyname = "roughing"
                            vpenaltytype = "cmin"
                        Else
                            penison = "n"
                        End If
                    Case 8
                        ' The names and ratings read from the HIGHLINE fields after HighLine()
                        ' replace the pair drawn above. The roughing entries, and the fight test
                        ' for roll 9, then apply to that pair.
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
                        ' Same fight rule as the single-side table: both ratings (possibly doubled
                        ' above) must exceed 82, and ComboBox7 must be at index 0.
                        If vpenrat > 82 And hpenrat > 82 And TeamSelect.ComboBox7.SelectedIndex = 0 Then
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
                        ' Roll 0 injures both players. The marker goes into vpenaltyname and
                        ' hpenaltyname, the fields that the later checks test.
                        vpenaltyname = "injurybo"
                        hpenaltyname = "injurybo"
                End Select

            End If
        End If
        ' A pending rare penalty overrides whatever was rolled. Its side becomes the only
        ' penalised one, and its player, name and type are copied into that side's fields and into
        ' penaltyname/penaltytype. The other side's fields are blanked.
        If RAREPENSIDE = "v" Then
            vpenaltyname = RAREPENNAME
            vpenname = RAREPENPLAYER
            vpenaltytype = RAREPENTYPE
            penaltyname = RAREPENNAME
            penaltytype = RAREPENTYPE
            penison = "v"
            hpenaltyname = ""
            hpenaltytype = ""
            hpenname = ""
        ElseIf RAREPENSIDE = "h" Then
            hpenaltyname = RAREPENNAME
            hpenname = RAREPENPLAYER
            hpenaltytype = RAREPENTYPE
            penaltyname = RAREPENNAME
            penaltytype = RAREPENTYPE
            penison = "h"
            vpenaltyname = ""
            vpenaltytype = ""
            vpenname = ""
        End If
        ' The rare fields are reset on every call, so a rare penalty is applied at most once.
        RAREPENSIDE = "n"
        RAREPENPLAYER = ""
        RAREPENTYPE = ""
        RAREPENNAME = ""
        ' Capacity check: each side has four slots, and "---" marks a free one. A single-side
        ' penalty is dropped when that side's four slots are all taken; a fight or a both-sides
        ' penalty needs room on both sides. Injuries skip the check.
        If penison = "n" Or penaltyname = "injurylo" Or vpenaltyname = "injurybo" Then
        ElseIf penison = "v" Then
            If penaltyname = "fighting" Then

                ' A fight sends players from both teams to the box, so a full visiting box or a
                ' full home box cancels it.
                If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                    penison = "n"
                End If
                If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                    penison = "n"
                End If
            Else
                ' Any other visiting penalty only needs one free visiting slot.
                If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                    penison = "n"
                End If
            End If

        ElseIf penison = "h" Then
            If penaltyname = "fighting" Then

                If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                    penison = "n"
                End If
                If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                    penison = "n"
                End If
            Else
                ' Any other home penalty only needs one free home slot.
                If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                    penison = "n"
                End If
            End If
        Else
            ' penison "d" (roughing or a fight for both) is dropped if either side is full.
            If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                penison = "n"
            End If
            If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                penison = "n"
            End If
        End If
        ' A penalty that survives the checks is applied right away. "" here means there is nothing
        ' to apply.
        If penison = "n" Then
            delayedorinstant = ""
        ElseIf penison <> "n" Then
            delayedorinstant = "instant"
        End If
        If delayedorinstant = "instant" Then
            ' This branch covers single-side minors, coincidental minors and double minors. Fights
            ' and injuries are handled in the branches below.
            If (penison = "v" Or penison = "h") And penaltyname <> "fighting" And penaltyname <> "injurylo" Then
                faceoffline = -1
                If penison = "v" Then
                    vboxtotal = vboxtotal + 1
                    ' DELPENPLAYER keeps the name of the player just sent off for use outside this
                    ' method.
                    pxp.Text = "We're not done, " & vpenname & " is also going off for " & penaltyname & "..."
                    DELPENPLAYER = vpenname
                    ' A double minor appends " (4:00)" to the summary line and calls
                    ' Vassigndelminorpen twice; any other type calls it once.
                    If penaltytype = "dm" Then
                        pxp.Text = pxp.Text & " That's a double minor!..."
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - " & penaltyname & " (4:00)")
                        Vassigndelminorpen()
                        Vassigndelminorpen()
                    Else
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - " & penaltyname)
                        Vassigndelminorpen()
                    End If

                    ' The player takes the first free slot from 1 to 4. The capacity check above
                    ' guarantees that a visiting slot is free, so the final Else only runs when
                    ' slot 4 is empty.
                    If vpen1check = "---" Then
                        vpen1check = vpenname
                        ' "min" and "cmin" give 2:00, and "dm" gives 4:00. A rare-penalty type
                        ' outside these three leaves the slot's earlier type and time in place.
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
                        ' vpenorder counts the visiting penalties placed in slots. The slot
                        ' records the count at the moment it was filled.
                        vpenorder = vpenorder + 1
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
                        vpenorder = vpenorder + 1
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
                        vpenorder = vpenorder + 1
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
                        vpenorder = vpenorder + 1
                        vpen4order = vpenorder
                    End If
                Else
                    ' Home mirror of the visiting branch: it uses hboxtotal, Hassigndelminorpen,
                    ' the hpen slots and hpenorder.
                    hboxtotal = hboxtotal + 1
                    pxp.Text = "We're not done, " & hpenname & " is also going off for " & penaltyname & "..."
                    DELPENPLAYER = hpenname
                    If penaltytype = "dm" Then
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - " & penaltyname & " (4:00)")
                        pxp.Text = pxp.Text & " That's a double minor!..."
                        Hassigndelminorpen()
                        Hassigndelminorpen()
                    Else
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - " & penaltyname)
                        Hassigndelminorpen()
                    End If

                    ' The home capacity check guarantees a free home slot, so the final Else only
                    ' writes slot 4 when it is empty.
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
                        hpenorder = hpenorder + 1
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
                        hpenorder = hpenorder + 1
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
                        hpenorder = hpenorder + 1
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
                        hpenorder = hpenorder + 1
                        hpen4order = hpenorder
                    End If
                End If
                ' Faceoff placement: when the penalised side matches firstpenalty, the visitors
                ' get location 2 and zone 1, and the home team gets location 9 and zone 4. Any
                ' other case gets location 5 and zone 2.5, which the next zone < 3 test treats as
                ' below 3. firstpenalty is cleared on every path.
                If penison = "v" And firstpenalty = "v" Then
                    faceofflocation = 2
                    zone = 1
                    firstpenalty = ""
                ElseIf penison = "h" And firstpenalty = "h" Then
                    faceofflocation = 9
                    zone = 4
                    firstpenalty = ""
                Else
                    faceofflocation = 5
                    zone = 2.5
                    firstpenalty = ""
                End If
                ' vboxtotal and hboxtotal were raised by one above. They are reset to 0 after the
                ' assign calls and before AwardingPP runs.
                vboxtotal = 0
                hboxtotal = 0
                AwardingPP()

                ' Both goalie-change controls are made visible, and faceoff is flagged so play
                ' restarts from the location set above.
                changevgoalie.Visible = True
                Changehgoalie.Visible = True
                faceoff = True
            ElseIf penaltyname = "fighting" Then
                pxp.Text = "Tempers are flaring after the whistle, and the gloves have come off... " & vpenname & " and " & hpenname & "!..."
                LongtextPause = True
                Fightstartsound()
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                fightingtwo = True
                faceoffline = -1
                GoTo line1027
            ElseIf penison = "d" And vpenaltyname = "fighting" Then
                LongtextPause = True
                pxp.Text = "Tempers are flaring after the whistle, and the gloves have come off... " & vpenname & " and " & hpenname & "!..."
                Fightstartsound()
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - fighting (5:00)")
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - fighting (5:00)")
                fightingtwo = True
                faceoffline = -1
            ElseIf penaltyname = "injurylo" Then
                If penison = "v" Then
                    If hpenname = "" Then
                        penison = "n"
                        GoTo line1026
                    End If
                    pxp.Text = "Also, " & hpenname & " is down on the ice, injured for " & hraw(129) & "..."
                    hinjurytwo = True
                    ' fightorinjury is the flag that, together with fightcount below 4, doubles
                    ' both ratings near the top of this method.
                    fightorinjury = True
                    GoTo line1026
                Else
                    If vpenname = "" Then
                        penison = "n"
                        GoTo line1026
                    End If
                    pxp.Text = "Also, " & vpenname & " is down on the ice, injured for " & vraw(129) & "..."
                    vinjurytwo = True
                    fightorinjury = True
                    GoTo line1026
                End If
            ElseIf vpenaltyname = "injurybo" Then
                ' The both-injured message uses the pair drawn at the top of this method, since
                ' the injurybo roll does not call HighLine.
                pxp.Text = "Also " & vpenname & " and " & hpenname & " are both down on the ice, hurt... They may have collided as the whistle was blown"
                injuryboth = True
                GoTo line1027
            Else
                ' Remaining instant case: coincidental roughing for both players, from rolls 7, 8
                ' or 9. Both sides get one assign call, a summary line and a 2:00 "cmin" slot.
                Vassigndelminorpen()
                Hassigndelminorpen()
                faceoffline = -1
                pxp.Text = "We have another whistle... " & vpenname & " and " & hpenname & " had been getting into it after the whistle, and both are being sent to the box for roughing..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " - roughing")
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " - roughing")
                ' Each side's player goes into its first free slot. The both-sides capacity check
                ' above guarantees a free slot on each side.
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
                ' penison can only be "d" here, because "v" and "h" results are all taken by the
                ' branches above. Neither firstpenalty test matches, so the faceoff goes to
                ' location 5 and zone 2.5.
                If penison = "v" And firstpenalty = "v" Then
                    faceofflocation = 2
                    zone = 1
                    firstpenalty = ""
                ElseIf penison = "h" And firstpenalty = "h" Then
                    faceofflocation = 9
                    zone = 4
                    firstpenalty = ""
                Else
                    faceofflocation = 5
                    zone = 2.5
                    firstpenalty = ""
                End If
                vboxtotal = 0
                hboxtotal = 0
                AwardingPP()
                faceoff = True
            End If
        End If
line1026:
        ' No penalty: a referee line is chosen from cases 1 to 5, penison is reset to "", and a
        ' faceoff is flagged.
        If penison = "n" Then
            Dim rand0 As Integer = Dice.Next(1, 6)
            Select Case rand0
                Case 1
                    pxp.Text = "That looks like it will be all, as the referee has control of things..."
                Case 2
                    pxp.Text = "More players are coming together, but the referee has control of things..."
                Case 3
                    pxp.Text = "Sticks are getting high now as players come together, but there won't be any more penalties."
                Case 4
                    pxp.Text = "Players are still talking, but the the referee is defusing the situation..."
                Case 5
                    pxp.Text = "Players are still tangled up and exchanging words, but the referee is on top of the situation..."
            End Select
            penison = ""
            faceoff = True
            ' Without a new penalty, the faceoff still goes to the end tied to firstpenalty
            ' (2/zone 1 for "v", 9/zone 4 for "h"), or to location 5 when firstpenalty is neither.
            If firstpenalty = "v" Then
                faceofflocation = 2
                zone = 1
                firstpenalty = ""
            ElseIf firstpenalty = "h" Then
                faceofflocation = 9
                zone = 4
                firstpenalty = ""
            Else
                faceofflocation = 5
                zone = 2.5
                firstpenalty = ""
            End If
        Else
            GoTo line1027
        End If
line1027:
        ' End of period: when the clock shows "00:00" and no fight or injury result is pending,
        ' every slot whose time reads "0:00" is emptied. The play-phase flags are then cleared and
        ' periodend is raised.
        If time = "00:00" And penaltyname <> "fighting" And penaltyname <> "injurylo" And vpenaltyname <> "fighting" And vpenaltyname <> "injurybo" Then
            ' A freed slot shows its time next to "---", and its order field is set to a large
            ' value.
            If vpen1time = "0:00" And vpen1check <> "---" Then
                vpen1check = "---"
                vbox1.Text = vpen1time & "  " & vpen1check
                vpen1order = 999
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
            ' Pull flags and controls, and every faceoff, action and shot flag, are switched off
            ' before periodend is set.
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
            GoTo line1028
        Else
            GoTo line1028
        End If
line1028:
    End Sub

End Class
