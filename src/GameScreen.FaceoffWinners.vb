' Resolves who wins a faceoff for each side and dispatches random rare plays, working on
' form-level state shared with the rest of the game screen. VESfaceoffwin and HESfaceoffwin mirror
' each other for the visiting and home sides. Each finds its faceoff taker's group in the offense
' and defense grids, gathers the players of that group, and uses a die to choose faceoffwinner
' among them. Each also records an alternateFOwinner that is kept only when the taker himself
' wins. Both fall back to scanning a whole grid from whitedice, which they advance in place.
' rarePlaysChart rolls a percentile and passes control to the routine for the matching play,
' setting the flags and text that those routines read.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads vfaceofftaker, whitedice, zone, vostatus, vdstatus and the four visitor penalty-check
    ''' names. Writes faceoffwinner, alternateFOwinner and vfaceoffgood, and can also change
    ''' whitedice.
    ''' </summary>
    Sub VESfaceoffwin()

        ' vfocell ends as the column-1 value of the taker's row. The scan checks offense and
        ' defense at the same row index and stops at the first nonzero value, so the taker must be
        ' in column 0 of one grid with a nonzero column-1 value.
        Dim vfocell As Integer = 0
        Dim vafocell As Integer = 0
        While vfocell = 0
            If visitoroffense.Item(0, vafocell).Value = vfaceofftaker Then
                vfocell = visitoroffense.Item(1, vafocell).Value
            End If
            If visitordefense.Item(0, vafocell).Value = vfaceofftaker Then
                vfocell = visitordefense.Item(1, vafocell).Value
            End If
            vafocell += 1
        End While
        vafocell = 0


        ' Cleared first so the collection loop below can take the first eligible teammate it
        ' meets.
        alternateFOwinner = ""
        Dim diceadd As Integer = 0
        ' Maps the white die to a group slot from 1 to 5, two faces per slot. For example,
        ' whitedice 5 gives slot 3. Case Else sends any value outside 1 to 8, such as 0 or 9, to
        ' slot 5.
        Select Case whitedice
            Case 1 To 2
                diceadd = 1
            Case 3 To 4
                diceadd = 2
            Case 5 To 6
                diceadd = 3
            Case 7 To 8
                diceadd = 4
            Case Else
                diceadd = 5
        End Select
        Dim counter As Integer = 1
        Dim loop1 As Integer = 0
        ' Index 0 holds the placeholder "x" and is never chosen, because diceadd and the
        ' wraparound below stay within 1 to 5. Matching players fill the slots from 1 upward in
        ' grid order.
        Dim teamarray(5) As String
        Dim statusarray(5) As String
        teamarray(0) = "x"
        statusarray(0) = "x"

        ' Rows 0 to 9 come from visitoroffense and rows 10 to 19 come from visitordefense at index
        ' loop1-10, so offense members of the group take the lower slots.
        While loop1 < 20
            If loop1 < 10 Then
                If visitoroffense.Item(1, loop1).Value = vfocell Then
                    teamarray(counter) = visitoroffense.Item(0, loop1).Value
                    statusarray(counter) = vostatus(loop1)
                    ' The alternate is the first group member, in that order, whose status is
                    ' empty and who is neither the taker nor any of the four penalized names.
                    If alternateFOwinner = "" And vostatus(loop1) = "" And visitoroffense.Item(0, loop1).Value <> vfaceofftaker And visitoroffense.Item(0, loop1).Value <> vpen1check And visitoroffense.Item(0, loop1).Value <> vpen2check And visitoroffense.Item(0, loop1).Value <> vpen3check And visitoroffense.Item(0, loop1).Value <> vpen4check Then
                        alternateFOwinner = visitoroffense.Item(0, loop1).Value
                    End If
                    counter += 1
                End If
            Else
                Dim loopmod As Integer = loop1 - 10
                If visitordefense.Item(1, loopmod).Value = vfocell Then
                    teamarray(counter) = visitordefense.Item(0, loopmod).Value
                    statusarray(counter) = vdstatus(loopmod)
                    If alternateFOwinner = "" And vdstatus(loopmod) = "" And visitordefense.Item(0, loopmod).Value <> vfaceofftaker And visitordefense.Item(0, loopmod).Value <> vpen1check And visitordefense.Item(0, loopmod).Value <> vpen2check And visitordefense.Item(0, loopmod).Value <> vpen3check And visitordefense.Item(0, loopmod).Value <> vpen4check Then
                        alternateFOwinner = visitordefense.Item(0, loopmod).Value
                    End If
                    counter += 1
                End If
            End If
            loop1 += 1
        End While
        ' Starts at the die's slot. A name whose first character is a space, or a slot with any
        ' status, is skipped by stepping forward and wrapping from 5 back to 1; for example, if
        ' slot 4 is unusable the code tries 5 and then 1.
        faceoffwinner = teamarray(diceadd)
        If faceoffwinner.Substring(0, 1) = " " Or statusarray(diceadd) <> "" Then
            While Not (faceoffwinner.Substring(0, 1) <> " " And statusarray(diceadd) = "")
                diceadd += 1
                If diceadd > 5 Then
                    diceadd = 1
                End If
                faceoffwinner = teamarray(diceadd)
            End While
        End If


        ' When no eligible teammate is found in the group, a replacement comes from a whole grid
        ' starting at row whitedice: visitordefense when zone is below 3, and visitoroffense
        ' otherwise.
        If alternateFOwinner = "" Then


            vfaceoffgood = False
            If zone < 3 Then

                While vfaceoffgood = False
                    ' Rows marked "OUT", empty rows, penalized names and names starting with a
                    ' space are skipped. whitedice itself steps forward and wraps from 10 to 0, so
                    ' the shared die value is left on the chosen row.
                    alternateFOwinner = visitordefense.Item(0, whitedice).Value
                    If vdstatus(whitedice) = "OUT" OrElse alternateFOwinner = "" OrElse alternateFOwinner = vpen1check OrElse alternateFOwinner = vpen2check OrElse alternateFOwinner = vpen3check OrElse alternateFOwinner = vpen4check OrElse alternateFOwinner.Substring(0, 1) = " " Then
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                    Else
                        vfaceoffgood = True
                    End If
                End While
            Else

                While vfaceoffgood = False
                    alternateFOwinner = visitoroffense.Item(0, whitedice).Value
                    If vostatus(whitedice) = "OUT" OrElse alternateFOwinner = "" OrElse alternateFOwinner = vpen1check OrElse alternateFOwinner = vpen2check OrElse alternateFOwinner = vpen3check OrElse alternateFOwinner = vpen4check OrElse alternateFOwinner.Substring(0, 1) = " " Then
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                    Else
                        vfaceoffgood = True
                    End If
                End While
            End If
        End If
        ' The alternate survives only when the taker won his own draw; any other winner leaves
        ' alternateFOwinner empty.
        If faceoffwinner <> vfaceofftaker Then
            alternateFOwinner = ""
        End If

    End Sub
    ''' <summary>
    ''' Same procedure as VESfaceoffwin for the home side, using hfaceofftaker, yellowdice, the Home
    ''' grids, hostatus and hdstatus. It writes the same shared faceoffwinner and alternateFOwinner.
    ''' </summary>
    Sub HESfaceoffwin()

        Dim hfocell As Integer = 0
        Dim hafocell As Integer = 0
        While hfocell = 0
            If Homeoffense.Item(0, hafocell).Value = hfaceofftaker Then
                hfocell = Homeoffense.Item(1, hafocell).Value
            End If
            If Homedefense.Item(0, hafocell).Value = hfaceofftaker Then
                hfocell = Homedefense.Item(1, hafocell).Value
            End If
            hafocell += 1
        End While
        hafocell = 0

        alternateFOwinner = ""
        Dim diceadd As Integer = 0
        ' yellowdice picks the slot here, so a 7 gives slot 4, but the grid fallback further down
        ' still steps through whitedice.
        Select Case yellowdice
            Case 1 To 2
                diceadd = 1
            Case 3 To 4
                diceadd = 2
            Case 5 To 6
                diceadd = 3
            Case 7 To 8
                diceadd = 4
            Case Else
                diceadd = 5
        End Select
        Dim counter As Integer = 1
        Dim loop1 As Integer = 0
        Dim teamarray(5) As String
        Dim statusarray(5) As String
        teamarray(0) = "x"
        statusarray(0) = "x"

        While loop1 < 20
            If loop1 < 10 Then
                If Homeoffense.Item(1, loop1).Value = hfocell Then
                    teamarray(counter) = Homeoffense.Item(0, loop1).Value
                    statusarray(counter) = hostatus(loop1)
                    If alternateFOwinner = "" And hostatus(loop1) = "" And Homeoffense.Item(0, loop1).Value <> hfaceofftaker And Homeoffense.Item(0, loop1).Value <> hpen1check And Homeoffense.Item(0, loop1).Value <> hpen2check And Homeoffense.Item(0, loop1).Value <> hpen3check And Homeoffense.Item(0, loop1).Value <> hpen4check Then
                        alternateFOwinner = Homeoffense.Item(0, loop1).Value
                    End If
                    counter += 1
                End If
            Else
                Dim loopmod As Integer = loop1 - 10
                If Homedefense.Item(1, loopmod).Value = hfocell Then
                    teamarray(counter) = Homedefense.Item(0, loopmod).Value
                    statusarray(counter) = hdstatus(loopmod)
                    If alternateFOwinner = "" And hdstatus(loopmod) = "" And Homedefense.Item(0, loopmod).Value <> hfaceofftaker And Homedefense.Item(0, loopmod).Value <> hpen1check And Homedefense.Item(0, loopmod).Value <> hpen2check And Homedefense.Item(0, loopmod).Value <> hpen3check And Homedefense.Item(0, loopmod).Value <> hpen4check Then
                        alternateFOwinner = Homedefense.Item(0, loopmod).Value
                    End If
                    counter += 1
                End If
            End If
            loop1 += 1
        End While
        faceoffwinner = teamarray(diceadd)
        If faceoffwinner.Substring(0, 1) = " " Or statusarray(diceadd) <> "" Then
            While Not (faceoffwinner.Substring(0, 1) <> " " And statusarray(diceadd) = "")
                diceadd += 1
                If diceadd > 5 Then
                    diceadd = 1
                End If
                faceoffwinner = teamarray(diceadd)
            End While
        End If

        ' The zone test is the reverse of the visitor version: Homedefense supplies the
        ' replacement when zone is above 2, and Homeoffense supplies it when zone is 1 or 2.
        If alternateFOwinner = "" Then

            hfaceoffgood = False
            If zone > 2 Then

                While hfaceoffgood = False
                    ' whitedice, not yellowdice, sets the starting row and is advanced in place,
                    ' so when both faceoff routines fall back, the second one starts from the row
                    ' the first one settled on.
                    alternateFOwinner = Homedefense.Item(0, whitedice).Value
                    If hdstatus(whitedice) = "OUT" OrElse alternateFOwinner = "" OrElse alternateFOwinner = hpen1check OrElse alternateFOwinner = hpen2check OrElse alternateFOwinner = hpen3check OrElse alternateFOwinner = hpen4check OrElse alternateFOwinner.Substring(0, 1) = " " Then
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                    Else
                        hfaceoffgood = True
                    End If
                End While
            Else

                While hfaceoffgood = False
                    alternateFOwinner = Homeoffense.Item(0, whitedice).Value
                    If hostatus(whitedice) = "OUT" OrElse alternateFOwinner = "" OrElse alternateFOwinner = hpen1check OrElse alternateFOwinner = hpen2check OrElse alternateFOwinner = hpen3check OrElse alternateFOwinner = hpen4check OrElse alternateFOwinner.Substring(0, 1) = " " Then
                        whitedice += 1
                        If whitedice = 10 Then
                            whitedice = 0
                        End If
                    Else
                        hfaceoffgood = True
                    End If
                End While
            End If

        End If
        ' As for the visitors, the alternate is kept only if hfaceofftaker won the draw.
        If faceoffwinner <> hfaceofftaker Then
            alternateFOwinner = ""
        End If

    End Sub
    ''' <summary>
    ''' Each outcome either calls another play routine or sets flags such as infractor, pretext,
    ''' scuffleTime or shotchance for later steps to use.
    ''' </summary>
    Sub rarePlaysChart()

        ' Dice.Next(1, 101) returns 1 to 100. The first draw is overwritten, so only the second
        ' value picks the case, and each range gives its play that many chances in 100; for
        ' example, 1 to 7 is 7%.
        Dim OnePercent As Integer = Dice.Next(1, 101)
        OnePercent = Dice.Next(1, 101)
        Select Case OnePercent


            ' The rush slots are emptied before a breakaway, and infractor carries the kind of
            ' rush: "2v0", "3v0", or "2v1" in Case Else.
            Case 1 To 7
                rushone = ""
                rushtwo = ""
                rushthree = ""
                infractor = "2v0"
                Breakawaypass()
            Case 8 To 11
                rushone = ""
                rushtwo = ""
                rushthree = ""
                infractor = "3v0"
                Breakawaypass()
            Case 12
                netOffMoorings()

            ' stickssnap is set before Turnover runs; rolls 35 to 37 follow the same pattern with
            ' offReferee.
            Case 13 To 18

                stickssnap = True
                Turnover()

            Case 19 To 26

                DelayofGame()

            ' Minor penalties share rarepenalty, which gets the penalty name and type from
            ' RAREPENNAME and RAREPENTYPE, set just before the call.
            Case 27 To 29
                RAREPENNAME = "holding the stick"
                RAREPENTYPE = "min"
                rarepenalty()
            Case 30
                RAREPENNAME = "charging"
                RAREPENTYPE = "min"
                rarepenalty()
            Case 31 To 32
                RAREPENNAME = "boarding"
                RAREPENTYPE = "min"
                rarepenalty()
            Case 33
                ' Too many men goes against the side with possession. When none of that side's
                ' four penalty-check values is "---", the play becomes a clock roll and a puck
                ' dump instead.
                If vpossession = True Then
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        Clockrollspecial()
                        DumpthePuck()
                    Else
                        Clockrollspecial()
                        ' Clockrollspecial runs before the text is set in both branches, and
                        ' penison records the penalized side as "v" or "h".
                        pxp.Text = "We have a whistle and a penalty coming on " & vraw(129) & "... It looks like too many men on the ice!"
                        Longwhistle()
                        toomanymen = True
                        penison = "v"
                    End If
                Else
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        Clockrollspecial()
                        DumpthePuck()
                    Else
                        Clockrollspecial()
                        pxp.Text = "We have a whistle and a penalty coming on " & hraw(129) & "... It looks like too many men on the ice!"
                        Longwhistle()
                        toomanymen = True
                        penison = "h"
                    End If
                End If
            ' Here the delayed penalty goes against the side without possession, with the player
            ' stored in DELPENPLAYER and whistle cleared. The same "---" test sends the play to a
            ' puck dump.
            Case 34
                If vpossession = False Then
                    If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                        Clockrollspecial()
                        DumpthePuck()
                    Else
                        delayedorinstant = ""
                        whistle = False
                        Clockrollspecial()
                        pxp.Text = "Delayed penalty coming against " & vraw(129) & "..."
                        DELAYEDPENALTY = True
                        DELPENPLAYER = vpenname
                        DELPENSIDE = "v"
                        DELPENTYPE = "min"
                        DELPENNAME = "too many men"
                        ' The other side's hpull and hgk controls are hidden while the delayed
                        ' call is pending; the other branch hides vpull and vgk.
                        hpull.Visible = False
                        hgk.Visible = False
                        delpengo = False
                    End If
                Else
                    If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                        Clockrollspecial()
                        DumpthePuck()
                    Else
                        delayedorinstant = ""
                        whistle = False
                        Clockrollspecial()
                        pxp.Text = "Delayed penalty coming against " & hraw(129) & "..."
                        DELAYEDPENALTY = True
                        DELPENPLAYER = hpenname
                        DELPENSIDE = "h"
                        DELPENTYPE = "min"
                        DELPENNAME = "too many men"
                        vpull.Visible = False
                        vgk.Visible = False
                        delpengo = False
                    End If
                End If
                ' Runs after every branch of this case, including the puck-dump paths. A shot
                ' chance is given only in zone 1 with the home side in possession, or zone 4 with
                ' the visitors in possession, and only when the other side's hibb and lobb
                ' controls are both hidden. Otherwise actiondice is set.
                If zone = 1 And vpossession = False And vhibb.Visible = False And vlobb.Visible = False Then
                    shotchance = True
                ElseIf zone = 4 And vpossession = True And hhibb.Visible = False And hlobb.Visible = False Then
                    shotchance = True
                Else
                    actiondice = True
                End If

            Case 35 To 37
                offReferee = True
                Turnover()
            Case 38
                infractor = "boom"
                Breakawaypass()
            Case 39
                infractor = "goalie"
                PoP()
            Case 40 To 47
                ' When TeamSelect.ComboBox5 has index 1 selected, the roll becomes a plain puck
                ' dump. Otherwise a visitor possession turns over, and a home possession carries
                ' the puck: Carrytwo for 40 to 43 and Carryone for 44 to 47.
                If TeamSelect.ComboBox5.SelectedIndex = 1 Then
                    whistle = False
                    Clockrollspecial()
                    DumpthePuck()
                Else
                    If vpossession = True Then
                        pretext = vraw(129) & " misses home ice... "
                        Turnover()
                    Else
                        pretext = hraw(129) & " has that home-ice advantage... "
                        If OnePercent < 44 Then
                            Carrytwo()
                        Else
                            Carryone()
                        End If
                    End If
                End If
            Case 48 To 54
                CarrierHighSticked()
            Case 55 To 62
                PucktoFace()
            Case 63 To 67
                defenderWhiff()
            Case 68 To 73
                betweenLegs()
            Case 74 To 79
                pxp.Text = "Now it looks like we have a big scuffle over by the benches..."
                Hitsound()
                ' 74 and 75 set a "dual" infractor with scuffleTimeWhistle, 76 sets
                ' scuffleTimeWhistle alone, and 77 to 79 set scuffleTime instead.
                If OnePercent = 76 Then
                    scuffleTimeWhistle = True
                ElseIf OnePercent < 76 Then
                    infractor = "dual"
                    scuffleTimeWhistle = True
                Else
                    scuffleTime = True
                End If
            ' Same ComboBox5 check as rolls 40 to 47, but a home possession here becomes a
            ' breakaway rather than a carry.
            Case 80 To 84
                If TeamSelect.ComboBox5.SelectedIndex = 1 Then
                    whistle = False
                    Clockrollspecial()
                    DumpthePuck()
                Else
                    If vpossession = True Then
                        pretext = vraw(129) & " misses home ice... "
                        Turnover()
                    Else
                        isabreakaway = True
                        pretext = hraw(129) & " with the home-ice advantage... "
                        Breakawaypass()
                    End If
                End If
            ' The pretext names the side without possession as the one caught changing lines.
            Case 85 To 90
                isabreakaway = True
                If vpossession = True Then
                    pretext = hraw(129) & " is caught in a line change! "
                Else
                    pretext = vraw(129) & " is caught in a line change! "
                End If
                Breakawaypass()
            ' Rolls 91 to 100 all end here as a "2v1" breakaway.
            Case Else
                rushone = ""
                rushtwo = ""
                rushthree = ""
                infractor = "2v1"
                Breakawaypass()
        End Select
    End Sub
End Class
