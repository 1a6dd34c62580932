' Handles two game stoppages on the main game form, both of which finish by calling Checkclock.
' netOffMoorings reads which rink-position markers are visible to announce the stoppage and choose
' the faceoff dot. It sets faceofflocation and zone, clears the scoring names, and then either
' starts a faceoff or diverts to a pending delayed penalty. defenderWhiff walks the yellowdice
' index through the defending side's roster grid to find an eligible player, announces the missed
' hit and hands control back with actiondice set.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    'both off////////////////////////////////////////////////////
    Sub netOffMoorings()
        '1. which end? face off location? hpull/vpull
        'neutral zone dots - regained possession (same as faceoff 1 & 2 drop)
        delpengo = True
        aftershot = False
        ' Any visitor-side marker (v, v2 or center) picks the vraw(129) wording; otherwise,
        ' including when an h or h3 marker is showing, the hraw(129) wording is used.
        If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Or vcrease.Visible = True Or vlobb.Visible = True _
            Or vlocircle.Visible = True Or vlowin.Visible = True Or vmid.Visible = True Or v2circlehi.Visible = True _
            Or v2cwinhi.Visible = True Or v2hibb.Visible = True Or v2circlelo.Visible = True _
            Or v2cwinlo.Visible = True Or v2lobb.Visible = True Or center.Visible = True Then
            pxp.Text = "We have a whistle... The " & vraw(129) & " net is off its moorings. They'll reset that and we'll have a faceoff."
        Else
            pxp.Text = "We have a whistle... The " & hraw(129) & " net is off its moorings. They'll reset that and we'll have a faceoff."
        End If
        Longwhistle()
        pxp.Refresh()
        ' Both goalie-change buttons are offered while play is stopped.
        changevgoalie.Visible = True
        Changehgoalie.Visible = True
        ' Only the first matching group is hidden and mapped. Dots 3 and 4 always pair with zone
        ' 2, and dots 6 and 7 with zone 3. If no marker is visible, faceofflocation and zone keep
        ' their earlier values.
        If vhibb.Visible = True Or vhicircle.Visible = True Or vhiwin.Visible = True Or vcrease.Visible = True Then
            vhibb.Visible = False
            vhicircle.Visible = False
            vhiwin.Visible = False
            vcrease.Visible = False
            faceofflocation = 3
            zone = 2
        ElseIf vlobb.Visible = True Or vlocircle.Visible = True Or vlowin.Visible = True Or vmid.Visible = True Then
            vlobb.Visible = False
            vlocircle.Visible = False
            vlowin.Visible = False
            vmid.Visible = False
            faceofflocation = 4
            zone = 2
        ElseIf v2circlehi.Visible = True Or v2cwinhi.Visible = True Or v2hibb.Visible = True Then
            v2circlehi.Visible = False
            v2cwinhi.Visible = False
            v2hibb.Visible = False
            If vpossession = True Then
                faceofflocation = 6
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        ElseIf v2circlelo.Visible = True Or v2cwinlo.Visible = True Or v2lobb.Visible = True Then
            v2circlelo.Visible = False
            v2cwinlo.Visible = False
            v2lobb.Visible = False
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 4
                zone = 2
            End If
        ElseIf h3circlehi.Visible = True Or h3cwinhi.Visible = True Or h3hibb.Visible = True Then
            h3circlehi.Visible = False
            h3cwinhi.Visible = False
            h3hibb.Visible = False
            If vpossession = True Then
                faceofflocation = 6
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        ElseIf h3circlelo.Visible = True Or h3cwinlo.Visible = True Or h3lobb.Visible = True Then
            h3circlelo.Visible = False
            h3cwinlo.Visible = False
            h3lobb.Visible = False
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 4
                zone = 2
            End If
        ElseIf hhibb.Visible = True Or hhicircle.Visible = True Or hhiwin.Visible = True Or hcrease.Visible = True Then
            hhibb.Visible = False
            hhicircle.Visible = False
            hhiwin.Visible = False
            hcrease.Visible = False
            faceofflocation = 6
            zone = 3
        ElseIf hlobb.Visible = True Or hlocircle.Visible = True Or hlowin.Visible = True Or hmid.Visible = True Then
            hlobb.Visible = False
            hlocircle.Visible = False
            hlowin.Visible = False
            hmid.Visible = False
            faceofflocation = 7
            zone = 3
        ElseIf center.Visible = True Then
            center.Visible = False
            If vpossession = True Then
                faceofflocation = 7
                zone = 3
            Else
                faceofflocation = 3
                zone = 2
            End If
        End If
        ' The names are cleared so that play after the whistle does not carry the carrier or
        ' assists from before it.
        assist1 = ""
        assist2 = ""
        puckcarrier = ""
        aftershot = False
        'just in case from the last 6 seconds of crunchtime...
        If DELAYEDPENALTY = True And delpengo = True Then
            Clockrollspecial()
            pxp.Text = pxp.Text & ".. but first we'll check the delayed call..."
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
            ' On the normal path delpengo is lowered and faceoff is raised before Checkclock,
            ' which continues from the new faceofflocation and zone.
            delpengo = False
            faceoff = True
            Checkclock()
        End If
    End Sub

    Sub defenderWhiff()
        ' Because passdefender starts as a single space, the guard below is always true and each
        ' loop runs its body at least once. The player at the starting yellowdice is therefore
        ' never chosen.
        passdefender = " "
        ' The home team defends when the visitors have the puck. In zones 3, 4 and 2.5 its defense
        ' grid is searched; elsewhere its offense grid is searched.
        If vpossession Then
            If zone = 3 Or zone = 4 Or zone = 2.5 Then
                If hdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or Homedefense(0, yellowdice).Value = hpen1check Or Homedefense(0, yellowdice).Value = hpen2check Or Homedefense(0, yellowdice).Value = hpen3check Or Homedefense(0, yellowdice).Value = hpen4check Then
                    ' Each pass moves one row on and accepts a name only if its status is not OUT,
                    ' it does not begin with a space and it matches none of the four penalty
                    ' values. For example, starting at 8 with row 9 OUT and row 0 eligible, the
                    ' loop ends at yellowdice 0.
                    Do Until hdstatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " " And Homedefense(0, yellowdice).Value <> hpen1check And Homedefense(0, yellowdice).Value <> hpen2check And Homedefense(0, yellowdice).Value <> hpen3check And Homedefense(0, yellowdice).Value <> hpen4check ' home check until you find an unselected
                        yellowdice = yellowdice + 1
                        ' Wrapping keeps yellowdice between 0 and 9, so the search circles the ten
                        ' rows until it finds an eligible one.
                        If yellowdice = 10 Then yellowdice = 0
                        passdefender = CStr(Homedefense(0, yellowdice).Value)
                    Loop
                End If
            Else
                If hostatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or Homeoffense(0, yellowdice).Value = hpen1check Or Homeoffense(0, yellowdice).Value = hpen2check Or Homeoffense(0, yellowdice).Value = hpen3check Or Homeoffense(0, yellowdice).Value = hpen4check Then
                    Do Until hostatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " " And Homeoffense(0, yellowdice).Value <> hpen1check And Homeoffense(0, yellowdice).Value <> hpen2check And Homeoffense(0, yellowdice).Value <> hpen3check And Homeoffense(0, yellowdice).Value <> hpen4check ' home check until you find an unselected
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        passdefender = CStr(Homeoffense(0, yellowdice).Value)
                    Loop
                End If
            End If
        Else
            ' When the visitors defend, zones 1, 2 and 2.5 search their defense grid and other
            ' zones search their offense grid, using the vpen checks.
            If zone = 1 Or zone = 2 Or zone = 2.5 Then
                If vdstatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or visitordefense(0, yellowdice).Value = vpen1check Or visitordefense(0, yellowdice).Value = vpen2check Or visitordefense(0, yellowdice).Value = vpen3check Or visitordefense(0, yellowdice).Value = vpen4check Then
                    Do Until vdstatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " " And visitordefense(0, yellowdice).Value <> vpen1check And visitordefense(0, yellowdice).Value <> vpen2check And visitordefense(0, yellowdice).Value <> vpen3check And visitordefense(0, yellowdice).Value <> vpen4check
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        passdefender = CStr(visitordefense(0, yellowdice).Value)
                    Loop
                End If
            Else
                If vostatus(yellowdice) = "OUT" Or passdefender.Substring(0, 1) = " " Or visitoroffense(0, yellowdice).Value = vpen1check Or visitoroffense(0, yellowdice).Value = vpen2check Or visitoroffense(0, yellowdice).Value = vpen3check Or visitoroffense(0, yellowdice).Value = vpen4check Then
                    Do Until vostatus(yellowdice) <> "OUT" And passdefender.Substring(0, 1) <> " " And visitoroffense(0, yellowdice).Value <> vpen1check And visitoroffense(0, yellowdice).Value <> vpen2check And visitoroffense(0, yellowdice).Value <> vpen3check And visitoroffense(0, yellowdice).Value <> vpen4check
                        yellowdice = yellowdice + 1
                        If yellowdice = 10 Then yellowdice = 0
                        passdefender = CStr(visitoroffense(0, yellowdice).Value)
                    Loop
                End If
            End If
        End If
        ' puckcarrier is read as it stands and is not set in this method.
        pxp.Text = passdefender & " goes for the BIG hit, but " & puckcarrier & " makes them miss!"
        skateOohsound()
        pxp.Refresh()
        ' actiondice is raised before Checkclock so the next step runs as a further action roll.
        actiondice = True
        Checkclock()
    End Sub

End Class
