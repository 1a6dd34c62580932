' Plays the game's sound effects, works out power-play state from the penalty boxes, marks the
' game-winning goal, pulls and returns each goalie, and opens the save panel. Every sound routine
' checks the shared Sound flag first and plays an embedded resource in the background. Some sound
' routines choose among several clips with a roll of the shared Dice. AwardingPP reads the eight
' penalty-slot fields and sets the four power-play flags and counters that other code reads.
' ClearGWG works from the scores and the vgoal and hgoal lists kept elsewhere. The pull handlers
' store which goalie left in vgoaliewas or hgoaliewas so that the same one can come back.
Imports System.Media
Imports System.Runtime.Remoting.Messaging
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one of seven pass clips from a Dice roll, and the last case spans 7 To 8 so the top of
    ''' the roll lands on passseven. Background mode returns at once, so play goes on while the clip
    ''' sounds, and a new My.Computer.Audio.Play call replaces any clip still playing.
    ''' </summary>
    Sub Passsound()
        If Sound = True Then
            Dim randomsound As Integer
            randomsound = Dice.Next(1, 8)
            Select Case randomsound
                Case 1
                    My.Computer.Audio.Play(My.Resources.passone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.passtwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.passthree, AudioPlayMode.Background)
                Case 4
                    My.Computer.Audio.Play(My.Resources.passfour, AudioPlayMode.Background)
                Case 5
                    My.Computer.Audio.Play(My.Resources.passfive, AudioPlayMode.Background)
                Case 6
                    My.Computer.Audio.Play(My.Resources.passsix, AudioPlayMode.Background)
                Case 7 To 8
                    My.Computer.Audio.Play(My.Resources.passseven, AudioPlayMode.Background)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Picks one of three stick-battle clips, and rolls of 3 and above all go to the third clip.
    ''' </summary>
    Sub Bbsound()
        If Sound = True Then
            Dim randomsound As Integer
            randomsound = Dice.Next(1, 4)
            Select Case randomsound
                Case 1
                    My.Computer.Audio.Play(My.Resources.stickbattle, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.stickbattletwo, AudioPlayMode.Background)
                Case 3 To 4
                    My.Computer.Audio.Play(My.Resources.stickbattlethree, AudioPlayMode.Background)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The single-clip routines below follow the same pattern: when Sound is off they do nothing.
    ''' </summary>
    Sub Hurtwhistle()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.hitwhistle, AudioPlayMode.Background)
        End If
    End Sub
    Sub Pipesound()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.pipeblast, AudioPlayMode.Background)
        End If
    End Sub
    Sub Puckloosesound()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.skatefive, AudioPlayMode.Background)
        End If
    End Sub
    Sub Wideshotsound()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.Shotwide, AudioPlayMode.Background)
        End If
    End Sub
    Sub Touchwhistle()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.outstickwhistle, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Picks among four hit clips, and every roll of 4 or more plays hitfour.
    ''' </summary>
    Sub Hitsound()
        If Sound = True Then
            Dim randomsound As Integer
            randomsound = Dice.Next(1, 6)
            Select Case randomsound
                Case 1
                    My.Computer.Audio.Play(My.Resources.hitone, AudioPlayMode.Background)
                Case 2
                    My.Computer.Audio.Play(My.Resources.hittwo, AudioPlayMode.Background)
                Case 3
                    My.Computer.Audio.Play(My.Resources.hitthree, AudioPlayMode.Background)
                Case 4 To 6
                    My.Computer.Audio.Play(My.Resources.hitfour, AudioPlayMode.Background)
            End Select
        End If
    End Sub
    Sub Jamitsound()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.jammingit, AudioPlayMode.Background)
        End If
    End Sub
    Sub Fightstartsound()
        ' The fight counter goes up before the Sound check, so fights are counted even with sound
        ' turned off.
        fightcount = fightcount + 1
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.fightstart, AudioPlayMode.Background)
        End If
    End Sub
    Sub Fightendsound()
        If Sound = True Then
            My.Computer.Audio.Play(My.Resources.fightend, AudioPlayMode.Background)
        End If
    End Sub
    ''' <summary>
    ''' Counts occupied penalty slots on each side, where "---" marks an empty slot, then turns the
    ''' difference into power-play flags. vboxtotal and hboxtotal are only added to here, so they
    ''' must already be zero when this runs, or counts from earlier calls carry over.
    ''' </summary>
    Sub AwardingPP()
        If vpen1check <> "---" Then
            vboxtotal = vboxtotal + 1
        End If
        If vpen2check <> "---" Then
            vboxtotal = vboxtotal + 1
        End If
        If vpen3check <> "---" Then
            vboxtotal = vboxtotal + 1
        End If
        If vpen4check <> "---" Then
            vboxtotal = vboxtotal + 1
        End If
        If hpen1check <> "---" Then
            hboxtotal = hboxtotal + 1
        End If
        If hpen2check <> "---" Then
            hboxtotal = hboxtotal + 1
        End If
        If hpen3check <> "---" Then
            hboxtotal = hboxtotal + 1
        End If
        If hpen4check <> "---" Then
            hboxtotal = hboxtotal + 1
        End If
        ' Two or more fewer visitors in the box gives the two-man advantage. With visitors 0 and
        ' home 2, 0 + 1 < 2 selects VPOWERPLAY2. With home 1, 1 < 1 fails and the next branch sets
        ' VPOWERPLAY.
        If vboxtotal + 1 < hboxtotal Then
            ' The counter only goes up when no visitor advantage was already on, so a one-man
            ' advantage that grows to two still counts as one power play.
            If VPOWERPLAY = False And VPOWERPLAY2 = False Then
                vPPcount = vPPcount + 1
            End If
            VPOWERPLAY2 = True
            VPOWERPLAY = False
            HPOWERPLAY = False
            HPOWERPLAY2 = False
        ElseIf vboxtotal < hboxtotal Then
            If VPOWERPLAY = False And VPOWERPLAY2 = False Then
                vPPcount = vPPcount + 1
            End If
            VPOWERPLAY2 = False
            VPOWERPLAY = True
            HPOWERPLAY = False
            HPOWERPLAY2 = False
        ElseIf hboxtotal + 1 < vboxtotal Then
            ' The home count also needs penaltytwo to be False, so while that flag is set no home
            ' power play is counted, though the flags below are still set.
            If HPOWERPLAY = False And HPOWERPLAY2 = False And penaltytwo = False Then
                hPPcount = hPPcount + 1
            End If
            HPOWERPLAY2 = True
            VPOWERPLAY = False
            HPOWERPLAY = False
            VPOWERPLAY2 = False
        ElseIf hboxtotal < vboxtotal Then
            If HPOWERPLAY = False And HPOWERPLAY2 = False And penaltytwo = False Then
                hPPcount = hPPcount + 1
            End If
            VPOWERPLAY2 = False
            HPOWERPLAY = True
            VPOWERPLAY = False
            HPOWERPLAY2 = False
        Else
            ' Equal totals, such as both boxes empty or one player in each, clear all four flags.
            VPOWERPLAY2 = False
            HPOWERPLAY = False
            VPOWERPLAY = False
            HPOWERPLAY2 = False
        End If
        ' Because of ElseIf, only one of vclear or hclear is handled per call. Each is cleared,
        ' and actiondice set, only once the opposing side holds no advantage, so while the other
        ' team is still on a power play the flag waits for a later call.
        If vclear = True And (HPOWERPLAY = False And HPOWERPLAY2 = False) Then
            vclear = False
            actiondice = True
        ElseIf hclear = True And (VPOWERPLAY = False And VPOWERPLAY2 = False) Then
            hclear = False
            actiondice = True
        End If
    End Sub
    ''' <summary>
    ''' After the reset, the winner's goal numbered losing score + 1 is the one that put them ahead
    ''' for good. For a 4–2 visitor win this reads vgoal(3), and the string in that entry picks
    ''' which of the twenty flags is set to 1.
    ''' </summary>
    Sub ClearGWG()
        'Clear Goals
        v1gwg = 0
        v2gwg = 0
        v3gwg = 0
        v4gwg = 0
        v5gwg = 0
        v6gwg = 0
        v7gwg = 0
        v8gwg = 0
        v9gwg = 0
        v10gwg = 0
        v11gwg = 0
        v12gwg = 0
        v13gwg = 0
        v14gwg = 0
        v15gwg = 0
        v16gwg = 0
        v17gwg = 0
        v18gwg = 0
        v19gwg = 0
        v20gwg = 0
        h1gwg = 0
        h2gwg = 0
        h3gwg = 0
        h4gwg = 0
        h5gwg = 0
        h6gwg = 0
        h7gwg = 0
        h8gwg = 0
        h9gwg = 0
        h10gwg = 0
        h11gwg = 0
        h12gwg = 0
        h13gwg = 0
        h14gwg = 0
        h15gwg = 0
        h16gwg = 0
        h17gwg = 0
        h18gwg = 0
        h19gwg = 0
        h20gwg = 0
        ' A tied score leaves every flag at zero.
        If vscore = hscore Then
        ElseIf vscore > hscore Then
            ' Values "1" to "19" set their own flag, and any other value, including "20", sets
            ' v20gwg.
            Select Case vgoal(hscore + 1)
                Case "1"
                    v1gwg = 1
                Case "2"
                    v2gwg = 1
                Case "3"
                    v3gwg = 1
                Case "4"
                    v4gwg = 1
                Case "5"
                    v5gwg = 1
                Case "6"
                    v6gwg = 1
                Case "7"
                    v7gwg = 1
                Case "8"
                    v8gwg = 1
                Case "9"
                    v9gwg = 1
                Case "10"
                    v10gwg = 1
                Case "11"
                    v11gwg = 1
                Case "12"
                    v12gwg = 1
                Case "13"
                    v13gwg = 1
                Case "14"
                    v14gwg = 1
                Case "15"
                    v15gwg = 1
                Case "16"
                    v16gwg = 1
                Case "17"
                    v17gwg = 1
                Case "18"
                    v18gwg = 1
                Case "19"
                    v19gwg = 1
                Case Else
                    v20gwg = 1
            End Select
        Else
            ' The home side mirrors this, indexing hgoal by the visitors' score plus one.
            Select Case hgoal(vscore + 1)
                Case "1"
                    h1gwg = 1
                Case "2"
                    h2gwg = 1
                Case "3"
                    h3gwg = 1
                Case "4"
                    h4gwg = 1
                Case "5"
                    h5gwg = 1
                Case "6"
                    h6gwg = 1
                Case "7"
                    h7gwg = 1
                Case "8"
                    h8gwg = 1
                Case "9"
                    h9gwg = 1
                Case "10"
                    h10gwg = 1
                Case "11"
                    h11gwg = 1
                Case "12"
                    h12gwg = 1
                Case "13"
                    h13gwg = 1
                Case "14"
                    h14gwg = 1
                Case "15"
                    h15gwg = 1
                Case "16"
                    h16gwg = 1
                Case "17"
                    h17gwg = 1
                Case "18"
                    h18gwg = 1
                Case "19"
                    h19gwg = 1
                Case Else
                    h20gwg = 1
            End Select
        End If
    End Sub


    ''' <summary>
    ''' The button's text doubles as its state: "PULL GOALIE" pulls the goalie, and any other text
    ''' returns one. The button is hidden in both branches, so other code must show it again before
    ''' the next click.
    ''' </summary>
    Private Sub Vpull_Click(sender As Object, e As EventArgs) Handles vpull.Click
        If vpull.Text = "PULL GOALIE" Then
            pxp.Text = "The " & vraw(0) & " are pulling the goalie for the extra attacker!"
            vpull.Text = "REPLACE G"
            vpull.Visible = False
            ' Remembers which of the three goalies was in. If none of the flags is set, vgoaliewas
            ' keeps its previous value.
            If vgoalie1in = True Then
                vgoaliewas = 1
            ElseIf vgoalie2in = True Then
                vgoaliewas = 2
            ElseIf vgoalie3in = True Then
                vgoaliewas = 3
            End If
            vgoalie1in = False
            vgoalie2in = False
            vgoalie3in = False
            vgk.Visible = False
        Else
            vpull.Visible = False
            vpull.Text = "PULL GOALIE"
            ' The saved number picks the grid row. Item(0, n) reads column 0 of row n, so goalie 1
            ' comes from row 0.
            If vgoaliewas = 1 Then
                pxp.Text = visitorgoalie.Item(0, 0).Value & " returns to the crease for " & vraw(129) & "..."
                vgoalie1in = True
            ElseIf vgoaliewas = 2 Then
                pxp.Text = visitorgoalie.Item(0, 1).Value & " returns to the crease for " & vraw(129) & "..."
                vgoalie2in = True
            ElseIf vgoaliewas = 3 Then
                pxp.Text = visitorgoalie.Item(0, 2).Value & " returns to the crease for " & vraw(129) & "..."
                vgoalie3in = True
            End If
            vgk.Visible = True
        End If
        ' Both branches log the same way, with the period and clock text in front of the
        ' play-by-play line.
        gamesummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & pxp.Text)
    End Sub
    ''' <summary>
    ''' Home-side mirror of Vpull_Click, using hraw, Homegoalie, hgoaliewas and hgk in place of the
    ''' visitor fields.
    ''' </summary>
    Private Sub Hpull_Click(sender As Object, e As EventArgs) Handles hpull.Click
        If hpull.Text = "PULL GOALIE" Then
            pxp.Text = "The " & hraw(0) & " are pulling the goalie for the extra attacker!"
            hpull.Text = "REPLACE G"
            hpull.Visible = False
            If hgoalie1in = True Then
                hgoaliewas = 1
            ElseIf hgoalie2in = True Then
                hgoaliewas = 2
            ElseIf hgoalie3in = True Then
                hgoaliewas = 3
            End If
            hgoalie1in = False
            hgoalie2in = False
            hgoalie3in = False
            hgk.Visible = False
        Else
            hpull.Visible = False
            hpull.Text = "PULL GOALIE"
            If hgoaliewas = 1 Then
                pxp.Text = Homegoalie.Item(0, 0).Value & " returns to the crease for " & hraw(129) & "..."
                hgoalie1in = True
            ElseIf hgoaliewas = 2 Then
                pxp.Text = Homegoalie.Item(0, 1).Value & " returns to the crease for " & hraw(129) & "..."
                hgoalie2in = True
            ElseIf hgoaliewas = 3 Then
                pxp.Text = Homegoalie.Item(0, 2).Value & " returns to the crease for " & hraw(129) & "..."
                hgoalie3in = True
            End If
            hgk.Visible = True
        End If
        gamesummary.AppendText(Environment.NewLine & "(" & period & ") " & antitime & " " & pxp.Text)
    End Sub
    ''' <summary>
    ''' Saves the autopilot checkbox state before it is unchecked below, so wasAutopilot keeps the
    ''' value it had when the button was clicked.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If CheckBox1.Checked = True Then
            wasAutopilot = True
        Else
            wasAutopilot = False
        End If
        Scoretab.Visible = True
        Panel1.Visible = False
        ' Calculatestars runs after the score tab is shown and before the save panel opens.
        Calculatestars()
        CheckBox1.Checked = False
        ' Moves the save panel to a fixed position, shows it and gives it focus so keyboard input
        ' goes there.
        SavePanel.Location = New Point(345, 124)
        SavePanel.Visible = True
        SavePanel.Focus()
    End Sub
End Class
