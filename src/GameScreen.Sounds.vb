' Runs a goalie's injury check after a stoppage, decides how play resumes, and wraps each of the
' game screen's sound effects in a method that plays only while the Sound flag is set. Posthurt
' reads and writes many form fields: the three dice, the possession and power-play flags, the
' penalty-box slots, the play-by-play text pxp and the penalty summary Pensummary. It first
' decides whether the goalie who was hit is injured. It then records any injury on the scoresheet
' grid and picks exactly one way to resume play. When the clock reads 00:00, it also closes out
' penalties and marks the period as ended. The sound helpers use the shared Dice generator to pick
' one clip at random from several variants.
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plays the stoppage whistle, rolls fresh red, white and yellow dice, and resolves a possible
    ''' injury to hurtgoalie. The game state it leaves behind is read by the caller's flow: faceoff,
    ''' vclear or hclear, actiondice, periodend and the delpengo and fightorinjury flags.
    ''' </summary>
    Sub Posthurt()
        Call Pauselongwhistle()
        ' delpengo is True from here until a resume branch below clears it, so every branch test
        ' on delpengo in this call sees True.
        delpengo = True
        ' Random.Next(0, 10) returns 0 through 9, so each die shows a single digit.
        reddice = Dice.Next(0, 10)
        reddiceshow.Text = reddice
        whitedice = Dice.Next(0, 10)
        whitediceshow.Text = whitedice
        yellowdice = Dice.Next(0, 10)
        yellowdiceshow.Text = yellowdice
        aftershot = False
        changevgoalie.Visible = True
        Changehgoalie.Visible = True
        ' A post hit ("postboom") forces the yellow die to 1, so the injury branch runs unless the
        ' team's no-injury flag is already set.
        If infractor = "postboom" Then
            yellowdice = 1
        End If
        ' When the visitors have the puck, the home goalie is the one checked, using the
        ' h-prefixed flags, arrays and grid; the Else branch mirrors this for the visiting goalie.
        If vpossession Then
            ' Injury happens only when the yellow die is exactly 1 and hnogoalieinjury is still
            ' False; a natural roll of 1 is a 1-in-10 chance.
            If yellowdice <> 1 Or hnogoalieinjury Then
                If infractor = "postboom" Then
                    ' The post-hit wording replaces the play-by-play text, while the other wording
                    ' is appended to what is already there.
                    pxp.Text = "Checking on the goalie... " & hurtgoalie & " is slow to get up but will stay in the game!"
                Else
                    pxp.Text += hurtgoalie & " is slow to get up... "
                End If
            Else
                ' fightorinjury is set here, but only when an injury actually happens.
                fightorinjury = True
                ' A second red roll sets the severity, so the red die shown earlier is overwritten
                ' on screen.
                reddice = Dice.Next(0, 10)
                reddiceshow.Text = reddice
                changevgoalie.Visible = True
                Changehgoalie.Visible = True
                hgoalieishurt = True
                ' Once set, hnogoalieinjury makes the test above skip any further home goalie
                ' injury for as long as it stays True.
                hnogoalieinjury = True
                Dim injurytype As String = ""
                If infractor = "postboom" Then
                    injurytype = "Checking on the goalie... " & hurtgoalie & " is in a lot of pain... "
                Else
                    injurytype = "Oh, " & hurtgoalie & " is down injured... "
                End If
                ' gamemissed is 1 through 10 and is used only when the red die is 0.
                Dim gamemissed As Integer = Dice.Next(1, 11)
                ' Severity table: red 0 means out for gamemissed games, red 9 means out next game,
                ' and 1 through 8 means out for this game only. For example, red 0 with gamemissed
                ' 4 gives "Out next 4 games", while red 0 with gamemissed 1 reads like the red 9
                ' case.
                If reddice = 0 Then
                    If gamemissed = 1 Then
                        pxp.Text += injurytype & "He'll be helped to the tunnel... " & hurtgoalie & " won't be back this game, I don't think he'd play in the next one either..."
                        ' Summary lines have the form "(period) antitime team goalie + INJURY
                        ' ...", with the team text taken from hraw(1).
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hurtgoalie & " + INJURY - Out next game +")
                    Else
                        pxp.Text += injurytype & "It looks bad... He'll be helped to the tunnel... " & hurtgoalie & " will probably be out for a while..."
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hurtgoalie & " + INJURY - Out next " & gamemissed & " games +")
                    End If
                ElseIf reddice = 9 Then
                    pxp.Text += injurytype & "He'll be helped to the tunnel... " & hurtgoalie & " won't be back this game, I don't think he'd play in the next one either..."
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hurtgoalie & " + INJURY - Out next game +")
                Else
                    pxp.Text += injurytype & "He'll be helped to the tunnel, I think he's done for this game..."
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & hraw(1) & " " & hurtgoalie & " + INJURY - Out for game +")
                End If
                'marking on scoresheet as hurt
                If hgoalie1in Then
                    ' The injured goalie's scoresheet slot is chosen by which goalie is marked as
                    ' in net: 0 for goalie 1, 1 for goalie 2, and 2 otherwise.
                    hgstatus(0) = "OUT"
                    ' The grid cell is struck through in bold 6.75pt so the goalie shows as
                    ' unavailable.
                    Homegoalie.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    ' The injury status text follows the same red/gamemissed branching as the
                    ' commentary, so the two always agree.
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            hgINJstatus(0) = "Will miss next game"
                        Else
                            hgINJstatus(0) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        hgINJstatus(0) = "Will miss next game"
                    Else
                        hgINJstatus(0) = "Left game - is OK"
                    End If
                ElseIf hgoalie2in Then
                    ' Second home goalie slot, with the same marking and status rules as slot 0.
                    hgstatus(1) = "OUT"
                    Homegoalie.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            hgINJstatus(1) = "Will miss next game"
                        Else
                            hgINJstatus(1) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        hgINJstatus(1) = "Will miss next game"
                    Else
                        hgINJstatus(1) = "Left game - is OK"
                    End If
                Else
                    ' The third slot is used whenever neither hgoalie1in nor hgoalie2in is True.
                    hgstatus(2) = "OUT"
                    Homegoalie.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            hgINJstatus(2) = "Will miss next game"
                        Else
                            hgINJstatus(2) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        hgINJstatus(2) = "Will miss next game"
                    Else
                        hgINJstatus(2) = "Left game - is OK"
                    End If
                End If
            End If
        Else
            'visitors hurt
            If yellowdice <> 1 Or vnogoalieinjury Then
                ' The visiting goalie follows the same rules, with vnogoalieinjury blocking repeat
                ' injuries and vraw(1) naming the team.
                If infractor = "postboom" Then
                    pxp.Text = "Checking on the goalie... " & hurtgoalie & " is slow to get up but will stay in the game!"
                Else
                    pxp.Text += hurtgoalie & " is slow to get up... "
                End If
            Else
                ' Mirrors the home injury branch; both goalie-change buttons are shown again here.
                fightorinjury = True
                reddice = Dice.Next(0, 10)
                reddiceshow.Text = reddice
                vnogoalieinjury = True
                vgoalieishurt = True
                Changehgoalie.Visible = True
                changevgoalie.Visible = True
                Dim injurytype As String = ""
                If infractor = "postboom" Then
                    injurytype = "Checking on the goalie... " & hurtgoalie & " is in a lot of pain... "
                Else
                    injurytype = "Oh, " & hurtgoalie & " is down injured... "
                End If
                ' gamemissed again ranges over 1 through 10 and only matters when the red die is
                ' 0.
                Dim gamemissed As Integer = Dice.Next(1, 11)
                If reddice = 0 Then
                    If gamemissed = 1 Then
                        pxp.Text += injurytype & "He'll be helped to the tunnel... " & hurtgoalie & " won't be back this game, I don't think he'd play in the next one either..."
                        ' Uses the same summary format as the home side, with vraw(1) as the team
                        ' text.
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & hurtgoalie & " + INJURY - Out next game +")
                    Else
                        pxp.Text += injurytype & "It looks bad... He'll be helped to the tunnel... " & hurtgoalie & " will probably be out for a while..."
                        Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & hurtgoalie & " + INJURY - Out next " & gamemissed & " games +")
                    End If
                ElseIf reddice = 9 Then
                    pxp.Text += injurytype & "He'll be helped to the tunnel... " & hurtgoalie & " won't be back this game, I don't think he'd play in the next one either..."
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & hurtgoalie & " + INJURY - Out next game +")
                Else
                    pxp.Text += injurytype & "He'll be helped to the tunnel, I think he's done for this game..."
                    Pensummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & vraw(1) & " " & hurtgoalie & " + INJURY - Out for game +")
                End If
                'marking on scoresheet as hurt
                If vgoalie1in Then
                    ' Visiting goalie slot chosen by vgoalie1in, then vgoalie2in, otherwise slot
                    ' 2.
                    vgstatus(0) = "OUT"
                    ' The visitor grid cell gets the same strikeout marking as the home grid.
                    visitorgoalie.Item(0, 0).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            vgINJstatus(0) = "Will miss next game"
                        Else
                            vgINJstatus(0) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        vgINJstatus(0) = "Will miss next game"
                    Else
                        vgINJstatus(0) = "Left game - is OK"
                    End If
                ElseIf vgoalie2in Then
                    vgstatus(1) = "OUT"
                    visitorgoalie.Item(0, 1).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            vgINJstatus(1) = "Will miss next game"
                        Else
                            vgINJstatus(1) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        vgINJstatus(1) = "Will miss next game"
                    Else
                        vgINJstatus(1) = "Left game - is OK"
                    End If
                Else
                    ' Fallback slot when neither of the first two visiting goalies is flagged as
                    ' in net.
                    vgstatus(2) = "OUT"
                    visitorgoalie.Item(0, 2).Style.Font = New Font(New FontFamily("Microsoft sans serif"), 6.75, FontStyle.Strikeout Or FontStyle.Bold)
                    If reddice = 0 Then
                        If gamemissed = 1 Then
                            vgINJstatus(2) = "Will miss next game"
                        Else
                            vgINJstatus(2) = "Will miss next " & gamemissed & " games"
                        End If
                    ElseIf reddice = 9 Then
                        vgINJstatus(2) = "Will miss next game"
                    Else
                        vgINJstatus(2) = "Left game - is OK"
                    End If
                End If
            End If
        End If
        ' infractor is cleared so a later call does not treat the next stoppage as a post hit.
        infractor = ""
        aftershot = False
        If aftershot Then
        ElseIf DELAYEDPENALTY = False And delpengo And vpossession And (HPOWERPLAY Or HPOWERPLAY2) And zone < 3 And time <> "00:00" Then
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
            delpengo = False
            ' While vpulltime is set, the clear step is skipped and an action roll is requested
            ' instead.
            If Not vpulltime Then
                vclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY = False And delpengo And vpossession = False And (VPOWERPLAY Or VPOWERPLAY2) And zone > 2 And time <> "00:00" Then
            ' Mirror case: home has the puck during a visitor power play, in a zone above 2, with
            ' time left.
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
            delpengo = False
            ' hpulltime plays the same role for the home side as vpulltime does above.
            If Not hpulltime Then
                hclear = True
            Else
                actiondice = True
            End If
        ElseIf DELAYEDPENALTY And delpengo Then
            'clock
            Clockrollspecial()
            ' With a delayed penalty pending, the clock is rolled by Clockrollspecial and
            ' pulled-goalie states are cancelled. delpengo stays True here, unlike in the other
            ' branches.
            pxp.Text += " Penalty coming..."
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
            'clockon
            delpengo = False
            ' Default resume: play restarts with a faceoff, and Checkclock runs after the faceoff
            ' flag is set.
            faceoff = True
            Call Checkclock()
        End If

        ' At 00:00 each penalty slot whose time has reached "0:00" and is not yet marked "---" is
        ' closed out, so a slot is never processed twice.
        If time = "00:00" Then
            ' Each closed slot gets "---", its box label is redrawn, and its order value is set to
            ' 9999; the same three steps repeat for all four visitor and four home slots.
            If vpen1time = "0:00" And vpen1check <> "---" Then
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
            ' Both penalty-box totals are zeroed before AwardingPP runs.
            vboxtotal = 0
            hboxtotal = 0

            ' AwardingPP is called only after the expired slots are marked and the totals are
            ' reset.
            Call AwardingPP()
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
            ' periodend is set after every play flag has been cleared, so the next period starts
            ' from a clean state.
            periodend = True

        Else
        End If
    End Sub
    ''' <summary>
    ''' Each sound helper returns without doing anything when Sound is False. Background mode starts
    ''' the clip and returns at once, and with My.Computer.Audio a later Play call replaces a clip
    ''' that is still playing.
    ''' </summary>
    Sub Faceoffsound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.faceoff, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the buzzer resource when sound is on.
    ''' </summary>
    Sub Periodhorn()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.Buzzer, AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Plays the homegoal clip; Roadgoalsound below plays a separate clip.
    ''' </summary>
    Sub Goalhorn()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.homegoal, AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Dice.Next(1, 7) yields 1 through 6, so each of the six shot clips has a 1-in-6 chance.
    ''' </summary>
    Sub Wristshot()
        If Sound Then
            Dim shotwav As Integer = Dice.Next(1, 7)
            Select Case shotwav
                Case 1
                    My.Computer.Audio.Play(My.Resources.shotone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.shottwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.shotthree, AudioPlayMode.Background)
                Case 4

                    My.Computer.Audio.Play(My.Resources.shotfour, AudioPlayMode.Background)
                Case 5

                    My.Computer.Audio.Play(My.Resources.shotfive, AudioPlayMode.Background)
                ' Only 6 can reach this case, because 7 is outside the rolled range.
                Case 6 To 7
                    My.Computer.Audio.Play(My.Resources.shotsix, AudioPlayMode.Background)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Dice.Next(1, 3) yields 1 or 2, so the two slapshot clips are equally likely.
    ''' </summary>
    Sub Slapshot()
        If Sound Then
            Dim shotwav As Integer = Dice.Next(1, 3)
            Select Case shotwav
                Case 1
                    My.Computer.Audio.Play(My.Resources.slapshotone, AudioPlayMode.Background)
                Case 2 To 3
                    My.Computer.Audio.Play(My.Resources.slapshottwp, AudioPlayMode.Background)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Dice.Next(1, 9) yields 1 through 8. This mixes the six wrist-shot clips with both slapshot
    ''' clips, so a slapshot sound comes up 2 times in 8.
    ''' </summary>
    Sub Shotshot()
        If Sound Then
            Dim shotwav As Integer = Dice.Next(1, 9)
            Select Case shotwav
                Case 1
                    My.Computer.Audio.Play(My.Resources.shotone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.shottwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.shotthree, AudioPlayMode.Background)
                Case 4

                    My.Computer.Audio.Play(My.Resources.shotfour, AudioPlayMode.Background)
                Case 5

                    My.Computer.Audio.Play(My.Resources.shotfive, AudioPlayMode.Background)
                Case 6
                    My.Computer.Audio.Play(My.Resources.shotsix, AudioPlayMode.Background)
                Case 7
                    My.Computer.Audio.Play(My.Resources.slapshotone, AudioPlayMode.Background)
                ' Only 8 can reach this case.
                Case 8 To 9
                    My.Computer.Audio.Play(My.Resources.slapshottwp, AudioPlayMode.Background)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Plays the saveandwhistle clip without blocking.
    ''' </summary>
    Sub Savewhistle()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.saveandwhistle, AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Plays the gloveandwhistle clip without blocking.
    ''' </summary>
    Sub Glovewhistle()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.gloveandwhistle, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Long and short whistle each play a single fixed clip.
    ''' </summary>
    Sub Longwhistle()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.whistlelong, AudioPlayMode.Background)
        End If

    End Sub
    Sub Shortwhistle()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.whistleshort, AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Picks one of two after-save whistle clips, each with a 1-in-2 chance, since the roll is 1 or
    ''' 2.
    ''' </summary>
    Sub Aftersavepenwhistle()
        If Sound Then
            Dim PenWav As Integer = Dice.Next(1, 3)
            Select Case PenWav
                Case 1
                    My.Computer.Audio.Play(My.Resources.aftersavewhistles, AudioPlayMode.Background)
                Case 2 To 3
                    My.Computer.Audio.Play(My.Resources.aftersavewhistlesone, AudioPlayMode.Background)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Plays the manywhistles clip in the background.
    ''' </summary>
    Sub Manywhistlessound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.manywhistles, AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Plays the stickboards clip in the background.
    ''' </summary>
    Sub Sticktoboards()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.stickboards, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the savetoboards clip in the background.
    ''' </summary>
    Sub Savetoboards()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.savetoboards, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' WaitToComplete blocks the calling thread until the pad-save clip ends, so the form does not
    ''' respond during playback.
    ''' </summary>
    Sub Savewait()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.padsave, AudioPlayMode.WaitToComplete)
        End If
    End Sub
    ''' <summary>
    ''' Also blocks until the clip finishes, which holds back whatever the caller does next.
    ''' </summary>
    Sub Savestickwait()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.savetostick, AudioPlayMode.WaitToComplete)
        End If
    End Sub
    ''' <summary>
    ''' Dice.Next(1, 6) yields 1 through 5, so each of the five board-hit clips has a 1-in-5 chance;
    ''' 6 in the last case is never rolled.
    ''' </summary>
    Sub Boardhitsound()
        If Sound Then
            Dim hitwav As Integer = Dice.Next(1, 6)
            Select Case hitwav
                Case 1
                    My.Computer.Audio.Play(My.Resources.Boardhitone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.boardhittwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.boardhitthree, AudioPlayMode.Background)
                Case 4
                    My.Computer.Audio.Play(My.Resources.boardhitfour, AudioPlayMode.Background)
                Case 5 To 6
                    My.Computer.Audio.Play(My.Resources.boardhitfive, AudioPlayMode.Background)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Plays the outstickwhistle clip in the background.
    ''' </summary>
    Sub Outsticksound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.outstickwhistle, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the outboardwhistle clip in the background.
    ''' </summary>
    Sub Outboardsound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.outboardwhistle, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the same clip as the second choice in Aftersavepenwhistle; Posthurt calls it first so
    ''' the whistle sounds before the injury text appears.
    ''' </summary>
    Sub Pauselongwhistle()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.aftersavewhistlesone, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the roadgoal clip in the background.
    ''' </summary>
    Sub Roadgoalsound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.roadgoal, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Plays the skateooh clip in the background.
    ''' </summary>
    Sub skateOohsound()
        If Sound Then
            My.Computer.Audio.Play(My.Resources.skateooh, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Dice.Next(1, 7) yields 1 through 6, so the six skating clips are equally likely and 7 in the
    ''' last case never occurs.
    ''' </summary>
    Sub Skatesound()
        If Sound Then
            Dim skatewav As Integer = Dice.Next(1, 7)
            Select Case skatewav
                Case 1
                    My.Computer.Audio.Play(My.Resources.skateone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.skatetwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.skatethree, AudioPlayMode.Background)
                Case 4
                    My.Computer.Audio.Play(My.Resources.skatefour, AudioPlayMode.Background)
                Case 5
                    My.Computer.Audio.Play(My.Resources.skatefive, AudioPlayMode.Background)
                Case 6 To 7
                    My.Computer.Audio.Play(My.Resources.skatesix, AudioPlayMode.Background)
            End Select
        End If
    End Sub
End Class
