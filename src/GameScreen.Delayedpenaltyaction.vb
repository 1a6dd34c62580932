' Settles a delayed penalty once play is stopped. It reads the pending call from DELPENNAME,
' DELPENSIDE, DELPENTYPE and DELPENPLAYER, and shows the goalie pull and change controls again. A
' too-many-men call only sets penison and toomanymen. Any other call writes a summary line, runs
' the side's assign routine once per minor, puts the player in the first free box slot and sets up
' a faceoff. Afterwards it either advances the period or, when the clock reads 00:00, clears spent
' penalties, calls AwardingPP and marks the period as ended.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub Delayedpenaltyaction()

        DELAYEDPENALTY = False
        whistle = True

        ' Substring(0, 4) throws if vpull.Text has fewer than four characters. When the text
        ' starts with "PULL", vgk is shown and the pull button returns only while vpulltime is
        ' set. Any other text shows the button with no condition.
        If vpull.Text.Substring(0, 4) = "PULL" Then
            vgk.Visible = True
            If vpulltime Then
                vpull.Visible = True
            End If
        Else
            vpull.Visible = True
        End If

        ' The home side uses the same test as the visitors, with hpull, hgk and hpulltime.
        If hpull.Text.Substring(0, 4) = "PULL" Then
            hgk.Visible = True
            If hpulltime Then
                hpull.Visible = True
            End If
        Else
            hpull.Visible = True
        End If

        Changehgoalie.Visible = True
        changevgoalie.Visible = True

        ' A too-many-men call gets no summary line, box slot or faceoff setup in this method. It
        ' only names the penalized side in penison and raises toomanymen.
        If DELPENNAME = "too many men" Then
            If DELPENSIDE = "v" Then
                pxp.Text = "Too many men on the ice is the call against " & vraw(129) & "..."
                penison = "v"
            Else
                pxp.Text = "Too many men on the ice is the call against " & hraw(129) & "..."
                penison = "h"
            End If
            toomanymen = True

        Else
            whistle = True
            pxp.Text = DELPENPLAYER & " is heading to the box for " & DELPENNAME & "..."
            ' The -1 is set before the faceoff location is chosen further down, so no earlier
            ' faceoff line carries over into the coming faceoff.
            faceoffline = -1

            ' A double minor adds to the play-by-play text and tags its summary line with
            ' "(4:00)". For example, in period 2 the line begins "(2) " followed by antitime and
            ' the team name from vraw(1) or hraw(1).
            If DELPENTYPE = "dm" Then
                pxp.Text = pxp.Text & " That's a double minor!..."

                If DELPENSIDE = "v" Then
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME & " (4:00)")
                    ' The assign routine runs twice, once for each two-minute part of the double
                    ' minor.
                    Vassigndelminorpen()
                    Vassigndelminorpen()
                Else
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME & " (4:00)")
                    Hassigndelminorpen()
                    Hassigndelminorpen()
                End If

            Else
                ' Any type other than "dm" is logged with no length and assigned as one minor.
                If DELPENSIDE = "v" Then
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME)
                    Vassigndelminorpen()
                Else
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & DELPENPLAYER & " - " & DELPENNAME)
                    Hassigndelminorpen()
                End If
            End If

            ' The faceoff location and zone depend on the penalized side: 2 and 1 for "v", 9 and 4
            ' for "h". The side's box total rises by one.
            If DELPENSIDE = "v" Then
                faceofflocation = 2
                zone = 1
                vboxtotal = vboxtotal + 1


                ' "---" marks an empty slot. Slots 1 to 3 are tried in order. Slot 4 takes the
                ' player whether or not it is already filled.
                If vpen1check = "---" Then
                    vpen1check = DELPENPLAYER
                    ' Any type other than "dm" gets a minor at "2:00". "dm" gets "4:00".
                    If DELPENTYPE <> "dm" Then
                        vpen1type = "min"
                        vpen1time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            vpen1type = "dm"
                            vpen1time = "4:00"
                        End If
                    End If
                    vbox1.Text = vpen1time & "  " & DELPENPLAYER
                    ' The shared counter goes up before it is stored, so each newly filled slot
                    ' records the order of arrival. For example, a counter of 3 gives this slot
                    ' the order 4.
                    vpenorder = vpenorder + 1
                    vpen1order = vpenorder

                ElseIf vpen2check = "---" Then
                    vpen2check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen2type = "min"
                        vpen2time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            vpen2type = "dm"
                            vpen2time = "4:00"
                        End If
                    End If
                    vbox2.Text = vpen2time & "  " & DELPENPLAYER
                    vpenorder = vpenorder + 1
                    vpen2order = vpenorder

                ElseIf vpen3check = "---" Then
                    vpen3check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen3type = "min"
                        vpen3time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            vpen3type = "dm"
                            vpen3time = "4:00"
                        End If
                    End If
                    vbox3.Text = vpen3time & "  " & DELPENPLAYER
                    vpenorder = vpenorder + 1
                    vpen3order = vpenorder

                Else
                    vpen4check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        vpen4type = "min"
                        vpen4time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            vpen4type = "dm"
                            vpen4time = "4:00"
                        End If
                    End If
                    vbox4.Text = vpen4time & "  " & DELPENPLAYER
                    vpenorder = vpenorder + 1
                    vpen4order = vpenorder

                End If

            ElseIf DELPENSIDE = "h" Then
                faceofflocation = 9
                zone = 4
                hboxtotal = hboxtotal + 1


                ' The home slot search mirrors the visitor one, using hpen1 to hpen4 and the hbox
                ' labels.
                If hpen1check = "---" Then
                    hpen1check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen1type = "min"
                        hpen1time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            hpen1type = "dm"
                            hpen1time = "4:00"
                        End If
                    End If
                    hbox1.Text = hpen1time & "  " & DELPENPLAYER
                    hpenorder = hpenorder + 1
                    hpen1order = hpenorder

                ElseIf hpen2check = "---" Then
                    hpen2check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen2type = "min"
                        hpen2time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            hpen2type = "dm"
                            hpen2time = "4:00"
                        End If
                    End If
                    hbox2.Text = hpen2time & "  " & DELPENPLAYER
                    hpenorder = hpenorder + 1
                    hpen2order = hpenorder

                ElseIf hpen3check = "---" Then
                    hpen3check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen3type = "min"
                        hpen3time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            hpen3type = "dm"
                            hpen3time = "4:00"
                        End If
                    End If
                    hbox3.Text = hpen3time & "  " & DELPENPLAYER
                    hpenorder = hpenorder + 1
                    hpen3order = hpenorder

                Else
                    hpen4check = DELPENPLAYER
                    If DELPENTYPE <> "dm" Then
                        hpen4type = "min"
                        hpen4time = "2:00"
                    Else
                        If DELPENTYPE = "dm" Then
                            hpen4type = "dm"
                            hpen4time = "4:00"
                        End If
                    End If
                    hbox4.Text = hpen4time & "  " & DELPENPLAYER
                    hpenorder = hpenorder + 1
                    hpen4order = hpenorder

                End If
            End If

            ' The faceoff flag is raised for every non-too-many-men call, even if the period
            ' branch below later clears it.
            faceoff = True

            ' A pending period-over check wins. It is cleared and the period advance is requested,
            ' and no penalty clearing is done here.
            If periodoverpencheck = True Then
                periodoverpencheck = False
                advanceperiod = True
            ElseIf time = "00:00" And penaltyname <> "fighting" And penaltyname <> "injurylo" And vpenaltyname <> "fighting" And vpenaltyname <> "injurybo" Then
                'What is ending the period early?
                If vpen1time = "0:00" And vpen1check <> "---" Then
                    ' A slot whose time has run to "0:00" but still holds a player is emptied. Its
                    ' label is redrawn as "0:00  ---" and its order is set to 9999 in place of a
                    ' sequence number.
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

                ' The home slots are cleared by the same rule as the visitor slots.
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
                ' Both box totals return to zero no matter how many slots are still filled after
                ' the clearing.
                vboxtotal = 0
                hboxtotal = 0

                ' AwardingPP runs only after the expired slots are cleared and the totals zeroed.
                Call AwardingPP()


                ' The pull buttons are hidden and the play-state flags are cleared. periodend is
                ' set last, so the faceoff raised above is cancelled in this case.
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
                periodend = True

            End If

        End If

    End Sub

End Class
