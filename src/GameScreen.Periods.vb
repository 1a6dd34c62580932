Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The horn at 00:00. A delayed penalty still pending is called first (the period stays
    ''' ended for the roll after it). Then the game ends after the third period or an overtime
    ''' period when the scores differ; a tie after the third goes to overtime unless the overtime
    ''' type (TeamSelect.ComboBox4) is NONE; a tied overtime brings another one (PLAYOFF), a tie
    ''' (ONE 20 MIN) or a shootout (the 5-minute types). Every other period leads to the next.
    ''' </summary>
    Sub Periodendaction()
        If DELAYEDPENALTY = True Then
            periodoverpencheck = True
            delpengo = True
            pxp.Text = "There's the horn... but first the delayed penalty has to be called."
            Exit Sub
        End If
        periodend = False
        advanceperiod = False
        Periodhorn()
        Hidemarkers()
        If period > 3 Then
            pxp.Text = "That's the end of overtime! " & vraw(129) & " " & vscore & ", " & hraw(129) & " " & hscore & "."
        Else
            pxp.Text = "That's the end of period " & period & "! " & vraw(129) & " " & vscore & ", " & hraw(129) & " " & hscore & "."
        End If
        If period < 3 Then
            advanceperiod = True
        ElseIf vscore <> hscore Then
            Gameendaction()
        ElseIf period = 3 Then
            If TeamSelect.ComboBox4.SelectedIndex = 4 Then
                Gameendaction()
            Else
                advanceperiod = True
            End If
        Else
            Select Case TeamSelect.ComboBox4.SelectedIndex
                Case 1, 4
                    Gameendaction()
                Case 2, 3
                    gotoshootout = True
                    Shootoutintro = True
                Case Else
                    advanceperiod = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts the next period: the period number, the clock at the chosen period length (an
    ''' overtime of the ONE 20 MIN type runs 20:00, of the shootout types 05:00), the period's
    ''' goal and shot cells opened at 0, players who left for the period back, and a centre-ice
    ''' faceoff with the visitors choosing their tempo first, as at the start of the game.
    ''' </summary>
    Sub Advanceperiodaction()
        advanceperiod = False
        period += 1
        perscoreboard.Text = period
        If period > 3 And TeamSelect.ComboBox4.SelectedIndex = 1 Then
            time = "20:00"
        ElseIf period > 3 And (TeamSelect.ComboBox4.SelectedIndex = 2 Or TeamSelect.ComboBox4.SelectedIndex = 3) Then
            time = "05:00"
        Else
            time = Periodlength()
        End If
        clock.Text = time
        antitime = "00:00"
        For Each row As Integer In {2, 3, 6, 7}
            If CStr(TeamStatBox(Math.Min(period, 4) + 1, row).Value) = "-" Then
                TeamStatBox(Math.Min(period, 4) + 1, row).Value = 0
            End If
        Next

        For Each group As String In {"vo", "vd", "ho", "hd"}
            Dim grid As DataGridView = Nothing
            Dim status() As String = Nothing
            Dim injury() As String = Nothing
            Select Case group
                Case "vo"
                    grid = visitoroffense : status = vostatus : injury = voINJstatus
                Case "vd"
                    grid = visitordefense : status = vdstatus : injury = vdINJstatus
                Case "ho"
                    grid = Homeoffense : status = hostatus : injury = hoINJstatus
                Case "hd"
                    grid = Homedefense : status = hdstatus : injury = hdINJstatus
            End Select
            For row As Integer = 0 To 9
                If Gamefield(group & row & "tempinj").GetValue(Nothing) = True Then
                    Gamefield(group & row & "tempinj").SetValue(Nothing, False)
                    status(row) = ""
                    injury(row) = ""
                    grid(0, row).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Bold)
                End If
            Next
        Next

        If period > 3 Then
            pxp.Text = "We're headed to overtime! The puck is about to drop..."
        Else
            pxp.Text = "The puck is about to drop for period " & period & "..."
        End If
        Hidemarkers()
        Stoppagegoaliebuttons()
        faceofflocation = 5
        zone = 2.5
        faceoff = True
        VCPUstrategy()
        vtempopanel.Visible = True
    End Sub

    ''' <summary>
    ''' The period length chosen on team select (ComboBox3): index 0 is 20:00, 1 is 15:00 and 2
    ''' is 12:00; anything else, including no selection (-1), gives 05:00.
    ''' </summary>
    Private Function Periodlength() As String
        If TeamSelect.ComboBox3.SelectedIndex = 0 Then
            Return "20:00"
        ElseIf TeamSelect.ComboBox3.SelectedIndex = 1 Then
            Return "15:00"
        ElseIf TeamSelect.ComboBox3.SelectedIndex = 2 Then
            Return "12:00"
        End If
        Return "05:00"
    End Function

    ''' <summary>
    ''' The shootout, one shot a roll: the visitors shoot first in each round, each side's
    ''' dressed forwards in roster order, against the goalie in net. A shot scores when the red
    ''' and white dice (00 to 99) fall under the shooter's G% plus 20 and the goalie's ADJ and
    ''' MOD. Once both sides have had as many shots, three at least, and one leads, it gets the
    ''' deciding goal and the game ends.
    ''' </summary>
    Sub Shootoutaction()
        If Shootoutintro = True Then
            Shootoutintro = False
            shootoutturn = 0
            vshootoutscore = 0
            hshootoutscore = 0
            pxp.Text = "Still tied after overtime... it's going to a shootout!"
            Exit Sub
        End If
        Dim visitors As Boolean = shootoutturn Mod 2 = 0
        Dim offense As DataGridView = If(visitors, visitoroffense, Homeoffense)
        Dim goalies As DataGridView = If(visitors, Homegoalie, visitorgoalie)
        Dim row As Integer = -1
        Dim turn As Integer = shootoutturn \ 2
        Do Until turn < 0
            row = (row + 1) Mod 10
            If Dressed(visitors, row) Then
                turn -= 1
            End If
        Loop
        Dim shooter As String = offense(0, row).Value
        Dim inNet As Integer = Goalieinnet(Not visitors)
        Dim chance As Integer = CInt(offense(2, row).Value) + 20
        Dim goalie As String = "the empty net"
        If inNet > 0 Then
            goalie = goalies(0, inNet - 1).Value
            chance += CInt(goalies(1, inNet - 1).Value) + CInt(goalies(2, inNet - 1).Value)
        Else
            chance += 50
        End If
        Wristshot()
        If reddice * 10 + whitedice < chance Then
            pxp.Text = shooter & " skates in on " & goalie & "... SCORES!"
            Addtostat(If(visitors, "v", "h") & (row + 1) & "shootoutG", 1)
            If visitors Then
                vshootoutscore += 1
            Else
                hshootoutscore += 1
            End If
        Else
            pxp.Text = shooter & " skates in on " & goalie & "... and it's stopped!"
            If inNet > 0 Then
                Addtostat(If(visitors, "hg", "vg") & inNet & "shootoutSV", 1)
            End If
        End If
        shootoutturn += 1
        pxp.Text = pxp.Text & " Shootout: " & vraw(1) & " " & vshootoutscore & ", " & hraw(1) & " " & hshootoutscore & "."
        If shootoutturn Mod 2 = 0 And shootoutturn >= 6 And vshootoutscore <> hshootoutscore Then
            gotoshootout = False
            If vshootoutscore > hshootoutscore Then
                vscore += 1
                vscoreboard.Text = vscore
                TeamStatBox(6, 2).Value = vscore
            Else
                hscore += 1
                hscoreboard.Text = hscore
                TeamStatBox(6, 3).Value = hscore
            End If
            Gameendaction()
        End If
    End Sub

    ''' <summary>
    ''' Ends the game: the final score in the play-by-play (and so in the summary), and ROLL
    ''' hidden, which is what stops autoplay; SAVE STATS is what is left to do.
    ''' </summary>
    Sub Gameendaction()
        gameend = True
        ROLLBUTTON.Visible = False
        pxp.Text = pxp.Text & " That's the game! Final: " & vraw(129) & " " & vscore & ", " & hraw(129) & " " & hscore & "."
    End Sub
End Class
