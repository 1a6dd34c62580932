' Resolves an injury to the home player named in hpenname. It rolls three dice and shows them on
' the form, and the red die sets how bad the injury is. It writes play-by-play text to pxp and a
' log line to Pensummary, and records an injury status in the matching row of the Homedefense or
' Homeoffense grid. It then marks that player OUT with a struck-through font, sets the next
' faceoff spot from firstpenalty and shows the goalie buttons. hpenname must match a column-0 cell
' in one of the two grids, or no player state changes. At "00:00" the period-end flag is set.
Partial Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub Injurybothactiontwoconclusion()
        ' Only the red die chooses the outcome branch below. The white die shown here is not used
        ' for the injury length, which comes from the separate roll whitedicetemp.
        reddice = Dice.Next(0, 10)
        reddiceshow.Text = reddice
        whitedice = Dice.Next(0, 10)
        whitediceshow.Text = whitedice
        yellowdice = Dice.Next(0, 10)
        yellowdiceshow.Text = yellowdice

        pxp.Text = hpenname & " is being helped to the bench... "
        Dim temp As Integer = 0
        ' Length in games for the worst outcome, used only when reddice is 0. For example, a roll
        ' of 4 gives "Out next 4 games" and "Will miss next 4 games".
        Dim whitedicetemp As Integer = Dice.Next(1, 11)
        ' The checks run in order 0, then 9, then above 5, then everything else. So 6, 7 and 8
        ' mean out for the game, and the remaining values mean out for the period.
        If reddice = 0 Then
            If whitedicetemp = 1 Then
                pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & hpenname & " won't be back this game, I don't think he'll play in the next one either..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next game +")
            Else
                pxp.Text = pxp.Text & "It looks really bad as they take him down the tunnel... I would say that " & hpenname & " will probably be out for a while..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next " & whitedicetemp & " games +")
            End If
            ' Scans grid rows 0 to 9 without stopping at a match, so every row holding the name is
            ' updated. Defense is tested first in each row, so a name matching both grids in the
            ' same row only updates hdINJstatus.
            Do Until temp = 10
                If hpenname = Homedefense.Item(0, temp).Value Then
                    If whitedicetemp = 1 Then
                        hdINJstatus(temp) = "Will miss next game"
                    Else
                        hdINJstatus(temp) = "Will miss next " & whitedicetemp & " games"
                    End If
                ElseIf hpenname = Homeoffense.Item(0, temp).Value Then
                    If whitedicetemp = 1 Then
                        hoINJstatus(temp) = "Will miss next game"
                    Else
                        hoINJstatus(temp) = "Will miss next " & whitedicetemp & " games"
                    End If
                End If
                temp += 1
            Loop
            temp = 0
        ElseIf reddice = 9 Then
            pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & hpenname & " won't be back this game, I don't think he'd play in the next one either..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out next game +")
            Do Until temp = 10
                If hpenname = Homedefense.Item(0, temp).Value Then
                    hdINJstatus(temp) = "Will miss next game"
                ElseIf hpenname = Homeoffense.Item(0, temp).Value Then
                    hoINJstatus(temp) = "Will miss next game"
                End If
                temp += 1
            Loop
            temp = 0
        ElseIf reddice > 5 Then
            pxp.Text = pxp.Text & hpenname & " is headed down the tunnel, I think he's done for this game..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out for game +")
            Do Until temp = 10
                If hpenname = Homedefense.Item(0, temp).Value Then
                    hdINJstatus(temp) = "Left game - is OK"
                ElseIf hpenname = Homeoffense.Item(0, temp).Value Then
                    hoINJstatus(temp) = "Left game - is OK"
                End If
                temp += 1
            Loop
            temp = 0
        Else
            pxp.Text = pxp.Text & "They're going to work on him there, I think he'll be back in this game later..."
            Do Until temp = 10
                If hpenname = Homedefense.Item(0, temp).Value Then
                    hdINJstatus(temp) = "Left period - is OK"
                ElseIf hpenname = Homeoffense.Item(0, temp).Value Then
                    hoINJstatus(temp) = "Left period - is OK"
                End If
                temp += 1
            Loop
            temp = 0
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hpenname & " + INJURY - Out for period +")
            ' Sets only one per-slot temporary-injury flag, for the first matching row. Defense
            ' rows 0 to 9 are checked before offense rows. If nothing matches, no flag is set.
            If hpenname = Homedefense.Item(0, 0).Value Then
                hd0tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 1).Value Then
                hd1tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 2).Value Then
                hd2tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 3).Value Then
                hd3tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 4).Value Then
                hd4tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 5).Value Then
                hd5tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 6).Value Then
                hd6tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 7).Value Then
                hd7tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 8).Value Then
                hd8tempinj = True
            ElseIf hpenname = Homedefense.Item(0, 9).Value Then
                hd9tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 0).Value Then
                ho0tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 1).Value Then
                ho1tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 2).Value Then
                ho2tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 3).Value Then
                ho3tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 4).Value Then
                ho4tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 5).Value Then
                ho5tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 6).Value Then
                ho6tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 7).Value Then
                ho7tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 8).Value Then
                ho8tempinj = True
            ElseIf hpenname = Homeoffense.Item(0, 9).Value Then
                ho9tempinj = True
            End If
        End If
        ' Runs for every outcome, including the period-only one, so the player is always shown as
        ' OUT for now. Only the first matching row is struck through. Defense is searched before
        ' offense, in the same order as the flag chain above.
        If hpenname = Homedefense.Item(0, 0).Value Then
            hdstatus(0) = "OUT"
            ' A new Font object is created per call, with bold and strikeout combined through a
            ' bitwise Or.
            Homedefense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 1).Value Then
            hdstatus(1) = "OUT"
            Homedefense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 2).Value Then
            hdstatus(2) = "OUT"
            Homedefense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 3).Value Then
            hdstatus(3) = "OUT"
            Homedefense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 4).Value Then
            hdstatus(4) = "OUT"
            Homedefense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 5).Value Then
            hdstatus(5) = "OUT"
            Homedefense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 6).Value Then
            hdstatus(6) = "OUT"
            Homedefense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 7).Value Then
            hdstatus(7) = "OUT"
            Homedefense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 8).Value Then
            hdstatus(8) = "OUT"
            Homedefense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homedefense.Item(0, 9).Value Then
            hdstatus(9) = "OUT"
            Homedefense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 0).Value Then
            hostatus(0) = "OUT"
            Homeoffense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 1).Value Then
            hostatus(1) = "OUT"
            Homeoffense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 2).Value Then
            hostatus(2) = "OUT"
            Homeoffense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 3).Value Then
            hostatus(3) = "OUT"
            Homeoffense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 4).Value Then
            hostatus(4) = "OUT"
            Homeoffense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 5).Value Then
            hostatus(5) = "OUT"
            Homeoffense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 6).Value Then
            hostatus(6) = "OUT"
            Homeoffense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 7).Value Then
            hostatus(7) = "OUT"
            Homeoffense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 8).Value Then
            hostatus(8) = "OUT"
            Homeoffense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        ElseIf hpenname = Homeoffense.Item(0, 9).Value Then
            hostatus(9) = "OUT"
            Homeoffense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75F, FontStyle.Strikeout Or FontStyle.Bold)
        End If
        ' firstpenalty picks the faceoff spot: "v" gives location 2 and zone 1, "h" gives location
        ' 9 and zone 4, and any other value gives center location 5 and zone 2.5. It is cleared in
        ' each case, so a later call falls back to center unless it is set again.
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
            zone = 2.5D
            firstpenalty = ""
        End If
        ' Sets up a faceoff as the next action. The period-end block below clears this again when
        ' time is "00:00".
        faceoff = True
        ' For each team, only one goalie control is made visible. The pull button shows when its
        ' caption reads "REPLACE G", and otherwise the change-goalie button shows. Neither control
        ' is hidden here.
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
        ' When the clock has run out, the period ends here. Every pending action flag is cleared,
        ' the pull buttons are hidden, and periodend is set, so the faceoff prepared above does
        ' not happen.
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
    End Sub
End Class
