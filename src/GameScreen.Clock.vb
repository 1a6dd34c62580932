Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the period clock for one roll: 30 seconds while more than 02:00 is left, 15 seconds
    ''' from 02:00 down, never below 00:00. The elapsed time and every occupied penalty slot move
    ''' by the same amount, and players whose time is up come out of the box.
    ''' </summary>
    Sub Clockrollspecial()
        seconds = CInt(time.Substring(0, 2)) * 60 + CInt(time.Substring(3, 2))
        If seconds = 0 Then
            Exit Sub
        End If
        If seconds <= 120 Then
            TimeSpent = 15
        Else
            TimeSpent = 30
        End If
        If TimeSpent > seconds Then
            TimeSpent = seconds
        End If
        seconds = seconds - TimeSpent
        time = (seconds \ 60).ToString("00") & ":" & (seconds Mod 60).ToString("00")
        clock.Text = time
        Dim elapsed As Integer = CInt(antitime.Substring(0, 2)) * 60 + CInt(antitime.Substring(3, 2)) + TimeSpent
        antitime = (elapsed \ 60).ToString("00") & ":" & (elapsed Mod 60).ToString("00")

        ' Or (not OrElse) runs every slot's clock.
        Dim released As Boolean = Penaltyslotclock(vpen1time, vpen1secs, vpen1check, vpen1order, vbox1) Or
            Penaltyslotclock(vpen2time, vpen2secs, vpen2check, vpen2order, vbox2) Or
            Penaltyslotclock(vpen3time, vpen3secs, vpen3check, vpen3order, vbox3) Or
            Penaltyslotclock(vpen4time, vpen4secs, vpen4check, vpen4order, vbox4) Or
            Penaltyslotclock(hpen1time, hpen1secs, hpen1check, hpen1order, hbox1) Or
            Penaltyslotclock(hpen2time, hpen2secs, hpen2check, hpen2order, hbox2) Or
            Penaltyslotclock(hpen3time, hpen3secs, hpen3check, hpen3order, hbox3) Or
            Penaltyslotclock(hpen4time, hpen4secs, hpen4check, hpen4order, hbox4)
        If released Then
            vboxtotal = 0
            hboxtotal = 0
            AwardingPP()
        End If
    End Sub

    ''' <summary>
    ''' Takes TimeSpent off one occupied penalty slot, keeping its "m:ss" text, its seconds and
    ''' its box label in step. When the time is up the player comes out: the slot is emptied
    ''' ("---", order 9999) and True is returned. An empty slot is left alone.
    ''' </summary>
    Private Function Penaltyslotclock(ByRef pentime As String, ByRef pensecs As Integer, ByRef pencheck As String, ByRef penorder As Integer, penbox As Label) As Boolean
        If pencheck = "---" Then
            Return False
        End If
        pensecs = CInt(pentime.Split(":"c)(0)) * 60 + CInt(pentime.Split(":"c)(1)) - TimeSpent
        If pensecs < 0 Then
            pensecs = 0
        End If
        pentime = (pensecs \ 60) & ":" & (pensecs Mod 60).ToString("00")
        If pensecs = 0 Then
            pencheck = "---"
            penorder = 9999
        End If
        penbox.Text = pentime & "  " & pencheck
        Return pensecs = 0
    End Function

    ''' <summary>
    ''' Ends an ordinary play: runs the clock, opens the goalie-pull window for a side trailing
    ''' in the last two minutes of the third period or later, and at 00:00 stops play for the
    ''' end of the period.
    ''' </summary>
    Sub Checkclock()
        Clockrollspecial()
        vpulltime = period >= 3 And seconds <= 120 And vscore < hscore
        hpulltime = period >= 3 And seconds <= 120 And hscore < vscore
        If vpull.Text = "PULL GOALIE" And DELAYEDPENALTY = False Then
            vpull.Visible = vpulltime
        End If
        If hpull.Text = "PULL GOALIE" And DELAYEDPENALTY = False Then
            hpull.Visible = hpulltime
        End If
        If time = "00:00" Then
            If DELAYEDPENALTY = True Then
                periodoverpencheck = True
            End If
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
            periodend = True
        End If
    End Sub

    ''' <summary>
    ''' Picks the other rushers of an odd-man rush. Starting after the receiver's row (whitedice
    ''' for the visitors, yellowdice for the home side), rushtwo is the next dressed forward who is
    ''' not out and not in his box, and on a 3-on-0 rushthree is the one after him. The walk stops
    ''' after ten rows, so a short bench cannot keep it going.
    ''' </summary>
    Sub oddManCalc()
        Dim rushrow As Integer
        Dim rusher As String
        Dim steps As Integer = 0
        If vpossession = True Then
            rushrow = whitedice
        Else
            rushrow = yellowdice
        End If
        rushtwo = ""
        rushthree = ""
        Do While steps < 10 And (rushtwo = "" Or (infractor = "3v0" And rushthree = ""))
            steps += 1
            rushrow += 1
            If rushrow = 10 Then rushrow = 0
            If vpossession = True Then
                rusher = visitoroffense(0, rushrow).Value
                If vostatus(rushrow) = "OUT" Or rusher.Substring(0, 1) = " " Or rusher = vpen1check Or rusher = vpen2check Or rusher = vpen3check Or rusher = vpen4check Then
                    rusher = ""
                End If
            Else
                rusher = Homeoffense(0, rushrow).Value
                If hostatus(rushrow) = "OUT" Or rusher.Substring(0, 1) = " " Or rusher = hpen1check Or rusher = hpen2check Or rusher = hpen3check Or rusher = hpen4check Then
                    rusher = ""
                End If
            End If
            If rusher = "" Or rusher = rushone Or rusher = rushtwo Then
            ElseIf rushtwo = "" Then
                rushtwo = rusher
            Else
                rushthree = rusher
            End If
        Loop
    End Sub

    ''' <summary>
    ''' One press of ROLL (or one autoplay tick): rolls and shows the three dice, does the
    ''' bookkeeping every roll needs, then calls the one handler the pending state asks for.
    ''' </summary>
    Private Sub ROLLBUTTON_Click(sender As Object, e As EventArgs) Handles ROLLBUTTON.Click
        If gameend = True Then
            Exit Sub
        End If
        freetoadvance = False
        reddice = Dice.Next(0, 10)
        whitedice = Dice.Next(0, 10)
        yellowdice = Dice.Next(0, 10)
        reddiceshow.Text = reddice
        whitediceshow.Text = whitedice
        yellowdiceshow.Text = yellowdice

        ' A defender picked to gather a dump-in becomes the carrier.
        If PLAYERSELECTOR.Visible = True Then
            puckcarrier = PLAYERSELECTOR.Text
            PLAYERSELECTOR.Visible = False
        End If
        ' A hurt goalie who was not replaced by hand is replaced now; then play resumes and the
        ' change buttons go away until the next stoppage shows them.
        If vgoalieishurt = True Then
            Changevgoalie_Click(Nothing, Nothing)
        End If
        If hgoalieishurt = True Then
            Changehgoalie_Click(Nothing, Nothing)
        End If
        changevgoalie.Visible = False
        Changehgoalie.Visible = False

        ' The visitors choose their tempo before the first roll, the home side before the second.
        If vtempopanel.Visible = True Then
            vtempopanel.Visible = False
            HCPUstrategy()
            htempopanel.Visible = True
        ElseIf htempopanel.Visible = True Then
            htempopanel.Visible = False
        End If
        VCPUstrategy()
        HCPUstrategy()

        If gotoshootout = True Then
            Shootoutaction()
        ElseIf postboom = True Then
            postboom = False
            Posthurt()
        ElseIf goalieCollide = True Then
            goalieCollide = False
            goaliehitaction()
        ElseIf vinjurytwo = True Then
            vinjurytwo = False
            Vinjurytwoaction()
        ElseIf hinjurytwo = True Then
            hinjurytwo = False
            Hinjurytwoaction()
        ElseIf injuryboth = True Then
            injuryboth = False
            Injurybothaction()
        ElseIf injurybothactiontwo = True Then
            injurybothactiontwo = False
            Injurybothactiontwoconclusion()
        ElseIf fightingtwo = True Then
            fightingtwo = False
            Fightingtwoaction()
        ElseIf penaltytwo = True Then
            ' AwardingPP skips a count while penaltytwo is True, so it is cleared after the call.
            Penaltyafterdelayedpen()
            penaltytwo = False
        ElseIf toomanymen = True Then
            toomanymen = False
            tooManyMenResolve()
        ElseIf goaliescrum = True Then
            goaliescrum = False
            goalieScrumTime()
        ElseIf goaliescrumresolve = True Then
            goaliescrumresolve = False
            goalieScrumresolution()
        ElseIf caughthisticktwo = True Then
            caughthisticktwo = False
            caughtstickparttwo()
        ElseIf caughtstickthree = True Then
            caughtstickthree = False
            caughtstickresolution()
        ElseIf scuffleTime = True Or scuffleTimeWhistle = True Then
            Scufflesettle()
        ElseIf DELAYEDPENALTY = True And delpengo = True Then
            Delayedpenaltyaction()
        ElseIf periodend = True Then
            Periodendaction()
        ElseIf advanceperiod = True Then
            Advanceperiodaction()
        ElseIf oddManChance = True Then
            oddManChance = False
            If infractor = "2v0" Then
                oddManTWOvOh()
            ElseIf infractor = "2v1" Then
                oddmanTWOvONE()
            Else
                oddmanTHREEvOh()
            End If
        ElseIf vclear = True Or hclear = True Then
            vclear = False
            hclear = False
            TimedDumpthePuck()
        ElseIf faceoff = True Then
            Faceoffroll()
        ElseIf shotaction = True Then
            Shotresult()
        ElseIf shotchance = True Then
            Shotattempt()
        Else
            Actionchart()
        End If

        gamesummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & pxp.Text)
        freetoadvance = True
        If CheckBox1.Checked = True Then
            Timer1.Enabled = True
        End If
    End Sub
End Class
