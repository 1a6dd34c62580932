' Resolves a rare penalty roll. It picks one candidate player per team from the roster grids,
' using the yellow and white dice, and decides which team, if any, is penalized. It then either
' calls a delayed penalty that is already pending or starts a new delayed one. The outcome is
' carried in penison ("h", "v" or "n") and in shared form state: DELAYEDPENALTY, the DELPEN
' fields, the RAREPEN fields and four box slots per side. A rare penalty rolled while another is
' pending is stored in RAREPENPLAYER/RAREPENSIDE while the pending one goes to the box. When the
' clock reads 00:00 the routine also ends the period.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub rarepenalty()

        ' Both names are cleared first so that nothing from an earlier call can decide the
        ' branches below.
        hpenname = ""
        vpenname = ""

        ' The rare penalty's name and type are copied into penaltyname/penaltytype because
        ' RAREPENNAME/RAREPENTYPE may be cleared further down, while the copies are still needed
        ' to start a delayed penalty.
        penaltyname = RAREPENNAME
        penaltytype = RAREPENTYPE

        ' Zones below 3 pair home offense with visitor defense, and other zones pair home defense
        ' with visitor offense. Column 0 of each grid holds the player name, and the die value is
        ' the row.
        If zone < 3 Then
            hpenname = Homeoffense.Item(0, yellowdice).Value
            vpenname = visitordefense.Item(0, whitedice).Value
            ' A row is skipped when that player's status is "OUT" or the name starts with a space,
            ' and the search then moves to the next row, wrapping 9 to 0. Example: with yellowdice
            ' 8, row 8 OUT and row 9 starting with a space, the loop ends on row 0. The adjusted
            ' die stays in the shared field.
            If hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until hostatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                    yellowdice += 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homeoffense.Item(0, yellowdice).Value
                Loop
            End If
            ' The same wrapping search is applied to the visitor candidate, using whitedice and
            ' vdstatus.
            If vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vdstatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                    whitedice += 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    vpenname = visitordefense.Item(0, whitedice).Value
                Loop
            End If
        Else
            ' This is the mirror case. Each team's candidate comes from the other unit, and the
            ' search is checked against hdstatus and vostatus instead.
            hpenname = Homedefense.Item(0, yellowdice).Value
            vpenname = visitoroffense.Item(0, whitedice).Value
            If hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until hdstatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " "
                    yellowdice += 1
                    If yellowdice = 10 Then
                        yellowdice = 0
                    End If
                    hpenname = Homedefense.Item(0, yellowdice).Value
                Loop
            End If
            If vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vostatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " "
                    whitedice += 1
                    If whitedice = 10 Then
                        whitedice = 0
                    End If
                    vpenname = visitoroffense.Item(0, whitedice).Value
                Loop
            End If
        End If
        ' For boarding and charging, the zone-based picks are replaced by the names HighLine
        ' leaves in vpennameHIGHLINE and hpennameHIGHLINE.
        If RAREPENNAME = "boarding" Or RAREPENNAME = "charging" Then
            HighLine()
            vpenname = vpennameHIGHLINE
            hpenname = hpennameHIGHLINE
        End If

        ' A candidate who already matches one of his side's four box slots cannot be penalized
        ' again. If both candidates are already in the box, nobody is penalized and both names are
        ' cleared.
        If (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
            penison = "n"
            vpenname = ""
            hpenname = ""
        ElseIf vpenname <> vpen1check And vpenname <> vpen2check And vpenname <> vpen3check And vpenname <> vpen4check And (hpenname = hpen1check Or hpenname = hpen2check Or hpenname = hpen3check Or hpenname = hpen4check) Then
            penison = "v"
            hpenname = ""
            If vpossession = True Then
                penison = "n"
                vpenname = ""
                hpenname = ""
            End If

        ElseIf hpenname <> hpen1check And hpenname <> hpen2check And hpenname <> hpen3check And hpenname <> hpen4check And (vpenname = vpen1check Or vpenname = vpen2check Or vpenname = vpen3check Or vpenname = vpen4check) Then
            ' This mirrors the case above: only the visitor candidate is boxed, so the home
            ' candidate is called unless the home team has possession.
            penison = "h"
            vpenname = ""
            If vpossession = False Then
                penison = "n"
                vpenname = ""
                hpenname = ""
            End If
        Else
            ' Neither candidate is boxed, so the team without the puck is penalized. The call is
            ' dropped if its candidate is the player already named in DELPENPLAYER. Example: with
            ' visitor possession and hpenname equal to DELPENPLAYER, the result is "n".
            If vpossession = True And hpenname <> DELPENPLAYER Then
                penison = "h"
                vpenname = ""
            ElseIf vpossession = False And vpenname <> DELPENPLAYER Then
                penison = "v"
                hpenname = ""
            Else
                penison = "n"
                vpenname = ""
                hpenname = ""
            End If
        End If

        Dim pentimedice As Integer = Dice.Next(0, 10)

        ' With no penalty, the rare-penalty globals are cleared, so the later branches and the
        ' delayed-call record see an empty penalty.
        If penison = "n" Then
            RAREPENNAME = ""
            RAREPENTYPE = ""
        End If

        ' When all four box slots of the penalized side are taken (none reads "---"), the new
        ' penalty is dropped. This check is skipped for injurylo and injurybo.
        If penison = "n" Or penaltyname = "injurylo" Or vpenaltyname = "injurybo" Then
        ElseIf penison = "v" Then
            If vpen1check <> "---" And vpen2check <> "---" And vpen3check <> "---" And vpen4check <> "---" Then
                penison = "n"


            End If
        Else
            If hpen1check <> "---" And hpen2check <> "---" And hpen3check <> "---" And hpen4check <> "---" Then
                penison = "n"


            End If
        End If

        ' A delayed penalty is already pending, so this stoppage calls it. The rare penalty just
        ' resolved is only recorded in RAREPENPLAYER/RAREPENSIDE, or those fields are cleared when
        ' penison is "n".
        If DELAYEDPENALTY = True Then
            If penison = "v" Then
                RAREPENPLAYER = vpenname
                RAREPENSIDE = "v"
            ElseIf penison = "h" Then
                RAREPENPLAYER = hpenname
                RAREPENSIDE = "h"
            Else
                RAREPENSIDE = "n"
                RAREPENPLAYER = ""
                RAREPENTYPE = ""
                RAREPENNAME = ""
            End If
            ' Clearing the flag ends the delayed state. Any goalie whose pull button still offers
            ' "PULL" is put back in net.
            DELAYEDPENALTY = False
            If vpull.Text.Substring(0, 4) = "PULL" Then
                vgk.Visible = True
            End If
            If hpull.Text.Substring(0, 4) = "PULL" Then
                hgk.Visible = True
            End If
            whistle = True
            ' Each side is shown either its replace-goalie button or its change-goalie control,
            ' depending on the pull button's current caption.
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
            pxp.Text = "There's the touch, and the whistle... " & DELPENPLAYER & " is heading to the box for " & DELPENNAME & "..."
            Touchwhistle()
            faceoffline = -1
            ' A double minor is logged with a 4:00 length and assigned through two calls to the
            ' minor-assignment routine. Any other type gets a single call.
            If DELPENTYPE = "dm" Then
                pxp.Text &= " That's a double minor!..."
                If DELPENSIDE = "v" Then
                    firstpenalty = "v"
                    ' Each penalty-summary line is built as period, antitime, team name from raw
                    ' index 1, player and penalty name.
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
            ' The called player goes into the first free slot ("---") of his side's box. Type and
            ' time are "dm"/"4:00" for a double minor and "min"/"2:00" otherwise. The slot's order
            ' number comes from incrementing the side's running counter.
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
                    ' When slots 1 to 3 are all taken, slot 4 is written without checking it.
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
            ' The home branch repeats the same slot filling with the h fields.
            penaltytwo = True
        Else
            ' With no delayed penalty pending, play goes on with the whistle off. A cancelled
            ' penalty simply dumps the puck.
            delayedorinstant = ""
            whistle = False
            Clockrollspecial()
            If penison = "n" Then
                DumpthePuck()
            Else
                ' The penalized team is always the one without the puck. Its player, side, type
                ' and name are saved in the DELPEN fields so that the next call can send him to
                ' the box.
                If vpossession = True Then
                    pxp.Text = "Delayed penalty coming against " & hraw(129) & "..."
                    DELAYEDPENALTY = True
                    DELPENPLAYER = hpenname
                    DELPENSIDE = "h"
                    DELPENTYPE = penaltytype
                    DELPENNAME = penaltyname
                    ' The goalie and pull button of the team with the puck are hidden while the
                    ' delayed penalty is pending. The branch above shows them again when the
                    ' penalty is called.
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
                ' A shot chance comes up in zone 1 with home possession, or in zone 4 with visitor
                ' possession, and only while the named indicator boxes for the other side are
                ' hidden. Otherwise play continues through the action dice.
                If zone = 1 And vpossession = False And vhibb.Visible = False And vlobb.Visible = False Then
                    shotchance = True
                ElseIf zone = 4 And vpossession = True And hhibb.Visible = False And hlobb.Visible = False Then
                    shotchance = True
                Else
                    actiondice = True
                End If
            End If
        End If
        ' At 00:00 every play-phase flag is cleared and periodend is set, whatever penalty was
        ' resolved above.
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
        ' Unless a fighting or injury penalty is involved, any box slot whose time has reached
        ' "0:00" is emptied.
        If time = "00:00" And penaltyname <> "fighting" And penaltyname <> "injurylo" And vpenaltyname <> "fighting" And vpenaltyname <> "injurybo" Then
            If vpen1time = "0:00" And vpen1check <> "---" Then
                vpen1check = "---"
                vbox1.Text = vpen1time & "  " & vpen1check
                ' An emptied slot gets order 9999 in place of a running order number, and its
                ' label shows the empty marker.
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
            ' The box totals are reset to zero before AwardingPP is called, and the phase flags
            ' are cleared again afterwards.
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
    End Sub

End Class
