Imports System.ComponentModel

Partial Public Class Developer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Develops every entered visiting skater and goalie from last season's figures in the form,
    ''' then rebuilds both skater grids from one combined sort. Skaters pass through Hiddendatagrid
    ''' as twenty rows: forward slots 0 to 9 first, then defence slots 0 to 9. Goalies are changed
    ''' in place in visitorgoalie. Each CInt below needs numeric text in its field, since CInt
    ''' throws on text that is not a number.
    ''' </summary>
    Private Sub DEVELOPBUTTON_Click(sender As Object, e As EventArgs) Handles DEVELOPBUTTON.Click
        ' Only the plus/minus fields are forced to a number here. A blank or non-numeric entry
        ' becomes "0", so the CInt on each PLUS value further down reads zero.
        If Not IsNumeric(voPLUS0.Text) Then voPLUS0.Text = 0
        If Not IsNumeric(voPLUS1.Text) Then voPLUS1.Text = 0
        If Not IsNumeric(voPLUS2.Text) Then voPLUS2.Text = 0
        If Not IsNumeric(voPLUS3.Text) Then voPLUS3.Text = 0
        If Not IsNumeric(voPLUS4.Text) Then voPLUS4.Text = 0
        If Not IsNumeric(voPLUS5.Text) Then voPLUS5.Text = 0
        If Not IsNumeric(voPLUS6.Text) Then voPLUS6.Text = 0
        If Not IsNumeric(voPLUS7.Text) Then voPLUS7.Text = 0
        If Not IsNumeric(voPLUS8.Text) Then voPLUS8.Text = 0
        If Not IsNumeric(voPLUS9.Text) Then voPLUS9.Text = 0
        ' Same treatment for the defence plus/minus fields.
        If Not IsNumeric(vdPLUS0.Text) Then vdPLUS0.Text = 0
        If Not IsNumeric(vdPLUS1.Text) Then vdPLUS1.Text = 0
        If Not IsNumeric(vdPLUS2.Text) Then vdPLUS2.Text = 0
        If Not IsNumeric(vdPLUS3.Text) Then vdPLUS3.Text = 0
        If Not IsNumeric(vdPLUS4.Text) Then vdPLUS4.Text = 0
        If Not IsNumeric(vdPLUS5.Text) Then vdPLUS5.Text = 0
        If Not IsNumeric(vdPLUS6.Text) Then vdPLUS6.Text = 0
        If Not IsNumeric(vdPLUS7.Text) Then vdPLUS7.Text = 0
        If Not IsNumeric(vdPLUS8.Text) Then vdPLUS8.Text = 0
        If Not IsNumeric(vdPLUS9.Text) Then vdPLUS9.Text = 0

        ' iSH totals the SH column of every entered skater, forwards and defence together. It is
        ' the denominator for each skater's 3% shot-share test. Slots with a blank name are left
        ' out, which is the same test the develop blocks use, so the total and the developed rows
        ' agree on who counts.
        Dim iSH As Integer = 0
        Dim iPTS As Integer = 0
        ' iGP is the divisor for the 70% games-played test. vraw(4) is read again for the penalty
        ' scaling, so both rely on the same number.
        Dim iGP As Integer = CInt(vraw(4))
        ' f totals the SH column of the entered goalies only. A goalie needs a quarter of it to
        ' have column 3 changed.
        Dim f As Integer = 0
        If String.IsNullOrWhiteSpace(voname0.Text) Then
        Else
            iSH += CInt(voSH0.Text)
            iPTS += CInt(voPTS0.Text)
        End If
        If String.IsNullOrWhiteSpace(voname1.Text) Then
        Else
            iSH += CInt(voSH1.Text)
            iPTS += CInt(voPTS1.Text)
        End If
        If String.IsNullOrWhiteSpace(voname2.Text) Then
        Else
            iSH += CInt(voSH2.Text)
            iPTS += CInt(voPTS2.Text)
        End If
        If String.IsNullOrWhiteSpace(voname3.Text) Then
        Else
            iSH += CInt(voSH3.Text)
            iPTS += CInt(voPTS3.Text)
        End If
        If String.IsNullOrWhiteSpace(voname4.Text) Then
        Else
            iSH += CInt(voSH4.Text)
            iPTS += CInt(voPTS4.Text)
        End If
        If String.IsNullOrWhiteSpace(voname5.Text) Then
        Else
            iSH += CInt(voSH5.Text)
            iPTS += CInt(voPTS5.Text)
        End If
        If String.IsNullOrWhiteSpace(voname6.Text) Then
        Else
            iSH += CInt(voSH6.Text)
            iPTS += CInt(voPTS6.Text)
        End If
        If String.IsNullOrWhiteSpace(voname7.Text) Then
        Else
            iSH += CInt(voSH7.Text)
            iPTS += CInt(voPTS7.Text)
        End If
        If String.IsNullOrWhiteSpace(voname8.Text) Then
        Else
            iSH += CInt(voSH8.Text)
            iPTS += CInt(voPTS8.Text)
        End If
        If String.IsNullOrWhiteSpace(voname9.Text) Then
        Else
            iSH += CInt(voSH9.Text)
            iPTS += CInt(voPTS9.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname0.Text) Then
        Else
            iSH += CInt(vdSH0.Text)
            iPTS += CInt(vdPTS0.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname1.Text) Then
        Else
            iSH += CInt(vdSH1.Text)
            iPTS += CInt(vdPTS1.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname2.Text) Then
        Else
            iSH += CInt(vdSH2.Text)
            iPTS += CInt(vdPTS2.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname3.Text) Then
        Else
            iSH += CInt(vdSH3.Text)
            iPTS += CInt(vdPTS3.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname4.Text) Then
        Else
            iSH += CInt(vdSH4.Text)
            iPTS += CInt(vdPTS4.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname5.Text) Then
        Else
            iSH += CInt(vdSH5.Text)
            iPTS += CInt(vdPTS5.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname6.Text) Then
        Else
            iSH += CInt(vdSH6.Text)
            iPTS += CInt(vdPTS6.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname7.Text) Then
        Else
            iSH += CInt(vdSH7.Text)
            iPTS += CInt(vdPTS7.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname8.Text) Then
        Else
            iSH += CInt(vdSH8.Text)
            iPTS += CInt(vdPTS8.Text)
        End If
        If String.IsNullOrWhiteSpace(vdname9.Text) Then
        Else
            iSH += CInt(vdSH9.Text)
            iPTS += CInt(vdPTS9.Text)
        End If
        ' Goalie shots go into f, never into iSH, so goalies do not affect the skater shot-share
        ' test.
        If String.IsNullOrWhiteSpace(vgname0.Text) Then
        Else
            f += CInt(vgSH0.Text)
        End If
        If String.IsNullOrWhiteSpace(vgname1.Text) Then
        Else
            f += CInt(vgSH1.Text)
        End If
        If String.IsNullOrWhiteSpace(vgname2.Text) Then
        Else
            f += CInt(vgSH2.Text)
        End If


        '-----VISITOR OFFENSE----(developed, renumbered, and added to hidden table)
        '0--------------------
        Dim iDIVD As Integer = 4
        ' iDIVS and iDIVD weight the running average new = (old * iDIVS + season) / iDIVD. The
        ' pair is 2 and 3 under 23, and 3 and 4 otherwise. Every block sets both in every branch
        ' before using them, so nothing carries over from the previous player, and the starting
        ' values here are never read.
        Dim iDIVS As Integer = 3
        ' A blank name means there are no season figures for this slot. The grid row is copied
        ' across unchanged, so Hiddendatagrid still gets exactly one row per slot and the forwards
        ' stay in rows 0 to 9.
        If String.IsNullOrWhiteSpace(voname0.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 0).Value, visitoroffense(1, 0).Value, visitoroffense(2, 0).Value, visitoroffense(3, 0).Value, visitoroffense(4, 0).Value, visitoroffense(5, 0).Value, visitoroffense(6, 0).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            ' Column 6 holds the age. Empty text marks a player with no age, who gets the 3 and 4
            ' weights and keeps an empty age on output. The age tested here is last season's; the
            ' new age is only written when the row is built.
            If visitoroffense(6, 0).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 0).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' The season figure is G/SH as a percentage. Example at age 25: iSV 10 with 12 goals
            ' on 100 shots gives (10 * 3 + 12) / 4 = 10.5, rounded away from zero to 11. Under 23
            ' the same season gives (10 * 2 + 12) / 3 = 10.67, also 11.
            Dim iSV As Integer = visitoroffense(3, 0).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            ' / between two Integers gives a Double in VB, so the share is compared as a fraction:
            ' with 2000 team shots the player needs 60. With a positive team total, passing the
            ' test also means voSH0 is above zero, so the G/SH division inside never divides by
            ' zero.
            If CInt(voSH0.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG0.Text) / CInt(voSH0.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                ' The cap applies only to values developed here, so 19 is the most a rating can be
                ' raised to. A stored value above 19 is kept when the share test fails.
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            ' iP0, iP1 and iP5 come from columns 2, 4 and 5 and move together only when the player
            ' dressed for at least 70% of the games. This test is separate from the shot share, so
            ' a player may develop one group and not the other.
            Dim iP0 As Integer = visitoroffense(2, 0).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 0).Value
            Dim iP5 As Integer = visitoroffense(5, 0).Value
            ' Example: with iGP 82 the bar is 57.4 games, so 58 passes and 57 does not.
            If CInt(voGP0.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                ' Example at age 25: iP0 20 with 40 points gives (20 * 3 + 40) / 4 = 25.
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS0.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                ' Plus/minus may be negative, so iP1 can go below zero. Example: iP1 2 with -10 at
                ' age 25 gives (6 - 10) / 4 = -1.
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS0.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                ' Penalty minutes are scaled to an 82-game pace before averaging: 20 minutes in a
                ' 41-game season count as 40. 82 / CInt(vraw(4)) is Double division, so uneven
                ' season lengths keep their fraction.
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM0.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            ' A player with no age is written back with an empty age and never reaches the
            ' long-service cap below.
            If visitoroffense(6, 0).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 0).Value, visitoroffense(1, 0).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' The cap tests the age before this season's increment, so a 28-year-old going to
                ' 29 still develops freely this time. Above 28, each of the four values may fall
                ' but never rise past its value before this click. A rise from 20 to 25 stays 20;
                ' a drop to 18 is kept.
                If CInt(visitoroffense(6, 0).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 0).Value) Then iP0 = visitoroffense(2, 0).Value
                    If iSV > CInt(visitoroffense(3, 0).Value) Then iSV = visitoroffense(3, 0).Value
                    If iP1 > CInt(visitoroffense(4, 0).Value) Then iP1 = visitoroffense(4, 0).Value
                    If iP5 > CInt(visitoroffense(5, 0).Value) Then iP5 = visitoroffense(5, 0).Value
                End If
                ' The age goes out one year older. Columns 0 and 1 are copied as they stand.
                Dim row As String() = New String() {visitoroffense(0, 0).Value, visitoroffense(1, 0).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 0).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If

        '1--------------------
        If String.IsNullOrWhiteSpace(voname1.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 1).Value, visitoroffense(1, 1).Value, visitoroffense(2, 1).Value, visitoroffense(3, 1).Value, visitoroffense(4, 1).Value, visitoroffense(5, 1).Value, visitoroffense(6, 1).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 1).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 1).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same 3% shot share, same weights and same cap of 19 as forward 0.
            Dim iSV As Integer = visitoroffense(3, 1).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH1.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG1.Text) / CInt(voSH1.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 1).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 1).Value
            Dim iP5 As Integer = visitoroffense(5, 1).Value
            If CInt(voGP1.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS1.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS1.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM1.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 1).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 1).Value, visitoroffense(1, 1).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap as for forward 0. It reads the age before the increment, and
                ' the four values may only hold or fall.
                If CInt(visitoroffense(6, 1).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 1).Value) Then iP0 = visitoroffense(2, 1).Value
                    If iSV > CInt(visitoroffense(3, 1).Value) Then iSV = visitoroffense(3, 1).Value
                    If iP1 > CInt(visitoroffense(4, 1).Value) Then iP1 = visitoroffense(4, 1).Value
                    If iP5 > CInt(visitoroffense(5, 1).Value) Then iP5 = visitoroffense(5, 1).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 1).Value, visitoroffense(1, 1).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 1).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If

        '2--------------------
        If String.IsNullOrWhiteSpace(voname2.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 2).Value, visitoroffense(1, 2).Value, visitoroffense(2, 2).Value, visitoroffense(3, 2).Value, visitoroffense(4, 2).Value, visitoroffense(5, 2).Value, visitoroffense(6, 2).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 2).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 2).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Shot-share test against the combined iSH, capped at 19 when developed.
            Dim iSV As Integer = visitoroffense(3, 2).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH2.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG2.Text) / CInt(voSH2.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 2).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 2).Value
            Dim iP5 As Integer = visitoroffense(5, 2).Value
            If CInt(voGP2.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS2.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS2.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM2.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 2).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 2).Value, visitoroffense(1, 2).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over 28 before the increment: developed values are held at or below the previous
                ' season's.
                If CInt(visitoroffense(6, 2).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 2).Value) Then iP0 = visitoroffense(2, 2).Value
                    If iSV > CInt(visitoroffense(3, 2).Value) Then iSV = visitoroffense(3, 2).Value
                    If iP1 > CInt(visitoroffense(4, 2).Value) Then iP1 = visitoroffense(4, 2).Value
                    If iP5 > CInt(visitoroffense(5, 2).Value) Then iP5 = visitoroffense(5, 2).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 2).Value, visitoroffense(1, 2).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 2).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If

        '3--------------------
        If String.IsNullOrWhiteSpace(voname3.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 3).Value, visitoroffense(1, 3).Value, visitoroffense(2, 3).Value, visitoroffense(3, 3).Value, visitoroffense(4, 3).Value, visitoroffense(5, 3).Value, visitoroffense(6, 3).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 3).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 3).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same share rule as the other forwards. A failed test leaves column 3 as it was, even
            ' above 19.
            Dim iSV As Integer = visitoroffense(3, 3).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH3.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG3.Text) / CInt(voSH3.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 3).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 3).Value
            Dim iP5 As Integer = visitoroffense(5, 3).Value
            If CInt(voGP3.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS3.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS3.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM3.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 3).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 3).Value, visitoroffense(1, 3).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap: no value may rise for a player whose stored age is over 28.
                If CInt(visitoroffense(6, 3).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 3).Value) Then iP0 = visitoroffense(2, 3).Value
                    If iSV > CInt(visitoroffense(3, 3).Value) Then iSV = visitoroffense(3, 3).Value
                    If iP1 > CInt(visitoroffense(4, 3).Value) Then iP1 = visitoroffense(4, 3).Value
                    If iP5 > CInt(visitoroffense(5, 3).Value) Then iP5 = visitoroffense(5, 3).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 3).Value, visitoroffense(1, 3).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 3).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If

        '4--------------------
        If String.IsNullOrWhiteSpace(voname4.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 4).Value, visitoroffense(1, 4).Value, visitoroffense(2, 4).Value, visitoroffense(3, 4).Value, visitoroffense(4, 4).Value, visitoroffense(5, 4).Value, visitoroffense(6, 4).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 4).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 4).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' 3% of all skater shots, forwards and defence alike, is needed to move iSV.
            Dim iSV As Integer = visitoroffense(3, 4).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH4.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG4.Text) / CInt(voSH4.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 4).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 4).Value
            Dim iP5 As Integer = visitoroffense(5, 4).Value
            If CInt(voGP4.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS4.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS4.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM4.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 4).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 4).Value, visitoroffense(1, 4).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Same over-28 ceiling as forward 0, tested on last season's age.
                If CInt(visitoroffense(6, 4).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 4).Value) Then iP0 = visitoroffense(2, 4).Value
                    If iSV > CInt(visitoroffense(3, 4).Value) Then iSV = visitoroffense(3, 4).Value
                    If iP1 > CInt(visitoroffense(4, 4).Value) Then iP1 = visitoroffense(4, 4).Value
                    If iP5 > CInt(visitoroffense(5, 4).Value) Then iP5 = visitoroffense(5, 4).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 4).Value, visitoroffense(1, 4).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 4).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '5--------------------
        If String.IsNullOrWhiteSpace(voname5.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 5).Value, visitoroffense(1, 5).Value, visitoroffense(2, 5).Value, visitoroffense(3, 5).Value, visitoroffense(4, 5).Value, visitoroffense(5, 5).Value, visitoroffense(6, 5).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 5).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 5).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same shot-share rule and 19 cap as forward 0.
            Dim iSV As Integer = visitoroffense(3, 5).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH5.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG5.Text) / CInt(voSH5.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 5).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 5).Value
            Dim iP5 As Integer = visitoroffense(5, 5).Value
            If CInt(voGP5.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS5.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS5.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM5.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 5).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 5).Value, visitoroffense(1, 5).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Values can only hold or fall past age 28.
                If CInt(visitoroffense(6, 5).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 5).Value) Then iP0 = visitoroffense(2, 5).Value
                    If iSV > CInt(visitoroffense(3, 5).Value) Then iSV = visitoroffense(3, 5).Value
                    If iP1 > CInt(visitoroffense(4, 5).Value) Then iP1 = visitoroffense(4, 5).Value
                    If iP5 > CInt(visitoroffense(5, 5).Value) Then iP5 = visitoroffense(5, 5).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 5).Value, visitoroffense(1, 5).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 5).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '6--------------------
        If String.IsNullOrWhiteSpace(voname6.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 6).Value, visitoroffense(1, 6).Value, visitoroffense(2, 6).Value, visitoroffense(3, 6).Value, visitoroffense(4, 6).Value, visitoroffense(5, 6).Value, visitoroffense(6, 6).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 6).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 6).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Shot share is measured against the combined skater total iSH.
            Dim iSV As Integer = visitoroffense(3, 6).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH6.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG6.Text) / CInt(voSH6.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 6).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 6).Value
            Dim iP5 As Integer = visitoroffense(5, 6).Value
            If CInt(voGP6.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS6.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS6.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM6.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 6).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 6).Value, visitoroffense(1, 6).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over-28 ceiling as for forward 0.
                If CInt(visitoroffense(6, 6).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 6).Value) Then iP0 = visitoroffense(2, 6).Value
                    If iSV > CInt(visitoroffense(3, 6).Value) Then iSV = visitoroffense(3, 6).Value
                    If iP1 > CInt(visitoroffense(4, 6).Value) Then iP1 = visitoroffense(4, 6).Value
                    If iP5 > CInt(visitoroffense(5, 6).Value) Then iP5 = visitoroffense(5, 6).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 6).Value, visitoroffense(1, 6).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 6).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '7--------------------
        If String.IsNullOrWhiteSpace(voname7.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 7).Value, visitoroffense(1, 7).Value, visitoroffense(2, 7).Value, visitoroffense(3, 7).Value, visitoroffense(4, 7).Value, visitoroffense(5, 7).Value, visitoroffense(6, 7).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 7).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 7).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same 3% rule and cap of 19.
            Dim iSV As Integer = visitoroffense(3, 7).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams.
            If CInt(voSH7.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG7.Text) / CInt(voSH7.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 7).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 7).Value
            Dim iP5 As Integer = visitoroffense(5, 7).Value
            If CInt(voGP7.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS7.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS7.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM7.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 7).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 7).Value, visitoroffense(1, 7).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap, tested before the age is raised.
                If CInt(visitoroffense(6, 7).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 7).Value) Then iP0 = visitoroffense(2, 7).Value
                    If iSV > CInt(visitoroffense(3, 7).Value) Then iSV = visitoroffense(3, 7).Value
                    If iP1 > CInt(visitoroffense(4, 7).Value) Then iP1 = visitoroffense(4, 7).Value
                    If iP5 > CInt(visitoroffense(5, 7).Value) Then iP5 = visitoroffense(5, 7).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 7).Value, visitoroffense(1, 7).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 7).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '8--------------------
        If String.IsNullOrWhiteSpace(voname8.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 8).Value, visitoroffense(1, 8).Value, visitoroffense(2, 8).Value, visitoroffense(3, 8).Value, visitoroffense(4, 8).Value, visitoroffense(5, 8).Value, visitoroffense(6, 8).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 8).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 8).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same shot-share rule as forward 0.
            Dim iSV As Integer = visitoroffense(3, 8).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH8.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG8.Text) / CInt(voSH8.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 8).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 8).Value
            Dim iP5 As Integer = visitoroffense(5, 8).Value
            If CInt(voGP8.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS8.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS8.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM8.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 8).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 8).Value, visitoroffense(1, 8).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over 28, the new values may not exceed the old ones.
                If CInt(visitoroffense(6, 8).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 8).Value) Then iP0 = visitoroffense(2, 8).Value
                    If iSV > CInt(visitoroffense(3, 8).Value) Then iSV = visitoroffense(3, 8).Value
                    If iP1 > CInt(visitoroffense(4, 8).Value) Then iP1 = visitoroffense(4, 8).Value
                    If iP5 > CInt(visitoroffense(5, 8).Value) Then iP5 = visitoroffense(5, 8).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 8).Value, visitoroffense(1, 8).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 8).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '9--------------------
        If String.IsNullOrWhiteSpace(voname9.Text) Then   'not entered yet
            Dim row As String() = New String() {visitoroffense(0, 9).Value, visitoroffense(1, 9).Value, visitoroffense(2, 9).Value, visitoroffense(3, 9).Value, visitoroffense(4, 9).Value, visitoroffense(5, 9).Value, visitoroffense(6, 9).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitoroffense(6, 9).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitoroffense(6, 9).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Last forward slot. It fills row 9 of Hiddendatagrid before the defence rows begin.
            Dim iSV As Integer = visitoroffense(3, 9).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(voSH9.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(voG9.Text) / CInt(voSH9.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitoroffense(2, 9).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitoroffense(4, 9).Value
            Dim iP5 As Integer = visitoroffense(5, 9).Value
            If CInt(voGP9.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(voPTS9.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(voPLUS9.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(voPIM9.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitoroffense(6, 9).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitoroffense(0, 9).Value, visitoroffense(1, 9).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Same long-service cap as forward 0.
                If CInt(visitoroffense(6, 9).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitoroffense(2, 9).Value) Then iP0 = visitoroffense(2, 9).Value
                    If iSV > CInt(visitoroffense(3, 9).Value) Then iSV = visitoroffense(3, 9).Value
                    If iP1 > CInt(visitoroffense(4, 9).Value) Then iP1 = visitoroffense(4, 9).Value
                    If iP5 > CInt(visitoroffense(5, 9).Value) Then iP5 = visitoroffense(5, 9).Value
                End If
                Dim row As String() = New String() {visitoroffense(0, 9).Value, visitoroffense(1, 9).Value, iP0, iSV, iP1, iP5, CInt(visitoroffense(6, 9).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If

        '-----VISITOR DEFENSE----(developed, renumbered, and added to hidden table)
        '0--------------------
        If String.IsNullOrWhiteSpace(vdname0.Text) Then   'not entered yet
            ' Defence rows follow the ten forward rows, so defence slots 0 to 9 land in rows 10 to
            ' 19 of Hiddendatagrid before the sort.
            Dim row As String() = New String() {visitordefense(0, 0).Value, visitordefense(1, 0).Value, visitordefense(2, 0).Value, visitordefense(3, 0).Value, visitordefense(4, 0).Value, visitordefense(5, 0).Value, visitordefense(6, 0).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 0).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 0).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' The same 3% rule, cap of 19 and weights apply as for forwards.
            Dim iSV As Integer = visitordefense(3, 0).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            ' The share is of the same combined iSH, so defence and forwards are measured against
            ' one shot total.
            If CInt(vdSH0.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG0.Text) / CInt(vdSH0.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 0).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 0).Value
            Dim iP5 As Integer = visitordefense(5, 0).Value
            ' The same 70% games bar applies. Penalty minutes are scaled to an 82-game pace as for
            ' forwards.
            If CInt(vdGP0.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS0.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS0.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM0.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 0).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 0).Value, visitordefense(1, 0).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap as for forwards: age over 28 before the increment, and values
                ' may only hold or fall.
                If CInt(visitordefense(6, 0).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 0).Value) Then iP0 = visitordefense(2, 0).Value
                    If iSV > CInt(visitordefense(3, 0).Value) Then iSV = visitordefense(3, 0).Value
                    If iP1 > CInt(visitordefense(4, 0).Value) Then iP1 = visitordefense(4, 0).Value
                    If iP5 > CInt(visitordefense(5, 0).Value) Then iP5 = visitordefense(5, 0).Value
                End If
                ' The age goes out one year older, as for forwards.
                Dim row As String() = New String() {visitordefense(0, 0).Value, visitordefense(1, 0).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 0).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '1--------------------
        If String.IsNullOrWhiteSpace(vdname1.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 1).Value, visitordefense(1, 1).Value, visitordefense(2, 1).Value, visitordefense(3, 1).Value, visitordefense(4, 1).Value, visitordefense(5, 1).Value, visitordefense(6, 1).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 1).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 1).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same shot-share rule and 19 cap as defence 0.
            Dim iSV As Integer = visitordefense(3, 1).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH1.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG1.Text) / CInt(vdSH1.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 1).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 1).Value
            Dim iP5 As Integer = visitordefense(5, 1).Value
            If CInt(vdGP1.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS1.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS1.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM1.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 1).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 1).Value, visitordefense(1, 1).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over-28 ceiling, tested on last season's age.
                If CInt(visitordefense(6, 1).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 1).Value) Then iP0 = visitordefense(2, 1).Value
                    If iSV > CInt(visitordefense(3, 1).Value) Then iSV = visitordefense(3, 1).Value
                    If iP1 > CInt(visitordefense(4, 1).Value) Then iP1 = visitordefense(4, 1).Value
                    If iP5 > CInt(visitordefense(5, 1).Value) Then iP5 = visitordefense(5, 1).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 1).Value, visitordefense(1, 1).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 1).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '2--------------------
        If String.IsNullOrWhiteSpace(vdname2.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 2).Value, visitordefense(1, 2).Value, visitordefense(2, 2).Value, visitordefense(3, 2).Value, visitordefense(4, 2).Value, visitordefense(5, 2).Value, visitordefense(6, 2).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 2).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 2).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Share of the combined skater shots, as for defence 0.
            Dim iSV As Integer = visitordefense(3, 2).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH2.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG2.Text) / CInt(vdSH2.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 2).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 2).Value
            Dim iP5 As Integer = visitordefense(5, 2).Value
            If CInt(vdGP2.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS2.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS2.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM2.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 2).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 2).Value, visitordefense(1, 2).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap as for defence 0.
                If CInt(visitordefense(6, 2).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 2).Value) Then iP0 = visitordefense(2, 2).Value
                    If iSV > CInt(visitordefense(3, 2).Value) Then iSV = visitordefense(3, 2).Value
                    If iP1 > CInt(visitordefense(4, 2).Value) Then iP1 = visitordefense(4, 2).Value
                    If iP5 > CInt(visitordefense(5, 2).Value) Then iP5 = visitordefense(5, 2).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 2).Value, visitordefense(1, 2).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 2).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '3--------------------
        If String.IsNullOrWhiteSpace(vdname3.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 3).Value, visitordefense(1, 3).Value, visitordefense(2, 3).Value, visitordefense(3, 3).Value, visitordefense(4, 3).Value, visitordefense(5, 3).Value, visitordefense(6, 3).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 3).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 3).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same 3% rule and cap of 19.
            Dim iSV As Integer = visitordefense(3, 3).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH3.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG3.Text) / CInt(vdSH3.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 3).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 3).Value
            Dim iP5 As Integer = visitordefense(5, 3).Value
            If CInt(vdGP3.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS3.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS3.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM3.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 3).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 3).Value, visitordefense(1, 3).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Values may only hold or fall past 28.
                If CInt(visitordefense(6, 3).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 3).Value) Then iP0 = visitordefense(2, 3).Value
                    If iSV > CInt(visitordefense(3, 3).Value) Then iSV = visitordefense(3, 3).Value
                    If iP1 > CInt(visitordefense(4, 3).Value) Then iP1 = visitordefense(4, 3).Value
                    If iP5 > CInt(visitordefense(5, 3).Value) Then iP5 = visitordefense(5, 3).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 3).Value, visitordefense(1, 3).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 3).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '4--------------------
        If String.IsNullOrWhiteSpace(vdname4.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 4).Value, visitordefense(1, 4).Value, visitordefense(2, 4).Value, visitordefense(3, 4).Value, visitordefense(4, 4).Value, visitordefense(5, 4).Value, visitordefense(6, 4).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 4).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 4).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same shot-share rule as defence 0.
            Dim iSV As Integer = visitordefense(3, 4).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH4.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG4.Text) / CInt(vdSH4.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 4).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 4).Value
            Dim iP5 As Integer = visitordefense(5, 4).Value
            If CInt(vdGP4.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS4.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS4.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM4.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 4).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 4).Value, visitordefense(1, 4).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over-28 ceiling as for defence 0.
                If CInt(visitordefense(6, 4).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 4).Value) Then iP0 = visitordefense(2, 4).Value
                    If iSV > CInt(visitordefense(3, 4).Value) Then iSV = visitordefense(3, 4).Value
                    If iP1 > CInt(visitordefense(4, 4).Value) Then iP1 = visitordefense(4, 4).Value
                    If iP5 > CInt(visitordefense(5, 4).Value) Then iP5 = visitordefense(5, 4).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 4).Value, visitordefense(1, 4).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 4).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '5--------------------
        If String.IsNullOrWhiteSpace(vdname5.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 5).Value, visitordefense(1, 5).Value, visitordefense(2, 5).Value, visitordefense(3, 5).Value, visitordefense(4, 5).Value, visitordefense(5, 5).Value, visitordefense(6, 5).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 5).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 5).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same 3% share and 19 cap.
            Dim iSV As Integer = visitordefense(3, 5).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH5.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG5.Text) / CInt(vdSH5.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 5).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 5).Value
            Dim iP5 As Integer = visitordefense(5, 5).Value
            If CInt(vdGP5.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS5.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS5.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM5.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 5).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 5).Value, visitordefense(1, 5).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap, tested before the age is raised.
                If CInt(visitordefense(6, 5).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 5).Value) Then iP0 = visitordefense(2, 5).Value
                    If iSV > CInt(visitordefense(3, 5).Value) Then iSV = visitordefense(3, 5).Value
                    If iP1 > CInt(visitordefense(4, 5).Value) Then iP1 = visitordefense(4, 5).Value
                    If iP5 > CInt(visitordefense(5, 5).Value) Then iP5 = visitordefense(5, 5).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 5).Value, visitordefense(1, 5).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 5).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '6--------------------
        If String.IsNullOrWhiteSpace(vdname6.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 6).Value, visitordefense(1, 6).Value, visitordefense(2, 6).Value, visitordefense(3, 6).Value, visitordefense(4, 6).Value, visitordefense(5, 6).Value, visitordefense(6, 6).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 6).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 6).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Share against the combined iSH, as for defence 0.
            Dim iSV As Integer = visitordefense(3, 6).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH6.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG6.Text) / CInt(vdSH6.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 6).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 6).Value
            Dim iP5 As Integer = visitordefense(5, 6).Value
            If CInt(vdGP6.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS6.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS6.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM6.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 6).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 6).Value, visitordefense(1, 6).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Over 28, developed values are held to last season's.
                If CInt(visitordefense(6, 6).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 6).Value) Then iP0 = visitordefense(2, 6).Value
                    If iSV > CInt(visitordefense(3, 6).Value) Then iSV = visitordefense(3, 6).Value
                    If iP1 > CInt(visitordefense(4, 6).Value) Then iP1 = visitordefense(4, 6).Value
                    If iP5 > CInt(visitordefense(5, 6).Value) Then iP5 = visitordefense(5, 6).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 6).Value, visitordefense(1, 6).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 6).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '7--------------------
        If String.IsNullOrWhiteSpace(vdname7.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 7).Value, visitordefense(1, 7).Value, visitordefense(2, 7).Value, visitordefense(3, 7).Value, visitordefense(4, 7).Value, visitordefense(5, 7).Value, visitordefense(6, 7).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 7).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 7).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same shot-share rule and cap of 19.
            Dim iSV As Integer = visitordefense(3, 7).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH7.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG7.Text) / CInt(vdSH7.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 7).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 7).Value
            Dim iP5 As Integer = visitordefense(5, 7).Value
            If CInt(vdGP7.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS7.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS7.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM7.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 7).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 7).Value, visitordefense(1, 7).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Long-service cap as for defence 0.
                If CInt(visitordefense(6, 7).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 7).Value) Then iP0 = visitordefense(2, 7).Value
                    If iSV > CInt(visitordefense(3, 7).Value) Then iSV = visitordefense(3, 7).Value
                    If iP1 > CInt(visitordefense(4, 7).Value) Then iP1 = visitordefense(4, 7).Value
                    If iP5 > CInt(visitordefense(5, 7).Value) Then iP5 = visitordefense(5, 7).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 7).Value, visitordefense(1, 7).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 7).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '8--------------------
        If String.IsNullOrWhiteSpace(vdname8.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 8).Value, visitordefense(1, 8).Value, visitordefense(2, 8).Value, visitordefense(3, 8).Value, visitordefense(4, 8).Value, visitordefense(5, 8).Value, visitordefense(6, 8).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 8).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 8).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Same 3% rule as defence 0.
            Dim iSV As Integer = visitordefense(3, 8).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH8.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG8.Text) / CInt(vdSH8.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 8).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 8).Value
            Dim iP5 As Integer = visitordefense(5, 8).Value
            If CInt(vdGP8.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS8.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS8.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM8.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 8).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 8).Value, visitordefense(1, 8).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Values may only hold or fall past 28.
                If CInt(visitordefense(6, 8).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 8).Value) Then iP0 = visitordefense(2, 8).Value
                    If iSV > CInt(visitordefense(3, 8).Value) Then iSV = visitordefense(3, 8).Value
                    If iP1 > CInt(visitordefense(4, 8).Value) Then iP1 = visitordefense(4, 8).Value
                    If iP5 > CInt(visitordefense(5, 8).Value) Then iP5 = visitordefense(5, 8).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 8).Value, visitordefense(1, 8).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 8).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If
        '9--------------------
        If String.IsNullOrWhiteSpace(vdname9.Text) Then   'not entered yet
            Dim row As String() = New String() {visitordefense(0, 9).Value, visitordefense(1, 9).Value, visitordefense(2, 9).Value, visitordefense(3, 9).Value, visitordefense(4, 9).Value, visitordefense(5, 9).Value, visitordefense(6, 9).Value}
            Hiddendatagrid.Rows.Add(row)   'copy the name, skill, age
        Else  'already have develop value-- 3 for under 23 year of age, 4 for older.  If not a repeat player or an inaugural player, just accept current value and new high-low
            If visitordefense(6, 9).Value.ToString.Length > 0 Then    'if not a new player
                If CInt(visitordefense(6, 9).Value) < 23 Then 'for new player, only modify by 2 years, then add 1
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Last defence slot. It fills row 19 of Hiddendatagrid, which the sort loop below
            ' relies on.
            Dim iSV As Integer = visitordefense(3, 9).Value      'is a rating system out of 20. 20 should only be achieved by top 3 skill players on the best teams. 
            If CInt(vdSH9.Text) / iSH >= 0.03 Then              'needs to play a significant role on the ice to influence skill vs. veteran, otherwise do not control this variable-- only "B" teams do this
                iSV = Math.Round((iSV * iDIVS + CInt(vdG9.Text) / CInt(vdSH9.Text) * 100) / iDIVD, 0, MidpointRounding.AwayFromZero)
                If iSV > 19 Then iSV = 19
            End If 'if not significant, do nothing to skill value

            Dim iP0 As Integer = visitordefense(2, 9).Value    'should be 1 per 1% change of skill value below or more.  Should also be modified with repeat multiplier on main skill value below
            Dim iP1 As Integer = visitordefense(4, 9).Value
            Dim iP5 As Integer = visitordefense(5, 9).Value
            If CInt(vdGP9.Text) / iGP >= 0.7 Then             'needs to play 70% of the games
                iP0 = Math.Round((iP0 * iDIVS + CInt(vdPTS9.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP1 = Math.Round((iP1 * iDIVS + CInt(vdPLUS9.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)
                iP5 = Math.Round((iP5 * iDIVS + CInt(vdPIM9.Text) * (82 / CInt(vraw(4)))) / iDIVD, 0, MidpointRounding.AwayFromZero)
            Else                                  'do nothing, current values are not changed
            End If

            If visitordefense(6, 9).Value.ToString.Length < 1 Then 'if not a returning player-- repeat multiplier is 0
                Dim row As String() = New String() {visitordefense(0, 9).Value, visitordefense(1, 9).Value, iP0, iSV, iP1, iP5, ""}
                Hiddendatagrid.Rows.Add(row)
            Else                                                              'repeat player-- multiplier added or reset
                ' Same long-service cap as defence 0.
                If CInt(visitordefense(6, 9).Value) > 28 Then  'retained too many years-- reset point allocation to purchasing age
                    If iP0 > CInt(visitordefense(2, 9).Value) Then iP0 = visitordefense(2, 9).Value
                    If iSV > CInt(visitordefense(3, 9).Value) Then iSV = visitordefense(3, 9).Value
                    If iP1 > CInt(visitordefense(4, 9).Value) Then iP1 = visitordefense(4, 9).Value
                    If iP5 > CInt(visitordefense(5, 9).Value) Then iP5 = visitordefense(5, 9).Value
                End If
                Dim row As String() = New String() {visitordefense(0, 9).Value, visitordefense(1, 9).Value, iP0, iSV, iP1, iP5, CInt(visitordefense(6, 9).Value) + 1}
                Hiddendatagrid.Rows.Add(row)
            End If
        End If


        ' -------GOALIES-----
        '0-------------
        If String.IsNullOrWhiteSpace(vgname0.Text) Then 'not entered  - do nothing
        Else
            ' Unlike skaters, the goalie age is raised first and the under-23 test reads the new
            ' age. A goalie going from 22 to 23 therefore already gets the 3 and 4 weights.
            ' Changes are written straight into visitorgoalie.
            If visitorgoalie(4, 0).Value.ToString.Length > 0 Then
                visitorgoalie(4, 0).Value = CInt(visitorgoalie(4, 0).Value) + 1 'add a year
                If CInt(visitorgoalie(4, 0).Value) < 23 Then
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            ' Column 2 is averaged with games played regardless of shot share. Example at age 25:
            ' 30 with 60 games gives (90 + 60) / 4 = 37.5, rounded away from zero to 38.
            visitorgoalie(2, 0).Value = Math.Round((CInt(visitorgoalie(2, 0).Value) * iDIVS + CInt(vgGP0.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)

            ' Only a goalie who faced at least a quarter of the goalies' combined SH has column 3
            ' changed. With f at 2000, that is 500.
            If CInt(vgSH0.Text) >= f * 0.25 Then
                Dim iP0 As Integer = 0

                ' The save figure is taken as an Integer. The bands run from +2 at 86 or less,
                ' down by one per point with 88 as zero, to -8 at 96 and above. A value outside 0
                ' to 101 matches no case and leaves iP0 at 0.
                Dim iSV As Integer = vgSV0.Text
                Select Case iSV
                    Case 0 To 86 : iP0 = 2
                    Case 87 : iP0 = 1
                    Case 88 : iP0 = 0
                    Case 89 : iP0 = -1
                    Case 90 : iP0 = -2
                    Case 91 : iP0 = -3
                    Case 92 : iP0 = -4
                    Case 93 : iP0 = -5
                    Case 94 : iP0 = -6
                    Case 95 : iP0 = -7
                    Case 96 To 101 : iP0 = -8
                End Select
                ' A goalie with no age keeps column 3 as it was, and the age cell is set to empty
                ' text again.
                If visitorgoalie(4, 0).Value.ToString.Length < 1 Then  'do nothing to goalie value
                    visitorgoalie(4, 0).Value = ""
                Else                               'change goalie skill
                    ' The age here already includes this season's increment. Past 34 the save
                    ' result is ignored: column 3 goes up by one and is held at 2 at most, so 1
                    ' becomes 2 and 2 stays 2. A value already above 2 is brought down to 2.
                    If CInt(visitorgoalie(4, 0).Value) > 34 Then
                        visitorgoalie(3, 0).Value = CInt(visitorgoalie(3, 0).Value) + 1
                        If CInt(visitorgoalie(3, 0).Value) > 2 Then visitorgoalie(3, 0).Value = 2
                    Else
                        ' Example at age 25: column 3 of 1 with a save figure of 89 gives (3 - 1)
                        ' / 4 = 0.5, rounded away from zero to 1.
                        visitorgoalie(3, 0).Value = Math.Round((CInt(visitorgoalie(3, 0).Value) * iDIVS + iP0) / iDIVD, 0, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        End If

        '1-------------
        If String.IsNullOrWhiteSpace(vgname1.Text) Then 'not entered  - do nothing
        Else
            ' The age is raised before the weights are chosen, as for goalie 0.
            If visitorgoalie(4, 1).Value.ToString.Length > 0 Then
                visitorgoalie(4, 1).Value = CInt(visitorgoalie(4, 1).Value) + 1 'add a year
                If CInt(visitorgoalie(4, 1).Value) < 23 Then
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            visitorgoalie(2, 1).Value = Math.Round((CInt(visitorgoalie(2, 1).Value) * iDIVS + CInt(vgGP1.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)

            ' Quarter-of-f share test, as for goalie 0.
            If CInt(vgSH1.Text) >= f * 0.25 Then
                Dim iP0 As Integer = 0

                Dim iSV As Integer = vgSV1.Text
                Select Case iSV
                    Case 0 To 86 : iP0 = 2
                    Case 87 : iP0 = 1
                    Case 88 : iP0 = 0
                    Case 89 : iP0 = -1
                    Case 90 : iP0 = -2
                    Case 91 : iP0 = -3
                    Case 92 : iP0 = -4
                    Case 93 : iP0 = -5
                    Case 94 : iP0 = -6
                    Case 95 : iP0 = -7
                    Case 96 To 101 : iP0 = -8
                End Select
                If visitorgoalie(4, 1).Value.ToString.Length < 1 Then  'do nothing to goalie value
                    visitorgoalie(4, 1).Value = ""
                Else                               'change goalie skill
                    ' Past 34 after the increment, column 3 rises by one and is held at 2 at most.
                    If CInt(visitorgoalie(4, 1).Value) > 34 Then
                        visitorgoalie(3, 1).Value = CInt(visitorgoalie(3, 1).Value) + 1
                        If CInt(visitorgoalie(3, 1).Value) > 2 Then visitorgoalie(3, 1).Value = 2
                    Else
                        visitorgoalie(3, 1).Value = Math.Round((CInt(visitorgoalie(3, 1).Value) * iDIVS + iP0) / iDIVD, 0, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        End If


        '2-------------
        If String.IsNullOrWhiteSpace(vgname2.Text) Then 'not entered  - do nothing
        Else
            ' The age is raised first, so the under-23 weights use the new age.
            If visitorgoalie(4, 2).Value.ToString.Length > 0 Then
                visitorgoalie(4, 2).Value = CInt(visitorgoalie(4, 2).Value) + 1 'add a year
                If CInt(visitorgoalie(4, 2).Value) < 23 Then
                    iDIVS = 2 : iDIVD = 3
                Else
                    iDIVS = 3 : iDIVD = 4
                End If
            Else
                iDIVS = 3 : iDIVD = 4
            End If

            visitorgoalie(2, 2).Value = Math.Round((CInt(visitorgoalie(2, 2).Value) * iDIVS + CInt(vgGP2.Text)) / iDIVD, 0, MidpointRounding.AwayFromZero)

            ' Same quarter-of-f share test as goalie 0.
            If CInt(vgSH2.Text) >= f * 0.25 Then
                Dim iP0 As Integer = 0

                Dim iSV As Integer = vgSV2.Text
                Select Case iSV
                    Case 0 To 86 : iP0 = 2
                    Case 87 : iP0 = 1
                    Case 88 : iP0 = 0
                    Case 89 : iP0 = -1
                    Case 90 : iP0 = -2
                    Case 91 : iP0 = -3
                    Case 92 : iP0 = -4
                    Case 93 : iP0 = -5
                    Case 94 : iP0 = -6
                    Case 95 : iP0 = -7
                    Case 96 To 101 : iP0 = -8
                End Select
                If visitorgoalie(4, 2).Value.ToString.Length < 1 Then  'do nothing to goalie value
                    visitorgoalie(4, 2).Value = ""
                Else                               'change goalie skill
                    ' Same over-34 rule as goalie 0.
                    If CInt(visitorgoalie(4, 2).Value) > 34 Then
                        visitorgoalie(3, 2).Value = CInt(visitorgoalie(3, 2).Value) + 1
                        If CInt(visitorgoalie(3, 2).Value) > 2 Then visitorgoalie(3, 2).Value = 2
                    Else
                        visitorgoalie(3, 2).Value = Math.Round((CInt(visitorgoalie(3, 2).Value) * iDIVS + iP0) / iDIVD, 0, MidpointRounding.AwayFromZero)
                    End If
                End If
            End If
        End If

        'order the players for each line, starting with forwards-- use the HiddenDatagrid to sort----------------------
        For i = 0 To 19
            ' The sort key is column 2 * 1000 + column 3. Column 2 orders first, and column 3 only
            ' breaks ties while it stays within 0 to 999: 45 and 12 give 45012, ahead of 44 and
            ' 900, which give 44900. The loop reads rows 0 to 19, so Hiddendatagrid must hold the
            ' twenty rows added above. A row with a blank name is passed over with -1, so it sorts
            ' last; every other row needs numbers in columns 2 and 3.
            Hiddendatagrid.Item(7, i).Value = If(String.IsNullOrWhiteSpace(Hiddendatagrid.Item(0, i).Value & ""), -1, CInt(Hiddendatagrid.Item(2, i).Value) * 1000 + CInt(Hiddendatagrid.Item(3, i).Value))
        Next
        ' Sorts all twenty rows descending by the key in column 7.
        Hiddendatagrid.Sort(Hiddendatagrid.Columns(7), ListSortDirection.Descending)

        'visitoroffense
        visitoroffense.Rows.Clear()
        ' visitoroffense was cleared just above and is refilled from sorted rows 0 to 9. The key
        ' in column 7 is not copied back.
        Dim row1 As String() = New String() {Hiddendatagrid.Item(0, 0).Value, Hiddendatagrid.Item(1, 0).Value, Hiddendatagrid.Item(2, 0).Value, Hiddendatagrid.Item(3, 0).Value, Hiddendatagrid.Item(4, 0).Value, Hiddendatagrid.Item(5, 0).Value, Hiddendatagrid.Item(6, 0).Value}
        visitoroffense.Rows.Add(row1)
        Dim row2 As String() = New String() {Hiddendatagrid.Item(0, 1).Value, Hiddendatagrid.Item(1, 1).Value, Hiddendatagrid.Item(2, 1).Value, Hiddendatagrid.Item(3, 1).Value, Hiddendatagrid.Item(4, 1).Value, Hiddendatagrid.Item(5, 1).Value, Hiddendatagrid.Item(6, 1).Value}
        visitoroffense.Rows.Add(row2)
        Dim row3 As String() = New String() {Hiddendatagrid.Item(0, 2).Value, Hiddendatagrid.Item(1, 2).Value, Hiddendatagrid.Item(2, 2).Value, Hiddendatagrid.Item(3, 2).Value, Hiddendatagrid.Item(4, 2).Value, Hiddendatagrid.Item(5, 2).Value, Hiddendatagrid.Item(6, 2).Value}
        visitoroffense.Rows.Add(row3)
        Dim row4 As String() = New String() {Hiddendatagrid.Item(0, 3).Value, Hiddendatagrid.Item(1, 3).Value, Hiddendatagrid.Item(2, 3).Value, Hiddendatagrid.Item(3, 3).Value, Hiddendatagrid.Item(4, 3).Value, Hiddendatagrid.Item(5, 3).Value, Hiddendatagrid.Item(6, 3).Value}
        visitoroffense.Rows.Add(row4)
        Dim row5 As String() = New String() {Hiddendatagrid.Item(0, 4).Value, Hiddendatagrid.Item(1, 4).Value, Hiddendatagrid.Item(2, 4).Value, Hiddendatagrid.Item(3, 4).Value, Hiddendatagrid.Item(4, 4).Value, Hiddendatagrid.Item(5, 4).Value, Hiddendatagrid.Item(6, 4).Value}
        visitoroffense.Rows.Add(row5)
        Dim row6 As String() = New String() {Hiddendatagrid.Item(0, 5).Value, Hiddendatagrid.Item(1, 5).Value, Hiddendatagrid.Item(2, 5).Value, Hiddendatagrid.Item(3, 5).Value, Hiddendatagrid.Item(4, 5).Value, Hiddendatagrid.Item(5, 5).Value, Hiddendatagrid.Item(6, 5).Value}
        visitoroffense.Rows.Add(row6)
        Dim row7 As String() = New String() {Hiddendatagrid.Item(0, 6).Value, Hiddendatagrid.Item(1, 6).Value, Hiddendatagrid.Item(2, 6).Value, Hiddendatagrid.Item(3, 6).Value, Hiddendatagrid.Item(4, 6).Value, Hiddendatagrid.Item(5, 6).Value, Hiddendatagrid.Item(6, 6).Value}
        visitoroffense.Rows.Add(row7)
        Dim row8 As String() = New String() {Hiddendatagrid.Item(0, 7).Value, Hiddendatagrid.Item(1, 7).Value, Hiddendatagrid.Item(2, 7).Value, Hiddendatagrid.Item(3, 7).Value, Hiddendatagrid.Item(4, 7).Value, Hiddendatagrid.Item(5, 7).Value, Hiddendatagrid.Item(6, 7).Value}
        visitoroffense.Rows.Add(row8)
        Dim row9 As String() = New String() {Hiddendatagrid.Item(0, 8).Value, Hiddendatagrid.Item(1, 8).Value, Hiddendatagrid.Item(2, 8).Value, Hiddendatagrid.Item(3, 8).Value, Hiddendatagrid.Item(4, 8).Value, Hiddendatagrid.Item(5, 8).Value, Hiddendatagrid.Item(6, 8).Value}
        visitoroffense.Rows.Add(row9)
        Dim row10 As String() = New String() {Hiddendatagrid.Item(0, 9).Value, Hiddendatagrid.Item(1, 9).Value, Hiddendatagrid.Item(2, 9).Value, Hiddendatagrid.Item(3, 9).Value, Hiddendatagrid.Item(4, 9).Value, Hiddendatagrid.Item(5, 9).Value, Hiddendatagrid.Item(6, 9).Value}
        visitoroffense.Rows.Add(row10)

        'visitordefense
        visitordefense.Rows.Clear()
        ' visitordefense is refilled from sorted rows 10 to 19.
        Dim row21 As String() = New String() {Hiddendatagrid.Item(0, 10).Value, Hiddendatagrid.Item(1, 10).Value, Hiddendatagrid.Item(2, 10).Value, Hiddendatagrid.Item(3, 10).Value, Hiddendatagrid.Item(4, 10).Value, Hiddendatagrid.Item(5, 10).Value, Hiddendatagrid.Item(6, 10).Value}
        visitordefense.Rows.Add(row21)
        Dim row22 As String() = New String() {Hiddendatagrid.Item(0, 11).Value, Hiddendatagrid.Item(1, 11).Value, Hiddendatagrid.Item(2, 11).Value, Hiddendatagrid.Item(3, 11).Value, Hiddendatagrid.Item(4, 11).Value, Hiddendatagrid.Item(5, 11).Value, Hiddendatagrid.Item(6, 11).Value}
        visitordefense.Rows.Add(row22)
        Dim row23 As String() = New String() {Hiddendatagrid.Item(0, 12).Value, Hiddendatagrid.Item(1, 12).Value, Hiddendatagrid.Item(2, 12).Value, Hiddendatagrid.Item(3, 12).Value, Hiddendatagrid.Item(4, 12).Value, Hiddendatagrid.Item(5, 12).Value, Hiddendatagrid.Item(6, 12).Value}
        visitordefense.Rows.Add(row23)
        Dim row24 As String() = New String() {Hiddendatagrid.Item(0, 13).Value, Hiddendatagrid.Item(1, 13).Value, Hiddendatagrid.Item(2, 13).Value, Hiddendatagrid.Item(3, 13).Value, Hiddendatagrid.Item(4, 13).Value, Hiddendatagrid.Item(5, 13).Value, Hiddendatagrid.Item(6, 13).Value}
        visitordefense.Rows.Add(row24)
        Dim row25 As String() = New String() {Hiddendatagrid.Item(0, 14).Value, Hiddendatagrid.Item(1, 14).Value, Hiddendatagrid.Item(2, 14).Value, Hiddendatagrid.Item(3, 14).Value, Hiddendatagrid.Item(4, 14).Value, Hiddendatagrid.Item(5, 14).Value, Hiddendatagrid.Item(6, 14).Value}
        visitordefense.Rows.Add(row25)
        Dim row26 As String() = New String() {Hiddendatagrid.Item(0, 15).Value, Hiddendatagrid.Item(1, 15).Value, Hiddendatagrid.Item(2, 15).Value, Hiddendatagrid.Item(3, 15).Value, Hiddendatagrid.Item(4, 15).Value, Hiddendatagrid.Item(5, 15).Value, Hiddendatagrid.Item(6, 15).Value}
        visitordefense.Rows.Add(row26)
        Dim row27 As String() = New String() {Hiddendatagrid.Item(0, 16).Value, Hiddendatagrid.Item(1, 16).Value, Hiddendatagrid.Item(2, 16).Value, Hiddendatagrid.Item(3, 16).Value, Hiddendatagrid.Item(4, 16).Value, Hiddendatagrid.Item(5, 16).Value, Hiddendatagrid.Item(6, 16).Value}
        visitordefense.Rows.Add(row27)
        Dim row28 As String() = New String() {Hiddendatagrid.Item(0, 17).Value, Hiddendatagrid.Item(1, 17).Value, Hiddendatagrid.Item(2, 17).Value, Hiddendatagrid.Item(3, 17).Value, Hiddendatagrid.Item(4, 17).Value, Hiddendatagrid.Item(5, 17).Value, Hiddendatagrid.Item(6, 17).Value}
        visitordefense.Rows.Add(row28)
        Dim row29 As String() = New String() {Hiddendatagrid.Item(0, 18).Value, Hiddendatagrid.Item(1, 18).Value, Hiddendatagrid.Item(2, 18).Value, Hiddendatagrid.Item(3, 18).Value, Hiddendatagrid.Item(4, 18).Value, Hiddendatagrid.Item(5, 18).Value, Hiddendatagrid.Item(6, 18).Value}
        visitordefense.Rows.Add(row29)
        Dim row30 As String() = New String() {Hiddendatagrid.Item(0, 19).Value, Hiddendatagrid.Item(1, 19).Value, Hiddendatagrid.Item(2, 19).Value, Hiddendatagrid.Item(3, 19).Value, Hiddendatagrid.Item(4, 19).Value, Hiddendatagrid.Item(5, 19).Value, Hiddendatagrid.Item(6, 19).Value}
        visitordefense.Rows.Add(row30)

        vClearColors()
        Button8.Enabled = True
        ' Power play percentage is not touched by this routine. As the message says, it is changed
        ' in the team editor.
        MessageBox.Show("The players have been developed for next season, and the team re-ordered. Don't forget to save your changes.  NOTE: Team Power Play Percentage can only be changed in the team editor.", "PELNORIX Hockey")
    End Sub
End Class
