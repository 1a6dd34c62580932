' Handles a puck that goes out of play and sets up how play resumes, using form-level state shared
' with the rest of the game screen. It first shows a random play-by-play line with a matching
' sound. If there is a goalie infraction and a goalie marker is visible, it starts a goalie scrum.
' Otherwise it takes the first visible rink-location marker to pick the faceoff dot and zone,
' hides that marker group and clears the carrier and assists. It then either flags a pending
' delayed penalty or arms a faceoff and calls Checkclock.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub PoP()


        ' Set here so that the delayed-penalty branch further down fires whenever DELAYEDPENALTY
        ' is on; it is reset to False only on the faceoff path.
        delpengo = True

        'Try to continue play by performing a breakup basically
        aftershot = False

        ' Next(1, 11) excludes its upper bound, so rolls run from 1 to 10 and each Case covers one
        ' roll, so every roll writes a line.
        Select Case Dice.Next(1, 11)
            Case 1
                pxp.Text = puckcarrier & " sends a cross-ice pass, but it's deflected up and out of play."
                Outsticksound()
            Case 2
                pxp.Text = puckcarrier & " tries to chip the puck through traffic, but it's deflected up and out of play."
                Outsticksound()
            Case 3
                pxp.Text = puckcarrier & " blasts the puck up the boards, but it kicks up and out of play."
                Outboardsound()
            Case 4
                pxp.Text = puckcarrier & " fires a hard pass, but it's off a stick and out of play."
                Outboardsound()
            Case 5
                pxp.Text = puckcarrier & " fires a pass, but it's off a skate and out of play."
                Outsticksound()
            Case 6
                pxp.Text = puckcarrier & " looks to dump the puck, but it's off a stick and into the stands."
                Outboardsound()
            Case 7
                pxp.Text = puckcarrier & " stickhandles and fires a pass, deflected off a stick and out of play."
                Outsticksound()
            Case 8
                pxp.Text = puckcarrier & " stickhandles and blasts the puck up the boards, but it deflects up and out of play."
                Outboardsound()
            Case 9
                pxp.Text = puckcarrier & " backhands the puck, but it's off a stick and out of play."
                Outsticksound()
            Case 10
                pxp.Text = puckcarrier & " chips the puck forward, but it's off a stick and out of play."
                Outsticksound()
        End Select

        ' Repaints the label at once so the line shows before the clock or faceoff routines below
        ' run.
        pxp.Refresh()

        ' A goalie infraction only counts while the vgk or hgk marker is visible; otherwise it is
        ' dropped and play goes to the faceoff path.
        If infractor = "goalie" And vgk.Visible = False And hgk.Visible = False Then infractor = ""
        ' The goalie path leaves the location markers, carrier and assists as they are.
        If infractor = "goalie" Then
            infractor = ""
            Clockrollspecial()
            goaliescrum = True
        Else
            changevgoalie.Visible = True
            Changehgoalie.Visible = True
            ' The first visible group in this chain decides the faceoff, and that group's markers
            ' are hidden. The v groups map to dot 3 or 4 in zone 2 and the h groups to dot 6 or 7
            ' in zone 3. The v2, h3 and center groups choose by vpossession. If no marker is
            ' visible, faceofflocation and zone keep their earlier values.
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
                ' For example, with v2cwinlo showing and vpossession True, the faceoff is dot 7 in
                ' zone 3; with it False, dot 4 in zone 2.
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
                ' At centre ice, visitor possession sends the faceoff to dot 7 in zone 3;
                ' otherwise it goes to dot 3 in zone 2.
                If vpossession = True Then
                    faceofflocation = 7
                    zone = 3
                Else
                    faceofflocation = 3
                    zone = 2
                End If
            End If

            ' Cleared so that the next goal cannot credit players from the dead play.
            assist1 = ""
            assist2 = ""
            puckcarrier = ""

            aftershot = False
            ' When a penalty is pending, this branch clears the faceoff, action, shot, injury,
            ' fight and goalie-pull flags, so that no play step is left armed before the penalty
            ' is handled.
            If (DELAYEDPENALTY = True And delpengo = True) Then
                Clockrollspecial()
                pxp.Text = pxp.Text & " Time to check the penalty..."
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
                ' With no pending penalty, delpengo is reset and the faceoff flag is set before
                ' Checkclock runs.
                delpengo = False
                faceoff = True
                Checkclock()
            End If
        End If

    End Sub
End Class
