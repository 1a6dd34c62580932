' Resolves a timed dump-in by whichever team holds the puck, then stores a settings checkbox and
' maps a 0–100 volume scale to and from the waveOut API. TimedDumpthePuck reads the shared form
' state (vpossession, zone, the power-play flags, DELAYEDPENALTY) to pick one outcome: icing with
' a faceoff, icing waved off, or a retrieval by the other team. It writes the play-by-play,
' updates the zone, faceoff and event flags, and can fill PLAYERSELECTOR with the retrieving
' side's eligible rows. It always ends by handing possession to the other team and switching tabs.
' GetApplicationVolume and the trackbar handler use the same 655.35-per-step scale, so their
' values round-trip.
Imports System.Runtime.InteropServices

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in a fixed order: roll, hide every marker label, write the play-by-play text, choose
    ''' icing or retrieval, then flip vpossession and switch tabs. The text and the branch that
    ''' follows apply the same roll and power-play tests, so they agree on whether icing was called.
    ''' </summary>
    Private Sub TimedDumpthePuck()


        ' One roll decides icing on long dumps; a value of 0 or 1 waves it off and 2 or more calls
        ' it.
        Dim timedpump As Integer = Dice.Next(0, 10)

        ' All marker labels are cleared first, so only hlobb or vlobb, set further down on a
        ' retrieval, is visible after the dump.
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

        ' Visitor dumping: zone 4 gives the behind-the-net text, 3 or 2.5 the dump-in text, and
        ' any other zone is a length-of-ice dump that can be icing.
        If vpossession = True Then

            If zone = 4 Then
                pxp.Text = puckcarrier & " has no options and flips it behind the net... gathered by [SELECT] for " & hraw(129) & "..."
            ElseIf zone = 3 Or zone = 2.5 Then
                pxp.Text = puckcarrier & " dumps the puck into the zone... gathered by [SELECT] for " & hraw(129) & "..."

            Else
                ' With the home side on a power play the long dump is never called icing, whatever
                ' the roll.
                If HPOWERPLAY2 = True Or HPOWERPLAY = True Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice... [SELECT] is back to get it for " & hraw(129) & "..."

                ElseIf timedpump < 2 Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, they'll wave off the icing... [SELECT] is back to get it for " & hraw(129) & "..."
                Else
                    ' whistle is raised only in the icing text case, alongside the faceoff set up
                    ' below.
                    whistle = True
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, that'll be icing.  The faceoff will be deep in the " & vraw(129) & " end..."

                End If

            End If

            ' Repeats the text's icing test, limited to zones 1 and 2. Example: zone 2, no home
            ' power play, roll 7 gives icing, faceofflocation 1 and zone 1. Zone 2.5 never ices
            ' here, so it goes to the retrieval branch.
            If Not HPOWERPLAY = True And Not HPOWERPLAY2 = True And timedpump > 1 And (zone = 1 Or zone = 2) Then
                Outboardsound()
                faceofflocation = 1
                zone = 1
                actiondice = False
                ' delpengo is set before the nested tests, so a pending DELAYEDPENALTY reaches the
                ' penalty-check branch below.
                delpengo = True
                changevgoalie.Visible = True
                Changehgoalie.Visible = True
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                aftershot = False


                If DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" Then
                    Checkclock()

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

                    If vpulltime = False Then
                        vclear = True
                    Else
                        actiondice = True
                    End If

                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
                    Checkclock()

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


                    If hpulltime = False Then
                        hclear = True
                    Else
                        actiondice = True
                    End If

                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    Clockrollspecial()
                    pxp.Text = pxp.Text & " Time to check the penalty..."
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
                    Checkclock()
                End If

                ' Clearing the names again also empties passdefender, so no name from the dump
                ' carries into the faceoff.
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                passdefender = ""

            Else
                ' No icing, so the home team retrieves: the zone becomes 4 and hlobb shows hraw(1)
                ' in the homename colours.
                Passsound()

                zone = 4

                hlobb.Text = hraw(1)
                hlobb.BackColor = homename.BackColor
                hlobb.ForeColor = homename.ForeColor
                hlobb.Visible = True
                actiondice = True
                delpengo = True
                ' puckcarrier is copied into passdefender and left as is, so the delayed-penalty
                ' text below can still name the player who dumped it.
                passdefender = puckcarrier
                assist1 = ""
                assist2 = ""
                ' A delayed penalty stops play at the touch; the flags are reset the same way as
                ' on the icing path.
                If DELAYEDPENALTY = True Then
                    Clockrollspecial()
                    pxp.Text = puckcarrier & " dumps the puck in, where it's touched by " & hraw(129) & "... Time to check the penalty..."
                    Outboardsound()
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
                    Checkclock()
                    ' The pull buttons are hidden only while their caption reads "REPLACE G"; any
                    ' other caption keeps them visible.
                    If vpull.Text = "REPLACE G" Then
                        vpull.Visible = False
                    End If

                    If hpull.Text = "REPLACE G" Then
                        hpull.Visible = False
                    End If
                    PLAYERSELECTOR.Items.Clear()


                    Dim q1 As Integer = 0

                    ' Lists the home rows 0–9 whose name does not start with a space, whose status
                    ' is not OUT and which match none of the four penalty-check names.
                    For q1 = 0 To 9
                        If Homedefense(0, q1).Value.substring(0, 1) <> " " And hdstatus(q1) <> "OUT" And Homedefense(0, q1).Value <> hpen1check And Homedefense(0, q1).Value <> hpen2check And Homedefense(0, q1).Value <> hpen3check And Homedefense(0, q1).Value <> hpen4check Then
                            PLAYERSELECTOR.Items.Add(Homedefense(0, q1).Value)
                        End If

                    Next

                    ' Preselects the listed row with the largest column-3 value. hold starts at
                    ' -1000 and the test is strict, so ties keep the earlier row. Example: values
                    ' 5, 8, 8 select the first 8. If no row qualifies, hold2 stays empty.
                    Dim hold As Integer = -1000
                    Dim hold2 As String = ""
                    For q1 = 0 To 9
                        If Homedefense(0, q1).Value.substring(0, 1) <> " " And hdstatus(q1) <> "OUT" And Homedefense(0, q1).Value <> hpen1check And Homedefense(0, q1).Value <> hpen2check And Homedefense(0, q1).Value <> hpen3check And Homedefense(0, q1).Value <> hpen4check And Homedefense(0, q1).Value <> puckcarrier And CInt(Homedefense(3, q1).Value) > hold Then

                            hold = Homedefense(3, q1).Value
                            hold2 = Homedefense(0, q1).Value

                        End If
                    Next


                    PLAYERSELECTOR.SelectedItem = hold2
                    ' The selector is editable only when the home side is not under CPU control;
                    ' otherwise the preselected row stands.
                    If hcpucontrol = True Then
                        PLAYERSELECTOR.Enabled = False
                    Else
                        PLAYERSELECTOR.Enabled = True
                    End If
                    PLAYERSELECTOR.Visible = True

                End If

            End If
            ' Possession passes to home on every path, icing or not, before SwitchTab2 runs.
            vpossession = False
            SwitchTab2()
        Else

            ' Home dumping mirrors the visitor case with the zones reversed: 1 gives the
            ' behind-the-net text, 2 or 2.5 the dump-in text, and any other zone is a long dump.
            If zone = 1 Then
                pxp.Text = puckcarrier & " has no options and flips it behind the net... gathered by [SELECT] for " & vraw(129) & "..."
            ElseIf zone = 2 Or zone = 2.5 Then
                pxp.Text = puckcarrier & " dumps the puck into the zone... gathered by [SELECT] for " & vraw(129) & "..."

            Else
                ' The visitor power-play flags exempt the home team's long dump from icing.
                If VPOWERPLAY2 = True Or VPOWERPLAY = True Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice... [SELECT] is back to get it for " & vraw(129) & "..."

                ElseIf timedpump < 2 Then
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, they'll wave off the icing... [SELECT] is back to get it for " & vraw(129) & "..."
                Else
                    whistle = True
                    pxp.Text = puckcarrier & " dumps the puck the length of the ice, that'll be icing.  The faceoff will be deep in the " & hraw(129) & " end..."

                End If

            End If


            ' Home icing applies only in zones 3 and 4 and sets faceofflocation 9 and zone 4, the
            ' opposite end from the visitor case.
            If Not VPOWERPLAY = True And Not VPOWERPLAY2 = True And timedpump > 1 And (zone = 3 Or zone = 4) Then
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
                    Checkclock()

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

                    If vpulltime = False Then
                        vclear = True
                    Else
                        actiondice = True
                    End If

                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" Then
                    Checkclock()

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


                    If hpulltime = False Then
                        hclear = True
                    Else
                        actiondice = True
                    End If

                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    Clockrollspecial()
                    pxp.Text = pxp.Text & " Time to check the penalty..."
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
                    Checkclock()
                End If
                assist1 = ""
                assist2 = ""
                puckcarrier = ""
                passdefender = ""


            Else
                ' Without icing the visitor retrieves: the zone becomes 1 and vlobb shows vraw(1)
                ' in the visitorname colours.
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

                ' As on the home side, a delayed penalty ends the play at the first touch instead
                ' of opening the selector.
                If DELAYEDPENALTY = True Then
                    Clockrollspecial()
                    pxp.Text = puckcarrier & " dumps the puck in, where it's touched by " & vraw(129) & "... Time to check the penalty..."
                    Outboardsound()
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
                    Checkclock()
                    If vpull.Text = "REPLACE G" Then
                        vpull.Visible = False
                    End If

                    If hpull.Text = "REPLACE G" Then
                        hpull.Visible = False
                    End If
                    PLAYERSELECTOR.Items.Clear()

                    Dim q1 As Integer = 0
                    ' The same eligibility filter runs over visitordefense, with vdstatus and the
                    ' vpen checks.
                    For q1 = 0 To 9
                        If visitordefense(0, q1).Value.substring(0, 1) <> " " And vdstatus(q1) <> "OUT" And visitordefense(0, q1).Value <> vpen1check And visitordefense(0, q1).Value <> vpen2check And visitordefense(0, q1).Value <> vpen3check And visitordefense(0, q1).Value <> vpen4check Then
                            PLAYERSELECTOR.Items.Add(visitordefense(0, q1).Value)
                        End If

                    Next

                    Dim hold As Integer = -1000
                    Dim hold2 As String = ""

                    ' Same highest-column-3 pick as on the home side: strict comparison, earlier
                    ' row wins ties, empty if none qualifies.
                    For q1 = 0 To 9
                        If visitordefense(0, q1).Value.substring(0, 1) <> " " And vdstatus(q1) <> "OUT" And visitordefense(0, q1).Value <> vpen1check And visitordefense(0, q1).Value <> vpen2check And visitordefense(0, q1).Value <> vpen3check And visitordefense(0, q1).Value <> vpen4check And visitordefense(0, q1).Value <> puckcarrier And CInt(visitordefense(3, q1).Value) > hold Then

                            hold = visitordefense(3, q1).Value
                            hold2 = visitordefense(0, q1).Value

                        End If
                    Next
                    PLAYERSELECTOR.SelectedItem = hold2
                    ' vcpucontrol locks the selector for a CPU-run visitor side.
                    If vcpucontrol = True Then
                        PLAYERSELECTOR.Enabled = False
                    Else
                        PLAYERSELECTOR.Enabled = True
                    End If
                    PLAYERSELECTOR.Visible = True

                End If

            End If
            ' Possession passes to the visitor on every path here, followed by SwitchTab1.
            vpossession = True
            SwitchTab1()

        End If
    End Sub

    ''' <summary>
    ''' Each toggle writes the checkbox state straight into the StopAutoLoad user setting.
    ''' </summary>
    Private Sub StopAutoPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles StopAutoPeriod.CheckedChanged
        My.Settings.StopAutoLoad = StopAutoPeriod.Checked
    End Sub


    ''' <summary>
    ''' Returns the current waveOut volume on a 0–100 scale, the same scale the trackbar uses.
    ''' </summary>
    Private Function GetApplicationVolume() As Integer

        Dim CurrVol As UInteger = 0
        ' IntPtr.Zero is passed as the device handle; the call fills CurrVol with the left level
        ' in the low word and the right level in the high word.
        waveOutGetVolume(IntPtr.Zero, CurrVol)
        ' Only the low word is read, so the result follows the left channel.
        Dim CalcVol As UInteger = (CurrVol And &HFFFF)
        ' Divides by 655.35 and rounds on assignment to Integer. Example: 0x8000 = 32768 gives
        ' 50.0008, returned as 50; 0xFFFF gives 100.
        Dim ReturnVol As Integer = CalcVol / (UInt16.MaxValue / 100)
        Return ReturnVol
    End Function

    ''' <summary>
    ''' Sets the output volume from the trackbar and plays a sample at the new level.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll

        ' Scales the trackbar value by 655.35. Example: 50 gives 32767.5, which rounds to 32768
        ' when stored as UInteger, and GetApplicationVolume reads that back as 50.
        Dim NewVolume As UInteger = ((UInt16.MaxValue / 100) * TrackBar1.Value)

        ' The same level goes into the low word (left) and, shifted 16 bits, into the high word
        ' (right), so both channels match.
        waveOutSetVolume(IntPtr.Zero, CUInt((&HFFFF And NewVolume) Or NewVolume << 16))

        ' Each scroll event plays the shotone resource in the background at the level just set.
        My.Computer.Audio.Play(My.Resources.shotone, AudioPlayMode.Background)
    End Sub
End Class
