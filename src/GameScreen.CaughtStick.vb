' Runs a three-step high-stick play with no penalty called, plus its outcome for the puck carrier.
' CarrierHighSticked picks one home and one visiting player from the grids, blames whichever
' belongs to the side without the puck, and sets caughthisticktwo. caughtstickparttwo announces
' the non-call and sets caughtstickthree. caughtstickresolution then rolls whether the carrier
' stays in: if so it clears the lit rink marker, sets the next faceoff spot and zone and resets
' play state; if not it hands the carrier to the injury routines. Code outside these methods reads
' the two flags to call the next step.
Partial Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the player name from column 0 of the grid row given by yellowdice (home) or whitedice
    ''' (visitor), so both indexes must already be in the range 0 to 9.
    ''' </summary>
    Sub CarrierHighSticked()
        ' Zones below 3 pair the home offense with the visiting defense; zone 3 and up pairs the
        ' home defense with the visiting offense.
        If zone < 3 Then
            hpenname = Homeoffense.Item(0, yellowdice).Value
            vpenname = visitordefense.Item(0, whitedice).Value
            If hostatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                ' Steps through the rows until a player is not OUT, has a name not starting with a
                ' space, and is not one of the four hpen check values. For example, if rows 8 and
                ' 9 are both OUT, yellowdice goes 8, 9, then wraps to 0. The loop only starts when
                ' the first player is OUT or has a blank-leading name.
                Do Until hostatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " " And Homeoffense.Item(0, yellowdice).Value <> hpen1check And Homeoffense.Item(0, yellowdice).Value <> hpen2check And Homeoffense.Item(0, yellowdice).Value <> hpen3check And Homeoffense.Item(0, yellowdice).Value <> hpen4check
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    hpenname = Homeoffense.Item(0, yellowdice).Value
                Loop
            End If
            If vdstatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vdstatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " " And visitordefense.Item(0, whitedice).Value <> vpen1check And visitordefense.Item(0, whitedice).Value <> vpen2check And visitordefense.Item(0, whitedice).Value <> vpen3check And visitordefense.Item(0, whitedice).Value <> vpen4check
                    whitedice += 1
                    If whitedice = 10 Then whitedice = 0
                    vpenname = visitordefense.Item(0, whitedice).Value
                Loop
            End If
        Else
            hpenname = Homedefense.Item(0, yellowdice).Value
            vpenname = visitoroffense.Item(0, whitedice).Value
            If hdstatus(yellowdice) = "OUT" Or hpenname.Substring(0, 1) = " " Then
                Do Until hdstatus(yellowdice) <> "OUT" And hpenname.Substring(0, 1) <> " " And Homedefense.Item(0, yellowdice).Value <> hpen1check And Homedefense.Item(0, yellowdice).Value <> hpen2check And Homedefense.Item(0, yellowdice).Value <> hpen3check And Homedefense.Item(0, yellowdice).Value <> hpen4check
                    yellowdice += 1
                    If yellowdice = 10 Then yellowdice = 0
                    hpenname = Homedefense.Item(0, yellowdice).Value
                Loop
            End If
            If vostatus(whitedice) = "OUT" Or vpenname.Substring(0, 1) = " " Then
                Do Until vostatus(whitedice) <> "OUT" And vpenname.Substring(0, 1) <> " " And visitoroffense.Item(0, whitedice).Value <> vpen1check And visitoroffense.Item(0, whitedice).Value <> vpen2check And visitoroffense.Item(0, whitedice).Value <> vpen3check And visitoroffense.Item(0, whitedice).Value <> vpen4check
                    whitedice += 1
                    If whitedice = 10 Then whitedice = 0
                    vpenname = visitoroffense.Item(0, whitedice).Value
                Loop
            End If
        End If
        ' The player on the side without the puck is named as the one who high-sticked the
        ' carrier.
        If vpossession = True Then
            infractor = hpenname
        Else
            infractor = vpenname
        End If
        Outsticksound()
        pxp.Text = puckcarrier & " dumps the puck and--OH! " & puckcarrier & " is down on the ice! It looks like they caught a high stick from " & infractor & "!"
        ' Setting caughthisticktwo marks that the next step, caughtstickparttwo, is due.
        caughthisticktwo = True
        Checkclock()
    End Sub

    ''' <summary>
    ''' Second step: reports that no penalty was called on the infractor and sets caughtstickthree
    ''' so the resolution runs next.
    ''' </summary>
    Sub caughtstickparttwo()
        pxp.Text = "It looks like no penalty on " & infractor & " for the high stick! An absolutely terrible non-call!"
        caughtstickthree = True
    End Sub

    Sub caughtstickresolution()
        ' A roll of 1 means the carrier stays in the game; any other result goes to the injury
        ' handling at the end.
        Dim caughtstickinjury As Integer = Dice.Next(1, 3)
        ' Clearing infractor here keeps the name from carrying over into later calls.
        infractor = ""
        If caughtstickinjury = 1 Then
            pxp.Text = puckcarrier & " is up and being checked out... and...  it looks like " & puckcarrier & " will shake this one off and stay in the game!"
            ' Exactly one branch runs, chosen by the first group with a visible marker. It hides
            ' that group and sets the next faceoff. Spots 3 and 4 always go with zone 2, and spots
            ' 6 and 7 with zone 3.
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
            ' Assists, carrier and aftershot are cleared because the play is over before the next
            ' faceoff.
            assist1 = ""
            assist2 = ""
            puckcarrier = ""
            aftershot = False
            ' With a pending delayed penalty and delpengo set, every action, faceoff and
            ' goalie-pull flag is turned off so that no new play starts before the penalty is
            ' handled. faceoff stays False on this path.
            If DELAYEDPENALTY = True And delpengo = True Then
                pxp.Text = pxp.Text & " Time to check the delayed penalty..."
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
            End If
            Exit Sub
        Else
            ' The injured carrier's name goes into the penalty-name field of their own side,
            ' because the injury actions read the player from that field.
            If vpossession = True Then
                vpenname = puckcarrier
                Vinjurytwoaction()
                Exit Sub
            Else
                hpenname = puckcarrier
                Hinjurytwoaction()
                Exit Sub
            End If
        End If
    End Sub
End Class
