' Handles the quick-sim setup button, the option that locks the score panel on its third tab, and
' the dump-in play of the game loop. Button6 speeds up the timer, mutes sound and checks the tab
' lock, whose change handler selects TabPage3 and saves the choice to My.Settings. SwitchTab1 and
' SwitchTab2 move the panel to a possession tab only while that lock is unchecked. DumpthePuck
' reads and writes shared game state (possession, zone, power-play and penalty flags, pxp text) to
' settle a dump-in either as icing with a faceoff or as a live puck for the other team. It then
' flips possession and calls the matching tab switch.
Imports BrasaDex.modGlobals

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up fast simulation in one click: the tab lock is checked so the panel stops following
    ''' possession, the speed controls read 10 and 800%, sound is forced off with its button
    ''' disabled, and the timer tick drops to 20 ms.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        TabchangerDISABLE.Checked = True
        NEWspeedbox.Value = 10
        NEWSpeedreader.Text = "800%"
        Sound = False
        Button3.Text = "SOUND: OFF"
        Button3.Enabled = False
        ' speeed is stored first and the interval is then set from it, so the shared value and the
        ' actual timer tick agree.
        speeed = 20
        StopAutoPeriod.Checked = False
        Timer1.Interval = speeed
        ' Autoroll is turned on when the panel closes, which restores the state kept here.
        wasAutopilot = True
        ' Both teams are given the same entry, index 1, so neither side keeps its earlier control
        ' setting.
        vcontrol.SelectedIndex = 1
        hcontrol.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Checking the lock parks the panel on TabPage3, while unchecking leaves the current tab
    ''' alone. In both cases the state is written to My.Settings.StopTabLoad and saved at once, so
    ''' it survives a restart.
    ''' </summary>
    Private Sub TabchangerDISABLE_CheckedChanged(sender As Object, e As EventArgs) Handles TabchangerDISABLE.CheckedChanged
        If TabchangerDISABLE.Checked = True Then
            Scoretab.SelectedTab = TabPage3
        End If
        My.Settings.StopTabLoad = TabchangerDISABLE.Checked
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Called after possession passes to the visitor. A checked lock makes it do nothing.
    ''' </summary>
    Private Sub SwitchTab1()
        If TabchangerDISABLE.Checked = False Then
            Scoretab.SelectedTab = TabPage1
        End If
    End Sub
    ''' <summary>
    ''' Called after possession passes to the home team. A checked lock makes it do nothing.
    ''' </summary>
    Private Sub SwitchTab2()
        If TabchangerDISABLE.Checked = False Then
            Scoretab.SelectedTab = TabPage2
        End If
    End Sub

    ''' <summary>
    ''' Resolves a dump-in by the team in possession. hit is 0 to 9, so hit &lt; 2 gives a 20%
    ''' chance that icing is waved off. hit &gt; 1 (80%) is an icing call unless the other team is
    ''' on a power play.
    ''' </summary>
    Private Sub DumpthePuck()
        Dim hit As Integer
        hit = Dice.Next(0, 10)

        ' Every position label for both teams is hidden first, so only the label set later for the
        ' player who gathers the puck stays on screen.
        center.Visible = False
        vhibb.Visible = False
        vlobb.Visible = False
        vcrease.Visible = False
        vmid.Visible = False
        vhicircle.Visible = False
        vlocircle.Visible = False
        v2hibb.Visible = False
        v2lobb.Visible = False
        v2circlehi.Visible = False
        v2circlelo.Visible = False
        vhiwin.Visible = False
        vlowin.Visible = False
        v2cwinhi.Visible = False
        v2cwinlo.Visible = False

        hhibb.Visible = False
        hlobb.Visible = False
        hcrease.Visible = False
        hmid.Visible = False
        hhicircle.Visible = False
        hlocircle.Visible = False
        h3hibb.Visible = False
        h3lobb.Visible = False
        h3circlehi.Visible = False
        h3circlelo.Visible = False
        hhiwin.Visible = False
        hlowin.Visible = False
        h3cwinhi.Visible = False
        h3cwinlo.Visible = False

        ' Visitor has the puck. Zone 4 gives a flip behind the net, zones 3 and 2.5 give a dump
        ' into the zone, and any other zone gives a length-of-ice dump, which is the only case
        ' where icing text appears.
        If vpossession = True Then
            If zone = 4 Then
                pxp.Text = puckcarrier & " has no options and flips it behind the net... gathered by [SELECT] for " & hraw(129) & "..."
            ElseIf zone = 3 Or zone = 2.5 Then
                pxp.Text = puckcarrier & " dumps the puck into the zone... gathered by [SELECT] for " & hraw(129) & "..."
            Else

                ' A home power play leaves the visitor shorthanded, so no icing is called whatever
                ' the dice show.
                If HPOWERPLAY2 = True Or HPOWERPLAY = True Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice... [SELECT] is back to get it for " & hraw(129) & "..."
                ElseIf hit < 2 Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, they'll wave off the icing... [SELECT] is back to get it for " & hraw(129) & "..."
                Else
                    whistle = True
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, that'll be icing.  The faceoff will be deep in the " & vraw(129) & " end..."
                End If
            End If

            ' Icing stands only when the home team has no power play, the dice gave 2 to 9, and
            ' the puck left zone 1 or 2. For example, zone 2 with hit 7 and no power play gives
            ' faceofflocation 1 and zone 1. Zone 2.5 never matches here, so it always falls to the
            ' live-puck branch.
            If HPOWERPLAY = False And HPOWERPLAY2 = False And hit > 1 And (zone = 1 Or zone = 2) Then
                Outboardsound()
                faceofflocation = 1
                zone = 1
                actiondice = False
                ' delpengo is set before the checks below, so the delayed-penalty branch can fire
                ' on it at this stoppage.
                delpengo = True
                changevgoalie.Visible = True
                Changehgoalie.Visible = True
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                aftershot = False
                If DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                    ' vpulltime picks the follow-up: false sets vclear, while true keeps the
                    ' action dice rolling.
                    If vpulltime = False Then : vclear = True
                    Else : actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                    If hpulltime = False Then : hclear = True
                    Else : actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    ' A pending delayed penalty is taken at this stoppage. The message is
                    ' appended, and the pull, faceoff, injury, fight, shot and crunch flags are
                    ' cleared so no other play starts before the penalty is handled.
                    pxp.Text = pxp.Text & " Time to check the penalty..."
                    vpulltime = False : hpulltime = False : vpull.Visible = False : hpull.Visible = False : crunchtime = False : vinjurytwo = False : faceoff = False : faceoffaction = False : actiondice = False : hinjurytwo = False : injuryboth = False : fightingtwo = False : shotchance = False : aftershot = False : crunchtime = False
                Else
                    ' With no penalty waiting, the icing stoppage leads to a faceoff at the
                    ' location set above.
                    delpengo = False
                    faceoff = True
                End If
                ' The names are cleared again after the branch so no carrier, assist or pass
                ' defender from the dump carries over into the faceoff.
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                passdefender = ""
            Else
                ' Not iced: the puck is live in zone 4, and hlobb shows hraw(1) in home colours as
                ' the player gathering it. passdefender keeps the visitor who dumped it.
                Passsound()
                zone = 4
                hlobb.Text = hraw(1)
                hlobb.BackColor = homename.BackColor
                hlobb.ForeColor = homename.ForeColor
                hlobb.Visible = True
                actiondice = True
                delpengo = True
                passdefender = puckcarrier
                assist1 = ""
                assist2 = ""
                ' With a delayed penalty pending, the home touch stops play. The text is replaced,
                ' and the same flags as in the icing penalty check are cleared.
                If DELAYEDPENALTY = True Then
                    pxp.Text = puckcarrier & " dumps the puck in, where it's touched by " & hraw(129) & "... Time to check the penalty..."
                    Outboardsound()
                    vpulltime = False : hpulltime = False : vpull.Visible = False : hpull.Visible = False : crunchtime = False : vinjurytwo = False : faceoff = False : faceoffaction = False : actiondice = False : hinjurytwo = False : injuryboth = False : fightingtwo = False : shotchance = False : aftershot = False : crunchtime = False
                Else
                    ' Pull buttons that read REPLACE G are hidden while the puck is live.
                    If vpull.Text = "REPLACE G" Then : vpull.Visible = False : End If
                    If hpull.Text = "REPLACE G" Then : hpull.Visible = False : End If
                    ' Otherwise a home defenseman is chosen to take the puck. The list holds every
                    ' home defender whose name does not start with a space, who is not marked OUT,
                    ' and who matches none of the four hpen checks.
                    PLAYERSELECTOR.Items.Clear()
                    'choose best defensemen to subsitute..
                    Dim i As Integer = 0
                    For i = 0 To 9
                        If Homedefense(0, i).Value.substring(0, 1) <> " " And hdstatus(i) <> "OUT" And Homedefense(0, i).Value <> hpen1check And Homedefense(0, i).Value <> hpen2check And Homedefense(0, i).Value <> hpen3check And Homedefense(0, i).Value <> hpen4check Then : PLAYERSELECTOR.Items.Add(Homedefense(0, i).Value) : End If
                    Next
                    ' The default pick is the eligible defender, other than puckcarrier, with the
                    ' highest column 3 value. Starting at -1000 lets any higher value win, and the
                    ' strict > keeps the first of equal values; for example, 5, 8, 8 picks the
                    ' first 8.
                    Dim hsub As Integer = -1000
                    Dim hsubname As String = ""
                    i = 0
                    For i = 0 To 9
                        If Homedefense(0, i).Value.substring(0, 1) <> " " And hdstatus(i) <> "OUT" And Homedefense(0, i).Value <> hpen1check And Homedefense(0, i).Value <> hpen2check And Homedefense(0, i).Value <> hpen3check And Homedefense(0, i).Value <> hpen4check And Homedefense(0, i).Value <> puckcarrier And CInt(Homedefense(3, i).Value) > hsub Then
                            hsub = Homedefense(3, i).Value
                            hsubname = Homedefense(0, i).Value
                        End If
                    Next
                    PLAYERSELECTOR.SelectedItem = hsubname
                    ' When the home side is CPU-run, the selector is shown but locked, so the
                    ' computed pick stands.
                    If hcpucontrol Then : PLAYERSELECTOR.Enabled = False
                    Else : PLAYERSELECTOR.Enabled = True
                    End If
                    PLAYERSELECTOR.Visible = True
                End If
            End If
            ' Possession goes to the home team after every visitor dump, whether iced or live, and
            ' the panel follows unless it is locked.
            vpossession = False
            SwitchTab2()
        Else
            ' Home possession mirrors the visitor case with the ends swapped: zone 1 is the flip
            ' behind the net, zones 2 and 2.5 are the dump-in, and other zones are the
            ' length-of-ice dump.
            If zone = 1 Then
                pxp.Text = puckcarrier & " has no options and flips it behind the net... gathered by [SELECT] for " & vraw(129) & "..."
            ElseIf zone = 2 Or zone = 2.5 Then
                pxp.Text = puckcarrier & " dumps the puck into the zone... gathered by [SELECT] for " & vraw(129) & "..."
            Else

                ' A visitor power play leaves the home side shorthanded, so icing is waved off.
                If VPOWERPLAY2 = True Or VPOWERPLAY = True Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice... [SELECT] is back to get it for " & vraw(129) & "..."
                ElseIf hit < 2 Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, they'll wave off the icing... [SELECT] is back to get it for " & vraw(129) & "..."
                Else
                    whistle = True
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, that'll be icing.  The faceoff will be deep in the " & hraw(129) & " end..."
                End If
            End If

            ' Home icing needs no visitor power play, hit above 1, and the puck leaving zone 3 or
            ' 4. The faceoff is then set at location 9 in zone 4, the opposite end from the
            ' visitor's icing faceoff at location 1.
            If VPOWERPLAY = False And VPOWERPLAY2 = False And hit > 1 And (zone = 3 Or zone = 4) Then
                Outboardsound()
                faceofflocation = 9
                zone = 4
                actiondice = False
                delpengo = True
                changevgoalie.Visible = True
                Changehgoalie.Visible = True
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                aftershot = False

                If DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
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
                    If vpulltime = False Then : vclear = True
                    Else : actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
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
                    If hpulltime = False Then : hclear = True
                    Else : actiondice = True
                    End If
                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    ' Same penalty check as on the visitor side: the message is appended and play
                    ' flags are cleared at the icing stoppage.
                    pxp.Text = pxp.Text & " Time to check the penalty..."
                    vpulltime = False : hpulltime = False : vpull.Visible = False : hpull.Visible = False : crunchtime = False : vinjurytwo = False : faceoff = False : faceoffaction = False : actiondice = False : hinjurytwo = False : injuryboth = False : fightingtwo = False : shotchance = False : aftershot = False : crunchtime = False
                Else
                    delpengo = False
                    faceoff = True
                End If
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                passdefender = ""
            Else
                ' Live dump: the puck sits in zone 1, with vlobb showing vraw(1) in visitor
                ' colours as the player gathering it.
                Passsound()
                zone = 1
                vlobb.Text = vraw(1)
                vlobb.BackColor = visitorname.BackColor
                vlobb.ForeColor = visitorname.ForeColor
                vlobb.Visible = True
                actiondice = True
                delpengo = True
                passdefender = puckcarrier
                assist1 = ""
                assist2 = ""

                ' A pending delayed penalty stops play on the visitor touch, just as on the home
                ' side.
                If DELAYEDPENALTY = True Then
                    pxp.Text = puckcarrier & " dumps the puck in, where it's touched by " & vraw(129) & "... Time to check the penalty..."
                    Outboardsound()
                    vpulltime = False : hpulltime = False : vpull.Visible = False : hpull.Visible = False : crunchtime = False : vinjurytwo = False : faceoff = False : faceoffaction = False : actiondice = False : hinjurytwo = False : injuryboth = False : fightingtwo = False : shotchance = False : aftershot = False : crunchtime = False
                Else
                    If vpull.Text = "REPLACE G" Then : vpull.Visible = False : End If
                    If hpull.Text = "REPLACE G" Then : hpull.Visible = False : End If
                    ' Same selection as the home side, over visitordefense, vdstatus and the vpen
                    ' checks, with vcpucontrol locking the selector.
                    PLAYERSELECTOR.Items.Clear()
                    'choose best defensemen to subsitute..
                    Dim i As Integer = 0
                    For i = 0 To 9
                        If visitordefense(0, i).Value.substring(0, 1) <> " " And vdstatus(i) <> "OUT" And visitordefense(0, i).Value <> vpen1check And visitordefense(0, i).Value <> vpen2check And visitordefense(0, i).Value <> vpen3check And visitordefense(0, i).Value <> vpen4check Then : PLAYERSELECTOR.Items.Add(visitordefense(0, i).Value) : End If
                    Next
                    Dim vsub As Integer = -1000
                    Dim vsubname As String = ""
                    i = 0
                    For i = 0 To 9
                        If visitordefense(0, i).Value.substring(0, 1) <> " " And vdstatus(i) <> "OUT" And visitordefense(0, i).Value <> vpen1check And visitordefense(0, i).Value <> vpen2check And visitordefense(0, i).Value <> vpen3check And visitordefense(0, i).Value <> vpen4check And visitordefense(0, i).Value <> puckcarrier And CInt(visitordefense(3, i).Value) > vsub Then
                            vsub = visitordefense(3, i).Value
                            vsubname = visitordefense(0, i).Value
                        End If
                    Next
                    PLAYERSELECTOR.SelectedItem = vsubname
                    If vcpucontrol Then : PLAYERSELECTOR.Enabled = False
                    Else : PLAYERSELECTOR.Enabled = True
                    End If
                    PLAYERSELECTOR.Visible = True
                End If
            End If
            ' Possession passes to the visitor, and the panel moves to the first tab unless it is
            ' locked.
            vpossession = True
            SwitchTab1()
        End If
    End Sub


End Class
