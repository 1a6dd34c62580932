' Plays out a three-player rush ending in a shot: a roll of 1 to 10 picks which of rushone,
' rushtwo or rushthree shoots, writes the play text into pxp, and sets assist1, assist2 and
' puckcarrier to match. Shotshot then runs on that updated state. Afterwards the shooter's rating
' is found by name in the possessing side's offense and defense grids, raised by goalie and
' power-play bonuses plus a flat 20, and stored in shotrating. Last, the rush names and infractor
' are cleared and shotaction is raised.
Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

    Public Sub oddmanTHREEvOh()
        Dim roll As Integer
        ' Next(1, 11) yields 1 to 10, so rushone shoots on 1-2, 8 and 9 (40%), rushtwo on 3-4 and
        ' 10 (30%), and rushthree on 5-6 and 7 (30%).
        roll = Dice.Next(1, 11)
        Select Case roll
            Case 1 To 2
                ' Here the assists and puckcarrier are not touched, so whatever they held before
                ' the call stands for this shot.
                pxp.Text = "Oh wow, " & rushone & " will just shoot it!"
            Case 3 To 4
                pxp.Text = rushone & " passes to " & rushtwo & ", who shoots!"
                ' The previous first assist slides down to second. It is blanked if it matches the
                ' new first assist or the shooter, so no player is credited twice.
                assist2 = assist1
                assist1 = rushone
                If assist2 = assist1 Or assist2 = rushtwo Then assist2 = ""
                puckcarrier = rushtwo
            Case 5 To 6
                pxp.Text = rushone & " passes to " & rushthree & ", who shoots!"
                assist2 = assist1
                assist1 = rushone
                If assist2 = assist1 Or assist2 = rushthree Then assist2 = ""
                puckcarrier = rushthree
            ' Two-pass plays overwrite both assists outright, so no earlier assist carries over
            ' into them.
            Case 7
                pxp.Text = rushone & " gives to " & rushtwo & ", who passes to " & rushthree & ", who shoots!"
                assist2 = rushone
                assist1 = rushtwo
                puckcarrier = rushthree
            ' In this give-and-go back to rushone, puckcarrier is not reassigned and assist2 is
            ' blanked, because the only other passer is also the shooter.
            Case 8
                pxp.Text = rushone & " gives to " & rushtwo & ", who passes BACK to " & rushone & ", who shoots!"
                assist2 = ""
                assist1 = rushtwo
            Case 9
                pxp.Text = rushone & " gives to " & rushthree & ", who passes BACK to " & rushone & ", who shoots!"
                assist2 = ""
                assist1 = rushthree
            Case Else
                pxp.Text = rushone & " gives to " & rushthree & ", who passes to " & rushtwo & ", who shoots!"
                assist2 = rushone
                assist1 = rushthree
                puckcarrier = rushtwo
        End Select
        ' Shotshot runs with the new assists and puckcarrier already set, but before isabreakaway
        ' is set, before shotrating is looked up and before the rush names are cleared.
        Shotshot()
        isabreakaway = True
        If vpossession Then
            ' Row 0 of each grid is compared by name with puckcarrier, and row 2 of the same
            ' column gives the rating; offense columns 0-9 are tried before defense columns 0-9,
            ' so the first match wins on a duplicate name, and with no match shotrating keeps its
            ' earlier value.
            If puckcarrier = visitoroffense(0, 0).Value Then
                shotrating = visitoroffense(2, 0).Value
            ElseIf puckcarrier = visitoroffense(0, 1).Value Then
                shotrating = visitoroffense(2, 1).Value
            ElseIf puckcarrier = visitoroffense(0, 2).Value Then
                shotrating = visitoroffense(2, 2).Value
            ElseIf puckcarrier = visitoroffense(0, 3).Value Then
                shotrating = visitoroffense(2, 3).Value
            ElseIf puckcarrier = visitoroffense(0, 4).Value Then
                shotrating = visitoroffense(2, 4).Value
            ElseIf puckcarrier = visitoroffense(0, 5).Value Then
                shotrating = visitoroffense(2, 5).Value
            ElseIf puckcarrier = visitoroffense(0, 6).Value Then
                shotrating = visitoroffense(2, 6).Value
            ElseIf puckcarrier = visitoroffense(0, 7).Value Then
                shotrating = visitoroffense(2, 7).Value
            ElseIf puckcarrier = visitoroffense(0, 8).Value Then
                shotrating = visitoroffense(2, 8).Value
            ElseIf puckcarrier = visitoroffense(0, 9).Value Then
                shotrating = visitoroffense(2, 9).Value
            ElseIf puckcarrier = visitordefense(0, 0).Value Then
                shotrating = visitordefense(2, 0).Value
            ElseIf puckcarrier = visitordefense(0, 1).Value Then
                shotrating = visitordefense(2, 1).Value
            ElseIf puckcarrier = visitordefense(0, 2).Value Then
                shotrating = visitordefense(2, 2).Value
            ElseIf puckcarrier = visitordefense(0, 3).Value Then
                shotrating = visitordefense(2, 3).Value
            ElseIf puckcarrier = visitordefense(0, 4).Value Then
                shotrating = visitordefense(2, 4).Value
            ElseIf puckcarrier = visitordefense(0, 5).Value Then
                shotrating = visitordefense(2, 5).Value
            ElseIf puckcarrier = visitordefense(0, 6).Value Then
                shotrating = visitordefense(2, 6).Value
            ElseIf puckcarrier = visitordefense(0, 7).Value Then
                shotrating = visitordefense(2, 7).Value
            ElseIf puckcarrier = visitordefense(0, 8).Value Then
                shotrating = visitordefense(2, 8).Value
            ElseIf puckcarrier = visitordefense(0, 9).Value Then
                shotrating = visitordefense(2, 9).Value
            End If
            ' Bonuses stack in units of vraw(130): one when vgk is hidden, one when only
            ' VPOWERPLAY is set, two when only VPOWERPLAY2 is set, and none from the power-play
            ' lines when both flags are set. For example, rating 60, vraw(130) of 5, vgk hidden
            ' and only VPOWERPLAY2 set gives 60+5+10=75, then 95 after the flat 20.
            If vgk.Visible = False Then shotrating = shotrating + CInt(vraw(130))
            If VPOWERPLAY = True And VPOWERPLAY2 = False Then shotrating = shotrating + CInt(vraw(130))
            If VPOWERPLAY2 = True And VPOWERPLAY = False Then shotrating = shotrating + CInt(vraw(130)) + CInt(vraw(130))
        Else
            ' Same lookup and bonuses as the visitor branch, using the Home grids, hgk and
            ' hraw(130).
            If puckcarrier = Homeoffense(0, 0).Value Then
                shotrating = Homeoffense(2, 0).Value
            ElseIf puckcarrier = Homeoffense(0, 1).Value Then
                shotrating = Homeoffense(2, 1).Value
            ElseIf puckcarrier = Homeoffense(0, 2).Value Then
                shotrating = Homeoffense(2, 2).Value
            ElseIf puckcarrier = Homeoffense(0, 3).Value Then
                shotrating = Homeoffense(2, 3).Value
            ElseIf puckcarrier = Homeoffense(0, 4).Value Then
                shotrating = Homeoffense(2, 4).Value
            ElseIf puckcarrier = Homeoffense(0, 5).Value Then
                shotrating = Homeoffense(2, 5).Value
            ElseIf puckcarrier = Homeoffense(0, 6).Value Then
                shotrating = Homeoffense(2, 6).Value
            ElseIf puckcarrier = Homeoffense(0, 7).Value Then
                shotrating = Homeoffense(2, 7).Value
            ElseIf puckcarrier = Homeoffense(0, 8).Value Then
                shotrating = Homeoffense(2, 8).Value
            ElseIf puckcarrier = Homeoffense(0, 9).Value Then
                shotrating = Homeoffense(2, 9).Value
            ElseIf puckcarrier = Homedefense(0, 0).Value Then
                shotrating = Homedefense(2, 0).Value
            ElseIf puckcarrier = Homedefense(0, 1).Value Then
                shotrating = Homedefense(2, 1).Value
            ElseIf puckcarrier = Homedefense(0, 2).Value Then
                shotrating = Homedefense(2, 2).Value
            ElseIf puckcarrier = Homedefense(0, 3).Value Then
                shotrating = Homedefense(2, 3).Value
            ElseIf puckcarrier = Homedefense(0, 4).Value Then
                shotrating = Homedefense(2, 4).Value
            ElseIf puckcarrier = Homedefense(0, 5).Value Then
                shotrating = Homedefense(2, 5).Value
            ElseIf puckcarrier = Homedefense(0, 6).Value Then
                shotrating = Homedefense(2, 6).Value
            ElseIf puckcarrier = Homedefense(0, 7).Value Then
                shotrating = Homedefense(2, 7).Value
            ElseIf puckcarrier = Homedefense(0, 8).Value Then
                shotrating = Homedefense(2, 8).Value
            ElseIf puckcarrier = Homedefense(0, 9).Value Then
                shotrating = Homedefense(2, 9).Value
            End If
            If hgk.Visible = False Then shotrating = shotrating + CInt(hraw(130))
            If HPOWERPLAY = True And HPOWERPLAY2 = False Then shotrating = shotrating + CInt(hraw(130))
            If HPOWERPLAY2 = True And HPOWERPLAY = False Then shotrating = shotrating + CInt(hraw(130)) + CInt(hraw(130))
        End If
        ' The flat 20 is added for every outcome and for either side, after all bonuses.
        shotrating += 20
        ' Once infractor and the rush names are cleared, any later call here sees empty names
        ' unless they are set again; shotaction is raised only after the rating is final.
        infractor = ""
        rushone = ""
        rushtwo = ""
        rushthree = ""
        shotaction = True
    End Sub

End Class
