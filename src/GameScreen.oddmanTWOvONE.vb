' Resolves a two-on-one pass for whichever side vpossession says has the puck, then either
' continues the rush through oddManTWOvOh or turns the puck over to the defenders. The passer
' named in rushone and the defender named in passdefender are each looked up by name in the roster
' grids. Each lookup takes the rating in column 3 of the row whose column 0 holds that name. A
' strictly higher passer rating keeps the rush going; otherwise the defender becomes puckcarrier,
' possession flips, the defending side's crease or mid-ice label is repainted, the rush names are
' cleared and the delayed-penalty flags are settled. The visitor and home halves mirror each other
' with grids, tabs and labels swapped, so a change to one half usually needs the same change in
' the other.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only through shared form state. vpossession, rushone and passdefender must already be
    ''' set, and the names must be spelled exactly as they appear in column 0 of the grids. The
    ''' method writes back puckcarrier, passdefender, vpossession, the assist and rush names, and
    ''' the event flags that later play logic reads.
    ''' </summary>
    Sub oddmanTWOvONE()
        ' Visitors carry the puck, so the passer's rating comes from the visitor grids and the
        ' defender's rating from the home grids.
        If vpossession = True Then
            'rush1 and rush2 pass back to rush3
            'def pair 3 v off pair 5. check rush1 and rush2's pass rating. 
            '3 possible passers.
            If rushone = visitordefense(0, 0).Value Then
                ' The checks run in order: rows 0 to 9 of visitordefense, then rows 0 to 8 of
                ' visitoroffense, and the first match wins. A name listed twice therefore takes
                ' the earlier row. A name that matches nothing, including an empty rushone, takes
                ' visitoroffense row 9 rather than raising an error.
                vpasserrating = visitordefense(3, 0).Value
            ElseIf rushone = visitordefense(0, 1).Value Then
                vpasserrating = visitordefense(3, 1).Value
            ElseIf rushone = visitordefense(0, 2).Value Then
                vpasserrating = visitordefense(3, 2).Value
            ElseIf rushone = visitordefense(0, 3).Value Then
                vpasserrating = visitordefense(3, 3).Value
            ElseIf rushone = visitordefense(0, 4).Value Then
                vpasserrating = visitordefense(3, 4).Value
            ElseIf rushone = visitordefense(0, 5).Value Then
                vpasserrating = visitordefense(3, 5).Value
            ElseIf rushone = visitordefense(0, 6).Value Then
                vpasserrating = visitordefense(3, 6).Value
            ElseIf rushone = visitordefense(0, 7).Value Then
                vpasserrating = visitordefense(3, 7).Value
            ElseIf rushone = visitordefense(0, 8).Value Then
                vpasserrating = visitordefense(3, 8).Value
            ElseIf rushone = visitordefense(0, 9).Value Then
                vpasserrating = visitordefense(3, 9).Value

            ElseIf rushone = visitoroffense(0, 0).Value Then
                ' The offense grid is reached only after all ten defense rows fail to match, so a
                ' defenseman's rating is always preferred over an offense row with the same name.
                vpasserrating = visitoroffense(3, 0).Value
            ElseIf rushone = visitoroffense(0, 1).Value Then
                vpasserrating = visitoroffense(3, 1).Value
            ElseIf rushone = visitoroffense(0, 2).Value Then
                vpasserrating = visitoroffense(3, 2).Value
            ElseIf rushone = visitoroffense(0, 3).Value Then
                vpasserrating = visitoroffense(3, 3).Value
            ElseIf rushone = visitoroffense(0, 4).Value Then
                vpasserrating = visitoroffense(3, 4).Value
            ElseIf rushone = visitoroffense(0, 5).Value Then
                vpasserrating = visitoroffense(3, 5).Value
            ElseIf rushone = visitoroffense(0, 6).Value Then
                vpasserrating = visitoroffense(3, 6).Value
            ElseIf rushone = visitoroffense(0, 7).Value Then
                vpasserrating = visitoroffense(3, 7).Value
            ElseIf rushone = visitoroffense(0, 8).Value Then
                vpasserrating = visitoroffense(3, 8).Value
            Else : vpasserrating = visitoroffense(3, 9).Value
            End If


            'def pair 4 v off pair 6. check passdefender's pass rating.  
            'for "Home_Defense(0, #).Value" select correct dgv value
            If passdefender = Homedefense(0, 0).Value Then
                ' The defender is searched in Homedefense first and then Homeoffense, by the same
                ' first-match rule. An unmatched name falls through to Homeoffense row 9.
                hdefendrating = Homedefense(3, 0).Value
            ElseIf passdefender = Homedefense(0, 1).Value Then
                hdefendrating = Homedefense(3, 1).Value
            ElseIf passdefender = Homedefense(0, 2).Value Then
                hdefendrating = Homedefense(3, 2).Value
            ElseIf passdefender = Homedefense(0, 3).Value Then
                hdefendrating = Homedefense(3, 3).Value
            ElseIf passdefender = Homedefense(0, 4).Value Then
                hdefendrating = Homedefense(3, 4).Value
            ElseIf passdefender = Homedefense(0, 5).Value Then
                hdefendrating = Homedefense(3, 5).Value
            ElseIf passdefender = Homedefense(0, 6).Value Then
                hdefendrating = Homedefense(3, 6).Value
            ElseIf passdefender = Homedefense(0, 7).Value Then
                hdefendrating = Homedefense(3, 7).Value
            ElseIf passdefender = Homedefense(0, 8).Value Then
                hdefendrating = Homedefense(3, 8).Value
            ElseIf passdefender = Homedefense(0, 9).Value Then
                hdefendrating = Homedefense(3, 9).Value

            ElseIf passdefender = Homeoffense(0, 0).Value Then
                hdefendrating = Homeoffense(3, 0).Value
            ElseIf passdefender = Homeoffense(0, 1).Value Then
                hdefendrating = Homeoffense(3, 1).Value
            ElseIf passdefender = Homeoffense(0, 2).Value Then
                hdefendrating = Homeoffense(3, 2).Value
            ElseIf passdefender = Homeoffense(0, 3).Value Then
                hdefendrating = Homeoffense(3, 3).Value
            ElseIf passdefender = Homeoffense(0, 4).Value Then
                hdefendrating = Homeoffense(3, 4).Value
            ElseIf passdefender = Homeoffense(0, 5).Value Then
                hdefendrating = Homeoffense(3, 5).Value
            ElseIf passdefender = Homeoffense(0, 6).Value Then
                hdefendrating = Homeoffense(3, 6).Value
            ElseIf passdefender = Homeoffense(0, 7).Value Then
                hdefendrating = Homeoffense(3, 7).Value
            ElseIf passdefender = Homeoffense(0, 8).Value Then
                hdefendrating = Homeoffense(3, 8).Value
            Else : hdefendrating = Homeoffense(3, 9).Value
            End If

            'visitor_pair5 and vsitor_pair6 rating v home_pair3
            If vpasserrating > hdefendrating Then
                ' The comparison is strict, so ties go to the defender. A passer rating of 8
                ' against a defender rating of 6 calls oddManTWOvOh, while 7 against 7 falls to
                ' the turnover branch. After oddManTWOvOh returns, nothing else in this method
                ' runs for the visitor side.
                Call oddManTWOvOh()
            Else
                ' Assigning pxp.Text replaces whatever play text was showing rather than appending
                ' to it. Only the whistle line further down appends to this message.
                pxp.Text = "..." & "and " & passdefender & " breaks up the play and takes the puck! What a play by " & passdefender & "!"
                Call Passsound()
                ' The roles swap. The defender now carries the puck, and the former passer's name
                ' moves into passdefender. That is the only place the passer's name survives once
                ' rushone is cleared below.
                puckcarrier = passdefender
                passdefender = rushone
                ' Both assist names are emptied, so no passes from the failed rush carry over to
                ' the new carrier's side.
                assist1 = ""
                assist2 = ""
                ' SwitchTab2 runs before vpossession is set to False, so SwitchTab2 still sees the
                ' visitors as holding the puck when it executes.
                Call SwitchTab2()
                vpossession = False
                ' Only one label is repainted, and hcrease is checked before hmid. If neither
                ' label is visible, no text changes and actiondice keeps whatever value it already
                ' had.
                If hcrease.Visible = True Then
                    hcrease.BackColor = homename.BackColor
                    hcrease.ForeColor = homename.ForeColor
                    hcrease.Text = hraw(1)
                    actiondice = True
                ElseIf hmid.Visible = True Then
                    hmid.BackColor = homename.BackColor
                    hmid.ForeColor = homename.ForeColor
                    hmid.Text = hraw(1)
                    actiondice = True
                End If
                ' The infractor and all three rush names are cleared so the next play does not
                ' reuse the names from this rush.
                infractor = ""
                rushone = ""
                rushtwo = ""
                rushthree = ""
                'absorb event result and check for specials
                If aftershot = True Then
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" And vpulltime = False Then
                    ' This branch needs several conditions together: no delayed penalty, delpengo
                    ' set, visitors holding the puck, either home power play active, zone below 3,
                    ' a clock other than "00:00", and vpulltime False. When all hold, every event
                    ' flag is reset and delpengo is consumed. When aftershot is True, the empty
                    ' branch above leaves every flag, delpengo included, untouched.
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
                    ' Among the flags this branch touches, vclear is the only one set to True;
                    ' every other flag it assigns is cleared.
                    vclear = True
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" And hpulltime = False Then
                    ' This is the mirror case: home holds the puck, a visitor power play is
                    ' active, the zone is above 2 and hpulltime is False. The same flags are
                    ' cleared, and hclear is set instead of vclear.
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
                    hclear = True
                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    ' With a delayed penalty pending and delpengo set, play is stopped. The clock
                    ' is advanced through Clockrollspecial and the whistle text is appended to the
                    ' turnover message. Both pull flags are cleared and their labels hidden, and
                    ' the event flags are reset. This branch does not clear delpengo. Any case not
                    ' matched by the branches above only clears delpengo.
                    Call Clockrollspecial()
                    pxp.Text = pxp.Text & " There's the whistle..."
                    Call Touchwhistle()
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
                Else : delpengo = False
                End If
            End If
        Else
            'rush1 and rush2 pass back to rush3
            'def pair 4 v off pair 6. check rush1 and rush2's pass rating. 
            '3 possible passers.
            If rushone = Homedefense(0, 0).Value Then
                ' Home carries the puck. The passer is looked up in Homedefense rows 0 to 9, then
                ' Homeoffense rows 0 to 8. An unmatched or empty rushone takes Homeoffense row 9.
                hpasserrating = Homedefense(3, 0).Value
            ElseIf rushone = Homedefense(0, 1).Value Then
                hpasserrating = Homedefense(3, 1).Value
            ElseIf rushone = Homedefense(0, 2).Value Then
                hpasserrating = Homedefense(3, 2).Value
            ElseIf rushone = Homedefense(0, 3).Value Then
                hpasserrating = Homedefense(3, 3).Value
            ElseIf rushone = Homedefense(0, 4).Value Then
                hpasserrating = Homedefense(3, 4).Value
            ElseIf rushone = Homedefense(0, 5).Value Then
                hpasserrating = Homedefense(3, 5).Value
            ElseIf rushone = Homedefense(0, 6).Value Then
                hpasserrating = Homedefense(3, 6).Value
            ElseIf rushone = Homedefense(0, 7).Value Then
                hpasserrating = Homedefense(3, 7).Value
            ElseIf rushone = Homedefense(0, 8).Value Then
                hpasserrating = Homedefense(3, 8).Value
            ElseIf rushone = Homedefense(0, 9).Value Then
                hpasserrating = Homedefense(3, 9).Value

            ElseIf rushone = Homeoffense(0, 0).Value Then
                hpasserrating = Homeoffense(3, 0).Value
            ElseIf rushone = Homeoffense(0, 1).Value Then
                hpasserrating = Homeoffense(3, 1).Value
            ElseIf rushone = Homeoffense(0, 2).Value Then
                hpasserrating = Homeoffense(3, 2).Value
            ElseIf rushone = Homeoffense(0, 3).Value Then
                hpasserrating = Homeoffense(3, 3).Value
            ElseIf rushone = Homeoffense(0, 4).Value Then
                hpasserrating = Homeoffense(3, 4).Value
            ElseIf rushone = Homeoffense(0, 5).Value Then
                hpasserrating = Homeoffense(3, 5).Value
            ElseIf rushone = Homeoffense(0, 6).Value Then
                hpasserrating = Homeoffense(3, 6).Value
            ElseIf rushone = Homeoffense(0, 7).Value Then
                hpasserrating = Homeoffense(3, 7).Value
            ElseIf rushone = Homeoffense(0, 8).Value Then
                hpasserrating = Homeoffense(3, 8).Value
            Else : hpasserrating = Homeoffense(3, 9).Value
            End If


            'def pair 3 v off pair 5. check passdefender's pass rating.
            'for "Visitor_Defense(0, #).Value" select correct dgv value
            If passdefender = visitordefense(0, 0).Value Then
                ' The visitor defense grid is searched before the visitor offense grid, and an
                ' unmatched name takes visitoroffense row 9.
                vdefendrating = visitordefense(3, 0).Value
            ElseIf passdefender = visitordefense(0, 1).Value Then
                vdefendrating = visitordefense(3, 1).Value
            ElseIf passdefender = visitordefense(0, 2).Value Then
                vdefendrating = visitordefense(3, 2).Value
            ElseIf passdefender = visitordefense(0, 3).Value Then
                vdefendrating = visitordefense(3, 3).Value
            ElseIf passdefender = visitordefense(0, 4).Value Then
                vdefendrating = visitordefense(3, 4).Value
            ElseIf passdefender = visitordefense(0, 5).Value Then
                vdefendrating = visitordefense(3, 5).Value
            ElseIf passdefender = visitordefense(0, 6).Value Then
                vdefendrating = visitordefense(3, 6).Value
            ElseIf passdefender = visitordefense(0, 7).Value Then
                vdefendrating = visitordefense(3, 7).Value
            ElseIf passdefender = visitordefense(0, 8).Value Then
                vdefendrating = visitordefense(3, 8).Value
            ElseIf passdefender = visitordefense(0, 9).Value Then
                vdefendrating = visitordefense(3, 9).Value

            ElseIf passdefender = visitoroffense(0, 0).Value Then
                vdefendrating = visitoroffense(3, 0).Value
            ElseIf passdefender = visitoroffense(0, 1).Value Then
                vdefendrating = visitoroffense(3, 1).Value
            ElseIf passdefender = visitoroffense(0, 2).Value Then
                vdefendrating = visitoroffense(3, 2).Value
            ElseIf passdefender = visitoroffense(0, 3).Value Then
                vdefendrating = visitoroffense(3, 3).Value
            ElseIf passdefender = visitoroffense(0, 4).Value Then
                vdefendrating = visitoroffense(3, 4).Value
            ElseIf passdefender = visitoroffense(0, 5).Value Then
                vdefendrating = visitoroffense(3, 5).Value
            ElseIf passdefender = visitoroffense(0, 6).Value Then
                vdefendrating = visitoroffense(3, 6).Value
            ElseIf passdefender = visitoroffense(0, 7).Value Then
                vdefendrating = visitoroffense(3, 7).Value
            ElseIf passdefender = visitoroffense(0, 8).Value Then
                vdefendrating = visitoroffense(3, 8).Value
            Else : vdefendrating = visitoroffense(3, 9).Value
            End If

            'home_pair5 and home_pair6 rating v vsitor_pair3
            If hpasserrating > vdefendrating Then
                ' The same strict rule applies: the home passer must beat the visitor defender
                ' outright, and a tie turns the puck over.
                Call oddManTWOvOh()
            Else
                ' The turnover message is identical to the visitor-side one. The swap of
                ' puckcarrier and passdefender and the clearing of assists also match the visitor
                ' side.
                pxp.Text = "..." & "and " & passdefender & " breaks up the play and takes the puck! What a play by " & passdefender & "!"
                Call Passsound()
                puckcarrier = passdefender
                passdefender = rushone
                assist1 = ""
                assist2 = ""
                ' SwitchTab1 runs while vpossession is still False, and only afterwards is
                ' possession handed to the visitors.
                Call SwitchTab1()
                vpossession = True
                ' vcrease is checked before vmid, and each uses the visitor name label's colours
                ' and vraw(1). If neither label is visible, actiondice is left unchanged.
                If vcrease.Visible = True Then
                    vcrease.BackColor = visitorname.BackColor
                    vcrease.ForeColor = visitorname.ForeColor
                    vcrease.Text = vraw(1)
                    actiondice = True
                ElseIf vmid.Visible = True Then
                    vmid.BackColor = visitorname.BackColor
                    vmid.ForeColor = visitorname.ForeColor
                    vmid.Text = vraw(1)
                    actiondice = True
                End If
                ' The infractor and rush names are cleared here as well, so the next play starts
                ' without these names.
                infractor = ""
                rushone = ""
                rushtwo = ""
                rushthree = ""

                'absorb event result and check for specials
                If aftershot = True Then
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = True And (HPOWERPLAY = True Or HPOWERPLAY2 = True) And zone < 3 And time <> "00:00" And vpulltime = False Then
                    ' These flag resets and the vclear and hclear outcomes match the visitor half
                    ' exactly, so edits to this block should be copied to both halves.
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
                    vclear = True
                ElseIf DELAYEDPENALTY = False And delpengo = True And vpossession = False And (VPOWERPLAY = True Or VPOWERPLAY2 = True) And zone > 2 And time <> "00:00" And hpulltime = False Then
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
                    hclear = True
                ElseIf DELAYEDPENALTY = True And delpengo = True Then
                    ' This is the same whistle handling as in the visitor half. It appends to pxp,
                    ' clears both pull flags and labels, resets the event flags, and leaves
                    ' delpengo as it was.
                    Call Clockrollspecial()
                    pxp.Text = pxp.Text & " There's the whistle..."
                    Call Touchwhistle()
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
                Else : delpengo = False
                End If
            End If
        End If

    End Sub
End Class
