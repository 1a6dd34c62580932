' Resolves an injury to the player named in vpenname. It reads the shared reddice value to decide
' how long he is out, writes play-by-play text to pxp and a log line to Pensummary, then looks for
' the name in column 0 of the first ten rows of the visitordefense and visitoroffense grids.
' Matching rows get an injury note in vdINJstatus or voINJstatus, a status of "OUT" and a
' struck-through bold font. Period-length injuries also raise one of the numbered tempinj flags.
' vpenname and reddice must be set before the call, and injurybothactiontwo is set only after
' every other update has been made.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Sub Injurybothaction()
        ' Both penalty names are emptied before any branch runs, so no penalty name from this play
        ' survives the call.
        vpenaltyname = ""
        hpenaltyname = ""
        ' Text is assigned here rather than appended, so any earlier play-by-play is discarded;
        ' each branch below then appends its own sentence.
        pxp.Text = vpenname & " is being helped to the bench... "
        Dim slot = 0
        ' fail is only read in the reddice = 0 branch, where it is the number of games missed, but
        ' it is drawn on every call, so each call advances Dice once.
        Dim fail = Dice.Next(1, 11)
        ' reddice picks the severity: 0 is a multi-game injury, 9 is one game, other values above
        ' 5 (6, 7, 8 and so on) end his game, and everything else, including 1 through 5, removes
        ' him for the period only. The 9 test must stay ahead of the > 5 test, or 9 would fall
        ' into the game-only case.
        If reddice = 0 Then
            ' fail = 1 is worded as a single game; any other value is written as a count, so fail
            ' = 4 logs "INJURY - Out next 4 games" and stores "Will miss next 4 games".
            If fail = 1 Then
                pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & vpenname & " won't be back this game, I don't think he'll play in the next one either..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next game" & " +")
            Else
                pxp.Text = pxp.Text & "It looks really bad as they take him down the tunnel... I would say that " & vpenname & " will probably be out for a while..."
                Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next " & fail & " games" & " +")
            End If
            ' The loop visits slots 0 through 9 and compares the name with column 0 of both grids
            ' at each slot, defense first. It does not stop at a match, so every row in either
            ' grid carrying that name gets the note. Each grid needs at least ten rows, because
            ' Item(0, 9) is always read.
            While slot <> 10
                If vpenname = visitordefense.Item(0, slot).Value Then
                    If fail = 1 Then
                        vdINJstatus(slot) = "Will miss next game"
                    Else
                        vdINJstatus(slot) = "Will miss next " & fail & " games"
                    End If
                ElseIf vpenname = visitoroffense.Item(0, slot).Value Then
                    If fail = 1 Then
                        voINJstatus(slot) = "Will miss next game"
                    Else
                        voINJstatus(slot) = "Will miss next " & fail & " games"
                    End If
                End If
                slot = slot + 1
            End While
            slot = 0
        ElseIf reddice = 9 Then
            pxp.Text = pxp.Text & "It looks bad as they take him to the locker room... " & vpenname & " won't be back this game, I don't think he'd play in the next one either..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out next game" & " +")
            While slot <> 10
                If vpenname = visitordefense.Item(0, slot).Value Then
                    vdINJstatus(slot) = "Will miss next game"
                ElseIf vpenname = visitoroffense.Item(0, slot).Value Then
                    voINJstatus(slot) = "Will miss next game"
                End If
                slot = slot + 1
            End While
            slot = 0
        ElseIf reddice > 5 Then
            pxp.Text = pxp.Text & vpenname & " is headed down the tunnel, I think he's done for this game..."
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out for game" & " +")
            While slot <> 10
                If vpenname = visitordefense.Item(0, slot).Value Then
                    vdINJstatus(slot) = "Left game - is OK"
                ElseIf vpenname = visitoroffense.Item(0, slot).Value Then
                    voINJstatus(slot) = "Left game - is OK"
                End If
                slot = slot + 1
            End While
            slot = 0
        Else
            pxp.Text = pxp.Text & "They're going to work on him there, I think he'll be back in this game later..."
            While slot <> 10
                If vpenname = visitordefense.Item(0, slot).Value Then
                    vdINJstatus(slot) = "Left period - is OK"
                ElseIf vpenname = visitoroffense.Item(0, slot).Value Then
                    voINJstatus(slot) = "Left period - is OK"
                End If
                slot = slot + 1
            End While
            slot = 0
            ' Here the log line is written after the status loop, unlike the other branches; the
            ' order does not change the text that is logged.
            Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & vpenname & " + INJURY - Out for period" & " +")
            '-----PLAYER OUT FOR PERIOD TRACKER-----
            If vpenname = visitordefense.Item(0, 0).Value Then
                vd0tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 1).Value Then
                vd1tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 2).Value Then
                vd2tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 3).Value Then
                vd3tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 4).Value Then
                vd4tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 5).Value Then
                vd5tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 6).Value Then
                vd6tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 7).Value Then
                vd7tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 8).Value Then
                vd8tempinj = True
            ElseIf vpenname = visitordefense.Item(0, 9).Value Then
                vd9tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 0).Value Then
                vo0tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 1).Value Then
                vo1tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 2).Value Then
                vo2tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 3).Value Then
                vo3tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 4).Value Then
                vo4tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 5).Value Then
                vo5tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 6).Value Then
                vo6tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 7).Value Then
                vo7tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 8).Value Then
                vo8tempinj = True
            ElseIf vpenname = visitoroffense.Item(0, 9).Value Then
                vo9tempinj = True
            End If
        End If

        ' Runs for every reddice outcome, period injuries included. The first matching row,
        ' defense 0–9 then offense 0–9, is marked "OUT" and its name cell is drawn bold and struck
        ' out. Unlike the status loops above, only that first row is changed. If no row matches,
        ' nothing here changes, although the text and log line have already been written.
        If vpenname = visitordefense.Item(0, 0).Value Then
            vdstatus(0) = "OUT"
            ' A new Font is built on each call; Strikeout combined with Bold through Or is what
            ' shows the player as out in the grid.
            visitordefense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 1).Value Then
            vdstatus(1) = "OUT"
            visitordefense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 2).Value Then
            vdstatus(2) = "OUT"
            visitordefense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 3).Value Then
            vdstatus(3) = "OUT"
            visitordefense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 4).Value Then
            vdstatus(4) = "OUT"
            visitordefense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 5).Value Then
            vdstatus(5) = "OUT"
            visitordefense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 6).Value Then
            vdstatus(6) = "OUT"
            visitordefense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 7).Value Then
            vdstatus(7) = "OUT"
            visitordefense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 8).Value Then
            vdstatus(8) = "OUT"
            visitordefense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitordefense.Item(0, 9).Value Then
            vdstatus(9) = "OUT"
            visitordefense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 0).Value Then
            vostatus(0) = "OUT"
            visitoroffense.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 1).Value Then
            vostatus(1) = "OUT"
            visitoroffense.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 2).Value Then
            vostatus(2) = "OUT"
            visitoroffense.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 3).Value Then
            vostatus(3) = "OUT"
            visitoroffense.Item(0, 3).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 4).Value Then
            vostatus(4) = "OUT"
            visitoroffense.Item(0, 4).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 5).Value Then
            vostatus(5) = "OUT"
            visitoroffense.Item(0, 5).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 6).Value Then
            vostatus(6) = "OUT"
            visitoroffense.Item(0, 6).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 7).Value Then
            vostatus(7) = "OUT"
            visitoroffense.Item(0, 7).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 8).Value Then
            vostatus(8) = "OUT"
            visitoroffense.Item(0, 8).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf vpenname = visitoroffense.Item(0, 9).Value Then
            vostatus(9) = "OUT"
            visitoroffense.Item(0, 9).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75!, FontStyle.Bold Or FontStyle.Strikeout)
        End If

        ' Set last, after the status arrays, flags and fonts have all been written.
        injurybothactiontwo = True
    End Sub
End Class
