' Resolves an injury to the visiting player named in vpenname. The severity roll already held in
' reddice, plus a fresh 1-to-10 roll, decides how long he is out, and the result goes to the
' play-by-play text, the penalty summary log and the per-slot status arrays. Row 0 to 9 of the
' visitor defense and offense grids is found by matching the name in column 0, and that row index
' addresses every status array and temporary-injury flag. The method then sets the next faceoff
' spot from firstpenalty and picks the next phase, and a clock of 00:00 overrides that choice by
' ending the period.
Option Explicit On
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

#Region "Form Level Dimensions"
    ''' <summary>
    ''' Expects vpenname, reddice, period, antitime and firstpenalty to be set by the caller, and
    ''' both visitor grids to hold at least ten rows, since rows 0 to 9 are read unconditionally and
    ''' a missing row makes Item throw.
    ''' </summary>
    Public Sub Vinjurytwoaction()
        pxp.Text = vpenname & " is being helped to the bench... "
        Dim inj As Integer = 0
        ' Next(1, 11) returns 1 through 10 inclusive, because the upper bound is exclusive. Only
        ' the reddice = 0 branch uses this roll.
        Dim vinjtime = Dice.Next(1, 11)
        ' Severity is picked in order: 0, then 9, then anything above 5, and everything else falls
        ' to the mildest case. Because 9 is tested before the greater-than-5 case, a 9 means
        ' missing the next game rather than only this one.
        If reddice = 0 Then
            ' A roll of 1 uses singular wording. For example, 1 logs "Out next game", while 7 logs
            ' "Out next 7 games" and stores "Will miss next 7 games".
            If vinjtime = 1 Then
                pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & vpenname & " won't be back this game, I don't think he'll play in the next one either..."
                ' Each summary entry starts on a new line in the form "(period) antitime vraw(1)
                ' name + INJURY - ... +".
                pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next game +")
            Else
                pxp.Text = pxp.Text & "It looks really bad as they take him down the tunnel... I would say that " & vpenname & " will probably be out for a while..."
                pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next " & CStr(vinjtime) & " games +")
            End If
            ' Walks all ten rows without stopping at a match, so a name found in several rows
            ' marks each of them. Within one row, ElseIf lets the defense grid win over the
            ' offense grid.
            Do Until inj = 10
                If vpenname = visitordefense.Item(0, inj).Value Then
                    If vinjtime = 1 Then
                        vdINJstatus(inj) = "Will miss next game"
                    Else
                        vdINJstatus(inj) = "Will miss next " & CStr(vinjtime) & " games"
                    End If
                ElseIf vpenname = visitoroffense.Item(0, inj).Value Then
                    If vinjtime = 1 Then
                        voINJstatus(inj) = "Will miss next game"
                    Else
                        voINJstatus(inj) = "Will miss next " & CStr(vinjtime) & " games"
                    End If
                End If
                inj += 1
            Loop
            inj = 0
        ElseIf reddice = 9 Then
            ' A 9 always gives a one-game absence, with the same log text as a 1 in the first
            ' branch.
            pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & vpenname & " won't be back this game, I don't think he'd play in the next one either..."
            pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next game +")
            Do Until inj = 10
                If vpenname = visitordefense.Item(0, inj).Value Then
                    vdINJstatus(inj) = "Will miss next game"
                ElseIf vpenname = visitoroffense.Item(0, inj).Value Then
                    voINJstatus(inj) = "Will miss next game"
                End If
                inj += 1
            Loop
            inj = 0
        ElseIf reddice > 5 Then
            pxp.Text = pxp.Text & vpenname & " is headed down the tunnel, I think he's done for this game..."
            pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out for game +")
            Do Until inj = 10
                If vpenname = visitordefense.Item(0, inj).Value Then
                    vdINJstatus(inj) = "Left game - is OK"
                ElseIf vpenname = visitoroffense.Item(0, inj).Value Then
                    voINJstatus(inj) = "Left game - is OK"
                End If
                inj += 1
            Loop
            inj = 0
        Else
            pxp.Text = pxp.Text & "They're going to work on him there, I think he'll be back in this game later..."
            Do Until inj = 10
                If vpenname = visitordefense.Item(0, inj).Value Then
                    vdINJstatus(inj) = "Left period - is OK"
                ElseIf vpenname = visitoroffense.Item(0, inj).Value Then
                    voINJstatus(inj) = "Left period - is OK"
                End If
                inj += 1
            Loop
            inj = 0
            pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out for period +")
            ' Unlike the loop above, this chain sets a flag only for the first matching slot,
            ' checking defense rows 0 to 9 before offense rows 0 to 9. Each slot has its own named
            ' boolean instead of an array entry.
            If vpenname = visitordefense(0, 0).Value Then
                vd0tempinj = True
            ElseIf vpenname = visitordefense(0, 1).Value Then
                vd1tempinj = True
            ElseIf vpenname = visitordefense(0, 2).Value Then
                vd2tempinj = True
            ElseIf vpenname = visitordefense(0, 3).Value Then
                vd3tempinj = True
            ElseIf vpenname = visitordefense(0, 4).Value Then
                vd4tempinj = True
            ElseIf vpenname = visitordefense(0, 5).Value Then
                vd5tempinj = True
            ElseIf vpenname = visitordefense(0, 6).Value Then
                vd6tempinj = True
            ElseIf vpenname = visitordefense(0, 7).Value Then
                vd7tempinj = True
            ElseIf vpenname = visitordefense(0, 8).Value Then
                vd8tempinj = True
            ElseIf vpenname = visitordefense(0, 9).Value Then
                vd9tempinj = True
            ElseIf vpenname = visitoroffense(0, 0).Value Then
                vo0tempinj = True
            ElseIf vpenname = visitoroffense(0, 1).Value Then
                vo1tempinj = True
            ElseIf vpenname = visitoroffense(0, 2).Value Then
                vo2tempinj = True
            ElseIf vpenname = visitoroffense(0, 3).Value Then
                vo3tempinj = True
            ElseIf vpenname = visitoroffense(0, 4).Value Then
                vo4tempinj = True
            ElseIf vpenname = visitoroffense(0, 5).Value Then
                vo5tempinj = True
            ElseIf vpenname = visitoroffense(0, 6).Value Then
                vo6tempinj = True
            ElseIf vpenname = visitoroffense(0, 7).Value Then
                vo7tempinj = True
            ElseIf vpenname = visitoroffense(0, 8).Value Then
                vo8tempinj = True
            ElseIf vpenname = visitoroffense(0, 9).Value Then
                vo9tempinj = True
            End If
        End If

        ' Runs for every severity: the first matching slot is marked OUT and its name is drawn
        ' bold with strikeout at 6.75 points. A name that matches no row changes no status or font
        ' here, though the text and log lines above are still written.
        If vpenname = visitordefense.Item(0, 0).Value Then
            vdstatus(0) = "OUT"
            visitordefense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 1).Value Then
            vdstatus(1) = "OUT"
            visitordefense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 2).Value Then
            vdstatus(2) = "OUT"
            visitordefense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 3).Value Then
            vdstatus(3) = "OUT"
            visitordefense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 4).Value Then
            vdstatus(4) = "OUT"
            visitordefense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 5).Value Then
            vdstatus(5) = "OUT"
            visitordefense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 6).Value Then
            vdstatus(6) = "OUT"
            visitordefense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 7).Value Then
            vdstatus(7) = "OUT"
            visitordefense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 8).Value Then
            vdstatus(8) = "OUT"
            visitordefense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 9).Value Then
            vdstatus(9) = "OUT"
            visitordefense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 0).Value Then
            vostatus(0) = "OUT"
            visitoroffense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 1).Value Then
            vostatus(1) = "OUT"
            visitoroffense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 2).Value Then
            vostatus(2) = "OUT"
            visitoroffense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 3).Value Then
            vostatus(3) = "OUT"
            visitoroffense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 4).Value Then
            vostatus(4) = "OUT"
            visitoroffense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 5).Value Then
            vostatus(5) = "OUT"
            visitoroffense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 6).Value Then
            vostatus(6) = "OUT"
            visitoroffense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 7).Value Then
            vostatus(7) = "OUT"
            visitoroffense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 8).Value Then
            vostatus(8) = "OUT"
            visitoroffense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 9).Value Then
            vostatus(9) = "OUT"
            visitoroffense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold Or FontStyle.Strikeout)
        End If

        ' The faceoff spot depends on firstpenalty: "v" gives location 2 and zone 1, "h" gives 9
        ' and 4, and any other value, empty included, gives the in-between 5 and 2.5. firstpenalty
        ' is cleared in every branch so a later stoppage does not reuse it.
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

        ' A postboom infractor only raises postboom. No faceoff is queued, no goalie buttons are
        ' shown and the clock is not checked.
        If infractor = "postboom" Then
            postboom = True
        Else
            ' Both DELAYEDPENALTY and delpengo must be true. Every phase flag is then cleared,
            ' including faceoff, so no faceoff is queued and the text tells the user to check the
            ' delayed penalty.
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
                ' When no delayed penalty is pending, delpengo is reset and a faceoff becomes the
                ' next phase.
                delpengo = False
                faceoff = True
            End If
            ' This runs after the phase flags are set, so a pull button hidden by the
            ' delayed-penalty branch reappears when its caption reads "REPLACE G". Otherwise that
            ' team's goalie-change button is shown instead.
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
            ' This end-of-clock check comes last so it overrides the faceoff queued above and
            ' hides the pull buttons just shown. periodend is raised only here, and the
            ' goalie-change buttons made visible above stay visible.
            If time = "00:00" Then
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
#End Region
End Class
