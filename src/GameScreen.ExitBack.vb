' Two confirm-first handlers on the game form. Button1 asks whether to exit and, on Yes, closes
' the Intro form. Button2 asks whether to abandon the current game and, on Yes, puts every piece
' of shared game state back to its starting value, shows TeamSelect and disposes this form. Both
' handlers uncheck CheckBox1 before the question appears, so it ends up cleared whatever the
' answer. In Button2 the whole reset runs before TeamSelect is shown and before this form is
' disposed, so the shared variables already hold their fresh values when the next screen appears.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exit path. The only action taken on Yes is Intro.Close(); whether that ends the program
    ''' depends on how Intro is set up. On No the game carries on, with CheckBox1 left unchecked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This runs before MessageBox.Show, so even a No answer leaves CheckBox1 unchecked. It is
        ' not restored afterward.
        CheckBox1.Checked = False
        If MessageBox.Show("Are you sure you want to exit PELNORIX Hockey?", "PELNORIX Hockey", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Intro.Close()
        End If
    End Sub

    ''' <summary>
    ''' Abandon path. On No only CheckBox1 changes. On Yes every shared counter, flag, penalty slot
    ''' and per-player stat is rewritten, then control passes to TeamSelect and this form is
    ''' disposed.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This is cleared first, for the same reason as in Button1, so the box stays unchecked
        ' even when the user declines.
        CheckBox1.Checked = False
        If MessageBox.Show("Are you sure you want to return to the Team Select screen? The game will be abandoned.", "PELNORIX Hockey", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' One index covers the skater arrays of four groups: vo, vd, ho and hd. Each is read
            ' at indices 0 through 9.
            Dim voloop As Integer
            For voloop = 0 To 9
                ' A status entry is blanked only when both it and its INJ partner are non-empty,
                ' while the INJ entry is blanked in every case. For example, status "X" with INJ
                ' "Y" leaves both blank, but status "X" with INJ "" keeps "X". VB string
                ' comparison treats Nothing as equal to "", so a Nothing entry counts as empty
                ' here. VB's And evaluates both comparisons.
                If vostatus(voloop) <> "" And voINJstatus(voloop) <> "" Then
                    vostatus(voloop) = ""
                End If
                voINJstatus(voloop) = ""
                If vdstatus(voloop) <> "" And vdINJstatus(voloop) <> "" Then
                    vdstatus(voloop) = ""
                End If
                vdINJstatus(voloop) = ""
                If hostatus(voloop) <> "" And hoINJstatus(voloop) <> "" Then
                    hostatus(voloop) = ""
                End If
                hoINJstatus(voloop) = ""
                If hdstatus(voloop) <> "" And hdINJstatus(voloop) <> "" Then
                    hdstatus(voloop) = ""
                End If
                hdINJstatus(voloop) = ""
            Next
            ' These game-flow flags are cleared so that no pending goalie return, delayed penalty,
            ' injury, shot, faceoff or period advance carries into a later game.
            hputgoalieback = False
            vputgoalieback = False
            DELAYEDPENALTY = False
            vgamemisconduct = False
            hgamemisconduct = False
            LongtextPause = False
            freetoadvance = False
            vgoalieishurt = False
            hgoalieishurt = False
            hinjurytwo = False
            vinjurytwo = False
            delpengo = False
            shotaction = False
            advanceperiod = False
            injuryboth = False
            injurybothactiontwo = False
            faceoffaction = False
            faceoff = False
            Dim vgoloop As Integer
            ' The goalie arrays get the same rule as the skaters, but only over indices 0 through
            ' 2. One loop handles the visitor (vg) and home (hg) sides together.
            For vgoloop = 0 To 2
                ' As with the skaters, the goalie status is blanked only when its INJ partner is
                ' also non-empty, and the INJ entry is blanked unconditionally on the next line.
                If vgstatus(vgoloop) <> "" And vgINJstatus(vgoloop) <> "" Then
                    vgstatus(vgoloop) = ""
                End If
                vgINJstatus(vgoloop) = ""
                If hgstatus(vgoloop) <> "" And hgINJstatus(vgoloop) <> "" Then
                    hgstatus(vgoloop) = ""
                End If
                hgINJstatus(vgoloop) = ""
            Next
            vgoloop = 0
            voloop = 0
            gotoshootout = False
            vpulltime = False
            hpulltime = False
            ' Besides CheckBox1, these two are the only form controls the handler changes. They
            ' are hidden along with the vpulltime/hpulltime flags just above.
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
            onetimer = False
            aftershot = False
            shootouthomeshot = False
            shootouthomeshotresult = False
            shootoutvisitorshot = False
            shootoutvisitorshotresult = False
            crunchtime = False
            ' The fight counter and the game-over flag are reset here. zone goes back to 2.5,
            ' which is its value at the start of a game.
            fightcount = 0
            gameend = False
            zone = 2.5
            ' The order counters restart at 0, but the eight individual penalty-order slots use
            ' 9999 as their reset value rather than 0.
            vpenorder = 0
            hpenorder = 0
            vpen1order = 9999
            vpen2order = 9999
            vpen3order = 9999
            vpen4order = 9999
            hpen1order = 9999
            hpen2order = 9999
            hpen3order = 9999
            hpen4order = 9999
            vnogoalieinjury = False
            hnogoalieinjury = False
            vpossession = False
            hpenalized1 = ""
            vpenalized1 = ""
            penaltyon = ""
            penaltytype = ""
            penaltyname = ""
            DELPENSIDE = ""
            DELPENTYPE = ""
            DELPENNAME = ""
            DELPENPLAYER = ""
            DELAYEDPENALTY = False
            ' Penalty clocks are kept as text, so the reset value is the string "0:00" and not a
            ' number. The matching penalty types are emptied just below.
            vpen1time = "0:00"
            vpen2time = "0:00"
            vpen3time = "0:00"
            vpen4time = "0:00"
            hpen1time = "0:00"
            hpen2time = "0:00"
            hpen3time = "0:00"
            hpen4time = "0:00"
            vpen1type = ""
            vpen2type = ""
            vpen3type = ""
            vpen4type = ""
            hpen1type = ""
            hpen2type = ""
            hpen3type = ""
            hpen4type = ""
            penison = ""
            fightorinjury = False
            vpenaltyname = ""
            vpenaltytype = ""
            hpenaltyname = ""
            hpenaltytype = ""
            ' The penalty-box totals for both sides return to 0 together with the per-side penalty
            ' names and types.
            vboxtotal = 0
            hboxtotal = 0
            ' There is one temporary-injury flag per roster slot: ten each for vd, vo, hd and ho
            ' (0 to 9) and three each for vg and hg (0 to 2). These match the ranges of the two
            ' status loops above.
            vd0tempinj = False
            vd1tempinj = False
            vd2tempinj = False
            vd3tempinj = False
            vd4tempinj = False
            vd5tempinj = False
            vd6tempinj = False
            vd7tempinj = False
            vd8tempinj = False
            vd9tempinj = False
            vo0tempinj = False
            vo1tempinj = False
            vo2tempinj = False
            vo3tempinj = False
            vo4tempinj = False
            vo5tempinj = False
            vo6tempinj = False
            vo7tempinj = False
            vo8tempinj = False
            vo9tempinj = False
            vg0tempinj = False
            vg1tempinj = False
            vg2tempinj = False
            hd0tempinj = False
            hd1tempinj = False
            hd2tempinj = False
            hd3tempinj = False
            hd4tempinj = False
            hd5tempinj = False
            hd6tempinj = False
            hd7tempinj = False
            hd8tempinj = False
            hd9tempinj = False
            ho0tempinj = False
            ho1tempinj = False
            ho2tempinj = False
            ho3tempinj = False
            ho4tempinj = False
            ho5tempinj = False
            ho6tempinj = False
            ho7tempinj = False
            ho8tempinj = False
            ho9tempinj = False
            hg0tempinj = False
            hg1tempinj = False
            hg2tempinj = False
            ' The goalie hot modifiers are numbered 1 to 3, while the goalie flags and arrays
            ' above are numbered 0 to 2. Keep this offset in mind when relating the two.
            vg1hotmod = 0
            vg2hotmod = 0
            vg3hotmod = 0
            hg1hotmod = 0
            hg2hotmod = 0
            hg3hotmod = 0
            ' The per-period shot and goal tallies for periods 1 to 4 are zeroed for each side.
            voneshots = 0
            vtwoshots = 0
            vthreeshots = 0
            vfourshots = 0
            honeshots = 0
            htwoshots = 0
            hthreeshots = 0
            hfourshots = 0
            v1pgoals = 0
            v2pgoals = 0
            v3pgoals = 0
            v4pgoals = 0
            h1pgoals = 0
            h2pgoals = 0
            h3pgoals = 0
            h4pgoals = 0
            ' CPU control of both teams and automatic goalie changes are switched off, and
            ' Autoroll is turned off, so the next game starts from these defaults.
            hcpucontrol = False
            vcpucontrol = False
            vcpugoaliechange = False
            hcpugoaliechange = False
            Autoroll = False
            ' Unlike most flags here, hot-modifier eligibility resets to True for both sides.
            vhotmodeligible = True
            goalscoredby = ""
            hhotmodeligible = True
            firstpenalty = ""
            secondpenalty = ""
            clearit = False
            shotrating = 0
            multirebound = False
            multireboundchance = False
            multireboundrestriction = False
            postthirdshot = False
            postfourthshot = False
            postfifthshot = False
            ' Shootout state is cleared completely: the turn counter, goalie names, scores and the
            ' four shot/result flags.
            Shootoutintro = False
            shootoutturn = 0
            vgshootoutname = ""
            hgshootoutname = ""
            vshootoutscore = 0
            hshootoutscore = 0
            shootouthomeshot = False
            shootouthomeshotresult = False
            shootoutvisitorshot = False
            shootoutvisitorshotresult = False
            vclear = False
            hclear = False
            vinjurytwo = False
            periodoverpencheck = False
            shotaction = False
            faceoff = False
            injurybothactiontwo = False
            faceoffaction = False
            delpengo = False
            actiondice = False
            ' aftershotbb is one of the few flags whose starting value is True.
            aftershotbb = True
            reboundchance = False
            hinjurytwo = False
            injuryboth = False
            fightingtwo = False
            shotchance = False
            aftershot = False
            crunchtime = False
            periodend = False
            ' All four power-play flags are cleared, whatever state the abandoned game left them
            ' in.
            VPOWERPLAY = False
            VPOWERPLAY2 = False
            HPOWERPLAY = False
            HPOWERPLAY2 = False
            advanceperiod = False
            gotoshootout = False
            passdefender = ""
            vpulltime = False
            hpulltime = False
            goaliechange = ""
            penaltytwo = False
            hpenname = ""
            vpenname = ""
            whistle = False
            ' faceoffline restarts at -1 and not 0.
            faceoffline = -1
            ' Each of the eight penalty check slots resets to the text "---" and not to an empty
            ' string.
            vpen1check = "---"
            vpen2check = "---"
            vpen3check = "---"
            vpen4check = "---"
            hpen1check = "---"
            hpen2check = "---"
            hpen3check = "---"
            hpen4check = "---"
            ' Faceoff takers, their success flags and the goalie chosen for a faceoff are blanked
            ' for both sides.
            delayedorinstant = ""
            vfaceofftaker = ""
            hfaceofftaker = ""
            vfaceoffgood = False
            hfaceoffgood = False
            goalieforfo = ""
            ' The visitor skater stat block begins here. For slots 1 to 10, shots, goals, assists,
            ' points, plus-minus and PIM go to 0.
            v1sh = 0
            v2sh = 0
            v3sh = 0
            v4sh = 0
            v5sh = 0
            v6sh = 0
            v7sh = 0
            v8sh = 0
            v9sh = 0
            v10sh = 0
            v1g = 0
            v2g = 0
            v3g = 0
            v4g = 0
            v5g = 0
            v6g = 0
            v7g = 0
            v8g = 0
            v9g = 0
            v10g = 0
            v1a = 0
            v2a = 0
            v3a = 0
            v4a = 0
            v5a = 0
            v6a = 0
            v7a = 0
            v8a = 0
            v9a = 0
            v10a = 0
            v1p = 0
            v2p = 0
            v3p = 0
            v4p = 0
            v5p = 0
            v6p = 0
            v7p = 0
            v8p = 0
            v9p = 0
            v10p = 0
            v1pm = 0
            v2pm = 0
            v3pm = 0
            v4pm = 0
            v5pm = 0
            v6pm = 0
            v7pm = 0
            v8pm = 0
            v9pm = 0
            v10pm = 0
            v1PIM = 0
            v2PIM = 0
            v3PIM = 0
            v4PIM = 0
            v5PIM = 0
            v6PIM = 0
            v7PIM = 0
            v8PIM = 0
            v9PIM = 0
            v10PIM = 0
            ' Notes reset to a single space, not to "", for every skater slot on both teams.
            v1notes = " "
            v2notes = " "
            v3notes = " "
            v4notes = " "
            v5notes = " "
            v6notes = " "
            v7notes = " "
            v8notes = " "
            v9notes = " "
            v10notes = " "
            ' The same stat fields are zeroed again for visitor slots 11 to 20. PIM has one more
            ' slot, 21.
            v11sh = 0
            v12sh = 0
            v13sh = 0
            v14sh = 0
            v15sh = 0
            v16sh = 0
            v17sh = 0
            v18sh = 0
            v19sh = 0
            v20sh = 0
            v11g = 0
            v12g = 0
            v13g = 0
            v14g = 0
            v15g = 0
            v16g = 0
            v17g = 0
            v18g = 0
            v19g = 0
            v20g = 0
            v11a = 0
            v12a = 0
            v13a = 0
            v14a = 0
            v15a = 0
            v16a = 0
            v17a = 0
            v18a = 0
            v19a = 0
            v20a = 0
            v11p = 0
            v12p = 0
            v13p = 0
            v14p = 0
            v15p = 0
            v16p = 0
            v17p = 0
            v18p = 0
            v19p = 0
            v20p = 0
            v11pm = 0
            v12pm = 0
            v13pm = 0
            v14pm = 0
            v15pm = 0
            v16pm = 0
            v17pm = 0
            v18pm = 0
            v19pm = 0
            v20pm = 0
            v11PIM = 0
            v12PIM = 0
            v13PIM = 0
            v14PIM = 0
            v15PIM = 0
            v16PIM = 0
            v17PIM = 0
            v18PIM = 0
            v19PIM = 0
            v20PIM = 0
            v21PIM = 0
            v11notes = " "
            v12notes = " "
            v13notes = " "
            v14notes = " "
            v15notes = " "
            v16notes = " "
            v17notes = " "
            v18notes = " "
            v19notes = " "
            v20notes = " "
            ' Each visitor goalie's goals against, shots and saves go to 0, but the save
            ' percentage starts at 100. A goalie who has faced no shots therefore shows 100
            ' instead of 0.
            vg1ga = 0
            vg1sh = 0
            vg1sv = 0
            vg1svp = 100
            vg2ga = 0
            vg2sh = 0
            vg2sv = 0
            vg2svp = 100
            vg3ga = 0
            vg3sh = 0
            vg3sv = 0
            vg3svp = 100
            ' The home skater block mirrors the visitor block: slots 1 to 10 here, then 11 to 20
            ' with PIM extending to 21.
            h1sh = 0
            h2sh = 0
            h3sh = 0
            h4sh = 0
            h5sh = 0
            h6sh = 0
            h7sh = 0
            h8sh = 0
            h9sh = 0
            h10sh = 0
            h1g = 0
            h2g = 0
            h3g = 0
            h4g = 0
            h5g = 0
            h6g = 0
            h7g = 0
            h8g = 0
            h9g = 0
            h10g = 0
            h1a = 0
            h2a = 0
            h3a = 0
            h4a = 0
            h5a = 0
            h6a = 0
            h7a = 0
            h8a = 0
            h9a = 0
            h10a = 0
            h1p = 0
            h2p = 0
            h3p = 0
            h4p = 0
            h5p = 0
            h6p = 0
            h7p = 0
            h8p = 0
            h9p = 0
            h10p = 0
            h1pm = 0
            h2pm = 0
            h3pm = 0
            h4pm = 0
            h5pm = 0
            h6pm = 0
            h7pm = 0
            h8pm = 0
            h9pm = 0
            h10pm = 0
            h1PIM = 0
            h2PIM = 0
            h3PIM = 0
            h4PIM = 0
            h5PIM = 0
            h6PIM = 0
            h7PIM = 0
            h8PIM = 0
            h9PIM = 0
            h10PIM = 0
            h1notes = " "
            h2notes = " "
            h3notes = " "
            h4notes = " "
            h5notes = " "
            h6notes = " "
            h7notes = " "
            h8notes = " "
            h9notes = " "
            h10notes = " "
            h11sh = 0
            h12sh = 0
            h13sh = 0
            h14sh = 0
            h15sh = 0
            h16sh = 0
            h17sh = 0
            h18sh = 0
            h19sh = 0
            h20sh = 0
            h11g = 0
            h12g = 0
            h13g = 0
            h14g = 0
            h15g = 0
            h16g = 0
            h17g = 0
            h18g = 0
            h19g = 0
            h20g = 0
            h11a = 0
            h12a = 0
            h13a = 0
            h14a = 0
            h15a = 0
            h16a = 0
            h17a = 0
            h18a = 0
            h19a = 0
            h20a = 0
            h11p = 0
            h12p = 0
            h13p = 0
            h14p = 0
            h15p = 0
            h16p = 0
            h17p = 0
            h18p = 0
            h19p = 0
            h20p = 0
            h11pm = 0
            h12pm = 0
            h13pm = 0
            h14pm = 0
            h15pm = 0
            h16pm = 0
            h17pm = 0
            h18pm = 0
            h19pm = 0
            h20pm = 0
            h11PIM = 0
            h12PIM = 0
            h13PIM = 0
            h14PIM = 0
            h15PIM = 0
            h16PIM = 0
            h17PIM = 0
            h18PIM = 0
            h19PIM = 0
            h20PIM = 0
            h21PIM = 0
            h11notes = " "
            h12notes = " "
            h13notes = " "
            h14notes = " "
            h15notes = " "
            h16notes = " "
            h17notes = " "
            h18notes = " "
            h19notes = " "
            h20notes = " "
            ' The home goalies get the same starting values as the visitor goalies, including a
            ' save percentage of 100.
            hg1ga = 0
            hg1sh = 0
            hg1sv = 0
            hg1svp = 100
            hg2ga = 0
            hg2sh = 0
            hg2sv = 0
            hg2svp = 100
            hg3ga = 0
            hg3sh = 0
            hg3sv = 0
            hg3svp = 100
            ' Team shots, the score and the period counter return to 0. Period 0 is the state
            ' before the first period.
            vshots = 0
            hshots = 0
            vscore = 0
            hscore = 0
            period = 0
            ' The last group of game-flow flags is cleared, including those for breakaways and
            ' stolen passes.
            freetoadvance = False
            vgoalieishurt = False
            hgoalieishurt = False
            vputgoalieback = False
            hputgoalieback = False
            vgamemisconduct = False
            hgamemisconduct = False
            fightcount = 0
            isabreakaway = False
            LongtextPause = False
            passISstolen = False
            ' TeamSelect is shown before this form is disposed. After Dispose, this form and its
            ' controls, such as vpull and CheckBox1, can no longer be used.
            TeamSelect.Show()
            Me.Dispose()
        End If
    End Sub

End Class
